' Event handlers on the account form for date pickers, score and garnishee navigation, dollar
' fields, and garnishee or employer lookups. Each date picker copies the chosen date into its
' paired text box and then snaps back to today plus m_shoMin days; it does this only while that
' box is enabled and m_shoOnShow is zero. The score and new-garnishee buttons set a shared "from"
' flag, call CloseConnections, show FrmScore or FrmGarnishees and hide this form. The garnishee
' and employer combos take the ID after the last '#' in the chosen text, query Garnishees through
' ReadData and copy the first matching row into the form.
Imports Microsoft.Office.Interop
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Mail

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    Private Sub PickDateMerge142_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge142.ValueChanged

        ' The picker acts only while its text box can be edited, so a locked date cannot be
        ' changed through the picker.
        If txtPrintDateMerge142.Enabled = False Then
            Exit Sub
        End If

        ' The floor for the picker is today shifted by m_shoMin days; a negative m_shoMin allows
        ' past dates.
        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        ' The picked date is captured before the picker is reset below, because resetting
        ' overwrites sender.Value.
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        ' A nonzero m_shoOnShow skips the reset and the copy. This check comes after the two dates
        ' are read, so it needs nothing from them.
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        ' Setting .Value raises ValueChanged again inside this call. That inner call writes the
        ' floor date into the text box, and the line after it then replaces that with the picked
        ' date, so the text box ends up holding the user's choice. Example: if the floor is 10
        ' June and the user picks 20 June, the inner call writes 10 June and this call then writes
        ' 20 June.
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            ' CStr formats the date in the current culture's short form, so the text box format
            ' follows the machine's regional settings.
            txtPrintDateMerge142.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern as the first picker, paired with txtPrintDateMerge152.
    ''' </summary>
    Private Sub PickDateMerge152_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge152.ValueChanged

        If txtPrintDateMerge152.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            txtPrintDateMerge152.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern, paired with txtPrintDateMerge162.
    ''' </summary>
    Private Sub PickDateMerge162_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge162.ValueChanged

        If txtPrintDateMerge162.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            txtPrintDateMerge162.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern, paired with txtPrintDateMerge172.
    ''' </summary>
    Private Sub PickDateMerge172_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge172.ValueChanged

        If txtPrintDateMerge172.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            txtPrintDateMerge172.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern, paired with txtPrintDateMerge182.
    ''' </summary>
    Private Sub PickDateMerge182_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge182.ValueChanged

        If txtPrintDateMerge182.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            txtPrintDateMerge182.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern, paired with txtPrintDateMerge192.
    ''' </summary>
    Private Sub PickDateMerge192_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge192.ValueChanged

        If txtPrintDateMerge192.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            txtPrintDateMerge192.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern, paired with txtPrintDateMerge202.
    ''' </summary>
    Private Sub PickDateMerge202_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge202.ValueChanged

        If txtPrintDateMerge202.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            txtPrintDateMerge202.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern, paired with txtPrintDateMerge212.
    ''' </summary>
    Private Sub PickDateMerge212_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge212.ValueChanged

        If txtPrintDateMerge212.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            txtPrintDateMerge212.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern, paired with txtPrintDateMerge222.
    ''' </summary>
    Private Sub PickDateMerge222_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge222.ValueChanged

        If txtPrintDateMerge222.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            txtPrintDateMerge222.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern, paired with txtPrintDateMerge232.
    ''' </summary>
    Private Sub PickDateMerge232_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge232.ValueChanged

        If txtPrintDateMerge232.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            txtPrintDateMerge232.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern, paired with txtPrintDateMerge242.
    ''' </summary>
    Private Sub PickDateMerge242_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge242.ValueChanged

        If txtPrintDateMerge242.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            txtPrintDateMerge242.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern, paired with txtPrintDateMerge252.
    ''' </summary>
    Private Sub PickDateMerge252_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge252.ValueChanged

        If txtPrintDateMerge252.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            .MinDate = datTempDate1
            .Value = datTempDate1
            txtPrintDateMerge252.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same reset-and-copy pattern for the first payment start date. Inside the With block the
    ''' control is named directly, and it is the same object as sender.
    ''' </summary>
    Private Sub PickerLetters1_1_ValueChanged(sender As Object, e As EventArgs) Handles PickerLetters1_1.ValueChanged

        If txtPaymentStartDate1.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            ' The reset triggers a nested ValueChanged. The text assignment comes last, so the
            ' picked date is what remains.
            PickerLetters1_1.MinDate = datTempDate1
            PickerLetters1_1.Value = datTempDate1
            txtPaymentStartDate1.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern for the second payment start date.
    ''' </summary>
    Private Sub PickerLetters1_2_ValueChanged(sender As Object, e As EventArgs) Handles PickerLetters1_2.ValueChanged

        If txtPaymentStartDate2.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            PickerLetters1_2.MinDate = datTempDate1
            PickerLetters1_2.Value = datTempDate1
            txtPaymentStartDate2.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern for the first letter review date.
    ''' </summary>
    Private Sub PickerLetters2_1_ValueChanged(sender As Object, e As EventArgs) Handles PickerLetters2_1.ValueChanged

        If txtLetterReviewDate1.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            PickerLetters2_1.MinDate = datTempDate1
            PickerLetters2_1.Value = datTempDate1
            txtLetterReviewDate1.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Same pattern for the second letter review date.
    ''' </summary>
    Private Sub PickerLetters2_2_ValueChanged(sender As Object, e As EventArgs) Handles PickerLetters2_2.ValueChanged

        If txtLetterReviewDate2.Enabled = False Then
            Exit Sub
        End If

        Dim datTempDate1 As Date = Today.AddDays(m_shoMin)
        Dim datTempDate2 As Date = CDate(sender.Value.ToString)
        If m_shoOnShow <> 0 Then
            Exit Sub
        End If
        With sender
            PickerLetters2_2.MinDate = datTempDate1
            PickerLetters2_2.Value = datTempDate1
            txtLetterReviewDate2.Text = CStr(datTempDate2)
        End With

    End Sub

    ''' <summary>
    ''' Opens the score form for debtor 1. Nothing happens while the score box is disabled.
    ''' </summary>
    Private Sub CmdScore1_Click(sender As Object, e As EventArgs) Handles cmdScore1.Click

        If txtScore11.Enabled = False Then
            Exit Sub
        End If

        ' p_shoScoreFrom records which debtor the score form is working for: 1 here and 2 in the
        ' second handler.
        p_shoScoreFrom = 1
        ' Connections are closed before control passes to another form, which may open its own.
        CloseConnections()
        ' The labels are filled before Show, as FrmScore's Shown reads the debtor's cases by them.
        FrmScore.lblIDNumber.Text = m_strDebtor1ID
        FrmScore.lblOnlineID.Text = p_strOnlineID(p_shoDataBase)
        FrmScore.lblName.Text = "Name:  " & txtD_MAILNAME1.Text
        FrmScore.lblDOB.Text = "DOB:  " & txtD_DOB1.Text
        FrmScore.Show()
        ' The form is hidden rather than closed, so its state stays in place for when the score
        ' form returns.
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Mirror of the debtor 1 handler, using debtor 2's ID, name and date of birth and setting
    ''' p_shoScoreFrom to 2.
    ''' </summary>
    Private Sub CmdScore2_Click(sender As Object, e As EventArgs) Handles cmdScore2.Click

        If txtScore12.Enabled = False Then
            Exit Sub
        End If

        p_shoScoreFrom = 2
        CloseConnections()
        FrmScore.lblIDNumber.Text = m_strDebtor2ID
        FrmScore.lblOnlineID.Text = p_strOnlineID(p_shoDataBase)
        FrmScore.lblName.Text = "Name:  " & txtD_MAILNAME2.Text
        FrmScore.lblDOB.Text = "DOB:  " & txtD_DOB2.Text
        FrmScore.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' One Leave handler serves every dollar field. It normalises valid input to currency text and
    ''' rejects anything else.
    ''' </summary>
    Private Sub TxtPTPAmount_Leave(sender As Object, e As EventArgs) Handles txtPTPAmount1.Leave, txtPTPAmount2.Leave, txtPTPAmount3.Leave, txtPTPAmount4.Leave, txtPTPAmount5.Leave, txtPTPAmount6.Leave, txtPTPAmount7.Leave, txtPTPAmount8.Leave, txtPTPAmount9.Leave, txtPTPAmount10.Leave, _
    txtCourtOrderedPayment.Leave, txtLetterSettle1.Leave, txtLetterSettle2.Leave, txtOJCPayment.Leave, _
    txtPaymentAmount1.Leave, txtPaymentAmount2.Leave

        ' Leaving a field empty is allowed and is not treated as an error.
        If sender.text = "" Then
            Exit Sub
        End If

        ' IsNumeric also accepts text that FormatCurrency has already produced, so leaving an
        ' already formatted field again keeps it valid. Example: in a US culture, "1234.5" becomes
        ' "$1,234.50".
        If IsNumeric(sender.Text) = True Then
            sender.Text = FormatCurrency(sender.text)
        Else
            ' Invalid text is reported, cleared and refocused, so the user cannot leave the field
            ' with a bad amount in it.
            MsgBox(sender.Text & " is not a valid dollar figure.")
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Shared by the garnishee button and both employer-or-bank buttons. Each one clears every
    ''' garnishee, employer and bank ID before opening FrmGarnishees.
    ''' </summary>
    Private Sub CmdNewGarnishees_Click(sender As Object, e As EventArgs) Handles cmdNewGarnishees.Click, cmdNewEmployOrBank1.Click, cmdNewEmployOrBank2.Click

        ' m_shoSkipGarnishee is 1 only while this single assignment runs and is reset straight
        ' after. Any code that checks it during the text change can tell this programmatic write
        ' apart from user input.
        m_shoSkipGarnishee = 1
        txtGarnishee.Text = "garnishee"
        m_shoSkipGarnishee = 0
        txtGarnisheeID.Text = ""
        txtEmployID1.Text = ""
        txtEmployID2.Text = ""
        txtBankID11.Text = ""
        txtBankID21.Text = ""
        txtBankID12.Text = ""
        txtBankID22.Text = ""

        ' p_shoGarnisheesFrom1 = 1 marks this form as the caller of FrmGarnishees.
        p_shoGarnisheesFrom1 = 1
        CloseConnections()
        FrmGarnishees.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Looks up the chosen garnishee and fills the garnishee boxes. It then clears the combo's
    ''' selection.
    ''' </summary>
    Private Sub CboGarnishees_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGarnishees.SelectedIndexChanged

        Dim strEmployerID As String = sender.Text
        Dim strFullName As String, strContact As String, strAddress1 As String, strAddress2 As String, strPhone As String, strNotes As String

        If strEmployerID = "" Then
            Exit Sub
        End If

        ' Each pass removes everything up to and including the first '#', so only the text after
        ' the last '#' is left. Example: "Acme#Main St#1042" becomes "Main St#1042" and then
        ' "1042". If the text has no '#', Right returns the whole string and the loop stops after
        ' one pass.
        Do
            strEmployerID = Microsoft.VisualBasic.Right(strEmployerID, Len(strEmployerID) - InStr(strEmployerID, "#"))
        Loop Until InStr(strEmployerID, "#") = 0
        ' The ID "rps" clears all garnishee boxes, including the ID, and no query is run.
        If strEmployerID = "rps" Then
            TxtGarnisheeNotes.Text = ""
            txtGarnisheeName.Text = ""
            txtGarnisheeContact.Text = ""
            txtGarnisheeAddress1.Text = ""
            txtGarnisheeAddress2.Text = ""
            txtGarnisheePhone.Text = ""
            txtGarnisheeID.Text = ""
            Exit Sub
        End If

        m_strSQL = "SELECT Garnishees.* FROM Garnishees"

        ' Single quotes are doubled so that an ID containing an apostrophe stays inside the SQL
        ' string literal.
        m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(strEmployerID, "'", "''") & "'"
        ' Rows flagged NeedDelete are excluded. A NULL flag counts as not deleted.
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' The lookup is limited to the online ID of the current database selection.
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        ' The line number of this frame is stored before the read, where ReadData's error handling
        ' can pick it up.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' m_strWhichRead "Garn" tells ReadData which query this is, and the result is read from
        ' m_recSelectGarn.
        m_strWhichRead = "Garn"
        ReadData()
        ' When no row matches, the boxes keep their previous values. Only the first row is used if
        ' several match.
        If m_recSelectGarn.Rows.Count > 0 Then
            strFullName = Trim(m_recSelectGarn.Rows(0).Item("FullName").ToString)
            strContact = Trim(m_recSelectGarn.Rows(0).Item("Contact").ToString)
            strAddress1 = Trim(m_recSelectGarn.Rows(0).Item("Address1").ToString)
            strAddress2 = Trim(m_recSelectGarn.Rows(0).Item("Address2").ToString)
            strPhone = Trim(m_recSelectGarn.Rows(0).Item("Phone1").ToString)
            strNotes = Trim(m_recSelectGarn.Rows(0).Item("Notes").ToString)

            txtGarnisheeName.Text = strFullName
            txtGarnisheeContact.Text = strContact
            txtGarnisheeAddress1.Text = strAddress1
            txtGarnisheeAddress2.Text = strAddress2
            txtGarnisheePhone.Text = strPhone
            TxtGarnisheeNotes.Text = strNotes
            txtGarnisheeID.Text = strEmployerID
        End If
        ' Clearing the selection lets the same entry be picked again. An event raised by this with
        ' empty text stops at the first check.
        cboGarnishees.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Fills the employer 1 name, address, phone and contact from the Garnishees row chosen in the
    ''' combo.
    ''' </summary>
    Private Sub CboEmployer1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEmployer1.SelectedIndexChanged

        Dim strEmployerID As String = sender.Text
        Dim strFullName As String, strContact As String, strAddress1 As String, strAddress2 As String, strPhone As String

        If strEmployerID = "" Then
            Exit Sub
        End If

        ' Keeps only the text after the last '#', as in the garnishee lookup.
        Do
            strEmployerID = Microsoft.VisualBasic.Right(strEmployerID, Len(strEmployerID) - InStr(strEmployerID, "#"))
        Loop Until InStr(strEmployerID, "#") = 0
        ' "rps" clears the employer 1 boxes. txtEmployID1 is left unchanged.
        If strEmployerID = "rps" Then
            txtENAME1.Text = ""
            txtEADDRESS1.Text = ""
            txtEPHONE1.Text = ""
            txtEContact_Name1.Text = ""
            Exit Sub
        End If
        ' If the chosen ID matches txtEmployID1, the employer is already loaded and no query is
        ' run.
        If strEmployerID = txtEmployID1.Text Then
            Exit Sub
        End If

        m_strSQL = "SELECT Garnishees.* FROM Garnishees"

        m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(strEmployerID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Garn"
        ReadData()
        If m_recSelectGarn.Rows.Count > 0 Then
            strFullName = Trim(m_recSelectGarn.Rows(0).Item("FullName").ToString)
            strContact = Trim(m_recSelectGarn.Rows(0).Item("Contact").ToString)
            strAddress1 = Trim(m_recSelectGarn.Rows(0).Item("Address1").ToString)
            strAddress2 = Trim(m_recSelectGarn.Rows(0).Item("Address2").ToString)
            strPhone = Trim(m_recSelectGarn.Rows(0).Item("Phone1").ToString)

            txtENAME1.Text = strFullName
            ' Both address lines are joined with ", ". If both are empty, the result is just ", ".
            txtEADDRESS1.Text = strAddress1 & ", " & strAddress2
            ' The joined address is cut to its first 54 characters. Example: a 60-character join
            ' loses its last 6 characters.
            If Len(txtEADDRESS1.Text) > 54 Then
                txtEADDRESS1.Text = Microsoft.VisualBasic.Left(txtEADDRESS1.Text, 54)
            End If
            txtEPHONE1.Text = strPhone
            txtEContact_Name1.Text = strContact
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the employer 1 lookup for employer 2. It skips the query when the ID matches
    ''' txtEmployID2 and applies the same 54-character limit on the address.
    ''' </summary>
    Private Sub CboEmployer2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEmployer2.SelectedIndexChanged

        Dim strEmployerID As String = sender.Text
        Dim strFullName As String, strContact As String, strAddress1 As String, strAddress2 As String, strPhone As String

        If strEmployerID = "" Then
            Exit Sub
        End If

        ' Keeps only the text after the last '#'.
        Do
            strEmployerID = Microsoft.VisualBasic.Right(strEmployerID, Len(strEmployerID) - InStr(strEmployerID, "#"))
        Loop Until InStr(strEmployerID, "#") = 0
        If strEmployerID = "rps" Then
            txtENAME2.Text = ""
            txtEADDRESS2.Text = ""
            txtEPHONE2.Text = ""
            txtEContact_Name2.Text = ""
            Exit Sub
        End If
        ' An ID that matches txtEmployID2 is already loaded, so the read is skipped.
        If strEmployerID = txtEmployID2.Text Then
            Exit Sub
        End If

        m_strSQL = "SELECT Garnishees.* FROM Garnishees"

        m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(strEmployerID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Garn"
        ReadData()
        ' If nothing matches, the employer 2 boxes keep their earlier contents.
        If m_recSelectGarn.Rows.Count > 0 Then
            strFullName = Trim(m_recSelectGarn.Rows(0).Item("FullName").ToString)
            strContact = Trim(m_recSelectGarn.Rows(0).Item("Contact").ToString)
            strAddress1 = Trim(m_recSelectGarn.Rows(0).Item("Address1").ToString)
            strAddress2 = Trim(m_recSelectGarn.Rows(0).Item("Address2").ToString)
            strPhone = Trim(m_recSelectGarn.Rows(0).Item("Phone1").ToString)

            txtENAME2.Text = strFullName
            txtEADDRESS2.Text = strAddress1 & ", " & strAddress2
            ' Same 54-character cut as employer 1.
            If Len(txtEADDRESS2.Text) > 54 Then
                txtEADDRESS2.Text = Microsoft.VisualBasic.Left(txtEADDRESS2.Text, 54)
            End If
            txtEPHONE2.Text = strPhone
            txtEContact_Name2.Text = strContact
        End If

    End Sub

End Class
