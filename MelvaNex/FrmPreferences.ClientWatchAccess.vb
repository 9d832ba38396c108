' Manages which creditors have login credentials for the online client portal, and lets the user
' edit the company user ID and one creditor's user name and password. Two buttons set
' m_shoCreditorsClick and call CreditorsClick, which fills lstAccess with rows of a padded name, a
' "#" and the creditor ID. Clicking a row parses the ID, loads that creditor's credentials into
' the text boxes, and tracks later edits through m_shoAccessChanged. SaveAccess validates the
' fields, checks that the names are unique, writes the updates and queues DranoRenRI sync rows,
' one per online user. The GetConnection helpers open or reopen a shared connection, retrying
' silently before asking the user whether to keep trying.
Imports System.Data.OleDb

Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs when focus leaves either field. Any apostrophe makes it show a message, blank the whole
    ''' field and return focus to it. Sender is typed Object, so .Text and .Focus are late bound.
    ''' </summary>
    Private Sub User_Password_Leave(ByVal Sender As Object, ByVal e As System.EventArgs) _
        Handles txtUserName.Leave, txtUserPassword.Leave
        If InStr(Sender.Text, "'") > 0 Then
            MsgBox("You can not use Apostrophes ( ' ) in this field", MsgBoxStyle.Critical)
            Sender.Text = ""
            Sender.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Mode 1 lists creditors that have both a user name and a password; the list is rebuilt at
    ''' once.
    ''' </summary>
    Private Sub cmdCreditorsWith_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreditorsWith.Click
        lblListHeader.Text = "Creditors WITH Access to ClientWatch"
        m_shoCreditorsClick = 1
        CreditorsClick()
    End Sub

    ''' <summary>
    ''' Fills lstAccess from Creditors for the current OnlineID, skipping rows flagged NeedDelete.
    ''' Mode 1 keeps rows where both UserName and CPassword are greater than '', which excludes
    ''' empty and NULL values. Mode 0 keeps rows where either is empty or NULL. Any other value of
    ''' m_shoCreditorsClick adds neither filter, so every non-deleted creditor is listed.
    ''' </summary>
    Private Sub CreditorsClick()
        Dim lngCounter As Int64
        Dim lngRecCount As Int64
        Dim strBothID As String
        Dim strCreditorName As String
        Dim strCreditorID As String
        Dim strCSQL As String
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Both list buttons stay disabled until the list is rebuilt.
        cmdCreditorsWith.Enabled = False
        cmdCreditorsWithOut.Enabled = False
        lstAccess.Items.Clear()
        strCSQL = "SELECT C_CreditorsIDName, IDNUMBER FROM Creditors"
        strCSQL = strCSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strCSQL = strCSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        If m_shoCreditorsClick = 1 Then
            strCSQL = strCSQL & " AND UserName > '' AND CPassword > '';"
        End If
        If m_shoCreditorsClick = 0 Then
            strCSQL = strCSQL & " AND (UserName = '' OR UserName IS NULL"
            strCSQL = strCSQL & " OR CPassword = '' OR CPassword IS NULL);"
        End If
        m_strSQL = strCSQL
        ' Stores this source line number for error reporting; it is 0 when no debug symbols are
        ' present.
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        ' "C" tells ReadData to fill m_recSelectC, which the loop below reads.
        m_strWhichRead = "C"
        ReadData()
        lngRecCount = m_recSelectC.Rows.Count
        If lngRecCount > 0 Then
            For lngCounter = 0 To lngRecCount - 1
                strCreditorName = Trim(m_recSelectC.Rows(lngCounter).Item("C_CreditorsIDName").ToString)
                strCreditorID = Trim(m_recSelectC.Rows(lngCounter).Item("IDNUMBER").ToString)
                ' The 100 spaces push the ID past the visible width of the list. lstAccess_Click
                ' splits each row at its last "#": for example, "Acme" plus 100 spaces, then
                ' "#123".
                strCreditorName = strCreditorName & Space(100)
                strBothID = strCreditorName & "#" & strCreditorID
                lstAccess.Items.Add(strBothID)
            Next lngCounter
        End If
        cmdCreditorsWith.Enabled = True
        cmdCreditorsWithOut.Enabled = True
        ' The list is enabled only when it has rows; an empty result leaves its enabled state as
        ' it was.
        If lstAccess.Items.Count > 0 Then lstAccess.Enabled = True
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Private Sub cmdCreditorsWithOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreditorsWithOut.Click
        lblListHeader.Text = "Creditors WITHOUT Access to ClientWatch"
        m_shoCreditorsClick = 0
        CreditorsClick()
    End Sub

    ''' <summary>
    ''' Loads the clicked creditor's credentials for editing. It first offers to save pending edits
    ''' on the creditor already loaded. While it works, it disables the other commands.
    ''' </summary>
    Private Sub lstAccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAccess.Click
        Dim strCreditorID As String
        Dim strUserName As String
        Dim strBothID As String
        Dim strMsg As String
        Dim shoStyle As MsgBoxStyle
        Dim shoResult As MsgBoxResult
        Dim strTitle As String
        Dim strCSQL As String
        If lstAccess.SelectedIndex > -1 Then
            cmdCreditorsWith.Enabled = False
            cmdCreditorsWithOut.Enabled = False
            cmdCloseIndy.Enabled = False
            CmdSave.Enabled = False
            cmdEnter.Enabled = False
            CmdCancel.Enabled = False
            cmdGoLetters.Enabled = False
            cmdSaveGoLetters.Enabled = False
            strCreditorID = lstAccess.Text
            strBothID = lstAccess.Text
            ' Each pass drops everything up to and including the first "#", so only the text after
            ' the last "#" is left, even if the name contains "#". Example: "Acme…#123" becomes
            ' "123". With no "#", InStr is 0 and Right returns the whole string, so the loop ends
            ' after one pass.
            Do
                strCreditorID = Strings.Right(strCreditorID, Len(strCreditorID) - InStr(strCreditorID, "#"))
            Loop Until InStr(strCreditorID, "#") = 0
            ' Clearing the selection lets the same row raise Click again later. strBothID has
            ' already captured the row text.
            lstAccess.SelectedIndex = -1
            ' Re-clicking the creditor already loaded in txtCNumber only re-enables the commands
            ' and exits. Nothing is reloaded, so the text boxes keep their current values.
            If txtCNumber.Text = strCreditorID Then 'chose the same item they previously selectec - cancel changes
                cmdCreditorsWith.Enabled = True
                cmdCreditorsWithOut.Enabled = True
                cmdCloseIndy.Enabled = True
                CmdSave.Enabled = True
                cmdEnter.Enabled = True
                CmdCancel.Enabled = True
                cmdGoLetters.Enabled = True
                cmdSaveGoLetters.Enabled = True
                Exit Sub
            End If
            ' With pending edits, the user may save them before switching creditors. On No, the
            ' edits are dropped and the new creditor is loaded.
            If m_shoAccessChanged = 1 Then
                m_shoAccessChanged = 0
                strUserName = Trim$(txtClientUser.Text)
                strMsg = "Do you want to save changes to " & strUserName & "?"
                shoStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
                strTitle = "Save Changes First?"
                shoResult = MsgBox(strMsg, shoStyle, strTitle)
                If shoResult = vbYes Then
                    lstAccess.Enabled = False
                    SaveAccess()
                    ' SaveAccess clears txtCNumber only when it runs to the end. A non-empty value
                    ' means it stopped at a validation step. The pending flag is then restored and
                    ' the switch is abandoned, so the user's edits stay on screen.
                    If txtCNumber.Text <> "" Then
                        m_shoAccessChanged = 1
                        lstAccess.Enabled = True
                        cmdCreditorsWith.Enabled = True
                        cmdCreditorsWithOut.Enabled = True
                        cmdCloseIndy.Enabled = True
                        CmdSave.Enabled = True
                        cmdEnter.Enabled = True
                        CmdCancel.Enabled = True
                        cmdGoLetters.Enabled = True
                        cmdSaveGoLetters.Enabled = True
                        Exit Sub
                    End If
                    m_shoAccessChanged = 0
                    ' After a successful save the list is rebuilt, because the saved credentials
                    ' can move this creditor between the "with" and "without" lists.
                    CreditorsClick()
                End If
            End If
            ' Clearing and refilling these boxes raises ClientWatchFields_TextChanged. That is why
            ' m_shoAccessChanged is reset after loading.
            txtClientUser.Text = ""
            txtClientPass.Text = ""
            lblClientName.Text = ""
            cmdSave1.Enabled = False
            txtCNumber.Text = strCreditorID
            strCSQL = "SELECT UserName, CPassword FROM Creditors"
            strCSQL = strCSQL & " WHERE IdNumber = '" & strCreditorID & "'"
            strCSQL = strCSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strCSQL
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strWhichRead = "1"
            ReadData()
            If m_recSelect1.Rows.Count > 0 Then
                strUserName = Trim$(m_recSelect1.Rows(0).Item("UserName").ToString)
                ' Only non-empty stored values are copied, so a blank value leaves its box
                ' cleared.
                If strUserName > "" Then txtClientUser.Text = strUserName
                strUserName = Trim$(m_recSelect1.Rows(0).Item("CPassword").ToString)
                If strUserName > "" Then txtClientPass.Text = strUserName
            End If
            ' Reset here, after the loads above, so filling the boxes does not count as a user
            ' edit.
            m_shoAccessChanged = 0
            m_strStartName = txtClientUser.Text
            ' Recovers the display name by cutting the ID and the "#" from the right, then
            ' trimming the padding. Example: "Acme" plus 100 spaces plus "#123" is 108 characters.
            ' Left(108 - 3 - 1 = 104) gives "Acme" plus spaces, and Trim leaves "Acme".
            lblClientName.Text = Trim(Strings.Left(strBothID, Len(strBothID) - Len(strCreditorID) - 1))
            txtCompanyUser.Enabled = True
            txtClientUser.Enabled = True
            txtClientPass.Enabled = True
            cmdSave1.Enabled = True
            cmdCreditorsWith.Enabled = True
            cmdCreditorsWithOut.Enabled = True
            cmdCloseIndy.Enabled = True
            CmdSave.Enabled = True
            cmdEnter.Enabled = True
            CmdCancel.Enabled = True
            cmdGoLetters.Enabled = True
            cmdSaveGoLetters.Enabled = True
            lstAccess.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Marks edits as pending so lstAccess_Click can offer to save them. While m_shoFirstThrough is
    ''' 0, changes are not tracked.
    ''' </summary>
    Private Sub ClientWatchFields_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txtClientUser.TextChanged, txtClientPass.TextChanged, txtCompanyUser.TextChanged
        If m_shoFirstThrough = 0 Then Exit Sub
        m_shoAccessChanged = 1
    End Sub

    ''' <summary>
    ''' Validates and saves the company user ID and the loaded creditor's credentials. Every early
    ''' Exit Sub leaves txtCNumber set; only a complete run clears it. lstAccess_Click relies on
    ''' this to tell whether the save finished.
    ''' </summary>
    Private Sub SaveAccess()
        Dim lngCounter As Int64
        Dim lngLen As Int64
        Dim shoBad As Short
        Dim strTest As String = ""
        Dim strClientPass As String
        Dim strID As String
        Dim strApprise As String
        Dim strtitle As String
        Dim shoStyle As MsgBoxStyle
        Dim shoResult As MsgBoxResult
        Dim strTable As String
        Dim strNumber As String
        Dim strCSQL As String
        Dim strSearchField As String
        Dim shoWhoFor As Short
        ' An empty company user ID is allowed after confirmation. DefaultButton2 makes No the
        ' default answer.
        If Trim$(txtCompanyUser.Text) = "" Then
            strApprise = "You need a Company User ID! Without a Company User ID, your client will not have access to ClientWatch! Do you wish to continue anyway?"
            shoStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            strtitle = "Continue?"
            shoResult = MsgBox(strApprise, shoStyle, strtitle)
            If shoResult = vbNo Then
                txtCompanyUser.Focus()
                Exit Sub
            Else
                'continue with null field
            End If
        End If
        If Trim$(txtClientUser.Text) = "" Then
            strApprise = "You need a User Name! Without a user name, your client will not have access to ClientWatch! Do you wish to continue with no user name?"
            shoStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            strtitle = "Continue?"
            shoResult = MsgBox(strApprise, shoStyle, strtitle)
            If shoResult = vbNo Then
                txtClientUser.Focus()
                Exit Sub
            End If
        End If
        ' Unlike the two fields above, a blank password cannot be confirmed past.
        If Trim$(txtClientPass.Text) = "" Then
            MsgBox("You need a Password!", MsgBoxStyle.Critical)
            txtClientPass.Focus()
            Exit Sub
        End If
        ' Checks every character of the three fields after uppercasing it. A character passes only
        ' if its code is 65–90 (A–Z) or 48–57 (0–9). shoBad keeps the number of the last field
        ' that failed: with bad characters in fields 1 and 3, focus goes to the password. Empty
        ' fields pass because the inner loop does not run.
        shoBad = 0
        For lngCounter = 1 To 3
            Select Case lngCounter
                Case 1
                    strTest = Trim$(txtCompanyUser.Text)
                Case 2
                    strTest = Trim$(txtClientUser.Text)
                Case 3
                    strTest = Trim$(txtClientPass.Text)
            End Select
            For lngLen = 1 To Len(strTest)
                strNumber = Mid(strTest, lngLen, 1)
                strNumber = UCase$(strNumber)
                If Asc(strNumber) < 65 Or Asc(strNumber) > 90 Then
                    If Asc(strNumber) < 48 Or Asc(strNumber) > 57 Then
                        shoBad = CShort(lngCounter)
                    End If
                End If
            Next lngLen
        Next lngCounter
        If shoBad > 0 Then
            MsgBox("You can only use A - Z and 0 - 9 in these fields!", MsgBoxStyle.Critical)
            If shoBad = 1 Then txtCompanyUser.Focus()
            If shoBad = 2 Then txtClientUser.Focus()
            If shoBad = 3 Then txtClientPass.Focus()
            Exit Sub
        End If
        ' The company user block runs when the value changed, ignoring case, or when no starting
        ' value was recorded. In the second case every save rewrites it.
        If UCase$(m_strStartCompanyUser) <> UCase$(Trim$(txtCompanyUser.Text)) Or m_strStartCompanyUser = "" Then
            strCSQL = "SELECT CompanyID FROM RPSUsers WHERE"
            strCSQL = strCSQL & " CompanyUser = '" & Trim$(txtCompanyUser.Text) & "';"
            ' This path uses m_Connection4 directly rather than ReadData. The connection is
            ' checked and reopened if closed or broken before each use.
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or _
                m_Connection4.State = ConnectionState.Broken Then GetConnection4()
            m_daDataAdapter = New OleDbDataAdapter(strCSQL, m_Connection4)
            ' m_recSelect1 is cleared first because Fill appends to a table that already holds
            ' rows.
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)
            ' The name counts as taken only if a row exists whose CompanyID differs from this
            ' OnlineID. A row owned by this OnlineID passes, and an empty name skips the check.
            If m_recSelect1.Rows.Count > 0 And Trim$(txtCompanyUser.Text) > "" Then
                strID = Trim$(m_recSelect1.Rows(0).Item("CompanyID").ToString)
                If Not strID = p_strOnlineID(p_shoDataBase) Then
                    MsgBox(Trim$(txtCompanyUser.Text) & " has already been taken. You will have to select something else!", MsgBoxStyle.Critical)
                    txtCompanyUser.Focus()
                    Exit Sub
                End If
            End If
            ' The notice appears only when a previous non-empty ID is being replaced.
            If m_strStartCompanyUser > "" And UCase$(m_strStartCompanyUser) <> UCase$(Trim$(txtCompanyUser.Text)) Then
                MsgBox("You are changing your Company User ID. If you do so, you will have to notify your clients of the change or they will not be able to log in to ClientWatch.", MsgBoxStyle.Information)
            End If
            strCSQL = "UPDATE RPSUsers SET CompanyUser = '" & Trim$(txtCompanyUser.Text) & "'"
            strCSQL = strCSQL & " WHERE CompanyID = '" & p_strOnlineID(p_shoDataBase) & "';"
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or _
                m_Connection4.State = ConnectionState.Broken Then GetConnection4()
            m_command4.CommandText = strCSQL
            m_command4.ExecuteNonQuery()
            ' The PreferencesOther copy goes through WriteData, with the SQL in m_strSQL. A fresh
            ' UTC RecordStamp is set on it.
            strCSQL = "UPDATE PreferencesOther SET CompanyUser = '" & Trim$(txtCompanyUser.Text) & "'"
            strCSQL = strCSQL & ", RecordStamp = '" & Now().ToUniversalTime & "'"
            strCSQL = strCSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strCSQL
            WriteData()
            ' Looks up the PreferencesOther RecordID so the change can be queued for sync under
            ' that ID.
            strTable = "PreferencesOther"
            strCSQL = "SELECT RecordID FROM " & strTable
            strCSQL = strCSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strCSQL
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strWhichRead = "RI"
            ReadData()
            strSearchField = ""
            If m_recSelectRI.Rows.Count > 0 Then strSearchField = Trim$(m_recSelectRI.Rows(0).Item("RecordID").ToString)
            ' Untagged pending rows for this record are deleted before the inserts below, so that
            ' repeated saves do not stack duplicates. Tagged rows are kept.
            strCSQL = "DELETE FROM DranoRenRI"
            strCSQL = strCSQL & " WHERE RecordID = '" & strSearchField & "'"
            strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strCSQL = strCSQL & " AND WhichTable = '" & strTable & "'"
            strCSQL = strCSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strCSQL
            WriteData()
            ' One row per online user, indexed from 1. With zero users, no rows are queued.
            For shoWhoFor = 1 To p_shoOnlineUsers(p_shoDataBase)
                strCSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strCSQL = strCSQL & ") VALUES ("
                strCSQL = strCSQL & "'" & strSearchField & "'"
                strCSQL = strCSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strCSQL = strCSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWhoFor) & "'"
                strCSQL = strCSQL & ", '" & strTable & "'"
                strCSQL = strCSQL & ");"
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strCSQL
                WriteData()
            Next shoWhoFor
        End If


        ' A client user name may belong to only one creditor within this OnlineID. An empty name
        ' skips the conflict check below.
        strCSQL = "SELECT IdNumber FROM Creditors"
        strCSQL = strCSQL & " WHERE UserName = '" & Trim$(txtClientUser.Text) & "'"
        strCSQL = strCSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strCSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "Acc"
        ReadData()
        If m_recSelectAcc.Rows.Count > 0 And Trim$(txtClientUser.Text) > "" Then
            ' strClientPass here holds the IdNumber of the creditor that already has this user
            ' name.
            strClientPass = Trim$(m_recSelectAcc.Rows(0).Item("IdNumber").ToString)
            ' A match on the creditor being edited is not a conflict.
            If strClientPass <> txtCNumber.Text Then
                MsgBox("You have already assigned '" & Trim(txtClientUser.Text) & "' to another client!", MsgBoxStyle.Critical)
                txtClientUser.Focus()
                Exit Sub
            End If
        End If
        ' Writes the credentials to the creditor whose ID is in txtCNumber, stamped with the
        ' current UTC time.
        strCSQL = "UPDATE Creditors SET UserName = '" & Trim$(txtClientUser.Text) & "'"
        strCSQL = strCSQL & ", CPassword = '" & Trim$(txtClientPass.Text) & "'"
        strCSQL = strCSQL & ", RecordStamp = '" & Now().ToUniversalTime & "'"
        strCSQL = strCSQL & " WHERE IdNumber = '" & txtCNumber.Text & "'"
        strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strCSQL
        WriteData()
        ' Queues Creditors sync rows the same way as for PreferencesOther, using the creditor's
        ' IdNumber as the RecordID.
        strTable = "Creditors"
        strNumber = txtCNumber.Text
        strCSQL = "DELETE FROM DranoRenRI"
        strCSQL = strCSQL & " WHERE RecordID = '" & strNumber & "'"
        strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strCSQL = strCSQL & " AND WhichTable = '" & strTable & "'"
        strCSQL = strCSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strCSQL
        WriteData()
        For shoWhoFor = 1 To p_shoOnlineUsers(p_shoDataBase)
            strCSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strCSQL = strCSQL & ") VALUES ("
            strCSQL = strCSQL & "'" & strNumber & "'"
            strCSQL = strCSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strCSQL = strCSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWhoFor) & "'"
            strCSQL = strCSQL & ", '" & strTable & "'"
            strCSQL = strCSQL & ");"
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strCSQL
            WriteData()
        Next shoWhoFor
        ' Clearing txtCNumber marks the save as finished. The boxes are disabled until another
        ' creditor is clicked. m_shoAccessChanged is reset last, because clearing the boxes raised
        ' TextChanged.
        lblClientName.Text = ""
        txtClientUser.Text = ""
        txtClientPass.Text = ""
        txtCNumber.Text = ""
        cmdSave1.Enabled = False
        txtClientUser.Enabled = False
        txtClientPass.Enabled = False
        txtCompanyUser.Enabled = False
        m_shoAccessChanged = 0

    End Sub

    ''' <summary>
    ''' Saves without rebuilding the list.
    ''' </summary>
    Private Sub cmdSave1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave1.Click
        SaveAccess()
    End Sub

    ''' <summary>
    ''' Opens m_Connection, closing it first if it is Broken. shoTry is Static, so the count carries
    ''' across calls until a success resets it.
    ''' </summary>
    Private Sub GetConnection()
        On Error GoTo L0
        Static shoTry As Short
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default
        shoTry = 0
        Exit Sub
