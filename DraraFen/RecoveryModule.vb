' Adds three startup helpers to the login form and declares the program-wide globals they and
' other forms share. NewIDNumber builds a UTC-timestamp ID, appends the computer number, and
' leaves the result in m_strNewIDNumber. CheckInternet4 pings up to three hosts and sets
' p_shoHasInternet4, closing the form when none answer. RemoveNeedDelete reads the table list from
' RPTablesLocal and, for each table, hands a delete statement to WriteMain through m_strSQL. The
' module's arrays keep per-user permission flags by user slot, and its connection strings are
' assembled once, when the module initializes.
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Word = Microsoft.Office.Interop.Word
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    '*********************************************************************
    '*
    '*      Description:  New ID Number for DraraFenW.mdb
    '*        Called by: CreateNewUserW
    '*
    '********************************************************************
    Private Sub NewIDNumber()
        ' The ID is built up character by character here and is only published to m_strNewIDNumber
        ' at the end.
        Dim strNewIDNumberTemp As String = ""
        Dim lngStringPosition As Long
        Dim strLetterOfString As String
        Dim dtmNow As Date
        Dim strTemp As String
        Dim strTempCheck As String

        dtmNow = Now
        ' UTC plus the invariant culture give a fixed 14-digit, second-resolution stamp that does
        ' not depend on the PC's time zone or regional settings.
        strTempCheck = dtmNow.ToUniversalTime.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        strTemp = Trim(strTempCheck)
        ' Example: 2 January 2003 4:05:06 PM UTC gives "20030102160506" before the computer
        ' number is appended.
        For lngStringPosition = 1 To Len(strTemp)
            strLetterOfString = Mid(strTemp, CInt(lngStringPosition), 1)
            ' The format string emits only digits, so this filter copies every character of the
            ' stamp.
            If strLetterOfString <> " " And strLetterOfString <> ":" And strLetterOfString <> "/" Then
                strNewIDNumberTemp = strNewIDNumberTemp & strLetterOfString
            End If
        Next
        ' The computer number keeps IDs from different machines created in the same second apart.
        m_strNewIDNumber = strNewIDNumberTemp & p_strComputerNumber
        ' Waiting just over one second moves the clock into a new second, so the next call cannot
        ' produce the same stamp on this computer; it also blocks the UI thread for that time.
        Threading.Thread.Sleep(1100)
    End Sub

    '*********************************************************************
    '*
    '*      Description:  Check for Internet4
    '*        Called by: SetupInitialData
    '*
    '********************************************************************
    Private Sub CheckInternet4()
        ' Index 0 of both arrays is never used; the loop runs over slots 1 to 3.
        Dim strSite(3) As String
        Dim i As Short
        Dim shoHas(3) As Short

        strSite(1) = "www.google.com"
        strSite(2) = "www.yahoo.com"
        strSite(3) = "www.vendorsite.example"

        ' Hosts are tried in order and the loop stops at the first one that answers.
        For i = 1 To 3
            Try
                ' Ping throws on failures such as unresolvable names; the Catch counts any
                ' exception the same as no reply.
                If My.Computer.Network.Ping(strSite(i)) Then
                    shoHas(i) = 1
                    ' Setting the counter to 3 makes Next step it to 4 and leave the loop, so
                    ' later hosts stay at their default of 0.
                    i = 3
                Else
                    shoHas(i) = 0
                End If
            Catch ex As Exception
                shoHas(i) = 0
            End Try
        Next
        ' Slot 1 is reused as the total; at most one host can be 1, so the sum is 0 or 1.
        shoHas(1) = shoHas(1) + shoHas(2) + shoHas(3)
        If shoHas(1) > 0 Then
            p_shoHasInternet4 = 1
        Else
            p_shoHasInternet4 = 0
            ' p_shoHasInternet4 is 0 when this message shows, and that flag is what later code can
            ' test.
            MsgBox("You were unable to connect to the DraraFen registration database. DraraFen will shut down!", MsgBoxStyle.Critical)
            ' Close returns normally, so control goes back to the caller after the message.
            Me.Close()
        End If
    End Sub

    '*********************************************************************
    '*
    '*      Description:  Remove all records that HasNeedDelete = True
    '*        Called by: SetupInitialData
    '*
    '********************************************************************
    Private Sub RemoveNeedDelete()
        Dim strSQL As String
        Dim strTableName As String
        Dim i As Short

        ' Each row returned names a table that holds rows flagged NeedDelete.
        strSQL = "SELECT TableName FROM RPTablesLocal WHERE HasNeedDelete = True;"
        ' The work-database connection is reopened if it is closed or broken, before the read
        ' runs.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strSQL = strSQL
        ' GetFileLineNumber reports the line of this statement when debug symbols are present and
        ' 0 without them; the number is kept in m_strErrorLine alongside the SQL.
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strWhichRead = "W"
        ReadDataW()
        ' The result of ReadDataW is read from m_recSelectW; with no rows, nothing is deleted.
        If m_recSelectW.Rows.Count > 0 Then
            ' CShort overflows and throws if the table list has more than 32768 rows.
            For i = 0 To CShort(m_recSelectW.Rows.Count - 1)
                m_shoStatusBar = m_shoStatusBar + 1S
                ' Wrapping makes the bar cycle instead of exceeding its limit; with m_shoBarMax =
                ' 10 the values run 9, 10, 0, 1.
                If m_shoStatusBar > m_shoBarMax Then
                    m_shoStatusBar = 0
                End If
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                ' DoEvents lets the bar and cursor repaint between deletes.
                Application.DoEvents()

                strTableName = Trim(m_recSelectW.Rows(i).Item("TableName").ToString)
                ' The table name comes straight from the RPTablesLocal row, so every listed table
                ' must have a NeedDelete column.
                strSQL = "DELETE FROM " & strTableName
                strSQL = strSQL & " WHERE NeedDelete = True;"
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
                m_strSQL = strSQL
                ' m_strSQL and m_strErrorLine must both be set before this call, which is why they
                ' are assigned just above it.
                WriteMain()
            Next
        End If
    End Sub
