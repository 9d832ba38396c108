' Renames an account number across every table that holds it, looks up an account by account or
' case number to open it, and advances the stored next collection case number. ChangeNumber checks
' both numbers and confirms with the user. It then rewrites the account number in Judgment's
' siblings, in every table listed in the DranoRenRI, DranoRenRI2, DranoRenRIH, DranoRenIDNumber
' and DranoRenA lists, and in DBHistory. For each changed record it queues one DranoRenRI row per
' online user so the change can down sync. All three methods share the form-level m_strSQL,
' m_strErrorLine, m_strWhichRead and result-table fields, so each query must be set up in those
' fields immediately before its read or write helper is called.
#Region "Imports"

Imports System.Data
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

#End Region

Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

#Region "Dimensions"

#End Region

#Region "Controls"

#End Region

#Region "Change Account Number"
    ''' <summary>
    ''' Blank input in either box just re-enables the buttons. Every exit path calls EnableButtons,
    ''' so callers can disable the buttons before calling this.
    ''' </summary>
    Private Sub ChangeNumber()
        If txtOldNumber.Text = "" Or txtNewNumber.Text = "" Then
            EnableButtons()
            Exit Sub
        End If
        'check for correct format of both old and new account number ******************
        'check if both account numbers exists
        'delete both numbers from down sync
        'change old account number to new account number on hold table
        'insert both numbers on sync table for down sync
        Dim strOldAccountNumber As String
        Dim strNewAccountNumber As String
        Dim strLine As String
        Dim strSQL As String
        Dim strWhichID As String
        Dim strMultiple As String
        ' Int16 counters limit each loop to 32767 iterations; table lists, record sets and user
        ' counts beyond that would overflow.
        Dim i, n As Int16
        Dim z As Int16
        Dim a, b, d As Int16
        Dim msgResult As MsgBoxResult

        ' Only the old number has apostrophes doubled for the SQL literals. The new number is
        ' instead rejected below if it contains an apostrophe, so it can be concatenated
        ' unescaped.
        strOldAccountNumber = Replace(Trim(UCase(txtOldNumber.Text)), "'", "''")
        strNewAccountNumber = Trim(UCase(txtNewNumber.Text))

        'check for correct entry
        If VB.Left(strOldAccountNumber, 3) = "RPS" Then
            MsgBox("You can not change a 'RPS' account number.")
            txtNewNumber.Focus()
            EnableButtons()
            Exit Sub
        End If

        ' Both numbers are compared upper-cased and trimmed, so "rps12" is rejected the same as
        ' "RPS12".
        If VB.Left(strNewAccountNumber, 3) = "RPS" Then
            MsgBox("You can not use a 'RPS' in your new account number.")
            txtNewNumber.Focus()
            EnableButtons()
            Exit Sub
        End If

        If InStr(strNewAccountNumber, "#") > 0 Then
            MsgBox("You can not use a '#' sign in your new account number.")
            txtNewNumber.Focus()
            EnableButtons()
            Exit Sub
        End If

        If InStr(strNewAccountNumber, "'") > 0 Then
            MsgBox("You can not use an Apostrophe ( ' ) sign in your new account number.")
            txtNewNumber.Focus()
            EnableButtons()
            Exit Sub
        End If

        strLine = "Change AccountNumber  '" & strOldAccountNumber & "'  to  '" & strNewAccountNumber & "' ?"
        msgResult = MsgBox(strLine, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Change AccountNumber?")

        If msgResult = MsgBoxResult.No Then
            EnableButtons()
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' This update sets the old number to itself, so it changes no data. It is run only so
        ' m_lngReturn, read after WriteOnline, reports whether any Judgment row with the old
        ' number exists for this OnlineID; zero stops the rename.
        strSQL = "UPDATE Judgment SET AccountNumber = '" & strOldAccountNumber & "'"
        strSQL = strSQL & " WHERE AccountNumber = '" & strOldAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        ' Records the source line number of this call site alongside m_strSQL for the write
        ' helper; the same pattern precedes every read and write below.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteOnline()

        If m_lngReturn = 0 Then
            MsgBox("Old Case Number " & strOldAccountNumber & " Does Not Exists")
            System.Windows.Forms.Cursor.Current = Cursors.Default
            EnableButtons()
            Exit Sub
        End If
        ' Cleared so the next existence check does not see the count left by the first one.
        m_lngReturn = 0

        ' Same no-op technique for the new number: any matched row means the new number is already
        ' in use, and nothing has been changed yet at this point.
        strSQL = "UPDATE judgment SET AccountNumber = '" & strNewAccountNumber & "'"
        strSQL = strSQL & " WHERE AccountNumber = '" & strNewAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteOnline()

        If m_lngReturn > 0 Then
            MsgBox("New Account Number " & strNewAccountNumber & " Already Exists")
            System.Windows.Forms.Cursor.Current = Cursors.Default
            EnableButtons()
            Exit Sub
        End If

        ' Pumps the message queue so the wait cursor and form repaint before the long run of
        ' updates.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()

        ' DBHistory is renamed here directly, without a RecordStamp or sync rows, unlike the
        ' tables in the lists below.
        strSQL = "UPDATE DBHistory"
        strSQL = strSQL & " SET AccountNumber = '" & strNewAccountNumber & "'"
        strSQL = strSQL & " WHERE AccountNumber = '" & strOldAccountNumber & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteOnline()

        ' Walks three list tables: i = 1 gives suffix "" (DranoRenRI), i = 2 gives "2"
        ' (DranoRenRI2), i = 3 gives "H" (DranoRenRIH). The suffix also picks which DranoRenRI
        ' table receives the sync rows for those tables.
        For i = 1 To 3
            strMultiple = Trim(i)
            If i = 1 Then strMultiple = ""
            If i = 3 Then strMultiple = "H"

            strSQL = "SELECT DranoRenRI" & strMultiple & ".* FROM DranoRenRI" & strMultiple & " WHERE HasAccountNumber = True;"
            ' The list tables are read through the separate W connection, which is reopened if it
            ' was closed or broke since the last use.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "W"
            ReadDataW()
            ' Each row of the list names, in its TableName column, one table that has an
            ' AccountNumber column; results of ReadDataW are taken from m_recSelectW.
            If m_recSelectW.Rows.Count > 0 Then
                n = m_recSelectW.Rows.Count - 1
                For a = 0 To n
                    strLine = Trim(m_recSelectW.Rows(a)("TableName").ToString)
                    strSQL = "UPDATE " & strLine
                    strSQL = strSQL & " SET AccountNumber = '" & strNewAccountNumber & "'"
                    ' RecordStamp gets the current UTC time as text in the machine's default date
                    ' format.
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE AccountNumber = '" & strOldAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteOnline()

                    'get all record id for this account number and put it in a table
                    strSQL = "SELECT RecordID FROM " & strLine & " WHERE AccountNumber = '" & strNewAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "1"
                    ReadOnline()
                    ' For each record found, any untagged pending sync row for it is removed
                    ' before fresh ones are added, so a record is not queued twice. Example: with
                    ' 2 records and 3 online users this issues 2 deletes and 6 inserts.
                    If m_recSelect1.Rows.Count > 0 Then
                        d = m_recSelect1.Rows.Count - 1
                        For b = 0 To d
                            strWhichID = Trim(m_recSelect1.Rows(b)("RecordID").ToString)

                            'delete the deleted recordid on table DranoRenRI
                            strSQL = "DELETE FROM DranoRenRI" & strMultiple
                            strSQL = strSQL & " WHERE RecordID = '" & strWhichID & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & " AND WhichTable = '" & strLine & "'"
                            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteOnline()

                            ' One sync row per online user, numbered 1 to p_shoOnlineUsers for the
                            ' current database. A count of zero adds none.
                            For z = 1 To p_shoOnlineUsers(p_shoDataBase)
                                strSQL = "INSERT INTO DranoRenRI" & strMultiple & " (RecordID, OnlineID, WhoFor, WhichTable"
                                strSQL += ") VALUES ("
                                strSQL = strSQL & "'" & strWhichID & "'"
                                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, z) & "'"
                                strSQL = strSQL & ", '" & strLine & "'"
                                strSQL += ");"

                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                WriteOnline()
                            Next
                        Next
                    End If
                Next
            End If
        Next
        'change tables with idnumbers DranoRenIDNumber to AccountNumber
        strSQL = "SELECT DranoRenIDNumber.* FROM DranoRenIDNumber WHERE HasAccountNumber = True;"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "W"
        ReadDataW()
        If m_recSelectW.Rows.Count > 0 Then
            n = m_recSelectW.Rows.Count - 1
            For a = 0 To n
                strLine = Trim(m_recSelectW.Rows(a)("TableName").ToString)
                strSQL = "UPDATE " & strLine
                strSQL = strSQL & " SET AccountNumber = '" & strNewAccountNumber & "'"
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & " WHERE AccountNumber = '" & strOldAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteOnline()

                'get all record id for this idnumber and put it in a table
                strSQL = "SELECT IDNumber FROM " & strLine & " WHERE AccountNumber = '" & strNewAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadOnline()
                If m_recSelect1.Rows.Count > 0 Then
                    d = m_recSelect1.Rows.Count - 1
                    For b = 0 To d
                        strWhichID = Trim(m_recSelect1.Rows(b)("IDNumber").ToString)

                        'delete the deleted recordid on table DranoRenRI
                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & strWhichID & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strLine & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteOnline()

                        For z = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL += ") VALUES ("
                            strSQL = strSQL & "'" & strWhichID & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, z) & "'"
                            strSQL = strSQL & ", '" & strLine & "'"
                            strSQL += ");"

                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteOnline()
                        Next
                    Next
                End If
            Next
        End If
        'change tables with AccountNumber in DranoRenA
        strSQL = "SELECT DranoRenA.* FROM DranoRenA WHERE HasAccountNumber = True;"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strSQL = strSQL

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "W"
        ReadDataW()
        If m_recSelectW.Rows.Count > 0 Then
            n = m_recSelectW.Rows.Count - 1
            For a = 0 To n
                strLine = Trim(m_recSelectW.Rows(a)("TableName").ToString)
                strSQL = "UPDATE " & strLine
                strSQL = strSQL & " SET AccountNumber = '" & strNewAccountNumber & "'"
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & " WHERE AccountNumber = '" & strOldAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteOnline()
                ' Must come after the update, since these sync rows point at the account under its
                ' new number.
                strWhichID = strNewAccountNumber
                'delete the deleted recordid on table DranoRenRI
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strWhichID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strLine & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteOnline()

                For z = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL += ") VALUES ("
                    strSQL = strSQL & "'" & strWhichID & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, z) & "'"
                    strSQL = strSQL & ", '" & strLine & "'"
                    strSQL += ");"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteOnline()
                Next
            Next
        End If
        'Put old Account Number on sync delete table
        For z = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenDeleteA (AccountNumber, OnlineID, WhoFor"
            strSQL += ") VALUES ("
            strSQL = strSQL & "'" & strOldAccountNumber & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, z) & "'"
            strSQL += ");"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteOnline()
        Next
        ' Boxes are cleared only on success; every early exit above leaves the user's entries in
        ' place for correction.
        txtOldNumber.Text = ""
        txtNewNumber.Text = ""

        MsgBox("Account Number Changed. You will have to wait for your records to down sync before you can go into the account! Do not go into the account while it still has the old account number or you may create a duplicate copy of the account. You will need to refresh the main menu to see the changes.", MsgBoxStyle.Exclamation, Title:=Nothing)

        System.Windows.Forms.Cursor.Current = Cursors.Default
        EnableButtons()
    End Sub
