''' <summary>
''' Holds program-wide state as public module members, so every form and routine shares one copy
''' without passing it around: connection strings, folder paths, colors, size ratios and many Short
''' flag arrays. Most arrays share the bound 5, giving six slots (0 to 5), so one index can address
''' each of them. The fixed database strings are built once, when the module initializes, by
''' appending a file path and options to the Jet OLE DB provider prefix. FindOutsideQuotes is the
''' only routine. It finds a keyword in text while skipping any match that falls inside an
''' apostrophe-quoted literal.
''' </summary>
Module MelvaNexModule

    Public p_shoCloseOut As Short
    Public p_shoBrisanixTest As Short
    Public p_strBrisanixID As String
    Public p_strHankID As String
    ''' <summary>
    ''' Ends at "Data Source=", so it only forms a full connection string once a database file path
    ''' and any options are appended, as the strings below do.
    ''' </summary>
    Public p_strConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source="
    Public p_shoNameLengthMain As Short
    Public p_strPathPath As String
    Public p_strMainPassword As String
    Dim strPassword1 As String = String.Empty 'Your Password
    Public p_strInitialDirectoryLetters As String
    Public p_strDraraFenPath As String
    Public p_strCheckInternet4 As String = "www.hostedresource.com"
    ''' <summary>
    ''' Field initializers run in declaration order, so p_strConnectionString must stay declared
    ''' above these three strings or they would be built without the provider prefix.
    ''' </summary>
    Public p_strOnlinePath4 As String = p_strConnectionString & "C:\DraraFen\Application\Application Files\RPDB\rpssystem.mdb;Jet OLEDB:Database Password=<system-db-password>;"
    Public p_strOnlinePathW As String = p_strConnectionString & "C:\DraraFen\DraraFenW.mdb;Jet OLEDB:Database Password=<w-db-password>;"
    Public p_strOnlinePathX As String = p_strConnectionString & "C:\DraraFen\ExportLocate.mdb"
    Public p_strOnlinePathDB1 As String
    Public p_strOnlinePathDB2 As String
    Public p_strOnlinePathDB3 As String
    Public p_strOnlinePathDB4 As String
    Public p_strOnlinePathDB5 As String
    Public p_strOnlinePathMD As String
    Public p_strCompanyID As String
    Public p_shoHasInternet4 As Short = 1
    Public p_clrBackColorDefault As System.Drawing.Color
    Public p_clrBackColorMove As System.Drawing.Color
    Public p_clrFontColorDefault As System.Drawing.Color
    Public p_shoDataBase As Short
    Public p_shoTimer As Short
    Public p_dblHeightPer As Double
    Public p_dblWidthPer As Double
    Public p_shoMaster As Short
    Public p_strComputerNumber As String
    Public p_strOnlinePath5 As String
    Public p_strFromScreen As String
    Public p_shoNeedAccountCount As Short
    Public p_strLastList As String
    Public p_shoStatsReturn As Short
    Public p_shoPreferencesReturn As Short

    ''' <summary>
    ''' The bound 6 gives seven slots (0 to 6), one more than each of the arrays declared with (5)
    ''' below.
    ''' </summary>
    Public p_strOnlineID(6) As String
    Public p_strUserID(5) As String
    Public p_strOnlineName(5) As String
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
    Public p_shoExportGen(5) As Short

    Public p_shoAccChangeStatus(5) As Short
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

    Public p_shoPhoneDialerGen(5) As Short
    Public p_shoPhoneDialerSelect(5) As Short

    Public p_shoQuickCollectGen(5) As Short
    Public p_shoQuickCollectSelect(5) As Short

    Public p_shoStatsGen(5) As Short

    Public p_shoToDoVerifyLetters(5) As Short
    Public p_shoToDoReviewsFuture(5) As Short
    Public p_shoToDoReviews(5) As Short
    Public p_shoToDoPrintLetters(5) As Short
    Public p_shoToDoPossGarnishments(5) As Short
    Public p_shoOwedCreditorShowNotice(5) As Short

    Public p_shoToDoGen(5) As Short
    Public p_shoToDoSelect(5) As Short
    Public p_shoToDoContractsOut(5) As Short
    Public p_shoToDoExpiringAgree(5) As Short
    Public p_shoToDoExpiringSOL(5) As Short
    Public p_shoToDoGarnishments(5) As Short
    Public p_shoToDoLastDate(5) As Short
    Public p_shoToDoLatePayments(5) As Short

    Public p_shoExportSearchesGen(5) As Short


    ''' <summary>
    ''' p_shoOnlineUsers has 51 entries (0 to 50), and p_strOnlineUsers is a 6 by 51 grid whose
    ''' first bound matches the six-slot arrays above.
    ''' </summary>
    Public p_shoOnlineUsers(50) As Short
    Public p_strOnlineUsers(5, 50) As String
    Public p_shoUseLO(5) As Short
    Public p_strAttDocsPath(5) As String
    Public p_strMergeDocsPath(5) As String
    Public p_strNonSchDocsPath(5) As String

    Public p_shoUseLocalOnline(5) As String

    ''' <summary>
    ''' The position is 1-based and is found in the upper-cased text while strFind is used as given,
    ''' so strFind must already be upper case to match letters. An empty strFind in non-empty text
    ''' returns 1.
    ''' </summary>
    Public Function FindOutsideQuotes(ByVal strText As String, ByVal strFind As String) As Long

        ' Returns the first match with an even number of apostrophes before it, that is, one
        ' outside any quoted literal; 0 when there is none.
        Dim lngStart As Long = InStr(UCase(strText), strFind)
        Dim strBefore As String
        Do While lngStart > 0
            strBefore = Microsoft.VisualBasic.Left(strText, CInt(lngStart - 1))
            ' The apostrophe count is the length lost when they are removed, and an even count
            ' means every quote opened before the match has closed. Example: for text "a 'x' x"
            ' and strFind "X", the match at 4 has one apostrophe before it and is skipped, while
            ' the match at 7 has two, so 7 is returned.
            If (Len(strBefore) - Len(Replace(strBefore, "'", ""))) Mod 2 = 0 Then
                Return lngStart
            End If
            ' Restarting one past the last hit lets overlapping matches be tested too. The CInt
            ' conversions limit positions to the Integer range even though the result is a Long.
            lngStart = InStr(CInt(lngStart + 1), UCase(strText), strFind)
        Loop
        Return 0

    End Function

End Module
