Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frmSyncOther
    Inherits System.Windows.Forms.Form
    '****************************************************************************************************************************************************************************************************************************************************
    'Program:       frmSyncOther
    'Description:   Sync Database with Offline
    ' DATE        MOD         DESCRIPTION
    ' 01/XX/2012              SEND FROM PC, RECEIVE FROM SERVER
    ' 01/XX/2013              SEND EQX, RECEIVE UP
    ' 07/10/2017              MOVED p_dteSyncOther IN LOOPS TO ALLOW FOR PROGRAM TO EXIT LOOPS
    ' 01/??/2018              SendSingleLine, to indicate which line of code receiving error
    ' 08/14/2018              similar to other sync's of 40,000 errors
    Private Sub LO10Online()
        ' NOT SURE JUST WHICH LINES ARE NECESSARY SO TRY TO LIMIT DUPS AND CHECK FOR NOT FINDING A DUP WHEN THERE IS ONE BEFORE ERASING (ELSE POSSIBLE TO ERASE FR0M BOTH PCS)
        ' NEEDS: FOR W0 TABLES ONLINE IS A COPY OF WHAT W10 WAS WHEN GOT IT,
        ' CASE 1: EX;   GOT TO OFFLINE 2 = ON, 3 = OFF, 4 = OFF
        '        GOT TO OFFLINE 3 = ON, 2 = OFF, 4 = OFF   (TAGGED IN UP HAS 2 AS -2)
        ' CASE 2: EX;   GOT TO OFFLINE 3 = ON,
        '        GOT TO OFFLINE 2 = ON, 3 = OFF  (TAGGED IN UP HAS 2 AS -2)
        ' IT IS CONSIDERED ON THE SERVER A COPY OF WHAT?
        ' BASICALLY THE LAST COPY THAT WAS READ FROM THE SERVER?
        ' BASICALLY A TEST TO MAKE SURE WHAT GOT DOWN IS EXACTLY WHAT IS ON SERVER BEFORE DELETE IT
        ' CUSTACCTUP TUP THE ONLINE COPY OF IT
        ' WHAT GOES UP IS A COPY OF WHAT HAS IS ON SERVER
        p_strLabel5 = "In LO10Online - Before 1st Select"
        Dim strAutoNumber(7) As String, lngX As Long
        m_shoReDo = 0
        ' THERE WAS ONE CASE WHERE THERE WERE 7 KEEP RECORDS WHEN ONLY A TOTAL OF 7 RECORDS FOR CUSTOMER WHERE NOT ENOUGH NOTES TO WORRY ABOUT CRASH AND LOSE A REC
        ' NO IT IS POSSIBLE IF GET UP LOTS OF ACCOUNT NOTES AND ENTER SAME CUST FOR LOTS OF NOTES BEFORE PROCESSING TUP
        ' SO A TOTAL OF 13 ACCOUNT NOTES, AND LOSE 1, THEN WILL HAVE PROBLEM HERE.
        'Get AutoNumbers that are for 1 Account Number
        ' Record 1 AutoNumber
        ' Record 2 AutoNumber
        ' Record 3 AutoNumber
        ' Record 4 AutoNumber
        ' Record 5 AutoNumber
        ' Record 6 AutoNumber
        ' Record 7 AutoNumber
        ' UPDATE '' WHERE NOT MATCH THE 7
        ' DELETE THE 7 SO NOT REMOVE IT WRONGLY
        ' THEN DELETE REST
        ' UPDATE () SET Tagged = '' WHERE Tagged = m_strSyncID;
        ' SO GET THE 7 MAKE SURE THERE ARE 7
        ' DELETE THAT WAS LESS OR EQUAL TO 7
        Dim lngY As Long, lngZ As Long
        Dim keyY As String, strLine As String
        Dim shoZ As Short
        Dim strField As String
        If m_strWhichType = "A" Then strField = "AccountNumber" Else strField = "IdNumber"
        If m_strWhichType = "A" Or m_strWhichType = "I" Then
            ' FILL ARRAY OF ACCT NUMBERS
            m_strSQL = "SELECT DISTINCT " + strField + " FROM " + m_strWhichSync
            m_strSQL = m_strSQL + " WHERE Tagged = '" & m_strSyncID & "'"
            m_strSQL = m_strSQL + " AND WhoFor = '" & p_strCompanyID & "'"
            m_strSQL = m_strSQL + " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
            ReadOnlineCount()
            shoZ = 1
        End If
        ' FILL ARRAY OF RECORDS FOR 1 ACCT NUMBER OR AUTONUMBER
        p_strLabel5 = "In LO10Online - Before 2nd Select"
        m_strSQL = "SELECT AutoNumber FROM " + m_strWhichSync
        m_strSQL = m_strSQL + " WHERE Tagged = '" & m_strSyncID & "'"
        m_strSQL = m_strSQL + " AND WhoFor = '" & p_strCompanyID & "'"
        m_strSQL = m_strSQL + " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
        ReadOnline()
        If m_recSelectOnline.Rows.Count > 7 Then
            p_strLabel5 = "In LO10Online - Before 3rd Select"
            If shoZ = 1 Then ' ACCOUNT NUMBER ROUTINE
                If m_recSelectOnline.Rows.Count > m_recSelectCount.Rows.Count And m_recSelectOnline.Rows.Count > 30 Then
                    For lngY = 0 To m_recSelectCount.Rows.Count - 1
                        keyY = Trim(m_recSelectCount.Rows(lngY).Item(strField).ToString)
                        p_strLabel1 = "In LO10Online - First Loop: " & lngY & " of " & m_recSelectCount.Rows.Count
                        ' FILL ARRAY OF ONLYR AUTONUMBERS FOR EACH ACCT NUMBER
                        m_strSQL = "SELECT AutoNumber FROM " + m_strWhichSync
                        m_strSQL = m_strSQL + " WHERE Tagged = '" & m_strSyncID & "'"
                        m_strSQL = m_strSQL + " AND " + strField + " = '" & keyY & "'"
                        m_strSQL = m_strSQL + " AND WhoFor = '" & p_strCompanyID & "'"
                        m_strSQL = m_strSQL + " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
                        ReadOnlineCount1()
                        If m_recSelectCount1.Rows.Count > 1 Then
                            For lngZ = 1 To m_recSelectCount1.Rows.Count - 1
                                p_strLabel5 = "In LO10Online - Second Loop: " & lngZ & " of " & m_recSelectCount1.Rows.Count
                                strLine = Trim(m_recSelectCount1.Rows(lngZ)("AutoNumber").ToString) ' CHANGE TO KEEP ONE MORE THEN SOME EQUAL MORE BEFORE OK
                                m_strSQL = "DELETE FROM " + m_strWhichSync + " WHERE AutoNumber = " & Trim(strLine) & ";"
                                WriteOnline()
                            Next
                        End If
                    Next
                    m_strSQL = "UPDATE " + m_strWhichSync + " SET Tagged = ''"
                    m_strSQL = m_strSQL + " WHERE Tagged = '" & m_strSyncID & "'"
                    m_strSQL = m_strSQL + " AND WhoFor = '" & p_strCompanyID & "'"
                    m_strSQL = m_strSQL + " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
                    WriteOnline()
                    m_shoReDo = 1
                    Exit Sub
                End If
            End If
            ' NON ACCOUNT NUMBER ROUTINE 
            For lngX = 0 To 6
                strAutoNumber(lngX) = Trim(m_recSelectOnline.Rows(lngX).Item("AutoNumber").ToString)
            Next
            ' UPDATE '' WHERE NOT MATCH THE 7 (OR 30)
            m_strSQL = "UPDATE " + m_strWhichSync + " SET Tagged = '' WHERE"
            m_strSQL = m_strSQL + " (AutoNumber <> " & strAutoNumber(0)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(1)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(2)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(3)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(4)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(5)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(6)
            m_strSQL = m_strSQL + " AND WhoFor = '" & p_strCompanyID & "'"
            m_strSQL = m_strSQL + " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "'"
            m_strSQL = m_strSQL + " AND Tagged = '" & m_strSyncID & "');"
            WriteOnline()
        End If
    End Sub
    Private Sub Only10Online()
        ' NOT SURE JUST WHICH LINES ARE NECESSARY SO TRY TO LIMIT DUPS AND CHECK FOR NOT FINDING A DUP WHEN THERE IS ONE BEFORE ERASING (ELSE POSSIBLE TO ERASE FR0M BOTH PCS)
        ' NEEDS: FOR W0 TABLES ONLINE IS A COPY OF WHAT W10 WAS WHEN GOT IT,
        ' CASE 1: EX;   GOT TO OFFLINE 2 = ON, 3 = OFF, 4 = OFF
        '        GOT TO OFFLINE 3 = ON, 2 = OFF, 4 = OFF   (TAGGED IN UP HAS 2 AS -2)
        ' CASE 2: EX;   GOT TO OFFLINE 3 = ON,
        '        GOT TO OFFLINE 2 = ON, 3 = OFF  (TAGGED IN UP HAS 2 AS -2)
        ' IT IS CONSIDERED ON THE SERVER A COPY OF WHAT?
        ' BASICALLY THE LAST COPY THAT WAS READ FROM THE SERVER?
        ' BASICALLY A TEST TO MAKE SURE WHAT GOT DOWN IS EXACTLY WHAT IS ON SERVER BEFORE DELETE IT
        ' CUSTACCTUP TUP THE ONLINE COPY OF IT
        ' WHAT GOES UP IS A COPY OF WHAT HAS IS ON SERVER
        Dim strAutoNumber(7) As String, lngX As Long
        m_shoReDo = 0
        ' THERE WAS ONE CASE WHERE THERE WERE 7 KEEP RECORDS WHEN ONLY A TOTAL OF 7 RECORDS FOR CUSTOMER WHERE NOT ENOUGH NOTES TO WORRY ABOUT CRASH AND LOSE A REC
        ' NO IT IS POSSIBLE IF GET UP LOTS OF ACCOUNT NOTES AND ENTER SAME CUST FOR LOTS OF NOTES BEFORE PROCESSING TUP
        ' SO A TOTAL OF 13 ACCOUNT NOTES, AND LOSE 1, THEN WILL HAVE PROBLEM HERE.
        'Get AutoNumbers that are for 1 Account Number
        ' Record 1 AutoNumber
        ' Record 2 AutoNumber
        ' Record 3 AutoNumber
        ' Record 4 AutoNumber
        ' Record 5 AutoNumber
        ' Record 6 AutoNumber
        ' Record 7 AutoNumber
        ' UPDATE '' WHERE NOT MATCH THE 7
        ' DELETE THE 7 SO NOT REMOVE IT WRONGLY
        ' THEN DELETE REST
        ' UPDATE () SET Tagged = '' WHERE Tagged = m_strSyncID;
        ' SO GET THE 7 MAKE SURE THERE ARE 7
        ' DELETE THAT WAS LESS OR EQUAL TO 7
        Dim lngY As Long, lngZ As Long
        Dim keyY As String, strLine As String
        Dim shoZ As Short
        Dim strField As String
        If m_strWhichType = "A" Then strField = "AccountNumber" Else strField = "IdNumber"
        If m_strWhichType = "A" Or m_strWhichType = "I" Then
            ' FILL ARRAY OF ACCT NUMBERS
            m_strSQL = "SELECT DISTINCT " + strField + " FROM " + m_strWhichSync
            m_strSQL = m_strSQL + " WHERE Tagged = '" & m_strSyncID & "'"
            m_strSQL = m_strSQL + " AND OnlineID = '" & p_strCompanyID & "';"
            ReadOnlineCount()
            shoZ = 1
        End If
        ' FILL ARRAY OF RECORDS FOR 1 ACCT NUMBER OR AUTONUMBER
        m_strSQL = "SELECT AutoNumber FROM " + m_strWhichSync
        m_strSQL = m_strSQL + " WHERE Tagged = '" & m_strSyncID & "'"
        m_strSQL = m_strSQL + " AND OnlineID = '" & p_strCompanyID & "';"
        ReadOnline()
        If m_recSelectOnline.Rows.Count > 7 Then
            If shoZ = 1 Then ' ACCOUNT NUMBER ROUTINE
                If m_recSelectOnline.Rows.Count > m_recSelectCount.Rows.Count And m_recSelectOnline.Rows.Count > 30 Then
                    For lngY = 0 To m_recSelectCount.Rows.Count - 1
                        keyY = Trim(m_recSelectCount.Rows(lngY).Item(strField).ToString)
                        p_strLabel1 = "In Only10Online - First Loop: " & lngY & " of " & m_recSelectCount.Rows.Count
                        ' FILL ARRAY OF ONLYR AUTONUMBERS FOR EACH ACCT NUMBER
                        m_strSQL = "SELECT AutoNumber FROM " + m_strWhichSync
                        m_strSQL = m_strSQL + " WHERE Tagged = '" & m_strSyncID & "'"
                        m_strSQL = m_strSQL + " AND " + strField + " = '" & keyY & "'"
                        m_strSQL = m_strSQL + " AND OnlineID = '" & p_strCompanyID & "';"
                        ReadOnlineCount1()
                        If m_recSelectCount1.Rows.Count > 1 Then
                            For lngZ = 1 To m_recSelectCount1.Rows.Count - 1
                                p_strLabel5 = "In Only10Online - Second Loop: " & lngZ & " of " & m_recSelectCount1.Rows.Count
                                strLine = Trim(m_recSelectCount1.Rows(lngZ)("AutoNumber").ToString) ' CHANGE TO KEEP ONE MORE THEN SOME EQUAL MORE BEFORE OK
                                m_strSQL = "DELETE FROM " + m_strWhichSync + " WHERE AutoNumber = " & Trim(strLine) & ";"
                                WriteOnline()
                            Next
                        End If
                    Next
                    m_strSQL = "UPDATE " + m_strWhichSync + " SET Tagged = ''"
                    m_strSQL = m_strSQL + " WHERE Tagged = '" & m_strSyncID & "'"
                    m_strSQL = m_strSQL + " AND OnlineID = '" & p_strCompanyID & "';"
                    WriteOnline()
                    m_shoReDo = 1
                    Exit Sub
                End If
            End If
            ' NON ACCOUNT NUMBER ROUTINE 
            For lngX = 0 To 6
                strAutoNumber(lngX) = Trim(m_recSelectOnline.Rows(lngX).Item("AutoNumber").ToString)
            Next
            ' UPDATE '' WHERE NOT MATCH THE 7 (OR 30)
            m_strSQL = "UPDATE " + m_strWhichSync + " SET Tagged = '' WHERE"
            m_strSQL = m_strSQL + " (AutoNumber <> " & strAutoNumber(0)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(1)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(2)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(3)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(4)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(5)
            m_strSQL = m_strSQL + " AND AutoNumber <> " & strAutoNumber(6)
            m_strSQL = m_strSQL + " AND OnlineID = '" & p_strCompanyID & "'"
            m_strSQL = m_strSQL + " AND Tagged = '" & m_strSyncID & "');"
            WriteOnline()
        End If
    End Sub
    Private Sub SyncSingle()
        'Send Single Line To Server
        If p_shoNoConnection = 1 Then Exit Sub
        p_strLabel5 = "In SyncSingle"
        Dim strSQL As String
        Dim shoRecs As Short
        Dim lngX As Long, lngY As Long, lngZ As Long
        Dim shoFields As Short
        Dim arrFields(0 To 255) As String, arrTypes(0 To 255) As String, arrValues(0 To 255) As String
        ' Set the SQL string
        ' case two adding u006 line when up is received and sending by mistake 2nd time and single did not exist yet
        ' also if doing at same time as CustSaveSync then get mismatch anyway and wrong page to skip so send another one
        ' next time ok.  The newest one won't get the code patch update
        strSQL = "SELECT DISTINCT OnlineID, WhoFor FROM " & m_strWhichSync
        strSQL = strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
        strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
        If m_shoWhichOnline = 6 Then
            strSQL = strSQL & ";"
        Else
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
        End If
        ' READ RECORD
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
        m_strSQL = strSQL
        m_strWhichRead = "A"
        ReadSyncFrom()
        Dim tmeTime As Date, lngB As Long, strC As String, strChar As String, strTotal As String
        Dim shoT As Short, shoFailed As Short, shoType As Short, shoGeeks As Short
        If m_recSelectA.Rows.Count > 0 Then
            'Get More Data and put in table.
            strSQL = "SELECT " & m_strWhichSync & ".* FROM " & m_strWhichSync & ";"
            If m_ConnectionW.State = Data.ConnectionState.Closed Or m_ConnectionW.State = Data.ConnectionState.Broken Then
                GetConnectionW()
            End If

            m_daDataAdapterW = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionW)
            m_recSelectW.Clear()
            Dim shoY As Short
            Try
                If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
            Catch Ex As Exception
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = Data.ConnectionState.Closed Or m_ConnectionW.State = Data.ConnectionState.Broken Then GetConnectionW()
                Try
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
                Catch ex1 As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionW.State = Data.ConnectionState.Closed Or m_ConnectionW.State = Data.ConnectionState.Broken Then GetConnectionW()
                    Try
                        m_recSelectW.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
                    Catch ex2 As Exception
                        If p_shoShowError = 1 Then
                            MsgBox("DranoRen - " + Me.Name + " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " + vbCrLf + "    strSQL = " & strSQL + "       Please contact support at support@syncdesk.example.", vbCritical)
                        End If
                        Exit Sub
                    End Try
                End Try
            End Try
            shoRecs = m_recSelectW.Rows.Count
            Dim arrTableNames(shoRecs) As String
            If shoRecs > 0 Then
                For lngX = 0 To shoRecs - 1
                    arrTableNames(lngX + 1) = Trim(m_recSelectW.Rows(lngX).Item("TableName").ToString)
                Next
            End If
            For lngY = 0 To m_recSelectA.Rows.Count - 1
                p_dteSyncOther = Now
                Application.DoEvents()
                m_strOnlineID = Trim(m_recSelectA.Rows(lngY).Item("OnlineID").ToString)

                strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
                strSQL = strSQL & " WHERE Tagged <> '" & m_strSyncID & "'"
                strSQL = strSQL & " AND Tagged > ''"
                strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                ' READ RECORD
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
                m_strSQL = strSQL
                m_strWhichRead = "Check"
                ReadSyncFrom()
                If m_recSelectCheck.Rows.Count > 0 Then
                    ' UPDATE ALL RECORDS SET Tagged = '' WHERE Tagged = m_strSyncID AND WhoFor = p_strCompanyID AND OnlineID = m_strOnlineID
                    strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                    strSQL = strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
                    strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                    ' WRITE RECORD
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
                    m_strSQL = strSQL
                    WriteSyncFrom()
                End If

                If m_recSelectCheck.Rows.Count = 0 Then
                    ' CHANGE FOR BACK SYNC IS TIME ORDERED, NOT AUTO NUMBERED
                    ' 1. ADD GOT B UP 0824
                    ' 2. GET B UP 0808
                    ' 3. CHANGE SO UPDATE B THE ORDER WAS 011024, TODAY 0808, THEN UPDATE WITH THE GOT 011024 RECD NEXT TIME

                    Select Case m_strOnlineID
                        Case p_strOnlineID(1)
                            shoGeeks = 1
                        Case p_strOnlineID(2)
                            shoGeeks = 2
                        Case p_strOnlineID(3)
                            shoGeeks = 3
                        Case p_strOnlineID(4)
                            shoGeeks = 4
                        Case p_strOnlineID(5)
                            shoGeeks = 5
                    End Select


                    tmeTime = Now
                    Application.DoEvents()
                    m_strRecord = "Record " + Trim(CStr(lngY + 1)) + "  of  " + Trim(CStr(m_recSelectA.Rows.Count))
                    If m_shoWhichOnline = 6 Then
                        p_strRecordStatusDown = ""
                        p_strRecordStatusUp = m_strRecord
                    Else
                        p_strRecordStatusDown = m_strRecord
                        p_strRecordStatusUp = ""
                    End If
                    For lngZ = 1 To shoRecs
                        p_dteSyncOther = Now
                        Application.DoEvents()
                        For shoType = 1 To 2
                            If shoType = 1 Then
                                strSQL = "SELECT RP" & arrTableNames(lngZ) & ".* FROM RP" & arrTableNames(lngZ) & ";"
                            Else
                                strSQL = "SELECT RP" & arrTableNames(lngZ) & "1.* FROM RP" & arrTableNames(lngZ) & "1;"
                            End If
                            Try
                                shoFailed = 0
                                If m_ConnectionW.State = Data.ConnectionState.Closed Or m_ConnectionW.State = Data.ConnectionState.Broken Then
                                    GetConnectionW()
                                End If

                                m_daDataAdapterW = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionW)
                                m_recSelectW.Clear()
                                If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
                            Catch ex As Exception
                                ' Only a few tables have a second list (RP...1), so its failure on an
                                ' open connection just skips it. Any other failure ends the pass before
                                ' the sync markers are deleted, so the rows are sent on a later pass.
                                If shoType = 1 Or m_ConnectionW.State <> Data.ConnectionState.Open Then Exit Sub
                                shoFailed = 1
                            End Try
                            If shoFailed = 0 Then
                                If shoType = 2 Then Thread.Sleep(p_shoTimer)
                                shoFields = m_recSelectW.Rows.Count
                                If m_recSelectW.Rows.Count > 0 Then
                                    For lngX = 0 To m_recSelectW.Rows.Count - 1
                                        arrFields(lngX + 1) = Trim(m_recSelectW.Rows(lngX).Item("FieldName").ToString)
                                        arrTypes(lngX + 1) = Trim(m_recSelectW.Rows(lngX).Item("FieldType").ToString)
                                    Next
                                End If
                                strSQL = "SELECT " & arrTableNames(lngZ) & ".* FROM " & arrTableNames(lngZ)
                                strSQL = strSQL & " WHERE OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                                ' READ RECORD
                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
                                m_strSQL = strSQL
                                m_strWhichRead = "Single"
                                ReadSyncFrom()
                                If m_recSelectSingle.Rows.Count > 0 Then
                                    For lngX = 1 To shoFields
                                        arrValues(lngX) = Trim(m_recSelectSingle.Rows(0).Item(arrFields(lngX)).ToString)
                                        If UCase(arrFields(lngX)) = "WHOOPENED" Then arrValues(lngX) = ""
                                        If arrTypes(lngX) = "bit" Then
                                            If UCase(arrValues(lngX)) <> "TRUE" Then arrValues(lngX) = "False"
                                        End If
                                        If arrTypes(lngX) = "money" Or arrTypes(lngX) = "numeric" Then
                                            If arrValues(lngX) = "" Then arrValues(lngX) = "0"
                                            If Not IsNumeric(arrValues(lngX)) Then arrValues(lngX) = "0"
                                        End If
                                    Next
                                    ' ENCONDE SINGLE APOSTROPHE INTO DOUBLE SINGLE APOSTROPHS
                                    For lngX = 1 To shoFields
                                        If arrTypes(lngX) <> "numeric" And arrTypes(lngX) <> "bit" And arrTypes(lngX) <> "money" And arrTypes(lngX) <> "datetime" Then
                                            strC = arrValues(lngX)
                                            If InStr(strC, "'") > 0 Then
                                                strTotal = ""
                                                For lngB = 1 To Len(strC)
                                                    strChar = Mid(strC, lngB, 1)
                                                    If strChar = "'" Then strTotal = strTotal & "'"
                                                    strTotal = strTotal & strChar
                                                Next
                                                arrValues(lngX) = strTotal
                                            End If
                                        End If
                                    Next

                                    If shoType = 1 Then
                                        strSQL = "SELECT OnlineID FROM " & arrTableNames(lngZ)
                                        strSQL = strSQL & " WHERE OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"

                                        ' READ RECORD
                                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
                                        m_strSQL = strSQL
                                        m_strWhichRead = "X"
                                        ReadSyncTo()
                                        If m_recSelectX.Rows.Count = 0 Then

                                            strSQL = "INSERT INTO " & arrTableNames(lngZ) & " ("
                                            strSQL = strSQL & "OnlineID"
                                            strSQL = strSQL & ") VALUES ("
                                            strSQL = strSQL & "'" & Replace(m_strOnlineID, "'", "''") & "'"
                                            strSQL = strSQL & ");"
                                            ' WRITE RECORD
                                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
                                            m_strSQL = strSQL
                                            WriteSyncTo()
                                        End If
                                    End If

                                    strSQL = "UPDATE " & arrTableNames(lngZ) & " SET "
                                    shoT = 0
                                    If arrTypes(1) = "numeric" Or arrTypes(1) = "bit" Or arrTypes(1) = "money" Then
                                        strSQL = strSQL & arrFields(1) & " = " & arrValues(1)
                                        shoT = 1
                                    End If
                                    If arrTypes(1) = "datetime" Then
                                        If IsDate(arrValues(1)) = False Then
                                            strSQL = strSQL & arrFields(1) & " = NULL"
                                        Else
                                            strSQL = strSQL & arrFields(1) & " = '" & CDate(arrValues(1)).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
                                        End If
                                        shoT = 1
                                    End If
                                    If shoT = 0 Then strSQL = strSQL & arrFields(1) & " = '" & arrValues(1) & "'"
                                    For lngX = 2 To shoFields
                                        p_dteSyncOther = Now
                                        Application.DoEvents()
                                        shoT = 0
                                        If arrTypes(lngX) = "numeric" Or arrTypes(lngX) = "bit" Or arrTypes(lngX) = "money" Then
                                            strSQL = strSQL & ", " & arrFields(lngX) & " = " & arrValues(lngX)
                                            shoT = 1
                                        End If
                                        If arrTypes(lngX) = "datetime" Then
                                            If IsDate(arrValues(lngX)) = False Then
                                                strSQL = strSQL & ", " & arrFields(lngX) & " = NULL"
                                            Else
                                                strSQL = strSQL & ", " & arrFields(lngX) & " = '" & CDate(arrValues(lngX)).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
                                            End If
                                            shoT = 1
                                        End If
                                        If shoT = 0 Then strSQL = strSQL & ", " & arrFields(lngX) & " = '" & arrValues(lngX) & "'"
                                    Next
                                    strSQL = strSQL & " WHERE OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                                    ' WRITE RECORD
                                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
                                    m_strSQL = strSQL
                                    WriteSyncTo()
                                    If m_shoWhichOnline = 6 Then
                                        strSQL = "DELETE FROM " & m_strWhichSync
                                        strSQL = strSQL & " WHERE OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "'"
                                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                                        ' WRITE RECORD
                                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
                                        m_strSQL = strSQL
                                        WriteSyncTo()
                                        For shoY = 1 To p_shoOnlineUsers(shoGeeks)
                                            If p_strOnlineUsers(shoGeeks, shoY) <> p_strCompanyID Then
                                                strSQL = "INSERT INTO " & m_strWhichSync & " ("
                                                strSQL = strSQL & "OnlineID, WhoFor"
                                                strSQL = strSQL & ") VALUES ("
                                                strSQL = strSQL & "'" & Replace(m_strOnlineID, "'", "''") & "'"
                                                strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(shoGeeks, shoY), "'", "''") & "'"
                                                strSQL = strSQL & ");"
                                                ' WRITE RECORD
                                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
                                                m_strSQL = strSQL
                                                WriteSyncTo()
                                            End If
                                        Next
                                    End If
                                End If
                            End If
                        Next
                    Next
                End If
            Next
            ' N.B.  THEY HAVE TO BE DELETED OR EVERY SYNC TIME EVERYTHING IS RESENT FOR EVERY RECORD IN SYNCSERVERSP SO SERVER JUST LIKE ON THERE
            strSQL = "DELETE FROM " & m_strWhichSync & " WHERE Tagged = '" & m_strSyncID & "'"
            If m_shoWhichOnline = 6 Then
                strSQL = strSQL & ";"
            Else
                strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
            End If
            ' WRITE RECORD
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber().ToString
            m_strSQL = strSQL
            WriteSyncFrom()
        End If
    End Sub

End Class
