' Fills the Contact1 table with account numbers chosen on this form, then closes the form when at
' least one row went in. The single method first empties Contact1. It then gathers account numbers
' either from database queries and the form's review lists or from an Excel sheet the user picks,
' and inserts one Contact1 row per account tagged with the current database slot and OnlineID.
' Writes go through the shared m_Connection7A and m_command7A, reopened by GetConnection7A when
' closed or broken. Reads set m_strSQL, m_strErrorLine and m_strWhichRead and then call ReadData,
' and their rows are taken from m_recSelectAccounts or m_recSelect2.
Imports System.IO
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments: its inputs are the form's option buttons, text boxes and lists plus the
    ''' p_ arrays indexed by p_shoDataBase. Its result is the rows left in Contact1, and shoDid
    ''' decides whether the form closes or stays open for another try.
    ''' </summary>
    Private Sub PopulateContact2DB()

        Dim strDeleteSQL As String

        Dim strInsertSQL As String

        ' Becomes 1 after the first Contact1 insert. As a Short local it starts at 0, so a run
        ' that inserts nothing ends with the "no accounts" message at the bottom, even when every
        ' account was skipped as already listed.
        Dim shoDid As Short

        Dim strMySQL As String

        Dim shoList As Short
        Dim strFileToUse As String
        Dim cnnExcel As OleDb.OleDbConnection

        Dim strIDNumber As String
        Dim strAccount As String
        ' Set to 1 once any review-list option has run. From then on the final loop reads lstMain
        ' instead of m_recSelectAccounts.
        Dim shoAns As Short
        ' Short caps row indexes at 32767, so assigning a row count minus one above that throws
        ' OverflowException.
        Dim shoRecordCount As Short
        Dim strSearch As String

        Dim lngMax As Long
        Dim lngCounter As Long

        ' 0 adds no assignee filter, 1 filters on the signed-in user's ID from p_strUserID, and 2
        ' filters on the entry picked in lstWhoAssigned.
        Dim shoSelectType As Short
        ' Duplicate flag for the lstAccounts search: 1 means the account is already listed and no
        ' insert is made.
        Dim shoFound As Short
        Dim lngOtherCount As Long

        ' Starts empty so that a cancelled file dialog leaves it empty, skips the whole
        ' spreadsheet block and falls through to the "no accounts" message.
        Dim strFile As String = ""

        ' The loops below call DoEvents, so the form keeps handling clicks during the run. With
        ' these buttons disabled, the user cannot start a second pass or leave while Contact1 is
        ' only partly filled.
        CmdManualDialer.Enabled = False
        cmdPopSelectAccounts.Enabled = False
        cmdExit.Enabled = False
        cmdResetList1.Enabled = False
        cmdResetList2.Enabled = False
        cmdResetList3.Enabled = False

        ' Contact1 is emptied before any selection runs. Every early exit below therefore leaves
        ' Contact1 with no rows, including an empty result and a failed spreadsheet open, except
        ' a refused reconnect, which closes the form and leaves Contact1 as it stands.
        strDeleteSQL = "DELETE Contact1.* FROM Contact1;"

        ' If GetConnection7A cannot open the connection, the method returns at once and the
        ' buttons disabled above stay disabled.
        If m_Connection7A.State = ConnectionState.Closed Or m_Connection7A.State = ConnectionState.Broken Then
            GetConnection7A()
            If m_Connection7A.State <> ConnectionState.Open Then Exit Sub
        End If
        m_command7A.CommandText = strDeleteSQL
        m_command7A.ExecuteNonQuery()

        ' The counter cycles instead of measuring real progress. For example, with m_shoBarMax =
        ' 100 a value of 100 steps to 101, exceeds the maximum and restarts at 0.
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then
            m_shoStatusBar = 0
        End If
        ProgressBar1.Value = m_shoStatusBar
        ' Lets the progress bar repaint and the form process pending messages before the next
        ' step.
        System.Windows.Forms.Application.DoEvents()

        ' Precedence runs from weakest to strongest. The default is 1 (own accounts), the
        ' quick-collect setting lowers it to 0, and the two option buttons override both. For
        ' example, quick-collect on with neither button checked gives 0 and no WhoAssigned filter.
        shoSelectType = 1
        If p_shoQuickCollectSelect(p_shoDataBase) = 1 Then
            shoSelectType = 0
        End If
        If rdoMyAccounts.Checked = True Then
            shoSelectType = 1
        End If
        If rdoSelect.Checked = True Then
            shoSelectType = 2
        End If
        ' Any option other than the spreadsheet builds the account list from the database and the
        ' review lists. The spreadsheet option takes it from an Excel file instead.
        If rdoSpread.Checked = False Then

            If rdoAmount.Checked = True Then

                strSearch = "SELECT Judgment.AccountNumber"
                strSearch = strSearch & " FROM Payment1 INNER JOIN Judgment ON"
                strSearch = strSearch & " Payment1.AccountNumber = Judgment.AccountNumber"
                strSearch = strSearch & " AND Payment1.OnlineID = Judgment.OnlineID"
                ' CDec throws InvalidCastException on non-numeric text before any query runs. The
                ' value is appended as a number, so it gets no quotes.
                strSearch = strSearch & " WHERE Payment1.CurrentBalance > " & CDec(txtValue.Text)
                ' Each flag test accepts NULL as well as FALSE, so a flag that was never set still
                ' counts as an open account.
                strSearch = strSearch & " AND (Judgment.Active_Execution = FALSE OR Judgment.Active_Execution IS NULL)"
                strSearch = strSearch & " AND (Judgment.ActivePayments = FALSE OR Judgment.ActivePayments IS NULL)"
                strSearch = strSearch & " AND (Judgment.Satisfied = FALSE OR Judgment.Satisfied IS NULL)"
                strSearch = strSearch & " AND (Judgment.Closed = FALSE OR Judgment.Closed IS NULL)"
                strSearch = strSearch & " AND (Judgment.PendingBK = FALSE OR Judgment.PendingBK IS NULL)"
                strSearch = strSearch & " AND (Judgment.Purged = FALSE OR Judgment.Purged IS NULL)"
                strSearch = strSearch & " AND (Judgment.Solicitation = FALSE OR Judgment.Solicitation IS NULL)"
                If shoSelectType = 1 Then
                    strSearch = strSearch & " AND Judgment.WhoAssigned = '" & p_strUserID(p_shoDataBase) & "'"
                End If
                If shoSelectType = 2 Then
                    ' Doubling single quotes keeps a value such as A'B inside the SQL string
                    ' literal as 'A''B'.
                    strSearch = strSearch & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                End If
                ' A string compared greater than "" is true for any non-empty label text, so the
                ' status filter applies only when a status has been chosen.
                If lblAccountStatus.Text > "" Then
                    strSearch = strSearch & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
                End If
                ' Every result is limited to the OnlineID of the current database slot.
                strSearch = strSearch & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = strSearch
                m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber())
                m_strWhichRead = "Accounts"
                ' The selected rows are read below from m_recSelectAccounts.
                ReadData()

            End If
            If rdoState.Checked = True Then

                strSearch = "SELECT Judgment.AccountNumber"
                ' The first join is nested in parentheses, as Access SQL requires when joining
                ' three tables. A debtor linked more than once can return the same account twice,
                ' and the lstAccounts search below keeps only the first.
                strSearch = strSearch & " FROM (Judgment INNER JOIN DebtorIndex ON"
                strSearch = strSearch & " Judgment.AccountNumber = DebtorIndex.AccountNumber"
                strSearch = strSearch & " AND Judgment.OnlineID = DebtorIndex.OnlineID)"
                strSearch = strSearch & " INNER JOIN Debtors ON DebtorIndex.IDNumber = Debtors.IDNumber"
                strSearch = strSearch & " AND DebtorIndex.OnlineID = Debtors.OnlineID"
                strSearch = strSearch & " WHERE Debtors.D_State = '" & Replace(txtState.Text, "'", "''") & "'"
                strSearch = strSearch & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                strSearch = strSearch & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                strSearch = strSearch & " AND (Judgment.Active_Execution = FALSE OR Judgment.Active_Execution IS NULL)"
                strSearch = strSearch & " AND (Judgment.ActivePayments = FALSE OR Judgment.ActivePayments IS NULL)"
                strSearch = strSearch & " AND (Judgment.Satisfied = FALSE OR Judgment.Satisfied IS NULL)"
                strSearch = strSearch & " AND (Judgment.Closed = FALSE OR Judgment.Closed IS NULL)"
                strSearch = strSearch & " AND (Judgment.PendingBK = FALSE OR Judgment.PendingBK IS NULL)"
                strSearch = strSearch & " AND (Judgment.Purged = FALSE OR Judgment.Purged IS NULL)"
                strSearch = strSearch & " AND (Judgment.Solicitation = FALSE OR Judgment.Solicitation IS NULL)"
                If shoSelectType = 1 Then
                    strSearch = strSearch & " AND Judgment.WhoAssigned = '" & p_strUserID(p_shoDataBase) & "'"
                End If
                If shoSelectType = 2 Then
                    strSearch = strSearch & " AND Judgment.WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                End If
                If lblAccountStatus.Text > "" Then
                    strSearch = strSearch & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
                End If
                strSearch = strSearch & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = strSearch
                m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber())
                m_strWhichRead = "Accounts"
                ReadData()

            End If
            ' The creditor selection queries Judgment alone, so its columns need no table prefix,
            ' and it applies no OtherStatus filter.
            If rdoCreditor.Checked = True Then
                strSearch = "SELECT AccountNumber FROM Judgment"
                strSearch = strSearch & " WHERE CreditorID = '" & Replace(txtIdNumber.Text, "'", "''") & "'"
                strSearch = strSearch & " AND (Active_Execution = False OR Active_Execution IS NULL)"
                strSearch = strSearch & " AND (ActivePayments = False OR ActivePayments IS NULL)"
                strSearch = strSearch & " AND (Satisfied = False OR Satisfied IS NULL)"
                strSearch = strSearch & " AND (Closed = False OR Closed IS NULL)"
                strSearch = strSearch & " AND (PendingBK = False OR PendingBK IS NULL)"
                strSearch = strSearch & " AND (Purged = False OR Purged IS NULL)"
                strSearch = strSearch & " AND (Solicitation = False OR Solicitation IS NULL)"
                ' Repeats the precedence worked out earlier, so shoSelectType ends with the same
                ' value it already had.
                shoSelectType = 1
                If p_shoQuickCollectSelect(p_shoDataBase) = 1 Then
                    shoSelectType = 0
                End If
                If rdoMyAccounts.Checked = True Then
                    shoSelectType = 1
                End If
                If rdoSelect.Checked = True Then
                    shoSelectType = 2
                End If
                If shoSelectType = 1 Then
                    strSearch = strSearch & " AND WhoAssigned = '" & p_strUserID(p_shoDataBase) & "'"
                End If
                If shoSelectType = 2 Then
                    strSearch = strSearch & " AND WhoAssigned = '" & Replace(Trim(lstWhoAssigned.Text), "'", "''") & "'"
                End If
                strSearch = strSearch & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = strSearch
                m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber())
                m_strWhichRead = "Accounts"
                ReadData()
            End If

            ' Contact1 has already been emptied at this point. On an empty result the method
            ' restores the controls and returns with the table empty and the form open.
            If rdoState.Checked = True Or rdoAmount.Checked = True Then
                If m_recSelectAccounts.Rows.Count = 0 Then
                    MsgBox("You do not have any accounts to review!", MsgBoxStyle.Critical)
                    Panel3.Visible = False
                    cmdExit.Enabled = True
                    cmdResetList1.Enabled = True
                    cmdResetList2.Enabled = True
                    cmdResetList3.Enabled = True
                    CmdManualDialer.Enabled = True
                    cmdPopSelectAccounts.Enabled = True
                    lstStates.Enabled = True
                    lstNameList.Enabled = True
                    Panel5.Enabled = True
                    If p_shoQuickCollectSelect(p_shoDataBase) = 1 Then
                        Panel2.Enabled = True
                    End If
                    Panel6.Enabled = True
                    Panel7.Enabled = True
                    Exit Sub
                End If
            End If
            ' Same early return for the creditor query, with its own message.
            If rdoCreditor.Checked = True Then
                If m_recSelectAccounts.Rows.Count = 0 Then
                    MsgBox("You do not have any accounts for the creditor that you selected!", MsgBoxStyle.Critical)
                    Panel3.Visible = False
                    cmdExit.Enabled = True
                    cmdResetList1.Enabled = True
                    cmdResetList2.Enabled = True
                    cmdResetList3.Enabled = True
                    CmdManualDialer.Enabled = True
                    cmdPopSelectAccounts.Enabled = True
                    lstStates.Enabled = True
                    lstNameList.Enabled = True
                    Panel5.Enabled = True
                    If p_shoQuickCollectSelect(p_shoDataBase) = 1 Then
                        Panel2.Enabled = True
                    End If
                    Panel6.Enabled = True
                    Panel7.Enabled = True
                    Exit Sub
                End If
            End If
            ' Cleared so that lstMain holds only what this run adds from the review lists.
            lstMain.Items.Clear()
            shoAns = 0
            ' Each review-list option copies its items as they stand, and each item is later
            ' inserted as an account number. If the chosen list is empty, shoAns stays 0 and the
            ' final loop falls back to m_recSelectAccounts.
            If rdoReviews.Checked = True Then
                lngMax = lstReview.Items.Count - 1
                For lngCounter = 0 To lngMax Step 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    lstMain.Items.Add(lstReview.Items.Item(lngCounter))
                    shoAns = 1
                Next lngCounter
            End If
            If rdoReviewLetters.Checked = True Then
                lngMax = lstReviewLetters.Items.Count - 1
                For lngCounter = 0 To lngMax Step 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    lstMain.Items.Add(lstReviewLetters.Items.Item(lngCounter))
                    shoAns = 1
                Next lngCounter
            End If
            If rdoWIP.Checked = True Then
                lngMax = lstWIP.Items.Count - 1
                For lngCounter = 0 To lngMax Step 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    lstMain.Items.Add(lstWIP.Items.Item(lngCounter))
                    shoAns = 1
                Next lngCounter
            End If
            If rdoExpiringSOL.Checked = True Then
                lngMax = lstExpiringSOL.Items.Count - 1
                For lngCounter = 0 To lngMax Step 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    lstMain.Items.Add(lstExpiringSOL.Items.Item(lngCounter))
                    shoAns = 1
                Next lngCounter
            End If
            If rdoExpiringAgreements.Checked = True Then
                lngMax = lstExpiringAgreements.Items.Count - 1
                For lngCounter = 0 To lngMax Step 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    lstMain.Items.Add(lstExpiringAgreements.Items.Item(lngCounter))
                    shoAns = 1
                Next lngCounter
            End If
            If rdoLatePayments.Checked = True Then
                lngMax = lstLatePayments.Items.Count - 1
                For lngCounter = 0 To lngMax Step 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    lstMain.Items.Add(lstLatePayments.Items.Item(lngCounter))
                    shoAns = 1
                Next lngCounter
            End If
            If rdoGarnishments.Checked = True Then
                lngMax = lstGarnishments.Items.Count - 1
                For lngCounter = 0 To lngMax Step 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    lstMain.Items.Add(lstGarnishments.Items.Item(lngCounter))
                    shoAns = 1
                Next lngCounter
            End If
            ' Items in this list are debtor ID numbers, not accounts. Each one is resolved through
            ' DebtorIndex, and one ID can yield several account numbers.
            If rdoVerifyAddresses.Checked = True Then
                lngMax = lstVerifyAddresses.Items.Count - 1
                For lngCounter = 0 To lngMax Step 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    strIDNumber = lstVerifyAddresses.Items.Item(lngCounter)
                    strMySQL = "SELECT Judgment.AccountNumber"
                    strMySQL = strMySQL & " FROM DebtorIndex INNER JOIN Judgment ON"
                    strMySQL = strMySQL & " (Judgment.OnlineID = DebtorIndex.OnlineID)"
                    strMySQL = strMySQL & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber)"
                    strMySQL = strMySQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    ' For an inner join, the NeedDelete test in the ON clause filters exactly as
                    ' it would in WHERE.
                    strMySQL = strMySQL & " WHERE DebtorIndex.IDNumber = '" & Replace(strIDNumber, "'", "''") & "'"
                    If lblAccountStatus.Text > "" Then
                        strMySQL = strMySQL & " AND Judgment.OtherStatus = '" & Replace(lblAccountStatus.Text, "'", "''") & "'"
                    End If
                    strMySQL = strMySQL & " AND DebtorIndex.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strMySQL
                    m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber())
                    m_strWhichRead = "2"
                    ReadData()

                    strIDNumber = ""
                    ' The lookup rows for this ID come from m_recSelect2. They are replaced by the
                    ' next ID's lookup, so they are copied into lstMain immediately.
                    If m_recSelect2.Rows.Count > 0 Then

                        shoRecordCount = m_recSelect2.Rows.Count - 1
                        For shoList = 0 To shoRecordCount Step 1
                            m_shoStatusBar = m_shoStatusBar + 1
                            If m_shoStatusBar > m_shoBarMax Then
                                m_shoStatusBar = 0
                            End If
                            ProgressBar1.Value = m_shoStatusBar
                            System.Windows.Forms.Application.DoEvents()

                            strAccount = Trim(m_recSelect2.Rows(shoList)("AccountNumber").ToString)
                            If strAccount > "" Then
                                lstMain.Items.Add(strAccount)
                            End If

                            ' Set even when the account cell is blank. If every row is blank,
                            ' lstMain stays empty, the final loop runs zero times and the "no
                            ' accounts" message appears.
                            shoAns = 1

                        Next shoList

                    End If

                Next lngCounter
            End If
            ' Same ID-to-account lookup as the address option, but without the OtherStatus filter
            ' and without stepping the progress bar per result row.
            If rdoPossGarnishments.Checked = True Then
                lngMax = lstPossGarnishments.Items.Count - 1
                For lngCounter = 0 To lngMax Step 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    strIDNumber = lstPossGarnishments.Items.Item(lngCounter)
                    strMySQL = "SELECT Judgment.AccountNumber"
                    strMySQL = strMySQL & " FROM DebtorIndex INNER JOIN Judgment ON"
                    strMySQL = strMySQL & " (Judgment.OnlineID = DebtorIndex.OnlineID)"
                    strMySQL = strMySQL & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber)"
                    strMySQL = strMySQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strMySQL = strMySQL & " WHERE DebtorIndex.IDNumber = '" & Replace(strIDNumber, "'", "''") & "'"
                    strMySQL = strMySQL & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strMySQL
                    m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber())
                    m_strWhichRead = "2"
                    ReadData()

                    strIDNumber = ""
                    If m_recSelect2.Rows.Count > 0 Then

                        shoRecordCount = m_recSelect2.Rows.Count - 1
                        For shoList = 0 To shoRecordCount Step 1
                            strAccount = Trim(m_recSelect2.Rows(shoList)("AccountNumber").ToString)
                            If strAccount > "" Then
                                lstMain.Items.Add(strAccount)
                            End If

                            shoAns = 1

                        Next shoList

                    End If

                Next lngCounter
            End If
            If rdoContractsOutReview.Checked = True Then
                lngMax = lstContractsOut.Items.Count - 1
                For lngCounter = 0 To lngMax Step 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    lstMain.Items.Add(lstContractsOut.Items.Item(lngCounter))
                    shoAns = 1
                Next lngCounter
            End If

            ' Chooses the source of the final loop. For example, if rdoWIP was checked with 3
            ' items, shoAns is 1 and shoRecordCount is 2, so indexes 0 to 2 of lstMain are used.
            ' An empty source gives -1 and the loop does not run.
            If shoAns = 0 Then
                shoRecordCount = m_recSelectAccounts.Rows.Count - 1
            End If
            If shoAns = 1 Then
                shoRecordCount = lstMain.Items.Count - 1
            End If
            For lngCounter = 0 To shoRecordCount Step 1
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then
                    m_shoStatusBar = 0
                End If
                ProgressBar1.Value = m_shoStatusBar
                System.Windows.Forms.Application.DoEvents()

                If shoAns = 0 Then
                    ' Blank account numbers from the query are not filtered here. They are still
                    ' searched for and inserted.
                    strAccount = Trim(m_recSelectAccounts.Rows(lngCounter)("AccountNumber").ToString)
                Else
                    strAccount = lstMain.Items.Item(lngCounter)
                End If
                strFileToUse = strAccount

                shoFound = 0

                ' Linear search: lngOtherCount counts from 1 and compares the item at index
                ' lngOtherCount - 1. For example, with lstAccounts holding A1 and B2, searching B2
                ' fails at 1, matches at 2 and stops. This method never clears lstAccounts, so an
                ' account listed by an earlier run is skipped too.
                If lstAccounts.Items.Count > 0 Then
                    lngOtherCount = 0
                    Do
                        lngOtherCount = lngOtherCount + 1
                        If strFileToUse = lstAccounts.Items.Item(lngOtherCount - 1) Then
                            shoFound = 1
                        End If
                    Loop Until shoFound = 1 Or lngOtherCount = lstAccounts.Items.Count
                End If

                If shoFound = 0 Then
                    ' The account is listed before the insert, so a repeat later in this same run
                    ' is caught by the search above.
                    lstAccounts.Items.Add(strFileToUse)

                    strInsertSQL = "INSERT INTO Contact1 ("
                    strInsertSQL = strInsertSQL & "ACCOUNTNO, strDatabase, OnlineID"
                    strInsertSQL = strInsertSQL & ") VALUES ("
                    strInsertSQL = strInsertSQL & "'" & Replace(strAccount, "'", "''") & "'"
                    ' The Short slot number is converted to text, so slot 2 is stored as '2'.
                    strInsertSQL = strInsertSQL & ", '" & Trim(p_shoDataBase) & "'"
                    strInsertSQL = strInsertSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strInsertSQL = strInsertSQL & ");"

                    If m_Connection7A.State = ConnectionState.Closed Or m_Connection7A.State = ConnectionState.Broken Then
                        GetConnection7A()
                        ' Returning here keeps the rows already inserted in this run and leaves
                        ' the buttons disabled.
                        If m_Connection7A.State <> ConnectionState.Open Then Exit Sub
                    End If
                    m_command7A.CommandText = strInsertSQL
                    m_command7A.ExecuteNonQuery()

                    shoDid = 1

                End If

            Next lngCounter

        Else

            ' Only the file name is taken from the dialog. Any result other than Cancel counts as
            ' a choice.
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select an .xls or .xlsx Format Spreadsheet File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Excel Spreadsheets (*.xls; *.xlsx)|*.xls; *.xlsx"
            OpenFileDialog1.FilterIndex = 1
            If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                strFile = OpenFileDialog1.FileName
            End If
            If strFile > "" Then

                ' Only a name ending in xlsx, in any letter case, uses the ACE 12.0 provider. For
                ' example, list.xlsx gives XLSX and uses ACE, while list.xls gives .XLS and uses
                ' Jet 4.0.
                If UCase(Microsoft.VisualBasic.Right(strFile, 4)) = UCase("xlsx") Then
                    cnnExcel = New OleDb.OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0;Data Source= " & strFile & ";Extended Properties=Excel 12.0;")
                Else
                    cnnExcel = New OleDb.OleDbConnection("provider=microsoft.jet.oledb.4.0;data source = " & strFile & ";extended properties=excel 8.0;")
                End If

                Try
                    ' A failure here, such as the file being open in Excel, restores the controls
                    ' and returns with Contact1 already emptied.
                    cnnExcel.Open()
                Catch excError As Exception
                    cnnExcel.Dispose()
                    MsgBox("A connection to spreadsheet: " & strFile & " failed to open. Try closing the spreadsheet and trying again.", MsgBoxStyle.OkOnly)
                    Panel3.Visible = False
                    cmdExit.Enabled = True
                    cmdResetList1.Enabled = True
                    cmdResetList2.Enabled = True
                    cmdResetList3.Enabled = True
                    CmdManualDialer.Enabled = True
                    cmdPopSelectAccounts.Enabled = True
                    lstStates.Enabled = True
                    lstNameList.Enabled = True
                    Panel5.Enabled = True
                    If p_shoQuickCollectSelect(p_shoDataBase) = 1 Then
                        Panel2.Enabled = True
                    End If
                    Panel6.Enabled = True
                    Panel7.Enabled = True
                    Exit Sub
                End Try

                ' The sheet must be named Sheet1, and its first row must hold an AccountNumber
                ' heading, because the provider by default reads the first row as column names.
                strMySQL = "SELECT AccountNumber FROM [Sheet1$];"

                ' DataAdapter.Fill appends to a table's existing rows, so earlier lookup rows are
                ' cleared first to keep them out of the import.
                m_recSelect2.Clear()
                Try
                    ' The connection was just opened, so these checks reopen it only if its state
                    ' changed in between.
                    If cnnExcel.State = ConnectionState.Broken Then
                        cnnExcel.Close()
                    End If
                    If cnnExcel.State = ConnectionState.Closed Then
                        cnnExcel.Open()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(strMySQL, cnnExcel)
                    m_daDataAdapter.Fill(m_recSelect2)
                Finally
                    ' The Excel connection is disposed whether or not Fill succeeds. A failing
                    ' Fill still leaves the method through its exception.
                    cnnExcel.Dispose()
                End Try

                strAccount = ""
                ' Reset so that the final check reflects only rows inserted from the sheet.
                shoDid = 0
                If m_recSelect2.Rows.Count > 0 Then
                    shoRecordCount = m_recSelect2.Rows.Count - 1
                    ' Unlike the database branch, this loop does not check lstAccounts. Every
                    ' non-blank cell is inserted, repeats within the sheet included.
                    For shoList = 0 To shoRecordCount Step 1
                        m_shoStatusBar = m_shoStatusBar + 1
                        If m_shoStatusBar > m_shoBarMax Then
                            m_shoStatusBar = 0
                        End If
                        ProgressBar1.Value = m_shoStatusBar
                        System.Windows.Forms.Application.DoEvents()

                        strAccount = Trim(m_recSelect2.Rows(shoList)("AccountNumber").ToString)
                        If strAccount > "" Then

                            strInsertSQL = "INSERT INTO Contact1 ("
                            strInsertSQL = strInsertSQL & "ACCOUNTNO, strDatabase, OnlineID"
                            strInsertSQL = strInsertSQL & ") VALUES ("
                            strInsertSQL = strInsertSQL & "'" & Replace(strAccount, "'", "''") & "'"
                            strInsertSQL = strInsertSQL & ", '" & Trim(p_shoDataBase) & "'"
                            strInsertSQL = strInsertSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strInsertSQL = strInsertSQL & ");"

                            If m_Connection7A.State = ConnectionState.Closed Or m_Connection7A.State = ConnectionState.Broken Then
                                GetConnection7A()
                                If m_Connection7A.State <> ConnectionState.Open Then Exit Sub
                            End If
                            m_command7A.CommandText = strInsertSQL
                            m_command7A.ExecuteNonQuery()

                            shoDid = 1

                        End If

                    Next shoList
                End If

            End If

        End If

        ' With nothing inserted, the form restores its controls and stays open. Panel2 is
        ' re-enabled only when quick-collect selection is on, mirroring the other exits.
        If shoDid = 0 Then
            MsgBox("There are no accounts to Populate!", MsgBoxStyle.Critical)
            Panel3.Visible = False
            cmdExit.Enabled = True
            cmdResetList1.Enabled = True
            cmdResetList2.Enabled = True
            cmdResetList3.Enabled = True
            CmdManualDialer.Enabled = True
            cmdPopSelectAccounts.Enabled = True
            lstStates.Enabled = True
            lstNameList.Enabled = True
            Panel5.Enabled = True
            If p_shoQuickCollectSelect(p_shoDataBase) = 1 Then
                Panel2.Enabled = True
            End If
            Panel6.Enabled = True
            Panel7.Enabled = True
        Else
            If p_strCompanyID = p_strBrisanixID Then
            End If
            ' Records that the form closed after a successful populate before it closes itself.
            m_shoWhereToGo = 1
            Me.Close()
        End If

    End Sub

End Class
