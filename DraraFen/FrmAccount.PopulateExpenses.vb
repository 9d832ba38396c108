' Loads one account's expense sheet into the form. It blanks every expense and non-expense text
' box, then fetches the account's Expenses row, either from a dated history snapshot or from the
' live table. It copies each non-empty column into its matching box, and sets three billing check
' boxes and 32 charge check boxes from true/false columns. The source depends on the form-level
' m_strHistoryDate: when it is set, the query runs directly on m_ConnectionH; otherwise the SQL
' goes to ReadData through m_strSQL and m_strWhichRead, and the rest of the method reads the
' shared m_recSelect1 table after either path. After loading, a missing live row leads to
' InsertExpenses, a missing history row leads to an error message, and any history load leads to
' UpdatePayments; the history settings are then cleared so the next call reads live data.
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Callers choose the source by setting m_strHistoryDate, and m_shoCurrentHistory, before the
    ''' call. The method consumes both and resets them at the end, so a history view lasts for a
    ''' single load only.
    ''' </summary>
    Private Sub PopulateExpenses()
        Dim strSQL As String
        ' Holds each trimmed column text in turn and is reused for every field, text and flag
        ' alike.
        Dim strValue As String
        ' Two-character column suffix built in the charge loop.
        Dim strNumber As String
        ' Int16 loop counter over the 32 charge columns.
        Dim shoCount As Int16
        ' Declared with upper bound 32, so it holds indexes 0 to 32. Index 0 is never used, and
        ' indexes 1 to 32 line up with chkChargeOJC01 to chkChargeOJC32. A new Boolean array
        ' starts all False, which is what the check boxes get when no row is found.
        Dim a_blnCharges(32) As Boolean
        ' Every box is blanked first because the copy below only writes columns that hold text.
        ' Without this, values from the previously shown account would stay in boxes whose column
        ' is now empty, or in every box when no row is found.
        txtExpenseAmount1.Text = ""
        txtExpenseAmount2.Text = ""
        txtExpenseAmount3.Text = ""
        txtExpenseAmount4.Text = ""
        txtExpenseAmount5.Text = ""
        txtExpenseAmount6.Text = ""
        txtExpenseAmount7.Text = ""
        txtExpenseAmount8.Text = ""
        txtExpenseAmount9.Text = ""
        txtExpenseAmount10.Text = ""
        txtExpenseAmount11.Text = ""
        txtExpenseAmount12.Text = ""
        txtExpenseAmount13.Text = ""
        txtExpenseAmount14.Text = ""
        txtExpenseAmount15.Text = ""
        txtExpenseAmount16.Text = ""
        txtExpenseAmount17.Text = ""
        txtExpenseAmount18.Text = ""
        ' Date boxes are cleared and later filled as plain text; nothing here parses or validates
        ' them.
        txtExpenseDate1.Text = ""
        txtExpenseDate2.Text = ""
        txtExpenseDate3.Text = ""
        txtExpenseDate4.Text = ""
        txtExpenseDate5.Text = ""
        txtExpenseDate6.Text = ""
        txtExpenseDate7.Text = ""
        txtExpenseDate8.Text = ""
        txtExpenseDate9.Text = ""
        txtExpenseDate10.Text = ""
        txtExpenseDate11.Text = ""
        txtExpenseDate12.Text = ""
        txtExpenseDate13.Text = ""
        txtExpenseDate14.Text = ""
        txtExpenseDate15.Text = ""
        txtExpenseDate16.Text = ""
        txtExpenseDate17.Text = ""
        txtExpenseDate18.Text = ""
        txtExpenseMemo1.Text = ""
        txtExpenseMemo2.Text = ""
        txtExpenseMemo3.Text = ""
        txtExpenseMemo4.Text = ""
        txtExpenseMemo5.Text = ""
        txtExpenseMemo6.Text = ""
        txtExpenseMemo7.Text = ""
        txtExpenseMemo8.Text = ""
        txtExpenseMemo9.Text = ""
        txtExpenseMemo10.Text = ""
        txtExpenseMemo11.Text = ""
        txtExpenseMemo12.Text = ""
        txtExpenseMemo13.Text = ""
        txtExpenseMemo14.Text = ""
        txtExpenseMemo15.Text = ""
        txtExpenseMemo16.Text = ""
        txtExpenseMemo17.Text = ""
        txtExpenseMemo18.Text = ""
        ' The non-expense group has 14 slots, against 18 for expenses, and the column reads
        ' further down use the same counts. Adding a slot needs a control, a clear here and a copy
        ' below.
        txtNonExpenseAmount1.Text = ""
        txtNonExpenseAmount2.Text = ""
        txtNonExpenseAmount3.Text = ""
        txtNonExpenseAmount4.Text = ""
        txtNonExpenseAmount5.Text = ""
        txtNonExpenseAmount6.Text = ""
        txtNonExpenseAmount7.Text = ""
        txtNonExpenseAmount8.Text = ""
        txtNonExpenseAmount9.Text = ""
        txtNonExpenseAmount10.Text = ""
        txtNonExpenseAmount11.Text = ""
        txtNonExpenseAmount12.Text = ""
        txtNonExpenseAmount13.Text = ""
        txtNonExpenseAmount14.Text = ""
        txtNonExpenseDate1.Text = ""
        txtNonExpenseDate2.Text = ""
        txtNonExpenseDate3.Text = ""
        txtNonExpenseDate4.Text = ""
        txtNonExpenseDate5.Text = ""
        txtNonExpenseDate6.Text = ""
        txtNonExpenseDate7.Text = ""
        txtNonExpenseDate8.Text = ""
        txtNonExpenseDate9.Text = ""
        txtNonExpenseDate10.Text = ""
        txtNonExpenseDate11.Text = ""
        txtNonExpenseDate12.Text = ""
        txtNonExpenseDate13.Text = ""
        txtNonExpenseDate14.Text = ""
        txtNonExpenseMemo1.Text = ""
        txtNonExpenseMemo2.Text = ""
        txtNonExpenseMemo3.Text = ""
        txtNonExpenseMemo4.Text = ""
        txtNonExpenseMemo5.Text = ""
        txtNonExpenseMemo6.Text = ""
        txtNonExpenseMemo7.Text = ""
        txtNonExpenseMemo8.Text = ""
        txtNonExpenseMemo9.Text = ""
        txtNonExpenseMemo10.Text = ""
        txtNonExpenseMemo11.Text = ""
        txtNonExpenseMemo12.Text = ""
        txtNonExpenseMemo13.Text = ""
        txtNonExpenseMemo14.Text = ""
        ' A non-empty m_strHistoryDate selects the history path. The string comparison is True for
        ' any text and False for an empty or Nothing value.
        If m_strHistoryDate > "" Then
            strSQL = "SELECT Expenses.* FROM Expenses WHERE HistoryDate = ?"
            strSQL = strSQL & " AND OnlineID = ? AND AccountNumber = ?;"
            ' Reconnects only when the history connection is Closed or Broken; any other state is
            ' used as it is.
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                GetConnectionH()
            End If
            ' A new adapter is built on each call and replaces the one held in m_daDataAdapter.
            ' Here the three criteria are bound as parameters rather than written into the SQL
            ' text.
            m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionH)
            ' Parsing with the invariant culture makes the result independent of the machine's
            ' regional settings. Date.Parse throws a FormatException when the text is not a
            ' recognisable date, and nothing here catches it.
            m_daDataAdapter.SelectCommand.Parameters.Add("@HistoryDate", OleDbType.Date).Value = Date.Parse(m_strHistoryDate, System.Globalization.CultureInfo.InvariantCulture)
            ' OleDb fills "?" placeholders by position and ignores the parameter names, so
            ' HistoryDate, OnlineID and AccountNumber must be added in the order of the
            ' placeholders in the SQL.
            m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID", p_strOnlineID(p_shoDataBase))
            m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@AccountNumber", m_strAccountNumber)
            ' Fill adds to whatever rows the table already holds, so clearing first keeps an
            ' earlier load out of it. Rows(0) below must then be the row for this account and
            ' date.
            m_recSelect1.Clear()
            ' Runs the select and adds the matching rows to m_recSelect1. If several rows match,
            ' only the first one is used below.
            m_daDataAdapter.Fill(m_recSelect1)
        Else
            ' In the live path the values are written into the SQL text. Replace doubles each
            ' single quote, so a value like ab'c becomes ab''c and stays inside its quoted
            ' literal.
            strSQL = "SELECT Expenses.* FROM Expenses WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            ' OnlineID comes from p_strOnlineID at index p_shoDataBase, the same value the history
            ' path binds as a parameter.
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            ' The statement reaches ReadData through form fields rather than arguments, so
            ' m_strSQL must be set before the call.
            m_strSQL = strSQL
            ' Records the line number of this frame so a failure during the read can be traced to
            ' this call site. StackFrame(True) asks for file and line data, and GetFileLineNumber
            ' returns 0 when no debug symbols are available. The Integer is converted to text on
            ' assignment.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ' m_strWhichRead is the other input ReadData gets through a form field. The code below
            ' reads m_recSelect1 after this branch, so it relies on the read selected by "1"
            ' leaving its rows in that table.
            m_strWhichRead = "1"
            ReadData()
        End If
        ' With no row every box stays blank and all charge boxes end up unchecked. Only the first
        ' row is read, even if the query returned more.
        If m_recSelect1.Rows.Count > 0 Then
            ' ToString turns a DBNull column into an empty string, and Trim removes padding. A
            ' null or blank column therefore yields "" and the box keeps the blank set above.
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount1").ToString)
            ' For example, a column holding "  12.50 " is shown as "12.50", while one holding only
            ' spaces is skipped.
            If strValue > "" Then
                txtExpenseAmount1.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount2").ToString)
            If strValue > "" Then
                txtExpenseAmount2.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount3").ToString)
            If strValue > "" Then
                txtExpenseAmount3.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount4").ToString)
            If strValue > "" Then
                txtExpenseAmount4.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount5").ToString)
            If strValue > "" Then
                txtExpenseAmount5.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount6").ToString)
            If strValue > "" Then
                txtExpenseAmount6.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount7").ToString)
            If strValue > "" Then
                txtExpenseAmount7.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount8").ToString)
            If strValue > "" Then
                txtExpenseAmount8.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount9").ToString)
            If strValue > "" Then
                txtExpenseAmount9.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount10").ToString)
            If strValue > "" Then
                txtExpenseAmount10.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount11").ToString)
            If strValue > "" Then
                txtExpenseAmount11.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount12").ToString)
            If strValue > "" Then
                txtExpenseAmount12.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount13").ToString)
            If strValue > "" Then
                txtExpenseAmount13.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount14").ToString)
            If strValue > "" Then
                txtExpenseAmount14.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount15").ToString)
            If strValue > "" Then
                txtExpenseAmount15.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount16").ToString)
            If strValue > "" Then
                txtExpenseAmount16.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount17").ToString)
            If strValue > "" Then
                txtExpenseAmount17.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseAmount18").ToString)
            If strValue > "" Then
                txtExpenseAmount18.Text = strValue
            End If
            ' Date columns are copied as the text ToString produces. If a column is date-typed,
            ' that text follows the current culture's format and includes any time part the value
            ' carries.
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate1").ToString)
            If strValue > "" Then
                txtExpenseDate1.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate2").ToString)
            If strValue > "" Then
                txtExpenseDate2.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate3").ToString)
            If strValue > "" Then
                txtExpenseDate3.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate4").ToString)
            If strValue > "" Then
                txtExpenseDate4.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate5").ToString)
            If strValue > "" Then
                txtExpenseDate5.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate6").ToString)
            If strValue > "" Then
                txtExpenseDate6.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate7").ToString)
            If strValue > "" Then
                txtExpenseDate7.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate8").ToString)
            If strValue > "" Then
                txtExpenseDate8.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate9").ToString)
            If strValue > "" Then
                txtExpenseDate9.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate10").ToString)
            If strValue > "" Then
                txtExpenseDate10.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate11").ToString)
            If strValue > "" Then
                txtExpenseDate11.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate12").ToString)
            If strValue > "" Then
                txtExpenseDate12.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate13").ToString)
            If strValue > "" Then
                txtExpenseDate13.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate14").ToString)
            If strValue > "" Then
                txtExpenseDate14.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate15").ToString)
            If strValue > "" Then
                txtExpenseDate15.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate16").ToString)
            If strValue > "" Then
                txtExpenseDate16.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate17").ToString)
            If strValue > "" Then
                txtExpenseDate17.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseDate18").ToString)
            If strValue > "" Then
                txtExpenseDate18.Text = strValue
            End If
            ' Memo columns are copied the same way; Trim also strips any leading and trailing
            ' spaces stored with the text.
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo1").ToString)
            If strValue > "" Then
                txtExpenseMemo1.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo2").ToString)
            If strValue > "" Then
                txtExpenseMemo2.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo3").ToString)
            If strValue > "" Then
                txtExpenseMemo3.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo4").ToString)
            If strValue > "" Then
                txtExpenseMemo4.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo5").ToString)
            If strValue > "" Then
                txtExpenseMemo5.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo6").ToString)
            If strValue > "" Then
                txtExpenseMemo6.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo7").ToString)
            If strValue > "" Then
                txtExpenseMemo7.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo8").ToString)
            If strValue > "" Then
                txtExpenseMemo8.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo9").ToString)
            If strValue > "" Then
                txtExpenseMemo9.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo10").ToString)
            If strValue > "" Then
                txtExpenseMemo10.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo11").ToString)
            If strValue > "" Then
                txtExpenseMemo11.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo12").ToString)
            If strValue > "" Then
                txtExpenseMemo12.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo13").ToString)
            If strValue > "" Then
                txtExpenseMemo13.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo14").ToString)
            If strValue > "" Then
                txtExpenseMemo14.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo15").ToString)
            If strValue > "" Then
                txtExpenseMemo15.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo16").ToString)
            If strValue > "" Then
                txtExpenseMemo16.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo17").ToString)
            If strValue > "" Then
                txtExpenseMemo17.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("ExpenseMemo18").ToString)
            If strValue > "" Then
                txtExpenseMemo18.Text = strValue
            End If
            ' Non-expense columns run 1 to 14, matching the 14 boxes cleared above. Looking up a
            ' column name the row does not have makes Item throw an ArgumentException.
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount1").ToString)
            If strValue > "" Then
                txtNonExpenseAmount1.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount2").ToString)
            If strValue > "" Then
                txtNonExpenseAmount2.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount3").ToString)
            If strValue > "" Then
                txtNonExpenseAmount3.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount4").ToString)
            If strValue > "" Then
                txtNonExpenseAmount4.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount5").ToString)
            If strValue > "" Then
                txtNonExpenseAmount5.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount6").ToString)
            If strValue > "" Then
                txtNonExpenseAmount6.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount7").ToString)
            If strValue > "" Then
                txtNonExpenseAmount7.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount8").ToString)
            If strValue > "" Then
                txtNonExpenseAmount8.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount9").ToString)
            If strValue > "" Then
                txtNonExpenseAmount9.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount10").ToString)
            If strValue > "" Then
                txtNonExpenseAmount10.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount11").ToString)
            If strValue > "" Then
                txtNonExpenseAmount11.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount12").ToString)
            If strValue > "" Then
                txtNonExpenseAmount12.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount13").ToString)
            If strValue > "" Then
                txtNonExpenseAmount13.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseAmount14").ToString)
            If strValue > "" Then
                txtNonExpenseAmount14.Text = strValue
            End If
            ' Non-expense dates follow the same text copy as the expense dates, with the same
            ' culture-dependent format for date-typed values.
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate1").ToString)
            If strValue > "" Then
                txtNonExpenseDate1.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate2").ToString)
            If strValue > "" Then
                txtNonExpenseDate2.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate3").ToString)
            If strValue > "" Then
                txtNonExpenseDate3.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate4").ToString)
            If strValue > "" Then
                txtNonExpenseDate4.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate5").ToString)
            If strValue > "" Then
                txtNonExpenseDate5.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate6").ToString)
            If strValue > "" Then
                txtNonExpenseDate6.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate7").ToString)
            If strValue > "" Then
                txtNonExpenseDate7.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate8").ToString)
            If strValue > "" Then
                txtNonExpenseDate8.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate9").ToString)
            If strValue > "" Then
                txtNonExpenseDate9.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate10").ToString)
            If strValue > "" Then
                txtNonExpenseDate10.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate11").ToString)
            If strValue > "" Then
                txtNonExpenseDate11.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate12").ToString)
            If strValue > "" Then
                txtNonExpenseDate12.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate13").ToString)
            If strValue > "" Then
                txtNonExpenseDate13.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseDate14").ToString)
            If strValue > "" Then
                txtNonExpenseDate14.Text = strValue
            End If
            ' Last text group; after it only the check boxes remain to be set from the same row.
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo1").ToString)
            If strValue > "" Then
                txtNonExpenseMemo1.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo2").ToString)
            If strValue > "" Then
                txtNonExpenseMemo2.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo3").ToString)
            If strValue > "" Then
                txtNonExpenseMemo3.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo4").ToString)
            If strValue > "" Then
                txtNonExpenseMemo4.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo5").ToString)
            If strValue > "" Then
                txtNonExpenseMemo5.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo6").ToString)
            If strValue > "" Then
                txtNonExpenseMemo6.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo7").ToString)
            If strValue > "" Then
                txtNonExpenseMemo7.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo8").ToString)
            If strValue > "" Then
                txtNonExpenseMemo8.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo9").ToString)
            If strValue > "" Then
                txtNonExpenseMemo9.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo10").ToString)
            If strValue > "" Then
                txtNonExpenseMemo10.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo11").ToString)
            If strValue > "" Then
                txtNonExpenseMemo11.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo12").ToString)
            If strValue > "" Then
                txtNonExpenseMemo12.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo13").ToString)
            If strValue > "" Then
                txtNonExpenseMemo13.Text = strValue
            End If
            strValue = Trim(m_recSelect1.Rows(0).Item("NonExpenseMemo14").ToString)
            If strValue > "" Then
                txtNonExpenseMemo14.Text = strValue
            End If
            ' Each flag box is first unchecked and given the plain background taken from
            ' lblCurrentBalance. A flag turned off in the data thus also loses a highlight left
            ' from a previous load.
            chkBillOJCSeperate.Checked = False
            chkBillOJCSeperate.BackColor = lblCurrentBalance.BackColor
            strValue = Trim(m_recSelect1.Rows(0).Item("BillOJCSeperate").ToString)
            ' The comparison ignores case, so a Boolean True, whose text is "True", or the strings
            ' "true" and "TRUE" all check the box. Anything else, including null, leaves it
            ' unchecked.
            If UCase(strValue) = UCase("true") Then
                chkBillOJCSeperate.Checked = True
                ' A checked flag takes chkCollectionFee's background as its highlight colour.
                chkBillOJCSeperate.BackColor = chkCollectionFee.BackColor
            End If
            ' Same reset, test and highlight for the second flag, read from the NoBillOJC column.
            chkNoBillOJC.Checked = False
            chkNoBillOJC.BackColor = lblCurrentBalance.BackColor
            strValue = Trim(m_recSelect1.Rows(0).Item("NoBillOJC").ToString)
            If UCase(strValue) = UCase("true") Then
                chkNoBillOJC.Checked = True
                chkNoBillOJC.BackColor = chkCollectionFee.BackColor
            End If
            ' The third flag is read from NoBillOJC2. The three flags are set independently, and
            ' nothing here stops more than one from being checked.
            chkNoBillOJC2.Checked = False
            chkNoBillOJC2.BackColor = lblCurrentBalance.BackColor
            strValue = Trim(m_recSelect1.Rows(0).Item("NoBillOJC2").ToString)
            If UCase(strValue) = UCase("true") Then
                chkNoBillOJC2.Checked = True
                chkNoBillOJC2.BackColor = chkCollectionFee.BackColor
            End If
            ' Reads the 32 charge flags into the array instead of straight into the check boxes,
            ' so the boxes can be set in one place below whether or not a row was found.
            For shoCount = 1 To 32 Step 1
                ' Builds a two-digit suffix for the column name. For 7, "07" is built and Right
                ' keeps "07"; for 12, "012" is built and Right keeps "12". The loop therefore
                ' reads columns ChargeOJC01 to ChargeOJC32.
                strNumber = "0" & Trim(CStr(shoCount))
                strNumber = Microsoft.VisualBasic.Right(strNumber, 2)
                ' Each slot is set False before the test, so only a column reading true sets it.
                a_blnCharges(shoCount) = False
                ' Item looks columns up by name, so each of the 32 names must exist in the
                ' Expenses table or the lookup throws.
                strValue = Trim(m_recSelect1.Rows(0).Item("ChargeOJC" & strNumber).ToString)
                ' Same case-insensitive true test as the three flags above.
                If UCase(strValue) = UCase("true") Then
                    a_blnCharges(shoCount) = True
                End If
            Next shoCount
        End If
        ' These assignments sit outside the row check so the boxes are also cleared when no row
        ' was found, using the array's default False values.
        chkChargeOJC01.Checked = a_blnCharges(1)
        chkChargeOJC02.Checked = a_blnCharges(2)
        chkChargeOJC03.Checked = a_blnCharges(3)
        chkChargeOJC04.Checked = a_blnCharges(4)
        chkChargeOJC05.Checked = a_blnCharges(5)
        chkChargeOJC06.Checked = a_blnCharges(6)
        chkChargeOJC07.Checked = a_blnCharges(7)
        chkChargeOJC08.Checked = a_blnCharges(8)
        chkChargeOJC09.Checked = a_blnCharges(9)
        chkChargeOJC10.Checked = a_blnCharges(10)
        chkChargeOJC11.Checked = a_blnCharges(11)
        chkChargeOJC12.Checked = a_blnCharges(12)
        chkChargeOJC13.Checked = a_blnCharges(13)
        chkChargeOJC14.Checked = a_blnCharges(14)
        chkChargeOJC15.Checked = a_blnCharges(15)
        chkChargeOJC16.Checked = a_blnCharges(16)
        chkChargeOJC17.Checked = a_blnCharges(17)
        chkChargeOJC18.Checked = a_blnCharges(18)
        chkChargeOJC19.Checked = a_blnCharges(19)
        chkChargeOJC20.Checked = a_blnCharges(20)
        chkChargeOJC21.Checked = a_blnCharges(21)
        chkChargeOJC22.Checked = a_blnCharges(22)
        chkChargeOJC23.Checked = a_blnCharges(23)
        chkChargeOJC24.Checked = a_blnCharges(24)
        chkChargeOJC25.Checked = a_blnCharges(25)
        chkChargeOJC26.Checked = a_blnCharges(26)
        chkChargeOJC27.Checked = a_blnCharges(27)
        chkChargeOJC28.Checked = a_blnCharges(28)
        chkChargeOJC29.Checked = a_blnCharges(29)
        chkChargeOJC30.Checked = a_blnCharges(30)
        chkChargeOJC31.Checked = a_blnCharges(31)
        chkChargeOJC32.Checked = a_blnCharges(32)
        ' InsertExpenses runs only in the live path and only when the account has no Expenses row.
        ' It is never called while a history snapshot is being viewed.
        If m_strHistoryDate = "" Then
            If m_recSelect1.Rows.Count = 0 Then
                InsertExpenses()
            End If
        End If
        ' The history path reports a missing snapshot instead. VB's And evaluates both sides,
        ' which does no harm here because neither side has side effects.
        If m_recSelect1.Rows.Count = 0 And m_strHistoryDate > "" Then
            ' A value of 1 picks the wording for a restore of the current record; any other value
            ' gets the general message.
            If m_shoCurrentHistory = 1 Then
                MsgBox("You selected the current record for your restore. The record was not found. It is possible that the sync program has not created the history record yet. Go back to the restore tab and try again!", MsgBoxStyle.Critical)
            Else
                MsgBox("The record that you selected was not found. It is possible that the sync program has not created the history record yet. Go back to the restore tab and try again!", MsgBoxStyle.Critical)
            End If
        End If
        ' UpdatePayments runs after every history load, including one that found no row.
        If m_strHistoryDate > "" Then
            UpdatePayments()
        End If
        ' The history selection is cleared only after every check above has read it. The next call
        ' therefore reads live data unless the caller sets a date again.
        m_strHistoryDate = ""
        m_shoCurrentHistory = 0
        ' Returns the mouse cursor to the default arrow, replacing any wait cursor in effect.
        Cursor.Current = Cursors.Default
    End Sub

End Class
