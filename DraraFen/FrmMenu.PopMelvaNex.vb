' Prepares a set of shared database tables for a separate MelvaNex executable, starts that
' executable and hides the menu form. The online names are copied with their apostrophes doubled,
' and the SendHome flag in FromApps is cleared with up to three tries; if all three fail, the
' method stops. Then one UPDATE writes every setting to ToApps, and three UPDATEs write the
' per-slot permission arrays to ToFromAppsPermissions1 to 3. The SQL and the current source line
' go into m_strSQL and m_strErrorLine just before each WriteDataW call. The company ID picks which
' executable path is started, and after the start TimerHold is armed and the form is hidden rather
' than closed.
Imports System.Runtime.CompilerServices
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.Office.Interop.Word
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Net.Mail
Imports IWshRuntimeLibrary

Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands settings, online names and every user's permission flags to MelvaNex through shared
    ''' tables, starts it and hides the menu. All tables are written before Process.Start, so the
    ''' program finds them filled when it starts.
    ''' </summary>
    Private Sub PopMelvaNex()
        ' Holds each SQL statement in turn: the FromApps reset first, then the ToApps update, then
        ' the three permission updates.
        Dim strSQL As String
        Dim lngI As Long
        Dim lngX As Long
        ' Declared with upper bound 5, so it has slots 0 to 5. Only slots 1 to 5 are filled and
        ' used, each holding an escaped copy of the matching online name.
        Dim strTemp(5) As String
        Dim strLine As String
        Dim strLine1 As String
        Dim strTempChar As String
        ' Set to 1 when the test-company branch has handled the launch, so the normal launch block
        ' below is skipped.
        Dim sho1 As Short

        ' Double any apostrophes in the online names
        For lngX = 1 To 5
            ' p_strOnlineName must have slots 1 to 5. Slot 0 is never read here.
            strTemp(lngX) = p_strOnlineName(lngX)
            ' In VB a Nothing string compares equal to "", so a name that is empty or Nothing is
            ' skipped. It then adds an empty literal '' to the ToApps statement.
            If strTemp(lngX) > "" Then
                strLine = strTemp(lngX)
                ' The character-by-character rebuild runs only when an apostrophe is present.
                ' Names without one are used exactly as copied.
                If InStr(strLine, "'") > 0 Then
                    strLine1 = ""
                    For lngI = 1 To Len(strLine)
                        strTempChar = Mid(strLine, lngI, 1)
                        ' A single quote is written twice so it stays inside the SQL literal. For
                        ' example, O'Neil is built as O, then '' , then Neil, giving O''Neil.
                        If strTempChar = "'" Then strLine1 = strLine1 & "'"
                        strLine1 = strLine1 & strTempChar
                    Next lngI
                    strTemp(lngX) = strLine1
                End If
            End If
        Next lngX

        ' Reset the sendhomes
        strSQL = "UPDATE FromApps SET SendHome = '0';"
        ' GetConnectionW is called only when the write connection is Closed or Broken, so an open
        ' connection is reused. The same check is repeated before each retry.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_commandW.CommandText = strSQL
        ' Up to three attempts in total. Before the second and third, the UI thread sleeps
        ' p_shoTimer * 2 milliseconds. With p_shoTimer = 500 that is 1000 ms each time, so about 2
        ' seconds of waiting in the worst case before Error #1 appears.
        Try
            ' With no WHERE clause, SendHome is set to '0' on every row of FromApps.
            m_commandW.ExecuteNonQuery()
        Catch ex As Exception
            ' Yield execution of the current thread.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            ' Yield execution of the current thread and start it again
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            ' The command text is set again before each retry, so the retry runs the same reset
            ' statement even if the command object was touched during reconnection.
            m_commandW.CommandText = strSQL
            Try
                m_commandW.ExecuteNonQuery()
            Catch ex2 As Exception
                ' Yield execution of the current thread.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                ' Yield execution of the current thread and start it again
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_commandW.CommandText = strSQL
                Try
                    m_commandW.ExecuteNonQuery()
                Catch ex3 As Exception
                    ' After the third failure the method ends here. Nothing is written to ToApps
                    ' or the permission tables, MelvaNex is not started, and the menu stays visible.
                    MsgBox("Error #1 : There was a problem loading the screen that you requested. Contact support at 555-010-0199.")
                    Exit Sub
                End Try
            End Try
        End Try

        ' Write it to ToApps
        strSQL = "UPDATE ToApps SET"
        ' Trim on a numeric value returns its text form, so a value of 5 is written as the quoted
        ' literal '5'. The same holds for the other numeric settings in this statement.
        strSQL = strSQL & " pw_shoBrisanixTest = '" & Trim(p_shoBrisanixTest) & "'"
        strSQL = strSQL & ", pw_shoNameLengthMain = '" & Trim(p_shoNameLengthMain) & "'"
        strSQL = strSQL & ", pw_shoDataBase = '" & Trim(p_shoDataBase) & "'"
        strSQL = strSQL & ", pw_shoTimer = '" & Trim(p_shoTimer) & "'"
        strSQL = strSQL & ", pw_dblHeightPer = '" & Trim(p_dblHeightPer) & "'"
        strSQL = strSQL & ", pw_dblWidthPer = '" & Trim(p_dblWidthPer) & "'"
        strSQL = strSQL & ", pw_shoMaster = '" & Trim(p_shoMaster) & "'"
        strSQL = strSQL & ", pw_strBrisanixID = '" & p_strBrisanixID & "'"
        strSQL = strSQL & ", pw_strHankID = '" & p_strHankID & "'"
        strSQL = strSQL & ", pw_strConnectionString = '" & p_strConnectionString & "'"
        ' Replace doubles apostrophes in these path and text values, just as the loop above does
        ' for online names. A value such as C:\Bob's Files therefore stays one literal.
        strSQL = strSQL & ", pw_strPathPath = '" & Replace(p_strPathPath, "'", "''") & "'"
        strSQL = strSQL & ", pw_strMainPassword = '" & Replace(p_strMainPassword, "'", "''") & "'"
        strSQL = strSQL & ", pw_strInitialDirectoryLetters = '" & Replace(p_strInitialDirectoryLetters, "'", "''") & "'"
        strSQL = strSQL & ", pw_strDraraFenPath = '" & Replace(p_strDraraFenPath, "'", "''") & "'"
        ' p_strOnlinePathDB is read at slots 1 to 5, p_strOnlineID at slots 1 to 6, and
        ' p_strUserID at slots 1 to 5. Each array must be at least that large, or this line throws
        ' before anything is written to ToApps.
        strSQL = strSQL & ", pw_strOnlinePathDB1 = '" & Replace(p_strOnlinePathDB(1), "'", "''") & "'"
        strSQL = strSQL & ", pw_strOnlinePathDB2 = '" & Replace(p_strOnlinePathDB(2), "'", "''") & "'"
        strSQL = strSQL & ", pw_strOnlinePathDB3 = '" & Replace(p_strOnlinePathDB(3), "'", "''") & "'"
        strSQL = strSQL & ", pw_strOnlinePathDB4 = '" & Replace(p_strOnlinePathDB(4), "'", "''") & "'"
        strSQL = strSQL & ", pw_strOnlinePathDB5 = '" & Replace(p_strOnlinePathDB(5), "'", "''") & "'"
        strSQL = strSQL & ", pw_strOnlinePath4 = '" & Replace(p_strOnlinePath4, "'", "''") & "'"
        strSQL = strSQL & ", pw_strOnlinePathMD = '" & Replace(p_strOnlinePathMD, "'", "''") & "'"
        strSQL = strSQL & ", pw_strCompanyID = '" & p_strCompanyID & "'"
        strSQL = strSQL & ", pw_strOnlineID1s = '" & p_strOnlineID(1) & "'"
        strSQL = strSQL & ", pw_strOnlineID2s = '" & p_strOnlineID(2) & "'"
        strSQL = strSQL & ", pw_strOnlineID3s = '" & p_strOnlineID(3) & "'"
        strSQL = strSQL & ", pw_strOnlineID4s = '" & p_strOnlineID(4) & "'"
        strSQL = strSQL & ", pw_strOnlineID5s = '" & p_strOnlineID(5) & "'"
        strSQL = strSQL & ", pw_strOnlineID6s = '" & p_strOnlineID(6) & "'"
        strSQL = strSQL & ", pw_strUserID1s = '" & p_strUserID(1) & "'"
        strSQL = strSQL & ", pw_strUserID2s = '" & p_strUserID(2) & "'"
        strSQL = strSQL & ", pw_strUserID3s = '" & p_strUserID(3) & "'"
        strSQL = strSQL & ", pw_strUserID4s = '" & p_strUserID(4) & "'"
        strSQL = strSQL & ", pw_strUserID5s = '" & p_strUserID(5) & "'"
        ' These use the escaped copies from strTemp, not p_strOnlineName directly.
        strSQL = strSQL & ", pw_strOnlineName1 = '" & strTemp(1) & "'"
        strSQL = strSQL & ", pw_strOnlineName2 = '" & strTemp(2) & "'"
        strSQL = strSQL & ", pw_strOnlineName3 = '" & strTemp(3) & "'"
        strSQL = strSQL & ", pw_strOnlineName4 = '" & strTemp(4) & "'"
        strSQL = strSQL & ", pw_strOnlineName5 = '" & strTemp(5) & "'"
        strSQL = strSQL & ", WhichScreen = '" & m_strWhichScreen & "'"
        strSQL = strSQL & ", pw_strLastList = '" & Replace(p_strLastList, "'", "''") & "'"
        strSQL = strSQL & ", pw_strComputerNumber = '" & p_strComputerNumber & "'"
        strSQL = strSQL & ", pw_strOnlinePath5 = '" & Replace(p_strOnlinePath5, "'", "''") & "'"
        ' The statement has no WHERE clause, so every row in ToApps receives these values.
        strSQL = strSQL & ";"

        ' Records the line number of this statement in the source file, next to the SQL it belongs
        ' to. StackFrame(True) asks for file information. Without debug symbols, GetFileLineNumber
        ' returns 0.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        ' m_shoNoShowSQL is 1 only for the ToApps write and is put back to 0 right after. All
        ' three permission writes run with it at 0.
        m_shoNoShowSQL = 1
        WriteDataW()
        m_shoNoShowSQL = 0

        ' The first column is written without a leading comma. Each loop below then adds ", column
        ' = 'value'", so the list stays valid SQL whichever loop comes last.
        strSQL = "UPDATE ToFromAppsPermissions1 SET"
        ' Each permission array is read at slots 1 to 5, one value per user slot, and the slot
        ' number becomes part of the column name.
        strSQL = strSQL & " pw_shoAdminGen1s = '" & Trim(p_shoAdminGen(1)) & "'"
        ' Starts at 2 because slot 1 was written on the line above without a comma.
        For lngX = 2 To 5
            ' Trim(lngX) turns the Long into its digits. For lngX = 3 this produces ",
            ' pw_shoAdminGen3s = '<value>'".
            strSQL = strSQL & ", pw_shoAdminGen" & Trim(lngX) & "s = '" & Trim(p_shoAdminGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoCourtGen" & Trim(lngX) & "s = '" & Trim(p_shoCourtGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoCourtAdd" & Trim(lngX) & "s = '" & Trim(p_shoCourtAdd(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoCourtDelete" & Trim(lngX) & "s = '" & Trim(p_shoCourtDelete(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoCourtEdit" & Trim(lngX) & "s = '" & Trim(p_shoCourtEdit(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoFindGen" & Trim(lngX) & "s = '" & Trim(p_shoFindGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoFindSelect" & Trim(lngX) & "s = '" & Trim(p_shoFindSelect(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoGarnisheesGen" & Trim(lngX) & "s = '" & Trim(p_shoGarnisheesGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoGarnisheesAdd" & Trim(lngX) & "s = '" & Trim(p_shoGarnisheesAdd(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoGarnisheesDelete" & Trim(lngX) & "s = '" & Trim(p_shoGarnisheesDelete(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoGarnisheesEdit" & Trim(lngX) & "s = '" & Trim(p_shoGarnisheesEdit(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoImportGen" & Trim(lngX) & "s = '" & Trim(p_shoImportGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoLicensingGen" & Trim(lngX) & "s = '" & Trim(p_shoLicensingGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoMaintenanceGen" & Trim(lngX) & "s = '" & Trim(p_shoMaintenanceGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoMaintenanceSelect" & Trim(lngX) & "s = '" & Trim(p_shoMaintenanceSelect(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoSearchesGen" & Trim(lngX) & "s = '" & Trim(p_shoSearchesGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoSearchesSelect" & Trim(lngX) & "s = '" & Trim(p_shoSearchesSelect(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoOtherAddressesGen" & Trim(lngX) & "s = '" & Trim(p_shoOtherAddressesGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoOtherAddressesAdd" & Trim(lngX) & "s = '" & Trim(p_shoOtherAddressesAdd(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoOtherAddressesDelete" & Trim(lngX) & "s = '" & Trim(p_shoOtherAddressesDelete(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoOtherAddressesEdit" & Trim(lngX) & "s = '" & Trim(p_shoOtherAddressesEdit(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoOwedCreditorGen" & Trim(lngX) & "s = '" & Trim(p_shoOwedCreditorGen(lngX)) & "'"
        Next lngX
        ' Every permission table's update ends by setting ToFrom to 'ToTo'. Like ToApps, it has no
        ' WHERE clause, so all rows are updated.
        strSQL = strSQL & ", ToFrom = 'ToTo';"
        ' m_strErrorLine is taken again here, so it points at this statement rather than the
        ' ToApps write.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        ' Same pattern as ToFromAppsPermissions1: the first column has no comma, the rest come
        ' from loops over slots 1 to 5.
        strSQL = "UPDATE ToFromAppsPermissions2 SET"
        strSQL = strSQL & " pw_shoAccChangeStatus1s = '" & Trim(p_shoAccChangeStatus(1)) & "'"
        For lngX = 2 To 5
            strSQL = strSQL & ", pw_shoAccChangeStatus" & Trim(lngX) & "s = '" & Trim(p_shoAccChangeStatus(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccChangeAssign" & Trim(lngX) & "s = '" & Trim(p_shoAccChangeAssign(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccChangeJCPay" & Trim(lngX) & "s = '" & Trim(p_shoAccChangeJCPay(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccChangeJCPer" & Trim(lngX) & "s = '" & Trim(p_shoAccChangeJCPer(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccChangeJDPay" & Trim(lngX) & "s = '" & Trim(p_shoAccChangeJDPay(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccDeleteAcc" & Trim(lngX) & "s = '" & Trim(p_shoAccDeleteAcc(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccDeleteDocs" & Trim(lngX) & "s = '" & Trim(p_shoAccDeleteDocs(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccEditNotes" & Trim(lngX) & "s = '" & Trim(p_shoAccEditNotes(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccViewAllPay" & Trim(lngX) & "s = '" & Trim(p_shoAccViewAllPay(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccRemoveJD" & Trim(lngX) & "s = '" & Trim(p_shoAccRemoveJD(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccRestoreRecords" & Trim(lngX) & "s = '" & Trim(p_shoAccRestoreRecords(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccViewJCInfo" & Trim(lngX) & "s = '" & Trim(p_shoAccViewJCInfo(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccViewJCPay" & Trim(lngX) & "s = '" & Trim(p_shoAccViewJCPay(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccViewJDPay" & Trim(lngX) & "s = '" & Trim(p_shoAccViewJDPay(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoAccViewRestDocs" & Trim(lngX) & "s = '" & Trim(p_shoAccViewRestDocs(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoPrefGen" & Trim(lngX) & "s = '" & Trim(p_shoPrefGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoPrefUsers" & Trim(lngX) & "s = '" & Trim(p_shoPrefUsers(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoMenuAddAcc" & Trim(lngX) & "s = '" & Trim(p_shoMenuAddAcc(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoMenuFind" & Trim(lngX) & "s = '" & Trim(p_shoMenuFind(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoMenuSeeAll" & Trim(lngX) & "s = '" & Trim(p_shoMenuSeeAll(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoPhoneDialerGen" & Trim(lngX) & "s = '" & Trim(p_shoPhoneDialerGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoPhoneDialerSelect" & Trim(lngX) & "s = '" & Trim(p_shoPhoneDialerSelect(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoQuickCollectGen" & Trim(lngX) & "s = '" & Trim(p_shoQuickCollectGen(lngX)) & "'"
        Next lngX
        strSQL = strSQL & ", ToFrom = 'ToTo';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        ' Third permission table, built the same way. A column name added here must exist in
        ' ToFromAppsPermissions3, or this write fails.
        strSQL = "UPDATE ToFromAppsPermissions3 SET"
        strSQL = strSQL & " pw_shoOwedCreditorShowNotice1s = '" & Trim(p_shoOwedCreditorShowNotice(1)) & "'"
        For lngX = 2 To 5
            strSQL = strSQL & ", pw_shoOwedCreditorShowNotice" & Trim(lngX) & "s = '" & Trim(p_shoOwedCreditorShowNotice(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoGen" & Trim(lngX) & "s = '" & Trim(p_shoToDoGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoSelect" & Trim(lngX) & "s = '" & Trim(p_shoToDoSelect(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoContractsOut" & Trim(lngX) & "s = '" & Trim(p_shoToDoContractsOut(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoExpiringAgree" & Trim(lngX) & "s = '" & Trim(p_shoToDoExpiringAgree(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoExpiringSOL" & Trim(lngX) & "s = '" & Trim(p_shoToDoExpiringSOL(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoGarnishments" & Trim(lngX) & "s = '" & Trim(p_shoToDoGarnishments(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoLastDate" & Trim(lngX) & "s = '" & Trim(p_shoToDoLastDate(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoLatePayments" & Trim(lngX) & "s = '" & Trim(p_shoToDoLatePayments(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoExportSearchesGen" & Trim(lngX) & "s = '" & Trim(p_shoExportSearchesGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoPrintLetters" & Trim(lngX) & "s = '" & Trim(p_shoToDoPrintLetters(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoPossGarnishments" & Trim(lngX) & "s = '" & Trim(p_shoToDoPossGarnishments(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoQuickCollectSelect" & Trim(lngX) & "s = '" & Trim(p_shoQuickCollectSelect(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoStatsGen" & Trim(lngX) & "s = '" & Trim(p_shoStatsGen(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoVerifyLetters" & Trim(lngX) & "s = '" & Trim(p_shoToDoVerifyLetters(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoReviewsFuture" & Trim(lngX) & "s = '" & Trim(p_shoToDoReviewsFuture(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoToDoReviews" & Trim(lngX) & "s = '" & Trim(p_shoToDoReviews(lngX)) & "'"
        Next lngX
        For lngX = 1 To 5
            strSQL = strSQL & ", pw_shoUseLO" & Trim(lngX) & "s = '" & Trim(p_shoUseLO(lngX)) & "'"
        Next lngX
        strSQL = strSQL & ", ToFrom = 'ToTo';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        ' Cleared before the company check so the normal launch block runs unless the test branch
        ' sets it.
        sho1 = 0
        ' A company ID equal to either test ID takes this branch and skips the normal launch block
        ' entirely.
        If p_strCompanyID = p_strBrisanixTestIDHank Or p_strCompanyID = p_strBrisanixTestIDBrisanix Then
            Try
                ' m_shoWhereToGo is set to 1 before the start and put back to 0 only if
                ' Process.Start throws. A failed start here shows a message but does not exit, so
                ' the menu is still hidden below.
                m_shoWhereToGo = 1
                Process.Start("E:\Dropbox (Personal)\VB Projects\MelvaNex\MelvaNex\bin\Debug\MelvaNex.exe")
            Catch ex As Exception
                MsgBox("There was an error starting MelvaNex.exe. Please contact customer support!", vbInformation)
                m_shoWhereToGo = 0
            End Try
            ' Set to 1 whether or not the start succeeded, so the other launch paths are never
            ' tried for a test company.
            sho1 = 1
        End If

        If sho1 = 0 Then
            ' Other companies use the installed path when p_shoBrisanixTest is 0, and the debug
            ' build path for any other value.
            If p_strCompanyID <> p_strBrisanixID Then
                Try
                    ' p_shoBrisanixTest chooses between the installed path (value 0) and the debug
                    ' build path (any other value).
                    If p_shoBrisanixTest = 0 Then
                        Process.Start("C:\DraraFen\Application\Application Files\MelvaNex_1_0_0_0\MelvaNex.exe")
                    Else
                        Process.Start("C:\VB Projects\MelvaNex\MelvaNex\bin\Debug\MelvaNex.exe")
                    End If
                Catch ex As Exception
                    MsgBox("Error #3 : There was an error starting MelvaNex.exe. Please contact customer support at 555-010-0199!", vbInformation)
                    ' Leaving here skips the lines below: TimerHold stays off, the flags are not
                    ' reset and the menu stays on screen. The shared tables have already been
                    ' written by this point.
                    Exit Sub
                End Try
            End If
            ' For p_strBrisanixID, a failed start only shows a message, and the menu is still
            ' hidden afterwards.
            If p_strCompanyID = p_strBrisanixID Then
                Try
                    Process.Start("C:\VB Projects\MelvaNex\MelvaNex\bin\Debug\MelvaNex.exe")
                Catch ex As Exception
                    MsgBox("There was an error starting MelvaNex.exe")
                End Try
            End If
        End If

        ' Reached after every start attempt, except a failed start on the Error #3 path.
        m_shoStillHere = 0
        ' m_shoStillHere is cleared just before TimerHold is enabled, so the timer's first tick
        ' sees it at 0.
        TimerHold.Enabled = True
        p_shoDontCloseMain = 0

        ' Hide keeps the form and its components alive, so TimerHold keeps ticking while the menu
        ' is not visible. Close would dispose the form.
        Me.Hide()
    End Sub

End Class
