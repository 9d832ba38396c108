' Saves one additional creditor's percentage split for the account on the form, either as a new
' OtherCreditors row or as an update to the row being edited. It then rewrites the DranoRenRI rows
' for that record ID so that each online user in p_strOnlineUsers gets a row naming the
' OtherCreditors table. Every database write follows the same pattern: the SQL text goes into
' m_strSQL, the current source line into m_strErrorLine, and then WriteData is called. The save
' handler relies on form state shared with other members, such as the lock flag, the edit flag
' m_shoJCEdit and the m_strCPCreditorID list used for duplicate checks, and it finishes by
' clearing and reloading the creditor views. ResetPickers bounds the form's date pickers to a
' window of m_shoMin to m_shoMax days from today and moves each one to the lower bound, and the
' motion list click handler enables the remove button once an item is selected.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in a fixed order: lock check, required-field checks, choice of insert or update, the
    ''' OtherCreditors write, the DranoRenRI rewrite, and then the screen refresh. A failed lock or
    ''' field check exits before NewIDNumber is called. The duplicate checks come after NewIDNumber
    ''' but still before any write, so no rejected save leaves a partial change in the tables.
    ''' </summary>
    Private Sub CmdSaveOtherCreditors_Click(sender As System.Object, e As System.EventArgs) Handles cmdSaveOtherCreditors.Click

        Dim strSQL As String
        Dim shoCount As Short
        Dim shoCount1 As Short
        Dim shoStatus As Short
        Dim strWhichTable As String

        ' Captured before the update branch clears txtOtherCreditorsRecordID, so in edit mode the
        ' DranoRenRI statements below still target the edited row. The insert branch replaces it
        ' with the new ID instead.
        Dim strPairRecordID As String = Me.txtOtherCreditorsRecordID.Text

        ' A value of 1 means the record is held elsewhere, and m_strWhoOpenedJ is shown as the
        ' holder. In that case nothing is validated or written.
        If m_shoIsLockedJ = 1 Then
            MsgBox("This record is locked by: " & m_strWhoOpenedJ & "   You will not be able to save new creditors.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Each percentage only has to be non-blank after trimming. The text is not checked as a
        ' number here and goes into the SQL as a quoted string. The first blank field gets focus
        ' and the handler stops, so a click shows at most one of these messages.
        If Trim(txtPrincipalPerC2.Text) = "" Then MsgBox("You need a Principal Percentage!", MsgBoxStyle.Information) : txtPrincipalPerC2.Focus() : Exit Sub
        If Trim(txtOJCFeesPerC2.Text) = "" Then MsgBox("You need a OJC Fees Percentage!", MsgBoxStyle.Information) : txtOJCFeesPerC2.Focus() : Exit Sub
        If Trim(txtCostsPerC2.Text) = "" Then MsgBox("You need a Court Costs Percentage!", MsgBoxStyle.Information) : txtCostsPerC2.Focus() : Exit Sub

        ' The name label serves as the sign that a creditor was picked from the list, but the ID
        ' written to the table comes from txtCreditor2ID.
        If Trim(lblCreditor2Name.Text) = "" Then
            MsgBox("You need to select a creditor from the pull down list!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' shoStatus 1 selects the INSERT path and 0 the UPDATE path. It becomes 0 only when
        ' m_shoJCEdit is 1, which is the state in which an existing row's ID sits in
        ' txtOtherCreditorsRecordID.
        shoStatus = 1

        If m_shoJCEdit = 1 Then shoStatus = 0

        ' Runs in both modes, though only the INSERT branch below reads m_strNewIDNumber
        ' afterward.
        NewIDNumber()

        If shoStatus = 1 Then

            'check to see if we're trying to add the SAME creditor that has been selected to be the main creditor or if it's already on the list

            If (txtCreditor2ID.Text = txtCreditorID1.Text) Then
                MsgBox("The Creditor that you are trying to add is already your main Creditor!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            'now make sure that it is not on the other creditor list

            If m_shoCPCount > 0 Then
                ' m_strCPCreditorID is read as a 1-based list up to m_shoCPCount; with a count of
                ' 3, indices 1, 2 and 3 are compared. The test is plain string equality on the ID
                ' text. These duplicate checks run only when adding, so an edit never trips them.
                For shoCount = 1 To m_shoCPCount
                    If txtCreditor2ID.Text = m_strCPCreditorID(shoCount) Then
                        MsgBox("The Creditor that you are trying to add is already on your list!", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                Next shoCount
            End If

            ' All seven values are written as quoted text. Each form value goes through Replace,
            ' which doubles any single quote so the value stays inside its literal; for example,
            ' O'Neil becomes O''Neil.
            strSQL = "INSERT INTO OtherCreditors (AccountNumber, CreditorID, OnlineID, PercentPrincipal,"
            strSQL = strSQL & " PercentCreditorFees, PercentCourtCosts, RecordStamp, RecordID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & Replace(lblAccountNumber.Text, "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(txtCreditor2ID.Text, "'", "''") & "'"
            ' p_strOnlineID indexed by p_shoDataBase gives the identifier of the current database.
            ' Every statement in this handler carries the same value, which keeps the rows it
            ' reads and writes scoped to that database.
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & Replace(txtPrincipalPerC2.Text, "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(txtOJCFeesPerC2.Text, "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(txtCostsPerC2.Text, "'", "''") & "'"
            ' RecordStamp takes the current time in UTC, turned into text by the string
            ' concatenation, so its format follows the string conversion of a Date rather than a
            ' fixed pattern.
            strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
            ' RecordID is the value NewIDNumber produced just above.
            strSQL = strSQL & ", '" & m_strNewIDNumber & "'"
            strSQL = strSQL & ");"
            ' StackFrame(True) asks for file information, and GetFileLineNumber returns this
            ' source line when symbols are available and 0 otherwise. The number is kept beside
            ' the SQL in m_strErrorLine before WriteData runs.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL

            WriteData()

            ' From here on, the DranoRenRI rows are keyed by the new row's ID rather than by the
            ' text box value captured at the top.
            strPairRecordID = m_strNewIDNumber

        Else

            ' The UPDATE changes only the three percentages and the stamp, so CreditorID and
            ' AccountNumber keep their stored values even if the form shows another creditor.
            strSQL = "UPDATE OtherCreditors SET PercentPrincipal = '" & Replace(txtPrincipalPerC2.Text, "'", "''") & "'"
            strSQL = strSQL & ", PercentCreditorFees = '" & Replace(txtOJCFeesPerC2.Text, "'", "''") & "'"
            strSQL = strSQL & ", PercentCourtCosts = '" & Replace(txtCostsPerC2.Text, "'", "''") & "'"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            ' The row is matched on both its RecordID and the current OnlineID, so a RecordID
            ' alone never reaches rows of another database.
            strSQL = strSQL & " WHERE RecordID = '" & Replace(txtOtherCreditorsRecordID.Text, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL

            WriteData()

            ' Clearing the edit flag and both ID boxes returns the form to add mode for the next
            ' save. strPairRecordID already holds the old ID, so this clearing does not change the
            ' statements below.
            m_shoJCEdit = 0
            txtOtherCreditorsRecordID.Text = ""
            txtCreditor2ID.Text = ""

        End If

        ' The same table name appears in the DELETE filter and in each INSERT, so rows written
        ' here match the next save's DELETE for as long as they stay untagged.
        strWhichTable = "OtherCreditors"

        ' Removes the earlier rows for this record before new ones are added, limited to this
        ' OnlineID and table. Running the DELETE first means saving the same record twice does not
        ' pile up a second untagged row per user.
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & Replace(strPairRecordID, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
        ' Rows whose Tagged column holds a non-empty value are left in place; only empty or NULL
        ' ones are removed.
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL

        WriteData()

        ' Writes one row per online user of the current database, with users numbered from 1. If
        ' p_shoOnlineUsers(p_shoDataBase) is 4, four INSERTs run; if it is 0, the body never runs,
        ' and only the DELETE's effect remains.
        For shoCount1 = 1 To p_shoOnlineUsers(p_shoDataBase)

            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & Replace(strPairRecordID, "'", "''") & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            ' WhoFor takes each user's entry from the two-dimensional p_strOnlineUsers, indexed by
            ' database first and user second.
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCount1) & "'"
            strSQL = strSQL & ", '" & strWhichTable & "'"
            strSQL = strSQL & ");"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL

            WriteData()

        Next shoCount1

        ' The fields are cleared first and the views reloaded after all writes, so each reload
        ' runs against the data just saved.
        ClearOtherCreditorFields()
        PopulateCreditorsPaid()
        UpdatePayments()
        PopulateCreditor2()

    End Sub

    ''' <summary>
    ''' Puts the form's date pickers into one shared window and sets each one to the window's lower
    ''' edge. It reads m_shoMin and m_shoMax as day offsets from today. Each picker is listed by
    ''' name, so a picker added to the form is bounded only if lines for it are added here.
    ''' </summary>
    Private Sub ResetPickers()

        Dim datDate As Date
        Dim datDate2 As Date
        Dim datMax As Date

        ' Set to 1 before any picker changes. The Value assignments below can raise each picker's
        ' ValueChanged event, so the flag is already set while those events run. Nothing in this
        ' method sets it back.
        m_shoOnShow = 1
        datDate = Today
        ' Today has no time part, so both bounds fall at midnight. With m_shoMin = -30 and
        ' m_shoMax = 365, the window runs from 30 days before today to 365 days after it. A
        ' positive m_shoMin would put the lower bound in the future.
        datDate2 = datDate.AddDays(m_shoMin)
        datMax = datDate.AddDays(m_shoMax)

        ' Every group gets its MinDate and Value before any MaxDate is touched. datDate2 must
        ' therefore not be later than each picker's existing MaxDate when these lines run, or
        ' DateTimePicker raises an exception. MaxDate is narrowed to datMax only in the last part
        ' of the method.
        PickerDefined1.MinDate = datDate2
        PickerDefined2.MinDate = datDate2
        PickerDefined3.MinDate = datDate2
        PickerDefined4.MinDate = datDate2
        PickerDefined5.MinDate = datDate2
        PickerDefined6.MinDate = datDate2
        PickerDefined7.MinDate = datDate2
        PickerDefined8.MinDate = datDate2
        PickerDefined9.MinDate = datDate2
        PickerDefined10.MinDate = datDate2

        PickerDefined11.MinDate = datDate2
        PickerDefined12.MinDate = datDate2
        PickerDefined13.MinDate = datDate2
        PickerDefined14.MinDate = datDate2
        PickerDefined15.MinDate = datDate2
        PickerDefined16.MinDate = datDate2
        PickerDefined17.MinDate = datDate2
        PickerDefined18.MinDate = datDate2
        PickerDefined19.MinDate = datDate2
        PickerDefined20.MinDate = datDate2

        PickerDefined21.MinDate = datDate2
        PickerDefined22.MinDate = datDate2
        PickerDefined23.MinDate = datDate2
        PickerDefined24.MinDate = datDate2
        PickerDefined25.MinDate = datDate2
        PickerDefined26.MinDate = datDate2
        PickerDefined27.MinDate = datDate2
        PickerDefined28.MinDate = datDate2
        PickerDefined29.MinDate = datDate2
        PickerDefined30.MinDate = datDate2

        PickerMotion01.MinDate = datDate2
        PickerMotion02.MinDate = datDate2
        PickerMotion03.MinDate = datDate2
        PickerMotion04.MinDate = datDate2
        PickerMotion05.MinDate = datDate2
        PickerMotion06.MinDate = datDate2

        DateTimePicker11.MinDate = datDate2
        DatePickerCheckDate.MinDate = datDate2

        ' Each Value is set to datDate2, the earliest allowed day, not to today. With a negative
        ' m_shoMin, the pickers therefore open on a past date.
        PickerDefined1.Value = datDate2
        PickerDefined2.Value = datDate2
        PickerDefined3.Value = datDate2
        PickerDefined4.Value = datDate2
        PickerDefined5.Value = datDate2
        PickerDefined6.Value = datDate2
        PickerDefined7.Value = datDate2
        PickerDefined8.Value = datDate2
        PickerDefined9.Value = datDate2
        PickerDefined10.Value = datDate2

        PickerDefined11.Value = datDate2
        PickerDefined12.Value = datDate2
        PickerDefined13.Value = datDate2
        PickerDefined14.Value = datDate2
        PickerDefined15.Value = datDate2
        PickerDefined16.Value = datDate2
        PickerDefined17.Value = datDate2
        PickerDefined18.Value = datDate2
        PickerDefined19.Value = datDate2
        PickerDefined20.Value = datDate2

        PickerDefined21.Value = datDate2
        PickerDefined22.Value = datDate2
        PickerDefined23.Value = datDate2
        PickerDefined24.Value = datDate2
        PickerDefined25.Value = datDate2
        PickerDefined26.Value = datDate2
        PickerDefined27.Value = datDate2
        PickerDefined28.Value = datDate2
        PickerDefined29.Value = datDate2
        PickerDefined30.Value = datDate2

        PickerMotion01.Value = datDate2
        PickerMotion02.Value = datDate2
        PickerMotion03.Value = datDate2
        PickerMotion04.Value = datDate2
        PickerMotion05.Value = datDate2
        PickerMotion06.Value = datDate2

        DateTimePicker11.Value = datDate2
        DatePickerCheckDate.Value = datDate2

        ' The numbered Pick controls form two sets of 15, with suffixes _1 and _2. Each set is
        ' bounded first and then given its value, the same order as the groups above.
        Pick1_1.MinDate = datDate2
        Pick2_1.MinDate = datDate2
        Pick3_1.MinDate = datDate2
        Pick4_1.MinDate = datDate2
        Pick5_1.MinDate = datDate2
        Pick6_1.MinDate = datDate2
        Pick7_1.MinDate = datDate2
        Pick8_1.MinDate = datDate2
        Pick9_1.MinDate = datDate2
        Pick10_1.MinDate = datDate2

        Pick11_1.MinDate = datDate2
        Pick12_1.MinDate = datDate2
        Pick13_1.MinDate = datDate2
        Pick14_1.MinDate = datDate2
        Pick15_1.MinDate = datDate2

        Pick1_1.Value = datDate2
        Pick2_1.Value = datDate2
        Pick3_1.Value = datDate2
        Pick4_1.Value = datDate2
        Pick5_1.Value = datDate2
        Pick6_1.Value = datDate2
        Pick7_1.Value = datDate2
        Pick8_1.Value = datDate2
        Pick9_1.Value = datDate2
        Pick10_1.Value = datDate2

        Pick11_1.Value = datDate2
        Pick12_1.Value = datDate2
        Pick13_1.Value = datDate2
        Pick14_1.Value = datDate2
        Pick15_1.Value = datDate2

        Pick1_2.MinDate = datDate2
        Pick2_2.MinDate = datDate2
        Pick3_2.MinDate = datDate2
        Pick4_2.MinDate = datDate2
        Pick5_2.MinDate = datDate2
        Pick6_2.MinDate = datDate2
        Pick7_2.MinDate = datDate2
        Pick8_2.MinDate = datDate2
        Pick9_2.MinDate = datDate2
        Pick10_2.MinDate = datDate2

        Pick11_2.MinDate = datDate2
        Pick12_2.MinDate = datDate2
        Pick13_2.MinDate = datDate2
        Pick14_2.MinDate = datDate2
        Pick15_2.MinDate = datDate2

        Pick1_2.Value = datDate2
        Pick2_2.Value = datDate2
        Pick3_2.Value = datDate2
        Pick4_2.Value = datDate2
        Pick5_2.Value = datDate2
        Pick6_2.Value = datDate2
        Pick7_2.Value = datDate2
        Pick8_2.Value = datDate2
        Pick9_2.Value = datDate2
        Pick10_2.Value = datDate2

        Pick11_2.Value = datDate2
        Pick12_2.Value = datDate2
        Pick13_2.Value = datDate2
        Pick14_2.Value = datDate2
        Pick15_2.Value = datDate2

        DateTimePicker1.MinDate = datDate2
        DateTimePicker2.MinDate = datDate2
        DateTimePicker3.MinDate = datDate2
        DateTimePicker4.MinDate = datDate2
        DateTimePicker5.MinDate = datDate2
        DateTimePicker6.MinDate = datDate2
        DateTimePicker7.MinDate = datDate2
        DateTimePicker8.MinDate = datDate2
        DateTimePicker9.MinDate = datDate2
        DateTimePicker10.MinDate = datDate2

        DateTimePicker1.Value = datDate2
        DateTimePicker2.Value = datDate2
        DateTimePicker3.Value = datDate2
        DateTimePicker4.Value = datDate2
        DateTimePicker5.Value = datDate2
        DateTimePicker6.Value = datDate2
        DateTimePicker7.Value = datDate2
        DateTimePicker8.Value = datDate2
        DateTimePicker9.Value = datDate2
        DateTimePicker10.Value = datDate2

        PickExpenseDate1.MinDate = datDate2
        PickExpenseDate2.MinDate = datDate2
        PickExpenseDate3.MinDate = datDate2
        PickExpenseDate4.MinDate = datDate2
        PickExpenseDate5.MinDate = datDate2
        PickExpenseDate6.MinDate = datDate2
        PickExpenseDate7.MinDate = datDate2
        PickExpenseDate8.MinDate = datDate2
        PickExpenseDate9.MinDate = datDate2
        PickExpenseDate10.MinDate = datDate2

        PickExpenseDate11.MinDate = datDate2
        PickExpenseDate12.MinDate = datDate2
        PickExpenseDate13.MinDate = datDate2
        PickExpenseDate14.MinDate = datDate2
        PickExpenseDate15.MinDate = datDate2
        PickExpenseDate16.MinDate = datDate2
        PickExpenseDate17.MinDate = datDate2
        PickExpenseDate18.MinDate = datDate2

        PickExpenseDate1.Value = datDate2
        PickExpenseDate2.Value = datDate2
        PickExpenseDate3.Value = datDate2
        PickExpenseDate4.Value = datDate2
        PickExpenseDate5.Value = datDate2
        PickExpenseDate6.Value = datDate2
        PickExpenseDate7.Value = datDate2
        PickExpenseDate8.Value = datDate2
        PickExpenseDate9.Value = datDate2
        PickExpenseDate10.Value = datDate2

        PickExpenseDate11.Value = datDate2
        PickExpenseDate12.Value = datDate2
        PickExpenseDate13.Value = datDate2
        PickExpenseDate14.Value = datDate2
        PickExpenseDate15.Value = datDate2
        PickExpenseDate16.Value = datDate2
        PickExpenseDate17.Value = datDate2
        PickExpenseDate18.Value = datDate2

        PickNonExpenseDate1.MinDate = datDate2
        PickNonExpenseDate2.MinDate = datDate2
        PickNonExpenseDate3.MinDate = datDate2
        PickNonExpenseDate4.MinDate = datDate2
        PickNonExpenseDate5.MinDate = datDate2
        PickNonExpenseDate6.MinDate = datDate2
        PickNonExpenseDate7.MinDate = datDate2
        PickNonExpenseDate8.MinDate = datDate2
        PickNonExpenseDate9.MinDate = datDate2
        PickNonExpenseDate10.MinDate = datDate2

        PickNonExpenseDate11.MinDate = datDate2
        PickNonExpenseDate12.MinDate = datDate2
        PickNonExpenseDate13.MinDate = datDate2
        PickNonExpenseDate14.MinDate = datDate2

        PickNonExpenseDate1.Value = datDate2
        PickNonExpenseDate2.Value = datDate2
        PickNonExpenseDate3.Value = datDate2
        PickNonExpenseDate4.Value = datDate2
        PickNonExpenseDate5.Value = datDate2
        PickNonExpenseDate6.Value = datDate2
        PickNonExpenseDate7.Value = datDate2
        PickNonExpenseDate8.Value = datDate2
        PickNonExpenseDate9.Value = datDate2
        PickNonExpenseDate10.Value = datDate2

        PickNonExpenseDate11.Value = datDate2
        PickNonExpenseDate12.Value = datDate2
        PickNonExpenseDate13.Value = datDate2
        PickNonExpenseDate14.Value = datDate2

        PickAttorneyDate.MinDate = datDate2
        PickStartDate.MinDate = datDate2
        PickEndDate.MinDate = datDate2
        PickServeDate.MinDate = datDate2
        PickContactDate.MinDate = datDate2

        PickAttorneyDate.Value = datDate2
        PickStartDate.Value = datDate2
        PickEndDate.Value = datDate2
        PickServeDate.Value = datDate2
        PickContactDate.Value = datDate2

        ' The letter, address and phone pickers share the same window as the rest, though they are
        ' named in a different order from one another.
        PickerLetters1_1.MinDate = datDate2
        PickerLetters2_1.MinDate = datDate2
        PickerLetters1_2.MinDate = datDate2
        PickerLetters2_2.MinDate = datDate2
        PickerDebtorAddress1.MinDate = datDate2
        PickerDebtorAddress2.MinDate = datDate2
        PickerPhone12.MinDate = datDate2
        PickerPhone22.MinDate = datDate2
        PickerPhone11.MinDate = datDate2
        PickerPhone21.MinDate = datDate2
        PickerLettersS.MinDate = datDate2

        PickerLetters1_1.Value = datDate2
        PickerLetters2_1.Value = datDate2
        PickerLetters1_2.Value = datDate2
        PickerLetters2_2.Value = datDate2
        PickerDebtorAddress1.Value = datDate2
        PickerDebtorAddress2.Value = datDate2
        PickerPhone12.Value = datDate2
        PickerPhone22.Value = datDate2
        PickerPhone11.Value = datDate2
        PickerPhone21.Value = datDate2
        PickerLettersS.Value = datDate2

        PickerImportant1.MinDate = datDate2
        PickerImportant2.MinDate = datDate2
        PickerImportant3.MinDate = datDate2
        PickerImportant4.MinDate = datDate2
        PickerImportant5.MinDate = datDate2
        PickerImportant6.MinDate = datDate2
        PickerImportant7.MinDate = datDate2

        PickerImportant1.Value = datDate2
        PickerImportant2.Value = datDate2
        PickerImportant3.Value = datDate2
        PickerImportant4.Value = datDate2
        PickerImportant5.Value = datDate2
        PickerImportant6.Value = datDate2
        PickerImportant7.Value = datDate2

        ' The merge pickers come in two sets of 25, numbered 01 to 25 with a trailing 1 or 2. Each
        ' set follows the same MinDate-then-Value order.
        PickDateMerge011.MinDate = datDate2
        PickDateMerge021.MinDate = datDate2
        PickDateMerge031.MinDate = datDate2
        PickDateMerge041.MinDate = datDate2
        PickDateMerge051.MinDate = datDate2
        PickDateMerge061.MinDate = datDate2
        PickDateMerge071.MinDate = datDate2
        PickDateMerge081.MinDate = datDate2
        PickDateMerge091.MinDate = datDate2
        PickDateMerge101.MinDate = datDate2

        PickDateMerge111.MinDate = datDate2
        PickDateMerge121.MinDate = datDate2
        PickDateMerge131.MinDate = datDate2
        PickDateMerge141.MinDate = datDate2
        PickDateMerge151.MinDate = datDate2
        PickDateMerge161.MinDate = datDate2
        PickDateMerge171.MinDate = datDate2
        PickDateMerge181.MinDate = datDate2
        PickDateMerge191.MinDate = datDate2
        PickDateMerge201.MinDate = datDate2

        PickDateMerge211.MinDate = datDate2
        PickDateMerge221.MinDate = datDate2
        PickDateMerge231.MinDate = datDate2
        PickDateMerge241.MinDate = datDate2
        PickDateMerge251.MinDate = datDate2

        PickDateMerge011.Value = datDate2
        PickDateMerge021.Value = datDate2
        PickDateMerge031.Value = datDate2
        PickDateMerge041.Value = datDate2
        PickDateMerge051.Value = datDate2
        PickDateMerge061.Value = datDate2
        PickDateMerge071.Value = datDate2
        PickDateMerge081.Value = datDate2
        PickDateMerge091.Value = datDate2
        PickDateMerge101.Value = datDate2

        PickDateMerge111.Value = datDate2
        PickDateMerge121.Value = datDate2
        PickDateMerge131.Value = datDate2
        PickDateMerge141.Value = datDate2
        PickDateMerge151.Value = datDate2
        PickDateMerge161.Value = datDate2
        PickDateMerge171.Value = datDate2
        PickDateMerge181.Value = datDate2
        PickDateMerge191.Value = datDate2
        PickDateMerge201.Value = datDate2

        PickDateMerge211.Value = datDate2
        PickDateMerge221.Value = datDate2
        PickDateMerge231.Value = datDate2
        PickDateMerge241.Value = datDate2
        PickDateMerge251.Value = datDate2

        PickDateMerge012.MinDate = datDate2
        PickDateMerge022.MinDate = datDate2
        PickDateMerge032.MinDate = datDate2
        PickDateMerge042.MinDate = datDate2
        PickDateMerge052.MinDate = datDate2
        PickDateMerge062.MinDate = datDate2
        PickDateMerge072.MinDate = datDate2
        PickDateMerge082.MinDate = datDate2
        PickDateMerge092.MinDate = datDate2
        PickDateMerge102.MinDate = datDate2

        PickDateMerge112.MinDate = datDate2
        PickDateMerge122.MinDate = datDate2
        PickDateMerge132.MinDate = datDate2
        PickDateMerge142.MinDate = datDate2
        PickDateMerge152.MinDate = datDate2
        PickDateMerge162.MinDate = datDate2
        PickDateMerge172.MinDate = datDate2
        PickDateMerge182.MinDate = datDate2
        PickDateMerge192.MinDate = datDate2
        PickDateMerge202.MinDate = datDate2

        PickDateMerge212.MinDate = datDate2
        PickDateMerge222.MinDate = datDate2
        PickDateMerge232.MinDate = datDate2
        PickDateMerge242.MinDate = datDate2
        PickDateMerge252.MinDate = datDate2

        PickDateMerge012.Value = datDate2
        PickDateMerge022.Value = datDate2
        PickDateMerge032.Value = datDate2
        PickDateMerge042.Value = datDate2
        PickDateMerge052.Value = datDate2
        PickDateMerge062.Value = datDate2
        PickDateMerge072.Value = datDate2
        PickDateMerge082.Value = datDate2
        PickDateMerge092.Value = datDate2
        PickDateMerge102.Value = datDate2

        PickDateMerge112.Value = datDate2
        PickDateMerge122.Value = datDate2
        PickDateMerge132.Value = datDate2
        PickDateMerge142.Value = datDate2
        PickDateMerge152.Value = datDate2
        PickDateMerge162.Value = datDate2
        PickDateMerge172.Value = datDate2
        PickDateMerge182.Value = datDate2
        PickDateMerge192.Value = datDate2
        PickDateMerge202.Value = datDate2

        PickDateMerge212.Value = datDate2
        PickDateMerge222.Value = datDate2
        PickDateMerge232.Value = datDate2
        PickDateMerge242.Value = datDate2
        PickDateMerge252.Value = datDate2

        ' MaxDate comes last. datMax must be on or after datDate2, meaning m_shoMax is at least
        ' m_shoMin; otherwise setting MaxDate below the MinDate just assigned raises an exception.
        ' The values set above already equal datDate2, so they stay inside the final range.
        PickerDefined1.MaxDate = datMax
        PickerDefined2.MaxDate = datMax
        PickerDefined3.MaxDate = datMax
        PickerDefined4.MaxDate = datMax
        PickerDefined5.MaxDate = datMax
        PickerDefined6.MaxDate = datMax
        PickerDefined7.MaxDate = datMax
        PickerDefined8.MaxDate = datMax
        PickerDefined9.MaxDate = datMax
        PickerDefined10.MaxDate = datMax

        PickerDefined11.MaxDate = datMax
        PickerDefined12.MaxDate = datMax
        PickerDefined13.MaxDate = datMax
        PickerDefined14.MaxDate = datMax
        PickerDefined15.MaxDate = datMax
        PickerDefined16.MaxDate = datMax
        PickerDefined17.MaxDate = datMax
        PickerDefined18.MaxDate = datMax
        PickerDefined19.MaxDate = datMax
        PickerDefined20.MaxDate = datMax

        PickerDefined21.MaxDate = datMax
        PickerDefined22.MaxDate = datMax
        PickerDefined23.MaxDate = datMax
        PickerDefined24.MaxDate = datMax
        PickerDefined25.MaxDate = datMax
        PickerDefined26.MaxDate = datMax
        PickerDefined27.MaxDate = datMax
        PickerDefined28.MaxDate = datMax
        PickerDefined29.MaxDate = datMax
        PickerDefined30.MaxDate = datMax

        PickerMotion01.MaxDate = datMax
        PickerMotion02.MaxDate = datMax
        PickerMotion03.MaxDate = datMax
        PickerMotion04.MaxDate = datMax
        PickerMotion05.MaxDate = datMax
        PickerMotion06.MaxDate = datMax

        DateTimePicker11.MaxDate = datMax
        DatePickerCheckDate.MaxDate = datMax

        Pick1_1.MaxDate = datMax
        Pick2_1.MaxDate = datMax
        Pick3_1.MaxDate = datMax
        Pick4_1.MaxDate = datMax
        Pick5_1.MaxDate = datMax
        Pick6_1.MaxDate = datMax
        Pick7_1.MaxDate = datMax
        Pick8_1.MaxDate = datMax
        Pick9_1.MaxDate = datMax
        Pick10_1.MaxDate = datMax

        Pick11_1.MaxDate = datMax
        Pick12_1.MaxDate = datMax
        Pick13_1.MaxDate = datMax
        Pick14_1.MaxDate = datMax
        Pick15_1.MaxDate = datMax

        Pick1_2.MaxDate = datMax
        Pick2_2.MaxDate = datMax
        Pick3_2.MaxDate = datMax
        Pick4_2.MaxDate = datMax
        Pick5_2.MaxDate = datMax
        Pick6_2.MaxDate = datMax
        Pick7_2.MaxDate = datMax
        Pick8_2.MaxDate = datMax
        Pick9_2.MaxDate = datMax
        Pick10_2.MaxDate = datMax

        Pick11_2.MaxDate = datMax
        Pick12_2.MaxDate = datMax
        Pick13_2.MaxDate = datMax
        Pick14_2.MaxDate = datMax
        Pick15_2.MaxDate = datMax

        PickerLetters1_1.MaxDate = datMax
        PickerLetters2_1.MaxDate = datMax
        PickerLetters1_2.MaxDate = datMax
        PickerLetters2_2.MaxDate = datMax
        PickerDebtorAddress1.MaxDate = datMax
        PickerDebtorAddress2.MaxDate = datMax
        PickerPhone12.MaxDate = datMax
        PickerPhone22.MaxDate = datMax
        PickerPhone11.MaxDate = datMax
        PickerPhone21.MaxDate = datMax
        PickerLettersS.MaxDate = datMax

        PickerImportant1.MaxDate = datMax
        PickerImportant2.MaxDate = datMax
        PickerImportant3.MaxDate = datMax
        PickerImportant4.MaxDate = datMax
        PickerImportant5.MaxDate = datMax
        PickerImportant6.MaxDate = datMax
        PickerImportant7.MaxDate = datMax

        PickDateMerge011.MaxDate = datMax
        PickDateMerge021.MaxDate = datMax
        PickDateMerge031.MaxDate = datMax
        PickDateMerge041.MaxDate = datMax
        PickDateMerge051.MaxDate = datMax
        PickDateMerge061.MaxDate = datMax
        PickDateMerge071.MaxDate = datMax
        PickDateMerge081.MaxDate = datMax
        PickDateMerge091.MaxDate = datMax
        PickDateMerge101.MaxDate = datMax

        PickDateMerge111.MaxDate = datMax
        PickDateMerge121.MaxDate = datMax
        PickDateMerge131.MaxDate = datMax
        PickDateMerge141.MaxDate = datMax
        PickDateMerge151.MaxDate = datMax
        PickDateMerge161.MaxDate = datMax
        PickDateMerge171.MaxDate = datMax
        PickDateMerge181.MaxDate = datMax
        PickDateMerge191.MaxDate = datMax
        PickDateMerge201.MaxDate = datMax

        PickDateMerge211.MaxDate = datMax
        PickDateMerge221.MaxDate = datMax
        PickDateMerge231.MaxDate = datMax
        PickDateMerge241.MaxDate = datMax
        PickDateMerge251.MaxDate = datMax

        PickDateMerge012.MaxDate = datMax
        PickDateMerge022.MaxDate = datMax
        PickDateMerge032.MaxDate = datMax
        PickDateMerge042.MaxDate = datMax
        PickDateMerge052.MaxDate = datMax
        PickDateMerge062.MaxDate = datMax
        PickDateMerge072.MaxDate = datMax
        PickDateMerge082.MaxDate = datMax
        PickDateMerge092.MaxDate = datMax
        PickDateMerge102.MaxDate = datMax

        PickDateMerge112.MaxDate = datMax
        PickDateMerge122.MaxDate = datMax
        PickDateMerge132.MaxDate = datMax
        PickDateMerge142.MaxDate = datMax
        PickDateMerge152.MaxDate = datMax
        PickDateMerge162.MaxDate = datMax
        PickDateMerge172.MaxDate = datMax
        PickDateMerge182.MaxDate = datMax
        PickDateMerge192.MaxDate = datMax
        PickDateMerge202.MaxDate = datMax

        PickDateMerge212.MaxDate = datMax
        PickDateMerge222.MaxDate = datMax
        PickDateMerge232.MaxDate = datMax
        PickDateMerge242.MaxDate = datMax
        PickDateMerge252.MaxDate = datMax

        ' The order of groups in this part differs from the first part, which does no harm,
        ' because each control's MaxDate depends only on its own MinDate and Value.
        DateTimePicker1.MaxDate = datMax
        DateTimePicker2.MaxDate = datMax
        DateTimePicker3.MaxDate = datMax
        DateTimePicker4.MaxDate = datMax
        DateTimePicker5.MaxDate = datMax
        DateTimePicker6.MaxDate = datMax
        DateTimePicker7.MaxDate = datMax
        DateTimePicker8.MaxDate = datMax
        DateTimePicker9.MaxDate = datMax
        DateTimePicker10.MaxDate = datMax

        PickExpenseDate1.MaxDate = datMax
        PickExpenseDate2.MaxDate = datMax
        PickExpenseDate3.MaxDate = datMax
        PickExpenseDate4.MaxDate = datMax
        PickExpenseDate5.MaxDate = datMax
        PickExpenseDate6.MaxDate = datMax
        PickExpenseDate7.MaxDate = datMax
        PickExpenseDate8.MaxDate = datMax
        PickExpenseDate9.MaxDate = datMax
        PickExpenseDate10.MaxDate = datMax

        PickExpenseDate11.MaxDate = datMax
        PickExpenseDate12.MaxDate = datMax
        PickExpenseDate13.MaxDate = datMax
        PickExpenseDate14.MaxDate = datMax
        PickExpenseDate15.MaxDate = datMax
        PickExpenseDate16.MaxDate = datMax
        PickExpenseDate17.MaxDate = datMax
        PickExpenseDate18.MaxDate = datMax

        PickNonExpenseDate1.MaxDate = datMax
        PickNonExpenseDate2.MaxDate = datMax
        PickNonExpenseDate3.MaxDate = datMax
        PickNonExpenseDate4.MaxDate = datMax
        PickNonExpenseDate5.MaxDate = datMax
        PickNonExpenseDate6.MaxDate = datMax
        PickNonExpenseDate7.MaxDate = datMax
        PickNonExpenseDate8.MaxDate = datMax
        PickNonExpenseDate9.MaxDate = datMax
        PickNonExpenseDate10.MaxDate = datMax

        PickNonExpenseDate11.MaxDate = datMax
        PickNonExpenseDate12.MaxDate = datMax
        PickNonExpenseDate13.MaxDate = datMax
        PickNonExpenseDate14.MaxDate = datMax

        PickAttorneyDate.MaxDate = datMax
        PickStartDate.MaxDate = datMax
        PickEndDate.MaxDate = datMax
        PickServeDate.MaxDate = datMax
        PickContactDate.MaxDate = datMax

    End Sub

    ''' <summary>
    ''' Enables cmdMotionRemove once an entry is selected. SelectedIndex is -1 when nothing is
    ''' selected, and nothing in this handler disables the button again.
    ''' </summary>
    Private Sub LstMotion_Click(sender As System.Object, e As System.EventArgs) Handles lstMotions.Click
        If lstMotions.SelectedIndex > -1 Then cmdMotionRemove.Enabled = True
    End Sub

End Class
