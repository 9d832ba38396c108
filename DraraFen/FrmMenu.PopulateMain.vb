' Fills the form's main list box, or its separate leads list box, with one fixed-width text row
' per debtor, creditor or creditor lead found across up to five database slots. Populate_Main
' first maps p_strLastList to the m_shoNeed* flags and to header captions. Then, for each slot
' whose online ID is not empty, it builds an SQL string and passes it to ReadData through
' m_strSQL, m_shoUseDatabase and m_strWhichRead, and turns the returned rows into lines. Each line
' ends, after a run of spaces, with '#'-delimited keys for the record id, the online ID and the
' slot number. The wait cursor stays on for the whole pass, and the final row count is written to
' lblListCount.
Partial Public Class FrmMenu
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Everything is rebuilt from cleared lists on each call. The view comes from p_strLastList, the
  ''' p_ arrays indexed 1 to 5 describe each database slot, and the option buttons, search box and
  ''' solicitation checkbox shape the queries.
  ''' </summary>
  Private Sub Populate_Main()
    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
    Dim l_strLastLetter As String
    Dim l_strPrevLetter As String
    Dim l_strLastName As String
    Dim l_strType As String
    Dim l_strSearch As String
    Dim l_strSQL As String
    Dim l_Count As Long
    Dim l_Count2 As Long
    Dim l_Count1 As Long
    Dim l_strCreditorName As String
    Dim l_strDebtorName As String
    Dim l_strLine As String
    Dim l_strUserID As String
    Dim l_strIdNumber As String
    Dim l_shoTestActive As Short
    Dim l_strAKAName As String
    Dim l_strFirstName As String
    Dim l_strActive As String
    Dim l_strNextContact As String
    Dim l_strLastContact As String
    Dim l_strEmail As String
    Dim l_strEstValueX As String
    Dim l_decTotalEstValue As Decimal
    Dim l_decEstValueX As Decimal
    ' Starts at 0. Any lead row sets it to 1 and any other row sets it back to 0, so the last row
    ' added decides which list's count is shown at the end.
    Dim l_shoDisplayedLeads As Short

    l_strPrevLetter = ""
    ' Leads use their own list box and an estimated-value total, which is reset here to zero
    ' currency before any slot is read.
    If p_strLastList = "leads" Then
      LblHeader.Text = "Creditor Name" + Space(13) + "Last Contact" + Space(2) + "Next Contact" + Space(2) + "Est Value" + Space(3) + "Email"
      LstMain.Visible = False
      lstSearch.Visible = False
      lblLeadHead.Visible = True
      lblLeadTotal.Visible = True
      lblLeadTotal.Text = FormatCurrency(0)
      lstMain1.Visible = True
    Else
      lblLeadHead.Visible = False
      lblLeadTotal.Visible = False
      lstMain1.Visible = False
      lstSearch.Visible = False
      LstMain.Visible = True
    End If
    ' Both lists are emptied whatever the view, so rows never carry over from a previous call.
    LstMain.Items.Clear()
    lstMain1.Items.Clear()
    lstSearch.Visible = False

    ' If p_strLastList matches none of the values tested below, the four flags are not assigned
    ' here and keep the values they already held, and the captions follow those values.
    If p_strLastList = "main" Then
      m_shoNeedCreditor = 1
      m_shoNeedDebtor = 1
      m_shoNeedOrphaned = 0
      m_shoNeedActive = 1
    End If


    If p_strLastList = "debtors" Then
      m_shoNeedCreditor = 0
      m_shoNeedDebtor = 1
      m_shoNeedOrphaned = 0
      m_shoNeedActive = 0
    End If

    If p_strLastList = "orphaned" Then
      m_shoNeedCreditor = 0
      m_shoNeedDebtor = 0
      m_shoNeedOrphaned = 1
      m_shoNeedActive = 0
    End If

    If p_strLastList = "creditors" Then
      m_shoNeedCreditor = 1
      m_shoNeedDebtor = 0
      m_shoNeedOrphaned = 0
      m_shoNeedActive = 0
    End If

    ' All four flags are zero in the leads view, so only the leads query near the end of the slot
    ' loop adds rows.
    If p_strLastList = "leads" Then
      m_shoNeedCreditor = 0
      m_shoNeedDebtor = 0
      m_shoNeedOrphaned = 0
      m_shoNeedActive = 0
      LabelHeader.Text = "Creditor Contact Leads"
    End If

    If m_shoNeedOrphaned = 1 Then
      LabelHeader.Text = "Orphaned Debtor Name List"
      LblHeader.Text = "Debtor Name" + Space(44) + "Status"
    End If

    ' Each header's padding lines up with the row layout below: "Debtor Name" plus 41 spaces is 52
    ' characters, the width of the name column, and "Assigned User" plus 3 spaces is the 16-column
    ' user field.
    If m_shoNeedDebtor = 1 And m_shoNeedCreditor = 0 Then
      LabelHeader.Text = "All Debtor Name List"
      LblHeader.Text = "Debtor Name" + Space(41) + "Assigned User" + Space(3) + "Status"
    End If

    If m_shoNeedDebtor = 0 And m_shoNeedCreditor = 1 Then
      If m_shoFindCreditor = 1 Then
        LabelHeader.Text = "Creditor Search"
      Else
        LabelHeader.Text = "All Creditor Name List"
      End If
      ' "Creditor Name" plus 55 spaces is 68 characters, which equals the 52-character name column
      ' plus the blank 16-column user field that creditor rows use.
      LblHeader.Text = "Creditor Name" + Space(55) + "Status"
    End If

    If m_shoNeedDebtor = 1 And m_shoNeedCreditor = 1 Then
      LabelHeader.Text = "All Active Debtors / Creditors"
      LblHeader.Text = "Creditor / Debtor Name" + Space(30) + "Assigned User" + Space(3) + "Status"
    End If

    ' Slots run from 1 to 5. A slot with an empty p_strOnlineID is skipped entirely, and
    ' m_shoUseDatabase is set back to 0 after each pass.
    For l_Count = 1 To 5
      m_shoUseDatabase = l_Count
      If p_strOnlineID(l_Count) > "" Then
        If m_shoNeedOrphaned = 1 Then
          ' Selects orphaned debtors of this slot (IsOrphan true) and leaves out those marked for
          ' deletion. A NeedDelete value of null counts the same as false.
          l_strSQL = "SELECT DISTINCT Debtors.D_last_NAME, Debtors.D_FIRST_NAME,"
          l_strSQL = l_strSQL & " Debtors.AKA, Debtors.idnumber, Debtors.active_debtor"
          l_strSQL = l_strSQL & " FROM Debtors WHERE Debtors.idnumber > ''"
          ' Single quotes in the online ID are doubled so the value stays inside the SQL literal;
          ' for example, A'B becomes A''B.
          l_strSQL = l_strSQL & " AND Debtors.OnlineID = '" & Replace(p_strOnlineID(l_Count), "'", "''") & "'"
          l_strSQL = l_strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
          l_strSQL = l_strSQL & " AND Debtors.IsOrphan = True;"
          m_shoUseDatabase = l_Count
          m_strSQL = l_strSQL
          ' Stores the source line number of this statement as text, taken from a stack frame
          ' built with file information. GetFileLineNumber returns 0 when no debug symbols are
          ' available.
          m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
          m_strWhichRead = "main"
          ' The rows for this query are read back from m_recSelectMain. That is the table this
          ' method uses whenever m_strWhichRead is "main".
          ReadData()
          If m_recSelectMain.Rows.Count > 0 Then
            For l_Count1 = 0 To m_recSelectMain.Rows.Count - 1
              l_strIdNumber = Trim(m_recSelectMain.Rows(l_Count1).Item("idnumber").ToString)
              l_shoTestActive = 0
              l_strActive = m_recSelectMain.Rows(l_Count1).Item("active_debtor").ToString
              ' The column text is compared case-insensitively with "TRUE", so a null or false
              ' value marks the debtor as inactive.
              If UCase(l_strActive) = "TRUE" Then
                l_shoTestActive = 1
              End If
              l_strDebtorName = Trim(m_recSelectMain.Rows(l_Count1).Item("D_last_NAME").ToString)
              l_strFirstName = Trim(m_recSelectMain.Rows(l_Count1).Item("d_first_name").ToString)
              ' The last name is padded, cut to 30 characters and trimmed, and ", First" is added
              ' when a first name exists. For example, Smith and Ann give "Smith, Ann", which is
              ' then padded into a 50-character column followed by 5 spaces.
              l_strDebtorName = l_strDebtorName + Space(50)
              l_strDebtorName = Trim(Microsoft.VisualBasic.Left(l_strDebtorName, 30))
              If l_strFirstName > "" Then
                l_strDebtorName = l_strDebtorName + ", " + l_strFirstName
              End If
              l_strDebtorName = l_strDebtorName + Space(55)
              l_strLine = Microsoft.VisualBasic.Left(l_strDebtorName, 50) + Space(5)
              If l_shoTestActive = 1 Then
                ' Both status strings are 17 characters long, which keeps the online name column
                ' aligned.
                l_strLine = l_strLine + "Active Debtor    "
              End If
              If l_shoTestActive = 0 Then
                l_strLine = l_strLine + "InActive Debtor  "
              End If
              l_strLine = l_strLine + "  " + p_strOnlineName(l_Count)
              l_strAKAName = Trim(m_recSelectMain.Rows(l_Count1).Item("AKA").ToString)
              ' The keys come after 150 spaces: "##" before the debtor id, "####" before the
              ' online ID and "#####" before the slot number. For example, id 42 in slot 2 ends
              ' with "##42####" plus the online ID plus "#####2".
              l_strLine = l_strLine + Space(150) + "##" + l_strIdNumber
              l_strLine = l_strLine + "####" + p_strOnlineID(l_Count)
              l_strLine = l_strLine + "#####" + Trim(CStr(l_Count))
              ' A non-blank AKA gets its own row, built the same way with the AKA in the name
              ' column, so the debtor is listed under both names with identical keys.
              If l_strAKAName > "" Then
                l_strAKAName = l_strAKAName + Space(55)
                l_strAKAName = Microsoft.VisualBasic.Left(l_strAKAName, 50) + Space(5)
                If l_shoTestActive = 1 Then
                  l_strAKAName = l_strAKAName + "Active Debtor    "
                End If
                If l_shoTestActive = 0 Then
                  l_strAKAName = l_strAKAName + "InActive Debtor  "
                End If
                l_strAKAName = l_strAKAName + "  " + p_strOnlineName(l_Count)
                l_strAKAName = l_strAKAName + Space(150) + "##" + l_strIdNumber
                l_strAKAName = l_strAKAName + "####" + p_strOnlineID(l_Count)
                l_strAKAName = l_strAKAName + "#####" + Trim(CStr(l_Count))
              End If
              LstMain.Items.Add(l_strLine)
              l_shoDisplayedLeads = 0
              If Trim(l_strAKAName) > "" Then
                LstMain.Items.Add(l_strAKAName)
              End If
            Next l_Count1
          End If
        End If
        If m_shoNeedDebtor = 1 Then
          ' Joins Debtors to DebtorIndex and Judgment on id and account number, each paired with
          ' OnlineID. Because DISTINCT covers WhoAssigned too, a debtor assigned to several users
          ' appears once per user.
          l_strSQL = "SELECT DISTINCT Debtors.D_last_NAME, Debtors.D_FIRST_NAME,"
          l_strSQL = l_strSQL & " Debtors.AKA, Debtors.idnumber, Debtors.active_debtor,"
          l_strSQL = l_strSQL & " judgment.WhoAssigned"
          l_strSQL = l_strSQL & " FROM (Debtors INNER JOIN DebtorIndex ON"
          l_strSQL = l_strSQL & " (Debtors.IDNumber = DebtorIndex.IDNumber)"
          l_strSQL = l_strSQL & " AND (Debtors.OnlineID = DebtorIndex.OnlineID))"
          l_strSQL = l_strSQL & " INNER JOIN Judgment ON (DebtorIndex.AccountNumber ="
          l_strSQL = l_strSQL & " Judgment.AccountNumber) AND (DebtorIndex.OnlineID ="
          l_strSQL = l_strSQL & " Judgment.OnlineID)"
          l_strSQL = l_strSQL & " WHERE Debtors.idnumber > ''"
          l_strSQL = l_strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
          l_strSQL = l_strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
          ' Only the main view limits the list to active debtors; the debtors view shows both
          ' states.
          If m_shoNeedActive = 1 Then
            l_strSQL = l_strSQL & " AND Debtors.active_debtor = TRUE"
          End If
          ' Solicitation judgments are dropped unless the checkbox is ticked. A null Solicitation
          ' counts as not a solicitation.
          If ChkIncludeSolicitations.Checked = False Then
            l_strSQL = l_strSQL & " AND (Judgment.Solicitation = FALSE OR Judgment.Solicitation IS NULL)"
          End If
          l_strSQL = l_strSQL & " AND Debtors.OnlineID = '" & Replace(p_strOnlineID(l_Count), "'", "''") & "'"
          ' Without see-all rights on this slot, the user sees only judgments assigned to their
          ' own p_strUserID for that slot.
          If p_shoMenuSeeAll(l_Count) = 0 Then
            l_strSQL = l_strSQL & " AND judgment.WhoAssigned = '" & Replace(p_strUserID(l_Count), "'", "''") & "'"
          End If

          m_shoUseDatabase = l_Count
          m_strSQL = l_strSQL
          m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
          m_strWhichRead = "main"
          ReadData()
          If m_recSelectMain.Rows.Count > 0 Then
            For l_Count1 = 0 To m_recSelectMain.Rows.Count - 1
              l_strUserID = Trim(m_recSelectMain.Rows(l_Count1).Item("WhoAssigned").ToString)
              l_strIdNumber = Trim(m_recSelectMain.Rows(l_Count1).Item("idnumber").ToString)
              l_shoTestActive = 0
              l_strActive = m_recSelectMain.Rows(l_Count1).Item("active_debtor").ToString
              If UCase(l_strActive) = "TRUE" Then
                l_shoTestActive = 1
              End If
              l_strDebtorName = Trim(m_recSelectMain.Rows(l_Count1).Item("D_last_NAME").ToString)
              l_strFirstName = Trim(m_recSelectMain.Rows(l_Count1).Item("d_first_name").ToString)
              l_strDebtorName = l_strDebtorName + Space(50)
              l_strDebtorName = Trim(Microsoft.VisualBasic.Left(l_strDebtorName, 30))
              If l_strFirstName > "" Then
                l_strDebtorName = l_strDebtorName + ", " + l_strFirstName
              End If
              l_strDebtorName = l_strDebtorName + Space(55)
              ' The name column is 52 characters here, followed by the assigned user padded to 16
              ' columns so the status starts under its heading.
              l_strLine = Microsoft.VisualBasic.Left(l_strDebtorName, 52) + l_strUserID + Space(16 - Len(l_strUserID))
              If l_shoTestActive = 1 Then
                l_strLine = l_strLine + "Active Debtor    "
              End If
              If l_shoTestActive = 0 Then
                l_strLine = l_strLine + "InActive Debtor  "
              End If
              l_strLine = l_strLine + "  " + p_strOnlineName(l_Count)
              l_strAKAName = Trim(m_recSelectMain.Rows(l_Count1).Item("AKA").ToString)
              l_strLine = l_strLine + Space(150) + "##" + l_strIdNumber
              l_strLine = l_strLine + "####" + p_strOnlineID(l_Count)
              l_strLine = l_strLine + "#####" + Trim(CStr(l_Count))
              If l_strAKAName > "" Then
                l_strAKAName = l_strAKAName + Space(55)
                l_strAKAName = Microsoft.VisualBasic.Left(l_strAKAName, 52) + l_strUserID + Space(16 - Len(l_strUserID))
                If l_shoTestActive = 1 Then
                  l_strAKAName = l_strAKAName + "Active Debtor    "
                End If
                If l_shoTestActive = 0 Then
                  l_strAKAName = l_strAKAName + "InActive Debtor  "
                End If
                l_strAKAName = l_strAKAName + "  " + p_strOnlineName(l_Count)
                l_strAKAName = l_strAKAName + Space(150) + "##" + l_strIdNumber
                l_strAKAName = l_strAKAName + "####" + p_strOnlineID(l_Count)
                l_strAKAName = l_strAKAName + "#####" + Trim(CStr(l_Count))
              End If
              LstMain.Items.Add(l_strLine)
              l_shoDisplayedLeads = 0
              If Trim(l_strAKAName) > "" Then
                LstMain.Items.Add(l_strAKAName)
              End If
            Next l_Count1
          End If
        End If

        If m_shoNeedCreditor = 1 Then
          If m_shoFindCreditor = 1 Then
            ' An existing p_strLastSearch is reused; otherwise the search box text is taken and
            ' stored in it, so later refreshes repeat the same search.
            If p_strLastSearch = "" Then
              p_strLastSearch = Trim(txtSearch.Text)
            End If
            ' Builds a Soundex-style code from the uppercased search. The first character is kept,
            ' and each later letter maps to a digit. Vowels, H, W, Y and non-letters add nothing,
            ' and a letter equal to the one just before it is skipped. For example, SMITH gives S,
            ' then M to 5, T to 3, so S53.
            l_strType = UCase(Trim(p_strLastSearch))
            l_strLastLetter = Microsoft.VisualBasic.Left(l_strType, 1)
            If Len(l_strType) > 1 Then
              l_strPrevLetter = ""
              For l_Count2 = 2 To Len(l_strType)
                l_strLastName = Mid(l_strType, l_Count2, 1)
                If l_strLastName <> l_strPrevLetter Then
                  If l_strLastName = "B" Or l_strLastName = "P" Or l_strLastName = "F" Or l_strLastName = "V" Then
                    l_strLastLetter = l_strLastLetter + "1"
                  End If
                  If l_strLastName = "C" Or l_strLastName = "S" Or l_strLastName = "G" Or l_strLastName = "J" Then
                    l_strLastLetter = l_strLastLetter + "2"
                  End If
                  If l_strLastName = "K" Or l_strLastName = "Q" Or l_strLastName = "X" Or l_strLastName = "Z" Then
                    l_strLastLetter = l_strLastLetter + "2"
                  End If
                  If l_strLastName = "D" Or l_strLastName = "T" Then
                    l_strLastLetter = l_strLastLetter + "3"
                  End If
                  If l_strLastName = "L" Then
                    l_strLastLetter = l_strLastLetter + "4"
                  End If
                  If l_strLastName = "M" Or l_strLastName = "N" Then
                    l_strLastLetter = l_strLastLetter + "5"
                  End If
                  If l_strLastName = "R" Then
                    l_strLastLetter = l_strLastLetter + "6"
                  End If
                End If
                l_strPrevLetter = l_strLastName
              Next l_Count2
            End If
            l_strSearch = Trim(p_strLastSearch)
            l_strType = l_strSearch
            ' Every apostrophe is doubled, for example O'NEIL becomes O''NEIL, so the search text
            ' stays inside the LIKE literal.
            If InStr(l_strType, "'") > 0 Then
              Dim l_strReplacement As String
              Dim l_strInputChar As String
              l_strReplacement = ""
              For l_Count2 = 1 To Len(l_strType)
                l_strInputChar = Mid(l_strType, l_Count2, 1)
                If l_strInputChar = "'" Then
                  l_strReplacement = l_strReplacement + "'"
                End If
                l_strReplacement = l_strReplacement + l_strInputChar
              Next
              l_strSearch = l_strReplacement
            End If
            ' Adding "0000" and keeping four characters makes the code exactly four long: S53
            ' becomes S530, S alone becomes S000, and S5321 becomes S532.
            l_strLastLetter = l_strLastLetter + "0000"
            l_strLastLetter = Microsoft.VisualBasic.Left(l_strLastLetter, 4)
            ' The same code is reused for the first-name match, so first names are compared
            ' against SoundExFirst with the code built from the one search text.
            l_strLastName = l_strLastLetter
            l_strSQL = "SELECT DISTINCT Creditors.C_CreditorsIDName, Creditors.IdNumber,"
            l_strSQL = l_strSQL + " Creditors.Active_Creditor"
            l_strSQL = l_strSQL + " FROM Creditors INNER JOIN Judgment ON"
            l_strSQL = l_strSQL + " Creditors.IDNUMBER = Judgment.CreditorID"
            l_strSQL = l_strSQL + " AND (Creditors.OnlineID = Judgment.OnlineID) WHERE"
            ' The checked name option decides which columns are tested. A row matches when the
            ' name contains the search text anywhere or its stored code equals the computed one.
            ' The opening parenthesis is closed after both tests.
            If optLastName.Checked = True Then
              l_strSQL = l_strSQL + " (Creditors.C_PrimaryLastName LIKE '%" + l_strSearch + "%'"
              l_strSQL = l_strSQL + " OR Creditors.SoundExLast = '" + Replace(l_strLastLetter, "'", "''") + "'"
            End If
            If optFirstName.Checked = True Then
              l_strSQL = l_strSQL + " (Creditors.C_PrimaryFirstName LIKE '%" + l_strSearch + "%'"
              l_strSQL = l_strSQL + " OR Creditors.SoundExFirst = '" + Replace(l_strLastName, "'", "''") + "'"
            End If
            l_strSQL = l_strSQL + ")"
            ' The active and inactive options each add a filter; with neither checked, both states
            ' are returned. An inactive creditor may have a null flag.
            If optActive.Checked = True Then
              l_strSQL = l_strSQL + " AND Creditors.Active_Creditor = TRUE"
            End If
            If optInactive.Checked = True Then
              l_strSQL = l_strSQL + " AND (Creditors.Active_Creditor = FALSE OR Creditors.Active_Creditor IS NULL)"
            End If
            If ChkIncludeSolicitations.Checked = False Then
              l_strSQL = l_strSQL + " AND (Judgment.Solicitation = FALSE OR Judgment.Solicitation IS NULL)"
            End If
            l_strSQL = l_strSQL + " AND Creditors.OnlineID = '" & Replace(p_strOnlineID(l_Count), "'", "''") & "'"
            If p_shoMenuSeeAll(l_Count) = 0 Then
              l_strSQL = l_strSQL + " AND judgment.WhoAssigned = '" & Replace(p_strUserID(l_Count), "'", "''") & "'"
            End If
            l_strSQL = l_strSQL + " AND (Creditors.NeedDelete = FALSE OR Creditors.NeedDelete IS NULL);"
          Else
            ' Without a search, every creditor with a judgment in this slot is listed, limited to
            ' active creditors only in the main view.
            l_strSQL = "SELECT DISTINCT Creditors.C_CreditorsIDName, Creditors.IdNumber,"
            l_strSQL = l_strSQL + " Creditors.Active_Creditor"
            l_strSQL = l_strSQL + " FROM Creditors INNER JOIN Judgment ON"
            l_strSQL = l_strSQL + " Creditors.IDNUMBER = Judgment.CreditorID"
            l_strSQL = l_strSQL + " AND (Creditors.OnlineID = Judgment.OnlineID)"
            l_strSQL = l_strSQL + " WHERE Creditors.IdNumber > ''"
            If m_shoNeedActive = 1 Then
              l_strSQL = l_strSQL + " AND Creditors.Active_Creditor = TRUE"
            End If
            If ChkIncludeSolicitations.Checked = False Then
              l_strSQL = l_strSQL + " AND (Judgment.Solicitation = FALSE OR Judgment.Solicitation IS NULL)"
            End If
            l_strSQL = l_strSQL + " AND Creditors.OnlineID = '" & Replace(p_strOnlineID(l_Count), "'", "''") & "'"
            If p_shoMenuSeeAll(l_Count) = 0 Then
              l_strSQL = l_strSQL + " AND judgment.WhoAssigned = '" & Replace(p_strUserID(l_Count), "'", "''") & "'"
            End If
            l_strSQL = l_strSQL + " AND (Creditors.NeedDelete = FALSE OR Creditors.NeedDelete IS NULL)"
            ' For see-all users, a UNION adds creditors linked through OtherCreditors. That part
            ' joins to Judgment by OnlineID alone, and UNION also removes rows that both parts
            ' return.
            If p_shoMenuSeeAll(l_Count) = 1 Then
              l_strSQL = l_strSQL + " UNION SELECT DISTINCT Creditors.C_CreditorsIDName, Creditors.IdNumber,"
              l_strSQL = l_strSQL + " Creditors.Active_Creditor"
              l_strSQL = l_strSQL + " FROM Judgment INNER JOIN (Creditors INNER JOIN OtherCreditors ON (Creditors.OnlineID = OtherCreditors.OnlineID)"
              l_strSQL = l_strSQL + " AND (Creditors.IDNUMBER = OtherCreditors.CreditorID)) ON Judgment.OnlineID = Creditors.OnlineID"
              l_strSQL = l_strSQL + " WHERE Creditors.IdNumber > ''"
              l_strSQL = l_strSQL + " AND (OtherCreditors.NeedDelete = FALSE OR OtherCreditors.NeedDelete IS NULL)"
              l_strSQL = l_strSQL + " AND (Creditors.NeedDelete = FALSE OR Creditors.NeedDelete IS NULL)"
              If m_shoNeedActive = 1 Then
                l_strSQL = l_strSQL + " AND Creditors.Active_Creditor = TRUE"
              End If
              If ChkIncludeSolicitations.Checked = False Then
                l_strSQL = l_strSQL + " AND (Judgment.Solicitation = FALSE OR Judgment.Solicitation IS NULL)"
              End If
              l_strSQL = l_strSQL + " AND Creditors.OnlineID = '" & Replace(p_strOnlineID(l_Count), "'", "''") & "'"
            End If
            l_strSQL = l_strSQL + ";"
          End If
          m_shoUseDatabase = l_Count
          m_strSQL = l_strSQL
          m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
          m_strWhichRead = "main"
          ReadData()
          If m_recSelectMain.Rows.Count > 0 Then
            For l_Count1 = 0 To m_recSelectMain.Rows.Count - 1
              l_strCreditorName = Trim(m_recSelectMain.Rows(l_Count1).Item("c_creditorsidname").ToString)
              l_strIdNumber = Trim(m_recSelectMain.Rows(l_Count1).Item("IdNumber").ToString)
              l_shoTestActive = 0
              l_strActive = m_recSelectMain.Rows(l_Count1).Item("active_creditor").ToString
              If UCase(l_strActive) = "TRUE" Then
                l_shoTestActive = 1
              End If
              l_strCreditorName = l_strCreditorName + Space(55)
              ' Creditor rows leave the 16-column user field blank. They put "###" before the id,
              ' where debtor rows use "##", and each status string is 17 characters.
              l_strLine = Microsoft.VisualBasic.Left(l_strCreditorName, 52) + Space(16)
              If l_shoTestActive = 1 Then
                l_strLine = l_strLine + "Active Creditor  "
              End If
              If l_shoTestActive = 0 Then
                l_strLine = l_strLine + "InActive Creditor"
              End If
              l_strLine = l_strLine + "  " + p_strOnlineName(l_Count)
              l_strLine = l_strLine + Space(150) + "###" + l_strIdNumber
              l_strLine = l_strLine + "####" + p_strOnlineID(l_Count)
              l_strLine = l_strLine + "#####" + Trim(CStr(l_Count))
              LstMain.Items.Add(l_strLine)
              l_shoDisplayedLeads = 0
            Next l_Count1
          End If
        End If
        ' Leads are read only when this slot grants p_shoAccViewJCInfo. Rows come back in
        ' m_recSelect1 because m_strWhichRead is "1".
        If p_strLastList = "leads" Then
          If p_strOnlineID(l_Count) > "" And p_shoAccViewJCInfo(l_Count) = 1 Then
            l_strSQL = "SELECT Creditors.C_CreditorsIDName, Creditors.IdNumber,"
            l_strSQL = l_strSQL + " Creditors.NextContact, Creditors.CreditorID2,"
            l_strSQL = l_strSQL + " Creditors.LastContactC, Creditors.EstValue,"
            l_strSQL = l_strSQL + " Creditors.C_PrimaryEmail, Creditors.CreditorID"
            l_strSQL = l_strSQL + " FROM Creditors"
            l_strSQL = l_strSQL + " WHERE Creditors.IsLead = True"
            l_strSQL = l_strSQL + " AND (Creditors.NeedDelete = FALSE OR Creditors.NeedDelete IS NULL)"
            l_strSQL = l_strSQL + " AND Creditors.OnlineID = '" & Replace(p_strOnlineID(l_Count), "'", "''") & "';"
            m_shoUseDatabase = l_Count
            m_strSQL = l_strSQL
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strWhichRead = "1"
            ReadData()
            If m_recSelect1.Rows.Count > 0 Then
              For l_Count1 = 0 To m_recSelect1.Rows.Count - 1
                l_strCreditorName = Trim(m_recSelect1.Rows(l_Count1).Item("c_creditorsidname").ToString)
                l_strIdNumber = Trim(m_recSelect1.Rows(l_Count1).Item("IdNumber").ToString)
                l_strNextContact = Trim(m_recSelect1.Rows(l_Count1).Item("NextContact").ToString)
                l_strLastContact = Trim(m_recSelect1.Rows(l_Count1).Item("LastContactC").ToString)
                l_strEstValueX = Trim(m_recSelect1.Rows(l_Count1).Item("EstValue").ToString)
                l_strEmail = Trim(m_recSelect1.Rows(l_Count1).Item("C_PrimaryEmail").ToString)
                l_strEmail = l_strEmail + Space(80)
                l_strEmail = Microsoft.VisualBasic.Left(l_strEmail, 75)
                ' Each field follows two spaces, and the line is cut at fixed widths so each field
                ' sits under its header caption. The name takes 24 characters, last contact ends
                ' at 38, next contact at 52 and the estimated value at 64, followed by 75
                ' characters of email. For example, a 30-character name keeps only its first 24.
                l_strCreditorName = l_strCreditorName + Space(24)
                l_strLine = Microsoft.VisualBasic.Left(l_strCreditorName, 24)
                l_strLine = l_strLine + Space(2) + l_strLastContact + Space(50)
                l_strLine = Microsoft.VisualBasic.Left(l_strLine, 38)
                l_strLine = l_strLine + Space(2) + l_strNextContact + Space(50)
                l_strLine = Microsoft.VisualBasic.Left(l_strLine, 52)
                l_strLine = l_strLine + Space(2) + l_strEstValueX + Space(20)
                l_strLine = Microsoft.VisualBasic.Left(l_strLine, 64)
                l_strLine = l_strLine + Space(2) + l_strEmail
                l_strLine = l_strLine + "  " + p_strOnlineName(l_Count)
                l_strLine = l_strLine + Space(150) + "###" + l_strIdNumber
                l_strLine = l_strLine + "####" + p_strOnlineID(l_Count)
                l_strLine = l_strLine + "#####" + Trim(CStr(l_Count))
                lstMain1.Items.Add(l_strLine)
                l_shoDisplayedLeads = 1
                ' Blank or non-numeric values are shown but not added. The total runs across all
                ' slots, and the label is rewritten after each slot that has leads, so it ends
                ' with the grand total.
                If IsNumeric(l_strEstValueX) Then
                  l_decEstValueX = CDec(l_strEstValueX)
                  l_decTotalEstValue = l_decTotalEstValue + l_decEstValueX
                End If
              Next l_Count1
              lblLeadTotal.Text = FormatCurrency(l_decTotalEstValue)
            End If
          End If
        End If
      End If
      m_shoUseDatabase = 0
    Next l_Count
    lblListCountLabel.Text = "Total Names in List:"
    ' Whichever list received the last row supplies the count, which is the leads list in the
    ' leads view.
    If l_shoDisplayedLeads = 1 Then
      lblListCount.Text = CStr(lstMain1.Items.Count)
    Else
      lblListCount.Text = CStr(LstMain.Items.Count)
    End If
    System.Windows.Forms.Cursor.Current = Cursors.Default
  End Sub
End Class