End Class

''' <summary>
''' Globals prefixed p_ are shared by every form; most of the per-user arrays below are declared
''' (5), which gives slots 0 to 5.
''' </summary>
Module RecoveryModule
    '*********************************************************************
    '*  Module Name: RecoveryModule
    '*
    '*  Description: All module global variables are defined here
    '*********************************************************************
    Public p_strVersion As String = "5/31/2020"

    'Test values
    Public p_shoBrisanixTest As Short = 0
    Public p_strBrisanixTestIDHank As String = "bnTest4A21A201510A20A5BM1QDW01P4PW"
    Public p_strBrisanixTestIDBrisanix As String = "B520405A19A20153A09A259CC12GPGSCNY"


    'This section for passwords
    Public p_strBrisanixID As String = "N52040182009102044AMG3SNC6CB92M9"
    Public p_strBelderixID As String = "B656221119201044124PM1TC128P8DFFQ"
    Public p_strDalvoVoID As String = "N9712374200981155AMCA1QDX02QAQX"
    Public p_strHankID As String = "J212086A28A20115A22A34X61QD70Q8NSK"
    Public p_strHankID1 As String = "H2120412A11A20178A37A1GZC12RP9EZB4"
    Public p_strFensabexID As String = "D2120411A22A20162A15A5HB1QDA0XRBHP"
    Public p_strRenrabexID As String = "v521015A22A20152A05A31KR1QDV0DT8F8"

    Public p_strBrisanixID1 As String = "B520405A18A201711A16A3WD1QD303Y0AK"
    Public p_strBrisanixID2 As String = "B520407A21A20172A06A43P01QDZ0HKMJC"



    Private strPassword1 As String = "YOUR_SQL_PASSWORD"
    Private strPassword3 As String = "YOUR_PASSWORD_3"
    Private strPassword4 As String = "YOUR_PASSWORD_4"

    'These variables are for initial setup
    Public p_strExpirationDate As String
    Public p_strStartDate As String
    Public p_strFromScreen As String
    Public p_strFindIDNumber As String
    Public p_strDraraFenPath As String
    Public p_strDraraFenPathH As String
    Public p_strCheckInternet4 As String = "www.google.com"
    Public p_shoHasInternet4 As Short = 1
    Public p_strInitialDirectoryMain As String
    Public p_strCompanyID As String
    Public p_shoWIPSelected As Short
    Public p_clrBackColorDefault As Color
    Public p_clrBackColorMove As Color
    Public p_clrFontColorDefault As Color
    Public p_strLastSearch As String
    Public p_shoSearchName As Short
    Public p_shoSearchType As Short
    Public p_shoSearchDebtor As Short
    Public p_shoIncludeSolicitations As Short
    Public p_shoLicenseWarningShowed As Short
    Public p_shoMaxAccounts As Short
    Public p_shoMaxUsers As Short
    Public p_lngAccountCount As Long
    Public p_shoNeedAccountCount As Short
    Public p_strLastToDo As String
    Public p_strLastCameFrom As String
    Public p_shoCameFromMain As Short
    Public p_strAccountType As String
    Public p_strAcceptedAgreement As String
    Public p_strDBUpdated As String
    Public p_shoUpdateAvailable As Short
    Public p_shoUpdateAccount As Short
    Public p_shoDoPreReq As Short
    Public p_shoDataBase As Short
    Public p_strAccountNumber As String
    Public p_shoAdminAdmin As String
    Public p_strAdminNumber As String
    Public p_shoIsNew As Short
    Public p_shoAdminChecked As Short
    Public p_shoPaidSearch As Short
    Public p_shoScoreFrom As Short
    Public p_shoGarnisheesFrom1 As Short
    Public p_shoMultipleLogs As Short
    Public p_shoSeeCreditorPercent As Short
    Public p_shoReLog As Short
    Public p_shoJustDownLoad As Short
    Public p_shoDeadManSwitch As Short
    Public p_shoDoUpdate As Short
    Public p_shoSkipShutDown As Short
    Public p_strComputerNumber As String
    ''' <summary>
    ''' Every Jet path below begins with this provider prefix, and the file path is appended
    ''' directly after Data Source=.
    ''' </summary>
    Public p_strConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source="
    Public p_shoNameLengthMain As Short = 16
    Public p_strPathPath As String = "C:\DraraFen\Path.mdb"
    Public p_strImportPath As String = "C:\DraraFen\XMLImport.mdb"
    ''' <summary>
    ''' The current and older password suffixes are kept side by side so they can be appended to a
    ''' path to form a complete connection string.
    ''' </summary>
    Public p_strMainPassword As String = ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
    Public p_strMainPasswordOld1 As String = ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
    Public p_strMainPasswordOld2 As String = ";Jet OLEDB:Database Password=YOUR_OLD_DB_PASSWORD;"
    Public p_strMainPasswordOld3 As String = ";Jet OLEDB:Database Password=YOUR_OLD_DB_PASSWORD;"
    Public p_strLocalOnlinePassword As String = "YOUR_LOCAL_DB_PASSWORD"
    ''' <summary>
    ''' The default age, in days, is 180.
    ''' </summary>
    Public p_shoDeleteDays As Short = 180
    Public p_strLastList As String = "main"
    Public p_strInitialDirectoryLetters As String = "C:"


    Public p_shoOpenfrmToDoList As Short
    Public p_shoOpenfrmWIP As Short
    Public p_shoOpenfrmMaintenance As Short
    Public p_shoOpenfrmCourtSheriff As Short
    Public p_shoOpenfrmGarnishees As Short
    Public p_shoDontCloseMain As Short
    Public p_shoFirstTime As Short = 0

    Public p_dblWhatHeight As Double
    Public p_dblWhatWidth As Double
    Public p_dblHeightPer As Double
    Public p_dblWidthPer As Double
    Public p_shoMaster As Short
    Public p_shoCloseOut As Short

    ''' <summary>
    ''' Indexed by the same user slot as p_strUserID, so a flag at slot n belongs to the user at
    ''' slot n.
    ''' </summary>
    Public p_shoShowNotice(5) As Short 'We keep track of all the users for selecting when they change users
    ''' <summary>
    ''' Declared (6), so this array has seven slots, one more than the other per-user arrays.
    ''' </summary>
    Public p_strOnlineID(6) As String 'These are the online ID's for all of the users
    Public p_strUserID(5) As String 'We keep track of all the users for selecting when they change users
    ''' <summary>
    ''' The first index is the user slot and the second, 0 to 3, is one see-type entry for that
    ''' user.
    ''' </summary>
    Public p_strSeeType(5, 3) As String 'XCL sets all the SeeTypes for the user
    ''' <summary>
    ''' The first index is the user slot and the second, 0 to 4, holds that user's to-do defaults.
    ''' </summary>
    Public p_shoToDoDefault(5, 4) As Short
    Public p_shoAdminGen(5) As Short
    Public p_shoCourtGen(5) As Short
    Public p_shoCourtAdd(5) As Short
    Public p_shoCourtDelete(5) As Short
    Public p_shoCourtEdit(5) As Short
    Public p_shoFindGen(5) As Short
    Public p_shoFindSelect(5) As Short
    Public p_shoGarnisheesGen(5) As Short
    Public p_shoGarnisheesAdd(5) As Short
    Public p_shoGarnisheesDelete(5) As Short
    Public p_shoGarnisheesEdit(5) As Short
    Public p_shoImportGen(5) As Short
    Public p_shoLicensingGen(5) As Short
    Public p_shoMaintenanceGen(5) As Short
    Public p_shoMaintenanceSelect(5) As Short
    Public p_shoSearchesGen(5) As Short
    Public p_shoSearchesSelect(5) As Short
    Public p_shoOtherAddressesGen(5) As Short
    Public p_shoOtherAddressesAdd(5) As Short
    Public p_shoOtherAddressesDelete(5) As Short
    Public p_shoOtherAddressesEdit(5) As Short

    Public p_shoOwedCreditorGen(5) As Short
    Public p_shoOwedCreditorShowNotice(5) As Short

    Public p_shoPhoneDialerGen(5) As Short
    Public p_shoPhoneDialerSelect(5) As Short
    Public p_shoQuickCollectGen(5) As Short
    Public p_shoQuickCollectSelect(5) As Short

    Public p_shoStatsGen(5) As Short

    Public p_shoToDoGen(5) As Short
    Public p_shoToDoSelect(5) As Short

    Public p_shoToDoContractsOut(5) As Short
    Public p_shoToDoExpiringAgree(5) As Short
    Public p_shoToDoExpiringSOL(5) As Short
    Public p_shoToDoGarnishments(5) As Short
    Public p_shoToDoLastDate(5) As Short
    Public p_shoToDoLatePayments(5) As Short
    Public p_shoToDoPossGarnishments(5) As Short
    Public p_shoToDoPrintLetters(5) As Short
    Public p_shoToDoReviews(5) As Short
    Public p_shoToDoReviewsFuture(5) As Short
    Public p_shoToDoVerifyLetters(5) As Short


    ' 1=Yes, Can Access  0=No, Cannot Access
    Public p_shoAccChangeStatus(5) As Short
    ''' <summary>
    ''' Flags in this group follow the 1 = can access, 0 = cannot rule stated above, per user slot.
    ''' </summary>
    Public p_shoAccChangeAssign(5) As Short
    Public p_shoAccChangeJCPay(5) As Short
    Public p_shoAccChangeJCPer(5) As Short
    Public p_shoAccChangeJDPay(5) As Short
    Public p_shoAccDeleteAcc(5) As Short
    Public p_shoAccDeleteDocs(5) As Short
    Public p_shoAccEditNotes(5) As Short
    Public p_shoAccViewAllPay(5) As Short
    Public p_shoAccRemoveJD(5) As Short
    Public p_shoAccRestoreRecords(5) As Short
    Public p_shoAccViewJCInfo(5) As Short
    Public p_shoAccViewJCPay(5) As Short
    Public p_shoAccViewJDPay(5) As Short
    Public p_shoAccViewRestDocs(5) As Short


    Public p_shoPrefGen(5) As Short
    Public p_shoPrefUsers(5) As Short
    Public p_shoMenuAddAcc(5) As Short
    Public p_shoMenuFind(5) As Short
    Public p_shoMenuSeeAll(5) As Short

    'Export Searches
    Public p_shoExportSearchesGen(5) As Short

    ''' <summary>
    ''' Module fields initialize in textual order, so p_strConnectionString and
    ''' p_strLocalOnlinePassword must stay declared above this line or they would be Nothing when it
    ''' is built.
    ''' </summary>
    Public p_strOnlinePath4 As String = p_strConnectionString & "C:\DraraFen\Application\Application Files\RPDB\rpssystem.mdb;Jet OLEDB:Database Password=" & p_strLocalOnlinePassword & ";"
    Public p_strOnlinePath5 As String = p_strConnectionString & "C:\DraraFen\XMLImport.mdb"

    Public p_strOnlinePath6 As String = p_strConnectionString & "C:\PowerDialer\Database\Contact1.mdb"
    Public p_strOnlinePath7 As String = p_strConnectionString & "C:\DraraFen\Contact1.mdb"
    Public p_strOnlinePath7A As String = p_strConnectionString & "C:\DraraFen\Contact2.mdb"
    Public p_strOnlinePathM As String = p_strConnectionString & "C:\DraraFen\DraraFenM.mdb;Jet OLEDB:Database Password=YOUR_WORK_DB_PASSWORD;"
    Public p_strOnlinePathW As String = p_strConnectionString & "C:\DraraFen\DraraFenW.mdb;Jet OLEDB:Database Password=YOUR_WORK_DB_PASSWORD;"
    Public p_strOnlinePathZ As String = p_strConnectionString & "C:\DraraFen\zipcodes.mdb"
    ''' <summary>
    ''' This one uses the SQL Server OLE DB provider instead of Jet; the same ordering rule applies
    ''' to strPassword1.
    ''' </summary>
    Public p_strOnlinePathMD As String = "Provider=sqloledb; Data Source=dbserver.example; Initial Catalog=appdata; User ID=appuser; Password=" & strPassword1 & ";"
    ''' <summary>
    ''' These ten-plus-one slot path arrays start empty and are filled at run time.
    ''' </summary>
    Public p_strOnlinePathDB(10) As String
    Public p_strOnlinePathH(10) As String
    Public p_strLastCompanyID As String


    Public p_strOnlineName(5) As String
    ''' <summary>
    ''' Up to 51 online users can be held per company slot, indexed by company slot and then by
    ''' user.
    ''' </summary>
    Public p_strOnlineUsers(5, 50) As String
    ''' <summary>
    ''' The second index lines up with p_shoDebtPool, which has one entry for each of its 51
    ''' columns.
    ''' </summary>
    Public p_strDebtPool(10, 50) As String
    Public p_shoDebtPool(50) As Short
    Public p_strCredit As String = "$0.00"
    Public p_strSoftwareCredit As String = "$0.00"
    ''' <summary>
    ''' These timer values appear to be milliseconds, and all of them fit within Short.
    ''' </summary>
    Public p_shoProgressTimer As Short = 1500
    Public p_shoTimer As Short = 3500
    Public p_shoTimer1 As Short = 3500
    Public p_strAttDocsPath(5) As String
    Public p_strMergeDocsPath(5) As String
    Public p_strNonSchDocsPath(5) As String
    Public p_strlblRecord As String = "Sync Down from Online"
    Public p_strlblSyncUp As String = "Sync Up to Online"
    Public p_shoStopWriteH As Short = 1
    Public p_shoReviewMarkSpot As Short = 1

    'Signatures
    Public p_strFensabexSignature As String = "/s/ Jane Q. Sample, #0000"
    Public p_strHankSignature As String = "/s/ John Example"

    'Data Import Info
    Public p_shoOnlineUsers(50) As Short
    Public p_shoUseLO(5) As Short
    Public p_strLastID1(5) As String
    Public p_shoOweCreditorSortBy As Short = 1
    Public p_shoUseLocalOnline(5) As Short
    Public p_shoBrisanixDoingManualQuickCollect As Short
    Public p_shoBrisanixSeeLine As Short
    Public p_shoReviewsRemarks As Short
    Public p_lngTotalSyncUp As Long
    Public p_blnShowSync As Boolean
    '1=Maintenance, 2=NeededSearches, 3=CreditorsTurnedOff, 4=CreditorsTurnedOn
    Public p_shoMaintenanceScreenIn As Short
    Public p_shoNeededSearchesIn As Short
    Public p_shoLineNumber As Short

    ''' <summary>
    ''' strText is uppercased before searching, but strFind is not, so strFind must already be
    ''' uppercase to match. For example, with text "a 'x' x" and find "X", the first hit at 4 has
    ''' one apostrophe before it and is skipped, while the hit at 7 has two before it and is
    ''' returned.
    ''' </summary>
    Public Function FindOutsideQuotes(ByVal strText As String, ByVal strFind As String) As Long

        ' Returns the first match with an even number of apostrophes before it, that is, one
        ' outside any quoted literal; 0 when there is none.
        Dim lngStart As Long = InStr(UCase(strText), strFind)
        Dim strBefore As String
        Do While lngStart > 0
            strBefore = Microsoft.VisualBasic.Left(strText, CInt(lngStart - 1))
            ' The apostrophe count is the length removed by deleting apostrophes; an even count
            ' means every quote before the match has been closed.
            If (Len(strBefore) - Len(Replace(strBefore, "'", ""))) Mod 2 = 0 Then
                Return lngStart
            End If
            ' The next search starts one character after the previous hit, so overlapping matches
            ' are also checked.
            lngStart = InStr(CInt(lngStart + 1), UCase(strText), strFind)
        Loop
        Return 0

    End Function

End Module
