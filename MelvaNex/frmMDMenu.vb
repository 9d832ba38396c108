' Lets a user search a Maryland judgment table, load one row into editable fields, save or delete
' it, and turn it into a new account in an online database. Searches fill lstMain through
' PopulateMenu, a double-click loads a row through PopulateFields, and any edit sets
' m_shoFieldsChanged so Save and Create are offered; all work on that table goes through
' m_ConnectionMD. Creating an account checks the online Judgment table with ReadDataDB and then
' writes through NewCaseNumber and WriteDataDB, both routed by m_shoDatabase, which the Shown
' handler sets to 1 or 2 or else closes the form. SQL reaches the read and write helpers through
' the shared m_strSQL field, which each caller sets just before the call, and each helper tries up
' to three times before reporting an error. On close, m_shoWhereToGo decides whether status rows
' are written through m_ConnectionW and whether the start-up form is closed too.
Imports System.Data.OleDb

Public Class FrmMDMenu

    ''' <summary>
    ''' Local connection whose string joins three shared values. In this form only GetConnection
    ''' opens it, and CloseConnections closes it without checking its state.
    ''' </summary>
    Dim m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    ''' <summary>
    ''' Five online connections, one for each value 1 to 5 of m_shoDatabase; ReadDataDB and
    ''' WriteDataDB pick among them, and each one has its own GetConnectionDBn that opens it on
    ''' demand.
    ''' </summary>
    Dim m_ConnectionDB1 As New OleDbConnection(p_strOnlinePathDB1)
    Dim m_ConnectionDB2 As New OleDbConnection(p_strOnlinePathDB2)
    Dim m_ConnectionDB3 As New OleDbConnection(p_strOnlinePathDB3)
    Dim m_ConnectionDB4 As New OleDbConnection(p_strOnlinePathDB4)
    Dim m_ConnectionDB5 As New OleDbConnection(p_strOnlinePathDB5)
    ''' <summary>
    ''' Connection to the database holding the table named in m_strDatabase; PopulateMenu,
    ''' PopulateFields, SaveRecord and cmdDelete_Click all use it.
    ''' </summary>
    Dim m_ConnectionMD As New OleDbConnection(p_strOnlinePathMD)
    ''' <summary>
    ''' Connection that FormClosed uses to write the ToApps and FromApps status rows through
    ''' WriteDataW.
    ''' </summary>
    Dim m_ConnectionW As New OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' Each command starts with empty text and stays bound to one connection; the write helpers
    ''' copy m_strSQL into CommandText just before each ExecuteNonQuery, so a command's text only
    ''' means something during that call.
    ''' </summary>
    Dim m_command As New OleDbCommand("", m_Connection)
    Dim m_commandDB1 As New OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2 As New OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3 As New OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4 As New OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5 As New OleDbCommand("", m_ConnectionDB5)
    Dim m_commandMD As New OleDbCommand("", m_ConnectionMD)
    Dim m_commandW As New OleDbCommand("", m_ConnectionW)

    ''' <summary>
    ''' Rebuilt at the start of every read with that read's SQL and connection; the retries inside
    ''' ReadDataDB reuse the same adapter.
    ''' </summary>
    Dim m_daDataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' Receives ReadDataDB results whenever m_strWhichRead is anything other than "1".
    ''' </summary>
    Dim m_recSelect As New DataTable
    ''' <summary>
    ''' Shared result table: PopulateMenu, PopulateFields and ReadDataDB with m_strWhichRead "1" all
    ''' clear and refill it, so its rows belong to whichever ran last. cmdCreate_Click reads its row
    ''' count right after ReadDataDB and before PopulateMenu overwrites it.
    ''' </summary>
    Dim m_recSelect1 As New DataTable

    Dim m_shoLinda As Short
    ''' <summary>
    ''' Table name built into every statement sent through m_ConnectionMD; the Shown handler sets
    ''' it, and the form closes before any query when no company matches.
    ''' </summary>
    Dim m_strDatabase As String
    ''' <summary>
    ''' Only the connection failure handlers (value 1) and cmdSolicitation_Click (value 2) set it,
    ''' each just before Close; any other value, including the default 0, makes FormClosed write the
    ''' status rows.
    ''' </summary>
    Dim m_shoWhereToGo As Short  '0 = Close, 1 = Close Program, 2 = Open other form
    ' 0=No Change, 1=Unsaved Changes
    Dim m_shoFieldsChanged As Short
    ''' <summary>
    ''' Selects the online database: 1 or 2 from the Shown handler, and possibly set to 2 again by
    ''' cmdCreate_Click. ReadDataDB and WriteDataDB branch on it, and it indexes p_strOnlineID,
    ''' p_strUserID and p_shoOnlineUsers.
    ''' </summary>
    Dim m_shoDatabase As Short
    ''' <summary>
    ''' Source line number that each caller captures just before a read or write; it appears in the
    ''' error message so the failing call site can be found, and it is 0 when line information is
    ''' not available.
    ''' </summary>
    Dim m_strErrorLine As String
    ''' <summary>
    ''' Input to ReadDataDB, WriteDataDB, WriteDataMD and WriteDataW, none of which take parameters;
    ''' the caller must assign it immediately before the call, and OnlineSQL may rewrite it in
    ''' place.
    ''' </summary>
    Dim m_strSQL As String
    ''' <summary>
    ''' Holds the row count returned by the most recent successful ExecuteNonQuery.
    ''' </summary>
    Dim m_lngReturn As Long
    ''' <summary>
    ''' Company ID used both in the duplicate check against Judgment and as OnlineID in the Judgment
    ''' insert; cmdCreate_Click sets it again on every create.
    ''' </summary>
    Dim m_strCompanyID As String
    ''' <summary>
    ''' Picks the result table in ReadDataDB ("1" means m_recSelect1, anything else means
    ''' m_recSelect); ReadDataDB blanks it when it finishes, so each caller must set it for each
    ''' read.
    ''' </summary>
    Dim m_strWhichRead As String
    ''' <summary>
    ''' Set to 1 by ReadDataDB when all its attempts fail; reset to 0 at the start of each read.
    ''' </summary>
    Dim m_shoReadFailed As Short
    ''' <summary>
    ''' ReadDataDB and WriteDataDB copy m_shoDatabase into it so that OnlineSQL can look up
    ''' p_shoUseLocalOnline for that database.
    ''' </summary>
    Dim m_shoUseDatabase As Short 'Which database do we use online?

    ''' <summary>
    ''' Rescales the controls before the form is first shown; the company checks and button colors
    ''' are left to the Shown handler.
    ''' </summary>
    Private Sub frmRPMDMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The wait cursor covers SetResolution's rescaling, and DoEvents afterwards lets pending
        ' paint messages run.
        Cursor.Current = Cursors.WaitCursor
        'Use this code on every form of RPApp in case the users screen is set lower than 1024X768
        'This allows them to use the program on a 17" laptop with screen set at 1025x768.  The
        'fonts and form size will adjust so they can still use the program.
        SetResolution()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Picks the Maryland table and online database for this form, and closes it for any other
    ''' company. Brisanix and Garrinix both use MarylandDataGarrinix. A Brisanix user also needs
    ''' p_strOnlineID(2) set; otherwise m_shoDatabase stays 0 and the form closes.
    ''' </summary>
    Private Sub frmRPMDMenu_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        WindowState = FormWindowState.Maximized

        ' Starting from 0 means that any path which fails to pick a database falls through to the
        ' Close below.
        m_shoDatabase = 0

        If p_strCompanyID = p_strBrisanixID Then
            m_strDatabase = "MarylandDataGarrinix"
        End If

        ' Any company that matches neither accepted ID closes the form here. Close raises
        ' FormClosed, and because m_shoWhereToGo is still 0, that writes the status rows and
        ' closes FrmStartUp as well.
        If p_strCompanyID <> p_strBrisanixID Then
            If p_strCompanyID = p_strHankID Then
                m_strDatabase = "MarylandDataGarrinix"
            Else
                Close()
                Exit Sub
            End If
        End If

        If p_strCompanyID = p_strBrisanixID Then
            ' The > "" test is a string comparison that is true for any non-empty
            ' p_strOnlineID(2).
            If m_strDatabase = "MarylandDataGarrinix" And p_strOnlineID(2) > "" Then
                m_shoDatabase = 2
            End If
        End If

        ' The other accepted company always reads and writes online database 1.
        If p_strCompanyID = p_strHankID Then
            m_shoDatabase = 1
        End If

        If m_shoDatabase = 0 Then
            Close()
            Exit Sub
        End If

        ' Buttons start in the default colors; CommandButtons_MouseMove and
        ' CommandButtons_MouseLeave later switch BackColor between p_clrBackColorMove and this
        ' default.
        cmdExit.BackColor = p_clrBackColorDefault
        cmdSolicitation.BackColor = p_clrBackColorDefault
        cmdCreate.BackColor = p_clrBackColorDefault
        cmdSave.BackColor = p_clrBackColorDefault
        cmdDelete.BackColor = p_clrBackColorDefault

        cmdExit.ForeColor = p_clrFontColorDefault
        cmdSolicitation.ForeColor = p_clrFontColorDefault
        cmdCreate.ForeColor = p_clrFontColorDefault
        cmdSave.ForeColor = p_clrFontColorDefault
        cmdDelete.ForeColor = p_clrFontColorDefault

    End Sub

    ''' <summary>
    ''' Routes shutdown by m_shoWhereToGo. A value of 2 only closes connections, because another
    ''' form has taken over. A value of 1 closes connections and FrmStartUp without writing status.
    ''' Any other value hides the form, writes the ToApps and FromApps rows through m_ConnectionW,
    ''' and then closes the connections and FrmStartUp.
    ''' </summary>
    Private Sub frmRPMDMenu_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If m_shoWhereToGo = 2 Then
            CloseConnections()
            Exit Sub
        End If

        If m_shoWhereToGo = 1 Then

            CloseConnections()
            FrmStartUp.Close()

        Else

            Hide()
            WindowState = Not ShowInTaskbar

            Dim strSQL As String
            ' There is no WHERE clause, so WhichScreen is blanked on every row of ToApps.
            strSQL = "UPDATE ToApps SET" &
                " WhichScreen = ''" &
                ";"

            'This section writes the data back to the database
            If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            ' The line number is captured here in the caller, so that WriteDataW's error message
            ' points at this write and not at a line inside the helper.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()

            ' Also has no WHERE clause: every FromApps row gets p_strFromScreen,
            ' p_shoNeedAccountCount as trimmed text, p_strLastList and the fixed SendHome, InStats
            ' and NeedPermissions values.
            strSQL = "UPDATE " & "FromApps" & " SET"

            strSQL = strSQL & " pw_strFromScreen = '" & p_strFromScreen & "'"
            strSQL = strSQL & ", pw_shoNeedAccountCount = '" & Trim(CStr(p_shoNeedAccountCount)) & "'"
            strSQL = strSQL & ", pw_strLastList = '" & p_strLastList & "'"
            strSQL = strSQL & ", SendHome = '1'"
            strSQL = strSQL & ", InStats = False"
            strSQL = strSQL & ", NeedPermissions = '0'"
            strSQL = strSQL & ";"

            'This section writes the data back to the database
            If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()

            CloseConnections()
            FrmStartUp.Close()

        End If

    End Sub
    ''' <summary>
    ''' Hover effect for the five command buttons: MouseMove sets p_clrBackColorMove and a hand
    ''' cursor, and MouseLeave restores the default color and cursor. Sender is typed Object, so
    ''' BackColor is reached late-bound.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdSave.MouseLeave, cmdSolicitation.MouseLeave, cmdExit.MouseLeave, cmdDelete.MouseLeave, cmdCreate.MouseLeave

        Cursor.Current = Cursors.Default
        Sender.BackColor = p_clrBackColorDefault

    End Sub
    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdSave.MouseMove, cmdSolicitation.MouseMove, cmdExit.MouseMove, cmdDelete.MouseMove, cmdCreate.MouseMove

        Cursor.Current = Cursors.Hand
        Sender.backcolor = p_clrBackColorMove

    End Sub

    ''' <summary>
    ''' A single click only enables Delete when a row is selected; the record itself is loaded on
    ''' double-click.
    ''' </summary>
    Private Sub lstMain_Click(sender As Object, e As EventArgs) Handles lstMain.Click

        If lstMain.SelectedIndex > -1 Then
            cmdDelete.Enabled = True
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Loads the double-clicked row. It takes the AutoNumber after the last # in the item text,
    ''' offers to save any unsaved edits first, and then clears, enables and fills the fields for
    ''' that record.
    ''' </summary>
    Private Sub lstMain_DoubleClick(sender As Object, e As EventArgs) Handles lstMain.DoubleClick

        Dim strListItem As String = ""

        'This looks for a list selection
        If sender.SelectedIndex > -1 Then

            strListItem = sender.text
            ' Each pass drops everything up to and including the first #, so the loop ends with
            ' the text after the last #. Example: an item ending in "   #57" yields "57", the
            ' AutoNumber that PopulateMenu appended after 200 spaces.
            Do While InStr(strListItem, "#") <> 0
                strListItem = Microsoft.VisualBasic.Right(strListItem, Len(strListItem) - InStr(strListItem, "#"))
            Loop

            'If well take you right back in or displays a list
            If txtAutoNumber.Text = strListItem Then
                ' Double-clicking the record that is already loaded does nothing, so any unsaved
                ' edits to it stay in place.
                Exit Sub
            End If

            'Save if user wants to save
            If m_shoFieldsChanged = 1 Then
                ' The flag and buttons are reset before the question is asked, so answering No
                ' discards the edits: ClearFields below wipes them without asking again.
                m_shoFieldsChanged = 0
                cmdSave.Enabled = False
                cmdCreate.Enabled = False

                'Set an easy to understand variable name
                Dim strWorkMessage As String
                strWorkMessage = Trim(CStr(sender.text))
                Dim strMessage As String
                strMessage = "Do you want to save changes to " & strWorkMessage & "?"

                Dim intAnswer As Short
                intAnswer = MsgBox(strMessage, vbCritical + vbYesNo, "Save Changes First?")
                If intAnswer = vbYes Then
                    Cursor.Current = Cursors.WaitCursor
                    sender.Enabled = False
                    ' SaveRecord writes the record still in the fields, because txtAutoNumber has
                    ' not changed yet. PopulateMenu then rebuilds the list, which is safe because
                    ' strListItem was taken from the old item text beforehand. The list stays
                    ' disabled while this runs.
                    SaveRecord()
                    PopulateMenu()
                    sender.Enabled = True
                End If

            End If

            Cursor.Current = Cursors.WaitCursor

            ' Order matters here: ClearFields empties txtAutoNumber, so the new key is set after
            ' it, and PopulateFields reads that key to build its query.
            ClearFields()

            'If in place, go to it
            txtAutoNumber.Text = strListItem
            EnableFields()
            PopulateFields()

        End If

        ' Delete stays off after a load; a fresh single click on a row turns it back on.
        cmdDelete.Enabled = False
        Cursor.Current = Cursors.Default

    End Sub


    ''' <summary>
    ''' Writes every saved field of the loaded record back to the table in m_strDatabase, matched by
    ''' AutoNumber, through WriteDataMD. It then clears the unsaved-changes flag and disables Save
    ''' and Create.
    ''' </summary>
    Private Sub SaveRecord()

        '*** This subroutine saves a record all by itself.  When called, the following
        '    fields need to be set:To call the subroutine, Call SaveRecord.

        'We need a key field to key off of, if not then get out.
        If txtAutoNumber.Text = "" Then
            ' An empty AutoNumber means no record is loaded, so nothing is written and the buttons
            ' are left as they are.
            Exit Sub
        End If

        'Show we are working
        Cursor.Current = Cursors.WaitCursor

        Dim strCommand As String
        Dim lngLength As Long
        Dim lngCount As Long
        Dim strCharacter As String
        Dim strNew As String

        ' Indexes 1 to 22 hold the trimmed field values, and index 0 is unused so the loop below
        ' can run from 1 To 22. txtJCIdNumber and txtJDIdNumber are not included, so this method
        ' never writes those boxes.
        Dim strField(22) As String
        Dim strWork As String

        'Get the fields that will be saved
        strField(1) = Trim(txtCaseNumber.Text)
        strField(2) = Trim(txtJCName.Text)
        strField(3) = Trim(txtJCNameLine2Notes.Text)
        strField(4) = Trim(txtJCAddress.Text)
        strField(5) = Trim(txtJCCity.Text)
        strField(6) = Trim(txtJCState.Text)
        strField(7) = Trim(txtJCZip.Text)
        strField(8) = Trim(txtJCPhone.Text)
        strField(9) = Trim(txtJDName.Text)
        strField(10) = Trim(txtJDNameLine2Notes.Text)
        strField(11) = Trim(txtJDAddress.Text)
        strField(12) = Trim(txtJDCity.Text)
        strField(13) = Trim(txtJDState.Text)
        strField(14) = Trim(txtJDZip.Text)
        strField(15) = Trim(txtJDPhone.Text)
        strField(16) = Trim(txtAwardDate.Text)
        strField(17) = Trim(txtAwardAmount.Text)
        strField(18) = Trim(txtLienDate.Text)
        strField(19) = Trim(txtRenewalDate.Text)
        strField(20) = Trim(txtRenewalLienDate.Text)
        strField(21) = Trim(txtNotes.Text)
        strField(22) = Trim(txtBatchNumber.Text)

        'This sections fixes everything for apostrophes
        For lngCount = 1 To 22
            ' Doubling each apostrophe keeps the value inside its quoted SQL literal. Example:
            ' O'Neil becomes O''Neil, which the database stores as O'Neil.
            strWork = strField(lngCount)
            'This code block changes single apostrophes to double ones so SQL Server
            'will be able to read it.
            If InStr(strWork, Chr(39)) > 0 Then
                strNew = ""

                For lngLength = 1 To Len(strWork)
                    strCharacter = Mid(strWork, lngLength, 1)
                    If strCharacter = Chr(39) Then
                        strNew = strNew + Chr(39)
                    End If
                    strNew = strNew + strCharacter
                Next lngLength

                strField(lngCount) = strNew
            End If
        Next lngCount

        Dim strCaseNumber As String = strField(1)
        Dim strJCName As String = strField(2)
        Dim strJCNameLine2Notes As String = strField(3)
        Dim strJCAddress As String = strField(4)
        Dim strJCCity As String = strField(5)
        Dim strJCState As String = strField(6)
        Dim strJCZip As String = strField(7)
        Dim strJCPhone As String = strField(8)
        Dim strJDName As String = strField(9)
        Dim strJDNameLine2Notes As String = strField(10)
        Dim strJDAddress As String = strField(11)
        Dim strJDCity As String = strField(12)
        Dim strJDState As String = strField(13)
        Dim strJDZip As String = strField(14)
        Dim strJDPhone As String = strField(15)
        Dim strAwardDate As String = strField(16)
        Dim strAwardAmount As String = strField(17)
        Dim strLienDate As String = strField(18)
        Dim strRenewalDate As String = strField(19)
        Dim strRenewalLienDate As String = strField(20)
        Dim strNotes As String = strField(21)
        Dim strBatchNumber As String = strField(22)

        strCommand = "UPDATE " & m_strDatabase & " SET"

        strCommand = strCommand & " CaseNumber = '" & strCaseNumber & "'"
        strCommand = strCommand & ", JCName = '" & strJCName & "'"
        strCommand = strCommand & ", JCNameLine2Notes = '" & strJCNameLine2Notes & "'"
        strCommand = strCommand & ", JCAddress = '" & strJCAddress & "'"
        strCommand = strCommand & ", JCCity = '" & strJCCity & "'"
        strCommand = strCommand & ", JCState = '" & strJCState & "'"
        strCommand = strCommand & ", JCZip = '" & strJCZip & "'"
        strCommand = strCommand & ", JCPhone = '" & strJCPhone & "'"
        strCommand = strCommand & ", JDName = '" & strJDName & "'"
        strCommand = strCommand & ", JDNameLine2Notes = '" & strJDNameLine2Notes & "'"
        strCommand = strCommand & ", JDAddress = '" & strJDAddress & "'"
        strCommand = strCommand & ", JDCity = '" & strJDCity & "'"
        strCommand = strCommand & ", JDState = '" & strJDState & "'"
        strCommand = strCommand & ", JDZip = '" & strJDZip & "'"
        strCommand = strCommand & ", JDPhone = '" & strJDPhone & "'"
        strCommand = strCommand & ", AwardDate = '" & strAwardDate & "'"
        strCommand = strCommand & ", AwardAmount = '" & strAwardAmount & "'"
        strCommand = strCommand & ", LienDate = '" & strLienDate & "'"
        strCommand = strCommand & ", RenewalDate = '" & strRenewalDate & "'"
        strCommand = strCommand & ", RenewalLienDate = '" & strRenewalLienDate & "'"
        strCommand = strCommand & ", Notes = '" & strNotes & "'"
        strCommand = strCommand & ", BatchNumber = '" & strBatchNumber & "'"
        ' Joining a Boolean to a string gives the text True or False, so these columns receive
        ' 'True' or 'False' as quoted strings. PopulateFields reads them back by comparing against
        ' TRUE without regard to case.
        strCommand = strCommand & ", ContractSent = '" & chkContractSent.Checked & "'"
        strCommand = strCommand & ", FutureScrub = '" & chkFutureScrub.Checked & "'"
        ' When Processed is unchecked, the save also sets ProcDone to True and RecordDone to
        ' False; when it is checked, neither column is touched. PopulateFields shows the Processed
        ' box only for rows whose RecordDone reads TRUE.
        If chkProcessed.Checked = False Then
            strCommand = strCommand & ", ProcDone = 'True'"
            strCommand = strCommand & ", RecordDone = 'False'"
        End If

        ' The key is quoted and its apostrophes are doubled, the same way as the other values in
        ' this statement.
        strCommand = strCommand & " WHERE AutoNumber = '" & Replace(txtAutoNumber.Text, "'", "''") & "';"

        'This section writes the data back to the database
        If m_ConnectionMD.State = ConnectionState.Closed Or
                 m_ConnectionMD.State = ConnectionState.Broken Then
            GetConnectionMD()
        End If
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strCommand
        WriteDataMD()

        'Save is set to false again
        m_shoFieldsChanged = 0

        'Set the form buttons
        cmdSave.Enabled = False
        cmdCreate.Enabled = False

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Blanks every field and checkbox in the record area. Setting these values fires the shared
    ''' change handler, which sets m_shoFieldsChanged and enables Save and Create, so the flag and
    ''' the buttons are reset only after all fields have been cleared.
    ''' </summary>
    Private Sub ClearFields()

        'Set everything blank
        txtAutoNumber.Text = ""

        txtCaseNumber.Text = ""
        txtJCName.Text = ""
        txtJCNameLine2Notes.Text = ""
        txtJCAddress.Text = ""
        txtJCCity.Text = ""
        txtJCState.Text = ""
        txtJCZip.Text = ""
        txtJCPhone.Text = ""
        txtNotes.Text = ""

        txtJDName.Text = ""
        txtJDNameLine2Notes.Text = ""
        txtJDAddress.Text = ""
        txtJDCity.Text = ""
        txtJDState.Text = ""
        txtJDZip.Text = ""
        txtJDPhone.Text = ""

        txtAwardDate.Text = ""
        txtAwardAmount.Text = ""
        txtLienDate.Text = ""
        txtRenewalDate.Text = ""
        txtRenewalLienDate.Text = ""

        txtJCIdNumber.Text = ""
        txtJDIdNumber.Text = ""

        txtBatchNumber.Text = ""

        chkContractSent.Checked = False
        chkFutureScrub.Checked = False
        chkProcessed.Checked = False


        'This will help us control when to actually save or not
        m_shoFieldsChanged = 0

        'This will disable the create and save buttons
        cmdCreate.Enabled = False
        cmdSave.Enabled = False

        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Locks every record field, including txtAutoNumber, after a save, a successful create or the
    ''' deletion of the loaded record. Nothing can be edited until a double-click calls
    ''' EnableFields.
    ''' </summary>
    Private Sub DisableFields()

        txtAutoNumber.Enabled = False
        txtCaseNumber.Enabled = False
        txtJCName.Enabled = False
        txtJCNameLine2Notes.Enabled = False
        txtJCAddress.Enabled = False
        txtJCCity.Enabled = False
        txtJCState.Enabled = False
        txtJCZip.Enabled = False
        txtJCPhone.Enabled = False
        txtNotes.Enabled = False

        txtJDName.Enabled = False
        txtJDNameLine2Notes.Enabled = False
        txtJDAddress.Enabled = False
        txtJDCity.Enabled = False
        txtJDState.Enabled = False
        txtJDZip.Enabled = False
        txtJDPhone.Enabled = False

        txtAwardDate.Enabled = False
        txtAwardAmount.Enabled = False
        txtLienDate.Enabled = False
        txtRenewalDate.Enabled = False
        txtRenewalLienDate.Enabled = False

        txtJCIdNumber.Enabled = False
        txtJDIdNumber.Enabled = False

        txtBatchNumber.Enabled = False

        chkContractSent.Enabled = False
        chkFutureScrub.Enabled = False
        chkProcessed.Enabled = False

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Counterpart of DisableFields. lstMain_DoubleClick calls it before PopulateFields so that the
    ''' loaded record can be edited.
    ''' </summary>
    Private Sub EnableFields()

        txtAutoNumber.Enabled = True
        txtCaseNumber.Enabled = True
        txtJCName.Enabled = True
        txtJCNameLine2Notes.Enabled = True
        txtJCAddress.Enabled = True
        txtJCCity.Enabled = True
        txtJCState.Enabled = True
        txtJCZip.Enabled = True
        txtJCPhone.Enabled = True
        txtNotes.Enabled = True

        txtJDName.Enabled = True
        txtJDNameLine2Notes.Enabled = True
        txtJDAddress.Enabled = True
        txtJDCity.Enabled = True
        txtJDState.Enabled = True
        txtJDZip.Enabled = True
        txtJDPhone.Enabled = True

        txtAwardDate.Enabled = True
        txtAwardAmount.Enabled = True
        txtLienDate.Enabled = True
        txtRenewalDate.Enabled = True
        txtRenewalLienDate.Enabled = True

        txtJCIdNumber.Enabled = True
        txtJDIdNumber.Enabled = True

        txtBatchNumber.Enabled = True

        chkContractSent.Enabled = True
        chkFutureScrub.Enabled = True
        chkProcessed.Enabled = True

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Reads the row whose AutoNumber matches txtAutoNumber into m_recSelect1 and copies each
    ''' column into its field, with the date, amount and checkbox conversions below.
    ''' </summary>
    Private Sub PopulateFields()

        Dim strSQL As String

        strSQL = "SELECT " & m_strDatabase & ".* FROM " & m_strDatabase
        ' Val turns the key text into a number: "57" gives 57, and text with no leading digits
        ' gives 0, so the query then asks for AutoNumber 0.
        strSQL = strSQL & " WHERE AutoNumber = " & Val(txtAutoNumber.Text) & ";"

        'This section reads the database and puts it into a table
        'that we can assign values to
        If m_ConnectionMD.State = ConnectionState.Closed Or
                 m_ConnectionMD.State = ConnectionState.Broken Then
            GetConnectionMD()
            ' If GetConnectionMD could not open the connection, the read is skipped and the fields
            ' stay as ClearFields left them, with Save and Create unchanged.
            If m_ConnectionMD.State <> ConnectionState.Open Then Exit Sub
        End If
        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionMD)
        ' Clearing first drops earlier rows, so Rows(0) below comes from this query and not from
        ' one left behind by PopulateMenu or ReadDataDB.
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)

        ' When no row matches, every field stays blank but Create is still enabled at the end.
        ' Setting each field below fires the change handler, which marks the record as edited and
        ' enables Save; the reset after this block undoes that, so a freshly loaded record is not
        ' treated as changed.
        If m_recSelect1.Rows.Count > 0 Then

            Dim strDate As String

            txtAutoNumber.Text = Trim(m_recSelect1.Rows(0).Item("AutoNumber").ToString)

            txtCaseNumber.Text = Trim(m_recSelect1.Rows(0).Item("CaseNumber").ToString)
            txtJCName.Text = Trim(m_recSelect1.Rows(0).Item("JCName").ToString)
            txtJCNameLine2Notes.Text = Trim(m_recSelect1.Rows(0).Item("JCNameLine2Notes").ToString)
            txtJCAddress.Text = Trim(m_recSelect1.Rows(0).Item("JCAddress").ToString)
            txtJCCity.Text = Trim(m_recSelect1.Rows(0).Item("JCCity").ToString)
            txtJCState.Text = Trim(m_recSelect1.Rows(0).Item("JCState").ToString)
            txtJCZip.Text = Trim(m_recSelect1.Rows(0).Item("JCZip").ToString)
            txtJCPhone.Text = Trim(m_recSelect1.Rows(0).Item("JCPhone").ToString)
            txtNotes.Text = Trim(m_recSelect1.Rows(0).Item("Notes").ToString)

            txtJDName.Text = Trim(m_recSelect1.Rows(0).Item("JDName").ToString)
            txtJDNameLine2Notes.Text = Trim(m_recSelect1.Rows(0).Item("JDNameLine2Notes").ToString)
            txtJDAddress.Text = Trim(m_recSelect1.Rows(0).Item("JDAddress").ToString)
            txtJDCity.Text = Trim(m_recSelect1.Rows(0).Item("JDCity").ToString)
            txtJDState.Text = Trim(m_recSelect1.Rows(0).Item("JDState").ToString)
            txtJDZip.Text = Trim(m_recSelect1.Rows(0).Item("JDZip").ToString)
            txtJDPhone.Text = Trim(m_recSelect1.Rows(0).Item("JDPhone").ToString)

            txtAwardDate.Text = Trim(m_recSelect1.Rows(0).Item("AwardDate").ToString)
            ' An empty AwardDate is left empty; otherwise CDate throws on a non-date, so that
            ' column must hold a date. A midnight value is shown as the date alone.
            If txtAwardDate.Text <> "" Then txtAwardDate.Text = CDate(txtAwardDate.Text)
            txtAwardAmount.Text = Trim(m_recSelect1.Rows(0).Item("AwardAmount").ToString)
            ' An empty amount becomes 0 so that FormatCurrency always has a number. That call then
            ' renders it in the current culture's currency style; for example, 1500 becomes
            ' $1,500.00 under a US culture.
            If txtAwardAmount.Text = "" Then
                txtAwardAmount.Text = "0"
            End If
            txtAwardAmount.Text = FormatCurrency(txtAwardAmount.Text)

            ' The lien and renewal dates are shown exactly as stored, without the CDate conversion
            ' used for AwardDate.
            txtLienDate.Text = Trim(m_recSelect1.Rows(0).Item("LienDate").ToString)
            txtRenewalDate.Text = Trim(m_recSelect1.Rows(0).Item("RenewalDate").ToString)
            txtRenewalLienDate.Text = Trim(m_recSelect1.Rows(0).Item("RenewalLienDate").ToString)

            txtJCIdNumber.Text = Trim(m_recSelect1.Rows(0).Item("JCIdNumber").ToString)
            txtJDIdNumber.Text = Trim(m_recSelect1.Rows(0).Item("JDIdNumber").ToString)

            txtBatchNumber.Text = Trim(m_recSelect1.Rows(0).Item("BatchNumber").ToString)

            ' Each checkbox is reset first and then checked only when its column's text equals
            ' TRUE in any case, so null, empty or any other value leaves it unchecked.
            chkContractSent.Checked = False
            strDate = Trim(m_recSelect1.Rows(0).Item("ContractSent").ToString)
            If UCase(strDate) = "TRUE" Then
                chkContractSent.Checked = True
            End If

            chkFutureScrub.Checked = False
            strDate = Trim(m_recSelect1.Rows(0).Item("FutureScrub").ToString)
            If UCase(strDate) = "TRUE" Then
                chkFutureScrub.Checked = True
            End If

            ' The Processed box is hidden unless RecordDone reads TRUE, in which case it is shown
            ' checked.
            chkProcessed.Checked = False
            chkProcessed.Visible = False
            strDate = Trim(m_recSelect1.Rows(0).Item("RecordDone").ToString)
            If UCase(strDate) = "TRUE" Then
                chkProcessed.Checked = True
                chkProcessed.Visible = True
            End If

        End If

        'We just brought up a new record so we can not save it yet
        m_shoFieldsChanged = 0

        'Allow us to save it
        cmdSave.Enabled = False
        ' Create stays available for a loaded record even when nothing has been edited.
        cmdCreate.Enabled = True

    End Sub

    ''' <summary>
    ''' Opens m_ConnectionMD if it is closed, closing it first if it is broken. A failing Open jumps
    ''' to the handler, where Resume reruns the statement that failed; the retries are silent while
    ''' intErrorCount stays below 10, and after that the user is asked whether to keep trying.
    ''' </summary>
    Private Sub GetConnectionMD()

        'This area runs when an error is encountered 
        'Local error resume forces the start of error code after it is fixed.
        On Error GoTo MyErrorHandler

        'Here we make sure we have a good connection
        If m_ConnectionMD.State = ConnectionState.Broken Then
            m_ConnectionMD.Close()
        End If
        If m_ConnectionMD.State = ConnectionState.Closed Then
            m_ConnectionMD.Open()
        End If

        Cursor.Current = Cursors.Default

        Exit Sub

        'If we had an error we show it here.  Usually it will be disconnected
        'from the internet
MyErrorHandler:

        ' Once p_shoCloseOut is 1 the program is shutting down, so failures return quietly instead
        ' of prompting again.
        If p_shoCloseOut = 1 Then
            Exit Sub
        End If

        Dim intErrorCount As Short
        intErrorCount = intErrorCount + 1
        If intErrorCount < CInt(10) Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String
        strMessage = "Your Maryland Solicitation server is busy. Do you want to try to reconnect?"

        Dim intAnswer As Short
        Dim strTitle As String
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, vbCritical + vbYesNo, strTitle)
        ' Answering No sets p_shoCloseOut and closes the form. m_shoWhereToGo is left unchanged,
        ' so FormClosed still attempts the status writes unless it was already 1 or 2.
        If intAnswer = vbNo Then
            Dim strError As String
            strError = "You have failed to connect to your Maryland Solicitation database."
            MsgBox(strError, vbCritical, Title:=Nothing)
            p_shoCloseOut = 1
            Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-and-retry pattern as GetConnectionMD, applied to m_ConnectionW.
    ''' </summary>
    Private Sub GetConnectionW()

        'This area runs when an error is encountered 
        'Local error resume forces the start of error code after it is fixed.
        On Error GoTo MyErrorHandler

        'Here we make sure we have a good connection
        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        Cursor.Current = Cursors.Default

        Exit Sub

        'If we had an error we show it here.  Usually it will be disconnected
        'from the internet
