''' <summary>
''' Shared, module-wide state: public fields for paths, identifiers, flags, dates, label text and
''' fixed-size arrays, plus one helper. The helper finds a search term that lies outside
''' single-quoted literals. It checks each candidate match and counts the apostrophes before it.
''' </summary>
Module DranoRenModule
    Public p_strOnlinePath As String
    Public p_strOnlinePathH As String
    Public p_strOnlinePathDB1 As String
    Public p_strOnlinePathDB2 As String
    Public p_strOnlinePathDB3 As String
    Public p_strOnlinePathDB4 As String
    Public p_strOnlinePathDB5 As String
    Public p_strOnlinePathDB1H As String
    Public p_strOnlinePathDB2H As String
    Public p_strOnlinePathDB3H As String
    Public p_strOnlinePathDB4H As String
    Public p_strOnlinePathDB5H As String
    Public p_strCompanyID As String
    Public p_strSyncID As String
    Public p_shoShowError As Short
    Public p_shoNeedRestart As Short
    Public p_shoNormalClose As Short
    Public p_shoReLog As Short
    Public p_strSyncOther As String
    Public p_strSyncRI As String
    Public p_strSyncRI2 As String
    Public p_strSyncRIH As String
    Public p_shoCloseSyncOther As Short
    Public p_shoCloseSyncRI As Short
    Public p_shoCloseSyncRI2 As Short
    Public p_shoCloseSyncRIH As Short
    Public p_shoDeliberateCloseSyncOther As Short
    Public p_shoDeliberateCloseSyncRI As Short
    Public p_dteSyncOther As Date
    Public p_dteSyncRI As Date
    Public p_dteSyncRI2 As Date
    Public p_dteSyncRIH As Date
    Public p_shoNoConnection As Short
    Public p_strRecordStatusDown As String
    Public p_strRecordStatusUp As String
    Public p_strStatus As String
    Public p_strLabel1 As String
    Public p_strLabel5 As String
    Public p_shoInternetDown As Short
    Public p_shoUseAccountNumber As Short
    Public p_shoUseIDNumber As Short
    Public p_strBrisanixTest As String
    Public p_strlblCheckRI As String
    Public p_strlblCheckID As String
    Public p_strlblCheckA As String
    Public p_shoCloseDateCheckRI As Short
    Public p_shoCloseDateCheckID As Short
    Public p_shoCloseDateCheckA As Short
    Public p_shoRecordCheckRunningRI As Short
    Public p_shoRecordCheckRunningID As Short
    Public p_shoRecordCheckRunningA As Short
    Public p_shoRecordDateCheckDoneRI As Short
    Public p_shoRecordDateCheckDoneID As Short
    Public p_shoRecordDateCheckDoneA As Short
    Public p_shoShowBrisanix As Short = 0
    Public p_strBrisanixID As String = "<ADMIN_ID>"
    ''' <summary>
    ''' The two path fields below are built from this prefix in their initializers. Module fields
    ''' initialize in declaration order, so this line must stay above them. Otherwise they would
    ''' concatenate Nothing and lose the prefix.
    ''' </summary>
    Public p_strConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source="
    Public p_strLocalOnlinePassword As String = "<DB_PASSWORD>"
    Public p_strOnlinePath4 As String = p_strConnectionString & "C:\DraraFen\Application\Application Files\RPDB\rpssystem.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>;"
    Public p_strOnlinePathW As String = p_strConnectionString & "C:\DraraFen\DraraFenW.mdb;Jet OLEDB:Database Password=<DB_PASSWORD_W>;"
    Public p_strPathPath As String = "C:\DraraFen\Path.mdb"
    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds seven entries (0 to 6). The arrays below
    ''' likewise hold 51 entries, or 6 by 51.
    ''' </summary>
    Public p_strOnlineID(6) As String
    Public p_shoOnlineUsers(50) As Short
    Public p_strOnlineUsers(5, 50) As String
    ''' <summary>
    ''' Short caps this value at 32767.
    ''' </summary>
    Public p_shoTimer As Short = 3000
    Public p_strUseAccountNumber(50) As String
    Public p_strUseIDNumber(50) As String
    Public p_strlblTestRI As String
    Public p_strlblTestID As String
    Public p_strlblTestA As String
    Public p_shoUseLocalOnline(5) As Short
    ''' <summary>
    ''' Only strText is upper-cased, so strFind must already be upper case to match
    ''' case-insensitively. The result is a 1-based position.
    ''' </summary>
    Public Function FindOutsideQuotes(ByVal strText As String, ByVal strFind As String) As Long

        ' Returns the first match with an even number of apostrophes before it, that is, one
        ' outside any quoted literal; 0 when there is none.
        Dim lngStart As Long = InStr(UCase(strText), strFind)
        Dim strBefore As String
        Do While lngStart > 0
            ' Takes the text before the candidate. For "a 'x' x" and "X", the match at 4 has "a '"
            ' before it, one apostrophe, so it is skipped. The match at 7 has two apostrophes
            ' before it and is returned.
            strBefore = Microsoft.VisualBasic.Left(strText, CInt(lngStart - 1))
            ' The apostrophe count is the length lost by removing them. A doubled '' adds two, so
            ' parity is unchanged.
            If (Len(strBefore) - Len(Replace(strBefore, "'", ""))) Mod 2 = 0 Then
                Return lngStart
            End If
            ' Restarting one past the last hit still finds overlapping matches.
            lngStart = InStr(CInt(lngStart + 1), UCase(strText), strFind)
        Loop
        Return 0

    End Function

End Module