#End Region

#Region "Find Case Number"
    ''' <summary>
    ''' Resolves the typed value to an account number through Judgment, then hands that number to
    ''' FrmAccount through p_strAccountNumber and closes this menu.
    ''' </summary>
    Private Sub FindCaseNumber()
        Dim strSQL As String
        Dim strCaseNumber As String
        Dim strAccountNumber As String

        If Trim(txtNewCaseNumber.Text) = "" Then
            EnableButtons()
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Reformatting applies only when the current database's OnlineID equals p_strHankID or
        ' p_strFensabexID.
        If p_strOnlineID(p_shoDataBase) = p_strHankID Or p_strOnlineID(p_shoDataBase) = p_strFensabexID Then
            ' A 15-character entry whose first four characters, read as a year, fall before 1800
            ' is split 4-7-4 with dashes. Example: "012345678901234" gives "1/1/0123", an earlier
            ' date, so it becomes "0123-4567890-1234"; an entry starting with "2019" is left
            ' alone.
            If Len(Trim(txtNewCaseNumber.Text)) = 15 Then
                strSQL = "1/1/" & VB.Left(txtNewCaseNumber.Text, 4)
                If IsDate(strSQL) Then
                    If CDate(strSQL) < "1/1/1800" Then
                        txtNewCaseNumber.Text = VB.Left(txtNewCaseNumber.Text, 4) & "-" & Mid(txtNewCaseNumber.Text, 5, 7) & "-" & VB.Right(txtNewCaseNumber.Text, 4)
                    End If
                End If
            End If
        End If

        strCaseNumber = Trim(UCase(txtNewCaseNumber.Text))
        txtNewCaseNumber.Text = strCaseNumber

        ' strSQL is reused here to hold the apostrophe-escaped search text, and strCaseNumber on
        ' the next lines holds the query itself.
        strSQL = Replace(Trim(txtNewCaseNumber.Text), "'", "''")

        'check Casenumber****************************************************
        strCaseNumber = "SELECT AccountNumber FROM Judgment"
        ' The same text is matched against both AccountNumber and CaseNumber, so either kind of
        ' number finds the account.
        strCaseNumber = strCaseNumber & " WHERE (AccountNumber = '" & strSQL & "'"
        strCaseNumber = strCaseNumber & " OR CaseNumber = '" & strSQL & "')"
        strCaseNumber = strCaseNumber & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strSQL = strCaseNumber
        m_strWhichRead = "1"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ReadData()

        System.Windows.Forms.Cursor.Current = Cursors.Default
        ' With no match the buttons are re-enabled. The message is suppressed when m_shoAddNew is
        ' 1, and because the next block needs rows, nothing else happens.
        If m_recSelect1.Rows.Count = 0 Then
            EnableButtons()
            If m_shoAddNew = 1 Then Exit Sub
            MsgBox("Account Number not found!")
        End If
        If m_recSelect1.Rows.Count > 0 Then
            ' If several rows match, only the first one's account number is used.
            strAccountNumber = Trim(m_recSelect1.Rows(0)("AccountNumber").ToString)
            p_strAccountNumber = strAccountNumber
            m_shoAddNew = 0
            Try
                ' Connections are closed before FrmAccount is shown, presumably so that form opens
                ' its own.
                CloseConnections()
                p_strFromScreen = "main"
                FrmAccount.Show()
            Catch ex As Exception
                ' A failure while showing FrmAccount is treated as a missing report runtime. The
                ' user is sent to the download, asked to confirm once it is installed, and
                ' FrmAccount is tried once more.
                MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. If you get this error more than once, please contact:  support@softwarevendor.example", vbInformation)
                Try
                    Process.Start("http://www.softwarevendor.example/downloads/CRRuntime_12_3_mlb.msi")

                    MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", vbInformation)
                    CloseConnections()
                    p_strFromScreen = "main"
                    FrmAccount.Show()
                Catch ex2 As Exception
                    ' If the download or the second attempt also fails, FrmShutDown is closed and
                    ' this form stays open.
                    MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.softwarevendor.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", vbCritical)
                    CloseConnections()
                    FrmShutDown.Close()
                    Exit Sub
                End Try
            End Try
            ' Reached only when FrmAccount was shown, either on the first try or the retry;
            ' m_shoWhereToGo tells the close handling where control went.
            m_shoWhereToGo = 1
            Me.Close()
        End If
    End Sub
