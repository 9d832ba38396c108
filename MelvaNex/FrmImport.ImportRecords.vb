' Imports the rows already loaded into m_recSelect1 into the selected online database, turning
' each row into a Judgment and a DebtorIndex entry and, where needed, new Creditors, Debtors and
' DebtorsOther records. Slots 1 to 91 of m_strFieldName each hold the input column mapped to one
' field; an empty slot skips that field, except slots 3 and 4, which are always read.
' ImportRecords checks the columns, then every row, then duplicate account numbers, and writes
' nothing until all three checks pass. It reads state set elsewhere: p_shoDataBase and
' p_strOnlineID pick the database, DoOnShow loads the collection case prefix and next number, and
' form controls supply per-import settings.
Partial Public Class FrmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole import for the current m_recSelect1 and ends by closing the form. Every
    ''' failed check shows a message, calls ResetButtons, turns off TimerStillHere and returns,
    ''' leaving the form open so the user can correct the mapping or the data. Stages 1 to 3 only
    ''' read through ReadOnline, so a failure there leaves the database as it was. In stage 4 each
    ''' row's records are written through WriteOnline before the next row is read, and each inserted
    ''' record is followed by its DranoRenRI rows.
    ''' </summary>
    Private Sub ImportRecords()
        Dim NowDate As Date = Date.Now
        ' Holds the text values whose single quotes must be doubled before they go into SQL. Only
        ' slots 1 to 43 and 52 are filled; the quote loop runs over 1 to 52, and the never-filled
        ' slots 44 to 51 hold Nothing, for which InStr returns 0, so they are passed over. The
        ' array is declared once and reused for every row, and every filled slot is overwritten on
        ' each row.
        Dim strFieldValue1(100) As String
        Dim strInterestDate As String = ""
        Dim strAccountNumber As String = ""
        Dim strNewAccountNumber As String = ""
        Dim strSOLStartDate As String = ""
        Dim strDebtorName1Ex As String = ""
        Dim strDebtorFullName As String = ""
        Dim strDebtor1LastName As String = ""
        Dim strDebtor1FirstName As String = ""
        Dim strDebtor1Address1 As String = ""
        Dim strDebtor1City As String = ""
        Dim strDebtor1State As String = ""
        Dim strDebtor1Zip As String = ""
        Dim strDebtor1DOB As String = ""
        Dim strDebtor1SSN As String = ""
        Dim strDebtor1HomePhone As String = ""
        Dim strDebtor1CellPhone As String = ""
        Dim strDebtor1Email As String = ""
        Dim strDebtor1SpouseName As String = ""
        Dim strCreditorName1 As String = ""
        Dim strOJCFees As String = ""
        Dim strInterestRate As String = ""
        Dim strInterestCompound As String = ""
        Dim strDebtorName2Ex As String = ""
        Dim strDebtor2LastName As String = ""
        Dim strDebtor2FirstName As String = ""
        Dim strDebtor2Address1 As String = ""
        Dim strDebtor2City As String = ""
        Dim strDebtor2State As String = ""
        Dim strDebtor2Zip As String = ""
        Dim strDebtor2DOB As String = ""
        Dim strDebtor2SSN As String = ""
        Dim strDebtor2HomePhone As String = ""
        Dim strDebtor2SpouseName As String = ""
        Dim strDebtor1OriginalAddress As String = ""
        Dim strDebtor1OriginalCity As String = ""
        Dim strDebtor1OriginalState As String = ""
        Dim strDebtor1OriginalZip As String = ""
        Dim strDebtor2Name As String = ""
        Dim strCreditorAddress1 As String = ""
        Dim strCreditorCity As String = ""
        Dim strCreditorState As String = ""
        Dim strCreditorZip As String = ""
        Dim strCreditorPhone As String = ""
        Dim strCreditorFax As String = ""
        Dim strCreditorEmail As String = ""
        Dim strEmployer As String = ""
        Dim strEmpAddress As String = ""
        Dim strEmpCity As String = ""
        Dim strEmpState As String = ""
        Dim strEmpZip As String = ""
        Dim strEmpPhone As String = ""
        Dim strBankName As String = ""
        Dim strBankAddress As String = ""
        Dim strBankCity As String = ""
        Dim strBankState As String = ""
        Dim strBankZip As String = ""
        Dim strBankPhone As String = ""
        Dim strBankAccount As String = ""
        Dim strBankRoute As String = ""
        Dim strDebtor1OfficePhone As String = ""
        Dim strDebtor2OfficePhone As String = ""
        Dim strNotation01 As String = ""
        Dim strNotation02 As String = ""
        Dim strNotation03 As String = ""
        Dim strNotation04 As String = ""
        Dim strNotation05 As String = ""
        Dim strNotation06 As String = ""
        Dim strNotation07 As String = ""
        Dim strNotation08 As String = ""
        Dim strNotation09 As String = ""
        Dim strNotation10 As String = ""
        Dim strNotation11 As String = ""
        Dim strNotation12 As String = ""
        Dim strDebtor2CellPhone As String = ""
        Dim strDebtor2Email As String = ""
        Dim strDebtor2OriginalAddress As String = ""
        Dim strDebtor2OriginalCity As String = ""
        Dim strDebtor2OriginalState As String = ""
        Dim strDebtor2OriginalZip As String = ""
        Dim strDebtor2MailName As String = ""
        Dim strAccountDate As String
        Dim strCheckCase As String
        Dim strRemark As String
        Dim strSQL As String
        ' Zero-based row index into m_recSelect1. It is still 0 while stage 1 runs, so that stage
        ' reads only the first row, and each later stage restarts it from 0.
        Dim intRecord As Long
        Dim Counter As Long
        ' Holds the position of the first comma when a full name is split into last and first
        ' names; 0 means the name has no comma.
        Dim intIDNum As Short
        Dim strCreditorIDNum As String
        Dim strAmount As String
        Dim strDebtor1Name As String
        Dim strDebtor1MailName As String
        Dim FullText As String
        Dim FTest As String
        Dim strChar1 As String
        Dim strCollectionType As String
        Dim strCreditorMailName As String
        ' Full state names and their two-letter codes, kept in matching slots 1 to 51 of the two
        ' arrays. Slot 0 stays empty and the lookups start at 1, so it is never searched. Each
        ' state column in stage 4 uses them to turn a full name into its code.
        Dim strState(51) As String
        Dim strStateAbb(51) As String
        Dim lngWhichChar As Long
        Dim strAccountNumCheck As String
        Dim intDebtor1Add As Short
        Dim intDebtor2Add As Short
        Dim intCreditorAdd As Short
        Dim intPrinPercent As Short
        Dim intPrinPercent2 As Short
        Dim intOJCFeesPercent As Short
        Dim intOJCFeesPercent2 As Short
        Dim intCourtCostsPercent As Short
        Dim intCourtCostsPercent2 As Short
        Dim intMyFeePercent As Short
        Dim Q1 As Short
        Dim X As Short
        Dim strCollectionLabel As String
        ' Becomes the AccountSubStatus written with every Judgment row of this import. It stays
        ' empty when no record-type radio button is checked.
        Dim strComingType As String = ""

        'Initialize
        strState(1) = "Alaska"
        strStateAbb(1) = "AK"
        strState(2) = "Alabama"
        strStateAbb(2) = "AL"
        strState(3) = "Arkansas"
        strStateAbb(3) = "AR"
        strState(4) = "Arizona"
        strStateAbb(4) = "AZ"
        strState(5) = "California"
        strStateAbb(5) = "CA"
        strState(6) = "Colorado"
        strStateAbb(6) = "CO"
        strState(7) = "Connecticut"
        strStateAbb(7) = "CT"
        strState(8) = "District of Columbia"
        strStateAbb(8) = "DC"
        strState(9) = "Delaware"
        strStateAbb(9) = "DE"
        strState(10) = "Florida"
        strStateAbb(10) = "FL"
        strState(11) = "Georgia"
        strStateAbb(11) = "GA"
        strState(12) = "Hawaii"
        strStateAbb(12) = "HI"
        strState(13) = "Iowa"
        strStateAbb(13) = "IA"
        strState(14) = "Idaho"
        strStateAbb(14) = "ID"
        strState(15) = "Illinois"
        strStateAbb(15) = "IL"
        strState(16) = "Indiana"
        strStateAbb(16) = "IN"
        strState(17) = "Kansas"
        strStateAbb(17) = "KS"
        strState(18) = "Kentucky"
        strStateAbb(18) = "KY"
        strState(19) = "Louisiana"
        strStateAbb(19) = "LA"
        strState(20) = "Massachusetts"
        strStateAbb(20) = "MA"
        strState(21) = "Maryland"
        strStateAbb(21) = "MD"
        strState(22) = "Maine"
        strStateAbb(22) = "ME"
        strState(23) = "Michigan"
        strStateAbb(23) = "MI"
        strState(24) = "Minnesota"
        strStateAbb(24) = "MN"
        strState(25) = "Missouri"
        strStateAbb(25) = "MO"
        strState(26) = "Mississippi"
        strStateAbb(26) = "MS"
        strState(27) = "Montana"
        strStateAbb(27) = "MT"
        strState(28) = "North Carolina"
        strStateAbb(28) = "NC"
        strState(29) = "North Dakota"
        strStateAbb(29) = "ND"
        strState(30) = "Nebraska"
        strStateAbb(30) = "NE"
        strState(31) = "New Hampshire"
        strStateAbb(31) = "NH"
        strState(32) = "New Jersey"
        strStateAbb(32) = "NJ"
        strState(33) = "New Mexico"
        strStateAbb(33) = "NM"
        strState(34) = "Nevada"
        strStateAbb(34) = "NV"
        strState(35) = "New York"
        strStateAbb(35) = "NY"
        strState(36) = "Ohio"
        strStateAbb(36) = "OH"
        strState(37) = "Oklahoma"
        strStateAbb(37) = "OK"
        strState(38) = "Oregon"
        strStateAbb(38) = "OR"
        strState(39) = "Pennsylvania"
        strStateAbb(39) = "PA"
        strState(40) = "Rhode Island"
        strStateAbb(40) = "RI"
        strState(41) = "South Carolina"
        strStateAbb(41) = "SC"
        strState(42) = "South Dakota"
        strStateAbb(42) = "SD"
        strState(43) = "Tennessee"
        strStateAbb(43) = "TN"
        strState(44) = "Texas"
        strStateAbb(44) = "TX"
        strState(45) = "Utah"
        strStateAbb(45) = "UT"
        strState(46) = "Virginia"
        strStateAbb(46) = "VA"
        strState(47) = "Vermont"
        strStateAbb(47) = "VT"
        strState(48) = "Washington"
        strStateAbb(48) = "WA"
        strState(49) = "Wisconsin"
        strStateAbb(49) = "WI"
        strState(50) = "West Virginia"
        strStateAbb(50) = "WV"
        strState(51) = "Wyoming"
        strStateAbb(51) = "WY"


        ' Stage 1 steps through all 91 mapping slots, so the bar's range is 91 here; it is
        ' switched to the row count once stage 1 is done.
        ProgressBar1.Maximum = 91
        Label5.Text = ""
        Panel2.BringToFront()
        Panel2.Visible = True

        ' The three blocks pick one sub-status for the whole import: the record type's name, or
        ' the entry chosen in that type's sub-status list when it is not the blank entry. For
        ' example, Judgments with "Closed-J" selected gives "Closed-J", and Judgments with the
        ' blank entry gives "Judgment". The lists themselves are filled in DoOnShow.
        If rdoCollections.Checked = True Then
            strComingType = "Collection"
            If cboSubStatusC.Text > "" Then
                strComingType = cboSubStatusC.Text
            End If
        End If

        If rdoJudgments.Checked = True Then
            strComingType = "Judgment"
            If cboSubStatusJ.Text > "" Then
                strComingType = cboSubStatusJ.Text
            End If
        End If

        If rdoSolicitations.Checked = True Then
            strComingType = "Solicitation"
            If cboSubStatusS.Text > "" Then
                strComingType = cboSubStatusS.Text
            End If
        End If

        Dim strTableName As String
        Dim strRecordID As String

        ' Stage 1 confirms that every mapped column exists before any row is checked. Counter is a
        ' Long reused as an index here and later as the state-lookup index; slot 0 is not checked.
        For Counter = 1 To 91
            ProgressBar1.Value = Counter
            Label5.Text = "Stage 1 of 4 : Validating Field " & Trim(Counter) & " of 91"
            ' DoEvents lets the panel repaint the label and bar while this loop runs on the UI
            ' thread; each later stage calls it once per row for the same reason.
            System.Windows.Forms.Application.DoEvents()

            If m_strFieldName(Counter) > "" Then
                Try
                    ' Reading the first row by column name throws when the name is not a column of
                    ' m_recSelect1. Only the lookup matters; FullText is overwritten before it is
                    ' next used.
                    FullText = Trim(m_recSelect1.Rows(intRecord)(m_strFieldName(Counter)).ToString)
                Catch ex As Exception
                    ' Any exception in the read is reported as this missing-column message, and
                    ' the import stops before anything is written.
                    MsgBox("Having problems finding the " & m_strFieldName(Counter) & " column!", MsgBoxStyle.Critical)
                    ResetButtons()
                    TimerStillHere.Enabled = False
                    Exit Sub
                End Try

            End If

        Next

        ' From here the bar counts rows. Value is set to the zero-based index, so it runs from 0
        ' to one less than the row count and stays inside the range.
        ProgressBar1.Maximum = (m_recSelect1.Rows.Count)

        For intRecord = 0 To m_recSelect1.Rows.Count - 1
            ProgressBar1.Value = intRecord
            Label5.Text = "Stage 2 of 4 : Validating Field " & Trim(intRecord + 1) & " of " & Trim(m_recSelect1.Rows.Count)
            System.Windows.Forms.Application.DoEvents()

            ' When slot 1 is mapped, every row needs an account number, whatever chkAccountNumber
            ' says.
            If m_strFieldName(1) > "" Then
                strAccountNumber = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(1)).ToString)
                If strAccountNumber = "" Then
                    MsgBox("You are missing an account number (" & m_strFieldName(1) & " column) in line " & (intRecord + 2), MsgBoxStyle.Critical)
                    ResetButtons()
                    TimerStillHere.Enabled = False
                    Exit Sub
                End If

            End If

            ' An existing debtor ID in slot 18 must already be in Debtors for this OnlineID. Its
            ' single quotes are doubled first because it goes straight into the SQL literal, and
            ' stage 4 reads and escapes it the same way before using it as the debtor 1 ID.
            If m_strFieldName(18) > "" Then
                strDebtorName1Ex = Replace(Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(18)).ToString), "'", "''")
                If strDebtorName1Ex > "" Then
                    strSQL = "SELECT IdNumber FROM Debtors WHERE"
                    strSQL = strSQL & " IdNumber = '" & strDebtorName1Ex & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    ' With "Debtor", ReadOnline fills m_recSelectDebtor, which the test below
                    ' reads; only whether a row came back matters here.
                    m_strWhichRead = "Debtor"
                    ReadOnline()


                    If m_recSelectDebtor.Rows.Count = 0 Then
                        MsgBox("You have an invalid Debtor 1 IDNumber (" & m_strFieldName(18) & " column) in line " & (intRecord + 2), MsgBoxStyle.Critical)
                        ResetButtons()
                        TimerStillHere.Enabled = False

                        Exit Sub
                    End If
                End If
            End If

            ' Slot 19 is a single full-name column, used only when no separate last name is given
            ' for the row.
            If m_strFieldName(19) > "" Then
                strDebtorFullName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(19)).ToString)
            End If

            ' Last and first names are reset for each row because they are only assigned when
            ' their columns are mapped, and the split below tests the last name for emptiness.
            strDebtor1LastName = ""
            If m_strFieldName(20) > "" Then
                strDebtor1LastName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(20)).ToString)
            End If

            strDebtor1FirstName = ""
            If m_strFieldName(21) > "" Then
                strDebtor1FirstName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(21)).ToString)
            End If

            ' With no separate last name, the full name is split at its first comma. For "Smith,
            ' John" the comma is at 6, so the last name is the 5 characters before it, "Smith",
            ' and the first name is the 5 characters after it, trimmed to "John". Without a comma,
            ' both parts take the whole full name.
            If strDebtor1LastName = "" Then
                strDebtor1LastName = Trim(strDebtorFullName)
                strDebtor1FirstName = Trim(strDebtorFullName)
                intIDNum = InStr(strDebtorFullName, ",")
                If intIDNum > 0 Then
                    strDebtor1LastName = Trim(Strings.Left(strDebtor1LastName, intIDNum - 1))
                    strDebtor1FirstName = Trim(Strings.Right(strDebtor1FirstName, Len(strDebtor1FirstName) - intIDNum))
                End If
            End If

            ' strDebtor1Name is the first-then-last form, for example "John Smith"; with no first
            ' name it is just the last name.
            strDebtor1Name = strDebtor1LastName
            If strDebtor1FirstName > "" Then
                strDebtor1Name = strDebtor1FirstName & " " & strDebtor1LastName
            End If
            ' The mail name is last, comma, first. A last name that already ends in a comma skips
            ' the first branch and gets only a space, so "Smith," and "Smith" both give "Smith,
            ' John". The two tests run in sequence, and the first one's result ends with the first
            ' name, so the second one adds nothing after it.
            strDebtor1MailName = strDebtor1LastName
            If strDebtor1FirstName > "" Then
                If Strings.Right(strDebtor1MailName, 1) <> "," Then
                    strDebtor1MailName = strDebtor1MailName & ", " & strDebtor1FirstName
                End If
                If Strings.Right(strDebtor1MailName, 1) = "," Then
                    strDebtor1MailName = strDebtor1MailName & " " & strDebtor1FirstName
                End If
            End If

            ' A row needs either some debtor 1 name or an existing debtor 1 ID. The mail name is
            ' empty only when the resolved last name is empty, which happens when neither the
            ' last-name column nor the full-name column gives any text.
            If strDebtor1MailName = "" And strDebtorName1Ex = "" Then
                MsgBox("You are missing a debtor 1 name in line " & (intRecord + 2), MsgBoxStyle.Critical)
                ResetButtons()
                TimerStillHere.Enabled = False
                Exit Sub
            End If

            ' Debtor 2 is optional, but an ID given in slot 37 must exist in Debtors for this
            ' OnlineID, checked the same way as debtor 1's.
            If m_strFieldName(37) > "" Then
                strDebtorName2Ex = Replace(Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(37)).ToString), "'", "''")
                If strDebtorName2Ex > "" Then
                    strSQL = "SELECT IdNumber FROM Debtors WHERE"
                    strSQL = strSQL & " IdNumber = '" & strDebtorName2Ex & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "Debtor"
                    ReadOnline()


                    If m_recSelectDebtor.Rows.Count = 0 Then
                        MsgBox("You have an invalid Debtor 2 IDNumber (" & m_strFieldName(37) & " column) in line " & (intRecord + 2), MsgBoxStyle.Critical)
                        ResetButtons()
                        TimerStillHere.Enabled = False

                        Exit Sub
                    End If
                End If

            End If

            ' The creditor ID shown on the form in lblCreditorIDNumber takes precedence for every
            ' row, and the slot 9 column is read only when the label is empty. Either way, an ID
            ' must match a Creditors row for this OnlineID.
            strCreditorIDNum = Replace(lblCreditorIDNumber.Text, "'", "''")

            If strCreditorIDNum = "" And m_strFieldName(9) > "" Then
                strCreditorIDNum = Replace(Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(9)).ToString), "'", "''")
            End If

            ' Creditors rows whose NeedDelete is True are left out, so an ID that only matches
            ' such a row fails the check; a Null NeedDelete counts as not deleted.
            If strCreditorIDNum > "" Then
                strSQL = "SELECT IdNumber FROM Creditors WHERE"
                strSQL = strSQL & " IdNumber = '" & strCreditorIDNum & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "Creditor"
                ReadOnline()


                If m_recSelectCreditor.Rows.Count = 0 Then
                    MsgBox("You have an invalid Creditor IDNumber (" & m_strFieldName(9) & " column) in line " & (intRecord + 2), MsgBoxStyle.Critical)
                    ResetButtons()
                    TimerStillHere.Enabled = False

                    Exit Sub
                End If

            End If


            ' A creditor name is required only when its column is mapped and no creditor ID is
            ' available for the row, since a known ID supplies the stored name in stage 4.
            If m_strFieldName(10) > "" Then
                strCreditorName1 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(10)).ToString)
                If strCreditorName1 = "" And strCreditorIDNum = "" Then
                    MsgBox("You are missing a Creditor Name (" & m_strFieldName(10) & " column) in line " & (intRecord + 2), MsgBoxStyle.Critical)
                    ResetButtons()
                    TimerStillHere.Enabled = False

                    Exit Sub
                End If

            End If

            ' Slot 3 is read without testing that it is mapped, so it must name a column.
            ' IsNumeric is False for an empty string, so a blank balance is reported with the
            ' not-a-number message.
            strAmount = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(3)).ToString)
            If IsNumeric(strAmount) = True Then
            Else
                MsgBox("You have a balance due that is not a number (" & m_strFieldName(3) & " column) in line " & (intRecord + 2), MsgBoxStyle.Critical)
                ResetButtons()
                TimerStillHere.Enabled = False

                Exit Sub
            End If

            If strAmount = "" Then
                MsgBox("You are missing a Balance (" & m_strFieldName(3) & " column) in line " & (intRecord + 2), MsgBoxStyle.Critical)
                ResetButtons()
                TimerStillHere.Enabled = False

                Exit Sub
            End If

            ' The account date in slot 4 must also be mapped, filled and readable as a date. Stage
            ' 4 converts it with CDate without another check and uses it as the fallback for the
            ' interest and SOL start dates, so this test is what keeps those conversions from
            ' failing.
            strAccountDate = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(4)).ToString)
            If strAccountDate = "" Then
                MsgBox("You are missing an Account Date (" & m_strFieldName(4) & " column) in line " & (intRecord + 2), MsgBoxStyle.Critical)
                ResetButtons()
                TimerStillHere.Enabled = False

                Exit Sub
            End If

            If IsDate(strAccountDate) = False Then
                MsgBox("You have an Account Date that is not a date (" & m_strFieldName(4) & " column) in line " & (intRecord + 2), MsgBoxStyle.Critical)
                ResetButtons()
                TimerStillHere.Enabled = False

                Exit Sub
            End If

        Next

        If m_strFieldName(1) > "" Then
            For intRecord = 0 To m_recSelect1.Rows.Count - 1
                ProgressBar1.Value = intRecord
                Label5.Text = "Stage 3 of 4 : Checking for Dup Account #: Record: " & Trim(intRecord + 1) & " of " & Trim(m_recSelect1.Rows.Count)
                System.Windows.Forms.Application.DoEvents()
                strAccountNumber = Trim(UCase(m_recSelect1.Rows(intRecord).Item(m_strFieldName(1)).ToString))
                For Counter = 0 To m_recSelect1.Rows.Count - 1
                    strAccountNumCheck = Trim(UCase(m_recSelect1.Rows(Counter).Item(m_strFieldName(1)).ToString))

                    If strAccountNumber = strAccountNumCheck Then
                        If intRecord <> Counter Then
                            Panel2.Visible = False
                            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                            MsgBox("You have duplicate account numbers (" & m_strFieldName(1) & " column) in line " & (intRecord + 2) & " and line " & (Counter + 2), MsgBoxStyle.Critical)
                            ResetButtons()
                            TimerStillHere.Enabled = False

                            Exit Sub

                        End If
                    End If
                Next
            Next
        End If

        ' Stage 4 builds and writes one row at a time. strRemark collects extra lines for the
        ' Judgment's Remarks column, starts empty for each row, and every line added to it begins
        ' with a carriage return, so a non-empty remark starts with one.
        For intRecord = 0 To m_recSelect1.Rows.Count - 1
            strRemark = ""
            ProgressBar1.Value = intRecord
            Label5.Text = "Stage 4 of 4 : Importing Record " & Trim(intRecord + 1) & " of " & Trim(m_recSelect1.Rows.Count)
            System.Windows.Forms.Application.DoEvents()

            If m_strFieldName(1) > "" Then
                strAccountNumber = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(1)).ToString)
                If strAccountNumber = "" And chkAccountNumber.Checked = False Then
                    MsgBox("You are missing an account number (" & m_strFieldName(1) & " column) in line " & (intRecord + 2), MsgBoxStyle.Critical)
                    ResetButtons()
                    TimerStillHere.Enabled = False

                    Exit Sub
                End If
            End If

            ' While chkAccountNumber is unchecked, single quotes and number signs are dropped from
            ' the account number, so "12#3'4" becomes "1234". The rest of the text is kept in
            ' order.
            If chkAccountNumber.Checked = False Then
                FullText = strAccountNumber
                If InStr(FullText, "'") > 0 Or InStr(FullText, "#") > 0 Then
                    FTest = ""
                    For lngWhichChar = 1 To Len(FullText)
                        strChar1 = Mid(FullText, lngWhichChar, 1)
                        If strChar1 <> "'" And strChar1 <> "#" Then
                            FTest = FTest & strChar1
                        End If
                    Next
                    strAccountNumber = FTest
                End If
            End If

            strNewAccountNumber = ""
            ' Slot 91 supplies a separate value for the Judgment's Casenumber; it is reset for
            ' each row, and when it stays empty the Casenumber falls back to the account value at
            ' insert time.
            If m_strFieldName(91) > "" Then
                strNewAccountNumber = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(91)).ToString)
            End If

            strDebtorName1Ex = ""
            If m_strFieldName(18) > "" Then
                strDebtorName1Ex = Replace(Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(18)).ToString), "'", "''")
            End If

            strDebtorFullName = ""
            If m_strFieldName(19) > "" Then
                strDebtorFullName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(19)).ToString)
            End If

            strDebtor1LastName = ""
            If m_strFieldName(20) > "" Then
                strDebtor1LastName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(20)).ToString)
            End If

            strDebtor1FirstName = ""
            If m_strFieldName(21) > "" Then
                strDebtor1FirstName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(21)).ToString)
            End If

            ' For an existing debtor 1 ID, the last and first names stored in Debtors replace
            ' whatever the columns gave, provided the ID is found.
            If strDebtorName1Ex > "" Then
                strSQL = "SELECT D_LAST_NAME, D_FIRST_NAME FROM Debtors WHERE"
                strSQL = strSQL & " IdNumber = '" & strDebtorName1Ex & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "Debtor"
                ReadOnline()


                If m_recSelectDebtor.Rows.Count > 0 Then
                    strDebtor1LastName = Trim(m_recSelectDebtor.Rows(0).Item("D_LAST_NAME").ToString)
                    strDebtor1FirstName = Trim(m_recSelectDebtor.Rows(0).Item("D_FIRST_NAME").ToString)
                End If
            End If

            ' Same comma split and name forms as in stage 2, repeated because stage 4 rereads the
            ' columns and may have taken the names from Debtors instead.
            If strDebtor1LastName = "" Then
                strDebtor1LastName = Trim(strDebtorFullName)
                strDebtor1FirstName = Trim(strDebtorFullName)
                intIDNum = InStr(strDebtorFullName, ",")
                If intIDNum > 0 Then
                    strDebtor1LastName = Trim(Strings.Left(strDebtor1LastName, intIDNum - 1))
                    strDebtor1FirstName = Trim(Strings.Right(strDebtor1FirstName, Len(strDebtor1FirstName) - intIDNum))
                End If
            End If
            strDebtor1Name = strDebtor1LastName
            If strDebtor1FirstName > "" Then
                strDebtor1Name = strDebtor1FirstName & " " & strDebtor1LastName
            End If
            strDebtor1MailName = strDebtor1LastName
            If strDebtor1FirstName > "" Then
                If Strings.Right(strDebtor1MailName, 1) <> "," Then
                    strDebtor1MailName = strDebtor1MailName & ", " & strDebtor1FirstName
                End If
                If Strings.Right(strDebtor1MailName, 1) = "," Then
                    strDebtor1MailName = strDebtor1MailName & " " & strDebtor1FirstName
                End If
            End If

            If m_strFieldName(22) > "" Then
                strDebtor1Address1 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(22)).ToString)
            End If

            If m_strFieldName(23) > "" Then
                strDebtor1City = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(23)).ToString)
            End If

            If m_strFieldName(24) > "" Then
                strDebtor1State = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(24)).ToString)
            End If

            ' State text is upper-cased, and anything longer than two characters is looked up as a
            ' full state name. The loop goes on after a match, but a two-letter code never equals
            ' a full name, so the code stands. Text still too long is cut to its first two
            ' letters, so "District of Columbia" gives "DC" and "Ontario" gives "ON".
            strDebtor1State = UCase(strDebtor1State)
            If Len(strDebtor1State) > 2 Then
                Counter = 1
                Do
                    If UCase(strState(Counter)) = UCase(strDebtor1State) Then
                        strDebtor1State = strStateAbb(Counter)
                    End If

                    Counter = Counter + 1
                Loop Until Counter > 51
            End If

            If Len(strDebtor1State) > 2 Then
                strDebtor1State = Strings.Left(strDebtor1State, 2)
            End If

            If m_strFieldName(25) > "" Then
                strDebtor1Zip = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(25)).ToString)
            End If

            If m_strFieldName(26) > "" Then
                strDebtor1DOB = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(26)).ToString)
            End If
            ' A date of birth that parses is rewritten through CDate and CStr, which formats it in
            ' the current culture; anything else becomes empty. An input with a time keeps that
            ' time in the text, and the length and colon test before the insert then clears it.
            If IsDate(strDebtor1DOB) = True Then
                strDebtor1DOB = CStr(CDate(strDebtor1DOB))
            Else
                strDebtor1DOB = ""
            End If

            If m_strFieldName(27) > "" Then
                strDebtor1SSN = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(27)).ToString)
            End If

            ' Home and office phones are reset for each row because the cell phone below may be
            ' placed into either of them.
            strDebtor1HomePhone = ""
            If m_strFieldName(28) > "" Then
                strDebtor1HomePhone = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(28)).ToString)
            End If

            strDebtor1OfficePhone = ""
            If m_strFieldName(29) > "" Then
                strDebtor1OfficePhone = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(29)).ToString)
            End If

            If m_strFieldName(30) > "" Then
                strDebtor1CellPhone = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(30)).ToString)
            End If

            ' A cell phone goes into the first empty slot of home, then office; when both are
            ' taken it becomes a remark line "Debtor 1 Cell Phone: " followed by the number. For
            ' example, a home number with no office number stores the cell number as the office
            ' phone.
            If strDebtor1CellPhone > "" Then
                If strDebtor1HomePhone = "" Then
                    strDebtor1HomePhone = strDebtor1CellPhone
                Else
                    If strDebtor1OfficePhone = "" Then
                        strDebtor1OfficePhone = strDebtor1CellPhone
                    Else
                        strRemark = strRemark & vbCr & "Debtor 1 Cell Phone: " & strDebtor1CellPhone
                    End If
                End If
            End If

            If m_strFieldName(31) > "" Then
                strDebtor1Email = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(31)).ToString)
            End If

            If m_strFieldName(32) > "" Then
                strDebtor1SpouseName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(32)).ToString)
            End If

            If m_strFieldName(33) > "" Then
                strDebtor1OriginalAddress = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(33)).ToString)
            End If

            If m_strFieldName(34) > "" Then
                strDebtor1OriginalCity = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(34)).ToString)
            End If

            If m_strFieldName(35) > "" Then
                strDebtor1OriginalState = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(35)).ToString)
            End If

            ' The original state follows the same full-name lookup and two-letter cut, so the
            ' remark line shows a code rather than a name.
            strDebtor1OriginalState = UCase(strDebtor1OriginalState)
            If Len(strDebtor1OriginalState) > 2 Then
                Counter = 1
                Do
                    If UCase(strState(Counter)) = UCase(strDebtor1OriginalState) Then
                        strDebtor1OriginalState = strStateAbb(Counter)
                    End If

                    Counter = Counter + 1
                Loop Until Counter > 51
            End If

            If Len(strDebtor1OriginalState) > 2 Then
                strDebtor1OriginalState = Strings.Left(strDebtor1OriginalState, 2)
            End If

            If m_strFieldName(36) > "" Then
                strDebtor1OriginalZip = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(36)).ToString)
            End If
            ' The original address goes only into the remark, never into its own column. With "12
            ' Elm St", "Springfield", "IL" and "62701" the line reads "Debtor 1 Original Address:
            ' 12 Elm St, Springfield, IL  62701", with two spaces before the zip.
            If strDebtor1OriginalAddress > "" Or strDebtor1OriginalCity > "" Or strDebtor1OriginalState > "" Or strDebtor1OriginalZip > "" Then
                strRemark = strRemark & vbCr & "Debtor 1 Original Address: "
            End If

            If strDebtor1OriginalAddress > "" Then
                strRemark = strRemark & strDebtor1OriginalAddress
            End If
            If strDebtor1OriginalCity > "" Then
                strRemark = strRemark & ", " & strDebtor1OriginalCity
            End If
            If strDebtor1OriginalState > "" Then
                strRemark = strRemark & ", " & strDebtor1OriginalState
            End If
            If strDebtor1OriginalZip > "" Then
                strRemark = strRemark & "  " & strDebtor1OriginalZip
            End If

            ' Debtor 2 reuses strDebtorFullName, so it is cleared here before slot 38 is read;
            ' otherwise debtor 1's full name would carry over into debtor 2.
            strDebtorName2Ex = ""
            If m_strFieldName(37) > "" Then
                strDebtorName2Ex = Replace(Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(37)).ToString), "'", "''")
            End If

            strDebtorFullName = ""
            If m_strFieldName(38) > "" Then
                strDebtorFullName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(38)).ToString)
            End If

            strDebtor2LastName = ""
            If m_strFieldName(39) > "" Then
                strDebtor2LastName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(39)).ToString)
            End If

            strDebtor2FirstName = ""
            If m_strFieldName(40) > "" Then
                strDebtor2FirstName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(40)).ToString)
            End If

            ' As with debtor 1, a known debtor 2 ID replaces the column names with those stored in
            ' Debtors.
            If strDebtorName2Ex > "" Then
                strSQL = "SELECT D_LAST_NAME, D_FIRST_NAME FROM Debtors WHERE"
                strSQL = strSQL & " IdNumber = '" & strDebtorName2Ex & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "Debtor"
                ReadOnline()


                If m_recSelectDebtor.Rows.Count > 0 Then
                    strDebtor2LastName = Trim(m_recSelectDebtor.Rows(0).Item("D_LAST_NAME").ToString)
                    strDebtor2FirstName = Trim(m_recSelectDebtor.Rows(0).Item("D_FIRST_NAME").ToString)
                End If
            End If

            ' Debtor 2's names are built only when a last name or full name exists; otherwise both
            ' stay empty, and the empty last name later means no debtor 2 record is added.
            strDebtor2Name = ""
            strDebtor2MailName = ""
            If strDebtor2LastName > "" Or strDebtorFullName > "" Then
                If strDebtor2LastName = "" Then
                    strDebtor2LastName = Trim(strDebtorFullName)
                    strDebtor2FirstName = Trim(strDebtorFullName)
                    intIDNum = InStr(strDebtorFullName, ",")
                    If intIDNum > 0 Then
                        strDebtor2LastName = Trim(Strings.Left(strDebtor2LastName, intIDNum - 1))
                        strDebtor2FirstName = Trim(Strings.Right(strDebtor2FirstName, Len(strDebtor2FirstName) - intIDNum))
                    End If
                End If
                strDebtor2Name = strDebtor2LastName
                If strDebtor2FirstName > "" Then
                    strDebtor2Name = strDebtor2FirstName & " " & strDebtor2LastName
                End If
                strDebtor2MailName = strDebtor2LastName
                If strDebtor2FirstName > "" Then
                    If Strings.Right(strDebtor2MailName, 1) <> "," Then
                        strDebtor2MailName = strDebtor2MailName & ", " & strDebtor2FirstName
                    End If
                    If Strings.Right(strDebtor2MailName, 1) = "," Then
                        strDebtor2MailName = strDebtor2MailName & " " & strDebtor2FirstName
                    End If
                End If

            End If

            If m_strFieldName(41) > "" Then
                strDebtor2Address1 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(41)).ToString)
            End If

            If m_strFieldName(42) > "" Then
                strDebtor2City = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(42)).ToString)
            End If

            If m_strFieldName(43) > "" Then
                strDebtor2State = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(43)).ToString)
            End If

            ' Debtor 2's state goes through the same full-name lookup and two-letter cut.
            strDebtor2State = UCase(strDebtor2State)
            If Len(strDebtor2State) > 2 Then
                Counter = 1
                Do
                    If UCase(strState(Counter)) = UCase(strDebtor2State) Then
                        strDebtor2State = strStateAbb(Counter)
                    End If

                    Counter = Counter + 1
                Loop Until Counter > 51
            End If

            If Len(strDebtor2State) > 2 Then
                strDebtor2State = Strings.Left(strDebtor2State, 2)
            End If

            If m_strFieldName(44) > "" Then
                strDebtor2Zip = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(44)).ToString)
            End If

            If m_strFieldName(45) > "" Then
                strDebtor2DOB = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(45)).ToString)
            End If

            If IsDate(strDebtor2DOB) = True Then
                strDebtor2DOB = CStr(CDate(strDebtor2DOB))
            Else
                strDebtor2DOB = ""
            End If

            If m_strFieldName(46) > "" Then
                strDebtor2SSN = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(46)).ToString)
            End If

            strDebtor2HomePhone = ""
            If m_strFieldName(47) > "" Then
                strDebtor2HomePhone = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(47)).ToString)
            End If

            strDebtor2OfficePhone = ""
            If m_strFieldName(48) > "" Then
                strDebtor2OfficePhone = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(48)).ToString)
            End If

            If m_strFieldName(49) > "" Then
                strDebtor2CellPhone = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(49)).ToString)
            End If

            ' Debtor 2's cell phone follows the same home, then office, then remark order, with
            ' its own "Debtor 2 Cell Phone: " label.
            If strDebtor2CellPhone > "" Then
                If strDebtor2HomePhone = "" Then
                    strDebtor2HomePhone = strDebtor2CellPhone
                Else
                    If strDebtor2OfficePhone = "" Then
                        strDebtor2OfficePhone = strDebtor2CellPhone
                    Else
                        strRemark = strRemark & vbCr & "Debtor 2 Cell Phone: " & strDebtor2CellPhone
                    End If
                End If
            End If

            If m_strFieldName(50) > "" Then
                strDebtor2Email = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(50)).ToString)
            End If

            If m_strFieldName(51) > "" Then
                strDebtor2SpouseName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(51)).ToString)
            End If

            If m_strFieldName(52) > "" Then
                strDebtor2OriginalAddress = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(52)).ToString)
            End If

            If m_strFieldName(53) > "" Then
                strDebtor2OriginalCity = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(53)).ToString)
            End If

            If m_strFieldName(54) > "" Then
                strDebtor2OriginalState = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(54)).ToString)
            End If

            strDebtor2OriginalState = UCase(strDebtor2OriginalState)
            If Len(strDebtor2OriginalState) > 2 Then
                Counter = 1
                Do
                    If UCase(strState(Counter)) = UCase(strDebtor2OriginalState) Then
                        strDebtor2OriginalState = strStateAbb(Counter)
                    End If

                    Counter = Counter + 1
                Loop Until Counter > 51
            End If

            If Len(strDebtor2OriginalState) > 2 Then
                strDebtor2OriginalState = Strings.Left(strDebtor2OriginalState, 2)
            End If

            If m_strFieldName(55) > "" Then
                strDebtor2OriginalZip = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(55)).ToString)
            End If

            ' Debtor 2's original address becomes a remark line in the same way, after any debtor
            ' 1 lines already added.
            If strDebtor2OriginalAddress > "" Or strDebtor2OriginalCity > "" Or strDebtor2OriginalState > "" Or strDebtor2OriginalZip > "" Then
                strRemark = strRemark & vbCr & "Debtor 2 Original Address: "
            End If

            If strDebtor2OriginalAddress > "" Then
                strRemark = strRemark & strDebtor2OriginalAddress
            End If
            If strDebtor2OriginalCity > "" Then
                strRemark = strRemark & ", " & strDebtor2OriginalCity
            End If
            If strDebtor2OriginalState > "" Then
                strRemark = strRemark & ", " & strDebtor2OriginalState
            End If
            If strDebtor2OriginalZip > "" Then
                strRemark = strRemark & "  " & strDebtor2OriginalZip
            End If

            ' The creditor ID is resolved again with the same precedence as in stage 2: the form
            ' label first, then the slot 9 column.
            strCreditorIDNum = Replace(lblCreditorIDNumber.Text, "'", "''")

            If strCreditorIDNum = "" Then
                If m_strFieldName(9) > "" Then
                    strCreditorIDNum = Replace(Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(9)).ToString), "'", "''")
                End If
            End If

            If m_strFieldName(10) > "" Then
                strCreditorName1 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(10)).ToString)
            End If

            ' A known creditor ID replaces the column's creditor name with C_CreditorsIDName from
            ' Creditors, so the Judgment row carries the stored name.
            If strCreditorIDNum > "" Then
                strSQL = "SELECT C_CreditorsIDName FROM Creditors WHERE"
                strSQL = strSQL & " IdNumber = '" & strCreditorIDNum & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "Creditor"
                ReadOnline()


                If m_recSelectCreditor.Rows.Count > 0 Then
                    strCreditorName1 = Trim(m_recSelectCreditor.Rows(0).Item("C_CreditorsIDName").ToString)
                End If
            End If

            If m_strFieldName(11) > "" Then
                strCreditorAddress1 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(11)).ToString)
            End If

            If m_strFieldName(12) > "" Then
                strCreditorCity = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(12)).ToString)
            End If

            If m_strFieldName(13) > "" Then
                strCreditorState = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(13)).ToString)
            End If

            ' The creditor state uses the same lookup, so a full name such as "Ohio" is stored as
            ' "OH".
            strCreditorState = UCase(strCreditorState)
            If Len(strCreditorState) > 2 Then
                Counter = 1
                Do
                    If UCase(strState(Counter)) = UCase(strCreditorState) Then
                        strCreditorState = strStateAbb(Counter)
                    End If

                    Counter = Counter + 1
                Loop Until Counter > 51
            End If

            If Len(strCreditorState) > 2 Then
                strCreditorState = Strings.Left(strCreditorState, 2)
            End If

            If m_strFieldName(14) > "" Then
                strCreditorZip = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(14)).ToString)
            End If

            If m_strFieldName(15) > "" Then
                strCreditorPhone = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(15)).ToString)
            End If

            If m_strFieldName(16) > "" Then
                strCreditorFax = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(16)).ToString)
            End If

            If m_strFieldName(17) > "" Then
                strCreditorEmail = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(17)).ToString)
            End If

            ' Fees that are missing or not numeric are written as "$0.00".
            If m_strFieldName(2) > "" Then
                strOJCFees = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(2)).ToString)
            End If
            If IsNumeric(strOJCFees) = True Then
            Else
                strOJCFees = "$0.00"
            End If

            ' Both values were checked in stage 2, so CDate accepts the account date here; the
            ' text it produces is in the current culture's short date format and is the fallback
            ' for the two dates below.
            strAmount = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(3)).ToString)
            strAccountDate = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(4)).ToString)
            strAccountDate = CStr(CDate(strAccountDate))

            strInterestDate = ""
            If m_strFieldName(5) > "" Then
                strInterestDate = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(5)).ToString)
            End If
            ' A missing or unreadable interest date falls back to the account date, and the SOL
            ' start date below does the same.
            If strInterestDate = "" Or IsDate(strInterestDate) = False Then
                strInterestDate = strAccountDate
            End If

            strSOLStartDate = ""
            If m_strFieldName(6) > "" Then
                strSOLStartDate = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(6)).ToString)
            End If
            If strSOLStartDate = "" Or IsDate(strSOLStartDate) = False Then
                strSOLStartDate = strAccountDate
            End If

            If m_strFieldName(7) > "" Then
                strInterestRate = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(7)).ToString)
            End If
            ' An empty rate becomes "0"; any other text passes through as given and is cut to 10
            ' characters later.
            If strInterestRate = "" Then
                strInterestRate = "0"
            End If

            ' The check box sets compound interest for every row, but a mapped slot 8 column
            ' replaces it row by row. Only "Y" in either case counts, so "y" gives "Y", while
            ' "Yes", "N" or an empty cell give empty.
            If chkCompound.Checked = True Then
                strInterestCompound = "Y"
            End If

            If m_strFieldName(8) > "" Then
                strInterestCompound = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(8)).ToString)
            End If

            If UCase(strInterestCompound) = "Y" Then
                strInterestCompound = "Y"
            Else
                strInterestCompound = ""
            End If

            ' The one-letter type starts as C and follows the radio buttons: J for judgments, S
            ' for solicitations. It decides how the case number is made and which Judgment columns
            ' are written.
            strCollectionType = "C"
            If rdoJudgments.Checked = True Then strCollectionType = "J"
            If rdoSolicitations.Checked = True Then strCollectionType = "S"

            ' Slots 70 to 81 hold up to twelve notation columns, read into strNotation01 to
            ' strNotation12 in order.
            If m_strFieldName(70) > "" Then
                strNotation01 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(70)).ToString)
            End If
            If m_strFieldName(71) > "" Then
                strNotation02 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(71)).ToString)
            End If
            If m_strFieldName(72) > "" Then
                strNotation03 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(72)).ToString)
            End If
            If m_strFieldName(73) > "" Then
                strNotation04 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(73)).ToString)
            End If
            If m_strFieldName(74) > "" Then
                strNotation05 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(74)).ToString)
            End If
            If m_strFieldName(75) > "" Then
                strNotation06 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(75)).ToString)
            End If
            If m_strFieldName(76) > "" Then
                strNotation07 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(76)).ToString)
            End If
            If m_strFieldName(77) > "" Then
                strNotation08 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(77)).ToString)
            End If
            If m_strFieldName(78) > "" Then
                strNotation09 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(78)).ToString)
            End If
            If m_strFieldName(79) > "" Then
                strNotation10 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(79)).ToString)
            End If
            If m_strFieldName(80) > "" Then
                strNotation11 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(80)).ToString)
            End If
            If m_strFieldName(81) > "" Then
                strNotation12 = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(81)).ToString)
            End If

            ' When a notation's text box on the form holds a caption and the value is not empty,
            ' the value becomes "Caption: value"; a value without a caption is kept as it is.
            If txtNotation01.Text > "" And strNotation01 > "" Then
                strNotation01 = txtNotation01.Text & ": " & strNotation01
            End If

            If txtNotation02.Text > "" And strNotation02 > "" Then
                strNotation02 = txtNotation02.Text & ": " & strNotation02
            End If

            If txtNotation03.Text > "" And strNotation03 > "" Then
                strNotation03 = txtNotation03.Text & ": " & strNotation03
            End If

            If txtNotation04.Text > "" And strNotation04 > "" Then
                strNotation04 = txtNotation04.Text & ": " & strNotation04
            End If

            If txtNotation05.Text > "" And strNotation05 > "" Then
                strNotation05 = txtNotation05.Text & ": " & strNotation05
            End If

            If txtNotation06.Text > "" And strNotation06 > "" Then
                strNotation06 = txtNotation06.Text & ": " & strNotation06
            End If

            If txtNotation07.Text > "" And strNotation07 > "" Then
                strNotation07 = txtNotation07.Text & ": " & strNotation07
            End If

            If txtNotation08.Text > "" And strNotation08 > "" Then
                strNotation08 = txtNotation08.Text & ": " & strNotation08
            End If

            If txtNotation09.Text > "" And strNotation09 > "" Then
                strNotation09 = txtNotation09.Text & ": " & strNotation09
            End If

            If txtNotation10.Text > "" And strNotation10 > "" Then
                strNotation10 = txtNotation10.Text & ": " & strNotation10
            End If

            If txtNotation11.Text > "" And strNotation11 > "" Then
                strNotation11 = txtNotation11.Text & ": " & strNotation11
            End If

            If txtNotation12.Text > "" And strNotation12 > "" Then
                strNotation12 = txtNotation12.Text & ": " & strNotation12
            End If

            ' Each non-empty notation becomes its own remark line, in slot order, after the cell
            ' phone and original address lines already added for both debtors.
            If strNotation01 > "" Then
                strRemark = strRemark & vbCr & strNotation01
            End If
            If strNotation02 > "" Then
                strRemark = strRemark & vbCr & strNotation02
            End If
            If strNotation03 > "" Then
                strRemark = strRemark & vbCr & strNotation03
            End If
            If strNotation04 > "" Then
                strRemark = strRemark & vbCr & strNotation04
            End If
            If strNotation05 > "" Then
                strRemark = strRemark & vbCr & strNotation05
            End If
            If strNotation06 > "" Then
                strRemark = strRemark & vbCr & strNotation06
            End If
            If strNotation07 > "" Then
                strRemark = strRemark & vbCr & strNotation07
            End If
            If strNotation08 > "" Then
                strRemark = strRemark & vbCr & strNotation08
            End If
            If strNotation09 > "" Then
                strRemark = strRemark & vbCr & strNotation09
            End If
            If strNotation10 > "" Then
                strRemark = strRemark & vbCr & strNotation10
            End If
            If strNotation11 > "" Then
                strRemark = strRemark & vbCr & strNotation11
            End If
            If strNotation12 > "" Then
                strRemark = strRemark & vbCr & strNotation12
            End If

            If m_strFieldName(56) > "" Then
                strEmployer = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(56)).ToString)
            End If
            If m_strFieldName(57) > "" Then
                strEmpAddress = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(57)).ToString)
            End If
            If m_strFieldName(58) > "" Then
                strEmpCity = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(58)).ToString)
            End If
            If m_strFieldName(59) > "" Then
                strEmpState = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(59)).ToString)
            End If
            ' The employer state uses the same lookup and cut before it is joined into the
            ' employer address.
            strEmpState = UCase(strEmpState)
            If Len(strEmpState) > 2 Then
                Counter = 1
                Do
                    If UCase(strState(Counter)) = UCase(strEmpState) Then
                        strEmpState = strStateAbb(Counter)
                    End If
                    Counter = Counter + 1
                Loop Until Counter > 51
            End If
            If Len(strEmpState) > 2 Then
                strEmpState = Strings.Left(strEmpState, 2)
            End If

            If m_strFieldName(60) > "" Then
                strEmpZip = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(60)).ToString)
            End If

            If m_strFieldName(61) > "" Then
                strEmpPhone = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(61)).ToString)
            End If
            ' The employer address is joined into one line only when a street address exists: "5
            ' Main St", "Dayton", "OH" and "45402" give "5 Main St, Dayton OH  45402". With no
            ' street, city, state and zip are not stored anywhere.
            If strEmpAddress > "" Then
                If strEmpCity > "" Then
                    strEmpAddress = strEmpAddress & ", " & strEmpCity
                End If
                If strEmpState > "" Then
                    strEmpAddress = strEmpAddress & " " & strEmpState
                End If
                If strEmpZip > "" Then
                    strEmpAddress = strEmpAddress & "  " & strEmpZip
                End If
            End If

            If m_strFieldName(62) > "" Then
                strBankName = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(62)).ToString)
            End If
            If m_strFieldName(63) > "" Then
                strBankAddress = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(63)).ToString)
            End If
            If m_strFieldName(64) > "" Then
                strBankCity = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(64)).ToString)
            End If
            If m_strFieldName(65) > "" Then
                strBankState = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(65)).ToString)
            End If

            strBankState = UCase(strBankState)
            If Len(strBankState) > 2 Then
                Counter = 1
                Do
                    If UCase(strState(Counter)) = UCase(strBankState) Then
                        strBankState = strStateAbb(Counter)
                    End If

                    Counter = Counter + 1
                Loop Until Counter > 51
            End If

            If Len(strBankState) > 2 Then
                strBankState = Strings.Left(strBankState, 2)
            End If
            If m_strFieldName(66) > "" Then
                strBankZip = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(66)).ToString)
            End If
            If m_strFieldName(67) > "" Then
                strBankPhone = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(67)).ToString)
            End If
            If m_strFieldName(68) > "" Then
                strBankAccount = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(68)).ToString)
            End If
            If m_strFieldName(69) > "" Then
                strBankRoute = Trim(m_recSelect1.Rows(intRecord).Item(m_strFieldName(69)).ToString)
            End If

            ' The bank address is joined the same way, again only when a street address exists.
            If strBankAddress > "" Then
                If strBankCity > "" Then
                    strBankAddress = strBankAddress & ", " & strBankCity
                End If
                If strBankState > "" Then
                    strBankAddress = strBankAddress & " " & strBankState
                End If
                If strBankZip > "" Then
                    strBankAddress = strBankAddress & "  " & strBankZip
                End If
            End If
            ' Each text is cut to a fixed maximum length before it goes into SQL, for example the
            ' account number to 30 characters and names to 50. Cutting happens before quotes are
            ' doubled, so the SQL literal may be longer than the limit while the stored text is
            ' not.
            If Len(strAccountNumber) > 30 Then
                strAccountNumber = Strings.Left(strAccountNumber, 30)
            End If
            If Len(strInterestRate) > 10 Then
                strInterestRate = Strings.Left(strInterestRate, 10)
            End If
            If Len(strDebtor1LastName) > 50 Then
                strDebtor1LastName = Strings.Left(strDebtor1LastName, 50)
            End If
            If Len(strDebtor1FirstName) > 50 Then
                strDebtor1FirstName = Strings.Left(strDebtor1FirstName, 50)
            End If
            If Len(strDebtor1Name) > 102 Then
                strDebtor1Name = Strings.Left(strDebtor1Name, 102)
            End If

            If Len(strDebtor1Address1) > 60 Then
                strDebtor1Address1 = Strings.Left(strDebtor1Address1, 60)
            End If
            If Len(strDebtor1City) > 40 Then
                strDebtor1City = Strings.Left(strDebtor1City, 40)
            End If
            If Len(strDebtor1Zip) > 10 Then
                strDebtor1Zip = Strings.Left(strDebtor1Zip, 10)
            End If
            If Len(strDebtor1SSN) > 11 Then
                strDebtor1SSN = Strings.Left(strDebtor1SSN, 11)
            End If
            If Len(strDebtor1HomePhone) > 17 Then
                strDebtor1HomePhone = Strings.Left(strDebtor1HomePhone, 17)
            End If
            If Len(strDebtor1OfficePhone) > 17 Then
                strDebtor1OfficePhone = Strings.Left(strDebtor1OfficePhone, 17)
            End If
            If Len(strDebtor1SpouseName) > 50 Then
                strDebtor1SpouseName = Strings.Left(strDebtor1SpouseName, 50)
            End If
            If Len(strDebtor2LastName) > 50 Then
                strDebtor2LastName = Strings.Left(strDebtor2LastName, 50)
            End If
            If Len(strDebtor2FirstName) > 50 Then
                strDebtor2FirstName = Strings.Left(strDebtor2FirstName, 50)
            End If
            If Len(strDebtor2Name) > 102 Then
                strDebtor2Name = Strings.Left(strDebtor2Name, 102)
            End If
            If Len(strDebtor2Address1) > 60 Then
                strDebtor2Address1 = Strings.Left(strDebtor2Address1, 60)
            End If
            If Len(strDebtor2City) > 40 Then
                strDebtor2City = Strings.Left(strDebtor2City, 40)
            End If

            If Len(strDebtor2Zip) > 10 Then
                strDebtor2Zip = Strings.Left(strDebtor2Zip, 10)
            End If
            If Len(strDebtor2SSN) > 11 Then
                strDebtor2SSN = Strings.Left(strDebtor2SSN, 11)
            End If
            If Len(strDebtor2HomePhone) > 17 Then
                strDebtor2HomePhone = Strings.Left(strDebtor2HomePhone, 17)
            End If
            If Len(strDebtor2OfficePhone) > 17 Then
                strDebtor2OfficePhone = Strings.Left(strDebtor2OfficePhone, 17)
            End If
            If Len(strDebtor2SpouseName) > 50 Then
                strDebtor2SpouseName = Strings.Left(strDebtor2SpouseName, 50)
            End If

            If Len(strCreditorName1) > 50 Then
                strCreditorName1 = Strings.Left(strCreditorName1, 50)
            End If
            ' The creditor mail name copies the already cut creditor name, but it is not part of
            ' the quote-doubling loop below, so its quotes are doubled where it is inserted.
            strCreditorMailName = strCreditorName1
            If Len(strCreditorMailName) > 102 Then
                strCreditorMailName = Strings.Left(strCreditorMailName, 102)
            End If
            If Len(strCreditorAddress1) > 60 Then
                strCreditorAddress1 = Strings.Left(strCreditorAddress1, 60)
            End If
            If Len(strCreditorCity) > 40 Then
                strCreditorCity = Strings.Left(strCreditorCity, 40)
            End If
            If Len(strCreditorZip) > 10 Then
                strCreditorZip = Strings.Left(strCreditorZip, 10)
            End If
            If Len(strCreditorPhone) > 17 Then
                strCreditorPhone = Strings.Left(strCreditorPhone, 17)
            End If
            If Len(strCreditorFax) > 17 Then
                strCreditorFax = Strings.Left(strCreditorFax, 17)
            End If
            If Len(strCreditorEmail) > 75 Then
                strCreditorEmail = Strings.Left(strCreditorEmail, 75)
            End If
            ' These cuts also trim, so a cut that ends on a space leaves no trailing space.
            If Len(strEmployer) > 80 Then
                strEmployer = Trim(Strings.Left(strEmployer, 80))
            End If
            If Len(strEmpAddress) > 160 Then
                strEmpAddress = Trim(Strings.Left(strEmpAddress, 160))
            End If
            If Len(strEmpPhone) > 25 Then
                strEmpPhone = Trim(Strings.Left(strEmpPhone, 25))
            End If
            If Len(strDebtor1Email) > 75 Then
                strDebtor1Email = Trim(Strings.Left(strDebtor1Email, 75))
            End If
            If Len(strBankName) > 80 Then
                strBankName = Trim(Strings.Left(strBankName, 80))
            End If
            If Len(strBankAddress) > 160 Then
                strBankAddress = Trim(Strings.Left(strBankAddress, 160))
            End If
            If Len(strBankPhone) > 25 Then
                strBankPhone = Trim(Strings.Left(strBankPhone, 25))
            End If
            If Len(strBankAccount) > 29 Then
                strBankAccount = Trim(Strings.Left(strBankAccount, 29))
            End If
            If Len(strBankRoute) > 15 Then
                strBankRoute = Trim(Strings.Left(strBankRoute, 15))
            End If

            ' A date of birth longer than 10 characters or containing a colon carries a time, as
            ' in "1/2/1980 10:30:00 AM", and is cleared.
            If Len(strDebtor1DOB) > 10 Or InStr(strDebtor1DOB, ":") > 0 Then
                strDebtor1DOB = ""
            End If
            ' Phone numbers shorter than 10 characters are cleared, so "555-1234" is dropped while
            ' "(555) 123-4567" is kept. The cut to 17 characters runs first.
            If Len(strDebtor1HomePhone) < 10 Then
                strDebtor1HomePhone = ""
            End If
            If Len(strDebtor1OfficePhone) < 10 Then
                strDebtor1OfficePhone = ""
            End If
            If Len(strEmpPhone) < 10 Then
                strEmpPhone = ""
            End If

            ' The values are copied into strFieldValue1 so that one loop can double their quotes,
            ' and then copied back into the same variables. Slot 52 carries
            ' lblCollectionType.Text.
            strFieldValue1(1) = strRemark
            strFieldValue1(2) = strDebtor1LastName
            strFieldValue1(3) = strDebtor1FirstName
            strFieldValue1(4) = strDebtor1MailName
            strFieldValue1(5) = strDebtor1Name
            strFieldValue1(6) = strDebtor1Address1
            strFieldValue1(7) = strDebtor1City
            strFieldValue1(8) = strDebtor1State
            strFieldValue1(9) = strDebtor1Zip
            strFieldValue1(10) = strDebtor1SSN
            strFieldValue1(11) = strDebtor1HomePhone
            strFieldValue1(12) = strDebtor1OfficePhone
            strFieldValue1(13) = strDebtor1Email
            strFieldValue1(14) = strDebtor1SpouseName
            strFieldValue1(15) = strDebtor2LastName
            strFieldValue1(16) = strDebtor2FirstName
            strFieldValue1(17) = strDebtor2MailName
            strFieldValue1(18) = strDebtor2Name
            strFieldValue1(19) = strDebtor2Address1
            strFieldValue1(20) = strDebtor2City
            strFieldValue1(21) = strDebtor2State
            strFieldValue1(22) = strDebtor2Zip
            strFieldValue1(23) = strDebtor2SSN
            strFieldValue1(24) = strDebtor2HomePhone
            strFieldValue1(25) = strDebtor2OfficePhone
            strFieldValue1(26) = strDebtor2Email
            strFieldValue1(27) = strDebtor2SpouseName
            strFieldValue1(28) = strCreditorName1
            strFieldValue1(29) = strCreditorAddress1
            strFieldValue1(30) = strCreditorCity
            strFieldValue1(31) = strCreditorState
            strFieldValue1(32) = strCreditorZip
            strFieldValue1(33) = strCreditorPhone
            strFieldValue1(34) = strCreditorFax
            strFieldValue1(35) = strCreditorEmail
            strFieldValue1(36) = strEmployer
            strFieldValue1(37) = strEmpAddress
            strFieldValue1(38) = strEmpPhone
            strFieldValue1(39) = strBankName
            strFieldValue1(40) = strBankAddress
            strFieldValue1(41) = strBankPhone
            strFieldValue1(42) = strBankAccount
            strFieldValue1(43) = strBankRoute
            strFieldValue1(52) = lblCollectionType.Text

            ' Each single quote is doubled, so "O'Brien" becomes "O''Brien" and stays one literal
            ' in the SQL below. Values escaped here are concatenated into SQL without another
            ' Replace, so running them through a second Replace would double the quotes again.
            For X = 1 To 52
                FullText = strFieldValue1(X)

                If InStr(FullText, "'") > 0 Then
                    FTest = ""
                    For lngWhichChar = 1 To Len(FullText)
                        strChar1 = Mid(FullText, lngWhichChar, 1)
                        If strChar1 = "'" Then FTest = FTest & "'"
                        FTest = FTest & strChar1
                    Next
                    strFieldValue1(X) = FTest
                End If
            Next
            ' The copy back must use the same slot numbers as the copy in, or values would land in
            ' the wrong variables.
            strRemark = strFieldValue1(1)
            strDebtor1LastName = strFieldValue1(2)
            strDebtor1FirstName = strFieldValue1(3)
            strDebtor1MailName = strFieldValue1(4)
            strDebtor1Name = strFieldValue1(5)
            strDebtor1Address1 = strFieldValue1(6)
            strDebtor1City = strFieldValue1(7)
            strDebtor1State = strFieldValue1(8)
            strDebtor1Zip = strFieldValue1(9)
            strDebtor1SSN = strFieldValue1(10)
            strDebtor1HomePhone = strFieldValue1(11)
            strDebtor1OfficePhone = strFieldValue1(12)
            strDebtor1Email = strFieldValue1(13)
            strDebtor1SpouseName = strFieldValue1(14)
            strDebtor2LastName = strFieldValue1(15)
            strDebtor2FirstName = strFieldValue1(16)
            strDebtor2MailName = strFieldValue1(17)
            strDebtor2Name = strFieldValue1(18)
            strDebtor2Address1 = strFieldValue1(19)
            strDebtor2City = strFieldValue1(20)
            strDebtor2State = strFieldValue1(21)
            strDebtor2Zip = strFieldValue1(22)
            strDebtor2SSN = strFieldValue1(23)
            strDebtor2HomePhone = strFieldValue1(24)
            strDebtor2OfficePhone = strFieldValue1(25)
            strDebtor2Email = strFieldValue1(26)
            strDebtor2SpouseName = strFieldValue1(27)
            strCreditorName1 = strFieldValue1(28)
            strCreditorAddress1 = strFieldValue1(29)
            strCreditorCity = strFieldValue1(30)
            strCreditorState = strFieldValue1(31)
            strCreditorZip = strFieldValue1(32)
            strCreditorPhone = strFieldValue1(33)
            strCreditorFax = strFieldValue1(34)
            strCreditorEmail = strFieldValue1(35)
            strEmployer = strFieldValue1(36)
            strEmpAddress = strFieldValue1(37)
            strEmpPhone = strFieldValue1(38)
            strBankName = strFieldValue1(39)
            strBankAddress = strFieldValue1(40)
            strBankPhone = strFieldValue1(41)
            strBankAccount = strFieldValue1(42)
            strBankRoute = strFieldValue1(43)
            strCollectionLabel = strFieldValue1(52)

            ' The add flags decide which records this row creates. Debtor 1 and the creditor are
            ' added unless an ID was given. Debtor 2 is added only when it has a last name and no
            ' ID.
            intDebtor1Add = 1
            intDebtor2Add = 0
            If strDebtor2LastName > "" Then
                intDebtor2Add = 1
            End If
            intCreditorAdd = 1

            If strDebtorName1Ex > "" Then
                intDebtor1Add = 0
            End If

            If strDebtorName2Ex > "" Then
                intDebtor2Add = 0
            End If

            If strCreditorIDNum > "" Then
                intCreditorAdd = 0
            End If

            ' strCheckCase becomes the AccountNumber of this row's DebtorIndex and Judgment rows.
            ' For J and S it passes through m_strAccountNumber to CheckAccountNumber and is read
            ' back from there. For C it is the row's account number, or, with chkAccountNumber
            ' checked, m_strCasePrefix followed by m_strNextColCase, for example "COL" and "1001"
            ' giving "COL1001", rebuilt after CheckCollAccountNumber so the values current after
            ' that call are used.
            If strCollectionType = "J" Or strCollectionType = "S" Then
                strCheckCase = strAccountNumber
                m_strAccountNumber = strCheckCase
                CheckAccountNumber()
                strCheckCase = m_strAccountNumber
            Else
                If chkAccountNumber.Checked = False Then
                    strCheckCase = strAccountNumber
                Else
                    strCheckCase = m_strCasePrefix & m_strNextColCase
                    CheckCollAccountNumber()
                    strCheckCase = m_strCasePrefix & m_strNextColCase
                End If
            End If

            ' A new creditor takes its ID from NewIDNumber through m_strNewIDNumber, and that ID
            ' is also written later as the Judgment's CreditorID. RecordStamp is the current UTC
            ' time as text.
            If intCreditorAdd = 1 Then
                NewIDNumber()
                strCreditorIDNum = m_strNewIDNumber

                ' Values follow the column order, so the fax number is stored in C_PrimaryPhone2
                ' and the mail name in C_PrimaryMailname.
                strSQL = "INSERT INTO Creditors (IdNumber, Active_Creditor,"
                strSQL = strSQL & " C_CreditorsIDName,"
                strSQL = strSQL & " C_PrimaryMailname, C_PrimaryAddress1,"
                strSQL = strSQL & " C_PrimaryCity, C_PrimaryState, C_PrimaryZip,"
                strSQL = strSQL & " C_PrimaryPhone1, C_PrimaryPhone2, C_PrimaryEmail, RecordStamp, OnlineID"
                strSQL = strSQL & ") VALUES ('"
                strSQL = strSQL & strCreditorIDNum & "', TRUE, '"
                strSQL = strSQL & strCreditorName1 & "', '"
                strSQL = strSQL & Replace(strCreditorMailName, "'", "''") & "', '"
                strSQL = strSQL & strCreditorAddress1 & "', '"
                strSQL = strSQL & strCreditorCity & "', '"
                strSQL = strSQL & strCreditorState & "', '"
                strSQL = strSQL & strCreditorZip & "', '"
                strSQL = strSQL & strCreditorPhone & "', '"
                strSQL = strSQL & strCreditorFax & "', '"
                strSQL = strSQL & strCreditorEmail & "'"
                strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase)
                strSQL = strSQL & "');"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteOnline()

                strTableName = "Creditors"
                strRecordID = strCreditorIDNum

                ' Untagged DranoRenRI rows for this record, OnlineID and table are removed first,
                ' so after the inserts below each user has exactly one untagged row for the
                ' record; rows with Tagged set are kept.
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strTableName & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteOnline()

                ' One DranoRenRI row is added for each user of the selected database, using slots
                ' 1 to p_shoOnlineUsers(p_shoDataBase) of p_strOnlineUsers. With a count of 0 the
                ' loop adds nothing.
                For Q1 = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strRecordID & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, Q1) & "'"
                    strSQL = strSQL & ", '" & strTableName & "'"
                    strSQL = strSQL & ");"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteOnline()

                Next Q1

            End If

            ' Before a new debtor 1 is created, Debtors is searched for one with the same SSN and
            ' DOB in this OnlineID. The > '' conditions mean an empty SSN or DOB can never match,
            ' so such a row always creates a new debtor.
            If intDebtor1Add = 1 Then
                strSQL = "SELECT IdNumber FROM Debtors WHERE"
                strSQL = strSQL & " D_SSN = '" & strDebtor1SSN & "'"
                strSQL = strSQL & " AND D_SSN > ''"
                strSQL = strSQL & " AND D_DOB = '" & strDebtor1DOB & "'"
                strSQL = strSQL & " AND D_DOB > ''"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "Debtor"
                ReadOnline()


                ' With no match, a new ID is made and the debtor is written to Debtors and, with
                ' the employer and bank fields, to DebtorsOther, each followed by its DranoRenRI
                ' rows.
                If m_recSelectDebtor.Rows.Count = 0 Then
                    NewIDNumber()
                    strDebtorName1Ex = m_strNewIDNumber
                    strSQL = "INSERT INTO Debtors (IDNumber, Active_Debtor,"
                    strSQL = strSQL & " D_LAST_NAME, D_FIRST_NAME, D_MAILNAME,"
                    strSQL = strSQL & " D_ADDRESS, D_CITY, D_State, D_Zip,"
                    strSQL = strSQL & " D_Phone1, D_Phone2, D_SSN, D_DOB, D_SPOUSE_NAME,"
                    strSQL = strSQL & " D_EMAIL, NoDoBankSearches, NoDoPOESearches, UpLow, OnlineID, RecordStamp"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strDebtorName1Ex & "'"
                    strSQL = strSQL & ", TRUE"
                    strSQL = strSQL & ", '" & strDebtor1LastName & "'"
                    strSQL = strSQL & ", '" & strDebtor1FirstName & "'"
                    strSQL = strSQL & ", '" & strDebtor1Name & "'"
                    strSQL = strSQL & ", '" & strDebtor1Address1 & "'"
                    strSQL = strSQL & ", '" & strDebtor1City & "'"
                    strSQL = strSQL & ", '" & strDebtor1State & "'"
                    strSQL = strSQL & ", '" & strDebtor1Zip & "'"
                    strSQL = strSQL & ", '" & strDebtor1HomePhone & "'"
                    strSQL = strSQL & ", '" & strDebtor1OfficePhone & "'"
                    strSQL = strSQL & ", '" & strDebtor1SSN & "'"
                    strSQL = strSQL & ", '" & strDebtor1DOB & "'"
                    strSQL = strSQL & ", '" & strDebtor1SpouseName & "'"
                    strSQL = strSQL & ", '" & strDebtor1Email & "'"
                    ' The three flags fill NoDoBankSearches, NoDoPOESearches and UpLow, in that
                    ' order.
                    strSQL = strSQL & ", False"
                    strSQL = strSQL & ", False"
                    strSQL = strSQL & ", True"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & ");"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteOnline()

                    ' The employer and bank data go to DebtorsOther under the same ID as the
                    ' Debtors row just written.
                    strSQL = "INSERT INTO DebtorsOther (IDNumber,"
                    strSQL = strSQL & " ENAME, EADDRESS, EPHONE, BANKNAME,"
                    strSQL = strSQL & " BADDRESS, BankPhone, ACCOUNT, ROUTINGNUMBER,"
                    strSQL = strSQL & " OnlineID, RecordStamp"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strDebtorName1Ex & "'"
                    strSQL = strSQL & ", '" & strEmployer & "'"
                    strSQL = strSQL & ", '" & strEmpAddress & "'"
                    strSQL = strSQL & ", '" & strEmpPhone & "'"
                    strSQL = strSQL & ", '" & strBankName & "'"
                    strSQL = strSQL & ", '" & strBankAddress & "'"
                    strSQL = strSQL & ", '" & strBankPhone & "'"
                    strSQL = strSQL & ", '" & strBankAccount & "'"
                    strSQL = strSQL & ", '" & strBankRoute & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & ");"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteOnline()

                    ' DranoRenRI rows are refreshed for DebtorsOther first and then for Debtors,
                    ' both keyed by the same debtor ID.
                    strTableName = "DebtorsOther"
                    strRecordID = strDebtorName1Ex

                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & strTableName & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteOnline()

                    For Q1 = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strRecordID & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, Q1) & "'"
                        strSQL = strSQL & ", '" & strTableName & "'"
                        strSQL = strSQL & ");"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteOnline()


                    Next Q1
                    strTableName = "Debtors"
                    strRecordID = strDebtorName1Ex

                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND WhichTable = '" & strTableName & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteOnline()

                    For Q1 = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strRecordID & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, Q1) & "'"
                        strSQL = strSQL & ", '" & strTableName & "'"
                        strSQL = strSQL & ");"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteOnline()


                    Next Q1

                End If


                ' When the search found a debtor, the first match's IdNumber becomes debtor 1's
                ' ID, so a later row with the same SSN and DOB links to the debtor an earlier row
                ' created.
                If m_recSelectDebtor.Rows.Count > 0 Then
                    strDebtorName1Ex = Trim(m_recSelectDebtor.Rows(0).Item("IdNumber").ToString)
                End If

            End If

            ' Every row writes one DebtorIndex entry linking strCheckCase to debtor 1's ID,
            ' whether that ID came from the column, the SSN and DOB match or a new record.
            ' NewIDNumber supplies the entry's own RecordID, which keys its DranoRenRI rows.
            NewIDNumber()

            strSQL = "INSERT INTO DebtorIndex (AccountNumber, IDNumber, RecordStamp, RecordID, OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & Replace(strCheckCase, "'", "''") & "'"
            strSQL = strSQL & ", '" & strDebtorName1Ex & "'"
            strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & ", '" & m_strNewIDNumber & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteOnline()

            strTableName = "DebtorIndex"
            strRecordID = m_strNewIDNumber

            strSQL = "DELETE FROM DranoRenRI"
            strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND WhichTable = '" & strTableName & "'"
            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteOnline()

            For Q1 = 1 To p_shoOnlineUsers(p_shoDataBase)
                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & strRecordID & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, Q1) & "'"
                strSQL = strSQL & ", '" & strTableName & "'"
                strSQL = strSQL & ");"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteOnline()


            Next Q1

            ' Debtor 2 is handled when it is to be added or was given by ID: an add first searches
            ' by SSN and DOB, and either way it gets its own DebtorIndex entry on the same account
            ' value.
            If intDebtor2Add = 1 Or strDebtorName2Ex > "" Then
                If intDebtor2Add = 1 Then
                    strSQL = "SELECT IdNumber FROM Debtors WHERE"
                    strSQL = strSQL & " D_SSN = '" & strDebtor2SSN & "'"
                    strSQL = strSQL & " AND D_SSN > ''"
                    strSQL = strSQL & " AND D_DOB = '" & strDebtor2DOB & "'"
                    strSQL = strSQL & " AND D_DOB > ''"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "Debtor"
                    ReadOnline()


                    If m_recSelectDebtor.Rows.Count = 0 Then
                        NewIDNumber()
                        strDebtorName2Ex = m_strNewIDNumber
                        strSQL = "INSERT INTO Debtors (IDNumber, Active_Debtor,"
                        strSQL = strSQL & " D_LAST_NAME, D_FIRST_NAME, D_MAILNAME,"
                        strSQL = strSQL & " D_ADDRESS, D_CITY, D_State, D_Zip,"
                        strSQL = strSQL & " D_Phone1, D_Phone2, D_SSN, D_DOB, D_SPOUSE_NAME,"
                        ' This column list ends with RecordStamp then OnlineID, unlike debtor 1's,
                        ' and the values below follow this order.
                        strSQL = strSQL & " D_EMAIL, NoDoBankSearches, NoDoPOESearches, UpLow, RecordStamp, OnlineID"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strDebtorName2Ex & "'"
                        strSQL = strSQL & ", TRUE"
                        strSQL = strSQL & ", '" & strDebtor2LastName & "'"
                        strSQL = strSQL & ", '" & strDebtor2FirstName & "'"
                        strSQL = strSQL & ", '" & strDebtor2Name & "'"
                        strSQL = strSQL & ", '" & strDebtor2Address1 & "'"
                        strSQL = strSQL & ", '" & strDebtor2City & "'"
                        strSQL = strSQL & ", '" & strDebtor2State & "'"
                        strSQL = strSQL & ", '" & strDebtor2Zip & "'"
                        strSQL = strSQL & ", '" & strDebtor2HomePhone & "'"
                        strSQL = strSQL & ", '" & strDebtor2OfficePhone & "'"
                        strSQL = strSQL & ", '" & strDebtor2SSN & "'"
                        strSQL = strSQL & ", '" & strDebtor2DOB & "'"
                        strSQL = strSQL & ", '" & strDebtor2SpouseName & "'"
                        strSQL = strSQL & ", '" & strDebtor2Email & "'"
                        strSQL = strSQL & ", False"
                        strSQL = strSQL & ", False"
                        strSQL = strSQL & ", True"
                        strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ");"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteOnline()

                        strSQL = "INSERT INTO DebtorsOther (IDNumber,"
                        strSQL = strSQL & " ENAME, EADDRESS, EPHONE, BANKNAME,"
                        strSQL = strSQL & " BADDRESS, BankPhone, ACCOUNT, ROUTINGNUMBER,"
                        strSQL = strSQL & " RecordStamp, OnlineID"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strDebtorName2Ex & "'"
                        strSQL = strSQL & ", '" & strEmployer & "'"
                        strSQL = strSQL & ", '" & strEmpAddress & "'"
                        strSQL = strSQL & ", '" & strEmpPhone & "'"
                        strSQL = strSQL & ", '" & strBankName & "'"
                        strSQL = strSQL & ", '" & strBankAddress & "'"
                        strSQL = strSQL & ", '" & strBankPhone & "'"
                        strSQL = strSQL & ", '" & strBankAccount & "'"
                        strSQL = strSQL & ", '" & strBankRoute & "'"
                        strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteOnline()

                        strTableName = "DebtorsOther"
                        strRecordID = strDebtorName2Ex

                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strTableName & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteOnline()

                        For Q1 = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strRecordID & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, Q1) & "'"
                            strSQL = strSQL & ", '" & strTableName & "'"
                            strSQL = strSQL & ");"

                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteOnline()


                        Next Q1
                        strTableName = "Debtors"
                        strRecordID = strDebtorName2Ex

                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strTableName & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteOnline()

                        For Q1 = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strRecordID & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, Q1) & "'"
                            strSQL = strSQL & ", '" & strTableName & "'"
                            strSQL = strSQL & ");"

                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteOnline()


                        Next Q1

                    End If

                    ' As for debtor 1, a found match supplies debtor 2's ID instead of a new
                    ' record.
                    If m_recSelectDebtor.Rows.Count > 0 Then
                        strDebtorName2Ex = Trim(m_recSelectDebtor.Rows(0).Item("IdNumber").ToString)
                    End If

                End If

                ' Debtor 2's DebtorIndex entry shares the account value with debtor 1's entry but
                ' gets its own RecordID from NewIDNumber.
                NewIDNumber()

                strSQL = "INSERT INTO DebtorIndex (AccountNumber, IDNumber, RecordStamp, RecordID, OnlineID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & Replace(strCheckCase, "'", "''") & "'"
                strSQL = strSQL & ", '" & strDebtorName2Ex & "'"
                strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & ", '" & m_strNewIDNumber & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteOnline()

                strTableName = "DebtorIndex"
                strRecordID = m_strNewIDNumber

                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strTableName & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteOnline()

                For Q1 = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strRecordID & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, Q1) & "'"
                    strSQL = strSQL & ", '" & strTableName & "'"
                    strSQL = strSQL & ");"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteOnline()


                Next Q1

            End If

            ' The six percentages start at 0 for each row. The first three come from the form
            ' through Val, so "abc" gives 0 and "30%" gives 30, and CShort rounds halves to even,
            ' so "12.5" gives 12; the three second-set values stay 0.
            intPrinPercent = 0
            intOJCFeesPercent = 0
            intCourtCostsPercent = 0
            intPrinPercent2 = 0
            intOJCFeesPercent2 = 0
            intCourtCostsPercent2 = 0

            intPrinPercent = CShort(Val(txtPrincipalPerC1.Text))
            intOJCFeesPercent = CShort(Val(txtOJCFeesPerC1.Text))
            intCourtCostsPercent = CShort(Val(txtCostsPerC1.Text))

            ' My_Fee is the rest of 100 after the principal share, so a principal percent of 30
            ' gives 70.
            intMyFeePercent = 100 - intPrinPercent
            ' The Judgment insert names its columns in one order and appends values in the same
            ' order, so a change must be made in both lists. The six name and address columns are
            ' present only for J and S, and the values block tests the same condition.
            strSQL = "INSERT INTO Judgment (AccountNumber, Casenumber,"
            strSQL = strSQL & " JC_Agreement_Name, JD_Agreement_Name, Amount,"
            strSQL = strSQL & " AwardDate, InterestDate, APR, CompoundAPR,"
            strSQL = strSQL & " OJCFees, SOLStartDate, AgreementReceived,"
            strSQL = strSQL & " Collection, Judgment, Solicitation, SOL, Settlement,"
            strSQL = strSQL & " CreditorsIDName, CreditorID,"
            strSQL = strSQL & " WhoAssigned, Marked, Remarks, DebtPool, CollectionType,"
            strSQL = strSQL & " JC_Fee, My_Fee, PercentPrincipal, PercentCreditorFees, PercentCourtCosts,"
            strSQL = strSQL & " PercentPrincipal2, PercentCreditorFees2, PercentCourtCosts2,"
            If strCollectionType = "J" Or strCollectionType = "S" Then
                strSQL = strSQL & " PNameLine1, Plain1Address,"
                strSQL = strSQL & " DNameLine1, Def1Address,"
                strSQL = strSQL & " DNameLine2, Def2Address,"
            End If
            strSQL = strSQL & " OnlineID, RecordStamp, AccountSubStatus"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & Replace(strCheckCase, "'", "''") & "'"
            strAccountNumber = strCheckCase
            ' Casenumber uses the slot 91 value when present; otherwise it repeats the
            ' AccountNumber value.
            If strNewAccountNumber = "" Then
                strNewAccountNumber = strCheckCase
            End If
            strSQL = strSQL & ", '" & Replace(strNewAccountNumber, "'", "''") & "'"
            strSQL = strSQL & ", '" & strCreditorName1 & "'"
            strSQL = strSQL & ", '" & strDebtor1MailName & "'"
            strSQL = strSQL & ", '" & strAmount & "'"
            ' Dates are written as CDate results turned back into text in the current culture's
            ' format.
            strSQL = strSQL & ", '" & CDate(strAccountDate) & "'"
            strSQL = strSQL & ", '" & CDate(strInterestDate) & "'"
            strSQL = strSQL & ", '" & Replace(strInterestRate, "'", "''") & "'"

            If strInterestCompound = "Y" Then
                strSQL = strSQL & ", TRUE"
            Else
                strSQL = strSQL & ", FALSE"
            End If

            strSQL = strSQL & ", '" & strOJCFees & "'"
            strSQL = strSQL & ", '" & CDate(strSOLStartDate) & "'"
            ' AgreementReceived is set to today's date.
            strSQL = strSQL & ", '" & Today & "'"

            ' Exactly one of Collection, Judgment and Solicitation is True, matching the
            ' one-letter type.
            If strCollectionType = "C" Then
                strSQL = strSQL & ", TRUE, FALSE, FALSE"
            End If

            If strCollectionType = "J" Then
                strSQL = strSQL & ", FALSE, TRUE, FALSE"
            End If

            If strCollectionType = "S" Then
                strSQL = strSQL & ", FALSE, FALSE, TRUE"
            End If

            ' SOL takes the numeric value of txtSOL, so an empty box gives 0.
            strSQL = strSQL & ", '" & Val(txtSOL.Text) & "'"
            strSQL = strSQL & ", '" & Replace(txtSettlement.Text, "'", "''") & "'"

            strSQL = strSQL & ", '" & strCreditorName1 & "'"
            strSQL = strSQL & ", '" & strCreditorIDNum & "'"

            ' WhoAssigned comes from lblWhoAssigned, followed by Marked set to True.
            strSQL = strSQL & ", '" & Replace(lblWhoAssigned.Text, "'", "''") & "', TRUE"
            strSQL = strSQL & ", '" & strRemark & "'"
            strSQL = strSQL & ", '" & Replace(lblDebtPool.Text, "'", "''") & "'"
            ' CollectionType holds lblCollectionType's text, already escaped in the quote loop.
            strSQL = strSQL & ", '" & strCollectionLabel & "'"

            ' JC_Fee and PercentPrincipal both receive the principal percent, and My_Fee the
            ' remainder.
            strSQL = strSQL & ", '" & Trim(intPrinPercent) & "'"
            strSQL = strSQL & ", '" & Trim(intMyFeePercent) & "'"

            strSQL = strSQL & ", '" & Trim(intPrinPercent) & "'"
            strSQL = strSQL & ", '" & Trim(intOJCFeesPercent) & "'"
            strSQL = strSQL & ", '" & Trim(intCourtCostsPercent) & "'"

            strSQL = strSQL & ", '" & Trim(intPrinPercent2) & "'"
            strSQL = strSQL & ", '" & Trim(intOJCFeesPercent2) & "'"
            strSQL = strSQL & ", '" & Trim(intCourtCostsPercent2) & "'"


            ' These six values fill the J and S columns: PNameLine1 takes the creditor name, and
            ' DNameLine1 and DNameLine2 the two debtors' first-then-last names.
            If strCollectionType = "J" Or strCollectionType = "S" Then
                strSQL = strSQL & ", '" & strCreditorName1 & "'"
                ' Address lines are joined as "street, city, ST zip", for example "12 Elm St,
                ' Springfield, IL 62701", with single spaces, unlike the remark lines.
                strSQL = strSQL & ", '" & strCreditorAddress1 & ", " & strCreditorCity & ", " & strCreditorState & " " & strCreditorZip & "'"
                strSQL = strSQL & ", '" & strDebtor1Name & "'"
                strSQL = strSQL & ", '" & strDebtor1Address1 & ", " & strDebtor1City & ", " & strDebtor1State & " " & strDebtor1Zip & "'"
                strSQL = strSQL & ", '" & strDebtor2Name & "'"
                strSQL = strSQL & ", '" & strDebtor2Address1 & ", " & strDebtor2City & ", " & strDebtor2State & " " & strDebtor2Zip & "'"
            End If

            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
            ' AccountSubStatus is the sub-status picked before stage 1, the same for every row.
            strSQL = strSQL & ", '" & Replace(strComingType, "'", "''") & "'"
            strSQL = strSQL & ");"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteOnline()

            ' NextColCaseNumber runs only for collection rows and only after their Judgment row is
            ' written.
            If strCollectionType = "C" Then
                NextColCaseNumber()
            End If

            strTableName = "Judgment"
            ' The Judgment's DranoRenRI rows are keyed by the escaped case value.
            strRecordID = Replace(strCheckCase, "'", "''")

            strSQL = "DELETE FROM DranoRenRI"
            strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND WhichTable = '" & strTableName & "'"
            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteOnline()

            ' Like the other tables, the Judgment gets one DranoRenRI row per user of the
            ' database.
            For Q1 = 1 To p_shoOnlineUsers(p_shoDataBase)
                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & strRecordID & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, Q1) & "'"
                strSQL = strSQL & ", '" & strTableName & "'"
                strSQL = strSQL & ");"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteOnline()


            Next Q1

        Next

        ' All rows are written: the timer stops, the panel hides and the form closes, which runs
        ' FrmImport_FormClosed.
        TimerStillHere.Enabled = False
        Panel2.Visible = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default


        MsgBox("Import Complete.", MsgBoxStyle.Information)
        Me.Close()

    End Sub


End Class
