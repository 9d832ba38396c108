Option Strict Off
Option Explicit On
Partial Public Class FrmCollection
	Inherits System.Windows.Forms.Form

	'---------------------------------------------------------------------------------------
	' Procedure : LstNameList_Click
	' DateTime  : 2/7/2005 09:11
	' Purpose   : Finds the creditor id code in the list, populates the textbox with the
	'             creditor id, and populates the label with the creditor name.
	'---------------------------------------------------------------------------------------
	'
    Private Sub LstNameList_Click(sender As Object, e As System.EventArgs) Handles lstNameList.Click
        Dim strId As String
        Dim strCreditor As String

        If lstNameList.SelectedIndex > -1 Then
            strId = lstNameList.Text

            ' Strips everything up to each "#" in turn, so only the text after the last "#" is
            ' kept as the id.
            Do
                strId = Microsoft.VisualBasic.Right(strId, Len(strId) - InStr(strId, "#"))
            Loop Until InStr(strId, "#") = 0

            txtIdNumber.Text = strId
            strCreditor = lstNameList.Text
            ' Drops the id and the "#" before it. For "Acme #123", the length is 9, so 9 - 3 - 1 =
            ' 5 characters give "Acme ", which Trim then tidies.
            strCreditor = Microsoft.VisualBasic.Left(strCreditor, Len(strCreditor) - Len(strId) - 1)

            lblCreditor.Text = Trim(strCreditor)
            rdoCreditor.Enabled = True

            ' Clears the selection after each pick, so a later click on empty space finds no
            ' selected item and changes nothing.
            lstNameList.SelectedIndex = -1
        End If

    End Sub
	
	'---------------------------------------------------------------------------------------
	' Procedure : LstStates_Click
	' DateTime  : 2/7/2005 09:12
	' Purpose   : Enables the state radio button and gets the state id from items in the
	'             listbox.
	'---------------------------------------------------------------------------------------
	'
    Private Sub LstStates_Click(sender As Object, e As System.EventArgs) Handles lstStates.Click
        Dim strState As String

        If lstStates.SelectedIndex > -1 Then
            strState = lstStates.Text
            ' Only the first two characters of the entry are taken as the state code.
            strState = Microsoft.VisualBasic.Left(strState, 2)
            txtState.Text = strState
            rdoState.Enabled = True

            lstStates.SelectedIndex = -1
        End If

    End Sub

    Private Sub TxtState_Leave(sender As Object, e As System.EventArgs) Handles txtState.Leave
        If txtState.Text = "" Then
            rdoState.Enabled = False

            ' A disabled option must not stay checked, so the choice falls back to reviews.
            If rdoState.Checked = True Then
                rdoReviews.Checked = True
            End If
        End If
    End Sub
	
	'---------------------------------------------------------------------------------------
	' Procedure : TxtValue_Leave
	' DateTime  : 2/7/2005 09:14
	' Purpose   : Checks to make sure that the value entered is numeric.
	'---------------------------------------------------------------------------------------
	'
    Private Sub TxtValue_Leave(sender As Object, e As System.EventArgs) Handles txtValue.Leave
        ' An empty box is not numeric, so leaving it empty also shows the message. Focus is then
        ' returned until a number is entered.
        If Not IsNumeric(sender.Text) Then
            MsgBox(sender.text & " is not a valid number!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            If txtValue.Text = "" Then rdoAmount.Enabled = False

            txtValue.Focus()
        End If
    End Sub
	
    Private Sub CommandButtons_MouseLeave(Sender As Object, e As System.EventArgs) Handles cmdResetList1.MouseLeave, cmdResetList2.MouseLeave, cmdResetList3.MouseLeave, CmdManualDialer.MouseLeave, cmdExit.MouseLeave, cmdPopSelectAccounts.MouseLeave
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' Sender is late-bound under Option Strict Off, so every button listed in Handles needs a
        ' BackColor property.
        Sender.BackColor = RecoveryModule.p_clrBackColorDefault
    End Sub

    Private Sub CommandButtons_MouseMove(Sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdResetList1.MouseMove, cmdResetList2.MouseMove, cmdResetList3.MouseMove, CmdManualDialer.MouseMove, cmdExit.MouseMove, cmdPopSelectAccounts.MouseMove
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Hand
        Sender.backcolor = RecoveryModule.p_clrBackColorMove
    End Sub
	
    Private Sub TxtState_TextChanged(sender As Object, e As System.EventArgs) Handles txtState.TextChanged
        ' Any non-empty text compares greater than "".
        If txtState.Text > "" Then
            rdoState.Enabled = True
        End If
    End Sub

    Private Sub TxtValue_TextChanged(sender As Object, e As System.EventArgs) Handles txtValue.TextChanged
        If txtValue.Text > "" Then
            rdoAmount.Enabled = True
        End If

        If txtValue.Text = "" Then
            rdoAmount.Enabled = False

            ' Clearing the amount unchecks its option and falls back to reviews.
            If rdoAmount.Checked = True Then
                rdoAmount.Checked = False
                rdoReviews.Checked = True
            End If
        End If
    End Sub
	
	'---------------------------------------------------------------------------------------
	' Procedure : OnlineSQL
	' DateTime  : 1/22/2005 11:02
	' Purpose   : Change the SQL syntax for boolean fields for Access is required.
	'---------------------------------------------------------------------------------------
	'
    Private Sub OnlineSQL()
        Dim longTemp As Long

        'Exit sub if could be access database
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        'Find and place the quotes around any TRUE boolean criteria
        Do
            ' The search runs on an upper-cased copy, so any casing of TRUE matches, but the
            ' offset is used on the original string. The quoted form no longer contains "= TRUE",
            ' so each loop ends once every match is replaced.
            longTemp = FindOutsideQuotes(m_strSQL, "= TRUE")   'Discovery Lite included
            If longTemp > 0 Then
                ' Right keeps what follows the 6-character match. For "A = TRUE", with length 8
                ' and match at 3, it keeps 8 - 3 - 5 = 0 characters.
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, longTemp - 1) & "= '" & UCase("TRUE") & "'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - longTemp - 5)
            End If
        Loop Until longTemp = 0

        Do
            longTemp = FindOutsideQuotes(m_strSQL, ", TRUE")   'Discovery Lite included
            If longTemp > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, longTemp - 1) & ", '" & UCase("TRUE") & "'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - longTemp - 5)
            End If
        Loop Until longTemp = 0

        'Find and place the quotes around any FALSE boolean criteria
        Do
            longTemp = FindOutsideQuotes(m_strSQL, "= FALSE")   'Discovery Lite included
            If longTemp > 0 Then
                ' "= FALSE" is 7 characters, so 6 is subtracted here instead of 5.
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, longTemp - 1) & "= '" & UCase("FALSE") & "'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - longTemp - 6)
            End If
        Loop Until longTemp = 0

        Do
            longTemp = FindOutsideQuotes(m_strSQL, ", FALSE")   'Discovery Lite included
            If longTemp > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, longTemp - 1) & ", '" & UCase("FALSE") & "'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - longTemp - 6)
            End If
        Loop Until longTemp = 0

        'Find and place the quotes around any FALSE boolean criteria
        Do
            longTemp = FindOutsideQuotes(m_strSQL, "<> FALSE")   'Discovery Lite included
            If longTemp > 0 Then
                ' "<> FALSE" is 8 characters, so 7 is subtracted here.
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, longTemp - 1) & "<> '" & UCase("FALSE") & "'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - longTemp - 7)
            End If
        Loop Until longTemp = 0

    End Sub

End Class