#End Region

#Region "NextColCaseNumber"
    ''' <summary>
    ''' Adjusts m_strNextColCase by one and saves it to PreferencesOther, then queues that
    ''' preferences row for down sync to each online user.
    ''' </summary>
    Private Sub NextColCaseNumber()
        Dim strSQL As String
        Dim strRecordID As String
        Dim strWhichTable As String
        Dim i As Int16
        Dim lngNext As Long

        ' Val gives 0 for empty or non-numeric text, so a blank value becomes 1, or -1 when the
        ' box is unchecked.
        lngNext = CLng(Val(m_strNextColCase))

        lngNext += 1

        ' Checked adds one; unchecked nets minus one (plus 1, then minus 2). Example: "105"
        ' becomes "106" when checked and "104" when unchecked.
        If ChkUseNextCol.Checked = False Then
            lngNext -= 2
        End If
        ' Str puts a leading space before non-negative numbers, which Trim removes before the
        ' value is stored.
        m_strNextColCase = Trim(Str(lngNext))

        ' The preferences row is found by p_strCompanyID, while the sync rows below use
        ' p_strOnlineID of the current database. If no row exists, strRecordID stays empty.
        strSQL = "SELECT RecordID FROM PreferencesOther"
        strSQL = strSQL & " WHERE OnlineID = '" & p_strCompanyID & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        strRecordID = ""
        If m_recSelect1.Rows.Count > 0 Then
            strRecordID = Trim(m_recSelect1.Rows(0)("RecordID").ToString)
        End If

        'save next case number
        strSQL = "UPDATE PreferencesOther SET NextColCaseNumber = '" & m_strNextColCase & "'"
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strSQL = strSQL & " WHERE OnlineID = '" & p_strCompanyID & "';"

        ' m_shoUseDatabase is set to 1 for the WriteData calls in this method and set back to 0 at
        ' the end; an exception in between would leave it at 1.
        m_shoUseDatabase = 1
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()

        strWhichTable = "PreferencesOther"

        'delete the deleted recordid on table DranoRenRI
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()

        For i = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL += ") VALUES ("
            strSQL = strSQL & "'" & strRecordID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, i) & "'"
            strSQL = strSQL & ", '" & strWhichTable & "'"
            strSQL += ");"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        Next

        m_shoUseDatabase = 0
    End Sub
#End Region

End Class
