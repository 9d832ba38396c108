' Rebuilds every maintenance list on the form, where each list holds the judgment, collection,
' solicitation or debtor records that meet one data-quality or follow-up condition within the
' current OnlineID. One loop builds a SQL query for each list number, passes it to ReadData
' through m_strSQL and m_strWhichRead, and turns each row of m_recSelect1 into a fixed-width list
' item. The tail of each item, after '#' markers, carries the account or debtor key, the online ID
' and the database index. Lists 14 and 16 are skipped inside the loop and filled by their own
' queries afterwards, and list 12 gathers rows from three separate reads. The assignment scope and
' the Solicitations, Judgments and Collections checkboxes shape most of the queries, while a
' progress panel and disabled controls cover the whole run.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports Microsoft.Office.Interop


Partial Public Class FrmMaintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and reads the checkbox and picker state once, at the moment it is called.
    ''' Every global it touches is indexed by p_shoDataBase, so that index must already point at the
    ''' active database. Each query goes through ReadData and the form-level m_strSQL,
    ''' m_strWhichRead and m_recSelect1, so no other read may share those fields while this method
    ''' runs.
    ''' </summary>
    Private Sub PopulateLists()

        Dim strName As String
        Dim strAccount As String
        Dim strStringToAdd As String
        ' Holds 1 when queries must be limited to a single WhoAssigned value and 0 when every
        ' assignee is shown.
        Dim shoDemoLimit As Short
        Dim lngCount As Long
        ' Holds the list number for the current pass of the main loop. Each Select Case below uses
        ' it to pick both the query and the target list box.
        Dim lngCount2 As Long
        Dim strWhoAssigned As String
        ' Holds 1 when the current list's query returns debtor rows (D_MAILNAME, IDNumber) and 0
        ' when it returns judgment rows (JD_Agreement_Name, AccountNumber). The row formatter uses
        ' it to choose columns.
        Dim shoIsDebtor As Short
        Dim strAccountType As String
        Dim strWhoAssigned2 As String
        Dim strSQL2 As String
        ' Holds 1 when the current list cannot match anything under the ticked account types, so
        ' its query is not run.
        Dim shoError As Short

        ' The wait cursor stays in place until the panel is hidden at the end of the method.
        Cursor.Current = Cursors.WaitCursor

        'Hide Buttons:
        cmdReset.Enabled = False
        GroupBox3.Enabled = False
        lstWhoAssigned.Enabled = False
        cmdClose.Enabled = False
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

        'Clear Text Boxes:
        strName = ""
        strAccount = ""

        'Clear all the list boxes:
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
        lstSearch_16.Items.Clear()

        'Put Progress Bar Visible:
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        ' The panel is brought in front of the lists, and DoEvents lets it paint before the first
        ' slow query starts.
        Panel2.BringToFront()
        Panel2.Visible = True
        Application.DoEvents()

        'Read Judgment Table:
        shoDemoLimit = 1
        strWhoAssigned = p_strUserID(p_shoDataBase)
        If chkAdmin.Checked = True Then shoDemoLimit = 0
        ' A visible picker with any non-empty text sets the limit back to 1 using the chosen name,
        ' and this overrides the admin box. Example: admin is ticked and the picker shows "JDOE",
        ' so every list is limited to WhoAssigned = 'JDOE'.
        If lstWhoAssigned.Visible And lstWhoAssigned.Text > vbNullString Then
            shoDemoLimit = 1
            strWhoAssigned = Trim(lstWhoAssigned.Text)
        End If
        ' Single quotes are doubled because the value is placed inside quoted SQL literals.
        ' Example: O'Neil becomes O''Neil, so the literal reads 'O''Neil' and does not end early.
        strWhoAssigned = Replace(strWhoAssigned, "'", "''")

        m_shoWhereToGo = 0

        ' The loop runs fifteen times, for list numbers 1 to 13, 15 and 17. Lists 14 and 16 are
        ' filled after the loop, and rows from list 17 go into list 12.
        lngCount2 = 1
        Do While lngCount2 < 18

            shoError = 0

            'Bypasses:
            If lngCount2 = 14 Then lngCount2 = 15
            If lngCount2 = 16 Then lngCount2 = 17

            'Progress Bar:
            ProgressBar1.PerformStep()
            ProgressBar1.Refresh()
            If ProgressBar1.Value = ProgressBar1.Maximum Then ProgressBar1.Value = 0
            Application.DoEvents()

            ' Reset on every pass so that a judgment-based list does not inherit the debtor column
            ' layout of the list before it.
            shoIsDebtor = 0

            If chkSeeIndy.Checked = True Then
            End If

            'Progress Bar:
            ProgressBar1.PerformStep()
            ProgressBar1.Refresh()
            If ProgressBar1.Value = ProgressBar1.Maximum Then ProgressBar1.Value = 0
            Application.DoEvents()

            ' Default head for the judgment-row lists. Cases 1 to 5, 9 and 10 add their conditions
            ' directly after WHERE, while cases 6 to 8, 11 to 13, 15 and 17 replace the whole
            ' string with their own joined query.
            strSQL2 = "SELECT JD_Agreement_Name, AccountNumber, WhoAssigned FROM Judgment WHERE"

            ' With no account type ticked nothing can match, so the lists that filter by type are
            ' skipped.
            Dim blnNoTypeChecked As Boolean = chkSeeSolicitations.Checked = False And chkSeeJudgments.Checked = False And chkSeeCollections.Checked = False

            ' Each case makes a finished SQL string and may set shoError. The read and the row
            ' formatting that follow are shared by all cases, except that case 15 also runs its
            ' first query inside its own branch.
            Select Case lngCount2

                ' Covers open accounts whose AgreementReceived is an empty string. Solicitation,
                ' purged, satisfied and closed rows are excluded, so the list is skipped unless
                ' Judgments or Collections is ticked.
                Case 1 'Not Card Received Judgment/Collections
                    If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = False Then shoError = 1
                    strSQL2 = strSQL2 & " AgreementReceived = ''"
                    strSQL2 = strSQL2 & " AND (Solicitation = FALSE OR Solicitation IS NULL)"
                    strSQL2 = strSQL2 & " AND (Purged = FALSE OR Purged IS NULL)"
                    strSQL2 = strSQL2 & " AND (Satisfied = FALSE OR Satisfied IS NULL)"
                    strSQL2 = strSQL2 & " AND (Closed = FALSE OR Closed IS NULL)"
                    ' Added only when the scope is limited. This condition repeats in almost every
                    ' query, and every copy uses the same doubled-quote value from strWhoAssigned.
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    ' The parentheses are opened only when at least one of the two types is
                    ' ticked. Example: with both ticked, the query gets " AND (Judgment.Judgment =
                    ' True OR Judgment.Collection = True)". With only Collections ticked, it gets
                    ' " AND (Judgment.Collection = True)".
                    If chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                        strSQL2 = strSQL2 & " AND ("
                        If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & "Judgment.Judgment = True"
                        If chkSeeCollections.Checked = True Then
                            If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                            strSQL2 = strSQL2 & "Judgment.Collection = True"
                        End If
                        strSQL2 = strSQL2 & ")"
                    End If
                    ' Every query is limited to the active database's OnlineID, so rows that
                    ' belong to other online IDs in the same tables never appear.
                    strSQL2 = strSQL2 & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY JD_Agreement_Name;"

                ' Covers open, non-solicitation accounts that have no Agreement_Expires value.
                ' Rows where Agreement_Expires holds an empty string are not null, so they do not
                ' match.
                Case 2 'No Expired Agreement or Collection Termination:
                    If blnNoTypeChecked Then shoError = 1
                    strSQL2 = strSQL2 & " Agreement_Expires IS Null"
                    strSQL2 = strSQL2 & " AND (Solicitation = FALSE OR Solicitation IS NULL)"
                    strSQL2 = strSQL2 & " AND (Purged = FALSE OR Purged IS NULL)"
                    strSQL2 = strSQL2 & " AND (Satisfied = FALSE OR Satisfied IS NULL)"
                    strSQL2 = strSQL2 & " AND (Closed = FALSE OR Closed IS NULL)"
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"

                    ' Builds an OR list of the ticked types, and " OR " goes in only when an
                    ' earlier term has been written. Example: with Solicitations off and both
                    ' others on, the result is "(Judgment.Judgment = True OR Judgment.Collection =
                    ' True)". When nothing is ticked, shoError is already 1 and this query is
                    ' never run.
                    strSQL2 = strSQL2 & " AND ("
                    If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & "Judgment.Solicitation = True"
                    If chkSeeJudgments.Checked = True Then
                        If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Judgment = True"
                    End If
                    If chkSeeCollections.Checked = True Then
                        If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Collection = True"
                    End If
                    strSQL2 = strSQL2 & ")"
                    strSQL2 = strSQL2 & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY JD_Agreement_Name;"

                ' Tests JC_Agreement_Name for an empty string but sorts by JD_Agreement_Name.
                ' Unlike case 2, closed, satisfied and solicitation rows are not filtered out.
                Case 3 'Judgment are Blank
                    If blnNoTypeChecked Then shoError = 1
                    strSQL2 = strSQL2 & " JC_Agreement_Name = ''"
                    strSQL2 = strSQL2 & " AND (Purged = FALSE OR Purged IS NULL)"
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND ("
                    If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & "Judgment.Solicitation = True"
                    If chkSeeJudgments.Checked = True Then
                        If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Judgment = True"
                    End If
                    If chkSeeCollections.Checked = True Then
                        If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Collection = True"
                    End If
                    strSQL2 = strSQL2 & ")"
                    strSQL2 = strSQL2 & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY JD_Agreement_Name;"

                ' Same structure as case 3, applied to JD_Agreement_Name. This query has no ORDER
                ' BY, so rows appear in whatever order the database returns them.
                Case 4 'Agreement are Blank or Letter Last Paragraph is Blank
                    If blnNoTypeChecked Then shoError = 1
                    strSQL2 = strSQL2 & " JD_Agreement_Name = ''"
                    strSQL2 = strSQL2 & " AND (Purged = FALSE OR Purged IS NULL)"
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND ("
                    If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & "Judgment.Solicitation = True"
                    If chkSeeJudgments.Checked = True Then
                        If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Judgment = True"
                    End If
                    If chkSeeCollections.Checked = True Then
                        If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Collection = True"
                    End If
                    strSQL2 = strSQL2 & ")"
                    strSQL2 = strSQL2 & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                ' Covers non-purged accounts whose CreditorID is an empty string. A NULL
                ' CreditorID does not match this condition.
                Case 5 'CreditorID is Blank or Letter First Paragraph is Blank
                    If blnNoTypeChecked Then shoError = 1
                    strSQL2 = strSQL2 & " CreditorID = ''"
                    strSQL2 = strSQL2 & " AND (Purged = FALSE OR Purged IS NULL)"
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND ("
                    If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & "Judgment.Solicitation = True"
                    If chkSeeJudgments.Checked = True Then
                        If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Judgment = True"
                    End If
                    If chkSeeCollections.Checked = True Then
                        If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Collection = True"
                    End If
                    strSQL2 = strSQL2 & ")"
                    strSQL2 = strSQL2 & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY JD_Agreement_Name;"

                ' The first debtor-row list. It joins Debtors to DebtorIndex on both IDNumber and
                ' OnlineID, and then to Judgment on AccountNumber and OnlineID, so each debtor
                ' appears once for each linked judgment row that passes the filters.
                Case 6 'DOB is Blank
                    strSQL2 = "SELECT Debtors.D_MAILNAME, Debtors.IDNumber"
                    strSQL2 = strSQL2 & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strSQL2 = strSQL2 & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strSQL2 = strSQL2 & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strSQL2 = strSQL2 & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strSQL2 = strSQL2 & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strSQL2 = strSQL2 & " Judgment.OnlineID)"
                    ' D_FIRST_NAME > '' keeps only debtors with a non-empty first name, because a
                    ' NULL first name makes the comparison unknown and drops the row. The date of
                    ' birth counts as missing when it is either an empty string or NULL.
                    strSQL2 = strSQL2 & " WHERE Debtors.D_FIRST_NAME > '' AND (Debtors.D_DOB = '' OR Debtors.D_DOB IS NULL)"
                    strSQL2 = strSQL2 & " AND Debtors.Active_Debtor = True"
                    strSQL2 = strSQL2 & " AND (Judgment.Satisfied = False OR Judgment.Satisfied IS Null)"
                    strSQL2 = strSQL2 & " AND (Judgment.Closed = False OR Judgment.Closed IS Null)"
                    strSQL2 = strSQL2 & " AND (Judgment.PendingBK = False OR Judgment.PendingBK IS Null)"
                    strSQL2 = strSQL2 & " AND (Judgment.Purged = False OR Judgment.Purged IS Null)"
                    strSQL2 = strSQL2 & " AND (Judgment.Solicitation = False OR Judgment.Solicitation IS Null)"
                    strSQL2 = strSQL2 & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    ' Neither type box sets shoError here. With both unticked, no type filter is
                    ' added and the list still shows open non-solicitation accounts of any type.
                    If chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                        strSQL2 = strSQL2 & " AND ("
                        If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & "Judgment.Judgment = True"
                        If chkSeeCollections.Checked = True Then
                            If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                            strSQL2 = strSQL2 & "Judgment.Collection = True"
                        End If
                        strSQL2 = strSQL2 & ")"
                    End If
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND Debtors.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY Debtors.D_MAILNAME;"
                    ' Records in the form-level array that this list holds debtor IDNumbers rather
                    ' than account numbers.
                    m_shoIsDebtor(lngCount2) = 1
                    ' Switches the row formatter below to D_MAILNAME and IDNumber and to the
                    ' padded debtor layout.
                    shoIsDebtor = 1

                ' The same join and filters as case 6, with the missing field checked on D_SSN
                ' instead of D_DOB.
                Case 7 'SSN is Blank
                    strSQL2 = "SELECT Debtors.D_MAILNAME, Debtors.IDNumber"
                    strSQL2 = strSQL2 & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strSQL2 = strSQL2 & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strSQL2 = strSQL2 & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strSQL2 = strSQL2 & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strSQL2 = strSQL2 & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strSQL2 = strSQL2 & " Judgment.OnlineID)"
                    strSQL2 = strSQL2 & " WHERE Debtors.D_FIRST_NAME > '' AND (Debtors.D_SSN = '' OR Debtors.D_SSN IS NULL)"
                    strSQL2 = strSQL2 & " AND Debtors.Active_Debtor = True"
                    strSQL2 = strSQL2 & " AND (Judgment.Satisfied = False OR Judgment.Satisfied IS Null)"
                    strSQL2 = strSQL2 & " AND (Judgment.Closed = False OR Judgment.Closed IS Null)"
                    strSQL2 = strSQL2 & " AND (Judgment.PendingBK = False OR Judgment.PendingBK IS Null)"
                    strSQL2 = strSQL2 & " AND (Judgment.Purged = False OR Judgment.Purged IS Null)"
                    strSQL2 = strSQL2 & " AND (Judgment.Solicitation = False OR Judgment.Solicitation IS Null)"
                    strSQL2 = strSQL2 & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"

                    If chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                        strSQL2 = strSQL2 & " AND ("
                        If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & "Judgment.Judgment = True"
                        If chkSeeCollections.Checked = True Then
                            If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                            strSQL2 = strSQL2 & "Judgment.Collection = True"
                        End If
                        strSQL2 = strSQL2 & ")"
                    End If
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND Debtors.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY Debtors.D_MAILNAME;"
                    m_shoIsDebtor(lngCount2) = 1
                    shoIsDebtor = 1


                ' Lists active debtors who have no skiptrace or search flag set at all, which
                ' means no follow-up search of any kind is pending for them.
                Case 8 'Needs Skiptrace, Needs Search - 02 - 15
                    If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = False Then shoError = 1
                    strSQL2 = "SELECT Debtors.D_MAILNAME, Debtors.IDNumber"
                    strSQL2 = strSQL2 & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strSQL2 = strSQL2 & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strSQL2 = strSQL2 & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strSQL2 = strSQL2 & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strSQL2 = strSQL2 & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strSQL2 = strSQL2 & " Judgment.OnlineID)"
                    ' Every flag must be FALSE or NULL. Example: a debtor with only
                    ' Search05_Needed = True fails one condition and is left out, even though the
                    ' other fifteen flags are clear.
                    strSQL2 = strSQL2 & " WHERE (Debtors.Skiptrace_Needed = FALSE OR Debtors.Skiptrace_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search02_Needed = FALSE OR Debtors.Search02_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search03_Needed = FALSE OR Debtors.Search03_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search04_Needed = FALSE OR Debtors.Search04_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search05_Needed = FALSE OR Debtors.Search05_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search06_Needed = FALSE OR Debtors.Search06_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search07_Needed = FALSE OR Debtors.Search07_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search08_Needed = FALSE OR Debtors.Search08_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search09_Needed = FALSE OR Debtors.Search09_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search10_Needed = FALSE OR Debtors.Search10_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search11_Needed = FALSE OR Debtors.Search11_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search12_Needed = FALSE OR Debtors.Search12_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search13_Needed = FALSE OR Debtors.Search13_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search14_Needed = FALSE OR Debtors.Search14_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Debtors.Search15_Needed = FALSE OR Debtors.Search15_Needed IS NULL)"
                    strSQL2 = strSQL2 & " AND Debtors.D_FIRST_NAME > ''"
                    strSQL2 = strSQL2 & " AND Debtors.Active_Debtor = True"
                    strSQL2 = strSQL2 & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"

                    ' Unlike the judgment lists, this query has no Solicitation condition, so its
                    ' type filter depends only on the Judgments and Collections boxes, which is
                    ' why shoError checks just those two.
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    If chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                        strSQL2 = strSQL2 & " AND ("
                        If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & "Judgment.Judgment = True"
                        If chkSeeCollections.Checked = True Then
                            If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                            strSQL2 = strSQL2 & "Judgment.Collection = True"
                        End If
                        strSQL2 = strSQL2 & ")"
                    End If
                    strSQL2 = strSQL2 & " AND Debtors.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY Debtors.D_MAILNAME;"
                    m_shoIsDebtor(lngCount2) = 1
                    shoIsDebtor = 1

                ' Covers accounts marked Closed that have no ReasonForClose. Neither type box
                ' causes a skip. When both are unticked, closed rows of every type appear.
                Case 9 'Needs to be Closed or Satisfied
                    strSQL2 = strSQL2 & " Closed = True AND (ReasonForClose = '' OR ReasonForClose IS NULL)"
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    If chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                        strSQL2 = strSQL2 & " AND ("
                        If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & "Judgment.Judgment = True"
                        If chkSeeCollections.Checked = True Then
                            If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                            strSQL2 = strSQL2 & "Judgment.Collection = True"
                        End If
                        strSQL2 = strSQL2 & ")"
                    End If
                    strSQL2 = strSQL2 & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY JD_Agreement_Name;"

                ' Covers accounts whose Closed or Satisfied flag is set but whose matching date is
                ' NULL. No type filter is applied, so this list ignores all three type checkboxes.
                Case 10 'Date Mixup
                    strSQL2 = strSQL2 & " ((Closed = True AND ClosedDate IS Null)"
                    strSQL2 = strSQL2 & " OR (Satisfied = True AND SatisfiedDate IS Null))"
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY JD_Agreement_Name;"

                ' Finds active debtors whose mailing name is empty or NULL. Because the name
                ' column is blank, the formatter below shows these rows as "No Name".
                Case 11 '11 = name is blank:
                    If blnNoTypeChecked Then shoError = 1
                    strSQL2 = "SELECT Debtors.D_MAILNAME, Debtors.IDNumber"
                    strSQL2 = strSQL2 & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strSQL2 = strSQL2 & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strSQL2 = strSQL2 & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                    strSQL2 = strSQL2 & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                    strSQL2 = strSQL2 & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                    strSQL2 = strSQL2 & " Judgment.OnlineID)"
                    strSQL2 = strSQL2 & " WHERE (Debtors.D_MAILNAME = '' OR Debtors.D_MAILNAME IS NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strSQL2 = strSQL2 & " AND Debtors.Active_Debtor = True"
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND ("
                    If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & "Judgment.Solicitation = True"
                    If chkSeeJudgments.Checked = True Then
                        If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Judgment = True"
                    End If
                    If chkSeeCollections.Checked = True Then
                        If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Collection = True"
                    End If
                    strSQL2 = strSQL2 & ")"
                    strSQL2 = strSQL2 & " AND Debtors.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY Debtors.D_MAILNAME;"
                    m_shoIsDebtor(lngCount2) = 1
                    shoIsDebtor = 1

                ' DISTINCT collapses the rows produced when one account has several matching
                ' DebtorLetters rows, so each account appears once.
                Case 12 'Solicitation Clerk Receives
                    strSQL2 = "SELECT DISTINCT Judgment.JD_Agreement_Name, Judgment.AccountNumber, Judgment.WhoAssigned"
                    strSQL2 = strSQL2 & " FROM Judgment INNER JOIN DebtorLetters ON"
                    strSQL2 = strSQL2 & " (DebtorLetters.AccountNumber = Judgment.AccountNumber)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.OnlineID = Judgment.OnlineID)"
                    strSQL2 = strSQL2 & " WHERE Judgment.accountsubstatus = 'Solicitation'"
                    ' Only the letters row whose IDNumber is the literal 'solicitation1' is
                    ' checked. Letters 1 to 11 must all be unticked, with every letter and account
                    ' review date blank.
                    strSQL2 = strSQL2 & " AND DebtorLetters.IDNumber = 'solicitation1'"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.Letter1 = FALSE"
                    strSQL2 = strSQL2 & " OR DebtorLetters.Letter1 Is NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.Letter2 = FALSE"
                    strSQL2 = strSQL2 & " OR DebtorLetters.Letter2 Is NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.Letter3 = FALSE"
                    strSQL2 = strSQL2 & " OR DebtorLetters.Letter3 Is NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.Letter4 = FALSE"
                    strSQL2 = strSQL2 & " OR DebtorLetters.Letter4 Is NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.Letter5 = FALSE"
                    strSQL2 = strSQL2 & " OR DebtorLetters.Letter5 Is NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.Letter6 = FALSE"
                    strSQL2 = strSQL2 & " OR DebtorLetters.Letter6 Is NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.Letter7 = FALSE"
                    strSQL2 = strSQL2 & " OR DebtorLetters.Letter7 Is NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.Letter8 = FALSE"
                    strSQL2 = strSQL2 & " OR DebtorLetters.Letter8 Is NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.Letter9 = FALSE"
                    strSQL2 = strSQL2 & " OR DebtorLetters.Letter9 Is NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.Letter10 = FALSE"
                    strSQL2 = strSQL2 & " OR DebtorLetters.Letter10 Is NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.Letter11 = FALSE"
                    strSQL2 = strSQL2 & " OR DebtorLetters.Letter11 Is NULL)"
                    ' A review date counts as unset when it is either an empty string or NULL, and
                    ' this rule is applied to each review date field.
                    strSQL2 = strSQL2 & " AND (DebtorLetters.LetterReviewDate = ''"
                    strSQL2 = strSQL2 & " OR DebtorLetters.LetterReviewDate IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate1 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate1 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate2 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate2 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate3 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate3 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate4 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate4 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate5 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate5 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate6 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate6 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate7 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate7 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate8 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate8 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate9 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate9 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate10 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate10 IS NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.NeedDelete = FALSE OR DebtorLetters.NeedDelete IS NULL)"
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY Judgment.JD_Agreement_Name;"

                ' Finds open accounts that have at least one linked debtor marked to skip bank
                ' searches or POE searches. DISTINCT keeps an account to one row even when several
                ' of its debtors are flagged.
                Case 13 'No Bank Searches
                    strSQL2 = "SELECT DISTINCT Judgment.JD_Agreement_Name, Judgment.AccountNumber, Judgment.WhoAssigned"
                    strSQL2 = strSQL2 & " FROM Debtors INNER JOIN"
                    strSQL2 = strSQL2 & " (Judgment INNER JOIN DebtorIndex ON"
                    strSQL2 = strSQL2 & " (Judgment.OnlineID = DebtorIndex.OnlineID)"
                    strSQL2 = strSQL2 & " AND (Judgment.AccountNumber ="
                    strSQL2 = strSQL2 & " DebtorIndex.AccountNumber)) ON"
                    strSQL2 = strSQL2 & " (Debtors.OnlineID = DebtorIndex.OnlineID)"
                    strSQL2 = strSQL2 & " AND (Debtors.IdNumber = DebtorIndex.IdNumber)"
                    strSQL2 = strSQL2 & " WHERE (Debtors.NoDoBankSearches = True OR Debtors.NoDoPOESearches = True)"
                    If chkSeeJudgments.Checked = True Or chkSeeCollections.Checked = True Then
                        strSQL2 = strSQL2 & " AND ("
                        If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & "Judgment.Judgment = True"
                        If chkSeeCollections.Checked = True Then
                            If chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                            strSQL2 = strSQL2 & "Judgment.Collection = True"
                        End If
                        strSQL2 = strSQL2 & ")"
                    End If
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND (Judgment.satisfied = False OR Judgment.Satisfied IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.purged = False OR Judgment.purged IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.closed = False OR Judgment.closed IS NULL)"
                    strSQL2 = strSQL2 & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strSQL2 = strSQL2 & " ORDER BY Judgment.JD_Agreement_Name;"

                ' This branch is never reached because the loop jumps from 14 to 15. List 14 is
                ' built after the loop.
                Case 14 'No Do DMV Searches not used in DraraFen

                ' Runs two queries and merges them into one list. The first checks
                ' PercentPrincipal on the Judgment row itself, and the second checks it on the
                ' OtherCreditors rows linked to the account.
                Case 15 'Indy Account Sub Status Payments Out of Balance
                    If blnNoTypeChecked Then shoError = 1
                    strSQL2 = "SELECT JD_Agreement_Name, AccountNumber, WhoAssigned, AccountSubStatus"
                    ' CreditorID > '' requires a non-empty creditor on the account.
                    ' PercentPrincipal is compared as the text '0', so a stored value such as
                    ' '0.00' does not match.
                    strSQL2 = strSQL2 & " FROM Judgment WHERE CreditorID > ''"
                    strSQL2 = strSQL2 & " AND PercentPrincipal = '0'"
                    strSQL2 = strSQL2 & " AND (Judgment.Purged = False OR Judgment.Purged IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.Closed = False OR Judgment.Closed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.Satisfied = False OR Judgment.Satisfied IS NULL)"
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND ("
                    If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & "Judgment.Solicitation = True"
                    If chkSeeJudgments.Checked = True Then
                        If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Judgment = True"
                    End If
                    If chkSeeCollections.Checked = True Then
                        If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Collection = True"
                    End If
                    strSQL2 = strSQL2 & ")"
                    strSQL2 = strSQL2 & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY Judgment.JD_Agreement_Name;"
                    ' The result table is cleared and the first query runs right away. This keeps
                    ' its rows in m_recSelect1 ahead of the shared read that follows the Select.
                    m_recSelect1.Clear()
                    If shoError = 0 Then
                        m_strSQL = strSQL2
                        ' Records the source location of this ReadData call, taken from a stack
                        ' frame built with file information. The value is 0 when debug symbols are
                        ' not available.
                        m_strErrorLine = New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "1"
                        ReadData()
                    End If

                    ' Builds the second query, over OtherCreditors rows marked with
                    ' PercentPrincipal '0'. The shared read after the Select runs this string.
                    strSQL2 = " SELECT Judgment.JD_Agreement_Name, Judgment.AccountNumber, Judgment.WhoAssigned, Judgment.AccountSubStatus"
                    strSQL2 = strSQL2 & " FROM Judgment INNER JOIN OtherCreditors ON (Judgment.OnlineID = OtherCreditors.OnlineID) AND (Judgment.AccountNumber = OtherCreditors.AccountNumber)"
                    strSQL2 = strSQL2 & " WHERE OtherCreditors.PercentPrincipal = '0'"
                    strSQL2 = strSQL2 & " AND (Judgment.Purged = False OR Judgment.Purged IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.Closed = False OR Judgment.Closed IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.Satisfied = False OR Judgment.Satisfied IS NULL)"
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND ("
                    If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & "Judgment.Solicitation = True"
                    If chkSeeJudgments.Checked = True Then
                        If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Judgment = True"
                    End If
                    If chkSeeCollections.Checked = True Then
                        If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
                        strSQL2 = strSQL2 & "Judgment.Collection = True"
                    End If
                    strSQL2 = strSQL2 & ")"
                    strSQL2 = strSQL2 & " AND OtherCreditors.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " AND (OtherCreditors.NeedDelete = FALSE OR OtherCreditors.NeedDelete IS NULL)"
                    strSQL2 = strSQL2 & " ORDER BY Judgment.JD_Agreement_Name;"
                    ' Tells the shared read not to clear m_recSelect1, so the rows from the first
                    ' query are kept alongside the second.
                    m_shoNoClearSelect = 1

                Case 16
                'Nothing

                Case 17 'Needs to Simple Re-weigh Solicitation
                    ' Covers solicitation accounts in which some letter from 1 to 12 on the
                    ' 'solicitation1' row is ticked but has no print date. Its rows are routed
                    ' into list 12, not into a list of their own.
                    strSQL2 = "SELECT DISTINCT Judgment.JD_Agreement_Name, Judgment.AccountNumber, Judgment.WhoAssigned"
                    strSQL2 = strSQL2 & " FROM Judgment INNER JOIN DebtorLetters ON"
                    strSQL2 = strSQL2 & " (DebtorLetters.AccountNumber = Judgment.AccountNumber)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.OnlineID = Judgment.OnlineID)"
                    strSQL2 = strSQL2 & " WHERE Judgment.Solicitation = TRUE"
                    strSQL2 = strSQL2 & " AND DebtorLetters.IDNumber = 'solicitation1'"
                    ' Each letter forms its own pair of conditions. Example: Letter3 = TRUE with
                    ' an empty ToPrintDateLetter3 is enough to match, even when every other letter
                    ' is clear.
                    strSQL2 = strSQL2 & " AND (((DebtorLetters.ToPrintDateLetter1 = '' OR DebtorLetters.ToPrintDateLetter1 IS NULL) AND DebtorLetters.Letter1 = TRUE)"
                    strSQL2 = strSQL2 & " OR ((DebtorLetters.ToPrintDateLetter2 = '' OR DebtorLetters.ToPrintDateLetter2 IS NULL) AND DebtorLetters.Letter2 = TRUE)"
                    strSQL2 = strSQL2 & " OR ((DebtorLetters.ToPrintDateLetter3 = '' OR DebtorLetters.ToPrintDateLetter3 IS NULL) AND DebtorLetters.Letter3 = TRUE)"
                    strSQL2 = strSQL2 & " OR ((DebtorLetters.ToPrintDateLetter4 = '' OR DebtorLetters.ToPrintDateLetter4 IS NULL) AND DebtorLetters.Letter4 = TRUE)"
                    strSQL2 = strSQL2 & " OR ((DebtorLetters.ToPrintDateLetter5 = '' OR DebtorLetters.ToPrintDateLetter5 IS NULL) AND DebtorLetters.Letter5 = TRUE)"
                    strSQL2 = strSQL2 & " OR ((DebtorLetters.ToPrintDateLetter6 = '' OR DebtorLetters.ToPrintDateLetter6 IS NULL) AND DebtorLetters.Letter6 = TRUE)"
                    strSQL2 = strSQL2 & " OR ((DebtorLetters.ToPrintDateLetter7 = '' OR DebtorLetters.ToPrintDateLetter7 IS NULL) AND DebtorLetters.Letter7 = TRUE)"
                    strSQL2 = strSQL2 & " OR ((DebtorLetters.ToPrintDateLetter8 = '' OR DebtorLetters.ToPrintDateLetter8 IS NULL) AND DebtorLetters.Letter8 = TRUE)"
                    strSQL2 = strSQL2 & " OR ((DebtorLetters.ToPrintDateLetter9 = '' OR DebtorLetters.ToPrintDateLetter9 IS NULL) AND DebtorLetters.Letter9 = TRUE)"
                    strSQL2 = strSQL2 & " OR ((DebtorLetters.ToPrintDateLetter10 = '' OR DebtorLetters.ToPrintDateLetter10 IS NULL) AND DebtorLetters.Letter10 = TRUE)"
                    strSQL2 = strSQL2 & " OR ((DebtorLetters.ToPrintDateLetter11 = '' OR DebtorLetters.ToPrintDateLetter11 IS NULL) AND DebtorLetters.Letter11 = TRUE)"
                    strSQL2 = strSQL2 & " OR ((DebtorLetters.ToPrintDateLetter12 = '' OR DebtorLetters.ToPrintDateLetter12 IS NULL) AND DebtorLetters.Letter12 = TRUE))"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.LetterReviewDate = '' OR DebtorLetters.LetterReviewDate IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate1 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate1 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate2 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate2 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate3 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate3 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate4 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate4 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate5 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate5 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate6 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate6 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate7 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate7 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate8 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate8 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate9 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate9 IS NULL)"
                    strSQL2 = strSQL2 & " AND (Judgment.ReviewDate10 = ''"
                    strSQL2 = strSQL2 & " OR Judgment.ReviewDate10 IS NULL)"
                    strSQL2 = strSQL2 & " AND (DebtorLetters.NeedDelete = FALSE OR DebtorLetters.NeedDelete IS NULL)"
                    If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
                    strSQL2 = strSQL2 & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL2 = strSQL2 & " ORDER BY Judgment.JD_Agreement_Name;"

            End Select

            ' This is cleared before every read except list 15's second query, which adds to the
            ' first. A list skipped with shoError = 1 then shows no rows left over from the previous
            ' list's query.
            If m_shoNoClearSelect = 0 Then m_recSelect1.Clear()
            ' A skipped list never calls ReadData, so the table stays as it was cleared above and
            ' the label shows 0 Due.
            If shoError = 0 Then
                m_strSQL = strSQL2
                m_strErrorLine = New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' "1" makes ReadData return its results through m_recSelect1, which is the table
                ' the row loop below reads.
                m_strWhichRead = "1"
                ReadData()
            End If
            ' Reset here so that the next list clears its table as usual. Only case 15 sets the
            ' flag.
            m_shoNoClearSelect = 0

            ' Labels are rewritten after every read, so an empty result shows the current count.
            If m_recSelect1.Rows.Count > 0 Then
                ' Each row becomes one item in the list box for the current list number.
                For lngCount = 0 To m_recSelect1.Rows.Count - 1
                    'WhoAssigned:
                    strWhoAssigned2 = ""
                    ' Debtor queries do not select a WhoAssigned column, so looking it up throws,
                    ' and the catch leaves the value empty for those lists.
                    Try
                        strWhoAssigned2 = Trim(m_recSelect1.Rows(lngCount).Item("WhoAssigned").ToString)
                    Catch ex As Exception

                    End Try

                    strAccountType = ""
                    ' Only list 15 selects AccountSubStatus, and reading it for any other list
                    ' would throw.
                    If lngCount2 = 15 Then
                        'Account Status:
                        strAccountType = Trim(m_recSelect1.Rows(lngCount).Item("AccountSubStatus").ToString)
                    End If

                    ' The two column pairs match the two query shapes: name and account number for
                    ' judgment rows, mailing name and IDNumber for debtor rows.
                    If shoIsDebtor = 0 Then
                        strName = Trim(m_recSelect1.Rows(lngCount).Item("JD_Agreement_Name").ToString)
                        strAccount = Trim(m_recSelect1.Rows(lngCount).Item("AccountNumber").ToString)
                    End If
                    If shoIsDebtor = 1 Then
                        strName = Trim(m_recSelect1.Rows(lngCount).Item("D_MAILNAME").ToString)
                        strAccount = Trim(m_recSelect1.Rows(lngCount).Item("IDNumber").ToString)
                    End If

                    If strName = "" Then strName = "No Name"
                    ' Forces the name to exactly 24 characters. Example: "SMITH JOHN", which is 10
                    ' characters, becomes "SMITH JOHN" followed by 14 spaces, and a 30-character
                    ' name loses its last 6 characters.
                    strName = strName & Space(40)
                    strName = Strings.Left(strName, 24)
                    ' The assignee starts at column 26 and the text is cut to 40 columns, leaving
                    ' at most 15 characters for the WhoAssigned value. Example: "JDOE" fills
                    ' columns 26 to 29, and spaces follow up to column 40.
                    strStringToAdd = strName & Space(1) & strWhoAssigned2 & Space(50)
                    strStringToAdd = Strings.Left(strStringToAdd, 40)

                    If lngCount2 = 15 Then
                        'Account Status:
                        strStringToAdd = strStringToAdd & strAccountType & Space(50)
                        ' The sub status fills columns 41 to 58. Example: the 40-column text, plus
                        ' "Solicitation" and padding, is cut back to 58 columns, which leaves 18
                        ' characters for the status.
                        strStringToAdd = Strings.Left(strStringToAdd, 58)
                    End If

                    ' For judgment rows the account key follows directly after "#".
                    If shoIsDebtor = 0 Then strStringToAdd = strStringToAdd & "#" & strAccount
                    ' For debtor rows, 200 spaces come before the "#" and IDNumber, which pushes
                    ' the key well past the visible text.
                    If shoIsDebtor = 1 Then strStringToAdd = strStringToAdd & Space(200) & "#" & strAccount

                    strStringToAdd = strStringToAdd & Space(50)
                    ' "####" introduces the online ID and "#####" introduces the database index.
                    ' Each item therefore carries enough to find its record again without any
                    ' other lookup.
                    strStringToAdd = strStringToAdd & "####" & p_strOnlineID(p_shoDataBase)
                    strStringToAdd = strStringToAdd & "#####" & Trim(CStr(p_shoDataBase))

                    ' Sends the item to the list box for its number. Branches 14 and 16 are never
                    ' reached because the loop skips those numbers.
                    Select Case lngCount2
                        Case 1
                            lstSearch_01.Items.Add(strStringToAdd)
                        Case 2
                            lstSearch_02.Items.Add(strStringToAdd)
                        Case 3
                            lstSearch_03.Items.Add(strStringToAdd)
                        Case 4
                            lstSearch_04.Items.Add(strStringToAdd)
                        Case 5
                            lstSearch_05.Items.Add(strStringToAdd)
                        Case 6
                            lstSearch_06.Items.Add(strStringToAdd)
                        Case 7
                            lstSearch_07.Items.Add(strStringToAdd)
                        Case 8
                            lstSearch_08.Items.Add(strStringToAdd)
                        Case 9
                            lstSearch_09.Items.Add(strStringToAdd)
                        Case 10
                            lstSearch_10.Items.Add(strStringToAdd)
                        Case 11
                            lstSearch_11.Items.Add(strStringToAdd)
                        Case 12
                            ' The case 12 query runs whatever the checkboxes say, but its rows are
                            ' kept only when Solicitations is ticked.
                            If chkSeeSolicitations.Checked = True Then lstSearch_12.Items.Add(strStringToAdd)
                        Case 13
                            lstSearch_13.Items.Add(strStringToAdd)
                        Case 14
                            lstSearch_14.Items.Add(strStringToAdd)
                        Case 15
                            lstSearch_15.Items.Add(strStringToAdd)
                        Case 16
                            lstSearch_16.Items.Add(strStringToAdd)
                        Case 17
                            ' Rows from list 17 share the solicitation list box, and the same
                            ' Solicitations check applies to them.
                            If chkSeeSolicitations.Checked = True Then lstSearch_12.Items.Add(strStringToAdd)
                    End Select

                Next
            End If
                ' Pass 17 updates label 12 again, so that label counts the rows from both case 12
                ' and case 17. It is updated once more after the final solicitation read.
                Select Case lngCount2
                    Case 1
                        lblNumberDue01.Text = Trim(CStr(lstSearch_01.Items.Count)) & " Due"
                    Case 2
                        lblNumberDue02.Text = Trim(CStr(lstSearch_02.Items.Count)) & " Due"
                    Case 3
                        lblNumberDue03.Text = Trim(CStr(lstSearch_03.Items.Count)) & " Due"
                    Case 4
                        lblNumberDue04.Text = Trim(CStr(lstSearch_04.Items.Count)) & " Due"
                    Case 5
                        lblNumberDue05.Text = Trim(CStr(lstSearch_05.Items.Count)) & " Due"
                    Case 6
                        lblNumberDue06.Text = Trim(CStr(lstSearch_06.Items.Count)) & " Due"
                    Case 7
                        lblNumberDue07.Text = Trim(CStr(lstSearch_07.Items.Count)) & " Due"
                    Case 8
                        lblNumberDue08.Text = Trim(CStr(lstSearch_08.Items.Count)) & " Due"
                    Case 9
                        lblNumberDue09.Text = Trim(CStr(lstSearch_09.Items.Count)) & " Due"
                    Case 10
                        lblNumberDue10.Text = Trim(CStr(lstSearch_10.Items.Count)) & " Due"
                    Case 11
                        lblNumberDue11.Text = Trim(CStr(lstSearch_11.Items.Count)) & " Due"
                    Case 12
                        lblNumberDue12.Text = Trim(CStr(lstSearch_12.Items.Count)) & " Due"
                    Case 13
                        lblNumberDue13.Text = Trim(CStr(lstSearch_13.Items.Count)) & " Due"
                    Case 14
                        lblNumberDue14.Text = Trim(CStr(lstSearch_14.Items.Count)) & " Due"
                    Case 15
                        lblNumberDue15.Text = Trim(CStr(lstSearch_15.Items.Count)) & " Due"
                    Case 16
                        lblNumberDue16.Text = Trim(CStr(lstSearch_16.Items.Count)) & " Due"
                    Case 17
                        lblNumberDue12.Text = Trim(CStr(lstSearch_12.Items.Count)) & " Due"
                End Select
            lngCount2 = lngCount2 + 1

        Loop

        'Progress Bar:
        ProgressBar1.PerformStep()
        ProgressBar1.Refresh()
        If ProgressBar1.Value = ProgressBar1.Maximum Then ProgressBar1.Value = 0
        Application.DoEvents()


        'Read Judgment/Payment Index Table, set to list#16:
        strSQL2 = "SELECT Judgment.AccountNumber, Judgment.JD_Agreement_Name FROM Judgment"
        strSQL2 = strSQL2 & " INNER JOIN Payment1 ON (Judgment.OnlineID = Payment1.OnlineID) AND (Judgment.AccountNumber = Payment1.AccountNumber)"
        strSQL2 = strSQL2 & " WHERE (Payment1.PaidPreAssignment > 0 AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "')"
        ' Removes accounts that have any Payment1 row with 'P' in LastAccountType2 through
        ' LastAccountType5.
        strSQL2 = strSQL2 & " AND Judgment.AccountNumber NOT IN"
        strSQL2 = strSQL2 & " (SELECT DISTINCT Payment1.AccountNumber FROM Payment1"
        strSQL2 = strSQL2 & " WHERE (Payment1.LastAccountType2 = 'P' OR Payment1.LastAccountType3 = 'P' OR Payment1.LastAccountType4 = 'P' OR Payment1.LastAccountType5 = 'P')"
        strSQL2 = strSQL2 & " AND Payment1.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "')"

        ' Also removes accounts that have a live Payment2 row with AccountType 'P'. An account is
        ' listed only when neither payment table marks it 'P'.
        strSQL2 = strSQL2 & " AND Judgment.AccountNumber NOT IN"
        strSQL2 = strSQL2 & " (SELECT DISTINCT Payment2.AccountNumber FROM Payment2"
        strSQL2 = strSQL2 & " WHERE Payment2.AccountType = 'P' AND Payment2.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL2 = strSQL2 & " AND (Payment2.NeedDelete = FALSE OR Payment2.NeedDelete IS NULL));"

        m_strSQL = strSQL2
        m_strErrorLine = New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For lngCount = 0 To m_recSelect1.Rows.Count - 1

                strAccount = Trim(m_recSelect1.Rows(lngCount).Item("AccountNumber").ToString)
                strName = Trim(m_recSelect1.Rows(lngCount).Item("JD_Agreement_Name").ToString)

                ' Uses a layout of its own. The name is padded and cut to 45 columns, then come
                ' "#" and the account number, then 150 spaces before the online ID and database
                ' markers.
                strStringToAdd = strName & Space(50)
                strStringToAdd = Strings.Left(strStringToAdd, 45)
                strStringToAdd = strStringToAdd & "#" & strAccount
                strStringToAdd = strStringToAdd & Space(150)
                strStringToAdd = strStringToAdd & "####" & p_strOnlineID(p_shoDataBase)
                strStringToAdd = strStringToAdd & "#####" & Trim(CStr(p_shoDataBase))

                lstSearch_16.Items.Add(strStringToAdd)
            Next
        End If
        ' Set only here because the loop never reaches 16. The count covers just the rows added by
        ' this query.
        lblNumberDue16.Text = Trim(CStr(lstSearch_16.Items.Count)) & " Due"

        'List #14: Accounts that have been deleted
        strSQL2 = "SELECT Judgment.JD_Agreement_Name, Judgment.AccountNumber"
        strSQL2 = strSQL2 & " FROM Judgment LEFT OUTER JOIN DebtorIndex ON"
        strSQL2 = strSQL2 & " (Judgment.OnlineID = DebtorIndex.OnlineID)"
        strSQL2 = strSQL2 & " AND (Judgment.AccountNumber = DebtorIndex.AccountNumber)"
        strSQL2 = strSQL2 & " WHERE DebtorIndex.AccountNumber IS NULL"
        strSQL2 = strSQL2 & " AND Judgment.Purged = FALSE"
        strSQL2 = strSQL2 & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
        ' Unlike list 16, this list follows the assignee scope and the type checkboxes.
        If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
        strSQL2 = strSQL2 & " AND ("
        If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & "Judgment.Solicitation = True"
        If chkSeeJudgments.Checked = True Then
            If chkSeeSolicitations.Checked = True Then strSQL2 = strSQL2 & " OR "
            strSQL2 = strSQL2 & "Judgment.Judgment = True"
        End If
        If chkSeeCollections.Checked = True Then
            If chkSeeSolicitations.Checked = True Or chkSeeJudgments.Checked = True Then strSQL2 = strSQL2 & " OR "
            strSQL2 = strSQL2 & "Judgment.Collection = True"
        End If
        ' When no type is ticked, the parentheses would otherwise be empty. Example: with all
        ' three unticked, the clause becomes " AND (1 = 0)", which matches no rows, so the list
        ' comes back empty.
        If chkSeeSolicitations.Checked = False And chkSeeJudgments.Checked = False And chkSeeCollections.Checked = False Then strSQL2 = strSQL2 & "1 = 0"
        strSQL2 = strSQL2 & ")"
        strSQL2 = strSQL2 & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strSQL = strSQL2
        m_strErrorLine = New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngCount = 0 To m_recSelect1.Rows.Count - 1

                strAccount = Trim(m_recSelect1.Rows(lngCount).Item("AccountNumber").ToString)
                strName = Trim(m_recSelect1.Rows(lngCount).Item("JD_Agreement_Name").ToString)

                ' The name is not cut here. It gets 35 spaces, then "#" and the account number, so
                ' the column where the key starts changes with the length of the name.
                strStringToAdd = strName & Space(35) & "#" & strAccount
                strStringToAdd = strStringToAdd & Space(50)
                strStringToAdd = strStringToAdd & "####" & p_strOnlineID(p_shoDataBase)
                strStringToAdd = strStringToAdd & "#####" & Trim(CStr(p_shoDataBase))

                lstSearch_14.Items.Add(strStringToAdd)
            Next
        End If

        ' Counts only the rows from this query, since the loop never writes to list 14.
        lblNumberDue14.Text = Trim(CStr(lstSearch_14.Items.Count)) & " Due"

        'List 12:
        'Progress Bar:
        ProgressBar1.PerformStep()
        ProgressBar1.Refresh()
        If ProgressBar1.Value = ProgressBar1.Maximum Then ProgressBar1.Value = 0
        Application.DoEvents()

        ' The last source for list 12: solicitation accounts whose Remarks do not contain "Printed
        ' for". These rows are appended after those from cases 12 and 17.
        strSQL2 = "SELECT Judgment.JD_Agreement_Name, Judgment.AccountNumber, Judgment.WhoAssigned"
        strSQL2 = strSQL2 & " FROM Judgment WHERE Judgment.Solicitation = True"
        ' NULL Remarks are allowed explicitly, because NOT LIKE applied to NULL gives unknown and
        ' would otherwise drop those accounts.
        strSQL2 = strSQL2 & " AND (Judgment.Remarks NOT LIKE '%Printed for%'"
        strSQL2 = strSQL2 & " OR Judgment.Remarks IS NULL)"

        If p_shoReviewMarkSpot = 1 Then p_shoReviewMarkSpot = 1
        ' This query applies the assignee scope only. Its rows are added even when Solicitations
        ' is unticked, unlike the case 12 and case 17 rows.
        If shoDemoLimit = 1 Then strSQL2 = strSQL2 & " AND Judgment.WhoAssigned = '" & strWhoAssigned & "'"
        strSQL2 = strSQL2 & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strSQL = strSQL2
        m_strErrorLine = New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngCount = 0 To m_recSelect1.Rows.Count - 1

                'Progress Bar:
                ProgressBar1.PerformStep()
                ProgressBar1.Refresh()
                If ProgressBar1.Value = ProgressBar1.Maximum Then ProgressBar1.Value = 0
                Application.DoEvents()

                strName = Trim(m_recSelect1.Rows(lngCount).Item("JD_Agreement_Name").ToString)
                strAccount = Trim(m_recSelect1.Rows(lngCount).Item("AccountNumber").ToString)

                strWhoAssigned2 = Trim(m_recSelect1.Rows(lngCount).Item("WhoAssigned").ToString)

                ' Looks for any live DebtorLetters row on the account. The account number has its
                ' quotes doubled because it comes from data and goes into a literal.
                strSQL2 = "SELECT AutoNumber FROM DebtorLetters"
                strSQL2 = strSQL2 & " WHERE AccountNumber = '" & Replace(strAccount, "'", "''") & "'"
                strSQL2 = strSQL2 & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL2 = strSQL2 & " AND (DebtorLetters.NeedDelete = FALSE OR DebtorLetters.NeedDelete IS NULL);"

                m_strSQL = strSQL2
                m_strErrorLine = New System.Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' "Index" makes ReadData return its results through m_recSelectIndex, so
                ' m_recSelect1 and the outer loop over it are left untouched.
                m_strWhichRead = "Index"
                ReadData()


                ' Only accounts with no live letters row at all are added. An account that already
                ' has one is covered by the case 12 or case 17 rules.
                If m_recSelectIndex.Rows.Count = 0 Then

                    ' Uses the same 24-column name and 40-column assignee layout as the loop, so
                    ' these items line up with the other list 12 rows.
                    If strName = "" Then strName = "No Name"
                    strName = strName & Space(40)
                    strName = Strings.Left(strName, 24)
                    strStringToAdd = strName & Space(1) & strWhoAssigned2 & Space(50)
                    strStringToAdd = Strings.Left(strStringToAdd, 40)
                    strStringToAdd = strStringToAdd & "#" & strAccount

                    strStringToAdd = strStringToAdd & Space(50)
                    strStringToAdd = strStringToAdd & "####" & p_strOnlineID(p_shoDataBase)
                    strStringToAdd = strStringToAdd & "#####" & Trim(CStr(p_shoDataBase))

                    lstSearch_12.Items.Add(strStringToAdd)
                End If

            Next
        End If
        ' This final count covers all three sources that feed list 12.
        lblNumberDue12.Text = Trim(CStr(lstSearch_12.Items.Count)) & " Due"

        ' The panel is hidden and the cursor restored only after every list and label has been
        ' filled.
        Panel2.Visible = False
        Cursor.Current = Cursors.Default

        ' These two boxes are enabled only for a database whose maintenance-select flag is 1.
        ' Otherwise this method leaves their Enabled state as it found it.
        If p_shoMaintenanceSelect(p_shoDataBase) = 1 Then
            chkSeeIndy.Enabled = True
            chkAdmin.Enabled = True
        End If

        'Show Buttons:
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


    End Sub


End Class
