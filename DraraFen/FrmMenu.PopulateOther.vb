' Fills the main form's account list and search list from up to five database slots, and handles
' several menu buttons. Populate_Other and Search both loop over slots 1 to 5 and skip any slot
' whose online ID is empty. For each other slot they build an SQL string and set m_shoUseDatabase,
' m_strSQL and m_strWhichRead, then call ReadData and read the matching result table
' (m_recSelectMain, m_recSelectA or m_recSelect3), so those fields must be set before every call.
' Each list line is a fixed-width display part followed by padding and a hash-delimited tail that
' holds the account number, online ID and slot number. The Maintenance, Phone Dialer and Updates
' buttons close connections, show another form and close this one, the import/export list passes
' its choice through m_strWhichScreen to PopMelvaNex, and DisableButtons and EnableButtons switch
' the same set of controls as a pair.
Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds LstMain from the accounts in the list named by p_strLastList, appending each
    ''' configured slot's rows in slot order, and shows a running account total in lblListCount.
    ''' </summary>
    Private Sub Populate_Other()
        Dim ll_Loop1 As Long, ll_Loop2 As Long, ls_Temp As String

        Dim ls_Line As String, ls_Line2 As String

        Dim ls_LastName As String, ls_FirstName As String, ls_AKA As String, ls_DebtorID As String
        Dim ls_CreditorName As String, ls_AccountNumber As String, ls_WhoAssigned As String, ll_Count2 As Long
        Dim ls_SQL As String, ls_SQL1 As String
        Dim ls_HeaderText As String, ls_Name As String

        Dim li_Spaces As Short, li_Spaces2 As Short
        Dim li_IncludePool As Short

        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        'populate the list of accounts.

        LstMain.Items.Clear()

        li_Spaces = 0
        li_Spaces2 = 0

        If p_dblHeightPer > 1.04 Then
            li_Spaces = 3
            li_Spaces2 = 2
        End If

        li_Spaces = 0
        li_Spaces2 = 0

        ' Header widths match the row padding below: "Debtor Name" (11) plus 21 spaces is 32,
        ' which equals the 30-character name column plus ": ". "Assigned User" plus 4 spaces is
        ' 17, the width of the user column.
        ls_HeaderText = "Debtor Name" & Space(21 - li_Spaces) & "Assigned User" & Space(4 - li_Spaces2) & "Creditor Name" & Space(14 - li_Spaces2) & "Account Number"

        LblHeader.Text = ls_HeaderText

        ' Search reverses these visibility settings, so whichever of the two methods ran last
        ' decides which list is shown.
        LstMain.Visible = True
        lstSearch.Visible = False

        lblLeadHead.Visible = False
        lblLeadTotal.Visible = False
        lstMain1.Visible = False

        ll_Count2 = 0

        ' Slots 1 to 5 index the p_str and p_sho arrays. A slot whose online ID is empty is
        ' skipped, so rows come only from configured slots.
        For ll_Loop2 = 1 To 5
            m_shoUseDatabase = ll_Loop2
            If p_strOnlineID(ll_Loop2) > "" Then
                LabelHeader.Text = p_strLastList & " Accounts"
                ' Judgment, Collection and Solicitation are compared case-insensitively and select
                ' rows by a boolean flag column. Any other list name is treated as an
                ' AccountSubStatus value in the Else branch.
                If UCase(p_strLastList) = UCase("judgment") Or UCase(p_strLastList) = UCase("collection") _
                    Or UCase(p_strLastList) = UCase("solicitation") Then

                    ls_SQL = "SELECT Judgment.accountnumber, Debtors.D_LAST_NAME, Debtors.D_FIRST_NAME, Debtors.AKA, Debtors.IdNumber, Judgment.WhoAssigned,"
                    ls_SQL = ls_SQL & " Judgment.CreditorsIDName"
                    ls_SQL = ls_SQL & " FROM Debtors INNER JOIN (DebtorIndex INNER JOIN Judgment ON (Judgment.OnlineID = DebtorIndex.OnlineID)"
                    ls_SQL = ls_SQL & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber)) ON (Debtors.OnlineID = DebtorIndex.OnlineID)"
                    ls_SQL = ls_SQL & " AND (Debtors.IdNumber = DebtorIndex.IdNumber)"
                    If UCase(p_strLastList) = UCase("judgment") Then
                        ls_SQL = ls_SQL & " WHERE Judgment.Judgment = true"
                    End If
                    If UCase(p_strLastList) = UCase("collection") Then
                        ls_SQL = ls_SQL & " WHERE Judgment.Collection = true"
                    End If
                    If UCase(p_strLastList) = UCase("solicitation") Then
                        ls_SQL = ls_SQL & " WHERE Judgment.Solicitation = true"
                    End If
                    ' This branch is only reached for one of the three names, so exactly one WHERE
                    ' was added above and these conditions can start with AND. Closed, purged and
                    ' satisfied sub-statuses are excluded, while a null sub-status is kept.
                    ls_SQL = ls_SQL & " AND ((AccountSubStatus <> 'Closed-J'"
                    ls_SQL = ls_SQL & " AND AccountSubStatus <> 'Purged-J'"
                    ls_SQL = ls_SQL & " AND AccountSubStatus <> 'Satisfied-J'"
                    ls_SQL = ls_SQL & " AND AccountSubStatus <> 'Closed-C'"
                    ls_SQL = ls_SQL & " AND AccountSubStatus <> 'Purged-C'"
                    ls_SQL = ls_SQL & " AND AccountSubStatus <> 'Satisfied-C'"
                    ls_SQL = ls_SQL & " AND AccountSubStatus <> 'Purged-S') OR AccountSubStatus IS NULL)"
                    ls_SQL = ls_SQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    ls_SQL = ls_SQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    ' ls_SQL1 is a count query over Judgment alone, and p_strLastList is spliced
                    ' in as the flag column name, which happens only here, where it is one of the
                    ' three names. It has no Debtors join and no NeedDelete filters, so its count
                    ' can differ from the number of lines in LstMain.
                    ls_SQL1 = "SELECT AccountNumber FROM Judgment WHERE " & p_strLastList & " = true AND (AccountSubStatus NOT IN ('Closed-J', 'Purged-J', 'Satisfied-J', 'Closed-C', 'Purged-C', 'Satisfied-C', 'Purged-S') OR AccountSubStatus IS NULL)"

                Else
                    ls_SQL = "SELECT Judgment.accountnumber, Debtors.D_LAST_NAME, Debtors.D_FIRST_NAME, Debtors.AKA, Debtors.IdNumber, Judgment.WhoAssigned,"
                    ls_SQL = ls_SQL & " Judgment.CreditorsIDName"
                    ls_SQL = ls_SQL & " FROM Debtors INNER JOIN (DebtorIndex INNER JOIN Judgment ON (Judgment.OnlineID = DebtorIndex.OnlineID)"
                    ls_SQL = ls_SQL & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber)) ON (Debtors.OnlineID = DebtorIndex.OnlineID)"
                    ls_SQL = ls_SQL & " AND (Debtors.IdNumber = DebtorIndex.IdNumber)"
                    ' Apostrophes are doubled so that a sub-status containing one stays inside the
                    ' SQL string literal.
                    ls_SQL = ls_SQL & " WHERE Judgment.AccountSubStatus = '" & Replace(p_strLastList, "'", "''") & "'"
                    ls_SQL = ls_SQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    ls_SQL = ls_SQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    ls_SQL1 = "SELECT AccountNumber FROM Judgment WHERE AccountSubStatus = '" & Replace(p_strLastList, "'", "''") & "'"
                End If

                ' When the user has no see-all right for this slot, both queries are limited to
                ' accounts assigned to that slot's user ID.
                If p_shoMenuSeeAll(ll_Loop2) = 0 Then
                    ls_SQL = ls_SQL & " AND judgment.WhoAssigned = '" & Replace(p_strUserID(ll_Loop2), "'", "''") & "'"
                    ls_SQL1 = ls_SQL1 & " AND WhoAssigned = '" & Replace(p_strUserID(ll_Loop2), "'", "''") & "'"
                End If

                If li_IncludePool = 1 Then
                    ls_SQL = ls_SQL & " AND (judgment.DebtPool = '" & Replace(p_strDebtPool(ll_Loop2, 1), "'", "''") & "'"
                    ls_SQL1 = ls_SQL1 & " AND (judgment.DebtPool = '" & Replace(p_strDebtPool(ll_Loop2, 1), "'", "''") & "'"
                    If p_shoDebtPool(ll_Loop2) > 1 Then
                        For ll_Loop1 = 2 To p_shoDebtPool(ll_Loop2)
                            ls_SQL = ls_SQL & " OR judgment.DebtPool = '" & Replace(p_strDebtPool(ll_Loop2, ll_Loop1), "'", "''") & "'"
                            ls_SQL1 = ls_SQL1 & " OR judgment.DebtPool = '" & Replace(p_strDebtPool(ll_Loop2, ll_Loop1), "'", "''") & "'"
                        Next ll_Loop1
                    End If
                    ls_SQL = ls_SQL & ")"
                End If
                If li_IncludePool = 1 Then
                    ls_SQL1 = ls_SQL1 & ")"
                End If
                ls_SQL = ls_SQL & " AND judgment.OnlineID = '" & Replace(p_strOnlineID(ll_Loop2), "'", "''") & "'"
                ' ORDER BY sorts only within this slot's query, so LstMain is grouped by slot from
                ' 1 to 5 and sorted by last and first name within each group.
                ls_SQL = ls_SQL & " ORDER BY Debtors.D_LAST_NAME, Debtors.D_FIRST_NAME;"
                ls_SQL1 = ls_SQL1 & " AND OnlineID = '" & Replace(p_strOnlineID(ll_Loop2), "'", "''") & "';"

                ' ReadData takes its input from these fields rather than from parameters. After
                ' the "main" read, the code reads its rows from m_recSelectMain.
                m_shoUseDatabase = ll_Loop2
                m_strSQL = ls_SQL

                ' Records the line number of this statement from a stack frame with file
                ' information. The value is 0 when no debug symbols are available.
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "main"
                ReadData()

                If m_recSelectMain.Rows.Count > 0 Then
                    For ll_Loop1 = 0 To m_recSelectMain.Rows.Count - 1

                        ' Fields are read with ToString, so a database null becomes an empty
                        ' string instead of raising an error.
                        ls_LastName = Trim(m_recSelectMain.Rows(ll_Loop1)("D_LAST_NAME").ToString)
                        ls_FirstName = Trim(m_recSelectMain.Rows(ll_Loop1)("D_FIRST_NAME").ToString)

                        ls_Name = ls_LastName
                        ' The name shows as "Last, First", or as the last name alone when the
                        ' first name is empty.
                        If ls_FirstName > "" Then ls_Name = ls_Name & ", " & ls_FirstName

                        ls_AKA = Trim(m_recSelectMain.Rows(ll_Loop1)("AKA").ToString)

                        ls_DebtorID = Trim(m_recSelectMain.Rows(ll_Loop1)("IdNumber").ToString)

                        ls_AccountNumber = Trim(m_recSelectMain.Rows(ll_Loop1)("AccountNumber").ToString)
                        ' Padding and then Left gives a fixed width: "A123" plus 35 spaces cut to
                        ' 30 is "A123" followed by 26 spaces. Values longer than 30 are truncated.
                        ls_AccountNumber = ls_AccountNumber & Space(35)
                        ls_AccountNumber = Microsoft.VisualBasic.Left(ls_AccountNumber, 30)

                        ls_CreditorName = Trim(m_recSelectMain.Rows(ll_Loop1)("CreditorsIDName").ToString)
                        ' An empty creditor shows as "UnAssigned Creditor" and is then padded or
                        ' cut to 25 characters like any other name.
                        If ls_CreditorName = ("") Then ls_CreditorName = "UnAssigned Creditor"

                        ls_WhoAssigned = Trim(m_recSelectMain.Rows(ll_Loop1)("WhoAssigned").ToString)
                        ls_CreditorName = ls_CreditorName & Space(26)
                        ls_CreditorName = Microsoft.VisualBasic.Left(ls_CreditorName, 25)

                        ls_Line = ls_Name & Space(31)
                        ' The name column is 30 characters wide, so longer names are cut and the
                        ' next column always starts at the same position.
                        ls_Line = Microsoft.VisualBasic.Left(ls_Line, 30)

                        ls_Line2 = ls_AKA & Space(31)
                        ls_Line2 = Microsoft.VisualBasic.Left(ls_Line2, 30)

                        ' The assigned-user column is 17 wide including ": ", so "jdoe" becomes ":
                        ' jdoe" plus 11 spaces. User IDs longer than 15 characters are cut.
                        ls_Temp = ": " & ls_WhoAssigned & Space(20)
                        ls_Temp = Microsoft.VisualBasic.Left(ls_Temp, 17)

                        ' After the visible columns, 120 spaces push out a data tail: "#" plus the
                        ' padded account number, more padding, "####" plus the online ID, then
                        ' "#####" plus the slot number. A reader of a selected line can split on
                        ' these markers to find the account and its database.
                        ls_Temp = ls_Temp & ": " & ls_CreditorName & ": " & ls_AccountNumber & " : " & p_strOnlineName(ll_Loop2) & Space(120) & "#" & ls_AccountNumber
                        ls_Temp = ls_Temp & Space(120) & "####" & p_strOnlineID(ll_Loop2)
                        ls_Temp = ls_Temp & "#####" & Trim(ll_Loop2)

                        LstMain.Items.Add(ls_Line & ls_Temp)
                        ' A debtor with an AKA gets a second line with the AKA in the name column
                        ' and the same tail, so both lines lead to the same account.
                        If Trim(ls_Line2) > "" Then
                            LstMain.Items.Add(ls_Line2 & ls_Temp)
                        End If

                    Next ll_Loop1
                End If

                ' The second read, in mode "A", runs the count query against the same slot, and
                ' its row count is added to the total across slots.
                m_shoUseDatabase = ll_Loop2
                m_strSQL = ls_SQL1

                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "A"
                ReadData()

                lblListCountLabel.Text = "Total Accounts in List:"
                ll_Count2 = ll_Count2 + m_recSelectA.Rows.Count
                ' The label is updated after each slot, so it ends with the sum over all
                ' configured slots. The Long is converted to text implicitly.
                lblListCount.Text = ll_Count2
            End If
            ' The slot is reset to 0 after every iteration, including skipped slots, so no slot
            ' stays selected once the loop ends.
            m_shoUseDatabase = 0
        Next ll_Loop2

        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Searches debtors in every configured slot for the text in txtSearch and fills lstSearch with
    ''' the matching accounts, showing the sub-status where Populate_Other shows the assigned user.
    ''' </summary>
    Private Sub Search()
        Dim ls_Response As String, ls_OldChar As String, ls_Temp As String, ls_Sound As String, ls_SQLLast As String
        Dim ll_Loop As Long, ll_Loop2 As Long, ls_NewSearch As String, ls_SQLFirst As String
        Dim ls_SearchValueSingle As String, ls_SearchValue As String, ls_Char As String
        Dim ls_AccountNumber As String, ls_AccountNumber1 As String, ls_CreditorName As String
        Dim ls_LastName As String, ls_FirstName As String, ls_AKA As String
        Dim ls_Date1 As String

        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        ls_Response = ""
        ls_OldChar = ""

        ' Builds a Soundex-style code from the upper-cased text. The first character is kept and
        ' later letters map to the digits 1 to 6. Other characters (vowels, H, W, Y, digits) add
        ' nothing, and a character equal to the one just before it is skipped. For example,
        ' "SMITH" gives S, then 5 for M and 3 for T, which is "S53".
        ls_Response = UCase(Trim(txtSearch.Text))
        ls_Temp = Microsoft.VisualBasic.Left(ls_Response, 1)
        For ll_Loop = 2 To Len(ls_Response)
            ls_Sound = Mid(ls_Response, ll_Loop, 1)
            If ls_Sound <> ls_OldChar Then
                If ls_Sound = "B" Or ls_Sound = "P" Or ls_Sound = "F" Or ls_Sound = "V" Then ls_Temp = ls_Temp & "1"
                If ls_Sound = "C" Or ls_Sound = "S" Or ls_Sound = "G" Or ls_Sound = "J" Then ls_Temp = ls_Temp & "2"
                If ls_Sound = "K" Or ls_Sound = "Q" Or ls_Sound = "X" Or ls_Sound = "Z" Then ls_Temp = ls_Temp & "2"
                If ls_Sound = "D" Or ls_Sound = "T" Then ls_Temp = ls_Temp & "3"
                If ls_Sound = "L" Then ls_Temp = ls_Temp & "4"
                If ls_Sound = "M" Or ls_Sound = "N" Then ls_Temp = ls_Temp & "5"
                If ls_Sound = "R" Then ls_Temp = ls_Temp & "6"

            End If
            ls_OldChar = ls_Sound
        Next ll_Loop

        ls_SearchValueSingle = Trim(txtSearch.Text)
        ls_SearchValue = ls_SearchValueSingle
        ' Apostrophes are doubled so that the value stays inside the LIKE literals: O'Neil becomes
        ' O''Neil.
        If InStr(ls_SearchValue, "'") > 0 Then
            ls_NewSearch = ""
            For ll_Loop = 1 To Len(ls_SearchValue)
                ls_Char = Mid(ls_SearchValue, ll_Loop, 1)
                If ls_Char = "'" Then ls_NewSearch = ls_NewSearch & "'"
                ls_NewSearch = ls_NewSearch & ls_Char
            Next ll_Loop
            ls_SearchValue = ls_NewSearch
        End If

        ' Padding with zeros and cutting to 4 characters always yields four characters: "S53"
        ' becomes "S530", "L" becomes "L000", and empty text gives "0000".
        ls_Temp = ls_Temp & "0000"

        ls_Temp = Microsoft.VisualBasic.Left(ls_Temp, 4)
        ' The same code is compared against both the last-name and first-name code columns. The
        ' quoting covers a first character that is an apostrophe.
        ls_SQLLast = Replace(ls_Temp, "'", "''")
        ls_SQLFirst = Replace(ls_Temp, "'", "''")

        lstSearch.Items.Clear()

        ' "Status" (6) plus 12 spaces is 18, the width the status column is padded to for each
        ' row.
        LblHeader.Text = "Debtor Name" & Space(21) & "Status" & Space(12) & "Creditor Name" & Space(14) & "Account Number"

        lstSearch.Visible = True
        LstMain.Visible = False
        lstMain1.Visible = False

        LabelHeader.Text = "Search for:   " & Trim(txtSearch.Text)
        For ll_Loop2 = 1 To 5

            m_shoUseDatabase = ll_Loop2

            If p_strOnlineID(ll_Loop2) > "" Then

                ls_Char = "SELECT Debtors.D_last_NAME, Debtors.D_FIRST_NAME, Debtors.AKA,"
                ls_Char = ls_Char & " judgment.AccountNumber, judgment.creditorsidname, AccountSubStatus"
                ls_Char = ls_Char & " FROM (Debtors INNER JOIN DebtorIndex ON"
                ls_Char = ls_Char & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
                ls_Char = ls_Char & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
                ls_Char = ls_Char & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
                ls_Char = ls_Char & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
                ls_Char = ls_Char & " Judgment.OnlineID)"
                ' AKA is always matched as a substring. The checked options add last-name and
                ' first-name substring matches and exact code matches, all joined with OR inside
                ' one group. Empty search text gives '%%', which matches every non-null AKA.
                ls_Char = ls_Char & " WHERE (Debtors.AKA LIKE '%" & ls_SearchValue & "%'"
                If optLastName.Checked = True Then
                    ls_Char = ls_Char & " OR Debtors.D_last_Name LIKE '%" & ls_SearchValue & "%'"
                    ls_Char = ls_Char & " OR Debtors.SoundExLast = '" & ls_SQLLast & "'"
                End If
                If optFirstName.Checked = True Then
                    ls_Char = ls_Char & " OR Debtors.D_First_Name LIKE '%" & ls_SearchValue & "%'"
                    ls_Char = ls_Char & " OR Debtors.SoundExFirst = '" & ls_SQLFirst & "'"
                End If
                ls_Char = ls_Char & ")"
                ls_Char = ls_Char & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                ls_Char = ls_Char & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                ' When neither option is checked, no active filter is added and both active and
                ' inactive debtors are returned.
                If optActive.Checked = True Then
                    ls_Char = ls_Char & " AND Debtors.Active_Debtor = TRUE"
                End If
                If optInactive.Checked = True Then
                    ls_Char = ls_Char & " AND (Debtors.Active_Debtor = FALSE OR Debtors.Active_Debtor IS NULL)"
                End If

                ' Solicitation accounts are left out unless the box is checked. A null flag counts
                ' as not a solicitation.
                If ChkIncludeSolicitations.Checked = False Then
                    ls_Char = ls_Char & " AND (Judgment.Solicitation = FALSE OR Judgment.Solicitation IS NULL)"
                End If
                ' This applies the same user restriction as Populate_Other when the user has no
                ' see-all right for the slot.
                If p_shoMenuSeeAll(ll_Loop2) = 0 Then
                    ls_Char = ls_Char & " AND judgment.WhoAssigned = '" & Replace(p_strUserID(ll_Loop2), "'", "''") & "'"
                End If
                ls_Char = ls_Char & " AND Debtors.OnlineID = '" & Replace(p_strOnlineID(ll_Loop2), "'", "''") & "';"

                m_shoUseDatabase = ll_Loop2
                m_strSQL = ls_Char

                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' Mode "3" makes the rows available in m_recSelect3, which the loop below reads.
                m_strWhichRead = "3"
                ReadData()

                If m_recSelect3.Rows.Count > 0 Then

                    For ll_Loop = 0 To m_recSelect3.Rows.Count - 1

                        ls_AccountNumber = Trim(m_recSelect3.Rows(ll_Loop)("AccountNumber").ToString)

                        ls_CreditorName = Trim(m_recSelect3.Rows(ll_Loop)("creditorsidname").ToString)
                        ls_CreditorName = ls_CreditorName & Space(26)
                        ls_CreditorName = Microsoft.VisualBasic.Left(ls_CreditorName, 25)

                        ls_LastName = Trim(m_recSelect3.Rows(ll_Loop)("D_last_NAME").ToString)
                        ls_FirstName = Trim(m_recSelect3.Rows(ll_Loop)("d_first_name").ToString)
                        If ls_FirstName > "" Then ls_LastName = ls_LastName & ", " & ls_FirstName
                        ls_AKA = Trim(m_recSelect3.Rows(ll_Loop)("AKA").ToString)

                        ls_LastName = ls_LastName & Space(31)
                        ls_LastName = Microsoft.VisualBasic.Left(ls_LastName, 30)

                        ls_AKA = ls_AKA & Space(31)
                        ls_AKA = Microsoft.VisualBasic.Left(ls_AKA, 30)

                        ls_Temp = ""
                        ' The status column is ": " plus the sub-status, padded to 18 characters.
                        ' A 10-character sub-status gives 12 characters plus 6 spaces.
                        ls_Date1 = ": " & Trim(m_recSelect3.Rows(ll_Loop)("accountsubstatus").ToString)
                        ls_Temp = ls_Date1 & Space(18 - Len(ls_Date1))

                        If m_recSelect3.Rows.Count = 0 Then ls_Temp = ": No Accounts" & Space(5)

                        ls_AccountNumber1 = ls_AccountNumber & Space(35)
                        ls_AccountNumber1 = Microsoft.VisualBasic.Left(ls_AccountNumber1, 30)

                        ls_Temp = ls_Temp & ": " & ls_CreditorName & ": " & ls_AccountNumber1
                        ' The tail uses the same markers as in Populate_Other, but with 100
                        ' spaces, the unpadded account number, and no padding before "####".
                        ls_Temp = ls_Temp & ": " & p_strOnlineName(ll_Loop2) & Space(100) & "#" & ls_AccountNumber
                        ls_Temp = ls_Temp & "####" & p_strOnlineID(ll_Loop2)
                        ls_Temp = ls_Temp & "#####" & Trim(ll_Loop2)

                        lstSearch.Items.Add(ls_LastName & ls_Temp)
                        If Trim(ls_AKA) > "" Then
                            lstSearch.Items.Add(ls_AKA & ls_Temp)
                        End If
                    Next ll_Loop
                End If
            End If
            m_shoUseDatabase = 0
        Next ll_Loop2

        ' No total is computed for search results.
        lblListCount.Text = "N/A"

        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Closes the data connections and opens the maintenance form. p_shoDontCloseMain is cleared
    ''' just before Show and tested just after, so only code that runs during Show, such as the new
    ''' form's Load handler, can set it and keep this menu open. It is cleared again afterwards so
    ''' the next button starts clean.
    ''' </summary>
    Private Sub CmdMaintenance_Click(sender As Object, e As EventArgs) Handles CmdMaintenance.Click
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        CloseConnections()
        p_shoDontCloseMain = 0
        FrmMaintenance.Show()

        If p_shoDontCloseMain = 0 Then
            ' m_shoWhereToGo is set before Close so that it is already in place when this form's
            ' closing events run.
            m_shoWhereToGo = 1
            Me.Close()
        End If
        p_shoDontCloseMain = 0

        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Determine if the link has been visited.

        Try

            ' The link is marked visited before the start attempt, so it shows as visited even if
            ' opening fails. Any exception from Process.Start is turned into a message box.
            Me.LinkLabel1.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.vendorsite.example/usermanual.html")
        Catch ex As System.Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)

        End Try
    End Sub

    ''' <summary>
    ''' Fills LstImportExport with four actions and a blank separator and brings its panel to the
    ''' front. The choice is handled in LstImportExport_DoubleClick, so these texts must match the
    ''' strings compared there.
    ''' </summary>
    Private Sub CmdImport_Click(sender As Object, e As EventArgs) Handles cmdImport.Click
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        LstImportExport.Items.Clear()
        LstImportExport.Items.Add("Export Accounts to a Spreadsheet")
        LstImportExport.Items.Add("Import New Accounts From a Spreadsheet")
        LstImportExport.Items.Add("")
        LstImportExport.Items.Add("Export Debtors to a Spreadsheet for Paid Searches")
        LstImportExport.Items.Add("Import Paid Search Results From a Spreadsheet")

        PnlWhichOne.BringToFront()
        LstImportExport.BringToFront()

        LstImportExport.Visible = True

        ' The other lists are hidden so that only the import/export choices show.
        lstDebtorMainList.Visible = False
        lstCreditorMainList.Visible = False
        lstUsers.Visible = False

        PnlWhichOne.Visible = True

        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

    End Sub

    Private Sub LstImportExport_DoubleClick(sender As Object, e As EventArgs) Handles LstImportExport.DoubleClick

        ' m_strWhichScreen is cleared first, so a line matching none of the texts reaches
        ' PopMelvaNex with an empty value.
        m_strWhichScreen = ""
        If LstImportExport.SelectedIndex > -1 Then

            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

            p_strFindIDNumber = ""
            p_shoCameFromMain = 1

            Dim ls_ImportExport As String
            ls_ImportExport = LstImportExport.Text

            ' Double-clicking the blank separator returns here without calling PopMelvaNex.
            If ls_ImportExport = "" Then Exit Sub

            If UCase(ls_ImportExport) = UCase("Export Accounts to a Spreadsheet") Then
                m_strWhichScreen = "Export"
            End If

            If UCase(ls_ImportExport) = UCase("Import New Accounts From a Spreadsheet") Then
                m_strWhichScreen = "Import"
            End If


            ' Both paid-search items set the same "PaidSearches" value.
            If UCase(ls_ImportExport) = UCase("Export Debtors to a Spreadsheet for Paid Searches") Then
                m_strWhichScreen = "PaidSearches"
            End If

            If UCase(ls_ImportExport) = UCase("Import Paid Search Results From a Spreadsheet") Then
                m_strWhichScreen = "PaidSearches"
            End If

            PopMelvaNex()
        End If

        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

        PnlWhichOne.Visible = False

    End Sub

    ''' <summary>
    ''' Follows the same close-unless-flagged pattern as the maintenance button, this time for the
    ''' phone dialer form.
    ''' </summary>
    Private Sub CmdPhoneDialer_Click(sender As Object, e As EventArgs) Handles CmdPhoneDialer.Click
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        CloseConnections()
        p_shoDontCloseMain = 0
        FrmPhoneDialer.Show()

        If p_shoDontCloseMain = 0 Then
            m_shoWhereToGo = 1
            Me.Close()
        End If
        p_shoDontCloseMain = 0
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Unlike the maintenance and dialer buttons, this always closes the menu and does not check
    ''' p_shoDontCloseMain.
    ''' </summary>
    Private Sub CmdUpdates_Click(sender As Object, e As EventArgs) Handles cmdUpdates.Click
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        CloseConnections()
        FrmUpdate.Show()

        m_shoWhereToGo = 1
        Me.Close()
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Disables the menu's buttons, the three sub-status boxes, both account lists and
    ''' ChkUseNextCol. EnableButtons turns the same set back on.
    ''' </summary>
    Private Sub DisableButtons()

        CboSubStatusC.Enabled = False
        CboSubStatusJ.Enabled = False
        CboSubStatusS.Enabled = False

        cmdPreferences.Enabled = False
        CmdWIP.Enabled = False
        cmdMain.Enabled = False
        cmdOrphaned.Enabled = False
        CmdSolicitations.Enabled = False
        cmdJudgments.Enabled = False
        cmdCollections.Enabled = False
        CmdExit.Enabled = False
        CmdReLog.Enabled = False
        cmdResetResolution.Enabled = False
        CmdShowDranoRen.Enabled = False
        CmdChecksIssued.Enabled = False
        CmdSaveCheck.Enabled = False
        CmdMarylandData.Enabled = False
        CmdCancelUpdate.Enabled = False
        cmdNewCaseNumber.Enabled = False
        cmdFindCaseNumber.Enabled = False
        cmdChangeNumber.Enabled = False
        CmdToDoList.Enabled = False
        cmdLicensing.Enabled = False
        cmdStats.Enabled = False
        cmdAdmin.Enabled = False
        cmdImport.Enabled = False
        cmdUpdates.Enabled = False
        cmdSearch.Enabled = False
        cmdUsers.Enabled = False
        cmdFind.Enabled = False
        cmdCourtSheriff.Enabled = False
        cmdOtherAddresses.Enabled = False
        cmdGarnishees.Enabled = False
        cmdCreditors.Enabled = False
        cmdDebtors.Enabled = False
        cmdLeads.Enabled = False
        cmdNewLead.Enabled = False
        CmdMaintenance.Enabled = False
        cmdOwedCreditors.Enabled = False
        CmdPhoneDialer.Enabled = False
        CmdQuickCollection.Enabled = False
        lstSearch.Enabled = False
        LstMain.Enabled = False
        ChkUseNextCol.Enabled = False

    End Sub

    Private Sub EnableButtons()


        CboSubStatusC.Enabled = True
        CboSubStatusJ.Enabled = True
        CboSubStatusS.Enabled = True


        cmdPreferences.Enabled = True
        CmdWIP.Enabled = True
        cmdMain.Enabled = True
        cmdOrphaned.Enabled = True
        CmdSolicitations.Enabled = True
        cmdJudgments.Enabled = True
        cmdCollections.Enabled = True
        CmdExit.Enabled = True
        CmdReLog.Enabled = True
        cmdResetResolution.Enabled = True
        CmdShowDranoRen.Enabled = True
        CmdChecksIssued.Enabled = True
        CmdSaveCheck.Enabled = True
        CmdMarylandData.Enabled = True
        CmdCancelUpdate.Enabled = True
        ' The two case-number buttons are enabled only when their lists have items. Otherwise they
        ' keep their earlier state rather than being switched off.
        If lstNewAccount.Items.Count > 0 Then cmdNewCaseNumber.Enabled = True
        If lstFindAccount.Items.Count > 0 Then cmdFindCaseNumber.Enabled = True
        cmdChangeNumber.Enabled = True
        CmdToDoList.Enabled = True
        cmdLicensing.Enabled = True
        cmdStats.Enabled = True
        cmdAdmin.Enabled = True
        cmdImport.Enabled = True
        cmdUpdates.Enabled = True
        cmdSearch.Enabled = True
        cmdUsers.Enabled = True
        cmdFind.Enabled = True
        cmdCourtSheriff.Enabled = True
        cmdOtherAddresses.Enabled = True
        cmdGarnishees.Enabled = True
        cmdCreditors.Enabled = True
        cmdDebtors.Enabled = True
        cmdLeads.Enabled = True
        cmdNewLead.Enabled = True
        CmdMaintenance.Enabled = True
        cmdOwedCreditors.Enabled = True
        CmdPhoneDialer.Enabled = True
        CmdQuickCollection.Enabled = True
        lstSearch.Enabled = True
        LstMain.Enabled = True
        ChkUseNextCol.Enabled = True

        Dim ll_Loop4 As Long

    End Sub

End Class