MyErrorHandler:

        ' When FormClosed calls this after a refused reconnect, p_shoCloseOut is already 1, so it
        ' returns here. WriteDataW checks the same flag and then returns without retrying.
        If p_shoCloseOut = 1 Then
            Exit Sub
        End If

        Dim intErrorCount As Short
        intErrorCount = intErrorCount + 1
        If intErrorCount < CInt(10) Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String
        strMessage = "Your local server is busy. Do you want to try to reconnect?"

        Dim intAnswer As Short
        Dim strTitle As String
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, vbCritical + vbYesNo, strTitle)
        ' Unlike the online handlers, this path does not set m_shoWhereToGo, so the FormClosed
        ' that follows still reaches the status writes, and those now return early because of
        ' p_shoCloseOut.
        If intAnswer = vbNo Then
            Dim strError As String
            strError = "You have failed to connect to your local database. DraraFen will now close."
            MsgBox(strError, vbCritical, Title:=Nothing)
            p_shoCloseOut = 1
            Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds lstMain from the table in m_strDatabase. A case-number search must match exactly;
    ''' otherwise rows whose JCName starts with the name search text are listed. Rows are sorted by
    ''' JCName and then CaseNumber, and each item is a fixed-column line ending in a hidden
    ''' #AutoNumber.
    ''' </summary>
    Private Sub PopulateMenu()


        Cursor.Current = Cursors.WaitCursor

        ' The list is emptied before the blank-search check, so searching with both boxes empty
        ' only clears it, and Label1 keeps its previous count.
        lstMain.Items.Clear()
        'Leave if both boxes are blank
        If txtSearch.Text = "" And txtSearchCase.Text = "" Then
            Exit Sub
        End If

        Dim lngCount As Long
        Dim strDisplay As String

        Dim strSQL As String
        strSQL = "SELECT JCName, JCState, JDName, JDState, AwardDate, AwardAmount,"
        strSQL = strSQL & " CaseNumber, AutoNumber" &
            " FROM " & m_strDatabase

        ' A case number takes priority, and the name box is ignored whenever the case box has
        ' text. Example: SMI in the name box with the case box empty gives WHERE JCName LIKE
        ' 'SMI%', which matches names beginning with SMI.
        If txtSearchCase.Text > "" Then
            strSQL = strSQL & " WHERE CaseNumber = '" & Replace(txtSearchCase.Text, "'", "''") & "'"
        Else
            strSQL = strSQL & " WHERE JCName LIKE '" & Replace(txtSearch.Text, "'", "''") & "%'"
            ' Name searches skip rows whose CaseNumber is the literal gomer; case-number searches
            ' do not apply this filter.
            strSQL = strSQL & " AND CaseNumber <> '" & "gomer" & "'"
        End If

        strSQL = strSQL & " ORDER BY JCName, CaseNumber"

        strSQL = strSQL & ";"

        'This section reads the database and puts it into a table
        'that we can assign values to
        If m_ConnectionMD.State = ConnectionState.Closed Or
                 m_ConnectionMD.State = ConnectionState.Broken Then
            GetConnectionMD()
            ' If the connection could not be opened, the list stays empty and the count label is
            ' not updated.
            If m_ConnectionMD.State <> ConnectionState.Open Then Exit Sub
        End If
        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionMD)
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)

        ' The count is shown before the rows are added, so it is already visible while the list
        ' fills one row at a time.
        Label1.Text = "Number of Records: " & m_recSelect1.Rows.Count

        Application.DoEvents()

        'Save the record 
        If m_recSelect1.Rows.Count > 0 Then

            Dim strJCName As String
            Dim strJCState As String
            Dim strJDName As String
            Dim strJDState As String
            Dim strAwardDate As String
            Dim strAwardAmount As String
            Dim strCaseNumber As String
            Dim strAutoNumber As String

            For lngCount = 0 To m_recSelect1.Rows.Count - 1

                strJCName = Trim(m_recSelect1.Rows(lngCount).Item("JCName").ToString)
                strJCState = Trim(m_recSelect1.Rows(lngCount).Item("JCState").ToString)
                strJDName = Trim(m_recSelect1.Rows(lngCount).Item("JDName").ToString)
                strJDState = Trim(m_recSelect1.Rows(lngCount).Item("JDState").ToString)
                strAwardDate = Trim(m_recSelect1.Rows(lngCount).Item("AwardDate").ToString)
                strAwardAmount = Trim(m_recSelect1.Rows(lngCount).Item("AwardAmount").ToString)
                strCaseNumber = Trim(m_recSelect1.Rows(lngCount).Item("CaseNumber").ToString)
                strAutoNumber = Trim(m_recSelect1.Rows(lngCount).Item("AutoNumber").ToString)

                ' Builds fixed columns by padding each value and then cutting with Left. With
                ' two-letter states, characters 1 to 30 hold JCName, and the state and colon end
                ' at 36. JDName takes characters 39 to 66, and a space and JDState end at 69. Two
                ' spaces and up to 10 characters of AwardDate end at 81, two spaces and up to 10
                ' of AwardAmount end at 93, and the case number follows.
                strDisplay = strJCName & Space(50)
                strDisplay = Microsoft.VisualBasic.Left(strDisplay, 30) & " " & strJCState & "  :  "
                strDisplay = Microsoft.VisualBasic.Left(strDisplay, 36) & "  " & strJDName & Space(50)
                strDisplay = Microsoft.VisualBasic.Left(strDisplay, 66) & " " & strJDState & "  "
                strDisplay = Microsoft.VisualBasic.Left(strDisplay, 69) & "  " & strAwardDate & Space(10)
                strDisplay = Microsoft.VisualBasic.Left(strDisplay, 81) & "  " & strAwardAmount & Space(20)
                ' The 200 spaces push #AutoNumber far to the right of the visible columns.
                ' lstMain_DoubleClick and cmdDelete_Click recover the key from the text after the
                ' last #, and the # appended here is always the last one.
                strDisplay = Microsoft.VisualBasic.Left(strDisplay, 93) & "  " & strCaseNumber & Space(200) & "#" &
                    strAutoNumber

                lstMain.Items.Add(strDisplay)

                Application.DoEvents()

            Next lngCount

        End If

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Scales the position, size and font of each control placed directly on the form by
    ''' p_dblWidthPer and p_dblHeightPer, treating 0 as 1, and returns early when both factors are
    ''' 1. Controls nested inside a panel or group box are not in this collection, so they are not
    ''' visited.
    ''' </summary>
    Private Sub SetResolution()

        'This section will shrink the contols if the user is using a low resoulution.
        'It works by creating a percent of the orginal as all forms were normally set
        'with a resolution of 1024x768.  Any form designed at lower resoultions would leave
        'this fucntion.  Users using higher resoultions would just fill more space with the forms.
        Dim dblWidthPer As Double
        Dim dblHeightPer As Double
        Dim ctlInfo As Control
        Dim shoFont As Short
        Dim dblListSize As Double

        dblWidthPer = p_dblWidthPer
        dblHeightPer = p_dblHeightPer
        If dblWidthPer = 0 Then
            dblWidthPer = 1
        End If
        If dblHeightPer = 0 Then
            dblHeightPer = 1
        End If

        If dblWidthPer = 1 Then
            If dblHeightPer = 1 Then
                Exit Sub
            End If
        End If

        For Each ctlInfo In Controls

            ' Panels and group boxes keep their font but are still moved and resized. Every other
            ' control also has its font size multiplied by the height factor and rounded to a
            ' Short; for example, 12 points with factor 0.75 becomes 9.
            If UCase(ctlInfo.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
                        UCase(ctlInfo.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                ' A list box's new height is taken from its height before the font change, scaled,
                ' with 1 added, and is applied only after the move.
                If UCase(ctlInfo.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    dblListSize = ctlInfo.Size.Height * dblHeightPer + 1
                End If
                shoFont = CShort(ctlInfo.Font.Size * dblHeightPer)
                ctlInfo.Font = New System.Drawing.Font(ctlInfo.Font.FontFamily, shoFont, ctlInfo.Font.Style)
            End If
            ' Example: with a width factor of 0.8 and a height factor of 0.75, a control at (100,
            ' 200) sized 80 by 40 moves to (80, 150) and becomes 64 by 30.
            ctlInfo.Location = New System.Drawing.Point(CInt(ctlInfo.Location.X * dblWidthPer), CInt(ctlInfo.Location.Y * dblHeightPer))
            If UCase(ctlInfo.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctlInfo.Height = CInt(dblListSize)
                ctlInfo.Width = CInt(ctlInfo.Size.Width * dblWidthPer)
            Else
                ctlInfo.Height = CInt(ctlInfo.Size.Height * dblHeightPer)
                ctlInfo.Width = CInt(ctlInfo.Size.Width * dblWidthPer)
            End If
            'Needed if a list box is on the screen because as the buttons
            'move down they mess up the listbox by adding things to it.
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Closes with m_shoWhereToGo normally still 0, so FormClosed writes the status rows and closes
    ''' FrmStartUp as well.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

        Close()

    End Sub

    ''' <summary>
    ''' Setting m_shoWhereToGo to 2 before Close makes FormClosed only close connections, which
    ''' leaves FrmStartUp and the newly shown FrmMDRecords open.
    ''' </summary>
    Private Sub cmdSolicitation_Click(sender As Object, e As EventArgs) Handles cmdSolicitation.Click

        m_shoWhereToGo = 2
        FrmMDRecords.Show()

        Close()

    End Sub

    ''' <summary>
    ''' Runs the search using whatever the two search boxes hold at the moment.
    ''' </summary>
    Private Sub CmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click

        PopulateMenu()

    End Sub

    ''' <summary>
    ''' Closes the Maryland and W connections when open or broken, then the local and online DB
    ''' connections.
    ''' </summary>
    Private Sub CloseConnections()

        ' MD and W are closed only when they are open or broken. The local and five online
        ' connections are closed without a state check, and closing a connection that is already
        ' closed has no effect.
        If m_ConnectionMD.State = ConnectionState.Open Or
                      m_ConnectionMD.State = ConnectionState.Broken Then
            m_ConnectionMD.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Open Or
                      m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        m_Connection.Close()
        m_ConnectionDB1.Close()
        m_ConnectionDB2.Close()
        m_ConnectionDB3.Close()
        m_ConnectionDB4.Close()
        m_ConnectionDB5.Close()

    End Sub

    ''' <summary>
    ''' Save acts only when a record is loaded. Afterwards the fields are cleared and locked and the
    ''' list is rebuilt from the current search, with lstMain disabled until that finishes.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        If Trim(txtAutoNumber.Text) > "" Then
            lstMain.Enabled = False
            SaveRecord()
            ClearFields()
            DisableFields()
            PopulateMenu()
            cmdCreate.Enabled = False
            cmdSave.Enabled = False
            cmdDelete.Enabled = False
            lstMain.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected list row from the table in m_strDatabase by the AutoNumber after its
    ''' last #, after a Yes/No prompt whose default button is No.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click

        'If we are going to delete one thing lets delete it
        If lstMain.SelectedIndex > -1 Then

            'We start by getting the data selected from the list
            Dim strDisplay As String
            strDisplay = lstMain.Text

            ' Same extraction as in lstMain_DoubleClick: the text after the last # is the row's
            ' AutoNumber.
            Do While InStr(strDisplay, "#") <> 0
                strDisplay = Microsoft.VisualBasic.Right(strDisplay, Len(strDisplay) - InStr(strDisplay, "#"))
            Loop

            Dim strAns As String = "Do you want to delete " & lstMain.Text & "?"
            Dim intAns As Short
            intAns = MsgBox(strAns,
                    vbCritical + vbYesNo + vbDefaultButton2, "DELETE Name?")
            If intAns = vbNo Then
                Exit Sub
            End If

            'If we are deleting this item then get rid of it.
            If txtAutoNumber.Text = strDisplay Then
                ' When the deleted row is the record in the fields, the fields are cleared and
                ' locked first, so a later SaveRecord finds an empty key and writes nothing.
                ClearFields()
                DisableFields()
            End If

            'Remove the item from the list
            lstMain.Items.Remove(lstMain.Text)

            'This area deletes the record from the database
            Dim strCommand As String
            ' The key is quoted with its apostrophes doubled, matching how SaveRecord addresses
            ' the same column.
            strCommand = "DELETE FROM " & m_strDatabase & " WHERE AutoNumber = '" & Replace(strDisplay, "'", "''") & "';"

            'This section writes the data back to the database
            If m_ConnectionMD.State = ConnectionState.Closed Or
                    m_ConnectionMD.State = ConnectionState.Broken Then
                GetConnectionMD()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strCommand
            WriteDataMD()

            cmdDelete.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Shared change handler for every saved field and checkbox: any edit marks the record as
    ''' changed and enables Save and Create. It also fires when code fills or clears the fields,
    ''' which is why ClearFields and PopulateFields reset the flag afterwards. The two ID number
    ''' boxes are not wired to it.
    ''' </summary>
    Private Sub txtJCNameLine2Notes_TextChanged(sender As Object, e As EventArgs) _
        Handles _
            txtNotes.TextChanged, txtJCName.TextChanged, txtJCNameLine2Notes.TextChanged,
            txtJCAddress.TextChanged, txtJCCity.TextChanged, txtJCState.TextChanged,
            txtJCZip.TextChanged, txtJDName.TextChanged, txtJDNameLine2Notes.TextChanged,
            txtJDAddress.TextChanged, txtJDCity.TextChanged, txtJDState.TextChanged,
            txtJDZip.TextChanged, txtCaseNumber.TextChanged, txtJCPhone.TextChanged,
            txtJDPhone.TextChanged, txtAwardDate.TextChanged, txtAwardAmount.TextChanged,
            txtLienDate.TextChanged, txtRenewalDate.TextChanged, txtRenewalLienDate.TextChanged,
            txtBatchNumber.TextChanged, chkContractSent.CheckedChanged, chkFutureScrub.CheckedChanged,
            chkProcessed.CheckedChanged

        'This allows us to change fields because the user changed something in the fields
        cmdCreate.Enabled = True
        cmdSave.Enabled = True
        m_shoFieldsChanged = 1

    End Sub

    ''' <summary>
    ''' Rejects an apostrophe in the batch number when the box loses focus by blanking it and
    ''' returning focus to it; the blanking itself counts as an edit through the change handler.
    ''' </summary>
    Private Sub txtBatchNumber_Leave(sender As Object, e As EventArgs) Handles txtBatchNumber.Leave

        'Check for a single apostrophe in the batch number.  Single apostrophes
        'can screw up SQL Server.
        If InStr(txtBatchNumber.Text, Chr(39)) > 0 Then
            MsgBox("You can not have a ( ' ) in your batch number!", vbCritical)
            txtBatchNumber.Text = ""
            txtBatchNumber.Focus()
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, this stamps the notes, saves the loaded record, and checks the online
    ''' Judgment table for this case number under the chosen company. It calls NewCaseNumber only
    ''' when no such account exists and the check succeeded.
    ''' </summary>
    Private Sub cmdCreate_Click(sender As Object, e As EventArgs) Handles cmdCreate.Click

        Dim strAns As String = "Do you want to create this account in DraraFen?"
        Dim intAns As Short
        intAns = MsgBox(strAns,
               vbCritical + vbYesNo, "Create Account?")

        If intAns = vbNo Then
            Exit Sub
        End If

        m_strCompanyID = p_strCompanyID

        ' A Brisanix user working the Garrinix table creates the account under the Garrinix ID in
        ' online database 2. For a Garrinix user, m_shoDatabase keeps the 1 set when the form was
        ' shown.
        If p_strCompanyID = p_strBrisanixID Then
            If m_strDatabase = "MarylandDataGarrinix" Then
                m_strCompanyID = p_strHankID
                m_shoDatabase = 2
            End If
        End If

        Dim strNotes As String

        'Fill notes with Name - Street. City, State Zip + Phone and Notes
        strNotes = txtJCName.Text & " - " & txtJCAddress.Text & ", " & txtJCCity.Text
        ' The summary reads Name - Address, City, State and Zip, followed by the phone and the
        ' existing notes, each on its own line.
        strNotes = strNotes & ", " & txtJCState.Text & "  " & txtJCZip.Text
        strNotes = strNotes & vbNewLine & txtJCPhone.Text
        strNotes = strNotes & vbNewLine & txtNotes.Text

        'Now add our time and date stamp so we will know who and when they added the account
        txtNotes.Text = Today() & Space(1) & TimeOfDay() & Space(2) & p_strUserID(m_shoDatabase) & ":" & vbNewLine
        ' The notes box now holds a stamp line (today's date, the time, two spaces, p_strUserID
        ' for the selected database and a colon), followed by the trimmed summary. This happens
        ' before the key check below, and SaveRecord stores it even when the account turns out to
        ' exist already.
        txtNotes.Text = txtNotes.Text & Trim(strNotes) & vbNewLine

        ' Without a loaded record nothing else happens, although the notes box has already been
        ' rewritten.
        If Trim(txtAutoNumber.Text) > "" Then
            lstMain.Enabled = False
            'Update this record and fill it in
            SaveRecord()

            Dim strSQL As String
            ' Any row returned means this case number already exists as an AccountNumber under
            ' m_strCompanyID.
            strSQL = "SELECT AccountNumber FROM" & " Judgment"
            strSQL = strSQL &
                " WHERE AccountNumber = '" & Replace(txtCaseNumber.Text, "'", "''") & "'"
            strSQL = strSQL &
                " AND OnlineID = '" & m_strCompanyID & "'"
            strSQL = strSQL & ";"

            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ' "1" sends the result into m_recSelect1, which is the table the row count check below
            ' reads.
            m_strWhichRead = "1"
            ReadDataDB()

            ' The failure flag is checked first because ReadDataDB clears m_recSelect1 before
            ' reading, so a failed read would otherwise look like no existing account.
            If m_shoReadFailed = 1 Then
                ' The check could not be read, so nothing is created and the fields stay loaded.
            ElseIf m_recSelect1.Rows.Count > 0 Then
                MsgBox("Account = " & txtCaseNumber.Text & " Already Exists!", vbCritical)
            Else

                'We only want one sync record.  This makes sure we do not have a record
                'out there from when the account was just sold before.  It is sinced deleted
                'and we make a new one.
                NewCaseNumber()

                'Clear fields and disable them
                ClearFields()
                ' Only a successful create clears and locks the fields and refreshes the list.
                DisableFields()
                PopulateMenu()
            End If

            ' In every outcome the three buttons are switched off and the list is re-enabled.
            cmdCreate.Enabled = False
            cmdSave.Enabled = False
            cmdDelete.Enabled = False
            lstMain.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Creates the online account for txtCaseNumber. It inserts one Judgment row, deletes untagged
    ''' DranoRenA rows for this account and company, and then inserts one DranoRenA row for each
    ''' online user. Each statement goes through m_strSQL to WriteDataDB, which routes it by
    ''' m_shoDatabase.
    ''' </summary>
    Private Sub NewCaseNumber()

        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()

        Dim strCommand As String

        Dim strNotes As String
        strNotes = txtNotes.Text
        Dim lngLength As Long
        Dim strCharacter As String
        Dim strNew As String

        ' strNew starts as the notes unchanged and is rebuilt only when an apostrophe is present.
        strNew = strNotes

        'This code block changes single apostrophes to double ones so SQL Server
        'will be able to read it.
        If InStr(strNotes, Chr(39)) > 0 Then
            strNew = ""

            For lngLength = 1 To Len(strNotes)
                strCharacter = Mid(strNotes, lngLength, 1)
                If strCharacter = Chr(39) Then
                    strNew = strNew + Chr(39)
                End If
                strNew = strNew + strCharacter
            Next lngLength

        End If

        ' Thirteen columns, matched by position to thirteen values below: the case number, 12, the
        ' escaped notes, True, today's date, the fixed description, assignment and pool texts,
        ' m_strCompanyID, the current UTC time, and two fees of 50.
        strCommand = "INSERT INTO Judgment (AccountNumber, SOL, Remarks, Solicitation,"
        strCommand = strCommand & " ReviewDate1, ReviewDescription1, WhoAssigned, DebtPool,"
        strCommand = strCommand & " ReviewAssigned1, OnlineID, RecordStamp, JC_FEE, My_FEE"
        strCommand = strCommand & ") VALUES ("
        strCommand = strCommand & "'" & Replace(txtCaseNumber.Text, "'", "''") & "',"
        strCommand = strCommand & " 12,"
        strCommand = strCommand & " '" & strNew & "',"
        strCommand = strCommand & " True,"

        strCommand = strCommand & " '" & CDate(Today()) & "',"
        strCommand = strCommand & " 'Create Account',"
        strCommand = strCommand & " 'Holding J',"
        strCommand = strCommand & " 'Main',"
        strCommand = strCommand & " 'Holding J'"

        strCommand = strCommand & ", '" & m_strCompanyID & "'"
        ' RecordStamp is the current time converted to UTC and written as date-time text in the
        ' current culture's format.
        strCommand = strCommand & ", '" & (Now.ToUniversalTime) & "'"
        strCommand = strCommand & ", '50'"
        strCommand = strCommand & ", '50'"
        strCommand = strCommand & ");"

        'This section writes the data back to the database
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strCommand
        WriteDataDB()

        'Delete any sync files for this account and company
        strCommand = "DELETE FROM DranoRenA"
        ' Only rows whose Tagged value is empty or null are removed. This filter uses
        ' p_strOnlineID for the selected database, while the Judgment row above uses
        ' m_strCompanyID.
        strCommand = strCommand & " WHERE AccountNumber = '" & Replace(txtCaseNumber.Text, "'", "''") & "'"
        strCommand = strCommand & " AND OnlineID = '" & p_strOnlineID(m_shoDatabase) & "'"
        strCommand = strCommand & " AND (Tagged = '' OR Tagged IS NULL);"
        'This section writes the data back to the database
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strCommand
        WriteDataDB()

        'Insert a record for each employee
        Dim shoCount As Short
        ' Adds one DranoRenA row per online user, indexes 1 to p_shoOnlineUsers(m_shoDatabase); a
        ' count of zero adds none. WhoFor comes from p_strOnlineUsers for the same database.
        For shoCount = 1 To p_shoOnlineUsers(m_shoDatabase)
            ' Example: with p_shoOnlineUsers(2) equal to 3, three rows are inserted for this
            ' account, with WhoFor taken from p_strOnlineUsers(2, 1) through (2, 3).
            strCommand = "INSERT INTO DranoRenA (AccountNumber, OnlineID, WhoFor"
            strCommand = strCommand & ") VALUES ("
            strCommand = strCommand & "'" & Replace(Me.txtCaseNumber.Text, "'", "''") & "'"
            strCommand = strCommand & ", '" & p_strOnlineID(m_shoDatabase) & "'"
            strCommand = strCommand & ", '" & p_strOnlineUsers(m_shoDatabase, shoCount) & "'"
            strCommand = strCommand & ");"

            'This section writes the data back to the database
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strCommand
            WriteDataDB()
        Next shoCount

        Cursor.Current = Cursors.Default
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Same open-and-retry pattern for the local m_Connection, but a refusal also sets
    ''' m_shoWhereToGo to 1, so FormClosed skips the status writes and only closes connections and
    ''' FrmStartUp.
    ''' </summary>
    Private Sub GetConnection()

        'This area runs when an error is encountered 
        'Local error resume forces the start of error code after it is fixed.
        On Error GoTo MyErrorHandler

        'Here we make sure we have a good connection
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If

        Cursor.Current = Cursors.Default

        Exit Sub

        'If we had an error we show it here.  Usually it will be disconnected
        'from the internet
MyErrorHandler:

        If p_shoCloseOut = 1 Then
            Exit Sub
        End If

        Dim intErrorCount As Short
        intErrorCount = intErrorCount + 1
        If intErrorCount < CInt(10) Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String
        strMessage = "Your local server is busy. Do you want to try to reconnect?"

        Dim intAnswer As Short
        Dim strTitle As String
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, vbCritical + vbYesNo, strTitle)
        If intAnswer = vbNo Then
            Dim strError As String
            strError = "You have failed to connect to your local database. DraraFen will now close."
            MsgBox(strError, vbCritical, Title:=Nothing)
            m_shoWhereToGo = 1
            p_shoCloseOut = 1
            Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    ''' <summary>
    ''' Opens online connection 1 on demand with the same retry loop. Unlike GetConnectionMD it does
    ''' not reset the cursor on success, and a refusal sets m_shoWhereToGo to 1, so closing skips
    ''' the status writes.
    ''' </summary>
    Private Sub GetConnectionDB1()

        'This area runs when an error is encountered 
        'Local error resume forces the start of error code after it is fixed.
        On Error GoTo MyErrorHandler

        'Here we make sure we have a good connection
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If

        Exit Sub

        'If we had an error we show it here.  Usually it will be disconnected
        'from the internet
MyErrorHandler:

        If p_shoCloseOut = 1 Then
            Exit Sub
        End If

        Dim intErrorCount As Short
        intErrorCount = intErrorCount + 1
        If intErrorCount < CInt(10) Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String
        strMessage = "Online server is busy. Do you want to try to reconnect?"

        Dim intAnswer As Short
        Dim strTitle As String
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, vbCritical + vbYesNo, strTitle)
        If intAnswer = vbNo Then
            Dim strError As String
            strError = "You need an internet connection to run DraraFen"
            MsgBox(strError, vbCritical, Title:=Nothing)
            m_shoWhereToGo = 1
            p_shoCloseOut = 1
            Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    ''' <summary>
    ''' Same as GetConnectionDB1, for m_ConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB2()

        'This area runs when an error is encountered 
        'Local error resume forces the start of error code after it is fixed.
        On Error GoTo MyErrorHandler

        'Here we make sure we have a good connection
        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If

        Exit Sub

        'If we had an error we show it here.  Usually it will be disconnected
        'from the internet
MyErrorHandler:

        If p_shoCloseOut = 1 Then
            Exit Sub
        End If

        Dim intErrorCount As Short
        intErrorCount = intErrorCount + 1
        If intErrorCount < CInt(10) Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String
        strMessage = "Online server is busy. Do you want to try to reconnect?"

        Dim intAnswer As Short
        Dim strTitle As String
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, vbCritical + vbYesNo, strTitle)
        If intAnswer = vbNo Then
            Dim strError As String
            strError = "You need an internet connection to run DraraFen"
            MsgBox(strError, vbCritical, Title:=Nothing)
            m_shoWhereToGo = 1
            p_shoCloseOut = 1
            Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    ''' <summary>
    ''' Same as GetConnectionDB1, for m_ConnectionDB3.
    ''' </summary>
    Private Sub GetConnectionDB3()

        'This area runs when an error is encountered 
        'Local error resume forces the start of error code after it is fixed.
        On Error GoTo MyErrorHandler

        'Here we make sure we have a good connection
        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If

        Exit Sub

        'If we had an error we show it here.  Usually it will be disconnected
        'from the internet
MyErrorHandler:

        If p_shoCloseOut = 1 Then
            Exit Sub
        End If

        Dim intErrorCount As Short
        intErrorCount = intErrorCount + 1
        If intErrorCount < CInt(10) Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String
        strMessage = "Online server is busy. Do you want to try to reconnect?"

        Dim intAnswer As Short
        Dim strTitle As String
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, vbCritical + vbYesNo, strTitle)
        If intAnswer = vbNo Then
            Dim strError As String
            strError = "You need an internet connection to run DraraFen"
            MsgBox(strError, vbCritical, Title:=Nothing)
            m_shoWhereToGo = 1
            p_shoCloseOut = 1
            Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    ''' <summary>
    ''' Same as GetConnectionDB1, for m_ConnectionDB4.
    ''' </summary>
    Private Sub GetConnectionDB4()

        'This area runs when an error is encountered 
        'Local error resume forces the start of error code after it is fixed.
        On Error GoTo MyErrorHandler

        'Here we make sure we have a good connection
        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If

        Exit Sub

        'If we had an error we show it here.  Usually it will be disconnected
        'from the internet
MyErrorHandler:

        If p_shoCloseOut = 1 Then
            Exit Sub
        End If

        Dim intErrorCount As Short
        intErrorCount = intErrorCount + 1
        If intErrorCount < CInt(10) Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String
        strMessage = "Online server is busy. Do you want to try to reconnect?"

        Dim intAnswer As Short
        Dim strTitle As String
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, vbCritical + vbYesNo, strTitle)
        If intAnswer = vbNo Then
            Dim strError As String
            strError = "You need an internet connection to run DraraFen"
            MsgBox(strError, vbCritical, Title:=Nothing)
            m_shoWhereToGo = 1
            p_shoCloseOut = 1
            Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    ''' <summary>
    ''' Same as GetConnectionDB1, for m_ConnectionDB5.
    ''' </summary>
    Private Sub GetConnectionDB5()

        'This area runs when an error is encountered 
        'Local error resume forces the start of error code after it is fixed.
        On Error GoTo MyErrorHandler

        'Here we make sure we have a good connection
        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If

        Exit Sub

        'If we had an error we show it here.  Usually it will be disconnected
        'from the internet
MyErrorHandler:

        If p_shoCloseOut = 1 Then
            Exit Sub
        End If

        Dim intErrorCount As Short
        intErrorCount = intErrorCount + 1
        If intErrorCount < CInt(10) Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String
        strMessage = "Online server is busy. Do you want to try to reconnect?"

        Dim intAnswer As Short
        Dim strTitle As String
        strTitle = "Server Busy - Retry?"
        intAnswer = MsgBox(strMessage, vbCritical + vbYesNo, strTitle)
        If intAnswer = vbNo Then
            Dim strError As String
            strError = "You need an internet connection to run DraraFen"
            MsgBox(strError, vbCritical, Title:=Nothing)
            m_shoWhereToGo = 1
            p_shoCloseOut = 1
            Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub
    ''' <summary>
    ''' Runs m_strSQL on m_ConnectionW with up to three attempts. Before each retry it pauses
    ''' p_shoTimer * 2 milliseconds and reopens the connection if needed. A third failure shows the
    ''' SQL and the error in a message box and returns, and the caller is not told of the failure.
    ''' </summary>
    Private Sub WriteDataW()

        If m_ConnectionW.State = ConnectionState.Closed Or
                     m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_commandW.CommandText = m_strSQL

        'This next block wites data to the database
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery()
        Catch ex As Exception
            ' During shutdown the write is abandoned at once, without retries or a message.
            If p_shoCloseOut = 1 Then
                Exit Sub
            End If
            ' Example: with p_shoTimer at 500, each pause lasts 1000 milliseconds.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or
                     m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery()
                Catch ex2 As Exception
                    MsgBox("DraraFen - " & Me.Name &
                    " - Error Line Number: " & m_strErrorLine &
                    "     Run Time Error Number: " &
                    Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace _
                    & "    " & ex2.Source & "    " & vbNewLine &
                    "    m_strSQL = " & m_strSQL &
                   "       Please contact support at support@vendor.example. Send error message and " &
                    "what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical, Title:=Nothing)
                    Exit Sub
                End Try
                Exit Sub
            End Try
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Same three-attempt write as WriteDataW but on m_ConnectionMD and without the shutdown check;
    ''' SaveRecord and cmdDelete_Click use it.
    ''' </summary>
    Private Sub WriteDataMD()

        If m_ConnectionMD.State = ConnectionState.Closed Or
                     m_ConnectionMD.State = ConnectionState.Broken Then
            GetConnectionMD()
        End If
        m_commandMD.CommandText = m_strSQL

        'This next block wites data to the database
        Try
            m_lngReturn = m_commandMD.ExecuteNonQuery()
        Catch ex As Exception


            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionMD.State = ConnectionState.Closed Or
                     m_ConnectionMD.State = ConnectionState.Broken Then
                GetConnectionMD()
            End If
            Try
                m_lngReturn = m_commandMD.ExecuteNonQuery()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionMD.State = ConnectionState.Closed Or
                    m_ConnectionMD.State = ConnectionState.Broken Then
                    GetConnectionMD()
                End If
                Try
                    m_lngReturn = m_commandMD.ExecuteNonQuery()
                Catch ex2 As Exception
                    MsgBox("DraraFen - " & Me.Name &
                    " - Error Line Number: " & m_strErrorLine &
                    "     Run Time Error Number: " &
                    Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace _
                    & "    " & ex2.Source & "    " & vbNewLine &
                    "    m_strSQL = " & m_strSQL &
                   "       Please contact support at support@vendor.example. Send error message and " &
                    "what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical, Title:=Nothing)
                    Exit Sub
                End Try
                Exit Sub
            End Try
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Quotes bare TRUE and FALSE in m_strSQL unless p_shoUseLocalOnline marks the selected
    ''' database as local. It turns = TRUE, , TRUE, = FALSE, , FALSE and &lt;&gt; FALSE into their
    ''' quoted forms, finding each match with FindOutsideQuotes.
    ''' </summary>
    Private Sub OnlineSQL()

        'If we are using local databases then forget this function
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then
            Exit Sub
        End If

        'This subroutine is needed because when you run SQL statements in Local format
        'They work fine because we do not send them to SQL Server.  So The SQL
        'statements dealing with true or false need the states enclosed in
        'single apostrophes.  If we run Online then we do not need them.

        Dim lngStart As Long

        ' Each loop repeats until FindOutsideQuotes returns 0. Left keeps the text before the
        ' match, and Right keeps what follows the six characters of = TRUE. Example: x = TRUE; has
        ' length 9 and a match at 3, so Left gives "x ", Right(9 - 3 - 5 = 1) gives ";", and the
        ' result is x = 'TRUE';.
        Do
            'Look for ( = TRUE ) statement
            lngStart = FindOutsideQuotes(m_strSQL, "= TRUE")
            'Is it in there?
            If lngStart > 0 Then
                'Stick it together
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngStart - 1) & "= 'TRUE'" &
                    Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngStart - 5)
            End If
        Loop While lngStart <> 0

        ' , TRUE is also six characters long, hence the same subtraction of 5.
        Do
            'Look for ( , TRUE ) statement
            lngStart = FindOutsideQuotes(m_strSQL, ", TRUE")
            'Is it in there?
            If lngStart > 0 Then
                'Stick it together
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngStart - 1) & ", 'TRUE'" &
                    Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngStart - 5)
            End If
        Loop While lngStart <> 0

        ' = FALSE is seven characters long, so Right subtracts 6. Example: a = FALSE has length 9
        ' with a match at 3, which leaves Right(0) and gives a = 'FALSE'.
        Do
            'Look for ( = FALSE ) statement
            lngStart = FindOutsideQuotes(m_strSQL, "= FALSE")
            'Is it in there?
            If lngStart > 0 Then
                'Stick it together
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngStart - 1) & "= 'FALSE'" &
                    Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngStart - 6)
            End If
        Loop While lngStart <> 0

        ' , FALSE has the same length as = FALSE and uses the same arithmetic.
        Do
            'Look for ( , FALSE ) statement
            lngStart = FindOutsideQuotes(m_strSQL, ", FALSE")
            'Is it in there?
            If lngStart > 0 Then
                'Stick it together
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngStart - 1) & ", 'FALSE'" &
                    Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngStart - 6)
            End If
        Loop While lngStart <> 0

        ' <> FALSE is eight characters long, so Right subtracts 7. The earlier = FALSE pass cannot
        ' match this text because > comes before the space, not =.
        Do
            'Look for ( <> FALSE ) statement
            lngStart = FindOutsideQuotes(m_strSQL, "<> FALSE")
            'Is it in there?
            If lngStart > 0 Then
                'Stick it together
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngStart - 1) & "<> 'FALSE'" &
                    Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngStart - 7)
            End If
        Loop While lngStart <> 0

    End Sub

    ''' <summary>
    ''' Fills m_recSelect1 or m_recSelect with the result of m_strSQL from the online database
    ''' chosen by m_shoDatabase. It tries three times, with a pause and reconnect check between
    ''' tries, and a third failure sets m_shoReadFailed and shows the error.
    ''' </summary>
    Private Sub ReadDataDB()

        'This sub routine reads the database
        'Set recordset if being cleared out
        m_shoReadFailed = 0

        ' The target table is cleared up front, so even when every attempt fails, the caller sees
        ' no rows left over from an earlier query.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        'Here we are reading from the database
        m_shoUseDatabase = m_shoDatabase
        ' OnlineSQL looks up p_shoUseLocalOnline using m_shoUseDatabase, so that copy has to
        ' happen before this call.
        OnlineSQL()

        ' Values 1 to 5 each open their connection if needed and build the adapter on it.
        Select Case m_shoDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or
                          m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_daDataAdapter = New OleDbDataAdapter(m_strSQL,
                    m_ConnectionDB1)
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or
                          m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapter = New OleDbDataAdapter(m_strSQL,
                    m_ConnectionDB2)
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or
                          m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapter = New OleDbDataAdapter(m_strSQL,
                    m_ConnectionDB3)
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or
                          m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapter = New OleDbDataAdapter(m_strSQL,
                    m_ConnectionDB4)
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or
                          m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapter = New OleDbDataAdapter(m_strSQL,
                    m_ConnectionDB5)
        End Select

        'This next block reads the datatable
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select

        Catch ex As Exception

            ' Pauses before retrying; the adapter built above is reused, so the retry runs the
            ' same SQL on the same connection object after any reopen.
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            Select Case m_shoDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or
                                  m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If

                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or
                                  m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If

                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or
                                  m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If

                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or
                                  m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If

                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or
                                 m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If

            End Select

            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Cleared again before each retry, so the table ends up holding only the
                        ' rows of the attempt that succeeds.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select

            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)

                Select Case m_shoDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or
                                      m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If

                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or
                                      m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If

                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or
                                      m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If

                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or
                                      m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If

                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or
                                     m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If

                End Select

                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select

                Catch ex2 As Exception
                    ' cmdCreate_Click relies on this flag to tell a failed read apart from an
                    ' empty result.
                    m_shoReadFailed = 1

                    MsgBox("DraraFen - " & Me.Name &
                    " - Error Line Number: " & m_strErrorLine &
                    "     Run Time Error Number: " &
                    Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace _
                    & "    " & ex2.Source & "    " & vbNewLine &
                    "    m_strSQL = " & m_strSQL &
                   "       Please contact support at support@vendor.example. Send error message and " &
                    "what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical, Title:=Nothing)
                End Try

            End Try

        End Try

        'Set this back to nothing
        m_strWhichRead = ""

    End Sub
    ''' <summary>
    ''' Executes m_strSQL on the online connection selected by m_shoDatabase after passing it
    ''' through OnlineSQL. Each of the five branches makes up to three attempts with a pause and
    ''' reconnect check between them, and a third failure reports the SQL and returns. A value
    ''' outside 1 to 5 writes nothing.
    ''' </summary>
    Private Sub WriteDataDB()

        'Here we are writting back to the database
        m_shoUseDatabase = m_shoDatabase
        ' m_shoUseDatabase was just set so that OnlineSQL checks the local flag of the same
        ' database this write will use.
        OnlineSQL()

        Select Case m_shoDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or
                          m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQL

                'This next block wites data to the database
                Try
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception

                    ' Example: with p_shoTimer at 250, each retry waits 500 milliseconds, so a
                    ' write that fails every time waits about one second in total before the
                    ' message appears.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)

                    If m_ConnectionDB1.State = ConnectionState.Closed Or
                             m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex1 As Exception

                        System.Threading.Thread.Sleep(p_shoTimer * 2)

                        If m_ConnectionDB1.State = ConnectionState.Closed Or
                                 m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name &
                        " - Error Line Number: " & m_strErrorLine &
                        "     Run Time Error Number: " &
                        Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace _
                        & "    " & ex2.Source & "    " & vbNewLine &
                        "    m_strSQL = " & m_strSQL &
                       "       Please contact support at support@vendor.example. Send error message and " &
                        "what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical, Title:=Nothing)
                            Exit Sub
                        End Try
                        Exit Sub
                    End Try
                    Exit Sub
                End Try

            ' Branches 2 to 5 repeat branch 1, each with its own connection, command and
            ' GetConnectionDBn.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or
                          m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL

                'This next block wites data to the database
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or
                             m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or
                                 m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name &
                        " - Error Line Number: " & m_strErrorLine &
                        "     Run Time Error Number: " &
                        Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace _
                        & "    " & ex2.Source & "    " & vbNewLine &
                        "    m_strSQL = " & m_strSQL &
                       "       Please contact support at support@vendor.example. Send error message and " &
                        "what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical, Title:=Nothing)
                            Exit Sub
                        End Try
                        Exit Sub
                    End Try
                    Exit Sub
                End Try

            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or
                          m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL

                'This next block wites data to the database
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or
                             m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or
                                 m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name &
                        " - Error Line Number: " & m_strErrorLine &
                        "     Run Time Error Number: " &
                        Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace _
                        & "    " & ex2.Source & "    " & vbNewLine &
                        "    m_strSQL = " & m_strSQL &
                       "       Please contact support at support@vendor.example. Send error message and " &
                        "what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical, Title:=Nothing)
                            Exit Sub
                        End Try
                        Exit Sub
                    End Try
                    Exit Sub
                End Try

            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or
                          m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL

                'This next block wites data to the database
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or
                             m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or
                                 m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name &
                        " - Error Line Number: " & m_strErrorLine &
                        "     Run Time Error Number: " &
                        Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace _
                        & "    " & ex2.Source & "    " & vbNewLine &
                        "    m_strSQL = " & m_strSQL &
                       "       Please contact support at support@vendor.example. Send error message and " &
                        "what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical, Title:=Nothing)
                            Exit Sub
                        End Try
                        Exit Sub
                    End Try
                    Exit Sub
                End Try

            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or
                          m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL

                'This next block wites data to the database
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or
                             m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or
                                 m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name &
                        " - Error Line Number: " & m_strErrorLine &
                        "     Run Time Error Number: " &
                        Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace _
                        & "    " & ex2.Source & "    " & vbNewLine &
                        "    m_strSQL = " & m_strSQL &
                       "       Please contact support at support@vendor.example. Send error message and " &
                        "what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical, Title:=Nothing)
                            Exit Sub
                        End Try
                        Exit Sub
                    End Try
                    Exit Sub
                End Try
        End Select

    End Sub

End Class
