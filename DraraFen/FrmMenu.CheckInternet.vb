Imports System.Data.OleDb

Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

#Region "Internet Access System"

    Private Sub CheckInternet4()
        Dim strComputer(3) As String
        Dim shoPing(3) As Short
        Dim shoHasInternet As Short

        strComputer(1) = "www.google.com"
        strComputer(2) = "www.yahoo.com"
        strComputer(3) = "www.vendor-site.example"
        For X As Short = 1 To 3
            Try
                If My.Computer.Network.Ping(strComputer(X)) Then
                    shoPing(X) = 1
                    X = 3
                Else
                    shoPing(X) = 0
                End If
            Catch ex As Exception
                shoPing(X) = 0
            End Try
        Next X
        shoPing(1) = shoPing(1) + shoPing(2) + shoPing(3)
        If shoPing(1) > 0 Then
            p_shoHasInternet4 = 1
        Else
            p_shoHasInternet4 = 0
            MsgBox("You were unable to connect to the DraraFen registration database. DraraFen will shut down!", vbCritical)
            Me.Close()
        End If
    End Sub

#End Region


    Private Sub CmdDeleteAccount_Click(sender As Object, e As EventArgs) Handles cmdDeleteAccount.Click
        Dim shoAnswer As Short
        Dim strAccountNumber As String = ""
        Dim lngX As Long
        Dim shoY As Short
        Dim shoZ As Short
        Dim datToday As Date
        Dim strFilePathName As String
        Dim strAccount As String
        Dim lngB As Long
        Dim strCreditorID As String
        Dim strIdNumber(10) As String
        Dim strWhichTable As String
        Dim strRecordID As String
        Dim strSaveHankID As String = p_strHankID
        Dim shoProgressMax As Short
        Dim shoProgressCount As Short
        Dim strTableNames() As String
        Dim shoTableCount As Short

        If shoAnswer = 0 Then Exit Sub
        p_shoDataBase = 2
        strAccountNumber = "SELECT Judgment.AccountNumber, Judgment.JD_Agreement_Name, Judgment.AwardDateDate, Judgment.Purged, Judgment.Judgment, Judgment.Solicitation"
        strAccountNumber = strAccountNumber & " FROM Judgment"
        strAccountNumber = strAccountNumber & " WHERE (((Judgment.AwardDateDate)<#1/1/2012#) AND ((Judgment.Purged)=True) AND ((Judgment.Solicitation)=True))"
        strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "';"
        m_strSQL = strAccountNumber
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "1"
        ReadMain()
        If m_recSelect1.Rows.Count > 0 Then
            For lngX = 0 To m_recSelect1.Rows.Count - 1
                strAccount = Trim(m_recSelect1.Rows(lngX).Item("AccountNumber").ToString)
                strAccountNumber = "INSERT INTO AwardDateDate (AccountNumber"
                strAccountNumber = strAccountNumber & ") VALUES ("
                strAccountNumber = strAccountNumber & "'" & strAccount & "'"
                strAccountNumber = strAccountNumber & ");"
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strAccountNumber
                WriteMain()
            Next lngX
        End If
        Cursor.Current = Windows.Forms.Cursors.WaitCursor
        strAccountNumber = "SELECT DISTINCT AccountNumber"
        strAccountNumber = strAccountNumber & " FROM AwardDateDate;"
        m_strSQL = strAccountNumber
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "1"
        ReadMain()
        shoProgressMax = m_recSelect1.Rows.Count + 5
        shoProgressCount = 0
        ProgressBar3.Value = 0
        ProgressBar3.Maximum = shoProgressMax
        If m_recSelect1.Rows.Count > 0 Then
            For lngB = 0 To m_recSelect1.Rows.Count - 1
                strAccount = Trim(m_recSelect1.Rows(lngB).Item("AccountNumber").ToString)
                lblSystem.Text = "Deleting .... " & lngB & " Of " & shoProgressMax - 5
                shoProgressCount = shoProgressCount + 1
                If shoProgressCount > shoProgressMax Then shoProgressCount = 0
                ProgressBar3.Value = shoProgressCount
                Application.DoEvents()

                strAccountNumber = "SELECT CreditorID FROM Judgment"
                strAccountNumber = strAccountNumber & " WHERE AccountNumber = '" & strAccount & "'"
                strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "';"
                m_strSQL = strAccountNumber
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strWhichRead = "A"
                ReadMain()
                strCreditorID = ""
                If m_recSelectA.Rows.Count > 0 Then strCreditorID = Trim(m_recSelectA.Rows(0).Item("CreditorID").ToString)

                strAccountNumber = "SELECT IdNumber FROM DebtorIndex"
                strAccountNumber = strAccountNumber & " WHERE AccountNumber = '" & strAccount & "'"
                strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "';"
                m_strSQL = strAccountNumber
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strWhichRead = "A"
                ReadMain()
                For lngX = 1 To 10
                    strIdNumber(lngX) = ""
                Next lngX
                If m_recSelectA.Rows.Count > 0 Then
                    For lngX = 0 To m_recSelectA.Rows.Count - 1
                        If lngX < 10 Then strIdNumber(lngX + 1) = Trim(m_recSelectA.Rows(lngX).Item("IdNumber").ToString)
                    Next lngX
                End If

                strAccountNumber = "SELECT OnlineDocName FROM AttachedDocuments"
                strAccountNumber = strAccountNumber & " WHERE AccountNumber = '" & strAccount & "'"
                strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "';"
                m_strSQL = strAccountNumber
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strWhichRead = "2"
                ReadMain()
                If m_recSelect2.Rows.Count > 0 Then
                    For lngX = 0 To m_recSelect2.Rows.Count - 1
                        strFilePathName = Trim(m_recSelect2.Rows(lngX).Item("OnlineDocName").ToString)
                        If strFilePathName > "" Then
                            Try
                                Kill(p_strAttDocsPath(p_shoDataBase) & "\" & strFilePathName)
                            Catch ex As Exception
                            End Try

                            datToday = DateAdd(DateInterval.Day, 3, Today)
                            strAccountNumber = "INSERT INTO DocDelete (DocName, DeleteDate"
                            strAccountNumber = strAccountNumber & ") VALUES ("
                            strAccountNumber = strAccountNumber & "'" & p_strAttDocsPath(p_shoDataBase) & "\" & strFilePathName & "'"
                            strAccountNumber = strAccountNumber & ", '" & datToday & "'"
                            strAccountNumber = strAccountNumber & ");"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strAccountNumber
                            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                            m_command.CommandText = m_strSQL
                            Try
                                m_lngReturn = m_command.ExecuteNonQuery()
                            Catch ex As Exception
                                System.Threading.Thread.Sleep(p_shoTimer * 2)
                                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                                Try
                                    m_lngReturn = m_command.ExecuteNonQuery()
                                Catch ex1 As Exception
                                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                                    Try
                                        m_lngReturn = m_command.ExecuteNonQuery()
                                    Catch ex2 As Exception
                                        MsgBox("DraraFen - " + Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + ex2.Message + "    " + ex2.StackTrace + "    " + ex2.Source + "    " + vbNewLine + "    m_strSQL = " + m_strSQL + "       Please contact support at support@vendor-site.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                                        Exit Sub
                                    End Try
                                End Try
                            End Try
                        End If
                    Next lngX
                End If

                strAccountNumber = "SELECT TableName FROM DranoRenDeleteA;"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                m_strSQL = strAccountNumber
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strWhichRead = "W"
                ReadDataW()
                ReDim strTableNames(m_recSelectW.Rows.Count)
                shoTableCount = m_recSelectW.Rows.Count
                If m_recSelectW.Rows.Count > 0 Then
                    For lngX = 0 To m_recSelectW.Rows.Count - 1
                        strTableNames(lngX + 1) = Trim(m_recSelectW.Rows(lngX).Item("TableName").ToString)
                    Next lngX
                End If
                For lngX = 1 To shoTableCount
                    strAccountNumber = "DELETE FROM " & strTableNames(lngX) & " WHERE AccountNumber = '" & strAccount & "'"
                    strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "';"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strAccountNumber
                    WriteMain()
                Next lngX
                strAccountNumber = "DELETE FROM DranoRenDeleteA"
                strAccountNumber = strAccountNumber & " WHERE AccountNumber = '" & strAccount & "'"
                strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "'"
                strAccountNumber = strAccountNumber & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strAccountNumber
                WriteMain()
                'add rpsyncdelete rows
                For shoZ = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strAccountNumber = "INSERT INTO DranoRenDeleteA (AccountNumber, OnlineID, WhoFor"
                    strAccountNumber = strAccountNumber & ") VALUES ("
                    strAccountNumber = strAccountNumber & "'" & strAccount & "'"
                    strAccountNumber = strAccountNumber & ", '" & p_strHankID & "'"
                    strAccountNumber = strAccountNumber & ", '" & p_strOnlineUsers(p_shoDataBase, shoZ) & "'"
                    strAccountNumber = strAccountNumber & ");"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strAccountNumber
                    WriteMain()
                Next shoZ
                If strCreditorID > "" Then
                    strAccountNumber = "SELECT AccountNumber FROM Judgment"
                    strAccountNumber = strAccountNumber & " WHERE CreditorID = '" & strCreditorID & "'"
                    strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "';"
                    m_strSQL = strAccountNumber
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strWhichRead = "A"
                    ReadMain()
                    If m_recSelectA.Rows.Count = 0 Then
                        strAccountNumber = "UPDATE Creditors SET NeedDelete = True"
                        strAccountNumber = strAccountNumber & " WHERE IdNumber = '" & strCreditorID & "'"
                        strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "';"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strAccountNumber
                        WriteMain()

                        'add rpsyncri
                        strWhichTable = "Creditors"
                        strRecordID = strCreditorID
                        strAccountNumber = "DELETE FROM DranoRenRI"
                        strAccountNumber = strAccountNumber & " WHERE RecordID = '" & strRecordID & "'"
                        strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "'"
                        strAccountNumber = strAccountNumber & " AND WhichTable = '" & strWhichTable & "'"
                        strAccountNumber = strAccountNumber & " AND (Tagged = '' OR Tagged IS NULL)" & ";"
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strAccountNumber
                        WriteMain()
                        For shoZ = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strAccountNumber = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strAccountNumber = strAccountNumber & ") VALUES ("
                            strAccountNumber = strAccountNumber & "'" & strRecordID & "'"
                            strAccountNumber = strAccountNumber & ", '" & p_strHankID & "'"
                            strAccountNumber = strAccountNumber & ", '" & p_strOnlineUsers(p_shoDataBase, shoZ) & "'"
                            strAccountNumber = strAccountNumber & ", '" & strWhichTable & "'"
                            strAccountNumber = strAccountNumber & ");"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strAccountNumber
                            WriteMain()
                        Next shoZ

                    End If
                End If
                For lngX = 1 To 10
                    If strIdNumber(lngX) > "" Then
                        strAccountNumber = "SELECT IdNumber FROM DebtorIndex"
                        strAccountNumber = strAccountNumber & " WHERE IdNumber = '" & strIdNumber(lngX) & "'"
                        strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "';"
                        m_strSQL = strAccountNumber
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strWhichRead = "3"
                        ReadMain()
                        If m_recSelect3.Rows.Count = 0 Then
                            strAccountNumber = "UPDATE Debtors SET NeedDelete = True WHERE IdNumber = '" & strIdNumber(lngX) & "'"
                            strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "';"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strAccountNumber
                            WriteMain()
                            strAccountNumber = "UPDATE DebtorsOther SET NeedDelete = True WHERE IdNumber = '" & strIdNumber(lngX) & "'"
                            strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "';"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strAccountNumber
                            WriteMain()
                            strAccountNumber = "UPDATE Score SET NeedDelete = True WHERE IDNumber = '" & strIdNumber(lngX) & "'"
                            strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "';"
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strAccountNumber
                            WriteMain()
                            'add rpsyncri
                            For shoY = 1 To 3
                                strWhichTable = "Score"
                                If shoY = 1 Then strWhichTable = "DebtorsOther"
                                If shoY = 2 Then strWhichTable = "Debtors"
                                strRecordID = strIdNumber(lngX)
                                strAccountNumber = "DELETE FROM DranoRenRI"
                                strAccountNumber = strAccountNumber & " WHERE RecordID = '" & strRecordID & "'"
                                strAccountNumber = strAccountNumber & " AND OnlineID = '" & p_strHankID & "'"
                                strAccountNumber = strAccountNumber & " AND WhichTable = '" & strWhichTable & "'"
                                strAccountNumber = strAccountNumber & " AND (Tagged = '' OR Tagged IS NULL)" & ";"
                                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                                m_strSQL = strAccountNumber
                                WriteData()

                                For shoZ = 1 To p_shoOnlineUsers(p_shoDataBase)
                                    strAccountNumber = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                    strAccountNumber = strAccountNumber & ") VALUES ("
                                    strAccountNumber = strAccountNumber & "'" & strRecordID & "'"
                                    strAccountNumber = strAccountNumber & ", '" & p_strHankID & "'"
                                    strAccountNumber = strAccountNumber & ", '" & p_strOnlineUsers(p_shoDataBase, shoZ) & "'"
                                    strAccountNumber = strAccountNumber & ", '" & strWhichTable & "'"
                                    strAccountNumber = strAccountNumber & ");"
                                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                                    m_strSQL = strAccountNumber
                                    WriteData()
                                Next shoZ
                            Next shoY
                        End If
                    End If
                Next lngX
                For shoZ = 1 To p_shoOnlineUsers(p_shoDataBase)
                    For lngX = 1 To 2
                        Select Case lngX
                            Case 1
                                strAccountNumber = "INSERT INTO DranoRenMultA (AccountNumber, OnlineID, WhoFor"
                                strAccountNumber = strAccountNumber & ") VALUES ("
                                strAccountNumber = strAccountNumber & "'" & strAccount & "'"
                                strAccountNumber = strAccountNumber & ", '" & p_strHankID & "'"
                                strAccountNumber = strAccountNumber & ", '" & p_strOnlineUsers(p_shoDataBase, shoZ) & "'"
                                strAccountNumber = strAccountNumber & ");"
                            Case 2
                                strAccountNumber = "INSERT INTO DranoRenMA (AccountNumber, OnlineID, WhoFor"
                                strAccountNumber = strAccountNumber & ") VALUES ("
                                strAccountNumber = strAccountNumber & "'" & strAccount & "'"
                                strAccountNumber = strAccountNumber & ", '" & p_strHankID & "'"
                                strAccountNumber = strAccountNumber & ", '" & p_strOnlineUsers(p_shoDataBase, shoZ) & "'"
                                strAccountNumber = strAccountNumber & ");"
                        End Select
                        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strAccountNumber
                        WriteMain()
                    Next lngX
                Next shoZ
            Next lngB
        End If
        p_strHankID = strSaveHankID
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Panel5.Visible = False
    End Sub

    Private Sub CmdChecksIssued_Click(sender As Object, e As EventArgs) Handles CmdChecksIssued.Click
        Dim shoX As Short
        Dim db_today As Date

        db_today = Today()
        Dim nextDay As Date = db_today.AddDays(CDbl(m_shoMin))
        Dim nextMonth As Date = db_today.AddDays(CDbl(m_shoMax))
        DatePickerCheckDate.MinDate = nextDay ' set minimum date for date pickert
        DatePickerCheckDate.Value = db_today ' Set initial value to current date
        DatePickerCheckDate.MaxDate = nextMonth ' set maximum date

        LstDB.Items.Clear()
        For shoX = 1 To 5
            m_shoUseLO(shoX) = p_shoUseLO(shoX)
        Next shoX
        For shoX = 1 To 5
            If p_strOnlineID(shoX) > "" Then LstDB.Items.Add(p_strOnlineName(shoX) & Space(200) & Trim(CStr(shoX)))
        Next shoX
        If LstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", vbExclamation)
            Panel5.Visible = False
            Exit Sub
        End If
        TxtCheckDate.Text = ""
        TxtCheckAccount.Text = ""
        TxtCheckMemo.Text = ""
        LblSaveDone.Visible = False
        CboDebtorNames.Items.Clear()
        CmdSaveCheck.Enabled = False
        Panel5.BringToFront()
        LstDB.Visible = True
        Label23.Visible = True
        Panel5.Visible = True
    End Sub

    Private Sub LstDB_DoubleClick(sender As Object, e As EventArgs) Handles LstDB.DoubleClick
        If sender.text > "" Then
            m_shoCheckDB = CShort(Val(Strings.Right(sender.text, 1)))
            CboDebtorNames.Items.Clear()
            CboDebtorNames.Enabled = False
            LstDB.Visible = False
            Label23.Visible = False

            Cursor.Current = Windows.Forms.Cursors.WaitCursor
            m_strSQL = "SELECT Judgment.AccountNumber, Debtors.D_LAST_NAME, Debtors.D_FIRST_NAME"
            m_strSQL = m_strSQL & " FROM (Judgment INNER JOIN DebtorIndex ON (Judgment.OnlineID = DebtorIndex.OnlineID)"
            m_strSQL = m_strSQL & " AND (Judgment.AccountNumber = DebtorIndex.AccountNumber)) INNER JOIN Debtors ON (Debtors.OnlineID = DebtorIndex.OnlineID)"
            m_strSQL = m_strSQL & " AND (DebtorIndex.IdNumber = Debtors.IdNumber)"
            m_strSQL = m_strSQL & " WHERE Judgment.Judgment = True"
            m_strSQL = m_strSQL & " AND (Judgment.Purged = False OR Judgment.Purged is Null)"
            m_strSQL = m_strSQL & " AND (Judgment.Closed = False OR Judgment.Closed is Null)"
            m_strSQL = m_strSQL & " AND (Judgment.Satisfied = False OR Judgment.Satisfied is Null)"
            m_strSQL = m_strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
            m_strSQL = m_strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
            m_strSQL = m_strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(m_shoCheckDB) & "';"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_shoUseDatabase = m_shoCheckDB
            m_strWhichRead = "1"
            ReadData()
            If m_recSelect1.Rows.Count > 0 Then
                Dim X As Long
                Dim strTempAccount As String
                Dim strTempFirstName As String
                Dim strTempDebtorName As String
                Dim strTempName As String
                For X = 0 To m_recSelect1.Rows.Count - 1

                    strTempAccount = Trim(m_recSelect1.Rows(X).Item("AccountNumber").ToString)
                    strTempFirstName = Trim(m_recSelect1.Rows(X).Item("D_FIRST_NAME").ToString)
                    strTempDebtorName = Trim(m_recSelect1.Rows(X).Item("D_LAST_NAME").ToString)
                    strTempName = strTempDebtorName
                    If strTempFirstName > "" Then strTempName = strTempName + ", " + strTempFirstName
                    strTempName = strTempName + Space(50)
                    strTempName = Microsoft.VisualBasic.Left(strTempName, 35)
                    strTempName = strTempName + "  " + strTempAccount
                    CboDebtorNames.Items.Add(strTempName)
                Next X
            End If
            CboDebtorNames.Items.Add("")
        End If
        Cursor.Current = Cursors.Default
        CboDebtorNames.Enabled = True
    End Sub


    Private Sub ResizePullDowns()

        Dim shoX As Short
        Dim shoY As Short

        shoX = 20
        shoY = 33
        DatePickerCheckDate.Font = TxtCheckDate.Font
        DatePickerCheckDate.Width = TxtCheckDate.Width + shoY
        DatePickerCheckDate.Height = TxtCheckDate.Height

    End Sub

    Private Sub DatePickerCheckDate_ValueChanged(sender As Object, e As EventArgs) Handles DatePickerCheckDate.ValueChanged
        If TxtCheckDate.Enabled = False Then Exit Sub
        Dim nextDay As Date = Today.AddDays(CDbl(m_shoMin))
        Dim datTemp As Date = CDate(sender.Value.ToString)
        DatePickerCheckDate.MinDate = nextDay ' set minimum date 
        DatePickerCheckDate.Value = nextDay
        TxtCheckDate.Text = datTemp
    End Sub

End Class