' Resume re-runs the statement that failed. Failures 1–9 retry silently; the 10th asks the user.
' Because shoTry is not reset when the user answers Yes, each later failure prompts again until an
' open succeeds.
L0:
        ' Once p_shoCloseOut is 1, every helper here returns at its first error without retrying.
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry += 1
        If shoTry < 10 Then Resume
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Dim strApprise As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim shoStyle As Short
        shoStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        Dim strtitle As String
        strtitle = "Server Busy - Retry?"
        Dim shoResult As MsgBoxResult
        shoResult = MsgBox(strApprise, shoStyle, strtitle)
        If shoResult = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            ' Setting p_shoCloseOut makes later connection failures in these helpers return at
            ' once while the form closes.
            p_shoCloseOut = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Same retry scheme as GetConnection, for m_Connection4.
    ''' </summary>
    Private Sub GetConnection4()
        On Error GoTo L0
        Static shoTry As Short
        If m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If
        If m_Connection4.State = ConnectionState.Closed Then
            m_Connection4.Open()
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default
        shoTry = 0
        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry += 1
        If shoTry < 10 Then Resume
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Dim strApprise As String = "Online server is busy (4). Do you want to try to reconnect?"
        Dim shoStyle As Short
        shoStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        Dim strtitle As String
        strtitle = "Server Busy - Retry?"
        Dim shoResult As MsgBoxResult
        shoResult = MsgBox(strApprise, shoStyle, strtitle)
        If shoResult = vbNo Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Same scheme for m_Connection4. It prompts on the 8th failure, and answering No closes the
    ''' form with no further message.
    ''' </summary>
    Private Sub GetConnection4A()
        On Error GoTo L0
        Static shoTry As Short
        If m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If
        If m_Connection4.State = ConnectionState.Closed Then
            m_Connection4.Open()
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default
        shoTry = 0
        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry += 1
        If shoTry < 8 Then Resume
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Dim strApprise As String = "Online server is busy (4A). Do you want to try to reconnect?"
        Dim shoStyle As Short
        shoStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        Dim strtitle As String
        strtitle = "Server Busy - Retry?"
        Dim shoResult As MsgBoxResult
        shoResult = MsgBox(strApprise, shoStyle, strtitle)
        If shoResult = vbNo Then
            p_shoCloseOut = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Same scheme for m_ConnectionDB1. The connection string is set from p_strOnlinePathDB1 before
    ''' every open from the Closed state. Success does not restore the cursor.
    ''' </summary>
    Private Sub GetConnectionDB1()
        On Error GoTo L0
        Static shoTry As Short
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB1
            m_ConnectionDB1.Open()
        End If
        shoTry = 0
        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry += 1
        If shoTry < 10 Then Resume
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Dim strApprise As String = "Online server is busy (DB1). Do you want to try to reconnect?"
        Dim shoStyle As Short
        shoStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        Dim strtitle As String
        strtitle = "Server Busy - Retry?"
        Dim shoResult As MsgBoxResult
        shoResult = MsgBox(strApprise, shoStyle, strtitle)
        If shoResult = vbNo Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub

    ''' <summary>
    ''' Same scheme for m_ConnectionDB2. The connection string is not set here, and success does not
    ''' restore the cursor.
    ''' </summary>
    Private Sub GetConnectionDB2()
        On Error GoTo L0
        Static shoTry As Short
        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If
        shoTry = 0
        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoTry += 1
        If shoTry < 10 Then Resume
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Dim strApprise As String = "Online server is busy (DB2). Do you want to try to reconnect?"
        Dim shoStyle As Short
        shoStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        Dim strtitle As String
        strtitle = "Server Busy - Retry?"
        Dim shoResult As MsgBoxResult
        shoResult = MsgBox(strApprise, shoStyle, strtitle)
        If shoResult = vbNo Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub


End Class
