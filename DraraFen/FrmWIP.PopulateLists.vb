' Fills the fifteen due lists of a work-in-progress form from the database in one pass. For each
' search number X, PopulateLists builds a query text, puts it in m_strSQL with m_strWhichRead set
' to "1", calls ReadData, and then walks the rows found in m_recSelect1, so these three steps must
' keep that order. The rows are filtered a second time in code through per-search arrays, all read
' at index X, that switch statuses, kinds and a day limit on or off. The database in use is chosen
' by p_shoDataBase, which indexes p_strUserID, p_strOnlineID and p_shoSearchesSelect. Each kept
' account becomes one fixed-width line with hidden keys at its end, and a label per search shows
' how many lines were added.
Partial Public Class FrmWIP
    Inherits Form

    ''' <summary>
    ''' Rebuilds all fifteen search lists and their due counts. Each search runs one query, then
    ''' drops accounts that have a recorded status switched off for that search or a kind not
    ''' enabled for it. What remains is listed when the search date is missing or older than the
    ''' search's day limit.
    ''' </summary>
    Private Sub PopulateLists()
        ' These controls stay disabled while the lists fill, because the DoEvents calls below
        ' process user input. They are enabled again after the last search.
        cmdClose.Enabled = False
        cmdReset.Enabled = False
        GroupBox3.Enabled = False
        lstWhoAssigned.Enabled = False
        cmdEnlarge1.Enabled = False
        cmdEnlarge2.Enabled = False
        cmdEnlarge3.Enabled = False
        cmdEnlarge4.Enabled = False
        cmdEnlarge5.Enabled = False
        cmdEnlarge6.Enabled = False
        cmdEnlarge7.Enabled = False
        cmdEnlarge8.Enabled = False
        cmdEnlarge9.Enabled = False
        cmdEnlarge10.Enabled = False
        cmdEnlarge11.Enabled = False
        cmdEnlarge12.Enabled = False
        cmdEnlarge13.Enabled = False
        cmdEnlarge14.Enabled = False
        cmdEnlarge15.Enabled = False
        cmdNotEnlarged.Enabled = False
        ' Every list is emptied before any query runs, so after the call each list holds only the
        ' lines this call added and nothing from an earlier fill.
        lstSearch_01.Items.Clear()
        lstSearch_02.Items.Clear()
        lstSearch_03.Items.Clear()
        lstSearch_04.Items.Clear()
        lstSearch_05.Items.Clear()
        lstSearch_06.Items.Clear()
        lstSearch_07.Items.Clear()
        lstSearch_08.Items.Clear()
        lstSearch_09.Items.Clear()
        lstSearch_10.Items.Clear()
        lstSearch_11.Items.Clear()
        lstSearch_12.Items.Clear()
        lstSearch_13.Items.Clear()
        lstSearch_14.Items.Clear()
        lstSearch_15.Items.Clear()
        ' Only Minimum and Value are set here. Maximum and Step keep whatever values the control
        ' already holds, and the wrap test inside the loop compares against that Maximum.
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        ' The panel is brought in front of the lists before it is shown. DoEvents lets it paint
        ' before the long query loop begins.
        Panel2.BringToFront()
        Panel2.Visible = True
        Application.DoEvents()
        ' shoWhichOne = 1 limits the queries to one assignee, and 0 lists every assignee. The
        ' default is the current user. Checking admin lifts the limit. A visible lstWhoAssigned
        ' with a non-empty choice puts the limit back with that name, and this choice wins even
        ' when admin is checked.
        Dim shoWhichOne As Short = 1
        ' The p_ arrays are indexed by p_shoDataBase, so the default assignee is the user ID
        ' stored for the database in use. The same index later picks the online ID for the query
        ' and for the hidden key.
        Dim strWhoAssigned As String = p_strUserID(p_shoDataBase)
        ' With chkAdmin unchecked and nothing chosen in lstWhoAssigned, only judgments whose
        ' WhoAssigned equals the current user's ID are read.
        If chkAdmin.Checked = True Then shoWhichOne = 0
        ' The two tests are joined with And, so both are always evaluated. Text made only of
        ' spaces passes the > "" test and then trims to an empty name. For "   " the query would
        ' then match WhoAssigned = '' rather than list every assignee.
        If lstWhoAssigned.Visible = True And lstWhoAssigned.Text > "" Then
            shoWhichOne = 1
            ' Trim$ removes spaces around the chosen entry, so a choice with trailing padding
            ' still matches the stored assignee exactly.
            strWhoAssigned = Trim$(lstWhoAssigned.Text)
        End If
        ' Doubling each single quote keeps an assignee name that contains an apostrophe inside the
        ' SQL string literal.
        strWhoAssigned = Replace(strWhoAssigned, "'", "''")
        ' This escaped copy is meant only for the query text. The list line at the end uses the
        ' raw p_strOnlineID.
        Dim strOnlineID As String = Replace(p_strOnlineID(p_shoDataBase), "'", "''")
        Dim X As Long
        ' X runs from 1 to 15. It picks the search columns, the check boxes, the list and the
        ' label, and it indexes the m_sho arrays, so those arrays must reach index 15.
        For X = 1 To 15
            ' PerformStep adds Step to Value and stops at Maximum instead of passing it. Because
            ' of this the equality test below can see the bar as full.
            ProgressBar1.PerformStep()
            ' Refresh repaints the bar now, before the query for this search is built and run.
            ProgressBar1.Refresh()
            ' Each search steps the bar twice, 30 steps in all. When the bar reaches Maximum it
            ' drops back to 0, so it keeps cycling instead of sitting full.
            If ProgressBar1.Value = ProgressBar1.Maximum Then ProgressBar1.Value = 0
            Application.DoEvents()
            ' The count starts again for every search.
            Dim intNumberDue As Short = 0
            If chkSeeIndy.Checked = False Then
            End If
            ProgressBar1.PerformStep()
            ProgressBar1.Refresh()
            If ProgressBar1.Value = ProgressBar1.Maximum Then ProgressBar1.Value = 0
            Application.DoEvents()
            ' strQuery is assigned fresh at the first SELECT line for every X, so no filter from
            ' the previous search carries into the next one.
            Dim strQuery As String
            Dim strDate As String
            Dim strName As String
            ' DISTINCT only merges rows whose selected columns all match. A debtor linked to
            ' several judgments with different WhoAssigned values can therefore be listed, and
            ' counted, more than once.
            strQuery = "SELECT DISTINCT debtors.D_last_NAME, debtors.D_FIRST_NAME,"
            strQuery = strQuery & " debtors.idnumber, debtors.judgment,"
            strQuery = strQuery & " debtors.collection, debtors.VerifiedAddress,"
            strQuery = strQuery & " debtors.Active_Payment, debtors.Active_Execution,"
            strQuery = strQuery & " debtors.Dead_End, debtors.SSI, Judgment.WhoAssigned,"
            ' Each Case builds the same query except for three parts: the date and needed columns
            ' of that search, its own SSN and DOB check boxes, and the ORDER BY column. A filter
            ' changed in one Case changes only that search's list.
            Select Case X
                Case 1
                    strQuery = strQuery & " debtors.skiptrace_date, debtors.skiptrace_needed,"
                    strQuery = strQuery & " debtors.VerifiedAddress"
                    ' Both joins match on OnlineID as well as on the number. Rows that belong to
                    ' another online ID never pair up.
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    ' Judgment rows are reached only through DebtorIndex.AccountNumber. A debtor
                    ' with no DebtorIndex entry, or with no matching judgment, is dropped by the
                    ' inner joins and never appears in any list.
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    ' Debtors must be flagged as a judgment or a collection. The check boxes below
                    ' narrow further on the Judgment table's own flags.
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    ' A NULL in NeedDelete counts as not set, so rows that have no value are still
                    ' listed.
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    ' The debtor row must be undeleted as well as its index row. Either NeedDelete
                    ' set to TRUE removes the pair from every search.
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    ' With shoWhichOne = 1 the name must equal WhoAssigned exactly as stored,
                    ' after the quote doubling above. With 0 this condition is left out, and rows
                    ' of every assignee come back.
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    ' The parenthesis is opened before the kinds are known. With both boxes
                    ' checked it becomes (Judgment.Judgment = True OR Judgment.Collection = True),
                    ' and with only collections it becomes (Judgment.Collection = True). With
                    ' neither box it is an empty pair, which the Replace after the Select
                    ' rewrites.
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    ' D_SSN > '' keeps only non-empty values. A NULL fails the comparison, so that
                    ' account is also left out.
                    If chkNeedSSN1.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    ' chkNeedDOB1 adds the same non-empty test on D_DOB. With both boxes checked,
                    ' an account needs both values to appear in search 1.
                    If chkNeedDOB1.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    ' closed, Purged and satisfied follow the same rule: NULL counts as false.
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    ' Only accounts under the current database's online ID are read.
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    ' Rows come back ordered by this search's date. Items are added in the same
                    ' order, so each list runs from the oldest date to the newest.
                    strQuery = strQuery & " ORDER BY debtors.skiptrace_date;"
                ' Cases 2 to 15 read SearchNN_date and SearchNN_needed instead of the skiptrace
                ' columns. They take VerifiedAddress from the shared column list rather than
                ' selecting it again.
                Case 2
                    strQuery = strQuery & " debtors.Search02_date, debtors.Search02_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    ' Each search has its own pair of boxes. chkNeedSSN2 and chkNeedDOB2 act only
                    ' on search 2, and the number in each box name matches X throughout the
                    ' fifteen Cases.
                    If chkNeedSSN2.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB2.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    ' Ordering by Search02_date puts the 1/1/1900 placeholder, which comes before
                    ' any later date, ahead of the real dates. Those rows show no date text in the
                    ' list.
                    strQuery = strQuery & " ORDER BY debtors.Search02_date;"
                Case 3
                    strQuery = strQuery & " debtors.Search03_date, debtors.Search03_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN3.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB3.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search03_date;"
                Case 4
                    strQuery = strQuery & " debtors.Search04_date, debtors.Search04_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN4.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB4.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search04_date;"
                Case 5
                    strQuery = strQuery & " debtors.Search05_date, debtors.Search05_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN5.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB5.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search05_date;"
                Case 6
                    strQuery = strQuery & " debtors.Search06_date, debtors.Search06_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN6.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB6.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search06_date;"
                Case 7
                    strQuery = strQuery & " debtors.Search07_date, debtors.Search07_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN7.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB7.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search07_date;"
                Case 8
                    strQuery = strQuery & " debtors.Search08_date, debtors.Search08_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN8.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB8.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search08_date;"
                Case 9
                    strQuery = strQuery & " debtors.Search09_date, debtors.Search09_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN9.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB9.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search09_date;"
                Case 10
                    strQuery = strQuery & " debtors.Search10_date, debtors.Search10_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN10.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB10.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search10_date;"
                Case 11
                    strQuery = strQuery & " debtors.Search11_date, debtors.Search11_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN11.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB11.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search11_date;"
                Case 12
                    strQuery = strQuery & " debtors.Search12_date, debtors.Search12_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN12.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB12.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search12_date;"
                Case 13
                    strQuery = strQuery & " debtors.Search13_date, debtors.Search13_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN13.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB13.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search13_date;"
                Case 14
                    strQuery = strQuery & " debtors.Search14_date, debtors.Search14_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN14.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB14.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    strQuery = strQuery & " ORDER BY debtors.Search14_date;"
                Case 15
                    strQuery = strQuery & " debtors.Search15_date, debtors.Search15_needed"
                    strQuery = strQuery & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strQuery = strQuery & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strQuery = strQuery & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strQuery = strQuery & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strQuery = strQuery & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strQuery = strQuery & " Judgment.OnlineID)"
                    strQuery = strQuery & " WHERE (debtors.collection = True OR debtors.judgment = True)"
                    strQuery = strQuery & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strQuery = strQuery & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoWhichOne = 1 Then strQuery = strQuery & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strQuery = strQuery & " AND ("
                    If chkSeeJudgments.Checked = True Then strQuery = strQuery & "Judgment.Judgment = True"
                    If chkSeeCollections.Checked = True Then
                        If chkSeeJudgments.Checked = True Then strQuery = strQuery & " OR "
                        strQuery = strQuery & "Judgment.Collection = True"
                    End If
                    strQuery = strQuery & ")"
                    If chkNeedSSN15.Checked = True Then strQuery = strQuery & " AND Debtors.D_SSN > ''"
                    If chkNeedDOB15.Checked = True Then strQuery = strQuery & " AND Debtors.D_DOB > ''"
                    strQuery = strQuery & " AND (judgment.closed = false OR judgment.closed IS NULL)"
                    strQuery = strQuery & " AND (judgment.Purged = false OR judgment.Purged IS NULL)"
                    strQuery = strQuery & " AND (judgment.satisfied = false OR judgment.satisfied IS NULL)"
                    strQuery = strQuery & " AND debtors.OnlineID = '" & strOnlineID & "'"
                    ' Every Case ends its text with a semicolon after ORDER BY. After the Select,
                    ' strQuery is changed only by the Replace below, which edits the middle of the
                    ' text.
                    strQuery = strQuery & " ORDER BY debtors.Search15_date;"
            End Select
            ' An empty pair of parentheses is not valid SQL. With neither kind checked, it becomes
            ' AND (False), so the query still runs and returns no rows. Every list then stays
            ' empty and every label reads "0 Due".
            If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = False Then strQuery = Replace(strQuery, " AND ()", " AND (False)")
            ' ReadData takes no arguments. The query and the read mode are placed in these fields
            ' first, and the rows are taken from m_recSelect1 after it returns.
            m_strSQL = strQuery
            m_strWhichRead = "1"
            ' This is set before ReadData runs. GetFileLineNumber yields 0 when the build carries
            ' no debug symbols.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ' No Try surrounds this call here. An exception that leaves ReadData ends
            ' PopulateLists with the controls disabled at the top still disabled and Panel2 still
            ' shown.
            ReadData()
            ' m_recSelect1 is read right after ReadData for each search. With no rows, the count
            ' stays 0 and the label shows "0 Due".
            If m_recSelect1.Rows.Count > 0 Then
                ' Y indexes the rows from 0 to Rows.Count - 1, so accounts are handled, and added
                ' to the list, in the order the query returned them.
                Dim Y As Long
                Dim shoFromList As Short, shoFromCollection As Short, shoFromJudgment As Short
                Dim lngFromDaysIn As Long
                ' shoTestSkiptraceNeeded holds the needed flag of search X in every Case, not only
                ' in search 1. Status checks below can clear it, and the due test runs only while
                ' it is 1.
                Dim shoTestSkiptraceNeeded As Short
                For Y = 0 To m_recSelect1.Rows.Count - 1
                    ' These per-row values are reset so that nothing from the previous account
                    ' carries over.
                    strDate = ""
                    shoFromJudgment = 0
                    ' Flags are compared as the text "TRUE". A NULL field gives empty text and so
                    ' counts as false.
                    strName = UCase$(m_recSelect1.Rows(Y)("judgment").ToString)
                    If UCase$(strName) = "TRUE" Then shoFromJudgment = 1
                    shoFromCollection = 0
                    ' The lookup uses "Collection" while the SELECT names debtors.collection. A
                    ' DataTable column lookup by name falls back to a case-insensitive match when
                    ' only one column fits, so both refer to the same column.
                    strName = UCase$(m_recSelect1.Rows(Y)("Collection").ToString)
                    If UCase$(strName) = "TRUE" Then shoFromCollection = 1
                    ' lngFromDaysIn is the row's final verdict: 1 lists the account and 0 skips
                    ' it. It becomes 1 only inside the date test further down.
                    lngFromDaysIn = 0
                    shoFromList = 0
                    shoTestSkiptraceNeeded = 0
                    ' Both flags are read from the row's Debtors columns. A row where neither
                    ' shows TRUE skips the Select, keeps shoTestSkiptraceNeeded at 0 and is never
                    ' listed, whatever its search columns hold.
                    If shoFromJudgment = 1 Or shoFromCollection = 1 Then
                        Select Case X
                            Case 1
                                ' Search 1 reads skiptrace_date and skiptrace_needed. Searches 2
                                ' to 15 read SearchNN_date and SearchNN_needed in the same
                                ' pattern.
                                strName = Trim$(m_recSelect1.Rows(Y)("skiptrace_date").ToString)
                                ' The 1/1/1900 midnight value counts as never searched. The match
                                ' is on text, so it only works while the current culture formats
                                ' that date exactly this way. Under another format the placeholder
                                ' is kept as a real date and compared against the cutoff.
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                ' CDate parses the text, and the Date is stored back into a
                                ' String. strDate therefore carries the current culture's short
                                ' date and time format, both in the list line and when CDate reads
                                ' it again for the cutoff test.
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("skiptrace_needed").ToString)
                                ' For the first search only, a verified address clears the need
                                ' right here, whatever m_shoAddressKnown(1) holds. The other
                                ' fourteen searches drop a verified address only through
                                ' m_shoAddressKnown below.
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                                strName = Trim$(m_recSelect1.Rows(Y)("VerifiedAddress").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 0
                            Case 2
                                strName = Trim$(m_recSelect1.Rows(Y)("Search02_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                ' In this Case and in every other, date text that CDate cannot
                                ' read raises an exception. Nothing in this method catches it, so
                                ' the fill stops at that row.
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search02_needed").ToString)
                                ' For searches 2 to 15, only a TRUE needed column turns the flag
                                ' on. A FALSE, empty or NULL value leaves it at 0, and the account
                                ' is skipped for that search.
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 3
                                strName = Trim$(m_recSelect1.Rows(Y)("Search03_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search03_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 4
                                strName = Trim$(m_recSelect1.Rows(Y)("Search04_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search04_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 5
                                strName = Trim$(m_recSelect1.Rows(Y)("Search05_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search05_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 6
                                strName = Trim$(m_recSelect1.Rows(Y)("Search06_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search06_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 7
                                strName = Trim$(m_recSelect1.Rows(Y)("Search07_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search07_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 8
                                strName = Trim$(m_recSelect1.Rows(Y)("Search08_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search08_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 9
                                strName = Trim$(m_recSelect1.Rows(Y)("Search09_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search09_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 10
                                strName = Trim$(m_recSelect1.Rows(Y)("Search10_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search10_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 11
                                strName = Trim$(m_recSelect1.Rows(Y)("Search11_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search11_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 12
                                strName = Trim$(m_recSelect1.Rows(Y)("Search12_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search12_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 13
                                strName = Trim$(m_recSelect1.Rows(Y)("Search13_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search13_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 14
                                strName = Trim$(m_recSelect1.Rows(Y)("Search14_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search14_needed").ToString)
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                            Case 15
                                strName = Trim$(m_recSelect1.Rows(Y)("Search15_date").ToString)
                                If strName = "1/1/1900 12:00:00 AM" Then strName = ""
                                If strName > "" Then strDate = CDate(strName)
                                strName = Trim$(m_recSelect1.Rows(Y)("Search15_needed").ToString)
                                ' Search 15 is the last Case. Adding a search would need a new
                                ' Case here, in the query Select, in the list Select and in the
                                ' label Select, along with a larger loop bound and arrays that
                                ' reach the new index.
                                If UCase$(strName) = "TRUE" Then shoTestSkiptraceNeeded = 1
                        End Select
                    End If
                    ' A recorded status removes the account only when the matching per-search flag
                    ' for X is 1. With that flag at 0 the status is ignored for this search. Any
                    ' one matching status is enough, and the order of the five checks does not
                    ' change the result.
                    If shoTestSkiptraceNeeded = 1 Then
                        strName = Trim$(m_recSelect1.Rows(Y)("VerifiedAddress").ToString)
                        If UCase$(strName) = "TRUE" Then
                            ' m_shoAddressKnown(X) = 1 lets a verified address end the need for
                            ' this search. For search 1 the Case above has already cleared the
                            ' flag for a verified address, so this check changes nothing there.
                            If m_shoAddressKnown(X) = 1 Then shoTestSkiptraceNeeded = 0
                        End If
                        ' active_payment and active_execution are looked up in a different case
                        ' from Active_Payment and Active_Execution in the SELECT. The
                        ' case-insensitive column lookup still finds them.
                        strName = Trim$(m_recSelect1.Rows(Y)("active_payment").ToString)
                        If UCase$(strName) = "TRUE" Then
                            If m_shoPaymentsMade(X) = 1 Then shoTestSkiptraceNeeded = 0
                        End If
                        strName = Trim$(m_recSelect1.Rows(Y)("active_execution").ToString)
                        If UCase$(strName) = "TRUE" Then
                            If m_shoActiveExecution(X) = 1 Then shoTestSkiptraceNeeded = 0
                        End If
                        ' SSI is always tested against m_shoOnWelfare(X) and Dead_End against
                        ' m_shoIsDeadEnd(X). Only the on or off value changes from search to
                        ' search, not the pairing.
                        strName = Trim$(m_recSelect1.Rows(Y)("SSI").ToString)
                        If UCase$(strName) = "TRUE" Then
                            If m_shoOnWelfare(X) = 1 Then shoTestSkiptraceNeeded = 0
                        End If
                        strName = Trim$(m_recSelect1.Rows(Y)("Dead_End").ToString)
                        If UCase$(strName) = "TRUE" Then
                            If m_shoIsDeadEnd(X) = 1 Then shoTestSkiptraceNeeded = 0
                        End If
                        ' This is reached only when no switched-on status cleared the flag. A row
                        ' with active_payment TRUE still arrives here when m_shoPaymentsMade(X) =
                        ' 0, because that status is off for this search.
                        If shoTestSkiptraceNeeded = 1 Then
                            Dim shoFromSkiptraceNeeded As Short = 0
                            ' The judgment and collection flags used here come from the Debtors
                            ' columns in the SELECT, not from the Judgment columns that the check
                            ' boxes filter on. The account is kept when at least one of its kinds
                            ' is switched on for this search.
                            If shoFromJudgment = 1 And m_shoSearchJudgment(X) = 1 Then shoFromSkiptraceNeeded = 1
                            ' A row with judgment TRUE and collection FALSE is skipped when
                            ' m_shoSearchJudgment(X) = 0, even if m_shoSearchCollection(X) = 1. An
                            ' account flagged as both kinds needs only one of the two switched on.
                            If shoFromCollection = 1 And m_shoSearchCollection(X) = 1 Then shoFromSkiptraceNeeded = 1
                            If shoFromSkiptraceNeeded = 1 Then
                                ' An account with no search date, or with only the 1/1/1900
                                ' placeholder, is due at once, whatever m_shoDays(X) holds.
                                If strDate = "" Then lngFromDaysIn = 1
                                ' Today has no time of day, while strDate keeps one. With
                                ' m_shoDays(X) = 0 the cutoff is midnight today. A search dated
                                ' yesterday at 3:00 PM is then due, and one dated today at 9:00 AM
                                ' is not.
                                If strDate > "" Then
                                    ' The cutoff is today minus m_shoDays(X) days, worked on OLE
                                    ' Automation day numbers. FromOADate followed by ToOADate
                                    ' hands back the same day count, so only the subtraction
                                    ' matters. With today as day 45000 and m_shoDays(X) = 30, the
                                    ' cutoff is day 44970. An account whose last search date falls
                                    ' before the cutoff is due. One dated exactly on the cutoff,
                                    ' or after it, is not.
                                    If DateTime.FromOADate(Today.ToOADate - DateTime.FromOADate(m_shoDays(X)).ToOADate) > CDate(strDate) Then lngFromDaysIn = 1
                                End If
                            End If
                        End If
                    End If
                    ' As an example, a row with judgment TRUE, Search03_needed TRUE, no TRUE
                    ' statuses, m_shoSearchJudgment(3) = 1 and an empty Search03_date gets
                    ' lngFromDaysIn = 1. It is listed in search 3 with a blank date.
                    If lngFromDaysIn = 1 Then
                        ' strAssignedTo is declared with an initializer inside the If, so it is
                        ' blank again for each listed row, even when the read below fails.
                        Dim strAssignedTo As String = ""
                        Dim strWorkStr As String
                        ' If WhoAssigned cannot be read, the assignee stays blank and the account
                        ' is still listed.
                        Try
                            strAssignedTo = Trim$(m_recSelect1.Rows(Y)("WhoAssigned").ToString)
                        Catch ex As Exception
                        End Try
                        strWorkStr = ""
                        ' The name is built as last, comma, first. "Doe" and "Jane" give "Doe,
                        ' Jane". With only one part present, that part stands alone without a
                        ' comma. With both empty, the line starts with padding.
                        strName = Trim$(m_recSelect1.Rows(Y)("D_last_NAME").ToString)
                        If strName > "" Then strWorkStr = strName
                        ' d_first_name is looked up in lower case against D_FIRST_NAME in the
                        ' SELECT. The case-insensitive lookup matches them.
                        strName = Trim$(m_recSelect1.Rows(Y)("d_first_name").ToString)
                        If strName > "" And strWorkStr > "" Then strWorkStr = strWorkStr & ", "
                        If strName > "" Then strWorkStr = strWorkStr & strName
                        ' The list line uses fixed-width columns. The name is padded and then cut
                        ' to 25 characters. Two spaces follow. The assignee gets up to 16
                        ' characters, and the date starts at character 44. A 30-character name
                        ' loses everything after its 25th character.
                        strWorkStr = strWorkStr & Space(50)
                        ' strName now holds the id number and keeps it until it is appended after
                        ' the padding, so no other field may be read into strName in between.
                        strName = Trim$(m_recSelect1.Rows(Y)("idnumber").ToString)
                        ' The 20 spaces after the assignee make sure at least 43 characters remain
                        ' before the cut, even with an empty assignee. The date therefore always
                        ' starts in the same column.
                        strWorkStr = Strings.Left(strWorkStr, 25) & Space(2) & strAssignedTo & Space(20)
                        ' For an account never searched, strDate is empty, so the visible part of
                        ' its line ends at character 43, followed by the padding before the keys.
                        strWorkStr = Strings.Left(strWorkStr, 43) & strDate
                        ' The 60 spaces push the keys out of sight. "#" marks the id number,
                        ' "####" the online ID and "#####" the database number, in that order.
                        strWorkStr = strWorkStr & Space(60) & "#" & strName
                        ' This is the unescaped online ID, as stored, not the copy doubled for
                        ' SQL.
                        strWorkStr = strWorkStr & "####" & p_strOnlineID(p_shoDataBase)
                        ' Trim$ turns the Short into text without a sign space. For id number 123,
                        ' online ID AB and database 2, the line ends with "#123####AB#####2".
                        strWorkStr = strWorkStr & "#####" & Trim$(p_shoDataBase)
                        ' The list is picked by X, the same index used for the query and the
                        ' per-search arrays, so list N always holds the rows of search N.
                        Select Case X
                            Case 1
                                lstSearch_01.Items.Add(strWorkStr)
                            Case 2
                                lstSearch_02.Items.Add(strWorkStr)
                            Case 3
                                lstSearch_03.Items.Add(strWorkStr)
                            Case 4
                                lstSearch_04.Items.Add(strWorkStr)
                            Case 5
                                lstSearch_05.Items.Add(strWorkStr)
                            Case 6
                                lstSearch_06.Items.Add(strWorkStr)
                            Case 7
                                lstSearch_07.Items.Add(strWorkStr)
                            Case 8
                                lstSearch_08.Items.Add(strWorkStr)
                            Case 9
                                lstSearch_09.Items.Add(strWorkStr)
                            Case 10
                                lstSearch_10.Items.Add(strWorkStr)
                            Case 11
                                lstSearch_11.Items.Add(strWorkStr)
                            Case 12
                                lstSearch_12.Items.Add(strWorkStr)
                            Case 13
                                lstSearch_13.Items.Add(strWorkStr)
                            Case 14
                                lstSearch_14.Items.Add(strWorkStr)
                            Case 15
                                lstSearch_15.Items.Add(strWorkStr)
                        End Select
                        ' intNumberDue is a Short, so one search can count at most 32767 accounts.
                        intNumberDue = intNumberDue + 1
                    End If
                Next Y
            End If
            ' This runs for each X whether or not rows came back. Because intNumberDue rises only
            ' when a line is added, each label shows the item count of the list with the same
            ' number.
            Select Case X
                Case 1
                    ' Str$ puts a leading space before a positive number. For example, Str$(12)
                    ' gives " 12", and Trim$ turns the label into "12 Due".
                    lblNumberDue01.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 2
                    lblNumberDue02.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 3
                    lblNumberDue03.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 4
                    lblNumberDue04.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 5
                    lblNumberDue05.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 6
                    lblNumberDue06.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 7
                    lblNumberDue07.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 8
                    lblNumberDue08.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 9
                    lblNumberDue09.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 10
                    lblNumberDue10.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 11
                    lblNumberDue11.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 12
                    lblNumberDue12.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 13
                    lblNumberDue13.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 14
                    lblNumberDue14.Text = Trim$(Str$(intNumberDue)) & " Due"
                Case 15
                    lblNumberDue15.Text = Trim$(Str$(intNumberDue)) & " Due"
            End Select
        Next X
        ' This restores the default pointer. Nothing earlier in this method sets a different
        ' cursor.
        Cursor.Current = Cursors.Default
        ' chkSeeIndy and chkAdmin are enabled only when p_shoSearchesSelect for the current
        ' database is 1. Nothing here disables them, so otherwise they keep their earlier state.
        If p_shoSearchesSelect(p_shoDataBase) = 1 Then
            chkSeeIndy.Enabled = True
            chkAdmin.Enabled = True
        End If
        ' The controls disabled at the top are enabled again here. chkSeeIndy and chkAdmin are the
        ' exception and follow p_shoSearchesSelect above.
        cmdReset.Enabled = True
        GroupBox3.Enabled = True
        lstWhoAssigned.Enabled = True
        cmdClose.Enabled = True
        cmdEnlarge1.Enabled = True
        cmdEnlarge2.Enabled = True
        cmdEnlarge3.Enabled = True
        cmdEnlarge4.Enabled = True
        cmdEnlarge5.Enabled = True
        cmdEnlarge6.Enabled = True
        cmdEnlarge7.Enabled = True
        cmdEnlarge8.Enabled = True
        cmdEnlarge9.Enabled = True
        cmdEnlarge10.Enabled = True
        cmdEnlarge11.Enabled = True
        cmdEnlarge12.Enabled = True
        cmdEnlarge13.Enabled = True
        cmdEnlarge14.Enabled = True
        cmdEnlarge15.Enabled = True
        cmdNotEnlarged.Enabled = True
        ' Panel2 is hidden only after every control is enabled again. ProgressBar1 keeps its last
        ' value until the next call sets it back to 0.
        Panel2.Visible = False
    End Sub
End Class
