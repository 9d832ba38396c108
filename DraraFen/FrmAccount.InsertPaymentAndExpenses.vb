' Re-enables a debtor's letter, mail-merge and settlement controls on the account form, ticks
' every search-needed box for a debtor, and adds blank Payment1 and Expenses rows for the current
' account. The enable and mark routines come in mirror pairs, one per debtor, and depend only on
' the state of other controls on this form. Each insert routine first writes its row. It then
' rebuilds the DranoRenRI sync tickets for that table and account: untagged tickets are deleted
' and one ticket is written per online user of the current database. Each statement is built in
' m_strSQL, and m_strErrorLine is set to the current source line, before WriteData is called.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns debtor 1's editable controls back on, row by row, based on what is already selected.
    ''' Controls are only ever switched on here and never off, so a row whose condition fails keeps
    ''' whatever Enabled state it had before. The twelve letter rows (suffixes 011 to 121) each
    ''' follow their own NeedLetter checkbox. The twenty-five merge rows (011 to 251) each follow
    ''' whether their merge label holds any text.
    ''' </summary>
    Private Sub EnableDebtor1Letters()

        ' A letter row's print date, due date, letter and payroll controls open only when that
        ' row's NeedLetter box is ticked. For example, if only rows 02 and 05 are ticked, just
        ' those two rows get their four controls enabled.
        If chkNeedLetter011.Checked = True Then
            txtToPrintDate011.Enabled = True
            txtDueDate011.Enabled = True
            chkLetter011.Enabled = True
            chkPayroll011.Enabled = True
        End If
        If chkNeedLetter021.Checked = True Then
            txtToPrintDate021.Enabled = True
            txtDueDate021.Enabled = True
            chkLetter021.Enabled = True
            chkPayroll021.Enabled = True
        End If
        If chkNeedLetter031.Checked = True Then
            txtToPrintDate031.Enabled = True
            txtDueDate031.Enabled = True
            chkLetter031.Enabled = True
            chkPayroll031.Enabled = True
        End If
        If chkNeedLetter041.Checked = True Then
            txtToPrintDate041.Enabled = True
            txtDueDate041.Enabled = True
            chkLetter041.Enabled = True
            chkPayroll041.Enabled = True
        End If
        If chkNeedLetter051.Checked = True Then
            txtToPrintDate051.Enabled = True
            txtDueDate051.Enabled = True
            chkLetter051.Enabled = True
            chkPayroll051.Enabled = True
        End If
        If chkNeedLetter061.Checked = True Then
            txtToPrintDate061.Enabled = True
            txtDueDate061.Enabled = True
            chkLetter061.Enabled = True
            chkPayroll061.Enabled = True
        End If
        If chkNeedLetter071.Checked = True Then
            txtToPrintDate071.Enabled = True
            txtDueDate071.Enabled = True
            chkLetter071.Enabled = True
            chkPayroll071.Enabled = True
        End If
        If chkNeedLetter081.Checked = True Then
            txtToPrintDate081.Enabled = True
            txtDueDate081.Enabled = True
            chkLetter081.Enabled = True
            chkPayroll081.Enabled = True
        End If
        If chkNeedLetter091.Checked = True Then
            txtToPrintDate091.Enabled = True
            txtDueDate091.Enabled = True
            chkLetter091.Enabled = True
            chkPayroll091.Enabled = True
        End If
        If chkNeedLetter101.Checked = True Then
            txtToPrintDate101.Enabled = True
            txtDueDate101.Enabled = True
            chkLetter101.Enabled = True
            chkPayroll101.Enabled = True
        End If
        If chkNeedLetter111.Checked = True Then
            txtToPrintDate111.Enabled = True
            txtDueDate111.Enabled = True
            chkLetter111.Enabled = True
            chkPayroll111.Enabled = True
        End If
        If chkNeedLetter121.Checked = True Then
            txtToPrintDate121.Enabled = True
            txtDueDate121.Enabled = True
            chkLetter121.Enabled = True
            chkPayroll121.Enabled = True
        End If
        ' String comparison with > "" is true for any non-empty text. So a merge row becomes
        ' editable only once its label has a merge name, and a blank label leaves the date box and
        ' picker untouched.
        If lblMailMerge011.Text > "" Then
            txtPrintDateMerge011.Enabled = True
            PickDateMerge011.Enabled = True
        End If
        If lblMailMerge021.Text > "" Then
            txtPrintDateMerge021.Enabled = True
            PickDateMerge021.Enabled = True
        End If
        If lblMailMerge031.Text > "" Then
            txtPrintDateMerge031.Enabled = True
            PickDateMerge031.Enabled = True
        End If
        If lblMailMerge041.Text > "" Then
            txtPrintDateMerge041.Enabled = True
            PickDateMerge041.Enabled = True
        End If
        If lblMailMerge051.Text > "" Then
            txtPrintDateMerge051.Enabled = True
            PickDateMerge051.Enabled = True
        End If
        If lblMailMerge061.Text > "" Then
            txtPrintDateMerge061.Enabled = True
            PickDateMerge061.Enabled = True
        End If
        If lblMailMerge071.Text > "" Then
            txtPrintDateMerge071.Enabled = True
            PickDateMerge071.Enabled = True
        End If
        If lblMailMerge081.Text > "" Then
            txtPrintDateMerge081.Enabled = True
            PickDateMerge081.Enabled = True
        End If
        If lblMailMerge091.Text > "" Then
            txtPrintDateMerge091.Enabled = True
            PickDateMerge091.Enabled = True
        End If
        If lblMailMerge101.Text > "" Then
            txtPrintDateMerge101.Enabled = True
            PickDateMerge101.Enabled = True
        End If
        If lblMailMerge111.Text > "" Then
            txtPrintDateMerge111.Enabled = True
            PickDateMerge111.Enabled = True
        End If
        If lblMailMerge121.Text > "" Then
            txtPrintDateMerge121.Enabled = True
            PickDateMerge121.Enabled = True
        End If
        If lblMailMerge131.Text > "" Then
            txtPrintDateMerge131.Enabled = True
            PickDateMerge131.Enabled = True
        End If
        If lblMailMerge141.Text > "" Then
            txtPrintDateMerge141.Enabled = True
            PickDateMerge141.Enabled = True
        End If
        If lblMailMerge151.Text > "" Then
            txtPrintDateMerge151.Enabled = True
            PickDateMerge151.Enabled = True
        End If
        If lblMailMerge161.Text > "" Then
            txtPrintDateMerge161.Enabled = True
            PickDateMerge161.Enabled = True
        End If
        If lblMailMerge171.Text > "" Then
            txtPrintDateMerge171.Enabled = True
            PickDateMerge171.Enabled = True
        End If
        If lblMailMerge181.Text > "" Then
            txtPrintDateMerge181.Enabled = True
            PickDateMerge181.Enabled = True
            ' From row 18 onward each merge row also has a garnishee name combo. It is enabled
            ' only when the account is marked as a judgment, and only if the row's label is
            ' non-empty, because the check sits inside the label test.
            If rdoJudgment.Checked = True Then
                cboMergeGarnName181.Enabled = True
            End If
        End If
        If lblMailMerge191.Text > "" Then
            txtPrintDateMerge191.Enabled = True
            PickDateMerge191.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName191.Enabled = True
            End If
        End If
        If lblMailMerge201.Text > "" Then
            txtPrintDateMerge201.Enabled = True
            PickDateMerge201.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName201.Enabled = True
            End If
        End If
        If lblMailMerge211.Text > "" Then
            txtPrintDateMerge211.Enabled = True
            PickDateMerge211.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName211.Enabled = True
            End If
        End If
        If lblMailMerge221.Text > "" Then
            txtPrintDateMerge221.Enabled = True
            PickDateMerge221.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName221.Enabled = True
            End If
        End If
        If lblMailMerge231.Text > "" Then
            txtPrintDateMerge231.Enabled = True
            PickDateMerge231.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName231.Enabled = True
            End If
        End If
        If lblMailMerge241.Text > "" Then
            txtPrintDateMerge241.Enabled = True
            PickDateMerge241.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName241.Enabled = True
            End If
        End If
        If lblMailMerge251.Text > "" Then
            txtPrintDateMerge251.Enabled = True
            PickDateMerge251.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName251.Enabled = True
            End If
        End If

        ' From here on every control is enabled without any condition. The settlement type,
        ' payment schedule and amount fields always become editable, whatever the letter rows
        ' hold.
        chkNeither1.Enabled = True
        chkSkipStatement1.Enabled = True

        rdoSettlePer1.Enabled = True
        rdoSettleDollar1.Enabled = True
        rdoDays1.Enabled = True
        rdoMonthly1.Enabled = True
        txtNumberofDays1.Enabled = True
        txtPaymentAmount1.Enabled = True
        txtLetterSettlePer1.Enabled = True
        txtLetterSettle1.Enabled = True

        ' The letter panel is hidden rather than enabled, so after this call the panel no longer
        ' covers the controls that were just switched on.
        PanelLetter1.Visible = False

        cmdNote2Debtor1.Enabled = True
        txtPaymentStartDate1.Enabled = True
        txtLetterReviewDate1.Enabled = True
        cmdResetDates1.Enabled = True
        cmdNote2Debtor1.Enabled = True

    End Sub
    ''' <summary>
    ''' Debtor 2 counterpart of EnableDebtor1Letters with the same rules: the twelve letter rows
    ''' follow their own NeedLetter boxes (suffixes 012 to 122), and the merge rows follow merge
    ''' label text. Controls are only switched on and never off.
    ''' </summary>
    Private Sub EnableDebtor2Letters()

        If chkNeedLetter012.Checked = True Then
            txtToPrintDate012.Enabled = True
            txtDueDate012.Enabled = True
            chkLetter012.Enabled = True
            chkPayroll012.Enabled = True
        End If
        If chkNeedLetter022.Checked = True Then
            txtToPrintDate022.Enabled = True
            txtDueDate022.Enabled = True
            chkLetter022.Enabled = True
            chkPayroll022.Enabled = True
        End If
        If chkNeedLetter032.Checked = True Then
            txtToPrintDate032.Enabled = True
            txtDueDate032.Enabled = True
            chkLetter032.Enabled = True
            chkPayroll032.Enabled = True
        End If
        If chkNeedLetter042.Checked = True Then
            txtToPrintDate042.Enabled = True
            txtDueDate042.Enabled = True
            chkLetter042.Enabled = True
            chkPayroll042.Enabled = True
        End If
        If chkNeedLetter052.Checked = True Then
            txtToPrintDate052.Enabled = True
            txtDueDate052.Enabled = True
            chkLetter052.Enabled = True
            chkPayroll052.Enabled = True
        End If
        If chkNeedLetter062.Checked = True Then
            txtToPrintDate062.Enabled = True
            txtDueDate062.Enabled = True
            chkLetter062.Enabled = True
            chkPayroll062.Enabled = True
        End If
        If chkNeedLetter072.Checked = True Then
            txtToPrintDate072.Enabled = True
            txtDueDate072.Enabled = True
            chkLetter072.Enabled = True
            chkPayroll072.Enabled = True
        End If
        If chkNeedLetter082.Checked = True Then
            txtToPrintDate082.Enabled = True
            txtDueDate082.Enabled = True
            chkLetter082.Enabled = True
            chkPayroll082.Enabled = True
        End If
        If chkNeedLetter092.Checked = True Then
            txtToPrintDate092.Enabled = True
            txtDueDate092.Enabled = True
            chkLetter092.Enabled = True
            chkPayroll092.Enabled = True
        End If
        If chkNeedLetter102.Checked = True Then
            txtToPrintDate102.Enabled = True
            txtDueDate102.Enabled = True
            chkLetter102.Enabled = True
            chkPayroll102.Enabled = True
        End If
        If chkNeedLetter112.Checked = True Then
            txtToPrintDate112.Enabled = True
            txtDueDate112.Enabled = True
            chkLetter112.Enabled = True
            chkPayroll112.Enabled = True
        End If
        If chkNeedLetter122.Checked = True Then
            txtToPrintDate122.Enabled = True
            txtDueDate122.Enabled = True
            chkLetter122.Enabled = True
            chkPayroll122.Enabled = True
        End If
        ' The merge rows test the labels ending in 1 and enable the date controls ending in 2. So
        ' debtor 2 gets a merge row exactly when the matching merge label has text, the same test
        ' that debtor 1's rows use.
        If lblMailMerge011.Text > "" Then
            txtPrintDateMerge012.Enabled = True
            PickDateMerge012.Enabled = True
        End If
        If lblMailMerge021.Text > "" Then
            txtPrintDateMerge022.Enabled = True
            PickDateMerge022.Enabled = True
        End If
        If lblMailMerge031.Text > "" Then
            txtPrintDateMerge032.Enabled = True
            PickDateMerge032.Enabled = True
        End If
        If lblMailMerge041.Text > "" Then
            txtPrintDateMerge042.Enabled = True
            PickDateMerge042.Enabled = True
        End If
        If lblMailMerge051.Text > "" Then
            txtPrintDateMerge052.Enabled = True
            PickDateMerge052.Enabled = True
        End If
        If lblMailMerge061.Text > "" Then
            txtPrintDateMerge062.Enabled = True
            PickDateMerge062.Enabled = True
        End If
        If lblMailMerge071.Text > "" Then
            txtPrintDateMerge072.Enabled = True
            PickDateMerge072.Enabled = True
        End If
        If lblMailMerge081.Text > "" Then
            txtPrintDateMerge082.Enabled = True
            PickDateMerge082.Enabled = True
        End If
        If lblMailMerge091.Text > "" Then
            txtPrintDateMerge092.Enabled = True
            PickDateMerge092.Enabled = True
        End If
        If lblMailMerge101.Text > "" Then
            txtPrintDateMerge102.Enabled = True
            PickDateMerge102.Enabled = True
        End If
        If lblMailMerge111.Text > "" Then
            txtPrintDateMerge112.Enabled = True
            PickDateMerge112.Enabled = True
        End If
        If lblMailMerge121.Text > "" Then
            txtPrintDateMerge122.Enabled = True
            PickDateMerge122.Enabled = True
        End If
        If lblMailMerge131.Text > "" Then
            txtPrintDateMerge132.Enabled = True
            PickDateMerge132.Enabled = True
        End If
        If lblMailMerge141.Text > "" Then
            txtPrintDateMerge142.Enabled = True
            PickDateMerge142.Enabled = True
        End If
        If lblMailMerge151.Text > "" Then
            txtPrintDateMerge152.Enabled = True
            PickDateMerge152.Enabled = True
        End If
        If lblMailMerge161.Text > "" Then
            txtPrintDateMerge162.Enabled = True
            PickDateMerge162.Enabled = True
        End If
        If lblMailMerge171.Text > "" Then
            txtPrintDateMerge172.Enabled = True
            PickDateMerge172.Enabled = True
        End If
        ' Rows 18 to 25 also enable debtor 2's garnishee name combo, but only when the row's merge
        ' label has text and the judgment option is selected.
        If lblMailMerge181.Text > "" Then
            txtPrintDateMerge182.Enabled = True
            PickDateMerge182.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName182.Enabled = True
            End If
        End If
        If lblMailMerge191.Text > "" Then
            txtPrintDateMerge192.Enabled = True
            PickDateMerge192.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName192.Enabled = True
            End If
        End If
        If lblMailMerge201.Text > "" Then
            txtPrintDateMerge202.Enabled = True
            PickDateMerge202.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName202.Enabled = True
            End If
        End If
        If lblMailMerge211.Text > "" Then
            txtPrintDateMerge212.Enabled = True
            PickDateMerge212.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName212.Enabled = True
            End If
        End If
        If lblMailMerge221.Text > "" Then
            txtPrintDateMerge222.Enabled = True
            PickDateMerge222.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName222.Enabled = True
            End If
        End If
        If lblMailMerge231.Text > "" Then
            txtPrintDateMerge232.Enabled = True
            PickDateMerge232.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName232.Enabled = True
            End If
        End If
        If lblMailMerge241.Text > "" Then
            txtPrintDateMerge242.Enabled = True
            PickDateMerge242.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName242.Enabled = True
            End If
        End If
        If lblMailMerge251.Text > "" Then
            txtPrintDateMerge252.Enabled = True
            PickDateMerge252.Enabled = True
            If rdoJudgment.Checked = True Then
                cboMergeGarnName252.Enabled = True
            End If
        End If

        ' The settlement and payment fields are enabled unconditionally. They are set in a
        ' different order than in the debtor 1 routine, but they end up in the same state.
        rdoSettlePer2.Enabled = True
        rdoSettleDollar2.Enabled = True
        chkNeither2.Enabled = True
        chkSkipStatement2.Enabled = True
        rdoDays2.Enabled = True
        rdoMonthly2.Enabled = True
        txtNumberofDays2.Enabled = True
        txtPaymentAmount2.Enabled = True
        txtLetterSettlePer2.Enabled = True
        txtLetterSettle2.Enabled = True

        PanelLetter2.Visible = False

        cmdNote2Debtor2.Enabled = True
        txtPaymentStartDate2.Enabled = True
        txtLetterReviewDate2.Enabled = True
        cmdResetDates2.Enabled = True
        cmdNote2Debtor2.Enabled = True

    End Sub
    ''' <summary>
    ''' Adds an empty Payment1 row keyed by the current account number, then rebuilds the sync
    ''' tickets for that row. The steps must run in order: insert, delete the untagged tickets, then
    ''' insert one ticket per online user.
    ''' </summary>
    Private Sub InsertPayment1()

        Dim l_intRecord As Short
        Dim l_strID As String
        Dim l_strTable As String

        ' The form-level flag is set to 1 before any statement is built or written. InsertExpenses
        ' sets no such flag.
        m_shoInsertPayment = 1
        ' Single quotes in the account number and online ID are doubled so the values stay inside
        ' their SQL string literals. For example, O'Neil becomes 'O''Neil'. The UTC timestamp is
        ' concatenated as text, so its format follows the current culture's date and time format.
        m_strSQL = "INSERT INTO Payment1 (AccountNumber, RecordStamp, OnlineID)" & " VALUES ('" & Replace(m_strAccountNumber, "'", "''") & "'" & ", '" & Now.ToUniversalTime & "'" & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "');"

        ' StackFrame(True) captures file information, and GetFileLineNumber returns this source
        ' line, or 0 when no debug symbols are available. This value is recorded in m_strErrorLine
        ' just before each WriteData call.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        WriteData()

        'Sync-RI: Add a ticket for each user
        l_strTable = "Payment1"
        ' The sync ticket's RecordID is the account number itself, so the tickets for Payment1 and
        ' Expenses differ only in WhichTable.
        l_strID = m_strAccountNumber
        ' Only tickets whose Tagged column is empty or NULL are removed, matched on record, online
        ' ID and table. Tagged tickets for the same record survive, and the new tickets below are
        ' added alongside them.
        m_strSQL = "DELETE FROM DranoRenRI" & " WHERE RecordID = '" & Replace(l_strID, "'", "''") & "'" & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'" & " AND WhichTable = '" & l_strTable & "'" & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        WriteData()
        ' The loop runs from 1 up to the online user count for the current database. With 3 users
        ' it writes 3 tickets, using p_strOnlineUsers entries 1, 2 and 3. With 0 users the loop
        ' body is skipped, so the delete above leaves no untagged tickets for this record.
        For l_intRecord = 1 To p_shoOnlineUsers(p_shoDataBase)
            ' Each ticket names one user in WhoFor. The user name is quote-doubled like the other
            ' values. The table name is inserted as written, because it is the fixed literal set
            ' above.
            m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable" & ") VALUES (" & "'" & Replace(l_strID, "'", "''") & "'" & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'" & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, l_intRecord), "'", "''") & "'" & ", '" & l_strTable & "'" & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            WriteData()
        Next

    End Sub
    ''' <summary>
    ''' Adds an empty Expenses row for the current account and rebuilds its sync tickets. The
    ''' sequence is the same as InsertPayment1: insert the row, delete the untagged tickets, then
    ''' add one ticket per online user.
    ''' </summary>
    Private Sub InsertExpenses()

        Dim l_intRecord As Short
        Dim l_strID As String
        Dim l_strTable As String

        ' The values are built the same way as the Payment1 insert: quote-doubled account number
        ' and online ID, plus the UTC timestamp as culture-formatted text.
        m_strSQL = "INSERT INTO Expenses (AccountNumber, RecordStamp, OnlineID)" & " VALUES ('" & Replace(m_strAccountNumber, "'", "''") & "'" & ", '" & Now.ToUniversalTime & "'" & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "');"

        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        WriteData()

        'Sync-RI: Add a ticket for each user
        l_strTable = "Expenses"
        l_strID = m_strAccountNumber
        ' Clears only the untagged Expenses tickets for this account and online ID. Payment1
        ' tickets for the same account are left alone because WhichTable differs.
        m_strSQL = "DELETE FROM DranoRenRI" & " WHERE RecordID = '" & Replace(l_strID, "'", "''") & "'" & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'" & " AND WhichTable = '" & l_strTable & "'" & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        WriteData()
        ' Writes one ticket per online user, indexed from 1. A zero user count writes nothing.
        For l_intRecord = 1 To p_shoOnlineUsers(p_shoDataBase)
            m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable" & ") VALUES (" & "'" & Replace(l_strID, "'", "''") & "'" & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'" & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, l_intRecord), "'", "''") & "'" & ", '" & l_strTable & "'" & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            WriteData()
        Next

    End Sub
    ''' <summary>
    ''' Ticks all fifteen search-needed boxes for debtor 1: the skiptrace box plus searches 02
    ''' through 15. Nothing is ever unticked here. Setting Checked on a box that is already ticked
    ''' raises no CheckedChanged event, so handlers run only for boxes that actually change.
    ''' </summary>
    Private Sub MarkDebtor1Searches()

        ' The skiptrace box stands in for search 01 in this numbering, which is why the list
        ' continues from 02.
        chkSkiptrace_Needed1.Checked = True
        chkSearch02_Needed1.Checked = True
        chkSearch03_Needed1.Checked = True
        chkSearch04_Needed1.Checked = True
        chkSearch05_Needed1.Checked = True
        chkSearch06_Needed1.Checked = True
        chkSearch07_Needed1.Checked = True
        chkSearch08_Needed1.Checked = True
        chkSearch09_Needed1.Checked = True
        chkSearch10_Needed1.Checked = True
        chkSearch11_Needed1.Checked = True
        chkSearch12_Needed1.Checked = True
        chkSearch13_Needed1.Checked = True
        chkSearch14_Needed1.Checked = True
        chkSearch15_Needed1.Checked = True

    End Sub
    ''' <summary>
    ''' Debtor 2 counterpart of MarkDebtor1Searches. It ticks the same fifteen boxes with suffix 2
    ''' and never unticks any of them.
    ''' </summary>
    Private Sub MarkDebtor2Searches()

        chkSkiptrace_Needed2.Checked = True
        chkSearch02_Needed2.Checked = True
        chkSearch03_Needed2.Checked = True
        chkSearch04_Needed2.Checked = True
        chkSearch05_Needed2.Checked = True
        chkSearch06_Needed2.Checked = True
        chkSearch07_Needed2.Checked = True
        chkSearch08_Needed2.Checked = True
        chkSearch09_Needed2.Checked = True
        chkSearch10_Needed2.Checked = True
        chkSearch11_Needed2.Checked = True
        chkSearch12_Needed2.Checked = True
        chkSearch13_Needed2.Checked = True
        chkSearch14_Needed2.Checked = True
        chkSearch15_Needed2.Checked = True

    End Sub

End Class
