' Searches debtors, creditors, accounts, courts and sheriffs, and other addresses for the text in
' txtSearch, and fills lstResults with one fixed-format line per matching field. For each source,
' a SQL query built from strClickPart fetches every row where any searchable column matches. A
' second pass over the rows in m_recSelect1 keeps only the field group chosen by the opt* buttons,
' so the query acts as a broad prefilter and the loop does the final choice. The slot arrays
' sField, sData and iMatching are reused by all five sources, each with its own slot layout. The
' button is disabled while the search runs, and the match count is shown at the end.
Partial Public Class FrmFind
    Inherits Form

    Private Sub Search()

        Dim lngY As Long
        Dim lngZ As Long
        Dim TempString As String
        Dim strLastLetter As String = ""
        Dim strClickPart As String = ""
        Dim lngA As Long
        Dim lngB As Long
        Dim strF1 As String
        Dim strF3 As String
        Dim strF4 As String
        Dim strF5 As String
        Dim strF6 As String
        ' Set to 1 when the Judgment-based queries must be limited to one WhoAssigned value, and
        ' to 0 when they are not.
        Dim shoSearchUser As Short

        ' Field slots 0 to 25, shared by all five queries. Each source fills the slots its own
        ' layout uses, per row. Slot 0 is never filled, so a range of 0 to 0 yields nothing.
        Dim sField(25) As String
        Dim sData(25) As String
        Dim iMatching(25) As Short
        Dim strForWork As String
        Dim strSoundExLast As String
        Dim strSoundExFirst As String

        ' The trimmed text is written back to the box. An empty search returns before the button
        ' is disabled, so the form stays usable.
        txtSearch.Text = Trim$(txtSearch.Text)
        If txtSearch.Text = "" Then
            Exit Sub
        End If
        cmdFind.Enabled = False
        lblMatchHeader.Visible = False
        lblMatches.Visible = False

        Dim strTemp As String
        Dim strWorkLetter As String
        Dim strWorkSearch2 As String
        Dim strWhoAssigned As String

        ' By default only judgments assigned to the current user's ID for this database are
        ' searched.
        shoSearchUser = 1
        strWhoAssigned = p_strUserID(p_shoDataBase)
        ' The admin box lifts the per-user limit.
        If chkAdmin.Checked = True Then
            shoSearchUser = 0
        End If
        ' The check runs after the admin check, so a name picked in lstWhoAssigned in find-select
        ' mode 1 brings the limit back for that name, even when admin is ticked.
        If p_shoFindSelect(p_shoDataBase) = 1 And lstWhoAssigned.Text > "" Then
            shoSearchUser = 1
            strWhoAssigned = Trim$(lstWhoAssigned.Text)
        End If

        Cursor.Current = Cursors.WaitCursor

        TempString = UCase$(txtSearch.Text)
        strSoundExLast = Microsoft.VisualBasic.Left$(TempString, 1)
        If Len(TempString) > 1 Then
            For lngY = 2 To Len(TempString)
                strForWork = Mid$(TempString, CInt(lngY), 1)
                ' A letter equal to the one just before it adds no digit, but it is still recorded
                ' as the last letter. For example, "LEE" codes only L and becomes "L000" after
                ' padding.
                If strForWork = strLastLetter Then GoTo NextTime
                ' Letters not listed here, such as vowels, H, W and Y, add no digit.
                If strForWork = "B" Or strForWork = "P" Or strForWork = "F" Or strForWork = "V" Then strSoundExLast = strSoundExLast & "1"
                If strForWork = "C" Or strForWork = "S" Or strForWork = "G" Or strForWork = "J" Then strSoundExLast = strSoundExLast & "2"
                If strForWork = "K" Or strForWork = "Q" Or strForWork = "X" Or strForWork = "Z" Then strSoundExLast = strSoundExLast & "2"
                If strForWork = "D" Or strForWork = "T" Then strSoundExLast = strSoundExLast & "3"
                If strForWork = "L" Then strSoundExLast = strSoundExLast & "4"
                If strForWork = "M" Or strForWork = "N" Then strSoundExLast = strSoundExLast & "5"
                If strForWork = "R" Then strSoundExLast = strSoundExLast & "6"
