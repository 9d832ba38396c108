' Loads the second debtor's letter settings for the current account into the account form. It
' builds a query into the shared m_strSQL that asks for debtorletters rows matching the account
' number, the debtor 2 ID and the current database's online ID, skipping rows flagged NeedDelete.
' It then sets m_strWhichRead to "DL" and calls ReadData, and reads the result from m_recSelectDL.
' Only the first returned row fills the letter, merge, settlement and payment controls. After that
' it applies a default schedule option and, when another user has opened this debtor, shows a lock
' panel and makes the date and amount text boxes read-only. It finishes by clearing the debtor 2
' change flag.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

#Region "AutoHotKeys"

    ''' <summary>
    ''' Fills the debtor 2 letters controls from the stored row. The order of steps matters: clear,
    ''' query, read, toggle controls, copy values, apply defaults, apply the lock, and finally reset
    ''' the change flag. Most copies below only write when the stored value is non-blank, and letter
    ''' checkboxes are only ever set to True, so correct results depend on the clearing step at the
    ''' start.
    ''' </summary>
    Private Sub PopulateDebtor2Letters()

        ' Must run first. The copies below leave a control untouched when its column is blank or
        ' null, and never uncheck the letter or payroll boxes. Without this call, values from the
        ' previously shown debtor would stay on screen and could later be saved against this one.
        ClearDebtor2Letters()

        ' Scratch holder, reused for each column: it is trimmed, then either tested for non-blank
        ' or compared case-insensitively with "TRUE".
        Dim strData As String
        ' m_strSQL is a shared form field that ReadData consumes, so it must be fully built before
        ' that call.
        m_strSQL = "SELECT debtorletters.* FROM debtorletters"
        ' Each single quote is doubled so the value stays one SQL string literal; an account
        ' number such as AB'12 is sent as 'AB''12'.
        m_strSQL = m_strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND IDNumber = '" & Replace(m_strDebtor2ID, "'", "''") & "'"
        ' Rows marked for deletion are skipped, and a null NeedDelete counts as not deleted.
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' p_strOnlineID is indexed by p_shoDataBase, so the row must belong to the currently
        ' selected database as well as to this account and debtor.
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        ' Stores the source line number of this statement in m_strErrorLine just before the read.
        ' StackFrame(True) asks for file information, and GetFileLineNumber returns 0 when no
        ' debugging symbols are present. The Integer result is converted to the String field
        ' implicitly.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' "DL" tells ReadData which read to perform. The rows this method uses are then taken from
        ' m_recSelectDL.
        m_strWhichRead = "DL"
        ReadData()

        ' Disable runs before Enable, so the enable step has the final say on which controls are
        ' usable. Both run whether or not a row came back.
        DisableDebtor2Letters()
        EnableDebtor2Letters()

        ' Only Rows(0) is ever read; extra matching rows are ignored. When no row matches, the
        ' controls keep their cleared state, but the schedule default, the lock check and the ID
        ' display below still run.
        If m_recSelectDL.Rows.Count > 0 Then

            ' No letter's block is loaded unless its chkNeedLetter box is checked. Those boxes are
            ' not set from this row, so which letters load depends on their state at this point.
            If chkNeedLetter012.Checked = True Then

                ' A null column's ToString gives an empty string, and the > "" test is true for
                ' any non-empty string. So blank or null columns leave the control as it was after
                ' clearing, and a printed date of "  " becomes "" and is skipped.
                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter1").ToString)
                If strData > "" Then lblPrintedDate012.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter1").ToString)
                If strData > "" Then txtToPrintDate012.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter1").ToString)
                If strData > "" Then txtDueDate012.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter1").ToString)
                ' Boolean columns come back as "True" or "False", and UCase makes the comparison
                ' case-insensitive. A false or null value leaves the box unchanged rather than
                ' unchecking it.
                If UCase(strData) = "TRUE" Then chkLetter012.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint1").ToString)
                ' Payroll print, payroll due and the payroll flag follow the same blank-skip and
                ' TRUE-only rules as the letter dates and letter flag.
                If strData > "" Then txtPayrollPrint012.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue1").ToString)
                If strData > "" Then txtPayrollDue012.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll1").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll012.Checked = True

            End If

            ' Same seven fields as letter 1, read from columns ending in 2 into controls numbered
            ' 022. Each of the twelve letter blocks maps column suffix N to controls whose number
            ' is N followed by 2.
            If chkNeedLetter022.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter2").ToString)
                If strData > "" Then lblPrintedDate022.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter2").ToString)
                If strData > "" Then txtToPrintDate022.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter2").ToString)
                If strData > "" Then txtDueDate022.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter2").ToString)
                If UCase(strData) = "TRUE" Then chkLetter022.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint2").ToString)
                If strData > "" Then txtPayrollPrint022.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue2").ToString)
                If strData > "" Then txtPayrollDue022.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll2").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll022.Checked = True

            End If

            If chkNeedLetter032.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter3").ToString)
                If strData > "" Then lblPrintedDate032.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter3").ToString)
                If strData > "" Then txtToPrintDate032.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter3").ToString)
                If strData > "" Then txtDueDate032.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter3").ToString)
                If UCase(strData) = "TRUE" Then chkLetter032.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint3").ToString)
                If strData > "" Then txtPayrollPrint032.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue3").ToString)
                If strData > "" Then txtPayrollDue032.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll3").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll032.Checked = True

            End If

            ' Letters 3 to 11 repeat the letter 1 pattern. Any new column or control added to one
            ' letter needs the matching change in every block.
            If chkNeedLetter042.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter4").ToString)
                If strData > "" Then lblPrintedDate042.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter4").ToString)
                If strData > "" Then txtToPrintDate042.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter4").ToString)
                If strData > "" Then txtDueDate042.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter4").ToString)
                If UCase(strData) = "TRUE" Then chkLetter042.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint4").ToString)
                If strData > "" Then txtPayrollPrint042.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue4").ToString)
                If strData > "" Then txtPayrollDue042.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll4").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll042.Checked = True

            End If

            If chkNeedLetter052.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter5").ToString)
                If strData > "" Then lblPrintedDate052.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter5").ToString)
                If strData > "" Then txtToPrintDate052.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter5").ToString)
                If strData > "" Then txtDueDate052.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter5").ToString)
                If UCase(strData) = "TRUE" Then chkLetter052.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint5").ToString)
                If strData > "" Then txtPayrollPrint052.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue5").ToString)
                If strData > "" Then txtPayrollDue052.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll5").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll052.Checked = True

            End If

            If chkNeedLetter062.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter6").ToString)
                If strData > "" Then lblPrintedDate062.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter6").ToString)
                If strData > "" Then txtToPrintDate062.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter6").ToString)
                If strData > "" Then txtDueDate062.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter6").ToString)
                If UCase(strData) = "TRUE" Then chkLetter062.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint6").ToString)
                If strData > "" Then txtPayrollPrint062.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue6").ToString)
                If strData > "" Then txtPayrollDue062.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll6").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll062.Checked = True

            End If

            If chkNeedLetter072.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter7").ToString)
                If strData > "" Then lblPrintedDate072.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter7").ToString)
                If strData > "" Then txtToPrintDate072.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter7").ToString)
                If strData > "" Then txtDueDate072.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter7").ToString)
                If UCase(strData) = "TRUE" Then chkLetter072.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint7").ToString)
                If strData > "" Then txtPayrollPrint072.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue7").ToString)
                If strData > "" Then txtPayrollDue072.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll7").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll072.Checked = True

            End If

            If chkNeedLetter082.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter8").ToString)
                If strData > "" Then lblPrintedDate082.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter8").ToString)
                If strData > "" Then txtToPrintDate082.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter8").ToString)
                If strData > "" Then txtDueDate082.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter8").ToString)
                If UCase(strData) = "TRUE" Then chkLetter082.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint8").ToString)
                If strData > "" Then txtPayrollPrint082.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue8").ToString)
                If strData > "" Then txtPayrollDue082.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll8").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll082.Checked = True

            End If

            If chkNeedLetter092.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter9").ToString)
                If strData > "" Then lblPrintedDate092.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter9").ToString)
                If strData > "" Then txtToPrintDate092.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter9").ToString)
                If strData > "" Then txtDueDate092.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter9").ToString)
                If UCase(strData) = "TRUE" Then chkLetter092.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint9").ToString)
                If strData > "" Then txtPayrollPrint092.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue9").ToString)
                If strData > "" Then txtPayrollDue092.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll9").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll092.Checked = True

            End If

            If chkNeedLetter102.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter10").ToString)
                If strData > "" Then lblPrintedDate102.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter10").ToString)
                If strData > "" Then txtToPrintDate102.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter10").ToString)
                If strData > "" Then txtDueDate102.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter10").ToString)
                If UCase(strData) = "TRUE" Then chkLetter102.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint10").ToString)
                If strData > "" Then txtPayrollPrint102.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue10").ToString)
                If strData > "" Then txtPayrollDue102.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll10").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll102.Checked = True

            End If

            If chkNeedLetter112.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter11").ToString)
                If strData > "" Then lblPrintedDate112.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter11").ToString)
                If strData > "" Then txtToPrintDate112.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter11").ToString)
                If strData > "" Then txtDueDate112.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter11").ToString)
                If UCase(strData) = "TRUE" Then chkLetter112.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint11").ToString)
                If strData > "" Then txtPayrollPrint112.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue11").ToString)
                If strData > "" Then txtPayrollDue112.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll11").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll112.Checked = True

            End If

            ' Letter 12 is the only block that reads one extra field, LastDueDate. That field is
            ' loaded only when letter 12 is needed.
            If chkNeedLetter122.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0).Item("PrintedDateLetter12").ToString)
                If strData > "" Then lblPrintedDate122.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("ToPrintDateLetter12").ToString)
                If strData > "" Then txtToPrintDate122.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("DueDateLetter12").ToString)
                If strData > "" Then txtDueDate122.Text = strData

                ' LastDueDate is the only non-letter column read inside a letter block, so
                ' txtLastDueDate2 stays as cleared whenever chkNeedLetter122 is unchecked.
                strData = Trim(m_recSelectDL.Rows(0).Item("LastDueDate").ToString)
                If strData > "" Then txtLastDueDate2.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("letter12").ToString)
                If UCase(strData) = "TRUE" Then chkLetter122.Checked = True

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollPrint12").ToString)
                If strData > "" Then txtPayrollPrint122.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("PayrollDue12").ToString)
                If strData > "" Then txtPayrollDue122.Text = strData

                strData = Trim(m_recSelectDL.Rows(0).Item("Payroll12").ToString)
                If UCase(strData) = "TRUE" Then chkPayroll122.Checked = True

            End If

            ' Unlike the letter fields, the 25 merge print dates are loaded unconditionally and
            ' overwrite the box even when the column is blank, so a null column leaves an empty
            ' box.
            txtPrintDateMerge012.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge01").ToString)
            txtPrintDateMerge022.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge02").ToString)
            txtPrintDateMerge032.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge03").ToString)
            txtPrintDateMerge042.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge04").ToString)
            txtPrintDateMerge052.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge05").ToString)
            txtPrintDateMerge062.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge06").ToString)
            txtPrintDateMerge072.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge07").ToString)
            txtPrintDateMerge082.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge08").ToString)
            txtPrintDateMerge092.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge09").ToString)
            txtPrintDateMerge102.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge10").ToString)
            txtPrintDateMerge112.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge11").ToString)
            txtPrintDateMerge122.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge12").ToString)
            txtPrintDateMerge132.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge13").ToString)
            txtPrintDateMerge142.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge14").ToString)
            txtPrintDateMerge152.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge15").ToString)
            txtPrintDateMerge162.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge16").ToString)
            txtPrintDateMerge172.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge17").ToString)

            txtPrintDateMerge182.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge18").ToString)
            txtPrintDateMerge192.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge19").ToString)
            txtPrintDateMerge202.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge20").ToString)
            txtPrintDateMerge212.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge21").ToString)
            txtPrintDateMerge222.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge22").ToString)
            txtPrintDateMerge232.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge23").ToString)
            txtPrintDateMerge242.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge24").ToString)
            txtPrintDateMerge252.Text = Trim(m_recSelectDL.Rows(0).Item("PrintDateMerge25").ToString)

            ' Non-blank merge dates are parsed with CDate, and the Date is converted back to text
            ' in the current culture's format. A value stored with a midnight time shows as the
            ' date only. Text that CDate cannot parse raises InvalidCastException, and nothing in
            ' this method catches it.
            If txtPrintDateMerge012.Text > "" Then txtPrintDateMerge012.Text = CDate(txtPrintDateMerge012.Text)
            If txtPrintDateMerge022.Text > "" Then txtPrintDateMerge022.Text = CDate(txtPrintDateMerge022.Text)
            If txtPrintDateMerge032.Text > "" Then txtPrintDateMerge032.Text = CDate(txtPrintDateMerge032.Text)
            If txtPrintDateMerge042.Text > "" Then txtPrintDateMerge042.Text = CDate(txtPrintDateMerge042.Text)
            If txtPrintDateMerge052.Text > "" Then txtPrintDateMerge052.Text = CDate(txtPrintDateMerge052.Text)
            If txtPrintDateMerge062.Text > "" Then txtPrintDateMerge062.Text = CDate(txtPrintDateMerge062.Text)
            If txtPrintDateMerge072.Text > "" Then txtPrintDateMerge072.Text = CDate(txtPrintDateMerge072.Text)
            If txtPrintDateMerge082.Text > "" Then txtPrintDateMerge082.Text = CDate(txtPrintDateMerge082.Text)
            If txtPrintDateMerge092.Text > "" Then txtPrintDateMerge092.Text = CDate(txtPrintDateMerge092.Text)
            If txtPrintDateMerge102.Text > "" Then txtPrintDateMerge102.Text = CDate(txtPrintDateMerge102.Text)
            If txtPrintDateMerge112.Text > "" Then txtPrintDateMerge112.Text = CDate(txtPrintDateMerge112.Text)
            If txtPrintDateMerge122.Text > "" Then txtPrintDateMerge122.Text = CDate(txtPrintDateMerge122.Text)
            If txtPrintDateMerge132.Text > "" Then txtPrintDateMerge132.Text = CDate(txtPrintDateMerge132.Text)
            If txtPrintDateMerge142.Text > "" Then txtPrintDateMerge142.Text = CDate(txtPrintDateMerge142.Text)
            If txtPrintDateMerge152.Text > "" Then txtPrintDateMerge152.Text = CDate(txtPrintDateMerge152.Text)
            If txtPrintDateMerge162.Text > "" Then txtPrintDateMerge162.Text = CDate(txtPrintDateMerge162.Text)
            If txtPrintDateMerge172.Text > "" Then txtPrintDateMerge172.Text = CDate(txtPrintDateMerge172.Text)

            If txtPrintDateMerge182.Text > "" Then txtPrintDateMerge182.Text = CDate(txtPrintDateMerge182.Text)
            If txtPrintDateMerge192.Text > "" Then txtPrintDateMerge192.Text = CDate(txtPrintDateMerge192.Text)
            If txtPrintDateMerge202.Text > "" Then txtPrintDateMerge202.Text = CDate(txtPrintDateMerge202.Text)
            If txtPrintDateMerge212.Text > "" Then txtPrintDateMerge212.Text = CDate(txtPrintDateMerge212.Text)
            If txtPrintDateMerge222.Text > "" Then txtPrintDateMerge222.Text = CDate(txtPrintDateMerge222.Text)
            If txtPrintDateMerge232.Text > "" Then txtPrintDateMerge232.Text = CDate(txtPrintDateMerge232.Text)
            If txtPrintDateMerge242.Text > "" Then txtPrintDateMerge242.Text = CDate(txtPrintDateMerge242.Text)
            If txtPrintDateMerge252.Text > "" Then txtPrintDateMerge252.Text = CDate(txtPrintDateMerge252.Text)

            ' Only merges 18 to 25 carry a garnishment ID, and each ID is copied as stored, blank
            ' included.
            txtMergeGarnID182.Text = Trim(m_recSelectDL.Rows(0).Item("MergeGarnID18").ToString)
            txtMergeGarnID192.Text = Trim(m_recSelectDL.Rows(0).Item("MergeGarnID19").ToString)
            txtMergeGarnID202.Text = Trim(m_recSelectDL.Rows(0).Item("MergeGarnID20").ToString)
            txtMergeGarnID212.Text = Trim(m_recSelectDL.Rows(0).Item("MergeGarnID21").ToString)
            txtMergeGarnID222.Text = Trim(m_recSelectDL.Rows(0).Item("MergeGarnID22").ToString)
            txtMergeGarnID232.Text = Trim(m_recSelectDL.Rows(0).Item("MergeGarnID23").ToString)
            txtMergeGarnID242.Text = Trim(m_recSelectDL.Rows(0).Item("MergeGarnID24").ToString)
            txtMergeGarnID252.Text = Trim(m_recSelectDL.Rows(0).Item("MergeGarnID25").ToString)

            ' lstMergeGarnIDList and lstMergeGarnNameList are read as parallel lists: the name at
            ' index i belongs to the ID at index i. With IDs {"A7","B2"} and names {"X","Y"}, a
            ' txtMergeGarnID202 of "B2" gets "Y" from index 1. If an ID appears twice, the later
            ' index wins. A name box with no matching ID is left as it was.
            If lstMergeGarnIDList.Items.Count > 0 Then
                Dim shoLoop As Long
                Dim shoHold As Long
                Dim strMergeGarnID As String
                ' For loops include their upper bound, so the last index is Count - 1; using Count
                ' would read past the end of the list.
                shoHold = lstMergeGarnIDList.Items.Count - 1
                For shoLoop = 0 To shoHold Step 1
                    ' Items returns Object, and the assignment relies on implicit conversion to
                    ' String. The name list is indexed with the same position, so it must have at
                    ' least as many items as the ID list.
                    strMergeGarnID = lstMergeGarnIDList.Items(shoLoop)

                    If txtMergeGarnID182.Text = strMergeGarnID Then txtMergeGarnName182.Text = lstMergeGarnNameList.Items(shoLoop)
                    If txtMergeGarnID192.Text = strMergeGarnID Then txtMergeGarnName192.Text = lstMergeGarnNameList.Items(shoLoop)
                    If txtMergeGarnID202.Text = strMergeGarnID Then txtMergeGarnName202.Text = lstMergeGarnNameList.Items(shoLoop)
                    If txtMergeGarnID212.Text = strMergeGarnID Then txtMergeGarnName212.Text = lstMergeGarnNameList.Items(shoLoop)
                    If txtMergeGarnID222.Text = strMergeGarnID Then txtMergeGarnName222.Text = lstMergeGarnNameList.Items(shoLoop)
                    If txtMergeGarnID232.Text = strMergeGarnID Then txtMergeGarnName232.Text = lstMergeGarnNameList.Items(shoLoop)
                    If txtMergeGarnID242.Text = strMergeGarnID Then txtMergeGarnName242.Text = lstMergeGarnNameList.Items(shoLoop)
                    If txtMergeGarnID252.Text = strMergeGarnID Then txtMergeGarnName252.Text = lstMergeGarnNameList.Items(shoLoop)

                Next
            End If

            ' These option controls are reset to False before each read, so, unlike the letter
            ' checkboxes, they match the stored row exactly.
            chkSkipStatement2.Checked = False
            strData = Trim(m_recSelectDL.Rows(0).Item("SkipStatement").ToString)
            If UCase(strData) = "TRUE" Then chkSkipStatement2.Checked = True

            chkNeither2.Checked = False
            strData = Trim(m_recSelectDL.Rows(0).Item("Neither").ToString)
            If UCase(strData) = "TRUE" Then chkNeither2.Checked = True

            ' Both settlement style options are read independently from their own columns; neither
            ' is derived from the other.
            rdoSettlePer2.Checked = False
            strData = Trim(m_recSelectDL.Rows(0).Item("rdoSettlePer").ToString)
            If UCase(strData) = "TRUE" Then rdoSettlePer2.Checked = True

            rdoSettleDollar2.Checked = False
            strData = Trim(m_recSelectDL.Rows(0).Item("rdoSettleDollar").ToString)
            If UCase(strData) = "TRUE" Then rdoSettleDollar2.Checked = True

            ' rdoDays2 is also the input to the monthly default applied after the row is
            ' processed.
            rdoDays2.Checked = False
            strData = Trim(m_recSelectDL.Rows(0).Item("LetterDays").ToString)
            If UCase(strData) = "TRUE" Then rdoDays2.Checked = True

            ' A blank day count leaves the box as cleared.
            strData = Trim(m_recSelectDL.Rows(0).Item("NumberofDays").ToString)
            If strData > "" Then txtNumberofDays2.Text = strData

            rdoMonthly2.Checked = False
            strData = Trim(m_recSelectDL.Rows(0).Item("LetterMonthly").ToString)
            If UCase(strData) = "TRUE" Then rdoMonthly2.Checked = True

            ' A blank settlement percentage defaults to "100". This must be set before the
            ' settlement amount, because the fallback below reads this box.
            strData = Trim(m_recSelectDL.Rows(0).Item("LetterSettlePer").ToString)
            If strData > "" Then txtLetterSettlePer2.Text = strData Else txtLetterSettlePer2.Text = "100"

            ' A stored settlement amount is shown as stored. Otherwise the amount is derived from
            ' the current balance and the percentage just set.
            strData = Trim(m_recSelectDL.Rows(0).Item("LetterSettle").ToString)
            If strData > "" Then
                txtLetterSettle2.Text = strData
            Else
                Dim curSettlement As Decimal
                ' The balance label's text is converted to Decimal implicitly; text that cannot be
                ' converted raises InvalidCastException.
                curSettlement = lblCurrentBalance.Text
                ' Val reads the leading number from the percentage text. With a balance of 1250.00
                ' and 80 percent: 1250.00 × (80 / 100) = 1000.00, and FormatCurrency then shows it
                ' in the current culture's currency format.
                curSettlement = curSettlement * (Val(txtLetterSettlePer2.Text) / 100)
                txtLetterSettle2.Text = FormatCurrency(curSettlement)
            End If

            strData = Trim(m_recSelectDL.Rows(0).Item("Notes").ToString)
            If strData > "" Then txtNotes2.Text = strData

            ' When no stored amount exists and the box is empty, it is set to "0" so
            ' FormatCurrency always receives a number. "0" is shown as zero in currency format.
            strData = Trim(m_recSelectDL.Rows(0).Item("PaymentAmount").ToString)
            If strData > "" Then txtPaymentAmount2.Text = strData
            If txtPaymentAmount2.Text = "" Then txtPaymentAmount2.Text = "0"
            txtPaymentAmount2.Text = FormatCurrency(txtPaymentAmount2.Text)

            ' The start and review dates are shown as stored text, not reformatted the way the
            ' merge dates are.
            strData = Trim(m_recSelectDL.Rows(0).Item("PaymentStartDate").ToString)
            If strData > "" Then txtPaymentStartDate2.Text = strData

            strData = Trim(m_recSelectDL.Rows(0).Item("LetterReviewDate").ToString)
            If strData > "" Then txtLetterReviewDate2.Text = strData

            ' The account number box is only filled when a row was found; the ID box at the end is
            ' filled either way.
            txtAccountNumber2Letters.Text = m_strAccountNumber

        End If

        ' Runs whether or not a row was found, so one schedule option is always selected. Monthly
        ' is the fallback whenever Days is not checked.
        If rdoDays2.Checked = False Then rdoMonthly2.Checked = True

        ' The lock applies only when m_strWhoOpenedD2 names someone and that name differs,
        ' ignoring case, from the current database's user ID. An empty name, or the user's own
        ' name, leaves the controls editable.
        If m_strWhoOpenedD2 > "" And
            UCase(m_strWhoOpenedD2) <> UCase(p_strUserID(p_shoDataBase)) Then

            ' The user name is put into the message and the whole text is trimmed, so padding
            ' stored with the name does not show after it.
            lblDebtor2.Text = Trim("This debtor is locked by: " & m_strWhoOpenedD2)
            PnlD2.BringToFront()
            PnlD2.Visible = True
            ' The lock flag is only ever set to 1 here; this method does not set it back to 0 when
            ' the debtor is not locked.
            m_shoIsLockedD2 = 1

            ' Only text boxes are made read-only: day count, payment, settlement, notes, start and
            ' review dates, and the to-print and due dates with the last due date. The checkboxes,
            ' option buttons, payroll boxes and merge boxes are not changed by this step.
            txtNumberofDays2.ReadOnly = True

            txtPaymentAmount2.ReadOnly = True
            txtLetterSettlePer2.ReadOnly = True
            txtLetterSettle2.ReadOnly = True
            txtNotes2.ReadOnly = True
            txtPaymentStartDate2.ReadOnly = True
            txtLetterReviewDate2.ReadOnly = True

            txtToPrintDate012.ReadOnly = True
            txtToPrintDate022.ReadOnly = True
            txtToPrintDate032.ReadOnly = True
            txtToPrintDate042.ReadOnly = True
            txtToPrintDate052.ReadOnly = True
            txtToPrintDate062.ReadOnly = True
            txtToPrintDate072.ReadOnly = True
            txtToPrintDate082.ReadOnly = True
            txtToPrintDate092.ReadOnly = True
            txtToPrintDate102.ReadOnly = True
            txtToPrintDate112.ReadOnly = True
            txtToPrintDate122.ReadOnly = True

            txtDueDate012.ReadOnly = True
            txtDueDate022.ReadOnly = True
            txtDueDate032.ReadOnly = True
            txtDueDate042.ReadOnly = True
            txtDueDate052.ReadOnly = True
            txtDueDate062.ReadOnly = True
            txtDueDate072.ReadOnly = True
            txtDueDate082.ReadOnly = True
            txtDueDate092.ReadOnly = True
            txtDueDate102.ReadOnly = True
            txtDueDate112.ReadOnly = True
            txtDueDate122.ReadOnly = True
            txtLastDueDate2.ReadOnly = True

        End If

        ' The debtor 2 ID is shown even when no letters row exists, so the tab always identifies
        ' the debtor it belongs to.
        txtIDNumber2Letters.Text = m_strDebtor2ID
        ' Cleared after every assignment above, so values loaded here do not count as user edits
        ' when the change flag is checked later.
        m_shoDebtor2LettersChanged = 0

    End Sub

#End Region

End Class
