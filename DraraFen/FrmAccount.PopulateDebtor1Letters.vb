' Loads the saved letter schedule for the first debtor on the open account into the form's letters
' tab, then locks that tab's text fields when another user holds the debtor. The method clears the
' tab and queries the debtorletters table for one account, ID and OnlineID combination. It copies
' row 0 of the result into twelve letter blocks, twenty-five merge print dates, eight merge
' garnishment IDs with their looked-up names, and a group of settlement, payment and schedule
' fields. Form-level state is shared throughout: m_strSQL and m_strWhichRead drive ReadData,
' m_recSelectDL carries its result, and m_shoIsLockedD1 and m_shoDebtor1LettersChanged are left
' for the rest of the form to read. Defaults fill the settlement, payment amount and day/monthly
' choice when the row has no value for them or no row exists.
Imports Word = Microsoft.Office.Interop.Word
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System
Imports System.Data.Odbc
Imports System.Data.DataTable
Imports System.Diagnostics

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing; its result is the state of the debtor-1 letter controls plus
    ''' m_shoIsLockedD1 and m_shoDebtor1LettersChanged. Nothing here catches errors, so an exception
    ''' from ReadData, CDate, FormatCurrency or the balance conversion leaves the tab partly filled
    ''' and skips the lock check and the change-flag reset at the end.
    ''' </summary>
    Private Sub PopulateDebtor1Letters()
        ' Holds each trimmed column value as text, and later each item in the garnishment lookup.
        ' Despite its prefix it is a String, so no value is parsed as a date by putting it here.
        Dim dteTemp As String

        ' Clearing first matters because several controls are left alone below: an empty column, a
        ' letter block whose Need box is off, or no matching row. Those controls should show the
        ' cleared state rather than values from a debtor loaded earlier.
        ClearDebtor1Letters()

        ' Every key value is placed inside single quotes with any single quote doubled, so ab'c
        ' becomes ab''c and stays inside its string literal.
        m_strSQL = "SELECT debtorletters.* FROM debtorletters"
        m_strSQL = m_strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        ' The account number and the debtor-1 ID together pick this debtor's letters row; the same
        ' ID is shown in txtIDNumber1Letters at the end.
        m_strSQL = m_strSQL & " AND IDNumber = '" & Replace(m_strDebtor1ID, "'", "''") & "'"
        ' Rows flagged NeedDelete TRUE are skipped. The OR IS NULL part keeps rows where the flag
        ' was never set, since a NULL fails an = FALSE test on its own.
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' OnlineID comes from p_strOnlineID at index p_shoDataBase, the same index used for the
        ' user ID in the lock check near the end.
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        ' Stores the source line number of this statement in m_strErrorLine before the read.
        ' StackFrame(True) asks for file information, and GetFileLineNumber returns 0 when no
        ' debug symbols are available.
        m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
        ' "DL" selects which read ReadData performs. Everything after it reads the result from
        ' m_recSelectDL, so this code and that field must stay paired.
        m_strWhichRead = "DL"
        ReadData()

        ' Disable then Enable runs before any chkNeedLetter box is read below. Whatever state
        ' those two calls leave on chkNeedLetter011 through chkNeedLetter121 decides which letter
        ' blocks get loaded.
        DisableDebtor1Letters()
        EnableDebtor1Letters()

        ' Only row 0 is read, and any further matching rows are ignored. With no rows, everything
        ' up to the matching End If is skipped and the cleared controls stay; execution continues
        ' at the day/monthly default.
        If m_recSelectDL.Rows.Count > 0 Then
            ' Each of the twelve letter blocks follows one pattern for letter N. Text columns are
            ' copied only when they are non-empty after Trim, and Boolean columns tick their box
            ' only when the text is TRUE in any case. A Boolean True becomes "True" through
            ' ToString and DBNull becomes "", so a NULL flag leaves the box as it was; boxes are
            ' never set to False here.
            If chkNeedLetter011.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter1").ToString)
                ' Any non-empty string compares greater than "", so this is the not-empty test. An
                ' empty or NULL column keeps the control's current text.
                If dteTemp > "" Then
                    ' The printed date goes to a label, so it is shown but can't be edited. The
                    ' to-print and due dates go to text boxes. None are parsed as dates; the text
                    ' is copied as stored.
                    lblPrintedDate011.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter1").ToString)
                If dteTemp > "" Then
                    txtToPrintDate011.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter1").ToString)
                If dteTemp > "" Then
                    txtDueDate011.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter1").ToString)
                ' UCase makes the test accept True, TRUE or true. Any other text, including 1 or
                ' Yes, leaves the box unticked.
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter011.Checked = True
                End If

                ' The payroll print date, payroll due date and payroll flag for each letter follow
                ' the same copy-if-non-empty and TRUE rules as the letter fields above.
                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint1").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint011.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue1").ToString)
                If dteTemp > "" Then
                    txtPayrollDue011.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll1").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll011.Checked = True
                End If
            End If

            ' Letter blocks 2 through 11 differ from letter 1 only in the column suffix and the
            ' control number, e.g. PrintedDateLetter2 goes to lblPrintedDate021. A new block must
            ' match both names or it will fill the wrong control or fail on a missing column.
            If chkNeedLetter021.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter2").ToString)
                If dteTemp > "" Then
                    lblPrintedDate021.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter2").ToString)
                If dteTemp > "" Then
                    txtToPrintDate021.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter2").ToString)
                If dteTemp > "" Then
                    txtDueDate021.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter2").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter021.Checked = True
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint2").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint021.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue2").ToString)
                If dteTemp > "" Then
                    txtPayrollDue021.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll2").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll021.Checked = True
                End If
            End If

            If chkNeedLetter031.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter3").ToString)
                If dteTemp > "" Then
                    lblPrintedDate031.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter3").ToString)
                If dteTemp > "" Then
                    txtToPrintDate031.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter3").ToString)
                If dteTemp > "" Then
                    txtDueDate031.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter3").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter031.Checked = True
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint3").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint031.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue3").ToString)
                If dteTemp > "" Then
                    txtPayrollDue031.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll3").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll031.Checked = True
                End If
            End If

            If chkNeedLetter041.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter4").ToString)
                If dteTemp > "" Then
                    lblPrintedDate041.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter4").ToString)
                If dteTemp > "" Then
                    txtToPrintDate041.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter4").ToString)
                If dteTemp > "" Then
                    txtDueDate041.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter4").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter041.Checked = True
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint4").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint041.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue4").ToString)
                If dteTemp > "" Then
                    txtPayrollDue041.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll4").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll041.Checked = True
                End If
            End If

            If chkNeedLetter051.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter5").ToString)
                If dteTemp > "" Then
                    lblPrintedDate051.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter5").ToString)
                If dteTemp > "" Then
                    txtToPrintDate051.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter5").ToString)
                If dteTemp > "" Then
                    txtDueDate051.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter5").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter051.Checked = True
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint5").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint051.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue5").ToString)
                If dteTemp > "" Then
                    txtPayrollDue051.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll5").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll051.Checked = True
                End If
            End If

            If chkNeedLetter061.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter6").ToString)
                If dteTemp > "" Then
                    lblPrintedDate061.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter6").ToString)
                If dteTemp > "" Then
                    txtToPrintDate061.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter6").ToString)
                If dteTemp > "" Then
                    txtDueDate061.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter6").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter061.Checked = True
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint6").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint061.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue6").ToString)
                If dteTemp > "" Then
                    txtPayrollDue061.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll6").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll061.Checked = True
                End If
            End If

            If chkNeedLetter071.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter7").ToString)
                If dteTemp > "" Then
                    lblPrintedDate071.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter7").ToString)
                If dteTemp > "" Then
                    txtToPrintDate071.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter7").ToString)
                If dteTemp > "" Then
                    txtDueDate071.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter7").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter071.Checked = True
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint7").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint071.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue7").ToString)
                If dteTemp > "" Then
                    txtPayrollDue071.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll7").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll071.Checked = True
                End If
            End If

            If chkNeedLetter081.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter8").ToString)
                If dteTemp > "" Then
                    lblPrintedDate081.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter8").ToString)
                If dteTemp > "" Then
                    txtToPrintDate081.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter8").ToString)
                If dteTemp > "" Then
                    txtDueDate081.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter8").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter081.Checked = True
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint8").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint081.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue8").ToString)
                If dteTemp > "" Then
                    txtPayrollDue081.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll8").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll081.Checked = True
                End If
            End If

            If chkNeedLetter091.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter9").ToString)
                If dteTemp > "" Then
                    lblPrintedDate091.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter9").ToString)
                If dteTemp > "" Then
                    txtToPrintDate091.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter9").ToString)
                If dteTemp > "" Then
                    txtDueDate091.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter9").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter091.Checked = True
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint9").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint091.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue9").ToString)
                If dteTemp > "" Then
                    txtPayrollDue091.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll9").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll091.Checked = True
                End If
            End If

            If chkNeedLetter101.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter10").ToString)
                If dteTemp > "" Then
                    lblPrintedDate101.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter10").ToString)
                If dteTemp > "" Then
                    txtToPrintDate101.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter10").ToString)
                If dteTemp > "" Then
                    txtDueDate101.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter10").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter101.Checked = True
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint10").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint101.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue10").ToString)
                If dteTemp > "" Then
                    txtPayrollDue101.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll10").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll101.Checked = True
                End If
            End If

            If chkNeedLetter111.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter11").ToString)
                If dteTemp > "" Then
                    lblPrintedDate111.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter11").ToString)
                If dteTemp > "" Then
                    txtToPrintDate111.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter11").ToString)
                If dteTemp > "" Then
                    txtDueDate111.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter11").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter111.Checked = True
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint11").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint111.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue11").ToString)
                If dteTemp > "" Then
                    txtPayrollDue111.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll11").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll111.Checked = True
                End If
            End If

            ' Letter 12 is the only block that also loads LastDueDate, so txtLastDueDate1 is
            ' filled only when chkNeedLetter121 is ticked.
            If chkNeedLetter121.Checked = True Then
                dteTemp = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter12").ToString)
                If dteTemp > "" Then
                    lblPrintedDate121.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter12").ToString)
                If dteTemp > "" Then
                    txtToPrintDate121.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("DueDateLetter12").ToString)
                If dteTemp > "" Then
                    txtDueDate121.Text = dteTemp
                End If

                ' LastDueDate follows the same not-empty rule; with letter 12 not needed, the box
                ' keeps its cleared text even if the column has a value.
                dteTemp = Trim(m_recSelectDL.Rows(0)("LastDueDate").ToString)
                If dteTemp > "" Then
                    txtLastDueDate1.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("letter12").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkLetter121.Checked = True
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollPrint12").ToString)
                If dteTemp > "" Then
                    txtPayrollPrint121.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("PayrollDue12").ToString)
                If dteTemp > "" Then
                    txtPayrollDue121.Text = dteTemp
                End If

                dteTemp = Trim(m_recSelectDL.Rows(0)("Payroll12").ToString)
                If UCase(dteTemp) = "TRUE" Then
                    chkPayroll121.Checked = True
                End If
            End If

            ' Unlike the letter blocks, the merge print dates are written unconditionally, so an
            ' empty or NULL column blanks its box. Column PrintDateMergeNN goes to
            ' txtPrintDateMergeNN1, for NN from 01 to 25.
            txtPrintDateMerge011.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge01").ToString)
            txtPrintDateMerge021.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge02").ToString)
            txtPrintDateMerge031.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge03").ToString)
            txtPrintDateMerge041.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge04").ToString)
            txtPrintDateMerge051.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge05").ToString)
            txtPrintDateMerge061.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge06").ToString)
            txtPrintDateMerge071.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge07").ToString)
            txtPrintDateMerge081.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge08").ToString)
            txtPrintDateMerge091.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge09").ToString)
            txtPrintDateMerge101.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge10").ToString)
            txtPrintDateMerge111.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge11").ToString)
            txtPrintDateMerge121.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge12").ToString)
            txtPrintDateMerge131.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge13").ToString)
            txtPrintDateMerge141.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge14").ToString)
            txtPrintDateMerge151.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge15").ToString)
            txtPrintDateMerge161.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge16").ToString)
            txtPrintDateMerge171.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge17").ToString)
            txtPrintDateMerge181.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge18").ToString)
            txtPrintDateMerge191.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge19").ToString)
            txtPrintDateMerge201.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge20").ToString)
            txtPrintDateMerge211.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge21").ToString)
            txtPrintDateMerge221.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge22").ToString)
            txtPrintDateMerge231.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge23").ToString)
            txtPrintDateMerge241.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge24").ToString)
            txtPrintDateMerge251.Text = Trim(m_recSelectDL.Rows(0)("PrintDateMerge25").ToString)

            ' Each non-empty merge date is parsed with CDate and written back to Text, which turns
            ' the Date into a string in the current culture's format. A stored value whose time
            ' part is midnight comes back as the date alone. Text CDate can't parse raises
            ' InvalidCastException, and the method stops with the later fields unloaded.
            If txtPrintDateMerge011.Text > "" Then
                txtPrintDateMerge011.Text = CDate(txtPrintDateMerge011.Text)
            End If
            If txtPrintDateMerge021.Text > "" Then
                txtPrintDateMerge021.Text = CDate(txtPrintDateMerge021.Text)
            End If
            If txtPrintDateMerge031.Text > "" Then
                txtPrintDateMerge031.Text = CDate(txtPrintDateMerge031.Text)
            End If
            If txtPrintDateMerge041.Text > "" Then
                txtPrintDateMerge041.Text = CDate(txtPrintDateMerge041.Text)
            End If
            If txtPrintDateMerge051.Text > "" Then
                txtPrintDateMerge051.Text = CDate(txtPrintDateMerge051.Text)
            End If
            If txtPrintDateMerge061.Text > "" Then
                txtPrintDateMerge061.Text = CDate(txtPrintDateMerge061.Text)
            End If
            If txtPrintDateMerge071.Text > "" Then
                txtPrintDateMerge071.Text = CDate(txtPrintDateMerge071.Text)
            End If
            If txtPrintDateMerge081.Text > "" Then
                txtPrintDateMerge081.Text = CDate(txtPrintDateMerge081.Text)
            End If
            If txtPrintDateMerge091.Text > "" Then
                txtPrintDateMerge091.Text = CDate(txtPrintDateMerge091.Text)
            End If
            If txtPrintDateMerge101.Text > "" Then
                txtPrintDateMerge101.Text = CDate(txtPrintDateMerge101.Text)
            End If
            If txtPrintDateMerge111.Text > "" Then
                txtPrintDateMerge111.Text = CDate(txtPrintDateMerge111.Text)
            End If
            If txtPrintDateMerge121.Text > "" Then
                txtPrintDateMerge121.Text = CDate(txtPrintDateMerge121.Text)
            End If
            If txtPrintDateMerge131.Text > "" Then
                txtPrintDateMerge131.Text = CDate(txtPrintDateMerge131.Text)
            End If
            If txtPrintDateMerge141.Text > "" Then
                txtPrintDateMerge141.Text = CDate(txtPrintDateMerge141.Text)
            End If
            If txtPrintDateMerge151.Text > "" Then
                txtPrintDateMerge151.Text = CDate(txtPrintDateMerge151.Text)
            End If
            If txtPrintDateMerge161.Text > "" Then
                txtPrintDateMerge161.Text = CDate(txtPrintDateMerge161.Text)
            End If
            If txtPrintDateMerge171.Text > "" Then
                txtPrintDateMerge171.Text = CDate(txtPrintDateMerge171.Text)
            End If
            If txtPrintDateMerge181.Text > "" Then
                txtPrintDateMerge181.Text = CDate(txtPrintDateMerge181.Text)
            End If
            If txtPrintDateMerge191.Text > "" Then
                txtPrintDateMerge191.Text = CDate(txtPrintDateMerge191.Text)
            End If
            If txtPrintDateMerge201.Text > "" Then
                txtPrintDateMerge201.Text = CDate(txtPrintDateMerge201.Text)
            End If
            If txtPrintDateMerge211.Text > "" Then
                txtPrintDateMerge211.Text = CDate(txtPrintDateMerge211.Text)
            End If
            If txtPrintDateMerge221.Text > "" Then
                txtPrintDateMerge221.Text = CDate(txtPrintDateMerge221.Text)
            End If
            If txtPrintDateMerge231.Text > "" Then
                txtPrintDateMerge231.Text = CDate(txtPrintDateMerge231.Text)
            End If
            If txtPrintDateMerge241.Text > "" Then
                txtPrintDateMerge241.Text = CDate(txtPrintDateMerge241.Text)
            End If
            If txtPrintDateMerge251.Text > "" Then
                txtPrintDateMerge251.Text = CDate(txtPrintDateMerge251.Text)
            End If

            ' Only merge slots 18 to 25 carry a garnishment ID. They are copied unconditionally
            ' like the merge dates, so a NULL column blanks the ID box.
            txtMergeGarnID181.Text = Trim(m_recSelectDL.Rows(0)("MergeGarnID18").ToString)
            txtMergeGarnID191.Text = Trim(m_recSelectDL.Rows(0)("MergeGarnID19").ToString)
            txtMergeGarnID201.Text = Trim(m_recSelectDL.Rows(0)("MergeGarnID20").ToString)
            txtMergeGarnID211.Text = Trim(m_recSelectDL.Rows(0)("MergeGarnID21").ToString)
            txtMergeGarnID221.Text = Trim(m_recSelectDL.Rows(0)("MergeGarnID22").ToString)
            txtMergeGarnID231.Text = Trim(m_recSelectDL.Rows(0)("MergeGarnID23").ToString)
            txtMergeGarnID241.Text = Trim(m_recSelectDL.Rows(0)("MergeGarnID24").ToString)
            txtMergeGarnID251.Text = Trim(m_recSelectDL.Rows(0)("MergeGarnID25").ToString)

            ' lstMergeGarnIDList and lstMergeGarnNameList are used as parallel lists: the name at
            ' index X belongs to the ID at index X. The name list needs at least as many items as
            ' the ID list, or Items(X) throws.
            If lstMergeGarnIDList.Items.Count > 0 Then
                ' Each list item is compared with all eight slots, so one ID can fill several name
                ' boxes. If an ID occurs twice in the list, the later index wins because it is
                ' assigned last. A slot with no match keeps its current name text, and an empty
                ' slot matches an empty list item.
                For X As Long = 0 To lstMergeGarnIDList.Items.Count - 1
                    ' The item is converted to String and compared as text with each slot, so an
                    ' ID stored as 0042 won't match a list item 42.
                    dteTemp = lstMergeGarnIDList.Items(X)
                    If txtMergeGarnID181.Text = dteTemp Then
                        txtMergeGarnName181.Text = lstMergeGarnNameList.Items(X)
                    End If
                    If txtMergeGarnID191.Text = dteTemp Then
                        txtMergeGarnName191.Text = lstMergeGarnNameList.Items(X)
                    End If
                    If txtMergeGarnID201.Text = dteTemp Then
                        txtMergeGarnName201.Text = lstMergeGarnNameList.Items(X)
                    End If
                    If txtMergeGarnID211.Text = dteTemp Then
                        txtMergeGarnName211.Text = lstMergeGarnNameList.Items(X)
                    End If
                    If txtMergeGarnID221.Text = dteTemp Then
                        txtMergeGarnName221.Text = lstMergeGarnNameList.Items(X)
                    End If
                    If txtMergeGarnID231.Text = dteTemp Then
                        txtMergeGarnName231.Text = lstMergeGarnNameList.Items(X)
                    End If
                    If txtMergeGarnID241.Text = dteTemp Then
                        txtMergeGarnName241.Text = lstMergeGarnNameList.Items(X)
                    End If
                    If txtMergeGarnID251.Text = dteTemp Then
                        txtMergeGarnName251.Text = lstMergeGarnNameList.Items(X)
                    End If
                Next X
            End If

            ' These flags are reset to False before the test, unlike the letter checkboxes, so the
            ' stored row alone decides them.
            chkSkipStatement1.Checked = False
            dteTemp = Trim(m_recSelectDL.Rows(0)("SkipStatement").ToString)
            If UCase(dteTemp) = "TRUE" Then
                chkSkipStatement1.Checked = True
            End If

            chkNeither1.Checked = False
            dteTemp = Trim(m_recSelectDL.Rows(0)("Neither").ToString)
            If UCase(dteTemp) = "TRUE" Then
                chkNeither1.Checked = True
            End If

            ' rdoSettlePer1 is handled before rdoSettleDollar1. Setting a WinForms radio button to
            ' True unchecks the others in its container. So if both columns are TRUE and the
            ' buttons share a container, the dollar button ends up checked.
            rdoSettlePer1.Checked = False
            dteTemp = Trim(m_recSelectDL.Rows(0)("rdoSettlePer").ToString)
            If UCase(dteTemp) = "TRUE" Then
                rdoSettlePer1.Checked = True
            End If

            rdoSettleDollar1.Checked = False
            dteTemp = Trim(m_recSelectDL.Rows(0)("rdoSettleDollar").ToString)
            If UCase(dteTemp) = "TRUE" Then
                rdoSettleDollar1.Checked = True
            End If

            ' rdoDays1 and rdoMonthly1 are each cleared and then set from their own column. The
            ' day count between them is copied only when present.
            rdoDays1.Checked = False
            dteTemp = Trim(m_recSelectDL.Rows(0)("LetterDays").ToString)
            If UCase(dteTemp) = "TRUE" Then
                rdoDays1.Checked = True
            End If

            dteTemp = Trim(m_recSelectDL.Rows(0)("NumberofDays").ToString)
            If dteTemp > "" Then
                txtNumberofDays1.Text = dteTemp
            End If

            ' If neither LetterDays nor LetterMonthly is TRUE, both buttons are clear after this.
            ' The check after the End If then selects monthly.
            rdoMonthly1.Checked = False
            dteTemp = Trim(m_recSelectDL.Rows(0)("LetterMonthly").ToString)
            If UCase(dteTemp) = "TRUE" Then
                rdoMonthly1.Checked = True
            End If

            ' The settlement percent defaults to "100" when the column is empty. This value feeds
            ' the amount calculation just below, so the two steps must stay in this order.
            dteTemp = Trim(m_recSelectDL.Rows(0)("LetterSettlePer").ToString)
            If dteTemp > "" Then
                txtLetterSettlePer1.Text = dteTemp
            Else
                txtLetterSettlePer1.Text = "100"
            End If

            ' With no stored settlement amount, it is derived as balance × Val(percent) / 100. A
            ' balance of 1000 with the default 100 gives 1000, and with 60 gives 600. Val reads
            ' only the leading number, so "60 pct" gives 60 and empty text gives 0, which makes
            ' the amount 0.
            dteTemp = Trim(m_recSelectDL.Rows(0)("LetterSettle").ToString)
            If dteTemp > "" Then
                txtLetterSettle1.Text = dteTemp
            Else
                ' The label text is converted to Decimal implicitly, so the balance must already
                ' be shown in a form that conversion accepts. Otherwise an InvalidCastException
                ' ends the method here.
                Dim curTempCurrency As Decimal = lblCurrentBalance.Text
                curTempCurrency = curTempCurrency * Val(txtLetterSettlePer1.Text) / 100
                ' FormatCurrency stores the culture's currency string in the box, not a bare
                ' number.
                txtLetterSettle1.Text = FormatCurrency(curTempCurrency)
            End If

            dteTemp = Trim(m_recSelectDL.Rows(0)("Notes").ToString)
            If dteTemp > "" Then
                txtNotes1.Text = dteTemp
            End If

            ' The payment amount is always currency formatted in the end. It uses the stored value
            ' if non-empty, otherwise whatever the box already held, and "0" if that is empty too.
            ' FormatCurrency on text that isn't numeric throws.
            dteTemp = Trim(m_recSelectDL.Rows(0)("PaymentAmount").ToString)
            If dteTemp > "" Then
                txtPaymentAmount1.Text = dteTemp
            End If
            ' This tests the box, not dteTemp, so text left in the box by ClearDebtor1Letters
            ' survives an empty column.
            If txtPaymentAmount1.Text = "" Then
                txtPaymentAmount1.Text = "0"
            End If
            txtPaymentAmount1.Text = FormatCurrency(txtPaymentAmount1.Text)

            dteTemp = Trim(m_recSelectDL.Rows(0)("PaymentStartDate").ToString)
            If dteTemp > "" Then
                txtPaymentStartDate1.Text = dteTemp
            End If

            dteTemp = Trim(m_recSelectDL.Rows(0)("LetterReviewDate").ToString)
            If dteTemp > "" Then
                txtLetterReviewDate1.Text = dteTemp
            End If

            ' The account number is shown only when a row was found. The debtor ID below is shown
            ' either way.
            txtAccountNumber1Letters.Text = m_strAccountNumber
        End If

        ' Runs whether or not a row was found. A debtor with no letters row, or a row whose
        ' LetterDays isn't TRUE, therefore always ends with monthly selected.
        If rdoDays1.Checked = False Then
            rdoMonthly1.Checked = True
        End If

        txtIDNumber1Letters.Text = m_strDebtor1ID

        ' The tab is locked only when someone has the debtor open and it isn't the current user.
        ' The names are compared case-insensitively against p_strUserID at the same p_shoDataBase
        ' index used for OnlineID in the query.
        If m_strWhoOpenedD1 > "" _
            And UCase(m_strWhoOpenedD1) <> UCase(RecoveryModule.p_strUserID(p_shoDataBase)) Then
            lblDebtor1.Text = Trim("This debtor is locked by: " & m_strWhoOpenedD1)
            ' BringToFront runs before Visible so the lock panel appears above the tab's other
            ' controls.
            pnlD1.BringToFront()
            pnlD1.Visible = True
            ' m_shoIsLockedD1 is set to 1 here and never set back to 0 in this method. A value
            ' left by an earlier call therefore carries over when the current debtor isn't locked.
            m_shoIsLockedD1 = 1

            ' Only text boxes are made read-only; the checkboxes, radio buttons, payroll boxes and
            ' merge boxes keep their state. Nothing here sets ReadOnly back to False, so an
            ' unlocked load keeps whatever read-only state the boxes already had.
            txtAccountNumber1Letters.ReadOnly = True
            txtIDNumber1Letters.ReadOnly = True
            txtNumberofDays1.ReadOnly = True
            txtPaymentAmount1.ReadOnly = True
            txtLetterSettlePer1.ReadOnly = True
            txtLetterSettle1.ReadOnly = True
            txtNotes1.ReadOnly = True
            txtPaymentStartDate1.ReadOnly = True
            txtLetterReviewDate1.ReadOnly = True

            ' The to-print date boxes for all twelve letters are locked, whether or not each
            ' letter's Need box is ticked.
            txtToPrintDate011.ReadOnly = True
            txtToPrintDate021.ReadOnly = True
            txtToPrintDate031.ReadOnly = True
            txtToPrintDate041.ReadOnly = True
            txtToPrintDate051.ReadOnly = True
            txtToPrintDate061.ReadOnly = True
            txtToPrintDate071.ReadOnly = True
            txtToPrintDate081.ReadOnly = True
            txtToPrintDate091.ReadOnly = True
            txtToPrintDate101.ReadOnly = True
            txtToPrintDate111.ReadOnly = True
            txtToPrintDate121.ReadOnly = True

            ' The due date boxes are likewise locked for all twelve letters.
            txtDueDate011.ReadOnly = True
            txtDueDate021.ReadOnly = True
            txtDueDate031.ReadOnly = True
            txtDueDate041.ReadOnly = True
            txtDueDate051.ReadOnly = True
            txtDueDate061.ReadOnly = True
            txtDueDate071.ReadOnly = True
            txtDueDate081.ReadOnly = True
            txtDueDate091.ReadOnly = True
            txtDueDate101.ReadOnly = True
            txtDueDate111.ReadOnly = True
            txtDueDate121.ReadOnly = True

            ' LastDueDate is locked with the rest, even when letter 12 was not loaded.
            txtLastDueDate1.ReadOnly = True
        End If

        ' Cleared last, after every control assignment above, so any change flag raised while
        ' loading is discarded and the freshly loaded tab counts as unchanged.
        m_shoDebtor1LettersChanged = 0
    End Sub

End Class
