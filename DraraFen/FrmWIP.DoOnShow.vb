' Builds the work-in-progress form's starting state when it is shown, using the settings for the
' database selected by p_shoDataBase. DoOnShow first sets the title, the wait cursor, the
' assignment controls and the judgment and collection checkboxes from per-database arrays. It then
' fills the assignee list from the Users table and loads one PreferencesSearches row into
' fifteen-slot flag arrays, day counts and labels. After that it calls PopulateLists, writes a
' one-time "Needed Searches - In" history row, closes connections, enables the controls and
' applies the default button colors. Each database call is driven by shared fields: m_strSQL,
' m_strWhichRead and m_strErrorLine are set first, then ReadOnline, ReadData or WriteOnline is
' called.
Partial Public Class FrmWIP
    Inherits System.Windows.Forms.Form

    Private Sub DoOnShow()

        ' The online name is appended to the existing title, so every call adds another " - name"
        ' suffix to the current text rather than replacing it.
        Text = Text & " - " & p_strOnlineName(p_shoDataBase)

        ' The wait cursor covers the two reads and the history write below; it is put back to
        ' Cursors.Default only near the end, after the connections are closed.
        Cursor.Current = Cursors.WaitCursor

        ' The assignment controls (Reset, the assignee list, its label and the Admin/Default
        ' checkboxes) are made visible only when the selected database's searches-select setting
        ' is 1; otherwise they keep their designer visibility. They are enabled later, after
        ' loading finishes.
        If p_shoSearchesSelect(p_shoDataBase) = 1 Then
            ' The second slot of the to-do default array pre-checks both Default and Admin; any
            ' value other than 1 leaves both checkboxes in their designer state.
            If p_shoToDoDefault(p_shoDataBase, 2) = 1 Then
                chkDefault.Checked = True
                chkAdmin.Checked = True
            End If
            cmdReset.Visible = True
            lstWhoAssigned.Visible = True
            Label15.Visible = True
            chkAdmin.Visible = True
            chkDefault.Visible = True
        End If

        ' The see-type value for slot 2 is normalised before use. An empty string, or any text Val
        ' reads as 0 (for example "abc" or "0"), becomes "7", which checks both boxes. The value
        ' is written back into the shared array, so later readers see "7" as well.
        If p_strSeeType(p_shoDataBase, 2) = "" Or Val(p_strSeeType(p_shoDataBase, 2)) = 0 Then p_strSeeType(p_shoDataBase, 2) = "7"
        ' Each see-type code sets the pair of checkboxes. Codes 1 and 3 both mean judgments only,
        ' 4 and 5 both mean collections only, 6 means neither, and 2 and 7 mean both. Text such as
        ' "8" or "8x" passes the normalising step (Val is not 0) but matches no line, so both
        ' boxes keep their designer state.
        If p_strSeeType(p_shoDataBase, 2) = "1" Then chkSeeJudgments.Checked = True : chkSeeCollections.Checked = False
        If p_strSeeType(p_shoDataBase, 2) = "2" Then chkSeeJudgments.Checked = True : chkSeeCollections.Checked = True
        If p_strSeeType(p_shoDataBase, 2) = "3" Then chkSeeJudgments.Checked = True : chkSeeCollections.Checked = False
        If p_strSeeType(p_shoDataBase, 2) = "4" Then chkSeeJudgments.Checked = False : chkSeeCollections.Checked = True
        If p_strSeeType(p_shoDataBase, 2) = "5" Then chkSeeJudgments.Checked = False : chkSeeCollections.Checked = True
        If p_strSeeType(p_shoDataBase, 2) = "6" Then chkSeeJudgments.Checked = False : chkSeeCollections.Checked = False
        If p_strSeeType(p_shoDataBase, 2) = "7" Then chkSeeJudgments.Checked = True : chkSeeCollections.Checked = True

        ' Pending window messages are processed here so the form can repaint with the visibility
        ' and checkbox changes before the slower database reads start.
        Application.DoEvents()

        Dim lngN As Long

        ' The where-to-go marker is cleared each time the form is prepared, before any of the
        ' loading below.
        m_shoWhereToGo = 0

        Dim strT As String

        ' This query fetches the user names for this database's online ID to fill the assignee
        ' list. Rows flagged WipeRow = True are excluded; rows where the flag is False or NULL are
        ' kept.
        strT = "SELECT UserName From Users"
        ' Single quotes in the online ID are doubled before it is placed inside the quoted SQL
        ' literal. For example, O'Neil becomes O''Neil, so the literal still closes where
        ' intended.
        strT &= " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        strT &= " AND (WipeRow = False OR WipeRow IS NULL);"
        m_strSQL = strT
        ' m_strErrorLine records the source line number of this statement for error reporting
        ' around the read. It relies on file and line information being available at run time;
        ' without it, GetFileLineNumber returns 0.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' "U" selects which result set the read fills. The code right after the call reads
        ' m_recSelectU, so this marker and that table must stay in step.
        m_strWhichRead = "U"
        ReadOnline()

        ' Each user name is trimmed and then given one leading space before it is added. For
        ' example, "Smith  " becomes " Smith". Code that compares list text with user names must
        ' allow for that leading space.
        If m_recSelectU.Rows.Count > 0 Then
            For lngN = 0 To m_recSelectU.Rows.Count - 1
                Dim strFirst As String

                strFirst = Trim(m_recSelectU.Rows(lngN).Item("UserName").ToString)
                strFirst = " " & strFirst
                lstWhoAssigned.Items.Add(strFirst)
            Next
        End If

        ' After the user names come a blank entry and four fixed buckets. These are added even
        ' when no users were returned, so the list always has at least these five items.
        lstWhoAssigned.Items.Add("")
        lstWhoAssigned.Items.Add("Holding C")
        lstWhoAssigned.Items.Add("Holding J")
        lstWhoAssigned.Items.Add("Limbo")
        lstWhoAssigned.Items.Add("Closed")

        ' Setting the text to empty clears any selection, so the form opens with no assignee
        ' chosen.
        lstWhoAssigned.Text = ""

        ' This query loads the search preferences row for this database's online ID. Only the
        ' first returned row is used below; quotes in the ID are doubled as in the user query.
        strT = "SELECT PreferencesSearches.* FROM PreferencesSearches"
        strT &= " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strT
        ' "1" selects the m_recSelect1 result set that the preference parsing below reads. Unlike
        ' the user query, this goes through ReadData rather than ReadOnline.
        m_strWhichRead = "1"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ReadData()

        ' The seven flag arrays use slots 1 to 15 and are all zeroed before parsing. A missing
        ' preferences row therefore leaves every flag at 0, not at values from an earlier show.
        ' m_shoDays is not cleared here, so a day count whose column is empty keeps whatever value
        ' it already held.
        For lngN = 1 To 15
            m_shoSearchJudgment(lngN) = 0
            m_shoSearchCollection(lngN) = 0
            m_shoActiveExecution(lngN) = 0
            m_shoPaymentsMade(lngN) = 0
            m_shoAddressKnown(lngN) = 0
            m_shoOnWelfare(lngN) = 0
            m_shoIsDeadEnd(lngN) = 0
        Next

        ' Everything from here to the end of this block runs only when a preferences row exists.
        ' With no row, the flags stay 0 and the search and day labels keep their current text.
        If m_recSelect1.Rows.Count > 0 Then
            Dim strItem As String

            ' Each judgment flag becomes 1 only when its column's text, trimmed and upper-cased,
            ' is exactly "TRUE". A Boolean True converts to "True" and passes. DBNull converts to
            ' an empty string, and "False", "1" or "yes" leave the slot at 0.
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment01").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(1) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment02").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(2) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment03").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(3) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment04").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(4) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment05").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(5) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment06").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(6) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment07").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(7) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment08").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(8) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment09").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(9) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment10").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(10) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment11").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(11) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment12").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(12) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment13").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(13) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment14").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(14) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("judgment15").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchJudgment(15) = 1
            End If

            ' The collection flags follow the same rule, mapping columns collection01 to
            ' collection15 onto slots 1 to 15: only text equal to "TRUE", ignoring case and
            ' surrounding spaces, sets a slot to 1.
            strItem = Trim(m_recSelect1.Rows(0).Item("collection01").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(1) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection02").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(2) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection03").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(3) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection04").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(4) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection05").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(5) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection06").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(6) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection07").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(7) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection08").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(8) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection09").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(9) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection10").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(10) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection11").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(11) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection12").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(12) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection13").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(13) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection14").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(14) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("collection15").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoSearchCollection(15) = 1
            End If

            ' Search names start at search02; no search01 label is set here. A non-empty name is
            ' shown with a trailing colon (for example "Court" becomes "Court:"). An empty or NULL
            ' column fails the greater-than-empty test, so the label keeps its current text.
            strItem = Trim(m_recSelect1.Rows(0).Item("search02").ToString)
            If strItem > "" Then
                lblSearch02.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search03").ToString)
            If strItem > "" Then
                lblSearch03.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search04").ToString)
            If strItem > "" Then
                lblSearch04.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search05").ToString)
            If strItem > "" Then
                lblSearch05.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search06").ToString)
            If strItem > "" Then
                lblSearch06.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search07").ToString)
            If strItem > "" Then
                lblSearch07.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search08").ToString)
            If strItem > "" Then
                lblSearch08.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search09").ToString)
            If strItem > "" Then
                lblSearch09.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search10").ToString)
            If strItem > "" Then
                lblSearch10.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search11").ToString)
            If strItem > "" Then
                lblSearch11.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search12").ToString)
            If strItem > "" Then
                lblSearch12.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search13").ToString)
            If strItem > "" Then
                lblSearch13.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search14").ToString)
            If strItem > "" Then
                lblSearch14.Text = strItem & ":"
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search15").ToString)
            If strItem > "" Then
                lblSearch15.Text = strItem & ":"
            End If

            ' Slot 1 of the day counts comes from skiptrace_days, and slots 2 to 15 come from
            ' search02_days to search15_days. Val reads leading digits, so "30" gives 30, "12abc"
            ' gives 12 and "abc" gives 0. An empty column leaves the slot unchanged because
            ' m_shoDays was not reset above.
            strItem = Trim(m_recSelect1.Rows(0).Item("skiptrace_days").ToString)
            If strItem > "" Then
                m_shoDays(1) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search02_days").ToString)
            If strItem > "" Then
                m_shoDays(2) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search03_days").ToString)
            If strItem > "" Then
                m_shoDays(3) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search04_days").ToString)
            If strItem > "" Then
                m_shoDays(4) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search05_days").ToString)
            If strItem > "" Then
                m_shoDays(5) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search06_days").ToString)
            If strItem > "" Then
                m_shoDays(6) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search07_days").ToString)
            If strItem > "" Then
                m_shoDays(7) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search08_days").ToString)
            If strItem > "" Then
                m_shoDays(8) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search09_days").ToString)
            If strItem > "" Then
                m_shoDays(9) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search10_days").ToString)
            If strItem > "" Then
                m_shoDays(10) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search11_days").ToString)
            If strItem > "" Then
                m_shoDays(11) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search12_days").ToString)
            If strItem > "" Then
                m_shoDays(12) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search13_days").ToString)
            If strItem > "" Then
                m_shoDays(13) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search14_days").ToString)
            If strItem > "" Then
                m_shoDays(14) = Val(strItem)
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("search15_days").ToString)
            If strItem > "" Then
                m_shoDays(15) = Val(strItem)
            End If

            ' Str puts a leading space before non-negative numbers, which Trim removes. For
            ' example, 30 becomes " 30", then "30", and the label shows "30 Days". These fifteen
            ' labels are refreshed from m_shoDays even for slots whose column was empty, so they
            ' show the value carried over from before.
            lblDays01.Text = Trim(Str(m_shoDays(1))) & " Days"
            lblDays02.Text = Trim(Str(m_shoDays(2))) & " Days"
            lblDays03.Text = Trim(Str(m_shoDays(3))) & " Days"
            lblDays04.Text = Trim(Str(m_shoDays(4))) & " Days"
            lblDays05.Text = Trim(Str(m_shoDays(5))) & " Days"
            lblDays06.Text = Trim(Str(m_shoDays(6))) & " Days"
            lblDays07.Text = Trim(Str(m_shoDays(7))) & " Days"
            lblDays08.Text = Trim(Str(m_shoDays(8))) & " Days"
            lblDays09.Text = Trim(Str(m_shoDays(9))) & " Days"
            lblDays10.Text = Trim(Str(m_shoDays(10))) & " Days"
            lblDays11.Text = Trim(Str(m_shoDays(11))) & " Days"
            lblDays12.Text = Trim(Str(m_shoDays(12))) & " Days"
            lblDays13.Text = Trim(Str(m_shoDays(13))) & " Days"
            lblDays14.Text = Trim(Str(m_shoDays(14))) & " Days"
            lblDays15.Text = Trim(Str(m_shoDays(15))) & " Days"

            ' The address-known flags use the same exact "TRUE" test, mapping addressknown01 to
            ' addressknown15 onto slots 1 to 15.
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown01").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(1) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown02").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(2) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown03").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(3) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown04").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(4) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown05").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(5) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown06").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(6) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown07").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(7) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown08").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(8) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown09").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(9) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown10").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(10) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown11").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(11) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown12").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(12) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown13").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(13) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown14").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(14) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("addressknown15").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoAddressKnown(15) = 1
            End If

            ' The payments-made flags use the same exact "TRUE" test, mapping PaymentsMade01 to
            ' PaymentsMade15 onto slots 1 to 15.
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade01").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(1) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade02").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(2) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade03").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(3) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade04").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(4) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade05").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(5) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade06").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(6) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade07").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(7) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade08").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(8) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade09").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(9) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade10").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(10) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade11").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(11) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade12").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(12) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade13").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(13) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade14").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(14) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("PaymentsMade15").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoPaymentsMade(15) = 1
            End If

            ' The active-execution flags use the same exact "TRUE" test, mapping ActiveExecution01
            ' to ActiveExecution15 onto slots 1 to 15.
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution01").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(1) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution02").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(2) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution03").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(3) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution04").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(4) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution05").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(5) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution06").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(6) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution07").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(7) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution08").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(8) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution09").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(9) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution10").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(10) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution11").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(11) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution12").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(12) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution13").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(13) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution14").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(14) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("ActiveExecution15").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoActiveExecution(15) = 1
            End If

            ' The on-welfare flags use the same exact "TRUE" test, mapping OnWelfare01 to
            ' OnWelfare15 onto slots 1 to 15.
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare01").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(1) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare02").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(2) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare03").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(3) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare04").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(4) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare05").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(5) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare06").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(6) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare07").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(7) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare08").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(8) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare09").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(9) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare10").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(10) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare11").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(11) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare12").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(12) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare13").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(13) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare14").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(14) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("OnWelfare15").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoOnWelfare(15) = 1
            End If

            ' The dead-end flags use the same exact "TRUE" test, mapping IsDeadEnd01 to
            ' IsDeadEnd15 onto slots 1 to 15.
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd01").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(1) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd02").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(2) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd03").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(3) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd04").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(4) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd05").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(5) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd06").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(6) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd07").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(7) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd08").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(8) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd09").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(9) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd10").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(10) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd11").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(11) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd12").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(12) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd13").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(13) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd14").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(14) = 1
            End If
            strItem = Trim(m_recSelect1.Rows(0).Item("IsDeadEnd15").ToString)
            If UCase(strItem) = "TRUE" Then
                m_shoIsDeadEnd(15) = 1
            End If

        End If

        ' PopulateLists runs only after the flag arrays, day counts and labels have been set for
        ' this database, so those fields already hold this row's values (or zeros) when it is
        ' called.
        PopulateLists()

        ' The history row is written at most once while p_shoNeededSearchesIn stays 0. The flag is
        ' set to 1 whether or not the row was written, so when p_shoMaster is not 0 no row is
        ' logged and later shows skip this block as well.
        If p_shoNeededSearchesIn = 0 Then
            If p_shoMaster = 0 Then
                Dim dtmT As Date
                Dim dtmD As Date

                ' The logged time is UTC plus one hour whenever local time is currently in
                ' daylight saving. For example, if it is 14:00 UTC during daylight saving, the
                ' stored DateIn is 15:00; outside daylight saving it stays 14:00.
                dtmT = Now.ToUniversalTime
                Dim dtmNow = Now
                Dim shoSpring As Short = 0
                If dtmNow.IsDaylightSavingTime = True Then
                    shoSpring = 1
                End If
                dtmT = DateAdd(DateInterval.Hour, shoSpring, dtmT)

                ' The delete date is the logged time moved forward by p_shoDeleteDays days. For
                ' example, with 90 days, a DateIn of the 1st gives a DeleteDate 90 days later at
                ' the same hour.
                dtmD = DateAdd(DateInterval.Day, p_shoDeleteDays, dtmT)

                ' The history row uses a fixed marker in AccountNumber. User and online IDs have
                ' their single quotes doubled. Both dates are inserted as quoted text made by VB's
                ' default Date-to-String conversion, so their format follows the current culture.
                strT = "INSERT INTO DBHistory (AccountNumber,"
                strT &= " UserName, DateIn, DeleteDate, OnlineID"
                strT &= ") VALUES ("
                strT &= "'*** Needed Searches - In'"
                strT &= ", '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                strT &= ", '" & dtmT & "'"
                strT &= ", '" & dtmD & "'"
                strT &= ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                strT &= ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strT
                WriteOnline()
            End If
            p_shoNeededSearchesIn = 1
        End If

        ' Connections are closed only after the last database call in this method, the optional
        ' history write, has run.
        CloseConnections()

        ' These controls are enabled only after all loading is done, so the user cannot reset,
        ' assign or change filters while the lists and flags are still being filled.
        cmdReset.Enabled = True
        lstWhoAssigned.Enabled = True
        GroupBox3.Enabled = True
        chkDefault.Enabled = True
        chkAdmin.Enabled = True
        chkSeeIndy.Enabled = True

        ' The wait cursor set at the start is put back here, once the database work is finished.
        Cursor.Current = Cursors.Default

        ' The same default back color is applied to all nineteen buttons: Reset, Close, the
        ' fifteen Enlarge buttons, NotEnlarged and PopQuickCollect.
        cmdReset.BackColor = p_clrBackColorDefault
        cmdClose.BackColor = p_clrBackColorDefault
        cmdEnlarge1.BackColor = p_clrBackColorDefault
        cmdEnlarge2.BackColor = p_clrBackColorDefault
        cmdEnlarge3.BackColor = p_clrBackColorDefault
        cmdEnlarge4.BackColor = p_clrBackColorDefault
        cmdEnlarge5.BackColor = p_clrBackColorDefault
        cmdEnlarge6.BackColor = p_clrBackColorDefault
        cmdEnlarge7.BackColor = p_clrBackColorDefault
        cmdEnlarge8.BackColor = p_clrBackColorDefault
        cmdEnlarge9.BackColor = p_clrBackColorDefault
        cmdEnlarge10.BackColor = p_clrBackColorDefault
        cmdEnlarge11.BackColor = p_clrBackColorDefault
        cmdEnlarge12.BackColor = p_clrBackColorDefault
        cmdEnlarge13.BackColor = p_clrBackColorDefault
        cmdEnlarge14.BackColor = p_clrBackColorDefault
        cmdEnlarge15.BackColor = p_clrBackColorDefault
        cmdNotEnlarged.BackColor = p_clrBackColorDefault
        cmdPopQuickCollect.BackColor = p_clrBackColorDefault

        ' The same nineteen buttons then get the default font color, so each button's text and
        ' background come from the shared default pair.
        cmdReset.ForeColor = p_clrFontColorDefault
        cmdClose.ForeColor = p_clrFontColorDefault
        cmdEnlarge1.ForeColor = p_clrFontColorDefault
        cmdEnlarge2.ForeColor = p_clrFontColorDefault
        cmdEnlarge3.ForeColor = p_clrFontColorDefault
        cmdEnlarge4.ForeColor = p_clrFontColorDefault
        cmdEnlarge5.ForeColor = p_clrFontColorDefault
        cmdEnlarge6.ForeColor = p_clrFontColorDefault
        cmdEnlarge7.ForeColor = p_clrFontColorDefault
        cmdEnlarge8.ForeColor = p_clrFontColorDefault
        cmdEnlarge9.ForeColor = p_clrFontColorDefault
        cmdEnlarge10.ForeColor = p_clrFontColorDefault
        cmdEnlarge11.ForeColor = p_clrFontColorDefault
        cmdEnlarge12.ForeColor = p_clrFontColorDefault
        cmdEnlarge13.ForeColor = p_clrFontColorDefault
        cmdEnlarge14.ForeColor = p_clrFontColorDefault
        cmdEnlarge15.ForeColor = p_clrFontColorDefault
        cmdNotEnlarged.ForeColor = p_clrFontColorDefault
        cmdPopQuickCollect.ForeColor = p_clrFontColorDefault

    End Sub

End Class