NextTime:
                strLastLetter = strForWork
            Next lngY
        End If
        ' Padding with zeros and then cutting to four characters gives a fixed length. For
        ' example, "S53" becomes "S530" and "S5312" becomes "S531".
        strSoundExLast = strSoundExLast & "0000"
        strSoundExLast = Microsoft.VisualBasic.Left$(strSoundExLast, 4)
        strSoundExFirst = strSoundExLast
        If InStr(strSoundExFirst, "'") > 0 Then
            strSoundExFirst = ""
            strSoundExLast = ""
        End If

        lstResults.Items.Clear()

        ' strSave keeps the unescaped text for the client-side comparisons below. strWorkSearch2
        ' is the SQL-literal form.
        Dim strSave As String = txtSearch.Text
        strWorkSearch2 = strSave
        TempString = strSave
        ' Doubles each apostrophe so the text can sit inside a quoted SQL literal. For example,
        ' O'NEIL becomes O''NEIL.
        If InStr(TempString, "'") > 0 Then
            strTemp = ""
            For lngY = 1 To Len(TempString)
                strWorkLetter = Mid$(TempString, CInt(lngY), 1)
                If strWorkLetter = "'" Then
                    strTemp = strTemp & "'"
                End If
                strTemp = strTemp & strWorkLetter
            Next lngY
            strWorkSearch2 = strTemp
        End If
        ' strClickPart is the comparison appended after every column name in the WHERE clauses of
        ' all five queries: a LIKE with % on both sides for "contains", or an exact = for
        ' "equals".
        If optContains.Checked = True Then strClickPart = " LIKE '%" & strWorkSearch2 & "%'"
        If optEquals.Checked = True Then strClickPart = " = '" & strWorkSearch2 & "'"

        If chkCase.Checked = False Then
            strSave = UCase$(strSave)
        End If
        lngA = 0
        lngB = 0

        ' Joins Debtors to DebtorsOther, DebtorIndex and Judgment on OnlineID plus the ID and
        ' account keys, so each debtor row also carries its employer and bank columns.
        strF1 = "SELECT Debtors.*, DebtorsOther.EName, DebtorsOther.EAddress, DebtorsOther.EContact_Name,"
        strF1 = strF1 & " DebtorsOther.BankName, DebtorsOther.BAddress"
        strF1 = strF1 & " FROM DebtorsOther INNER JOIN (Judgment INNER JOIN (DebtorIndex INNER JOIN Debtors ON (DebtorIndex.OnlineID = Debtors.OnlineID)"
        strF1 = strF1 & " AND (DebtorIndex.IdNumber = Debtors.IdNumber)) ON (Judgment.OnlineID = DebtorIndex.OnlineID)"
        strF1 = strF1 & " AND (Judgment.AccountNumber = DebtorIndex.AccountNumber)) ON (DebtorsOther.OnlineID = Debtors.OnlineID)"
        strF1 = strF1 & " AND (DebtorsOther.IDNumber = Debtors.IdNumber)"
        strF1 = strF1 & " WHERE (Debtors.D_LAST_NAME" & strClickPart
        strF1 = strF1 & " OR Debtors.D_FIRST_NAME" & strClickPart
        strF1 = strF1 & " OR Debtors.D_MAILNAME" & strClickPart
        strF1 = strF1 & " OR Debtors.D_ADDRESS" & strClickPart
        strF1 = strF1 & " OR Debtors.D_CITY" & strClickPart
        strF1 = strF1 & " OR Debtors.D_State" & strClickPart
        strF1 = strF1 & " OR Debtors.D_Zip" & strClickPart
        ' Both sound-code columns are compared against the same code, because strSoundExFirst was
        ' copied from strSoundExLast.
        strF1 = strF1 & " OR Debtors.SoundExLast = '" & strSoundExLast & "'"
        strF1 = strF1 & " OR Debtors.SoundExFirst = '" & strSoundExFirst & "'"
        strF1 = strF1 & " OR Debtors.Landlord" & strClickPart
        strF1 = strF1 & " OR Debtors.D_DL_STATE" & strClickPart
        strF1 = strF1 & " OR Debtors.AKA" & strClickPart
        strF1 = strF1 & " OR Debtors.D_SPOUSE_NAME" & strClickPart
        strF1 = strF1 & " OR Debtors.D_SPOUSE_DL_STATE" & strClickPart
        strF1 = strF1 & " OR DebtorsOther.ENAME" & strClickPart
        strF1 = strF1 & " OR DebtorsOther.EADDRESS" & strClickPart
        strF1 = strF1 & " OR DebtorsOther.EContact_Name" & strClickPart
        strF1 = strF1 & " OR DebtorsOther.BANKNAME" & strClickPart
        strF1 = strF1 & " OR DebtorsOther.BADDRESS" & strClickPart
        strF1 = strF1 & " OR Debtors.D_EMAIL" & strClickPart
        strF1 = strF1 & " OR Debtors.CountyResidence" & strClickPart
        strF1 = strF1 & " OR Debtors.D_SSN" & strClickPart
        strF1 = strF1 & " OR Debtors.D_SPOUSE_SSN" & strClickPart
        strF1 = strF1 & ")"
        ' Rows marked NeedDelete in any of the three tables are left out. A NULL flag counts as
        ' not deleted.
        strF1 = strF1 & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
        strF1 = strF1 & " AND (DebtorsOther.NeedDelete = FALSE OR DebtorsOther.NeedDelete IS NULL)"
        strF1 = strF1 & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
        ' Limits results to judgments assigned to strWhoAssigned, with apostrophes doubled for the
        ' literal.
        If shoSearchUser = 1 Then
            strF1 = strF1 & " AND Judgment.WhoAssigned = '" & Replace(strWhoAssigned, "'", "''") & "'"
        End If
        ' Every query is also limited to the OnlineID of the current database index p_shoDataBase.
        strF1 = strF1 & " AND Debtors.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strF1
        ' Records the source line number of this call before ReadData runs. StackFrame(True)
        ' reports a line number only when debug symbols are available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ' ReadData is driven by m_strSQL and m_strWhichRead. The code that follows reads the rows
        ' it left in m_recSelect1.
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For lngY = 0 To m_recSelect1.Rows.Count - 1
                ' The debtor slot layout: 1–7 are name-like fields, 8–11 are last name, last sound
                ' code, first name and first sound code, 12–14 are addresses, 15–19 are city,
                ' states and zip, 20 is email, 21 is county, and 22–23 are SSNs.
                strF3 = Trim$(m_recSelect1.Rows(lngY).Item("IDNumber").ToString)
                sData(1) = Trim$(m_recSelect1.Rows(lngY).Item("D_MAILNAME").ToString)
                sData(2) = Trim$(m_recSelect1.Rows(lngY).Item("Landlord").ToString)
                sData(3) = Trim$(m_recSelect1.Rows(lngY).Item("AKA").ToString)
                sData(4) = Trim$(m_recSelect1.Rows(lngY).Item("D_SPOUSE_NAME").ToString)
                sData(5) = Trim$(m_recSelect1.Rows(lngY).Item("ENAME").ToString)
                sData(6) = Trim$(m_recSelect1.Rows(lngY).Item("EContact_Name").ToString)
                sData(7) = Trim$(m_recSelect1.Rows(lngY).Item("BANKNAME").ToString)
                sData(8) = Trim$(m_recSelect1.Rows(lngY).Item("D_LAST_NAME").ToString)
                sData(9) = Trim$(m_recSelect1.Rows(lngY).Item("SoundExLast").ToString)
                sData(10) = Trim$(m_recSelect1.Rows(lngY).Item("D_FIRST_NAME").ToString)
                sData(11) = Trim$(m_recSelect1.Rows(lngY).Item("SoundExFirst").ToString)
                sData(12) = Trim$(m_recSelect1.Rows(lngY).Item("D_ADDRESS").ToString)
                sData(13) = Trim$(m_recSelect1.Rows(lngY).Item("EADDRESS").ToString)
                sData(14) = Trim$(m_recSelect1.Rows(lngY).Item("BADDRESS").ToString)
                sData(15) = Trim$(m_recSelect1.Rows(lngY).Item("D_CITY").ToString)
                sData(16) = Trim$(m_recSelect1.Rows(lngY).Item("D_State").ToString)
                sData(17) = Trim$(m_recSelect1.Rows(lngY).Item("D_DL_STATE").ToString)
                sData(18) = Trim$(m_recSelect1.Rows(lngY).Item("D_SPOUSE_DL_STATE").ToString)
                sData(19) = Trim$(m_recSelect1.Rows(lngY).Item("D_Zip").ToString)
                sData(20) = Trim$(m_recSelect1.Rows(lngY).Item("D_EMAIL").ToString)
                sData(21) = Trim$(m_recSelect1.Rows(lngY).Item("CountyResidence").ToString)
                sData(22) = Trim$(m_recSelect1.Rows(lngY).Item("D_SSN").ToString)
                sData(23) = Trim$(m_recSelect1.Rows(lngY).Item("D_SPOUSE_SSN").ToString)
                strF4 = Trim$(m_recSelect1.Rows(lngY).Item("D_LAST_NAME").ToString)
                strF5 = Trim$(m_recSelect1.Rows(lngY).Item("D_FIRST_NAME").ToString)
                ' Builds the display name "Last, First", or just the last name when the first is
                ' empty. For example, SMITH and JOHN give "SMITH, JOHN".
                strF6 = strF4
                If strF5 > "" Then strF6 = strF6 & ", "
                strF6 = Trim$(strF6 & strF5)
                If optName.Checked = True Then
                    lngA = 1
                    lngB = 7
                End If
                If optLastName.Checked = True Then
                    lngA = 8
                    lngB = 9
                End If
                If optFirstName.Checked = True Then
                    lngA = 10
                    lngB = 11
                End If
                If optAddress.Checked = True Then
                    lngA = 12
                    lngB = 14
                End If
                If optCity.Checked = True Then
                    lngA = 15
                    lngB = 15
                End If
                If optState.Checked = True Then
                    lngA = 16
                    lngB = 18
                End If
                If optZip.Checked = True Then
                    lngA = 19
                    lngB = 19
                End If
                If optEmail.Checked = True Then
                    lngA = 20
                    lngB = 20
                End If
                If optCountyRes.Checked = True Then
                    lngA = 21
                    lngB = 21
                End If
                If optSSN.Checked = True Then
                    lngA = 22
                    lngB = 23
                End If
                ' Copies the chosen slots into sField for comparison, so sData keeps the stored
                ' case for display. The match flags are also cleared here.
                For lngZ = lngA To lngB
                    sField(lngZ) = sData(lngZ)
                    iMatching(lngZ) = 0
                Next lngZ
                If chkCase.Checked = False Then
                    For lngZ = lngA To lngB
                        sField(lngZ) = UCase$(sField(lngZ))
                    Next lngZ
                End If
                ' In "contains" mode a field counts when the search text occurs anywhere in it.
                If optContains.Checked = True Then
                    For lngZ = lngA To lngB
                        If InStr(sField(lngZ), strSave) > 0 Then
                            iMatching(lngZ) = 1
                        End If
                        iMatching(9) = 0
                        iMatching(11) = 0
                    Next lngZ
                End If
                If optEquals.Checked = True Then
                    For lngZ = lngA To lngB
                        If sField(lngZ) = strSave Then
                            iMatching(lngZ) = 1
                        End If
                    Next lngZ
                End If
                ' The sound-code checks run for every row. They only produce output when the
                ' last-name range (8–9) or first-name range (10–11) is chosen, because only lngA
                ' to lngB is read below.
                If strSoundExLast = sField(9) Then iMatching(9) = 1
                If strSoundExFirst = sField(11) Then iMatching(11) = 1
                ' Adds one list entry per matching slot. A debtor that matches in two slots of the
                ' range, such as last name and its sound code, is listed twice.
                For lngZ = lngA To lngB
                    If iMatching(lngZ) = 1 Then
                        strF1 = sData(lngZ) & Space$(35)
                        ' All name and sound-code hits show the combined "Last, First" name, not
                        ' the single field.
                        If lngZ = 8 Then strF1 = strF6 & Space$(35)
                        If lngZ = 9 Then strF1 = strF6 & Space$(35)
                        If lngZ = 10 Then strF1 = strF6 & Space$(35)
                        If lngZ = 11 Then strF1 = strF6 & Space$(35)
                        If lngZ = 12 Then
                            ' A street hit shows "address, city  state", with two spaces before
                            ' the state.
                            strF1 = sData(12) & ", " & sData(15) & Space$(2)
                            strF1 = strF1 & sData(16) & Space$(35)
                        End If
                        ' An employer or bank address hit is shown after the employer or bank
                        ' name.
                        If lngZ = 13 Then strF1 = sData(5) & ", " & sData(13) & Space$(35)
                        If lngZ = 14 Then strF1 = sData(7) & ", " & sData(14) & Space$(35)
                        If lngZ = 15 Then strF1 = sData(12) & ", " & sData(15) & Space$(35)
                        If lngZ = 16 Then strF1 = sData(12) & ", " & sData(15) & Space$(2) & sData(16) & Space$(35)
                        If lngZ = 21 Then strF1 = strF6 & Space$(35)
                        ' Each text is padded with 35 spaces and then cut to 30, so the first
                        ' column is always exactly 30 characters. For example, "ACME" becomes
                        ' "ACME" plus 26 spaces.
                        strF1 = Microsoft.VisualBasic.Left$(strF1, 30)
                        strF1 = strF1 & Space$(5) & "Debtor"
                        ' After the type label and 50 spaces, the record key follows a run of #
                        ' marks. The run is one # for debtors, two for creditors, three for
                        ' accounts, four for courts and sheriffs, and five for other addresses.
                        ' Six # then precede the OnlineID and seven precede the database index.
                        strF1 = strF1 & Space$(50) & "#" & strF3
                        strF1 = strF1 & "######" & p_strOnlineID(p_shoDataBase)
                        strF1 = strF1 & "#######" & Trim$(p_shoDataBase)
                        ' The lngZ > 0 check keeps slot 0 from ever producing an entry.
                        If lngZ > 0 Then lstResults.Items.Add(strF1)
                    End If
                Next lngZ
            Next lngY
        End If

        ' The range is reset so a choice with no creditor range, such as memo, tests only the
        ' empty slot 0.
        lngA = 0
        lngB = 0

        ' Creditors are joined to Judgment so the WhoAssigned limit applies. Rows are filtered on
        ' Creditors.NeedDelete only.
        strF1 = "SELECT Creditors.*"
        strF1 = strF1 & " FROM Creditors INNER JOIN Judgment ON"
        strF1 = strF1 & " (Judgment.CreditorID = Creditors.IDNUMBER) AND"
        strF1 = strF1 & " (Judgment.OnlineID = Creditors.OnlineID)"
        strF1 = strF1 & " WHERE (Creditors.C_CreditorsIDName" & strClickPart
        strF1 = strF1 & " OR Creditors.C_PrimaryLastName" & strClickPart
        strF1 = strF1 & " OR Creditors.C_PrimaryFirstName" & strClickPart
        strF1 = strF1 & " OR Creditors.C_PrimaryMailname" & strClickPart
        strF1 = strF1 & " OR Creditors.C_PrimaryMailname2" & strClickPart
        strF1 = strF1 & " OR Creditors.C_PrimaryEmail" & strClickPart
        strF1 = strF1 & " OR Creditors.C_PrimaryAddress1" & strClickPart
        strF1 = strF1 & " OR Creditors.C_PrimaryAddress2" & strClickPart
        strF1 = strF1 & " OR Creditors.C_PrimaryCity" & strClickPart
        strF1 = strF1 & " OR Creditors.C_PrimaryState" & strClickPart
        strF1 = strF1 & " OR Creditors.C_PrimaryZip" & strClickPart
        strF1 = strF1 & " OR Creditors.Other" & strClickPart
        strF1 = strF1 & ")"
        strF1 = strF1 & " AND (Creditors.NeedDelete = FALSE OR Creditors.NeedDelete IS NULL)"
        If shoSearchUser = 1 Then
            strF1 = strF1 & " AND Judgment.WhoAssigned = '" & Replace(strWhoAssigned, "'", "''") & "'"
        End If
        strF1 = strF1 & " AND Creditors.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strF1
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For lngY = 0 To m_recSelect1.Rows.Count - 1
                strF3 = Trim$(m_recSelect1.Rows(lngY).Item("IDNumber").ToString)
                ' The creditor layout: 2–5 are name fields and Other, 8–9 are last and first name,
                ' 10–12 are the address lines and Other, and 15–18 are city, state, zip and email.
                ' Slot 1 is not used.
                sData(2) = Trim$(m_recSelect1.Rows(lngY).Item("C_CreditorsIDName").ToString)
                sData(3) = Trim$(m_recSelect1.Rows(lngY).Item("C_PrimaryMailname").ToString)
                sData(4) = Trim$(m_recSelect1.Rows(lngY).Item("C_PrimaryMailname2").ToString)
                sData(5) = Trim$(m_recSelect1.Rows(lngY).Item("Other").ToString)
                sData(8) = Trim$(m_recSelect1.Rows(lngY).Item("C_PrimaryLastName").ToString)
                sData(9) = Trim$(m_recSelect1.Rows(lngY).Item("C_PrimaryFirstName").ToString)
                sData(10) = Trim$(m_recSelect1.Rows(lngY).Item("C_PrimaryAddress1").ToString)
                sData(11) = Trim$(m_recSelect1.Rows(lngY).Item("C_PrimaryAddress2").ToString)
                ' Other fills both slot 5 and slot 12, so it is tested under both the name choice
                ' and the address choice.
                sData(12) = Trim$(m_recSelect1.Rows(lngY).Item("Other").ToString)
                sData(15) = Trim$(m_recSelect1.Rows(lngY).Item("C_PrimaryCity").ToString)
                sData(16) = Trim$(m_recSelect1.Rows(lngY).Item("C_PrimaryState").ToString)
                sData(17) = Trim$(m_recSelect1.Rows(lngY).Item("C_PrimaryZip").ToString)
                sData(18) = Trim$(m_recSelect1.Rows(lngY).Item("C_PrimaryEmail").ToString)
                If optName.Checked = True Then
                    lngA = 2
                    lngB = 5
                End If
                If optLastName.Checked = True Then
                    lngA = 8
                    lngB = 8
                End If
                If optFirstName.Checked = True Then
                    lngA = 9
                    lngB = 9
                End If
                If optAddress.Checked = True Then
                    lngA = 10
                    lngB = 12
                End If
                If optCity.Checked = True Then
                    lngA = 15
                    lngB = 15
                End If
                If optState.Checked = True Then
                    lngA = 16
                    lngB = 16
                End If
                If optZip.Checked = True Then
                    lngA = 17
                    lngB = 17
                End If
                If optEmail.Checked = True Then
                    lngA = 18
                    lngB = 18
                End If
                For lngZ = lngA To lngB
                    sField(lngZ) = sData(lngZ)
                    iMatching(lngZ) = 0
                Next lngZ
                If chkCase.Checked = False Then
                    For lngZ = lngA To lngB
                        sField(lngZ) = UCase$(sField(lngZ))
                    Next lngZ
                End If
                If optContains.Checked = True Then
                    For lngZ = lngA To lngB
                        If InStr(sField(lngZ), strSave) > 0 Then
                            iMatching(lngZ) = 1
                        End If
                    Next lngZ
                End If
                If optEquals.Checked = True Then
                    For lngZ = lngA To lngB
                        If sField(lngZ) = strSave Then
                            iMatching(lngZ) = 1
                        End If
                    Next lngZ
                End If
                For lngZ = lngA To lngB
                    If iMatching(lngZ) = 1 Then
                        strF1 = sData(lngZ) & Space$(35)
                        ' A last-name or first-name hit shows "Last, First", with the comma
                        ' dropped when the first name is empty.
                        If lngZ = 8 Or lngZ = 9 Then
                            strF1 = sData(8)
                            If sData(9) > "" Then strF1 = strF1 & ", "
                            strF1 = strF1 & sData(9) & Space$(35)
                        End If
                        ' Address-line hits and city, state or zip hits all show "Address1, City,
                        ' State". An Other hit in slot 12 falls through to its own text.
                        If lngZ = 10 Or lngZ = 11 Then
                            strF1 = sData(10) & ", " & sData(15) & ", "
                            strF1 = strF1 & sData(16) & Space$(35)
                        End If
                        If lngZ = 15 Or lngZ = 16 Or lngZ = 17 Then
                            strF1 = sData(10) & ", " & sData(15) & ", "
                            strF1 = strF1 & sData(16) & Space$(35)
                        End If
                        strF1 = Microsoft.VisualBasic.Left$(strF1, 30)
                        strF1 = strF1 & Space$(5) & "Creditor"
                        ' Two # marks before the ID mark this entry as a creditor.
                        strF1 = strF1 & Space$(50) & "##" & strF3
                        strF1 = strF1 & "######" & p_strOnlineID(p_shoDataBase)
                        strF1 = strF1 & "#######" & Trim$(p_shoDataBase)
                        If lngZ > 0 Then lstResults.Items.Add(strF1)
                    End If
                Next lngZ
            Next lngY
        End If

        lngA = 0
        lngB = 0

        ' Judgment rows are searched directly, with no NeedDelete filter. The OnlineID check is
        ' the same as in the other queries.
        strF1 = "SELECT Judgment.* FROM Judgment WHERE"
        strF1 = strF1 & " (JC_Agreement_Name" & strClickPart
        strF1 = strF1 & " OR JD_Agreement_Name" & strClickPart
        strF1 = strF1 & " OR PNameLine1" & strClickPart
        strF1 = strF1 & " OR PNameLine2" & strClickPart
        strF1 = strF1 & " OR PNameLine3" & strClickPart
        strF1 = strF1 & " OR Plain1Address" & strClickPart
        strF1 = strF1 & " OR Plain2Address" & strClickPart
        strF1 = strF1 & " OR Plain3Address" & strClickPart
        strF1 = strF1 & " OR DNameLine1" & strClickPart
        strF1 = strF1 & " OR DNameLine2" & strClickPart
        strF1 = strF1 & " OR DNameLine3" & strClickPart
        strF1 = strF1 & " OR Def1Address" & strClickPart
        strF1 = strF1 & " OR Def2Address" & strClickPart
        strF1 = strF1 & " OR Def3Address" & strClickPart
        strF1 = strF1 & " OR Attorney" & strClickPart
        strF1 = strF1 & " OR AttorneyAddress" & strClickPart
        If p_shoReviewMarkSpot = 1 Then
            p_shoReviewMarkSpot = 1
        End If
        strF1 = strF1 & " OR Remarks" & strClickPart
        strF1 = strF1 & " OR County" & strClickPart
        strF1 = strF1 & ")"
        If shoSearchUser = 1 Then
            strF1 = strF1 & " AND Judgment.WhoAssigned = '" & Replace(strWhoAssigned, "'", "''") & "'"
        End If
        strF1 = strF1 & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strF1
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For lngY = 0 To m_recSelect1.Rows.Count - 1
                ' The account key is AccountNumber. Slots 1–9 are agreement, party and attorney
                ' names, 10–16 are their addresses in the same order, and 17–18 are remarks and
                ' county.
                strF3 = Trim$(m_recSelect1.Rows(lngY).Item("AccountNumber").ToString)
                sData(1) = Trim$(m_recSelect1.Rows(lngY).Item("JC_Agreement_Name").ToString)
                sData(2) = Trim$(m_recSelect1.Rows(lngY).Item("JD_Agreement_Name").ToString)
                sData(3) = Trim$(m_recSelect1.Rows(lngY).Item("PNameLine1").ToString)
                sData(4) = Trim$(m_recSelect1.Rows(lngY).Item("PNameLine2").ToString)
                sData(5) = Trim$(m_recSelect1.Rows(lngY).Item("PNameLine3").ToString)
                sData(6) = Trim$(m_recSelect1.Rows(lngY).Item("DNameLine1").ToString)
                sData(7) = Trim$(m_recSelect1.Rows(lngY).Item("DNameLine2").ToString)
                sData(8) = Trim$(m_recSelect1.Rows(lngY).Item("DNameLine3").ToString)
                sData(9) = Trim$(m_recSelect1.Rows(lngY).Item("Attorney").ToString)
                sData(10) = Trim$(m_recSelect1.Rows(lngY).Item("Plain1Address").ToString)
                sData(11) = Trim$(m_recSelect1.Rows(lngY).Item("Plain2Address").ToString)
                sData(12) = Trim$(m_recSelect1.Rows(lngY).Item("Plain3Address").ToString)
                sData(13) = Trim$(m_recSelect1.Rows(lngY).Item("Def1Address").ToString)
                sData(14) = Trim$(m_recSelect1.Rows(lngY).Item("Def2Address").ToString)
                sData(15) = Trim$(m_recSelect1.Rows(lngY).Item("Def3Address").ToString)
                sData(16) = Trim$(m_recSelect1.Rows(lngY).Item("AttorneyAddress").ToString)
                If p_shoReviewMarkSpot = 1 Then
                    p_shoReviewMarkSpot = 1
                End If
                sData(17) = Trim$(m_recSelect1.Rows(lngY).Item("Remarks").ToString)
                sData(18) = Trim$(m_recSelect1.Rows(lngY).Item("County").ToString)
                strF5 = Trim$(m_recSelect1.Rows(lngY).Item("JD_Agreement_Name").ToString)
                If optName.Checked = True Then
                    lngA = 1
                    lngB = 9
                End If
                ' The last name, first name, city, state, zip and email choices set 0 to 0, so
                ' accounts never match under them.
                If optLastName.Checked = True Then
                    lngA = 0
                    lngB = 0
                End If
                If optFirstName.Checked = True Then
                    lngA = 0
                    lngB = 0
                End If
                If optAddress.Checked = True Then
                    lngA = 10
                    lngB = 16
                End If
                If optCity.Checked = True Then
                    lngA = 0
                    lngB = 0
                End If
                If optState.Checked = True Then
                    lngA = 0
                    lngB = 0
                End If
                If optZip.Checked = True Then
                    lngA = 0
                    lngB = 0
                End If
                If optEmail.Checked = True Then
                    lngA = 0
                    lngB = 0
                End If
                ' Memo searches only Remarks, and county-court searches only County.
                If optMemo.Checked = True Then
                    lngA = 17
                    lngB = 17
                End If
                If optCountyCourt.Checked = True Then
                    lngA = 18
                    lngB = 18
                End If
                For lngZ = lngA To lngB
                    sField(lngZ) = sData(lngZ)
                    iMatching(lngZ) = 0
                Next lngZ
                If chkCase.Checked = False Then
                    For lngZ = lngA To lngB
                        sField(lngZ) = UCase$(sField(lngZ))
                    Next lngZ
                End If
                If optContains.Checked = True Then
                    For lngZ = lngA To lngB
                        If InStr(sField(lngZ), strSave) > 0 Then
                            iMatching(lngZ) = 1
                        End If
                    Next lngZ
                End If
                If optEquals.Checked = True Then
                    For lngZ = lngA To lngB
                        If sField(lngZ) = strSave Then
                            iMatching(lngZ) = 1
                        End If
                    Next lngZ
                End If
                For lngZ = lngA To lngB
                    If iMatching(lngZ) = 1 Then
                        strF1 = sData(lngZ) & Space$(35)
                        ' Address slots 10–16 are shown after the name seven slots earlier. For
                        ' example, slot 13 (Def1Address) is paired with slot 6 (DNameLine1), and
                        ' slot 16 (AttorneyAddress) with slot 9 (Attorney).
                        If lngZ > 9 And lngZ < 17 Then strF1 = sData(lngZ - 7) & ", " & sData(lngZ) & Space$(35)
                        ' A remarks hit shows "Memo: " followed by JD_Agreement_Name, not the
                        ' remark text.
                        If lngZ = 17 Then strF1 = "Memo: " & sData(2) & Space$(35)
                        If lngZ = 18 Then strF1 = strF5 & Space$(35)
                        strF1 = Microsoft.VisualBasic.Left$(strF1, 30)
                        strF1 = strF1 & Space$(5) & "Account"
                        ' Three # marks before AccountNumber mark this entry as an account.
                        strF1 = strF1 & Space$(50) & "###" & strF3
                        strF1 = strF1 & "######" & p_strOnlineID(p_shoDataBase)
                        strF1 = strF1 & "#######" & Trim$(p_shoDataBase)
                        If lngZ > 0 Then lstResults.Items.Add(strF1)
                    End If
                Next lngZ
            Next lngY
        End If

        lngA = 0
        lngB = 0

        ' Courts and sheriffs are not joined to Judgment, so the WhoAssigned limit never applies
        ' here.
        strF1 = "SELECT Courts_Sheriffs.* FROM Courts_Sheriffs WHERE"
        strF1 = strF1 & " (CourtName1" & strClickPart
        strF1 = strF1 & " OR CourtName2" & strClickPart
        strF1 = strF1 & " OR CourtOther1" & strClickPart
        strF1 = strF1 & " OR CourtOther2" & strClickPart
        strF1 = strF1 & " OR SheriffName1" & strClickPart
        strF1 = strF1 & " OR SheriffName2" & strClickPart
        strF1 = strF1 & " OR SheriffOther1" & strClickPart
        strF1 = strF1 & " OR SheriffOther2" & strClickPart
        strF1 = strF1 & " OR CourtAddress1" & strClickPart
        strF1 = strF1 & " OR CourtAddress2" & strClickPart
        strF1 = strF1 & " OR SheriffAddress1" & strClickPart
        strF1 = strF1 & " OR SheriffAddress2" & strClickPart
        strF1 = strF1 & " OR CourtCity" & strClickPart
        strF1 = strF1 & " OR SheriffCity" & strClickPart
        strF1 = strF1 & " OR CourtZip" & strClickPart
        strF1 = strF1 & " OR SheriffZip" & strClickPart
        strF1 = strF1 & " OR CourtEmail" & strClickPart
        strF1 = strF1 & " OR SheriffEmail" & strClickPart
        ' Rows marked NeedDelete are excluded, as in the debtor and creditor queries.
        strF1 = strF1 & ") AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strF1 = strF1 & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strF1
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For lngY = 0 To m_recSelect1.Rows.Count - 1
                strF3 = Trim$(m_recSelect1.Rows(lngY).Item("IdNumber").ToString)
                sData(1) = Trim$(m_recSelect1.Rows(lngY).Item("CourtName1").ToString)
                sData(2) = Trim$(m_recSelect1.Rows(lngY).Item("CourtName2").ToString)
                sData(3) = Trim$(m_recSelect1.Rows(lngY).Item("CourtOther1").ToString)
                sData(4) = Trim$(m_recSelect1.Rows(lngY).Item("CourtOther2").ToString)
                sData(5) = Trim$(m_recSelect1.Rows(lngY).Item("SheriffName1").ToString)
                sData(6) = Trim$(m_recSelect1.Rows(lngY).Item("SheriffName2").ToString)
                sData(7) = Trim$(m_recSelect1.Rows(lngY).Item("SheriffOther1").ToString)
                sData(8) = Trim$(m_recSelect1.Rows(lngY).Item("SheriffOther2").ToString)
                sData(9) = Trim$(m_recSelect1.Rows(lngY).Item("CourtAddress1").ToString)
                sData(10) = Trim$(m_recSelect1.Rows(lngY).Item("CourtAddress2").ToString)
                sData(11) = Trim$(m_recSelect1.Rows(lngY).Item("SheriffAddress1").ToString)
                sData(12) = Trim$(m_recSelect1.Rows(lngY).Item("SheriffAddress2").ToString)
                sData(13) = Trim$(m_recSelect1.Rows(lngY).Item("CourtCity").ToString)
                sData(14) = Trim$(m_recSelect1.Rows(lngY).Item("SheriffCity").ToString)
                sData(15) = Trim$(m_recSelect1.Rows(lngY).Item("CourtZip").ToString)
                sData(16) = Trim$(m_recSelect1.Rows(lngY).Item("SheriffZip").ToString)
                sData(17) = Trim$(m_recSelect1.Rows(lngY).Item("CourtEmail").ToString)
                sData(18) = Trim$(m_recSelect1.Rows(lngY).Item("SheriffEmail").ToString)
                ' Only name, address, city, zip and email have court and sheriff ranges. Odd slots
                ' hold court fields and even slots hold sheriff fields within each pair.
                If optName.Checked = True Then
                    lngA = 1
                    lngB = 8
                End If
                If optAddress.Checked = True Then
                    lngA = 9
                    lngB = 12
                End If
                If optCity.Checked = True Then
                    lngA = 13
                    lngB = 14
                End If
                If optZip.Checked = True Then
                    lngA = 15
                    lngB = 16
                End If
                If optEmail.Checked = True Then
                    lngA = 17
                    lngB = 18
                End If
                For lngZ = lngA To lngB
                    sField(lngZ) = sData(lngZ)
                    iMatching(lngZ) = 0
                Next lngZ
                If chkCase.Checked = False Then
                    For lngZ = lngA To lngB
                        sField(lngZ) = UCase$(sField(lngZ))
                    Next lngZ
                End If
                If optContains.Checked = True Then
                    For lngZ = lngA To lngB
                        If InStr(sField(lngZ), strSave) > 0 Then
                            iMatching(lngZ) = 1
                        End If
                    Next lngZ
                End If
                If optEquals.Checked = True Then
                    For lngZ = lngA To lngB
                        If sField(lngZ) = strSave Then
                            iMatching(lngZ) = 1
                        End If
                    Next lngZ
                End If
                For lngZ = lngA To lngB
                    If iMatching(lngZ) = 1 Then
                        strF1 = sData(lngZ) & Space$(35)
                        If lngZ = 9 Or lngZ = 10 Then strF1 = sData(1) & ", " & sData(lngZ) & Space$(35)
                        If lngZ = 11 Or lngZ = 12 Then strF1 = sData(5) & ", " & sData(lngZ) & Space$(35)
                        If lngZ = 13 Or lngZ = 15 Then
                            strF1 = sData(1) & ", " & sData(9) & ", "
                            strF1 = strF1 & sData(13) & Space$(35)
                        End If
                        If lngZ = 14 Or lngZ = 16 Then
                            strF1 = sData(5) & ", " & sData(11) & ", "
                            strF1 = strF1 & sData(14) & Space$(35)
                        End If
                        strF1 = Microsoft.VisualBasic.Left$(strF1, 30)
                        strF1 = strF1 & Space$(5) & "Court/Sheriff"
                        ' Four # marks before IdNumber mark this entry as a court or sheriff.
                        strF1 = strF1 & Space$(50) & "####" & strF3
                        strF1 = strF1 & "######" & p_strOnlineID(p_shoDataBase)
                        strF1 = strF1 & "#######" & Trim$(p_shoDataBase)
                        If lngZ > 0 Then lstResults.Items.Add(strF1)
                    End If
                Next lngZ
            Next lngY
        End If

        lngA = 0
        lngB = 0

        ' Other addresses also skip the WhoAssigned limit. Here the NeedDelete filter comes after
        ' the OnlineID check.
        strF1 = "SELECT OtherAddresses.* FROM OtherAddresses WHERE"
        strF1 = strF1 & " (LastName" & strClickPart
        strF1 = strF1 & " OR FirstName" & strClickPart
        strF1 = strF1 & " OR MailName1" & strClickPart
        strF1 = strF1 & " OR MailName2" & strClickPart
        strF1 = strF1 & " OR Address1" & strClickPart
        strF1 = strF1 & " OR Address2" & strClickPart
        strF1 = strF1 & " OR City" & strClickPart
        strF1 = strF1 & " OR State" & strClickPart
        strF1 = strF1 & " OR Zip" & strClickPart
        strF1 = strF1 & " OR Email" & strClickPart
        strF1 = strF1 & ") AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        strF1 = strF1 & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        m_strSQL = strF1
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For lngY = 0 To m_recSelect1.Rows.Count - 1
                strF3 = Trim$(m_recSelect1.Rows(lngY).Item("IdNumber").ToString)
                sData(1) = Trim$(m_recSelect1.Rows(lngY).Item("MailName1").ToString)
                sData(2) = Trim$(m_recSelect1.Rows(lngY).Item("MailName2").ToString)
                sData(3) = Trim$(m_recSelect1.Rows(lngY).Item("LastName").ToString)
                sData(4) = Trim$(m_recSelect1.Rows(lngY).Item("FirstName").ToString)
                sData(5) = Trim$(m_recSelect1.Rows(lngY).Item("Address1").ToString)
                sData(6) = Trim$(m_recSelect1.Rows(lngY).Item("Address2").ToString)
                sData(7) = Trim$(m_recSelect1.Rows(lngY).Item("City").ToString)
                sData(8) = Trim$(m_recSelect1.Rows(lngY).Item("State").ToString)
                sData(9) = Trim$(m_recSelect1.Rows(lngY).Item("Zip").ToString)
                sData(10) = Trim$(m_recSelect1.Rows(lngY).Item("Email").ToString)
                ' The layout: 1–2 are mail names, 3–4 are last and first name, 5–6 are the address
                ' lines, 7–9 are city, state and zip, and 10 is email.
                If optName.Checked = True Then
                    lngA = 1
                    lngB = 2
                End If
                If optLastName.Checked = True Then
                    lngA = 3
                    lngB = 3
                End If
                If optFirstName.Checked = True Then
                    lngA = 4
                    lngB = 4
                End If
                If optAddress.Checked = True Then
                    lngA = 5
                    lngB = 6
                End If
                If optCity.Checked = True Then
                    lngA = 7
                    lngB = 7
                End If
                If optState.Checked = True Then
                    lngA = 8
                    lngB = 8
                End If
                If optZip.Checked = True Then
                    lngA = 9
                    lngB = 9
                End If
                If optEmail.Checked = True Then
                    lngA = 10
                    lngB = 10
                End If
                For lngZ = lngA To lngB
                    sField(lngZ) = sData(lngZ)
                    iMatching(lngZ) = 0
                Next lngZ
                If chkCase.Checked = False Then
                    For lngZ = lngA To lngB
                        sField(lngZ) = UCase$(sField(lngZ))
                    Next lngZ
                End If
                If optContains.Checked = True Then
                    For lngZ = lngA To lngB
                        If InStr(sField(lngZ), strSave) > 0 Then
                            iMatching(lngZ) = 1
                        End If
                    Next lngZ
                End If
                If optEquals.Checked = True Then
                    For lngZ = lngA To lngB
                        If sField(lngZ) = strSave Then
                            iMatching(lngZ) = 1
                        End If
                    Next lngZ
                End If
                For lngZ = lngA To lngB
                    If iMatching(lngZ) = 1 Then
                        strF1 = sData(lngZ) & Space$(35)
                        ' A last-name or first-name hit shows "Last, First", with the comma
                        ' dropped when the first name is empty.
                        If lngZ = 3 Or lngZ = 4 Then
                            strF1 = sData(3)
                            If sData(4) > "" Then strF1 = strF1 & ", "
                            strF1 = strF1 & sData(4) & Space$(35)
                        End If
                        ' Hits in slots 5–9 show "Address1, City, State".
                        If lngZ > 4 And lngZ < 10 Then
                            strF1 = sData(5) & ", " & sData(7) & ", "
                            strF1 = strF1 & sData(8) & Space$(35)
                        End If
                        ' A second-line hit is then rebuilt with Address2 in place of Address1.
                        If lngZ = 6 Then
                            strF1 = sData(6) & ", " & sData(7) & ", "
                            strF1 = strF1 & sData(8) & Space$(35)
                        End If
                        strF1 = Microsoft.VisualBasic.Left$(strF1, 30)
                        strF1 = strF1 & Space$(5) & "Other Addresses"
                        ' Five # marks before IdNumber mark this entry as an other address.
                        strF1 = strF1 & Space$(50) & "#####" & strF3
                        strF1 = strF1 & "######" & p_strOnlineID(p_shoDataBase)
                        strF1 = strF1 & "#######" & Trim$(p_shoDataBase)
                        If lngZ > 0 Then lstResults.Items.Add(strF1)
                    End If
                Next lngZ
            Next lngY
        End If

        ' The count covers list entries, not distinct records, because one record can add several
        ' entries. The button and labels are restored only after all five queries finish.
        lblMatches.Text = CStr(lstResults.Items.Count)
        cmdFind.Enabled = True
        lblMatchHeader.Visible = True
        lblMatches.Visible = True
        Cursor.Current = Cursors.Default

    End Sub

End Class
