' Copies every setting on the preferences form into the shared company, preference and envelope
' tables for the current online ID (`p_strOnlineID(p_shoDataBase)`), and when the company details
' changed, also into the `RPSUsers` table. Each statement is built as text, stored in `m_strSQL`
' with the current source line in `m_strErrorLine`, and then handed to one of the
' `ReadData`/`WriteData` family of routines through those shared fields. After each of the
' `CompanyInfo`, `PreferencesOther` and `NeedEnvelopes` writes, the code rebuilds that row's
' `DranoRenRI` entries: it removes the untagged ones and adds one per online user. The order
' matters: colour codes and cleaned names are worked out before the statements that use them, and
' validation of the `RPSUsers` fields happens only after all local writes are done.
Imports System.Math
Imports System.Convert
Imports System.Diagnostics.Eventing
Imports System.Diagnostics.Eventing.Reader
Imports System.Management
Imports Microsoft.Win32
Imports System.Security.AccessControl

Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

#Region "Actions"

    ''' <summary>
    ''' Works entirely through form controls and module-level fields rather than parameters.
    ''' `p_shoDataBase` must already select a valid slot in `p_strOnlineID`, `p_shoOnlineUsers` and
    ''' `p_strOnlineUsers`, because every WHERE clause and user loop indexes them with it.
    ''' </summary>
    Private Sub SaveAll()

        Dim I As Long
        Dim J As Long
        Dim strTest As String
        Dim strResult As String
        Dim strChar As String
        Dim strSub As String
        Dim strSQL As String
        Dim strTemp As String
        Dim strTemp1 As String
        Dim strTemp2 As String
        Dim strTemp3 As String
        Dim strTemp4 As String
        Dim strTemp5 As String
        Dim strTemp1a As String
        Dim strTemp2a As String
        Dim strTemp3a As String
        Dim strTable As String
        Dim intUsers As Short
        Dim strRecordID As String
        ' Only slots 1 to 5 are filled and escaped below; each holds one e-mail setting.
        Dim strList(0 To 5) As String

        ' The wait cursor stays until the reset at the end of the method; the early exits in the
        ' `RPSUsers` validation leave before that reset.
        Cursor.Current = Cursors.WaitCursor

        '******************************************************************************
        '*** Save Judgment Color Defaults.
        '******************************************************************************
        If cmdDefault1.Text = "Selected" Then
            ' Every button is tested in turn with no Else, so if several read "Selected" the
            ' highest number wins. For example, buttons 2 and 6 both selected give "6".
            m_strDefaultColor = "1"
        End If
        If cmdDefault2.Text = "Selected" Then
            m_strDefaultColor = "2"
        End If
        If cmdDefault3.Text = "Selected" Then
            m_strDefaultColor = "3"
        End If
        If cmdDefault4.Text = "Selected" Then
            m_strDefaultColor = "4"
        End If
        If cmdDefault5.Text = "Selected" Then
            m_strDefaultColor = "5"
        End If
        If cmdDefault6.Text = "Selected" Then
            m_strDefaultColor = "6"
        End If
        If cmdDefault7.Text = "Selected" Then
            m_strDefaultColor = "7"
        End If
        ' Falls back to "4" only when no button was selected and the field was already empty; a
        ' value left from earlier is otherwise kept.
        If m_strDefaultColor = "" Then
            m_strDefaultColor = "4"
        End If

        '******************************************************************************
        '*** Save Move Color Defaults.
        '******************************************************************************
        If cmdColor1.Text = "Selected" Then
            ' Same highest-number-wins rule as the judgment colours, here for the move colour.
            m_strColor = "1"
        End If
        If cmdColor2.Text = "Selected" Then
            m_strColor = "2"
        End If
        If cmdColor3.Text = "Selected" Then
            m_strColor = "3"
        End If
        If cmdColor4.Text = "Selected" Then
            m_strColor = "4"
        End If
        If cmdColor5.Text = "Selected" Then
            m_strColor = "5"
        End If
        If cmdColor6.Text = "Selected" Then
            m_strColor = "6"
        End If
        If cmdColor7.Text = "Selected" Then
            m_strColor = "7"
        End If
        ' The move colour also defaults to "4" when nothing is selected and nothing was stored.
        If m_strColor = "" Then
            m_strColor = "4"
        End If

        '******************************************************************************
        '*** Save Font Color Defaults.
        '******************************************************************************
        If cmdFont1.Text = "Selected" Then
            ' Font colour follows the same pattern, but its fallback below is "5" rather than "4".
            m_strFontColor = "1"
        End If
        If cmdFont2.Text = "Selected" Then
            m_strFontColor = "2"
        End If
        If cmdFont3.Text = "Selected" Then
            m_strFontColor = "3"
        End If
        If cmdFont4.Text = "Selected" Then
            m_strFontColor = "4"
        End If
        If cmdFont5.Text = "Selected" Then
            m_strFontColor = "5"
        End If
        If cmdFont6.Text = "Selected" Then
            m_strFontColor = "6"
        End If
        If cmdFont7.Text = "Selected" Then
            m_strFontColor = "7"
        End If
        If m_strFontColor = "" Then
            m_strFontColor = "5"
        End If

        '******************************************************************************
        '*** Company Information for Save.
        '******************************************************************************
        m_strCompany_Name = Trim(txtCompanyName.Text)
        m_strCompany_Contact = Trim(txtCompanyContact.Text)
        m_strCompany_Address1 = Trim(txtCompanyAddress1.Text)
        m_strCompany_Address2 = Trim(txtCompanyAddress2.Text)
        m_strCompany_Phone1 = Trim(txtCompanyPhone1.Text)
        m_strCompany_Phone2 = Trim(txtCompanyPhone2.Text)
        m_strCompany_Fax = Trim(txtCompanyFax.Text)
        m_strCompany_WebSite = Trim(txtCompanyWebSite.Text)
        m_strCompany_Email = Trim(txtCompanyEmail.Text)
        m_strAgreeCompany = Trim(txtAgreeCompany.Text)
        m_strAgreeState = Trim(txtAgreeState.Text)
        m_strAgreeType = Trim(txtAgreeType.Text)
        m_strAgreeDays = Trim(txtAgreeDays.Text)
        m_strAffiliation = Trim(txtAffiliation.Text)
        ' `m_strComputerName` is set here and set again from the same box before the `RPSUsers`
        ' update, so both tables receive the same computer name.
        m_strComputerName = Trim(txtComputerName.Text)

        '******************************************************************************
        '*** Check To See If Company Strings Need Processing
        '******************************************************************************
        CheckCompany()

        '******************************************************************************
        '*** Process Company.
        '******************************************************************************
        strSQL = "UPDATE CompanyInfo SET"
        ' `CheckCompany` runs after the fields are filled and before this concatenation, so any
        ' change it makes to the `m_strCompany_*` values is what gets written.
        strSQL = strSQL & " Company_Name = '" & m_strCompany_Name & "'"
        strSQL = strSQL & ", Company_Contact = '" & m_strCompany_Contact & "'"
        strSQL = strSQL & ", Company_Address1 = '" & m_strCompany_Address1 & "'"
        strSQL = strSQL & ", Company_Address2 = '" & m_strCompany_Address2 & "'"
        strSQL = strSQL & ", Company_Phone1 = '" & m_strCompany_Phone1 & "'"
        strSQL = strSQL & ", Company_Phone2 = '" & m_strCompany_Phone2 & "'"
        strSQL = strSQL & ", Company_Fax = '" & m_strCompany_Fax & "'"
        strSQL = strSQL & ", Company_WebSite = '" & m_strCompany_WebSite & "'"
        strSQL = strSQL & ", AgreeCompany = '" & m_strAgreeCompany & "'"
        strSQL = strSQL & ", AgreeState = '" & m_strAgreeState & "'"
        ' Stores a second, upper-cased copy of the state, so "ny" is written as "ny" in
        ' `AgreeState` and "NY" in `AgreeStateUpperCase`.
        strSQL = strSQL & ", AgreeStateUpperCase = '" & UCase(m_strAgreeState) & "'"
        strSQL = strSQL & ", AgreeType = '" & m_strAgreeType & "'"
        strSQL = strSQL & ", AgreeDays = '" & m_strAgreeDays & "'"
        ' `m_strEnvelopeReturnName` and the `*LH`, `DefaultHeader` and `DefaultPool` fields are
        ' not set in this method; they are written with whatever values they already hold.
        strSQL = strSQL & ", EnvelopeReturnName = '" & m_strEnvelopeReturnName & "'"
        strSQL = strSQL & ", Affiliation = '" & m_strAffiliation & "'"
        strSQL = strSQL & ", ComputerName = '" & m_strComputerName & "'"
        strSQL = strSQL & ", Company_Email = '" & m_strCompany_Email & "'"
        strSQL = strSQL & ", CoNameLH = '" & m_strCoNameLH & "'"
        strSQL = strSQL & ", ContactLH = '" & m_strContactLH & "'"
        strSQL = strSQL & ", Address1LH = '" & m_strAddress1LH & "'"
        strSQL = strSQL & ", Address2LH = '" & m_strAddress2LH & "'"
        strSQL = strSQL & ", PhoneLH = '" & m_strPhoneLH & "'"
        strSQL = strSQL & ", WebsiteLH = '" & m_strWebsiteLH & "'"
        strSQL = strSQL & ", DefaultHeader = '" & m_strDefaultHeader & "'"
        strSQL = strSQL & ", DefaultPool = '" & m_strDefaultPool & "'"
        ' The UTC time is turned into text by implicit conversion, so its format follows the
        ' current culture's date and time settings.
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
        ' Only the row whose `OnlineID` matches the selected database's online ID is updated.
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        '******************************************************************************
        '*** Process CompanyInfo on ALL Databases.
        '******************************************************************************
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            ' `Or` evaluates both state checks; a connection is requested only when the write
            ' connection is closed or broken.
            GetConnectionW()
        End If
        ' `StackFrame(True)` captures this method's frame with file information, and
        ' `GetFileLineNumber` returns the source line of this statement, or 0 when no debug
        ' symbols are available.
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strSQL = strSQL
        ' The same `CompanyInfo` statement is given first to `WriteDataW` and then to `WriteData`,
        ' each time with the SQL and line fields set again just before the call.
        WriteDataW()
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strSQL = strSQL
        WriteData()

        '******************************************************************************
        '*** Check To See If DranoRen Records Need Creating.
        '******************************************************************************
        strTable = "CompanyInfo"
        ' Looks up this row's `RecordID` so that the `DranoRenRI` entries can be tied to it.
        strSQL = "SELECT RecordID FROM " & strTable
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        ' The "RI" selector precedes `ReadData`, and the rows are then taken from `m_recSelectRI`.
        m_strWhichRead = "RI"
        ReadData()
        ' Resetting to empty first means that if no row is found, the delete and inserts below run
        ' with an empty `RecordID`; only the first row is used when there are several.
        strRecordID = ""
        If m_recSelectRI.Rows.Count > 0 Then
            strRecordID = Trim(m_recSelectRI.Rows(0).Item("RecordID").ToString)
        End If

        '******************************************************************************
        '*** Delete Records if Needed.
        '******************************************************************************
        strSQL = "DELETE FROM DranoRenRI"
        ' Deletes this record's entries for this online ID and table in one statement.
        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
        ' Only untagged entries, where `Tagged` is an empty string or NULL, are removed; tagged
        ' ones are left in place.
        strSQL = strSQL & " AND (Tagged = ''" & " OR Tagged IS NULL);"
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strSQL = strSQL
        WriteData()

        '******************************************************************************
        '*** Create Any Missing Records.
        '******************************************************************************
        For intUsers = 1 To p_shoOnlineUsers(p_shoDataBase)
            ' Inserts one entry per online user numbered 1 to `p_shoOnlineUsers(p_shoDataBase)`.
            ' With 3 users, three INSERTs run; with 0 users, the loop body never runs and nothing
            ' is added.
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strRecordID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            ' `WhoFor` takes the user name from the two-dimensional list, with the database slot
            ' first and the user number second.
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intUsers) & "'"
            strSQL = strSQL & ", '" & strTable & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
            m_strSQL = strSQL
            WriteData()
        Next intUsers

        '******************************************************************************
        '*** Job Control Odds and Ends for Save.
        '******************************************************************************
        p_strLastList = ""
        ' Matching is case-insensitive, so "collections" maps to "Collection".
        If UCase(cboListDefault.Text) = UCase("Judgments") Then
            p_strLastList = "Judgment"
        End If
        If UCase(cboListDefault.Text) = UCase("Solicitations") Then
            p_strLastList = "Solicitation"
        End If
        If UCase(cboListDefault.Text) = UCase("Collections") Then
            p_strLastList = "Collection"
        End If
        If UCase(cboListDefault.Text) = UCase("Active Debtors / Creditors") Then
            p_strLastList = "main"
        End If
        ' Both "Active Debtors / Creditors" and any unmatched or blank choice end up as "main".
        If p_strLastList = "" Then
            p_strLastList = "main"
        End If
        strTemp = Trim(txtUserDefinedName1.Text)
        strTemp1 = strTemp
        ' Apostrophes are removed, not doubled, from the three user-defined names; "O'Neil Fee" is
        ' saved as "ONeil Fee".
        If InStr(strTemp, "'") > 0 Then
            strTemp2 = ""
            For I = 1 To Len(strTemp)
                strTemp3 = Mid(strTemp, I, 1)
                If strTemp3 <> "'" Then
                    strTemp2 = strTemp2 & strTemp3
                End If
            Next I
            strTemp1 = strTemp2
        End If
        ' The second and third names use the same stripping loop, with `strTemp4` and `strTemp5`
        ' holding the results.
        strTemp = Trim(txtUserDefinedName2.Text)
        strTemp4 = strTemp
        If InStr(strTemp, "'") > 0 Then
            strTemp2 = ""
            For I = 1 To Len(strTemp)
                strTemp3 = Mid(strTemp, I, 1)
                If strTemp3 <> "'" Then
                    strTemp2 = strTemp2 & strTemp3
                End If
            Next I
            strTemp4 = strTemp2
        End If
        strTemp = Trim(txtUserDefinedName3.Text)
        strTemp5 = strTemp
        If InStr(strTemp, "'") > 0 Then
            strTemp2 = ""
            For I = 1 To Len(strTemp)
                strTemp3 = Mid(strTemp, I, 1)
                If strTemp3 <> "'" Then
                    strTemp2 = strTemp2 & strTemp3
                End If
            Next I
            strTemp5 = strTemp2
        End If
        ' Each type code starts at "0", becomes "1" if the C radio button is checked and "3" if
        ' the S one is; S is tested last, so it wins if both are checked.
        strTemp1a = "0"
        If rdoUDC1.Checked = True Then
            strTemp1a = "1"
        End If
        If rdoUDS1.Checked = True Then
            strTemp1a = "3"
        End If
        ' The code is blanked when the name is empty after stripping, so a name typed as a single
        ' apostrophe saves as an empty name with an empty type.
        If strTemp1 = "" Then
            strTemp1a = ""
        End If
        strTemp2a = "0"
        If rdoUDC2.Checked = True Then
            strTemp2a = "1"
        End If
        If rdoUDS2.Checked = True Then
            strTemp2a = "3"
        End If
        If strTemp4 = "" Then
            strTemp2a = ""
        End If
        strTemp3a = "0"
        If rdoUDC3.Checked = True Then
            strTemp3a = "1"
        End If
        If rdoUDS3.Checked = True Then
            strTemp3a = "3"
        End If
        If strTemp5 = "" Then
            strTemp3a = ""
        End If
        ' Empty statement combos get the default written back into the control, so both the form
        ' and the saved `cbo*` columns show "Statement - Style 1".
        If cboPayAsYouGo.Text = "" Then
            cboPayAsYouGo.Text = "Statement - Style 1"
        End If
        If cboJCMonthlyStatement.Text = "" Then
            cboJCMonthlyStatement.Text = "Statement - Style 1"
        End If
        If cboJCStatementofAccount.Text = "" Then
            cboJCStatementofAccount.Text = "Statement - Style 1"
        End If
        If cboJCStatusReport.Text = "" Then
            cboJCStatusReport.Text = "Statement - Style 1"
        End If
        If cboJCPayments.Text = "" Then
            cboJCPayments.Text = "Statement - Style 1"
        End If
        If cboJDStatementofAccount.Text = "" Then
            cboJDStatementofAccount.Text = "Statement - Style 1"
        End If
        If cboGarnisheeMonthly.Text = "" Then
            cboGarnisheeMonthly.Text = "Statement - Style 1"
        End If
        If cboJDMonthly.Text = "" Then
            cboJDMonthly.Text = "Statement - Style 1"
        End If
        ' Blank or whitespace-only numeric boxes are set to "0" on the form itself. The UPDATE
        ' below then reads "0" rather than an empty string.
        If Trim(txtMyFee_J.Text) = "" Then
            txtMyFee_J.Text = "0"
        End If
        If Trim(txtMyFee_C.Text) = "" Then
            txtMyFee_C.Text = "0"
        End If
        If Trim(txtCreditorsPercent_J.Text) = "" Then
            txtCreditorsPercent_J.Text = "0"
        End If
        If Trim(txtCreditorsPercent_C.Text) = "" Then
            txtCreditorsPercent_C.Text = "0"
        End If
        If Trim(txtSOL_J.Text) = "" Then
            txtSOL_J.Text = "0"
        End If
        If Trim(txtSOL_C.Text) = "" Then
            txtSOL_C.Text = "0"
        End If
        If Trim(txtVerifyDays.Text) = "" Then
            txtVerifyDays.Text = "0"
        End If
        If Trim(txtExpiringAgreement.Text) = "" Then
            txtExpiringAgreement.Text = "0"
        End If
        If Trim(txtExpiringSOL.Text) = "" Then
            txtExpiringSOL.Text = "0"
        End If

        '******************************************************************************
        '*** Process PreferencesOther.
        '******************************************************************************
        strSQL = "UPDATE PreferencesOther SET"
        ' Text boxes are trimmed inline here; the combo texts and `Settlement` further down are
        ' written untrimmed.
        strSQL = strSQL & " State1 = '" & Trim(txtState1.Text) & "'"
        strSQL = strSQL & ", State2 = '" & Trim(txtState2.Text) & "'"
        strSQL = strSQL & ", State3 = '" & Trim(txtState3.Text) & "'"
        strSQL = strSQL & ", State4 = '" & Trim(txtState4.Text) & "'"
        strSQL = strSQL & ", County_Prefix = '" & Trim(txtPrefix.Text) & "'"
        strSQL = strSQL & ", County_Postfix = '" & Trim(txtPostfix.Text) & "'"
        strSQL = strSQL & ", County = '" & Trim(txtCounty.Text) & "'"
        strSQL = strSQL & ", Court = '" & Trim(txtCourt.Text) & "'"
        strSQL = strSQL & ", State = '" & Trim(txtState.Text) & "'"
        ' The fee, percentage, limitation and day fields are quoted text but always hold at least
        ' "0", because of the defaults applied above.
        strSQL = strSQL & ", MyJudgmentFee = '" & Trim(txtMyFee_J.Text) & "'"
        strSQL = strSQL & ", MyCollectionFee = '" & Trim(txtMyFee_C.Text) & "'"
        strSQL = strSQL & ", JCJudgmentFee = '" & Trim(txtCreditorsPercent_J.Text) & "'"
        strSQL = strSQL & ", JCCollectionFee = '" & Trim(txtCreditorsPercent_C.Text) & "'"
        strSQL = strSQL & ", JudgmentSOL = '" & Trim(txtSOL_J.Text) & "'"
        strSQL = strSQL & ", CollectionSOL = '" & Trim(txtSOL_C.Text) & "'"
        strSQL = strSQL & ", ColCaseNumberPrefix = '" & Trim(txtColCaseNumberPrefix.Text) & "'"
        ' These are the colour codes "1" to "7" chosen at the top of the method.
        strSQL = strSQL & ", DefaultColor = '" & m_strDefaultColor & "'"
        strSQL = strSQL & ", MoveColor = '" & m_strColor & "'"
        strSQL = strSQL & ", FontColor = '" & m_strFontColor & "'"
        strSQL = strSQL & ", AccountClosed = '" & Trim(txtAccountClosed.Text) & "'"
        strSQL = strSQL & ", AccountPurged = '" & Trim(txtAccountPurged.Text) & "'"
        strSQL = strSQL & ", JDPurged = '" & Trim(txtJDPurged.Text) & "'"
        strSQL = strSQL & ", VerifyDays = '" & Trim(txtVerifyDays.Text) & "'"
        ' `Checked` is unquoted, so the Boolean is turned into the text True or False and appended
        ' as a bare value.
        strSQL = strSQL & ", DontVerify = " & chkDontVerify.Checked
        strSQL = strSQL & ", ExpiringAgreement = '" & Trim(txtExpiringAgreement.Text) & "'"
        strSQL = strSQL & ", ExpiringSOL = '" & Trim(txtExpiringSOL.Text) & "'"
        ' The label texts and the combo texts for the same eight statements are stored in separate
        ' columns: the `lbl*` value here and the matching `cbo*` value below.
        strSQL = strSQL & ", PayAsYouGo = '" & Trim(lblPayAsYouGo.Text) & "'"
        strSQL = strSQL & ", JCMonthlyStatement = '" & Trim(lblJCMonthlyStatement.Text) & "'"
        strSQL = strSQL & ", JCStatementOfAccount = '" & Trim(lblJCStatementofAccount.Text) & "'"
        strSQL = strSQL & ", JCStatusReport = '" & Trim(lblJCStatusReport.Text) & "'"
        strSQL = strSQL & ", JCPayments = '" & Trim(lblJCPayments.Text) & "'"
        strSQL = strSQL & ", JDStatementOfAccount = '" & Trim(lblJDStatementofAccount.Text) & "'"
        strSQL = strSQL & ", GarnisheeMonthly = '" & Trim(lblGarnisheeMonthly.Text) & "'"
        strSQL = strSQL & ", JDMonthly = '" & Trim(lblJDMonthly.Text) & "'"
        strSQL = strSQL & ", cboPayAsYouGo = '" & cboPayAsYouGo.Text & "'"
        strSQL = strSQL & ", cboJCMonthlyStatement = '" & cboJCMonthlyStatement.Text & "'"
        strSQL = strSQL & ", cboJCStatementOfAccount = '" & cboJCStatementofAccount.Text & "'"
        strSQL = strSQL & ", cboJCStatusReport = '" & cboJCStatusReport.Text & "'"
        strSQL = strSQL & ", cboJCPayments = '" & cboJCPayments.Text & "'"
        strSQL = strSQL & ", cboJDStatementOfAccount = '" & cboJDStatementofAccount.Text & "'"
        strSQL = strSQL & ", cboGarnisheeMonthly = '" & cboGarnisheeMonthly.Text & "'"
        strSQL = strSQL & ", cboJDMonthly = '" & cboJDMonthly.Text & "'"
        strSQL = strSQL & ", Settlement = '" & txtSettlement.Text & "'"
        ' Saves the list name mapped from `cboListDefault`, which is also left in the shared
        ' `p_strLastList`.
        strSQL = strSQL & ", DefaultList = '" & p_strLastList & "'"
        ' The stripped names and their type codes are stored as pairs: Name1 with Type1, Name2
        ' with Type2 and Name3 with Type3.
        strSQL = strSQL & ", UserDefinedName1 = '" & strTemp1 & "'"
        strSQL = strSQL & ", UserDefinedName2 = '" & strTemp4 & "'"
        strSQL = strSQL & ", UserDefinedName3 = '" & strTemp5 & "'"
        strSQL = strSQL & ", UserDefinedType1 = '" & strTemp1a & "'"
        strSQL = strSQL & ", UserDefinedType2 = '" & strTemp2a & "'"
        strSQL = strSQL & ", UserDefinedType3 = '" & strTemp3a & "'"
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strSQL = strSQL
        WriteData()

        '******************************************************************************
        '*** Check Search Options.
        '******************************************************************************
        CheckSearches()
        ' These run after the main `PreferencesOther` row is written and before the e-mail
        ' settings update the same row.
        SaveSearches()
        SaveUserDefined()

        '******************************************************************************
        '** Save Secondary Preferences.
        '******************************************************************************
        strList(1) = Trim(txtEmailPassword.Text)
        ' Only the trimmed box values are collected here; the password box is checked again, in
        ' its untrimmed form, when the SQL is built.
        strList(2) = Trim(txtOutMail.Text)
        strList(3) = Trim(txtSMPTPort.Text)
        strList(4) = Trim(txtReplyTo.Text)
        strList(5) = Trim(txtEmailOut.Text)

        ' Unlike the user-defined names, these keep their apostrophes by doubling each one as an
        ' SQL literal needs, so "Bob's" becomes "Bob''s".
        For I = 1 To 5
            strTest = strList(I)
            If InStr(strTest, "'") > 0 Then
                strResult = ""
                For J = 1 To Len(strTest)
                    strChar = Mid(strTest, J, 1)
                    If strChar = "'" Then
                        strResult = strResult & "'"
                    End If
                    strResult = strResult & strChar
                Next J
                strList(I) = strResult
            End If
        Next

        strSQL = "UPDATE PreferencesOther SET"
        ' The two assignment settings come from label texts rather than input boxes.
        strSQL = strSQL & " AssignDeleted = '" & Trim(lblAssignDeleted.Text) & "'"
        strSQL = strSQL & ", AssignDefault = '" & Trim(lblAssignDefault.Text) & "'"
        ' String comparison with `>` is true for any non-empty text, so a blank password box
        ' leaves the stored password untouched.
        If Trim(txtEmailPassword.Text) > "" Then
            strSQL = strSQL & ", EmailPassword = '" & strList(1) & "'"
        End If
        strSQL = strSQL & ", OutMail = '" & strList(2) & "'"
        strSQL = strSQL & ", SMPTPort = '" & strList(3) & "'"
        strSQL = strSQL & ", ReplyTo = '" & strList(4) & "'"
        strSQL = strSQL & ", OutEmail = '" & strList(5) & "'"
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strSQL = strSQL
        WriteData()

        '******************************************************************************
        '*** Check To See If DranoRen Records Need Creating.
        '******************************************************************************
        strTable = "PreferencesOther"
        ' The `PreferencesOther` row gets the same look-up, delete-untagged and insert-per-user
        ' treatment as `CompanyInfo`.
        strSQL = "SELECT RecordID FROM " & strTable
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strWhichRead = "RI"
        ReadData()
        strRecordID = ""
        If m_recSelectRI.Rows.Count > 0 Then
            strRecordID = Trim(m_recSelectRI.Rows(0).Item("RecordID").ToString)
        End If

        '******************************************************************************
        '*** Delete Records if Needed.
        '******************************************************************************
        strSQL = "DELETE FROM DranoRenRI"
        ' The `WhichTable` value now names `PreferencesOther`, so this delete leaves the
        ' `CompanyInfo` entries made above alone.
        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
        strSQL = strSQL & " AND (Tagged = ''" & " OR Tagged IS NULL);"
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strSQL = strSQL
        WriteData()

        '******************************************************************************
        '*** Create Any Missing Records.
        '******************************************************************************
        For intUsers = 1 To p_shoOnlineUsers(p_shoDataBase)
            ' Each online user gets one new entry for this table's record.
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strRecordID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intUsers) & "'"
            strSQL = strSQL & ", '" & strTable & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
            m_strSQL = strSQL
            WriteData()
        Next intUsers

        '*************************************************************************************
        '*** Save the Envelope Defaults to the Various 1CJC Documents.
        '*************************************************************************************
        strSQL = "UPDATE NeedEnvelopes SET"
        ' The first column is written outside the loops so that every later column can start with
        ' a comma.
        strSQL = strSQL & " NeedEnvelope1CJC1 = " & m_blnNeedEnvelope1CJC(1)
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
        ' Builds names such as `NeedEnvelope1CJC7` from the loop index; each flag is added as a
        ' bare True or False.
        For I = 2 To 12
            strSQL = strSQL & ", NeedEnvelope1CJC" & Trim(CStr(I)) & " = " & m_blnNeedEnvelope1CJC(I)
        Next I
        ' The second sets run from 1 to 25, so the `2CJC` and `2CJD` arrays must reach index 25,
        ' and the `1CJC` and `1CJD` arrays index 12.
        For I = 1 To 25
            strSQL = strSQL & ", NeedEnvelope2CJC" & Trim(CStr(I)) & " = " & m_blnNeedEnvelope2CJC(I)
        Next I
        For I = 1 To 12
            strSQL = strSQL & ", NeedEnvelope1CJD" & Trim(CStr(I)) & " = " & m_blnNeedEnvelope1CJD(I)
        Next I
        For I = 1 To 25
            strSQL = strSQL & ", NeedEnvelope2CJD" & Trim(CStr(I)) & " = " & m_blnNeedEnvelope2CJD(I)
        Next I
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strSQL = strSQL
        WriteData()

        '******************************************************************************
        '*** Save the Envelope Defaults to the Various 1JJC Documents.
        '******************************************************************************
        strSQL = "UPDATE NeedEnvelopes SET"
        ' Same layout as the CJC statement, with 74 flag columns in all, but this statement sets
        ' no `RecordStamp`.
        strSQL = strSQL & " NeedEnvelope1JJC1 = " & m_blnNeedEnvelope1JJC(1)
        For I = 2 To 12
            strSQL = strSQL & ", NeedEnvelope1JJC" & Trim(CStr(I)) & " = " & m_blnNeedEnvelope1JJC(I)
        Next I
        For I = 1 To 25
            strSQL = strSQL & ", NeedEnvelope2JJC" & Trim(CStr(I)) & " = " & m_blnNeedEnvelope2JJC(I)
        Next I
        For I = 1 To 12
            strSQL = strSQL & ", NeedEnvelope1JJD" & Trim(CStr(I)) & " = " & m_blnNeedEnvelope1JJD(I)
        Next I
        For I = 1 To 25
            strSQL = strSQL & ", NeedEnvelope2JJD" & Trim(CStr(I)) & " = " & m_blnNeedEnvelope2JJD(I)
        Next I
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strSQL = strSQL
        WriteData()

        '******************************************************************************
        '*** Save the Envelope Defaults to the Various SD Documents.
        '*** Only 1 for Assignment Agreements.
        '******************************************************************************
        strSQL = "UPDATE NeedEnvelopes SET"
        ' Only indexes 2 to 11 of `m_blnNeedEnvelope1SJC` are written, giving ten columns; index 1
        ' is never sent.
        strSQL = strSQL & " NeedEnvelope1SJC2 = " & m_blnNeedEnvelope1SJC(2)
        For I = 3 To 11
            strSQL = strSQL & ", NeedEnvelope1SJC" & Trim(CStr(I)) & " = " & m_blnNeedEnvelope1SJC(I)
        Next I
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strSQL = strSQL
        WriteData()

        '******************************************************************************
        '*** Check To See If DranoRen Records Need Creating.
        '******************************************************************************
        strTable = "NeedEnvelopes"
        ' The envelope row gets its `DranoRenRI` entries rebuilt like the other two tables.
        strSQL = "SELECT RecordID FROM " & strTable
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strWhichRead = "RI"
        ReadData()
        strRecordID = ""
        If m_recSelectRI.Rows.Count > 0 Then
            strRecordID = Trim(m_recSelectRI.Rows(0).Item("RecordID").ToString)
        End If

        '******************************************************************************
        '*** Delete Records if Needed.
        '******************************************************************************
        strSQL = "DELETE FROM DranoRenRI"
        ' Keyed on the `RecordID` read from `NeedEnvelopes`, with an empty value when no row was
        ' found.
        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
        strSQL = strSQL & " AND (Tagged = ''" & " OR Tagged IS NULL);"
        m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
        m_strSQL = strSQL
        WriteData()

        '******************************************************************************
        '*** Create Any Missing Records.
        '******************************************************************************
        For intUsers = 1 To p_shoOnlineUsers(p_shoDataBase)
            ' One entry per online user, as for the other tables.
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strRecordID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intUsers) & "'"
            strSQL = strSQL & ", '" & strTable & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
            m_strSQL = strSQL
            WriteData()
        Next intUsers

        ' This block runs only when `m_shoCompanyChanged` is exactly 1; any other value skips the
        ' `RPSUsers` updates.
        If m_shoCompanyChanged = 1 Then
            '******************************************************************************
            '*** Save the Company Information on the RPSUsers Database too.
            '******************************************************************************
            CheckInternet4()
            ' `GetConnection4A` opens the connection here, but the later reconnects in this block
            ' call `GetConnection4`.
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                GetConnection4A()
            End If
            ' If the connection still isn't open, the whole `RPSUsers` update is skipped without a
            ' message.
            If m_Connection4.State = ConnectionState.Open Then
                ' These fields are separate from the `m_strCompany_*` fields used for
                ' `CompanyInfo`, and only the first phone number is copied.
                m_strCompanyName = Trim(txtCompanyName.Text)
                m_strCompanyContact = Trim(txtCompanyContact.Text)
                m_strCompanyAddress1 = Trim(txtCompanyAddress1.Text)
                m_strCompanyAddress2 = Trim(txtCompanyAddress2.Text)
                m_strCompanyPhone = Trim(txtCompanyPhone1.Text)
                m_strCompanyEmail = Trim(txtCompanyEmail.Text)
                m_strComputerName = Trim(txtComputerName.Text)

                ' Validation happens only now, after all the local tables have been written, so
                ' exiting here skips just the `RPSUsers` updates.
                If Trim(txtCompanyName.Text) = "" Then
                    MsgBox("You need to enter your business/company name!", MsgBoxStyle.Critical)
                    txtCompanyName.Focus()
                    Exit Sub
                End If

                If Trim(txtCompanyContact.Text) = "" Then
                    MsgBox("You need to enter your contact name!", MsgBoxStyle.Critical)
                    txtCompanyContact.Focus()
                    Exit Sub
                End If

                If Trim(txtCompanyAddress1.Text) = "" Then
                    MsgBox("You need to enter your mailing address!", MsgBoxStyle.Critical)
                    txtCompanyAddress1.Focus()
                    Exit Sub
                End If

                ' Requires at least 11 characters after trimming. "Austin, TX" has 10 and is
                ' rejected, while "Austin, TX 78701" has 16 and passes.
                If Len(Trim(txtCompanyAddress2.Text)) < 11 Then
                    MsgBox("You need to enter your city, state, zip!", MsgBoxStyle.Critical)
                    txtCompanyAddress2.Focus()
                    Exit Sub
                End If

                If Trim(txtCompanyPhone1.Text) = "" Then
                    MsgBox("You need to enter your phone number!", MsgBoxStyle.Critical)
                    txtCompanyPhone1.Focus()
                    Exit Sub
                End If

                If Trim(txtCompanyEmail.Text) = "" Then
                    MsgBox("You need to enter your email address!", MsgBoxStyle.Critical)
                    txtCompanyEmail.Focus()
                    Exit Sub
                End If

                Cursor.Current = Cursors.WaitCursor

                ' `CheckFields` runs after the copies into the `m_strCompany*` fields and before
                ' they are concatenated, so its effect on them reaches the statement.
                CheckFields()

                strSQL = "UPDATE RPSUsers SET"
                strSQL = strSQL & " CompanyName = '" & m_strCompanyName & "'"
                strSQL = strSQL & ", CompanyContact = '" & m_strCompanyContact & "'"
                strSQL = strSQL & ", CompanyAddress1 = '" & m_strCompanyAddress1 & "'"
                strSQL = strSQL & ", CompanyAddress2 = '" & m_strCompanyAddress2 & "'"
                strSQL = strSQL & ", CompanyPhone = '" & m_strCompanyPhone & "'"
                strSQL = strSQL & ", CompanyEmail = '" & m_strCompanyEmail & "'"
                strSQL = strSQL & ", ComputerName = '" & m_strComputerName & "'"
                ' Flags the row in text form as changed, alongside the new details.
                strSQL = strSQL & ", InfoChanged = 'True'"
                ' This statement matches on `CompanyID`, while the five `OnlineName` updates below
                ' match on the `OnlineID` columns.
                strSQL = strSQL & " WHERE CompanyID = '" & p_strOnlineID(p_shoDataBase) & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4A()
                End If
                m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
                m_strSQL = strSQL
                WriteDataRPS()

                ' Each row that lists this online ID in slot N receives the company name in
                ' `OnlineNameN`. The code does this for slots 1 to 5, one statement per slot.
                strSQL = "UPDATE RPSUsers SET OnlineName1 = '" & m_strCompanyName & "'"
                strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    ' Connectivity and connection state are checked again before every write in
                    ' this block.
                    GetConnection4()
                End If
                m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
                m_strSQL = strSQL
                WriteDataRPS()

                strSQL = "UPDATE RPSUsers SET OnlineName2 = '" & m_strCompanyName & "'"
                strSQL = strSQL & " WHERE OnlineID2 = '" & p_strOnlineID(p_shoDataBase) & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
                m_strSQL = strSQL
                WriteDataRPS()

                strSQL = "UPDATE RPSUsers SET OnlineName3 = '" & m_strCompanyName & "'"
                strSQL = strSQL & " WHERE OnlineID3 = '" & p_strOnlineID(p_shoDataBase) & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
                m_strSQL = strSQL
                WriteDataRPS()

                strSQL = "UPDATE RPSUsers SET OnlineName4 = '" & m_strCompanyName & "'"
                strSQL = strSQL & " WHERE OnlineID4 = '" & p_strOnlineID(p_shoDataBase) & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
                m_strSQL = strSQL
                WriteDataRPS()

                strSQL = "UPDATE RPSUsers SET OnlineName5 = '" & m_strCompanyName & "'"
                strSQL = strSQL & " WHERE OnlineID5 = '" & p_strOnlineID(p_shoDataBase) & "';"
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                m_strErrorLine = CType(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber(), String)
                m_strSQL = strSQL
                WriteDataRPS()
            End If
        End If

        ' Restores the normal cursor only on the path that reaches the end of the method.
        Cursor.Current = Cursors.Default

    End Sub

#End Region

End Class
