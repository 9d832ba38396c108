' Code-behind for a creditor edit form: it handles saving, cancelling, spell-check button styling,
' change tracking, date checking and leaving the form, and it rewrites SQL boolean literals. Save,
' Cancel and a double-click on the main list each set m_shoWhereToGo and then call Close, and the
' FormClosed handler reads that flag, together with p_strFromScreen, p_strLastCameFrom and
' p_shoCameFromMain, to pick which form to show next. Any edit to a bound control sets
' m_shoCreditorChanged unless m_shoOnShow is 1, and the list double-click uses that flag to offer
' a save. Cancel releases the WhoOpened lock by building an UPDATE in m_strSQL and passing it to
' WriteOnline.
Partial Public Class FrmCreditor
    Inherits System.Windows.Forms.Form

    Private Sub FrmCreditor_FormClosed(eventSender As Object, eventArgs As FormClosedEventArgs) Handles Me.FormClosed
        ' A cancel flag of 1 goes straight back to the menu and skips both CloseConnections and
        ' the routing below.
        If m_shoCancel = 1 Then
            FrmMenu.Show()
            Exit Sub
        End If

        Call CloseConnections()

        If p_strFromScreen = "todolistcreditor" Then m_shoWhereToGo = 1
        If InStr(p_strLastCameFrom, "todolist") > 0 And p_strFromScreen = "debtform" Then
            m_shoWhereToGo = 1
            p_strLastCameFrom = ""
        End If

        p_strFromScreen = "creditor"

        ' Coming from the main screen overrides the to-do list route (1) back to the menu (0), but
        ' it leaves the account route (2) alone.
        If p_shoCameFromMain = 1 And m_shoWhereToGo <> 2 Then m_shoWhereToGo = 0
        If m_shoWhereToGo = 1 Then
            Cursor.Current = Cursors.WaitCursor
            FrmToDoList.txtPopChange.Text = ""
            Try
                Call CloseConnections()
                FrmToDoList.Show()
            Catch exError As Exception
                MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. If you get this error more than once, please contact: " & ChrW(160) & "support@vendor.example", MsgBoxStyle.Information)
                Try
                    Process.Start("https://www.vendor.example/downloads/CRRuntime_12_3_mlb.msi")
                    MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)
                    Call CloseConnections()
                    FrmToDoList.Show()
                Catch ex As Exception
                    MsgBox("There was an error starting the Crystal Report Runtime download. Go to https://www.vendor.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)
                    Call CloseConnections()
                    FrmShutDown.Close()
                    Exit Sub
                End Try
            End Try
            Cursor.Current = Cursors.Default
        Else
            ' Route 2 is set by a list double-click and opens the account form, with the same
            ' download-and-retry fallback as the to-do list route.
            If m_shoWhereToGo = 2 Then
                Try
                    Call CloseConnections()
                    FrmAccount.Show()
                Catch exError As Exception
                    MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. If you get this error more than once, please contact: " & ChrW(160) & "support@vendor.example", MsgBoxStyle.Information)
                    Try
                        Process.Start("https://www.vendor.example/downloads/CRRuntime_12_3_mlb.msi")
                        MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)
                        Call CloseConnections()
                        FrmAccount.Show()
                    Catch ex As Exception
                        MsgBox("There was an error starting the Crystal Report Runtime download. Go to https://www.vendor.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)
                        Call CloseConnections()
                        FrmShutDown.Close()
                        Exit Sub
                    End Try
                End Try
            Else
                Call CloseConnections()
                FrmMenu.Show()
            End If
        End If
    End Sub

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' The lock is cleared only when this user holds it (m_shoIsLocked = 0) and a creditor ID
        ' is loaded. Single quotes in the ID and OnlineID are doubled so the values stay inside
        ' their SQL string literals.
        If m_shoIsLocked = 0 And p_strFindIDNumber > "" Then
            Dim strLock As String

            'update webserver or local server
            strLock = "UPDATE Creditors SET WhoOpened = ''"
            strLock = strLock & " WHERE IdNumber = '" & Replace(p_strFindIDNumber, "'", "''") & "'"
            strLock = strLock & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            ' Stores the line number of this statement before the write.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

            m_strSQL = strLock
            Call WriteOnline()
        End If

        ' Route 1 sends FormClosed to the to-do list, unless p_shoCameFromMain changes it to the
        ' menu.
        m_shoWhereToGo = 1
        Close()
    End Sub

    Private Sub CmdSave_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdSave.Click
        Dim shoCounter As Short
        Dim lngLength As Long
        Dim lngCounter As Long
        Dim shoList As Long
        Dim strCheckString As String = ""

        ' Without a company user, any user name or password is discarded, so the both-or-neither
        ' check below passes.
        If txtCompanyUser.Text = "" Then
            txtUserName.Text = ""
            txtCPassword.Text = ""
        End If

        txtUserName.Text = Trim(txtUserName.Text)
        txtCPassword.Text = Trim(txtCPassword.Text)

        If Trim(txtUserName.Text) > "" Or Trim(txtCPassword.Text) > "" Then
            If Trim(txtUserName.Text) = "" Then
                MsgBox("You either need to create a client User Name for ClientWatch or remove the password that you created!", MsgBoxStyle.Critical)
                txtUserName.Focus()
                Exit Sub
            End If

            If Trim(txtCPassword.Text) = "" Then
                MsgBox("You either need to create a client password for ClientWatch or remove the user name that you created!", MsgBoxStyle.Critical)
                txtCPassword.Focus()
                Exit Sub
            End If

            ' shoCounter ends as the index of the last field with a bad character (1 is the user
            ' name, 2 is the password). For example, "ab_1" fails on "_" (Asc 95), which sets it
            ' to 1. If both fields fail it ends at 2, and focus goes to the password.
            shoCounter = 0
            For shoList = 1 To 2
                Select Case shoList
                    Case 1
                        strCheckString = Trim(txtUserName.Text)
                    Case 2
                        strCheckString = Trim(txtCPassword.Text)
                End Select

                lngLength = Len(strCheckString)
                For lngCounter = 1 To lngLength
                    Dim strTestCharacter As String = Mid(strCheckString, lngCounter, 1)
                    strTestCharacter = UCase(strTestCharacter)

                    ' After UCase, a character passes only if it is A–Z (65–90) or 0–9 (48–57). An
                    ' empty field never enters the inner loop, so Asc is never called on an empty
                    ' string.
                    If (Asc(strTestCharacter) < 65 Or Asc(strTestCharacter) > 90) Then
                        If (Asc(strTestCharacter) < 48 Or Asc(strTestCharacter) > 57) Then
                            shoCounter = shoList
                        End If
                    End If
                Next lngCounter
            Next shoList

            If shoCounter > 0 Then
                MsgBox("You can only use A - Z and 0 - 9 in the ClientWatch client user name and password fields!", MsgBoxStyle.Critical)
                If shoCounter = 1 Then txtUserName.Focus()
                If shoCounter = 2 Then txtCPassword.Focus()
                Exit Sub
            End If
        End If

        ' The buttons are disabled before SaveRecord so that no second click can start another
        ' save or a delete while the save runs.
        cmdSave.Enabled = False
        cmdCancel.Enabled = False
        cmdDelete.Enabled = False
        cmdSpellCheck.Enabled = False

        SaveRecord()

        m_shoWhereToGo = 1
        Close()
    End Sub

    Private Sub LstCreditorMainList_DoubleClick(eventSender As Object, eventArgs As EventArgs) Handles lstCreditorMainList.DoubleClick
        Dim strAccountNumber As String

        If lstCreditorMainList.SelectedIndex <= -1 Then Exit Sub

        ' List lines that contain this marker string are not account rows, so they are ignored.
        If InStr(lstCreditorMainList.Text, "#gomerisagoodboy") > 0 Then Exit Sub

        Cursor.Current = Cursors.WaitCursor
        strAccountNumber = lstCreditorMainList.Text
        ' Each pass keeps the text after the first "#" and trims it, and the loop repeats until no
        ' "#" is left, so the result is the text after the last "#". For example, "Smith # 12 #
        ' A45" becomes "12 # A45", then "A45". With no "#" at all, the whole text is kept,
        ' trimmed.
        Do
            strAccountNumber = Trim(Microsoft.VisualBasic.Right(strAccountNumber, Len(strAccountNumber) - InStr(strAccountNumber, "#")))
        Loop Until InStr(strAccountNumber, "#") = 0

        p_strAccountNumber = strAccountNumber

        m_shoWhereToGo = 2

        ' A save is offered only when something was edited and the Save button is visible. Either
        ' way, the form then closes to the account form.
        If m_shoCreditorChanged = 1 And cmdSave.Visible = True Then
            If MsgBox("Do You Want To Save Changes First?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Save Changes First?") = vbYes Then
                Call SaveRecord()
            End If
        End If

        p_strFromScreen = "creditor"
        Me.Close()
    End Sub

    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        ' An empty address is ignored, and a failure to launch the mail handler shows a message
        ' instead of throwing.
        If txtC_PrimaryEmail.Text = "" Then Exit Sub
        Try
            LinkLabel5.LinkVisited = True
            Process.Start("mailto: " & txtC_PrimaryEmail.Text)
        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CheckDates_Leave(sender As Object, e As EventArgs) Handles txtC_PrimaryDOB.Leave
        Dim dtmDaysForward As Date
        Dim dtmBadDate As Date

        ' sender is late-bound, so this handler works for any control that has Text and Focus.
        If sender.text = "" Then Exit Sub

        dtmDaysForward = DateAdd(DateInterval.Day, 90, Today)
        dtmBadDate = CDate("1/1/1900")

        If IsDate(sender.Text) Then
            ' Writing the parsed date back normalizes the text to the current culture's date
            ' format.
            sender.text = CDate(sender.text)
            ' A date before 1/1/1900 is cleared and keeps focus. A date more than 90 days ahead
            ' only gets a warning and is kept: if today is 1/1, then 5/1 is past the 3/31 limit.
            If CDate(sender.text) < dtmBadDate Then
                MsgBox("You entered the date " & sender.text & " which is way to old!", MsgBoxStyle.Critical)
                sender.text = ""
                sender.Focus()
            Else
                If CDate(sender.text) > dtmDaysForward Then
                    MsgBox("You entered a date (" & sender.text & ") greater than " & dtmDaysForward & "!", MsgBoxStyle.Critical)
                End If
            End If
        Else
            MsgBox(sender.Text & " is not a valid date")
            sender.text = ""
            sender.Focus()
        End If
    End Sub

    ''' <summary>
    ''' MouseMove and MouseLeave swap the hover and default back colours on the four command
    ''' buttons.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(Sender As Object, e As EventArgs) Handles cmdCancel.MouseLeave, cmdSave.MouseLeave, cmdDelete.MouseLeave, cmdSpellCheck.MouseLeave
        Cursor.Current = Cursors.Default
        Sender.BackColor = p_clrBackColorDefault
    End Sub

    Private Sub CommandButtons_MouseMove(Sender As Object, e As Windows.Forms.MouseEventArgs) Handles cmdCancel.MouseMove, cmdSave.MouseMove, cmdDelete.MouseMove, cmdSpellCheck.MouseMove
        Cursor.Current = Cursors.Hand
        Sender.backcolor = p_clrBackColorMove
    End Sub

    Private Sub CreditorForm_TextChanged(sender As Object, e As EventArgs) Handles _
        txtCreditorOther.TextChanged, _
        txtDebtType.TextChanged, _
        txtLastContact.TextChanged, _
        txtWebsite.TextChanged, _
        txtWorkAddress.TextChanged, _
        txtSource.TextChanged, _
        txtState.TextChanged, _
        txtNextContact.TextChanged, _
        txtLocation.TextChanged, _
        txtEstValue.TextChanged, _
        txtRecoveryFee.TextChanged, _
        txtAltEmail.TextChanged, _
        txtDesc1.TextChanged, _
        txtDesc2.TextChanged, _
        txtDesc4.TextChanged, _
        txtDesc3.TextChanged, _
        txtNotes1.TextChanged, _
        chkUpLow.CheckedChanged, _
        txtNotes.TextChanged, _
        txtCPassword.TextChanged, _
        txtUserName.TextChanged, _
        txtC_PrimaryAddress2.TextChanged, _
        txtC_PrimaryAddress1.TextChanged, _
        txtC_PrimaryState.TextChanged, _
        txtC_PrimaryCity.TextChanged, _
        txtC_PrimaryPhone1.TextChanged, _
        txtC_PrimaryPhone2.TextChanged, _
        txtC_PrimaryZip.TextChanged, _
        txtC_PrimarySSN.TextChanged, _
        txtC_PrimaryMailname2.TextChanged, _
        txtC_CreditorsIDName.TextChanged, _
        txtC_PrimaryLastName.TextChanged, _
        txtC_PrimaryFirstName.TextChanged, _
        txtC_PrimaryDOB.TextChanged, _
        txtC_PrimaryMailname.TextChanged, _
        txtC_PrimaryEmail.TextChanged, _
        rdoAnnualUpdates.CheckedChanged, _
        rdoBiAnnualUpdates.CheckedChanged, _
        rdoQuarterlyUpdates.CheckedChanged, _
        rdoMonthlyUpdates.CheckedChanged, _
        rdoNoUpdates.CheckedChanged, _
        chkMarked.CheckedChanged, _
        chkDone4.CheckedChanged, _
        chkDone3.CheckedChanged, _
        chkDone2.CheckedChanged, _
        chkDone1.CheckedChanged

        ' While m_shoOnShow is 1, the form is filling its controls, so those changes do not mark
        ' the record as edited.
        If m_shoOnShow = 1 Then Exit Sub

        m_shoCreditorChanged = 1
    End Sub


    Private Sub OnlineSQL()
        Dim lngLocation As Long
        ' When this database's local-online flag is 1, the SQL is left unchanged.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        ' Each loop swaps one bare boolean for a quoted one, slicing around the match by its
        ' length. For example, in "SET A = TRUE" (12 characters) the match is at 7: Left 6 plus "=
        ' 'TRUE'" plus Right(12−7−5=0). The replacement no longer contains the search text, so the
        ' loop stops when the search returns 0.
        Do
            lngLocation = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngLocation > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngLocation - 1) & "= 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngLocation - 5)
            End If
        Loop Until lngLocation = 0

        Do
            lngLocation = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngLocation > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngLocation - 1) & ", 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngLocation - 5)
            End If
        Loop Until lngLocation = 0


        ' The FALSE patterns are one character longer than the TRUE ones, so the Right length here
        ' subtracts 6 instead of 5.
        Do
            lngLocation = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngLocation > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngLocation - 1) & "= 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngLocation - 6)
            End If
        Loop Until lngLocation = 0

        Do
            lngLocation = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngLocation > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngLocation - 1) & ", 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngLocation - 6)
            End If
        Loop Until lngLocation = 0

        Do
            ' "<> FALSE" has 8 characters, so the text after the match is Len − location − 7.
            lngLocation = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngLocation > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngLocation - 1) & "<> 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngLocation - 7)
            End If
        Loop Until lngLocation = 0

    End Sub


End Class
