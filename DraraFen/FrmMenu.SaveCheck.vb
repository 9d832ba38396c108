' Records issued checks for the menu form. Picking a debtor fills in the account and today's date.
' Leaving the date box checks the date and warns if it is old. Saving checks the inputs and gets a
' new record ID from NewIDNumber through the shared field m_strNewIDNumber. It then writes one
' ChecksIssued row, plus one DranoRenRI row per online user, and clears the form. WriteData takes
' no arguments, so each statement and its target database are placed in shared fields before each
' call.
Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    Private Sub CboDebtorNames_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDebtorNames.SelectedValueChanged

        If Trim(sender.text) = "" Then Exit Sub

        LblDebtorAccount.Text = Trim(sender.Text)
        ' The account is whatever follows the first 35 characters of the selected entry. For
        ' example, a 45-character entry gives its last 10 characters.
        TxtCheckAccount.Text = Trim(Microsoft.VisualBasic.Right(sender.text, Len(sender.text) - 35))
        LblSaveDone.Visible = False
        ' Saving is enabled again only here, after the button was disabled by a completed save.
        CmdSaveCheck.Enabled = True
        TxtCheckDate.Text = Today

    End Sub

    Private Sub CmdSaveCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSaveCheck.Click
        Dim strSQLStatement As String
        Dim strRecord As String
        Dim intC As Short
        Dim strTestLetter As String
        Dim strNewMemo As String
        Dim strNewIDNumber As String
        Dim intL As Short
        Dim strTableName As String

        If Trim(TxtCheckDate.Text) = "" Then
            MsgBox("You need to have a check date!", MsgBoxStyle.Critical)
            TxtCheckDate.Focus()
            Exit Sub
        End If

        If Trim(TxtCheckAccount.Text) = "" Then
            MsgBox("You need to select a debtor / account!", MsgBoxStyle.Critical)
            CboDebtorNames.Focus()
            Exit Sub
        End If

        If Trim(TxtCheckMemo.Text) = "" Then
            MsgBox("You need to enter a discription for this check!", MsgBoxStyle.Critical)
            TxtCheckMemo.Focus()
            Exit Sub
        End If

        strRecord = Trim(TxtCheckMemo.Text)
        ' Each apostrophe is doubled so the memo stays inside its quoted SQL literal. For example,
        ' O'Neil becomes O''Neil.
        If InStr(strRecord, "'") > 0 Then
            strNewMemo = ""
            For intC = 1 To Len(strRecord)
                strTestLetter = Mid(strRecord, intC, 1)
                If strTestLetter = "'" Then strNewMemo = strNewMemo & "'"
                strNewMemo = strNewMemo & strTestLetter
            Next intC
            strRecord = strNewMemo
        End If

        ' This call must come before reading m_strNewIDNumber, because that field holds the
        ' result.
        NewIDNumber()
        strNewIDNumber = m_strNewIDNumber

        strSQLStatement = "INSERT INTO ChecksIssued (OnlineID, RecordID, RecordStamp, CheckMemo, AccountNumber, CheckDate"
        strSQLStatement = strSQLStatement & ") VALUES ("

        strSQLStatement = strSQLStatement & "'" & p_strOnlineID(m_shoCheckDB) & "'"
        strSQLStatement = strSQLStatement & ", '" & strNewIDNumber & "'"
        strSQLStatement = strSQLStatement & ", '" & Now.ToUniversalTime & "'"
        strSQLStatement = strSQLStatement & ", '" & strRecord & "'"
        strSQLStatement = strSQLStatement & ", '" & Replace(Trim(TxtCheckAccount.Text), "'", "''") & "'"
        strSQLStatement = strSQLStatement & ", '" & Replace(TxtCheckDate.Text, "'", "''") & "'"

        strSQLStatement = strSQLStatement & ");"
        ' The current line number, the statement and the database index are stored in fields
        ' because WriteData reads no parameters.
        m_strErrorLine = CStr((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQLStatement
        m_shoUseDatabase = m_shoCheckDB
        WriteData()

        'SYNCRONIZE USER
        strTableName = "ChecksIssued"
        ' Adds one DranoRenRI row per online user, all sharing the new record ID. If the user
        ' count is zero, no rows are written.
        For intL = 1 To p_shoOnlineUsers(m_shoCheckDB)
            strSQLStatement = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQLStatement = strSQLStatement & ") VALUES ("

            strSQLStatement = strSQLStatement & "'" & strNewIDNumber & "'"
            strSQLStatement = strSQLStatement & ", '" & p_strOnlineID(m_shoCheckDB) & "'"
            strSQLStatement = strSQLStatement & ", '" & p_strOnlineUsers(m_shoCheckDB, intL) & "'"
            strSQLStatement = strSQLStatement & ", '" & strTableName & "'"

            strSQLStatement = strSQLStatement & ");"
            m_strErrorLine = CStr((New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSQLStatement
            m_shoUseDatabase = m_shoCheckDB
            WriteData()
        Next intL

        ' Clearing the fields and disabling the button stops the same check from being saved
        ' twice.
        CboDebtorNames.Text = ""
        TxtCheckDate.Text = ""
        TxtCheckAccount.Text = ""
        TxtCheckMemo.Text = ""
        CmdSaveCheck.Enabled = False
        LblSaveDone.Visible = True

    End Sub

    Private Sub DateField_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCheckDate.Leave

        Dim dat30DaysBack As Date

        If sender.Text = "" Then Exit Sub

        ' The comparison is strict, so a date 31 days back warns and one 30 days back does not.
        ' Old dates are still kept.
        dat30DaysBack = DateAdd(DateInterval.Day, -30, Today)

        If IsDate(sender.Text) Then
            ' Writes the parsed date back so the box shows it in the normal date form.
            sender.text = CDate(sender.text)
            If CDate(sender.text) < dat30DaysBack Then MsgBox("The Date that you entered is more than 30 days old!", MsgBoxStyle.Critical)
        Else
            ' Invalid text is cleared and focus returns to the box, so the user must retype it.
            MsgBox(sender.Text & " is not a valid date.")
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    Private Sub NewIDNumber()
        Dim ReturnVar As String
        Dim LenNumber As Long
        Dim DumpWord As String
        Dim datStamp As Date
        Dim strStamp As String

        'This sub generates a new RecordID, this can be used for all databases ever  created.

        ReturnVar = ""
        datStamp = Now.ToUniversalTime
        ' The UTC time is formatted as 14 digits, from the year down to the second.
        strStamp = datStamp.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)

        For LenNumber = 1 To Len(strStamp)
            DumpWord = Mid(strStamp, LenNumber, 1)
            If DumpWord <> " " And DumpWord <> ":" And DumpWord <> "/" Then ReturnVar = ReturnVar & DumpWord
        Next LenNumber

        ' The computer number is appended so that two computers saving in the same second get
        ' different IDs.
        m_strNewIDNumber = ReturnVar & p_strComputerNumber

        ' The pause of more than a second makes the next call on this computer get a later
        ' timestamp, so the IDs differ.
        System.Threading.Thread.Sleep(1100)

    End Sub

End Class
