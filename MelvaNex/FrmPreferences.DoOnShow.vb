' Loads every stored setting for the current database slot into the preferences form, then
' prepares its lists and buttons. Each query is built from the slot's online ID. Before each
' ReadData or WriteData call, the shared fields m_strSQL, m_strErrorLine and m_strWhichRead are
' set, so those assignments must stay ahead of their call. Rows come back in m_recSelect_Company,
' m_recSelect_Other, m_recSelect1 or m_recSelectU. Two reads share "_Other" and two share "1", so
' each row is copied into controls or arrays before the next read on the same target replaces it.
' When no DefinedLabels row exists, one is inserted and a sync row is queued per online user; the
' method then builds the lists, reloads document paths for each slot with an online ID, re-enables
' commands and calls CloseConnections last.
Imports System.Data.OleDb
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the preferences screen for the current database slot p_shoDataBase. It reads the
    ''' company, envelope, preference, search and label rows matched on the slot's online ID. It
    ''' creates and queues a labels row when none exists, and it refreshes document paths for all
    ''' slots. Connections are closed at the end.
    ''' </summary>
    Private Sub DoOnShow()
        '***************************************************************
        'DoOnShow
        '***************************************************************
        Dim strSQL As String = ""
        ' strHold is a scratch value reused for every column. Each read overwrites it with one
        ' trimmed column, so nothing carries from one field to the next except inside the default
        ' list mapping, which rewrites it in place.
        Dim strHold As String = ""
        Dim I As Long = 0

        ' Each of the five database slots copies its UseLO flag. m_strUserId takes the user ID of
        ' every slot whose online ID equals the current slot's, so when several slots share an ID,
        ' the highest-numbered slot wins.
        For I = 1 To 5
            ' Both UseLO arrays are indexed 1 to 5 here, so each needs an upper bound of at least
            ' 5. The copy covers every slot, not just the current one.
            m_shoUseLO(I) = p_shoUseLO(I)
            ' When p_shoDataBase lies in 1 to 5, the current slot always equals itself, so
            ' m_strUserId is written at least once here. If the current slot's online ID is blank,
            ' every other slot with a blank ID also matches, because "" equals "".
            If p_strOnlineID(I) = p_strOnlineID(p_shoDataBase) Then
                m_strUserId = p_strUserID(I)
            End If
        Next I

        ' The caption is appended to, not replaced, so each run of this method adds another " -
        ' name" suffix.
        Me.Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)

        ' These commands stay disabled while the data loads. Most are re-enabled at the end of
        ' this method, but cmdRemove, cmdSave1, cmdSaveUser, cmdDeleteUser and cmdLogOut are not
        ' re-enabled here.
        cmdDeleteAccounts.Enabled = False
        ' The commands are switched off before the first read, so they stay off for the whole load
        ' and come back only in the enabling blocks near the end.
        cmdDeleteDebtors.Enabled = False
        cmdDeleteCreditors.Enabled = False
        cmdCloseIndy.Enabled = False
        CmdSave.Enabled = False
        cmdRemove.Enabled = False
        cmdEnter.Enabled = False
        cmdSave1.Enabled = False
        cmdCreditorsWith.Enabled = False
        cmdCreditorsWithOut.Enabled = False
        CmdCancel.Enabled = False
        cmdGoLetters.Enabled = False
        cmdSaveGoLetters.Enabled = False
        cmdSetRate.Enabled = False
        cmdDeleteRate.Enabled = False
        cmdSaveUser.Enabled = False
        cmdNewUser.Enabled = False
        cmdDeleteUser.Enabled = False
        cmdLogOut.Enabled = False

        ' The wait cursor stays in place through every read, the labels insert and the list
        ' building, and goes back to Default only just before SetCommandColors.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' This stays 0 while the stored values are copied into the controls. It becomes 1 only
        ' after the labels step, before the state list and user lists are built.
        m_shoFirstThrough = 0
        ' Every query in this method follows one pattern: select the table's columns, filter on
        ' OnlineID and end with a semicolon. All of them use the current slot's ID except the
        ' document path loop, which uses each slot's own ID.
        strSQL = "SELECT CompanyInfo.* FROM CompanyInfo"
        ' Single quotes in the online ID are doubled so the value can sit inside a quoted SQL
        ' literal. For example, O'Hare becomes O''Hare.
        strSQL = strSQL + " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        ' ReadData takes no arguments, so the query text, error line and read target are handed
        ' over through m_strSQL, m_strErrorLine and m_strWhichRead. A new query added here needs
        ' the same three assignments ahead of its call.
        m_strSQL = strSQL
        ' GetFileLineNumber returns the line of this statement when debug symbols are present and
        ' 0 otherwise. It is reassigned before each query, so it always holds the line of the
        ' latest query setup.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' The target name picks which table the read fills. "_Company" is read back from
        ' m_recSelect_Company, "_Other" from m_recSelect_Other, and "1" from m_recSelect1.
        m_strWhichRead = "_Company"
        ' Only Rows.Count and Rows(0) of the result are used below. A second matching row for the
        ' same online ID is read but ignored.
        ReadData()
        ' Only the first row is used. If no row matches, every company field keeps its current
        ' text.
        If m_recSelect_Company.Rows.Count > 0 Then

            ' Item looks each column up by name and throws when the name is not in the row, so
            ' every column named below must exist in CompanyInfo. Trim strips outer spaces, so "
            ' Acme " is shown as "Acme" and an all-space value counts as blank.
            strHold = Trim(m_recSelect_Company.Rows(0).Item("Company_Name").ToString)
            ' Any non-blank string compares greater than "", and a NULL column becomes "" through
            ' ToString. So a blank or NULL value leaves the control's existing text in place
            ' instead of clearing it. The same rule applies to every "> """ test in this method.
            If strHold > "" Then
                txtCompanyName.Text = strHold
            End If
            ' Each company field stands alone. Reordering these assignments changes nothing, and a
            ' blank in one column does not affect the others.
            strHold = Trim(m_recSelect_Company.Rows(0).Item("Company_Contact").ToString)
            If strHold > "" Then
                txtCompanyContact.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("Company_Address1").ToString)
            If strHold > "" Then
                txtCompanyAddress1.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("Company_Address2").ToString)
            If strHold > "" Then
                txtCompanyAddress2.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("Company_Phone1").ToString)
            If strHold > "" Then
                txtCompanyPhone1.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("Company_Phone2").ToString)
            If strHold > "" Then
                txtCompanyPhone2.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("Company_Fax").ToString)
            If strHold > "" Then
                txtCompanyFax.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("Company_Email").ToString)
            If strHold > "" Then
                txtCompanyEmail.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("Company_WebSite").ToString)
            If strHold > "" Then
                txtCompanyWebSite.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("Affiliation").ToString)
            If strHold > "" Then
                txtAffiliation.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("ComputerName").ToString)
            If strHold > "" Then
                txtComputerName.Text = strHold
            End If
            ' AgreeDays is copied as text with no numeric check. A stored "30" and a stored
            ' "thirty" both reach the box unchanged.
            strHold = Trim(m_recSelect_Company.Rows(0).Item("AgreeDays").ToString)
            If strHold > "" Then
                txtAgreeDays.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("AgreeCompany").ToString)
            If strHold > "" Then
                txtAgreeCompany.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("AgreeState").ToString)
            If strHold > "" Then
                txtAgreeState.Text = strHold
            End If
            strHold = Trim(m_recSelect_Company.Rows(0).Item("AgreeType").ToString)
            If strHold > "" Then
                txtAgreeType.Text = strHold
            End If
            ' The default header is kept in m_strDefaultHeader as well as shown in the combo. A
            ' blank value changes neither.
            strHold = Trim(m_recSelect_Company.Rows(0).Item("DefaultHeader").ToString)
            If strHold > "" Then
                m_strDefaultHeader = strHold
                CboDefaultHeader.Text = strHold
            End If
            ' DefaultPool uses the same pairing as DefaultHeader: m_strDefaultPool and
            ' CboDefaultPool are written together, and only when the value is not blank.
            strHold = Trim(m_recSelect_Company.Rows(0).Item("DefaultPool").ToString)
            If strHold > "" Then
                m_strDefaultPool = strHold
                CboDefaultPool.Text = strHold
            End If

        End If

        'See If Any Headings
        txtHeaderName.Text = "Main"
        ' The header name is set to "Main" before PopulateHeadersFields runs.
        PopulateHeadersFields()
        ' EnableHeaderFields and PopulateHeadersList run after the header fields are filled. This
        ' whole header step runs whether or not a CompanyInfo row was found.
        EnableHeaderFields()
        PopulateHeadersList()

        'See If Any Pools
        txtDebtPool.Text = "Main"
        ' The pool name is set to "Main" before PopulatePoolFields runs.
        PopulatePoolFields()
        ' PopulatePoolList runs after the pool fields are filled for Main. Like the header step,
        ' it runs with or without a company row.
        PopulatePoolList()

        ' The envelope flags are read by column names built in loops, not one column at a time, so
        ' the table's column names must follow the prefix-plus-number form used below.
        strSQL = "SELECT NeedEnvelopes.* FROM NeedEnvelopes"
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' The envelope flags must be copied into the m_blnNeedEnvelope arrays before the next
        ' read. The PreferencesOther query below also uses the "_Other" target and replaces
        ' m_recSelect_Other.
        m_strWhichRead = "_Other"
        ReadData()
        ' The resets to False sit inside this block. When no row matches, the nine flag arrays
        ' keep the values they held before this method ran instead of being cleared.
        If m_recSelect_Other.Rows.Count > 0 Then
            ' Column names are built from the counter, so I = 7 reads "NeedEnvelope1CJC7". Each
            ' flag is cleared first and set only when the column reads "TRUE" in any case; NULL or
            ' other text leaves it False. Every named column from 1 up to the loop limit must
            ' exist in the row. When no NeedEnvelopes row is found, none of these arrays are
            ' touched.
            For I = 1 To 12
                m_blnNeedEnvelope1CJC(I) = False
                ' Trim(I) turns the Long counter into text with no spaces, so the number follows
                ' the prefix directly. On the last pass this gives "NeedEnvelope1CJC12".
                strHold = Trim(m_recSelect_Other.Rows(0)("NeedEnvelope1CJC" & Trim(I)).ToString)
                If UCase(strHold) = "TRUE" Then
                    m_blnNeedEnvelope1CJC(I) = True
                End If
            Next I
            ' The "2" loops run to 25 while the "1" loops stop at 12. The 2-arrays therefore need
            ' an upper bound of at least 25, and the 1-arrays at least 12.
            For I = 1 To 25
                m_blnNeedEnvelope2CJC(I) = False
                strHold = Trim(m_recSelect_Other.Rows(0)("NeedEnvelope2CJC" & Trim(I)).ToString)
                If UCase(strHold) = "TRUE" Then
                    m_blnNeedEnvelope2CJC(I) = True
                End If
            Next I
            ' The CJD, JJC and JJD loops repeat the CJC pair. Only the column prefix and the
            ' target array change, and each keeps the same clear-then-set body.
            For I = 1 To 12
                m_blnNeedEnvelope1CJD(I) = False
                strHold = Trim(m_recSelect_Other.Rows(0)("NeedEnvelope1CJD" & Trim(I)).ToString)
                If UCase(strHold) = "TRUE" Then
                    m_blnNeedEnvelope1CJD(I) = True
                End If
            Next I
            For I = 1 To 25
                m_blnNeedEnvelope2CJD(I) = False
                strHold = Trim(m_recSelect_Other.Rows(0)("NeedEnvelope2CJD" & Trim(I)).ToString)
                If UCase(strHold) = "TRUE" Then
                    m_blnNeedEnvelope2CJD(I) = True
                End If
            Next I
            For I = 1 To 12
                m_blnNeedEnvelope1JJC(I) = False
                strHold = Trim(m_recSelect_Other.Rows(0)("NeedEnvelope1JJC" & Trim(I)).ToString)
                If UCase(strHold) = "TRUE" Then
                    m_blnNeedEnvelope1JJC(I) = True
                End If
            Next I
            For I = 1 To 25
                m_blnNeedEnvelope2JJC(I) = False
                strHold = Trim(m_recSelect_Other.Rows(0)("NeedEnvelope2JJC" & Trim(I)).ToString)
                If UCase(strHold) = "TRUE" Then
                    m_blnNeedEnvelope2JJC(I) = True
                End If
            Next I
            For I = 1 To 12
                m_blnNeedEnvelope1JJD(I) = False
                strHold = Trim(m_recSelect_Other.Rows(0)("NeedEnvelope1JJD" & Trim(I)).ToString)
                If UCase(strHold) = "TRUE" Then
                    m_blnNeedEnvelope1JJD(I) = True
                End If
            Next I
            For I = 1 To 25
                m_blnNeedEnvelope2JJD(I) = False
                strHold = Trim(m_recSelect_Other.Rows(0)("NeedEnvelope2JJD" & Trim(I)).ToString)
                If UCase(strHold) = "TRUE" Then
                    m_blnNeedEnvelope2JJD(I) = True
                End If
            Next I
            ' Only slots 2 to 11 are loaded for SJC. Slots outside that range are never set by
            ' this method.
            For I = 2 To 11
                ' The SJC array must reach index 11. Index 0 and index 1 are left untouched here.
                m_blnNeedEnvelope1SJC(I) = False
                strHold = Trim(m_recSelect_Other.Rows(0)("NeedEnvelope1SJC" & Trim(I)).ToString)
                If UCase(strHold) = "TRUE" Then
                    m_blnNeedEnvelope1SJC(I) = True
                End If
            Next I
        End If

        ' PreferencesOther holds mail settings, states, county, fees, colours, report styles and
        ' the company user in one row, and all of them are copied below from Rows(0) only.
        strSQL = "SELECT PreferencesOther.* FROM PreferencesOther"
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "_Other"
        ReadData()
        ' When no row matches, every control in this block keeps its current text. The three
        ' colour fields also keep their earlier values, and no colour button is marked.
        If m_recSelect_Other.Rows.Count > 0 Then

            strHold = Trim(m_recSelect_Other.Rows(0).Item("OutEmail").ToString)
            If strHold > "" Then
                txtEmailOut.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("OutMail").ToString)
            If strHold > "" Then
                txtOutMail.Text = strHold
            End If

            ' The port is stored and shown as text. Nothing checks that it is a number, so "587"
            ' and "abc" are both shown as given.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("SMPTPort").ToString)
            If strHold > "" Then
                txtSMPTPort.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("ReplyTo").ToString)
            If strHold > "" Then
                txtReplyTo.Text = strHold
            End If

            ' The stored password is never put into a control. A non-blank value only makes
            ' lblPassword visible, and a blank value does not hide it.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("EmailPassword").ToString)
            If strHold > "" Then
                lblPassword.Visible = True
            End If

            ' These four state boxes are read again near the end of this method to build
            ' cboStateName and the m_strState copies, so whatever lands here decides both.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("State1").ToString)
            If strHold > "" Then
                txtState1.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("State2").ToString)
            If strHold > "" Then
                txtState2.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("State3").ToString)
            If strHold > "" Then
                txtState3.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("State4").ToString)
            If strHold > "" Then
                txtState4.Text = strHold
            End If

            ' The stored value is matched without regard to case. Any value other than judgment,
            ' solicitation, collection or main, blank included, is treated as main. The tests
            ' below then turn the stored singular into the list's display text.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("DefaultList").ToString)
            If UCase(strHold) <> UCase("judgment") And UCase(strHold) <> UCase("solicitation") And UCase(strHold) <> UCase("Collection") And UCase(strHold) <> UCase("main") Then
                strHold = "main"
            End If
            ' These checks run in sequence, and each compares against the original singular word,
            ' so a value already rewritten cannot match a later test. For example, "COLLECTION"
            ' becomes "Collections" and "" becomes "Active Debtors / Creditors".
            If UCase(strHold) = UCase("Judgment") Then
                strHold = "Judgments"
            End If
            If UCase(strHold) = UCase("Solicitation") Then
                strHold = "Solicitations"
            End If
            If UCase(strHold) = UCase("Collection") Then
                strHold = "Collections"
            End If
            If UCase(strHold) = UCase("main") Then
                strHold = "Active Debtors / Creditors"
            End If
            ' This combo always receives text in this block. The mapping above turns every stored
            ' value, blank included, into one of four display texts, whereas most fields leave the
            ' control alone on a blank.
            cboListDefault.Text = strHold
            ' Trim removes outer spaces from the prefix and postfix as well, so a stored "County
            ' of " is shown as "County of".
            strHold = Trim(m_recSelect_Other.Rows(0).Item("County_Prefix").ToString)
            If strHold > "" Then
                txtPrefix.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("County_Postfix").ToString)
            If strHold > "" Then
                txtPostfix.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("County").ToString)
            If strHold > "" Then
                txtCounty.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("Court").ToString)
            If strHold > "" Then
                txtCourt.Text = strHold
            End If

            ' State is a separate column from State1 to State4. It fills txtState, which is not
            ' among the four boxes used to build cboStateName.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("State").ToString)
            If strHold > "" Then
                txtState.Text = strHold
            End If

            ' The four fee values and the two SOL values below are copied as text. Nothing here
            ' parses them, so "10" and "10%" both appear as stored.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("MyJudgmentFee").ToString)
            If strHold > "" Then
                txtMyFee_J.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("MyCollectionFee").ToString)
            If strHold > "" Then
                txtMyFee_C.Text = strHold
            End If

            ' The JC fees go to the creditors percent boxes: JCJudgmentFee to the _J box and
            ' JCCollectionFee to the _C box. The same J and C split applies to the fee and SOL
            ' boxes around them.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("JCJudgmentFee").ToString)
            If strHold > "" Then
                txtCreditorsPercent_J.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("JCCollectionFee").ToString)
            If strHold > "" Then
                txtCreditorsPercent_C.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("JudgmentSOL").ToString)
            If strHold > "" Then
                txtSOL_J.Text = strHold
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("CollectionSOL").ToString)
            If strHold > "" Then
                txtSOL_C.Text = strHold
            End If

            ' Each name is filled independently of its type column, so a name can appear while its
            ' type holds neither "1" nor "3" and no radio button is set.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedName1").ToString)
            If strHold > "" Then
                txtUserDefinedName1.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedName2").ToString)
            If strHold > "" Then
                txtUserDefinedName2.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedName3").ToString)
            If strHold > "" Then
                txtUserDefinedName3.Text = strHold
            End If

            ' "1" checks the C button and "3" checks the S button. Any other value, blank
            ' included, checks neither, so the radio group keeps its current state.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedType1").ToString)
            If strHold = "1" Then
                rdoUDC1.Checked = True
            End If
            If strHold = "3" Then
                rdoUDS1.Checked = True
            End If

            ' Types 2 and 3 follow the same "1" or "3" rule, each with its own radio pair.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedType2").ToString)
            If strHold = "1" Then
                rdoUDC2.Checked = True
            End If
            If strHold = "3" Then
                rdoUDS2.Checked = True
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedType3").ToString)
            If strHold = "1" Then
                rdoUDC3.Checked = True
            End If
            If strHold = "3" Then
                rdoUDS3.Checked = True
            End If

            ' The case number prefix is trimmed like the other fields, so any outer spaces in the
            ' stored prefix are dropped.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("ColCaseNumberPrefix").ToString)
            If strHold > "" Then
                txtColCaseNumberPrefix.Text = strHold
            End If

            ' When a colour value is blank it defaults to "4" for the default and move colours and
            ' to "5" for the font colour. Non-blank values are kept as stored, even when they fall
            ' outside 1 to 7.
            m_strDefaultColor = Trim(m_recSelect_Other.Rows(0).Item("DefaultColor").ToString)
            m_strColor = Trim(m_recSelect_Other.Rows(0).Item("MoveColor").ToString)
            m_strFontColor = Trim(m_recSelect_Other.Rows(0).Item("FontColor").ToString)
            If m_strDefaultColor = "" Then
                m_strDefaultColor = "4"
            End If
            If m_strColor = "" Then
                m_strColor = "4"
            End If
            If m_strFontColor = "" Then
                m_strFontColor = "5"
            End If
            ' Val reads the leading number from the text. With the default "4", cmdDefault4 is
            ' marked; "12" falls to Case Else; "abc" gives 0, which also marks nothing. Only the
            ' chosen button's text is set, and the other buttons keep their own text.
            I = Val(m_strDefaultColor)
            Select Case I
                Case 1
                    cmdDefault1.Text = "Selected"
                Case 2
                    cmdDefault2.Text = "Selected"
                Case 3
                    cmdDefault3.Text = "Selected"
                Case 4
                    cmdDefault4.Text = "Selected"
                Case 5
                    cmdDefault5.Text = "Selected"
                Case 6
                    cmdDefault6.Text = "Selected"
                Case 7
                    cmdDefault7.Text = "Selected"
                ' Values outside 1 to 7 mark no button, and m_strDefaultColor still holds the
                ' out-of-range text after this.
                Case Else
            End Select

            ' The move colour uses the same mapping onto cmdColor1 to cmdColor7. A blank MoveColor
            ' was already turned into "4", so in that case cmdColor4 is marked.
            I = Val(m_strColor)
            Select Case I
                Case 1
                    cmdColor1.Text = "Selected"
                Case 2
                    cmdColor2.Text = "Selected"
                Case 3
                    cmdColor3.Text = "Selected"
                Case 4
                    cmdColor4.Text = "Selected"
                Case 5
                    cmdColor5.Text = "Selected"
                Case 6
                    cmdColor6.Text = "Selected"
                Case 7
                    cmdColor7.Text = "Selected"
                Case Else
            End Select

            ' The font colour's blank default is "5", so a row with an empty FontColor marks
            ' cmdFont5.
            I = Val(m_strFontColor)
            Select Case I
                Case 1
                    cmdFont1.Text = "Selected"
                Case 2
                    cmdFont2.Text = "Selected"
                Case 3
                    cmdFont3.Text = "Selected"
                Case 4
                    cmdFont4.Text = "Selected"
                Case 5
                    cmdFont5.Text = "Selected"
                Case 6
                    cmdFont6.Text = "Selected"
                Case 7
                    cmdFont7.Text = "Selected"
                Case Else
            End Select

            ' The closed, purged and verify day values are copied as text with the usual
            ' blank-skip rule. None of them are checked as numbers here.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("AccountClosed").ToString)
            If strHold > "" Then
                txtAccountClosed.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("AccountPurged").ToString)
            If strHold > "" Then
                txtAccountPurged.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("JDPurged").ToString)
            If strHold > "" Then
                txtJDPurged.Text = strHold
            End If
            ' VerifyDays and DontVerify are set independently. A day count can be shown while
            ' DontVerify is also checked.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("VerifyDays").ToString)
            If strHold > "" Then
                txtVerifyDays.Text = strHold
            End If
            ' A stored "TRUE" in any case checks the box. Any other value leaves the check box as
            ' it was, so this line can check it but never clears it.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("DontVerify").ToString)
            If UCase(strHold) = "TRUE" Then
                chkDontVerify.Checked = True
            End If

            strHold = Trim(m_recSelect_Other.Rows(0).Item("ExpiringAgreement").ToString)
            If strHold > "" Then
                txtExpiringAgreement.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("ExpiringSOL").ToString)
            If strHold > "" Then
                txtExpiringSOL.Text = strHold
            End If
            ' Each report has two stored columns. The plain name here fills a lbl control, and the
            ' same name with a cbo prefix, read further down, fills the matching combo.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("PayAsYouGo").ToString)
            If strHold > "" Then
                lblPayAsYouGo.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("JCMonthlyStatement").ToString)
            If strHold > "" Then
                lblJCMonthlyStatement.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("JCStatementOfAccount").ToString)
            If strHold > "" Then
                lblJCStatementofAccount.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("JCStatusReport").ToString)
            If strHold > "" Then
                lblJCStatusReport.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("JCPayments").ToString)
            If strHold > "" Then
                lblJCPayments.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("JDStatementOfAccount").ToString)
            If strHold > "" Then
                lblJDStatementofAccount.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("GarnisheeMonthly").ToString)
            If strHold > "" Then
                lblGarnisheeMonthly.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("JDMonthly").ToString)
            If strHold > "" Then
                lblJDMonthly.Text = strHold
            End If
            ' The cbo columns are read after the lbl ones. A blank here leaves the combo as it
            ' was, and that decides whether the style fallback near the end of this method
            ' applies.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("cboPayAsYouGo").ToString)
            If strHold > "" Then
                cboPayAsYouGo.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("cboJCMonthlyStatement").ToString)
            If strHold > "" Then
                cboJCMonthlyStatement.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("cboJCStatementOfAccount").ToString)
            If strHold > "" Then
                cboJCStatementofAccount.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("cboJCStatusReport").ToString)
            If strHold > "" Then
                cboJCStatusReport.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("cboJCPayments").ToString)
            If strHold > "" Then
                cboJCPayments.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("cboJDStatementOfAccount").ToString)
            If strHold > "" Then
                cboJDStatementofAccount.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("cboGarnisheeMonthly").ToString)
            If strHold > "" Then
                cboGarnisheeMonthly.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("cboJDMonthly").ToString)
            If strHold > "" Then
                cboJDMonthly.Text = strHold
            End If
            ' Settlement is the last plain text field before the company user, and it follows the
            ' same blank-skip rule.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("Settlement").ToString)
            If strHold > "" Then
                txtSettlement.Text = strHold
            End If
            ' When a company user is already stored, the box is filled and disabled on this
            ' screen. m_strStartCompanyUser keeps the value as loaded, and it is blank when none
            ' is stored.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("CompanyUser").ToString)
            If strHold > "" Then
                txtCompanyUser.Text = strHold
                txtCompanyUser.Enabled = False
            End If
            ' m_strStartCompanyUser is assigned only inside this block. When no PreferencesOther
            ' row is found, it keeps whatever value it held before this method ran.
            m_strStartCompanyUser = strHold
            ' AssignDeleted and AssignDefault fill labels. A blank value leaves each label's
            ' existing text.
            strHold = Trim(m_recSelect_Other.Rows(0).Item("AssignDeleted").ToString)
            If strHold > "" Then
                lblAssignDeleted.Text = strHold
            End If
            strHold = Trim(m_recSelect_Other.Rows(0).Item("AssignDefault").ToString)
            If strHold > "" Then
                lblAssignDefault.Text = strHold
            End If

        End If

        ' The search row is read into m_recSelect1 and fully consumed inside the block that
        ' follows.
        strSQL = "SELECT PreferencesSearches.* FROM PreferencesSearches"
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        ' When no search row matches, none of the search names, day counts or check boxes are
        ' touched, and each keeps its earlier state.
        If m_recSelect1.Rows.Count > 0 Then

            ' The search names read here start at Search02. SkipTrace_Days is read alongside the
            ' Search02_Days to Search15_Days values.
            strHold = Trim(m_recSelect1.Rows(0).Item("Search02").ToString)
            If strHold > "" Then
                txtSearch02.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search03").ToString)
            If strHold > "" Then
                txtSearch03.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search04").ToString)
            If strHold > "" Then
                txtSearch04.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search05").ToString)
            If strHold > "" Then
                txtSearch05.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search06").ToString)
            If strHold > "" Then
                txtSearch06.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search07").ToString)
            If strHold > "" Then
                txtSearch07.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search08").ToString)
            If strHold > "" Then
                txtSearch08.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search09").ToString)
            If strHold > "" Then
                txtSearch09.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search10").ToString)
            If strHold > "" Then
                txtSearch10.Text = strHold
            End If
            ' Each search name is copied on its own. A blank in the middle, such as Search11,
            ' leaves that box as it was while later names are still filled.
            strHold = Trim(m_recSelect1.Rows(0).Item("Search11").ToString)
            If strHold > "" Then
                txtSearch11.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search12").ToString)
            If strHold > "" Then
                txtSearch12.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search13").ToString)
            If strHold > "" Then
                txtSearch13.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search14").ToString)
            If strHold > "" Then
                txtSearch14.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search15").ToString)
            If strHold > "" Then
                txtSearch15.Text = strHold
            End If

            strHold = Trim(m_recSelect1.Rows(0).Item("SkipTrace_Days").ToString)
            If strHold > "" Then
                txtSkipTrace_Days.Text = strHold
            End If

            ' The day counts pair with the names by number, so Search02_Days goes to
            ' txtSearch02_Days. They are copied as text under the same blank-skip rule as the
            ' names.
            strHold = Trim(m_recSelect1.Rows(0).Item("Search02_Days").ToString)
            If strHold > "" Then
                txtSearch02_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search03_Days").ToString)
            If strHold > "" Then
                txtSearch03_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search04_Days").ToString)
            If strHold > "" Then
                txtSearch04_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search05_Days").ToString)
            If strHold > "" Then
                txtSearch05_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search06_Days").ToString)
            If strHold > "" Then
                txtSearch06_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search07_Days").ToString)
            If strHold > "" Then
                txtSearch07_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search08_Days").ToString)
            If strHold > "" Then
                txtSearch08_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search09_Days").ToString)
            If strHold > "" Then
                txtSearch09_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search10_Days").ToString)
            If strHold > "" Then
                txtSearch10_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search11_Days").ToString)
            If strHold > "" Then
                txtSearch11_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search12_Days").ToString)
            If strHold > "" Then
                txtSearch12_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search13_Days").ToString)
            If strHold > "" Then
                txtSearch13_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search14_Days").ToString)
            If strHold > "" Then
                txtSearch14_Days.Text = strHold
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Search15_Days").ToString)
            If strHold > "" Then
                txtSearch15_Days.Text = strHold
            End If

            ' Seven check box groups follow, fifteen boxes each, numbered from 01 although the
            ' search names start at 02. Each box uses the same TRUE test as DontVerify, so a box
            ' can be checked here but is never cleared. A box that is already checked stays
            ' checked even when the stored value is False.
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment01").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment01.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment02").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment02.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment03").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment03.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment04").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment04.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment05").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment05.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment06").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment06.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment07").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment07.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment08").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment08.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment09").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment09.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment10").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment10.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment11").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment11.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment12").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment12.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment13").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment13.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment14").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment14.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Judgment15").ToString)
            If UCase(strHold) = "TRUE" Then
                chkJudgment15.Checked = True
            End If
            ' The Collection group repeats the Judgment pattern over Collection01 to Collection15.
            ' Each column must exist in the row, or Item throws.
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection01").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection01.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection02").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection02.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection03").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection03.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection04").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection04.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection05").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection05.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection06").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection06.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection07").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection07.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection08").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection08.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection09").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection09.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection10").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection10.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection11").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection11.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection12").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection12.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection13").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection13.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection14").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection14.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("Collection15").ToString)
            If UCase(strHold) = "TRUE" Then
                chkCollection15.Checked = True
            End If
            ' AddressKnown, PaymentsMade, ActiveExecution, OnWelfare and IsDeadEnd below all use
            ' the same fifteen-column, set-only pattern.
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown01").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown01.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown02").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown02.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown03").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown03.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown04").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown04.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown05").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown05.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown06").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown06.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown07").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown07.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown08").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown08.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown09").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown09.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown10").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown10.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown11").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown11.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown12").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown12.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown13").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown13.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown14").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown14.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("AddressKnown15").ToString)
            If UCase(strHold) = "TRUE" Then
                chkAddressKnown15.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade01").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade01.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade02").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade02.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade03").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade03.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade04").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade04.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade05").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade05.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade06").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade06.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade07").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade07.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade08").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade08.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade09").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade09.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade10").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade10.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade11").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade11.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade12").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade12.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade13").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade13.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade14").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade14.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("PaymentsMade15").ToString)
            If UCase(strHold) = "TRUE" Then
                chkPaymentsMade15.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution01").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution01.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution02").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution02.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution03").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution03.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution04").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution04.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution05").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution05.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution06").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution06.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution07").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution07.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution08").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution08.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution09").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution09.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution10").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution10.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution11").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution11.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution12").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution12.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution13").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution13.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution14").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution14.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("ActiveExecution15").ToString)
            If UCase(strHold) = "TRUE" Then
                chkActiveExecution15.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare01").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare01.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare02").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare02.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare03").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare03.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare04").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare04.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare05").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare05.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare06").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare06.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare07").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare07.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare08").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare08.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare09").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare09.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare10").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare10.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare11").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare11.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare12").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare12.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare13").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare13.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare14").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare14.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("OnWelfare15").ToString)
            If UCase(strHold) = "TRUE" Then
                chkOnWelfare15.Checked = True
            End If

            ' IsDeadEnd is the last of the seven groups. The search block ends after IsDeadEnd15.
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd01").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd01.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd02").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd02.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd03").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd03.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd04").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd04.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd05").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd05.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd06").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd06.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd07").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd07.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd08").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd08.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd09").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd09.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd10").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd10.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd11").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd11.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd12").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd12.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd13").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd13.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd14").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd14.Checked = True
            End If
            strHold = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd15").ToString)
            If UCase(strHold) = "TRUE" Then
                chkIsDeadEnd15.Checked = True
            End If

        End If

        ' This read both fills the label boxes and decides whether the Else branch must create a
        ' DefinedLabels row for this online ID.
        strSQL = "SELECT DefinedLabels.* FROM DefinedLabels"
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' This reuses target "1", so m_recSelect1 no longer holds the PreferencesSearches row.
        ' Every search value above has to be read before this point.
        m_strWhichRead = "1"
        ReadData()

        ' Unlike the sections above, labels are assigned even when blank. An empty column clears
        ' its text box.
        If m_recSelect1.Rows.Count > 0 Then
            txtUserDefined1.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL1").ToString)
            txtUserDefined2.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL2").ToString)
            txtUserDefined3.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL3").ToString)
            txtUserDefined4.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL4").ToString)
            txtUserDefined5.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL5").ToString)
            txtUserDefined6.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL6").ToString)
            txtUserDefined7.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL7").ToString)
            txtUserDefined8.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL8").ToString)
            txtUserDefined9.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL9").ToString)
            txtUserDefined10.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL10").ToString)
            txtUserDefined11.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL11").ToString)
            txtUserDefined12.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL12").ToString)
            txtUserDefined13.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL13").ToString)
            txtUserDefined14.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL14").ToString)
            txtUserDefined15.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL15").ToString)
            txtUserDefined16.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL16").ToString)
            txtUserDefined17.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL17").ToString)
            txtUserDefined18.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL18").ToString)
            txtUserDefined19.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL19").ToString)
            txtUserDefined20.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL20").ToString)
            txtUserDefined21.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL21").ToString)
            txtUserDefined22.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL22").ToString)
            txtUserDefined23.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL23").ToString)
            txtUserDefined24.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL24").ToString)
            txtUserDefined25.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL25").ToString)
            txtUserDefined26.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL26").ToString)
            txtUserDefined27.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL27").ToString)
            txtUserDefined28.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL28").ToString)
            txtUserDefined29.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL29").ToString)
            txtUserDefined30.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDL30").ToString)
            ' Besides the thirty DL columns, ten D columns and eight G columns are copied, so the
            ' row must carry all forty-eight named columns or Item throws.
            txtUserDefinedD1.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedD1").ToString)
            txtUserDefinedD2.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedD2").ToString)
            txtUserDefinedD3.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedD3").ToString)
            txtUserDefinedD4.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedD4").ToString)
            txtUserDefinedD5.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedD5").ToString)
            txtUserDefinedD6.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedD6").ToString)
            txtUserDefinedD7.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedD7").ToString)
            txtUserDefinedD8.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedD8").ToString)
            txtUserDefinedD9.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedD9").ToString)
            txtUserDefinedD10.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedD10").ToString)
            txtUserDefinedG1.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedG1").ToString)
            txtUserDefinedG2.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedG2").ToString)
            txtUserDefinedG3.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedG3").ToString)
            txtUserDefinedG4.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedG4").ToString)
            txtUserDefinedG5.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedG5").ToString)
            txtUserDefinedG6.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedG6").ToString)
            txtUserDefinedG7.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedG7").ToString)
            txtUserDefinedG8.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedG8").ToString)
        Else
            ' There is no labels row for this online ID, so one is created holding only OnlineID,
            ' RecordID and RecordStamp. The label text boxes are not touched in this branch and
            ' keep whatever text they already had.
            NewIDNumber()
            ' The new ID is kept in a local so that the insert, the delete and every sync row
            ' below carry the same RecordID, even if m_strNewIDNumber changes later.
            Dim strNewID As String = m_strNewIDNumber

            ' intCount1 counts users from 1 in the queueing loop below. strWhichTable holds the
            ' table name written into each sync row.
            Dim intCount1 As Short = 0
            Dim strWhichTable As String = ""
            ' The insert names only three columns. Every other DefinedLabels column gets whatever
            ' the table supplies for a column that is not given.
            strSQL = "INSERT INTO DefinedLabels (OnlineID, RecordID, RecordStamp) VALUES ('"
            strSQL = strSQL & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            ' The new ID is quote-doubled like the online ID, so an apostrophe in it cannot end
            ' the literal early.
            strSQL = strSQL & ", '" & Replace(strNewID, "'", "''") & "'"
            ' RecordStamp is the current time converted to UTC, written as text.
            strSQL = strSQL & ", '" & Now().ToUniversalTime & "');"
            ' As with the reads, the error line and m_strSQL are both set before WriteData. Their
            ' order relative to each other does not matter, as long as both come before the call.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            ' m_lngReturn is tested on the next line, before any other write, so the test follows
            ' this insert.
            WriteData()
            ' The old sync rows are cleared and new ones queued only when m_lngReturn is above
            ' zero after the insert. Otherwise this step is skipped entirely.
            If m_lngReturn > 0 Then
                strWhichTable = "DefinedLabels"
                ' Pending sync rows for this record and table are removed before new ones are
                ' queued. Rows count as pending when Tagged is '' or NULL. Rows with any other
                ' Tagged value are left in place.
                strSQL = "DELETE FROM DranoRenRI"
                ' The delete is limited to the new record ID, the current online ID and the
                ' DefinedLabels table. Pending rows for other records or tables stay.
                strSQL = strSQL & " WHERE RecordID = '" & Replace(strNewID, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                ' strWhichTable is not quote-doubled. It only ever holds the fixed text
                ' "DefinedLabels" set just above.
                strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                ' The delete runs before the queueing loop, so the rows that loop inserts are not
                ' removed by it.
                WriteData()
                ' This queues one DranoRenRI row per online user of the current database. WhoFor is
                ' the user name and WhichTable is "DefinedLabels". With 3 users, 3 rows are
                ' inserted. With a count of 0 the loop body never runs and nothing is queued.
                For intCount1 = 1 To p_shoOnlineUsers(p_shoDataBase)
                    ' Each queued row carries the record ID, online ID, user name and table name.
                    ' Tagged is not given, so new rows get whatever the table supplies for that
                    ' column.
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & Replace(strNewID, "'", "''") & "'"
                    strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                    ' p_strOnlineUsers is indexed first by slot and then by user number from 1. A
                    ' blank entry within the count still queues a row with an empty WhoFor.
                    strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, intCount1), "'", "''") & "'"
                    strSQL = strSQL & ", '" & strWhichTable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    ' Each user's insert is its own WriteData call. A failure partway through the
                    ' loop leaves the rows written so far in place.
                    WriteData()
                Next intCount1
            End If
        End If

        ' The flag is set on both paths, whether the labels row was read or had to be created.
        m_shoFirstThrough = 1

        ' PopulateStateAPRHistory runs before cboStateName is cleared and refilled below.
        PopulateStateAPRHistory()

        ' The combo is rebuilt from the non-blank state boxes in order, so an item's position is
        ' not the state's number. With State1 "NY", State2 blank and State3 "NJ", the items are NY
        ' and NJ, and NJ sits at index 1, not 2.
        cboStateName.Items.Clear()
        ' This test uses the box text as it stands, without Trim. Text loaded from the database
        ' was already trimmed, but text that was already in a box is used as it is.
        If txtState1.Text > "" Then
            cboStateName.Items.Add(txtState1.Text)
        End If
        If txtState2.Text > "" Then
            cboStateName.Items.Add(txtState2.Text)
        End If
        If txtState3.Text > "" Then
            cboStateName.Items.Add(txtState3.Text)
        End If
        If txtState4.Text > "" Then
            cboStateName.Items.Add(txtState4.Text)
        End If

        ' Each state is stored twice. The m_strStateStart copies hold the values as loaded, and
        ' they are read from the text boxes, so they are blank or designer text when no
        ' PreferencesOther row was found.
        m_strState1 = txtState1.Text
        m_strStateStart1 = txtState1.Text
        ' Each m_strState and m_strStateStart pair starts equal, so any later difference between
        ' them comes from changes made after loading.
        m_strState2 = txtState2.Text
        m_strStateStart2 = txtState2.Text
        m_strState3 = txtState3.Text
        m_strStateStart3 = txtState3.Text
        m_strState4 = txtState4.Text
        m_strStateStart4 = txtState4.Text

        ' The users, status and motion type lists are built after the state copies are taken.
        PopulateUsersList()
        PopulateStatusList()
        PopulateMotionTypesList()

        ' The Company ID box gets the raw online ID. Quote doubling applies only to SQL text, so
        ' an ID such as O'Hare is shown with its single apostrophe.
        txtCompanyId.Text = p_strOnlineID(p_shoDataBase)
        PopulateOnlineBox()

        ' The cursor is restored before SetCommandColors and the document path reads, so those run
        ' under the normal cursor.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        ' SetCommandColors runs after the colour fields and Selected buttons were set above.
        SetCommandColors()

        ' lstRemote and txtNewID are enabled here, although nothing earlier in this method
        ' disabled them.
        cmdCloseIndy.Enabled = True
        CmdSave.Enabled = True
        cmdEnter.Enabled = True
        lstRemote.Enabled = True
        txtNewID.Enabled = True
        cmdCreditorsWith.Enabled = True
        cmdCreditorsWithOut.Enabled = True
        ' Report style combos still blank after loading default to "Statement - Style 1". This
        ' covers both a stored blank and a missing PreferencesOther row.
        If cboPayAsYouGo.Text = "" Then
            ' All eight report combos share the same fallback text, and each is checked on its
            ' own.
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

        ' Document paths are reloaded into the global arrays for every slot with a non-blank
        ' online ID, not just the current one. A slot with no DocPaths row keeps the paths it
        ' already had. Unlike the fields above, these values are not trimmed.
        For I = 1 To 5
            ' Slots with a blank online ID are skipped, so their path entries keep their earlier
            ' values.
            If p_strOnlineID(I) > "" Then
                ' Only the three path columns are selected here, unlike the full-row reads above.
                strSQL = "SELECT AttDocsPath, MergeDocsPath, NonSchDocsPath FROM DocPaths"
                strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(I), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                ' The "U" target is read through ReadMain, and its rows are taken from
                ' m_recSelectU.
                m_strWhichRead = "U"
                ReadMain()
                If m_recSelectU.Rows.Count > 0 Then
                    ' The path columns are not tested for blank. A NULL becomes "" through
                    ' ToString, so a row with an empty path clears that slot's stored path, unlike
                    ' the blank-skip rule used for the form fields.
                    p_strAttDocsPath(I) = m_recSelectU.Rows(0).Item("AttDocsPath").ToString
                    p_strMergeDocsPath(I) = m_recSelectU.Rows(0).Item("MergeDocsPath").ToString
                    p_strNonSchDocsPath(I) = m_recSelectU.Rows(0).Item("NonSchDocsPath").ToString
                End If
            End If
        Next I

        ' The labels show only the current slot's paths, after all slots have been refreshed.
        lblAttDocsPath.Text = p_strAttDocsPath(p_shoDataBase)
        ' The labels show the raw path text, including any outer spaces, because the path values
        ' were not trimmed.
        lblMergeDocsPath.Text = p_strMergeDocsPath(p_shoDataBase)
        lblNonSchDocsPath.Text = p_strNonSchDocsPath(p_shoDataBase)

        ' The remaining commands are enabled only after the document path reads, so they stay off
        ' while those reads run.
        cmdDeleteAccounts.Enabled = True
        cmdDeleteDebtors.Enabled = True
        cmdDeleteCreditors.Enabled = True
        CmdCancel.Enabled = True
        cmdGoLetters.Enabled = True
        cmdSaveGoLetters.Enabled = True
        cmdSetRate.Enabled = True
        cmdDeleteRate.Enabled = True
        ' lstUsers is enabled here, although it was not disabled at the start of this method.
        lstUsers.Enabled = True
        cmdNewUser.Enabled = True
        ' This is reset only after every field has been filled, so it starts from 0 once loading
        ' is finished.
        m_shoAccessChanged = 0

        ' CloseConnections is the last call, after every read and write in this method, so no
        ' query is issued once it has run.
        CloseConnections()

    End Sub

End Class
