' Event handlers on the account form copy one debtor address block into the other, record edits to
' the garnishment checkboxes, fill merge ID and name text boxes from combo selections, check the
' login fields and advance a progress bar on a timer. The shared flag m_shoOnShow gates most of
' these handlers. While it is 1, the combo handlers return at once and the checkbox handlers leave
' m_shoGarnishmentChanged alone, so values set while the form is being filled are not treated as
' user edits. The combo handlers read lstMergeGarnNameList and lstMergeGarnIDList by the same
' index, so those two lists must be kept in matching order.
Imports Microsoft.Win32
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 by the three garnishment checkbox handlers when a box changes while m_shoOnShow is
    ''' 0; nothing in this file sets it back.
    ''' </summary>
    Private m_shoGarnishmentChanged As Short

    ''' <summary>
    ''' Copies address block 2 (street, city, state, zip and address date) over block 1.
    ''' </summary>
    Private Sub CmdCopy1_Click(sender As Object, e As EventArgs) Handles cmdCopy1.Click
        ' When the block 2 address field is disabled, the whole copy is skipped.
        If txtD_ADDRESS2.Enabled = False Then Exit Sub
        ' A non-blank trimmed string compares greater than the empty string, so Send1 runs only
        ' when block 1 already holds an address, and it runs before that address is overwritten.
        If Trim$(txtD_ADDRESS1.Text) > "" Then
            Send1()
        End If

        txtD_ADDRESS1.Text = txtD_ADDRESS2.Text
        txtD_CITY1.Text = txtD_CITY2.Text
        txtD_State1.Text = txtD_State2.Text
        txtD_Zip1.Text = txtD_Zip2.Text
        txtAddress_Date1.Text = txtAddress_Date2.Text
        ' Called after all five fields are copied, so it sees the new block 1 values.
        PopDebtorPullAddress()
    End Sub

    ''' <summary>
    ''' Mirror of CmdCopy1_Click: copies block 1 over block 2.
    ''' </summary>
    Private Sub CmdCopy2_Click(sender As Object, e As EventArgs) Handles cmdCopy2.Click
        ' This guard checks block 1, which is the source of this copy.
        If txtD_ADDRESS1.Enabled = False Then Exit Sub
        ' Send2 runs only when block 2 holds a non-blank address that is about to be replaced.
        If Trim$(txtD_ADDRESS2.Text) > "" Then
            Send2()
        End If

        txtD_ADDRESS2.Text = txtD_ADDRESS1.Text
        txtD_CITY2.Text = txtD_CITY1.Text
        txtD_State2.Text = txtD_State1.Text
        txtD_Zip2.Text = txtD_Zip1.Text
        txtAddress_Date2.Text = txtAddress_Date1.Text
        PopDebtorPullAddress()
    End Sub

    ''' <summary>
    ''' Keeps this box and the active garnishment box from both being checked.
    ''' </summary>
    Private Sub ChkGarnDo_CheckedChanged(sender As Object, e As EventArgs) Handles chkGarnDoSearch.CheckedChanged
        ' Setting the other box raises its own CheckedChanged handler, which also sets the change
        ' flag; unchecking this box leaves the other box as it is.
        If chkGarnDoSearch.Checked = True Then chkActiveGarnishment.Checked = False
        ' Changes made while m_shoOnShow is nonzero, such as while a record loads, are not counted
        ' as edits.
        If m_shoOnShow = 0 Then
            m_shoGarnishmentChanged = 1
        End If
    End Sub

    Private Sub ChkAnswerReceived_CheckedChanged(sender As Object, e As EventArgs) Handles chkAnswerReceived.CheckedChanged
        ' Unlike the other two garnishment boxes, this one affects no other control.
        If m_shoOnShow = 0 Then m_shoGarnishmentChanged = 1
    End Sub

    Private Sub ChkActiveGarnishment_CheckedChanged(sender As Object, e As EventArgs) Handles chkActiveGarnishment.CheckedChanged
        If chkActiveGarnishment.Checked = True Then chkGarnDoSearch.Checked = False
        If m_shoOnShow = 0 Then
            m_shoGarnishmentChanged = 1
        End If
    End Sub

    ''' <summary>
    ''' All sixteen merge-name combos are handled the same way: find the chosen name's index in the
    ''' name list, then copy the ID at that index and the name into the slot's two text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName181_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName181.SelectedIndexChanged
        ' Suppresses updates while the combos are being filled on show.
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        ' Scans the whole list without stopping early, so with duplicate names the last match
        ' wins; a name at indexes 2 and 5 gives index 5.
        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName181.Text Then
                ' If no entry matches, shoIndex keeps its default of 0 and the first ID in
                ' lstMergeGarnIDList is used.
                shoIndex = lngR
            End If
        Next

        ' Relies on the ID list holding each name's ID at the same position as that name.
        txtMergeGarnID181.Text = lstMergeGarnIDList.Items(shoIndex)
        ' sender is this combo, so this is the same text that was just looked up.
        txtMergeGarnName181.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup as slot 181, writing into the 191 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName191_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName191.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName191.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID191.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName191.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup as slot 181, writing into the 201 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName201_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName201.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName201.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID201.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName201.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup as slot 181, writing into the 211 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName211_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName211.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName211.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID211.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName211.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup as slot 181, writing into the 221 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName221_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName221.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName221.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID221.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName221.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup as slot 181, writing into the 231 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName231_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName231.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName231.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID231.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName231.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup as slot 181, writing into the 241 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName241_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName241.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName241.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID241.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName241.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup as slot 181, writing into the 251 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName251_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName251.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName251.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID251.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName251.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Second column of slots, starting with 182; the lookup is identical to slot 181.
    ''' </summary>
    Private Sub CboMergeGarnName182_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName182.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName182.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID182.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName182.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup, writing into the 192 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName192_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName192.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName192.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID192.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName192.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup, writing into the 202 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName202_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName202.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName202.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID202.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName202.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup, writing into the 212 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName212_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName212.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName212.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID212.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName212.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup, writing into the 222 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName222_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName222.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName222.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID222.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName222.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup, writing into the 232 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName232_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName232.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName232.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID232.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName232.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup, writing into the 242 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName242_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName242.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName242.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID242.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName242.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Same lookup, writing into the 252 text boxes.
    ''' </summary>
    Private Sub CboMergeGarnName252_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMergeGarnName252.SelectedIndexChanged
        If m_shoOnShow = 1 Then
            Exit Sub
        End If

        Dim lngR As Long
        Dim shoIndex As Short

        For lngR = 0 To lstMergeGarnNameList.Items.Count - 1
            If lstMergeGarnNameList.Items(lngR) = cboMergeGarnName252.Text Then
                shoIndex = lngR
            End If
        Next

        txtMergeGarnID252.Text = lstMergeGarnIDList.Items(shoIndex)
        txtMergeGarnName252.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Despite its name, this runs when focus leaves either the user name box or the password box.
    ''' </summary>
    Private Sub TxtUserName_TextChanged(sender As Object, e As EventArgs) Handles TxtUserName.Leave, txtCPassword.Leave
        ' Without a company user name, a critical message is shown and both login fields are
        ' cleared, so neither value can be kept.
        If txtCompanyUser.Text = "" Then
            MsgBox("You need to set up your company user name in Preferences before you can set your clients up on ClientWatch!", MsgBoxStyle.Critical)
            TxtUserName.Text = ""
            txtCPassword.Text = ""
        End If
    End Sub

    Private Sub TimerLoad_Tick(sender As Object, e As EventArgs) Handles TimerLoad.Tick
        ' Moves the counter forward one step on each tick.
        m_shoStatusBar = m_shoStatusBar + 1
        ' Clamps the counter at m_shoMaxBar3; with a maximum of 10, the counter reaches 10 and
        ' stays there on later ticks.
        If m_shoStatusBar > m_shoMaxBar3 Then m_shoStatusBar = m_shoMaxBar3

        ProgressBar3.Value = m_shoStatusBar
    End Sub
End Class
