' Event handlers on the account form for recording a payment and printing statements. The
' statement-of-account print does its steps in a fixed order. It saves the record and points the
' Windows default printer at the printer picked in a print dialog. It then fills the scratch
' tables Payment2, CreditorPayments and MonthlyDetailTable with rows for one account and prints
' two report files. Last, it empties those tables and puts the old default printer back. Each
' database step uses the same pattern: reopen the write connection if it is closed or broken, put
' the SQL into m_strSQL and a line number into m_strErrorLine, then call the parameterless
' WriteDataW, ReadDataW or ReadData. Reads leave their rows in m_recSelect1.
Imports Microsoft.Office.Interop
Imports System.Diagnostics
Imports System.IO
Imports System.Data.OleDb
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Report file path for the monthly statement. CmdPrintStatement_Click copies it into
    ''' m_strTempStatementPath.
    ''' </summary>
    Private m_strMonthlyStatementPath As String
    ''' <summary>
    ''' Report file printed by the statement-of-account handler. An empty value stops that handler
    ''' before any button is disabled or anything is saved.
    ''' </summary>
    Private m_strStatementOfAccountPath As String
    ''' <summary>
    ''' Second report printed after the statement of account. Empty means none is set up, and the
    ''' handler shows a message instead of printing.
    ''' </summary>
    Private m_strJCPaymentsPath As String

    ''' <summary>
    ''' Set from txtJudgmentCreditor1ID before the Populate4Query call, and before the
    ''' Populate4Query4 call, in the statement print.
    ''' </summary>
    Private m_strCreditorID As String
    ''' <summary>
    ''' Set to a value that already contains its own single quotes before the closing
    ''' GetLetterHeader call. The value looks ready to drop straight into SQL text.
    ''' </summary>
    Private m_strHeaderName As String

    ''' <summary>
    ''' Payment row 2 date box. Its value is copied into strDate2(2) for the Payment2 staging
    ''' insert.
    ''' </summary>
    Friend WithEvents txtDate2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Payment row 3 date box. Its value is copied into strDate2(3).
    ''' </summary>
    Friend WithEvents txtDate3 As System.Windows.Forms.TextBox

#Region " Record payment "
    ''' <summary>
    ''' UpdatePayments runs before RecordPayment. Keep this order when adding steps.
    ''' </summary>
    Private Sub CmdRecordPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRecordPayment.Click
        UpdatePayments()
        RecordPayment()
    End Sub
#End Region

#Region " Print detail function "
    ''' <summary>
    ''' Prints the statement of account and then the JC payments report for the account shown.
    ''' Payment rows 2–5 on the form are staged into Payment2. CreditorsPaid rows and the
    ''' pre-assignment amount are staged into CreditorPayments. MonthlyDetailTable is stamped with
    ''' the account. Each table is cleared again once its report has printed.
    ''' </summary>
    Private Sub CmdPrintDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatementOfAccount1.Click
        Dim strSQL As String
        Dim lngRecordNumber As Long
        Dim lngCharCtr As Long
        Dim strAccountNumber As String = lblAccountNumber.Text
        ' Starts at 0, so the "no JC payments letter" message appears at most once per click.
        Dim shoNoPayments As Short
        ' Never changes from 1 in this method, so only m_strJCPaymentsPath decides whether the JC
        ' payments report prints.
        Dim shoSubPrintJCPayment As Short = 1
        Dim strDocName As String
        Dim shoCtr As Short
        Dim strMemo As String
        Dim strNewMemo As String
        Dim strChar As String
        Dim strPaidPreAssignment As String
        Dim strInterestStartDate As String
        Dim strPaymentDate As String
        Dim strPaymentAmount As String
        Dim strPaymentMemo As String
        ' These arrays run from 0 to 5, but only indexes 2–5 are filled, so each index matches the
        ' suffix of its text box (txtPayment3 goes to index 3).
        Dim strDate2(0 To 5) As String
        Dim strCourtCosts2(0 To 5) As String
        Dim strCreditorFees2(0 To 5) As String
        Dim strPayment2(0 To 5) As String
        Dim strRebate2(0 To 5) As String
        Dim strRecoveryFees2(0 To 5) As String
        Dim shoNum1 As Short
        Dim strMessage1 As String
        Dim strTitle1 As String
        Dim MsgBoxStyle1 As MsgBoxStyle
        Dim MsgBoxResult1 As MsgBoxResult

        ' Late-bound so it can hold the WScript.Network COM object that changes the Windows
        ' default printer.
        Dim PrinterSettings As Object

        If m_strStatementOfAccountPath = "" Then
            strMessage1 = "You have an invalid path for the Statement Of Account letter - Go to Preferences."
            MsgBox(strMessage1, MsgBoxStyle.Critical)
            Exit Sub
        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Every later exit (Cancel, a cancelled print dialog, normal finish) calls EnableButtons
        ' to undo this.
        DisableButtons()

        strMessage1 = "Make sure to turn on your printer and insert the proper paper based on the document that you are going to print." &
        "     THIS RECORD WILL BE SAVED PRIOR TO PRINT!"
        MsgBoxStyle1 = MsgBoxStyle.OkCancel
        strTitle1 = "Ready to Save and Print?"
        ' Cancel here leaves the record unsaved. Any other answer saves it before the printer is
        ' even chosen.
        MsgBoxResult1 = MsgBox(strMessage1, MsgBoxStyle1, strTitle1)
        If MsgBoxResult1 = MsgBoxResult.Cancel Then
            EnableButtons()
            Exit Sub
        Else

            Panel2.BringToFront()
            Panel2.Visible = True

            ProgressBar1.Maximum = 100
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 0
            ' The status counter is reset before Timer4 is started, and the timer is stopped again
            ' on every exit path below.
            m_shoStatusBar = 0
            Timer4.Enabled = True

            ' m_shoRePopDone makes RePopCompanyInfo run only once for this form, not on every
            ' print.
            If m_shoRePopDone = 0 Then
                RePopCompanyInfo()
                m_shoRePopDone = 1
            End If
            ' The save happens before the print dialog, so cancelling the dialog still leaves the
            ' record saved.
            SaveAll()

            'set the default printer to the one chosen in the print dialog
            PrinterSettings = CreateObject("WScript.Network")
            ' If the dialog is dismissed, the panel, timer, buttons and cursor are reset and
            ' nothing is staged or printed.
            If PrintDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                Panel2.Visible = False
                Timer4.Enabled = False
                EnableButtons()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            ' This changes the system-wide default printer. The value in m_strOldPrinter is put
            ' back near the end of this method.
            PrinterSettings.SetDefaultPrinter(PrintDialog1.PrinterSettings.PrinterName)

            'delete any records that may pollute the print statements
            strSQL = "DELETE CreditorPayments.* FROM CreditorPayments;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            ' StackFrame(True) gives this line's number in the source file so a failed write can
            ' be placed. Without debug symbols the number comes back as 0.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()

            strSQL = "DELETE Payment2.* FROM Payment2;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()

            strDate2(2) = txtDate2.Text
            strDate2(3) = txtDate3.Text
            strDate2(4) = txtDate4.Text
            strDate2(5) = txtDate5.Text

            strPayment2(2) = txtPayment2.Text
            strPayment2(3) = txtPayment3.Text
            strPayment2(4) = txtPayment4.Text
            strPayment2(5) = txtPayment5.Text

            strRebate2(2) = txtRebate2.Text
            strRebate2(3) = txtRebate3.Text
            strRebate2(4) = txtRebate4.Text
            strRebate2(5) = txtRebate5.Text

            strRecoveryFees2(2) = txtRecoveryFees2.Text
            strRecoveryFees2(3) = txtRecoveryFees3.Text
            strRecoveryFees2(4) = txtRecoveryFees4.Text
            strRecoveryFees2(5) = txtRecoveryFees5.Text

            strCreditorFees2(2) = txtCreditorFees2.Text
            strCreditorFees2(3) = txtCreditorFees3.Text
            strCreditorFees2(4) = txtCreditorFees4.Text
            strCreditorFees2(5) = txtCreditorFees5.Text

            strCourtCosts2(2) = txtCourtCosts2.Text
            strCourtCosts2(3) = txtCourtCosts3.Text
            strCourtCosts2(4) = txtCourtCosts4.Text
            strCourtCosts2(5) = txtCourtCosts5.Text

            ' Stages rows 2–5. A row is skipped only when its payment text is exactly "$0.00". For
            ' example, txtPayment3 = "$0.00" skips row 3, but an empty box is still inserted.
            For shoNum1 = 2 To 5
                If Not strPayment2(shoNum1) = "$0.00" Then
                    'write out the printed info
                    strSQL = "INSERT INTO payment2 (AccountNumber, PaymentDate,"
                    strSQL = strSQL & " Payment, Rebate, Recovery_Fees, OJC_Fees,"
                    strSQL = strSQL & " Court_Costs, AppInterest, Tagged, OnlineID)"
                    strSQL = strSQL & " VALUES ('" & Replace(strAccountNumber, "'", "''") & "', '"
                    strSQL = strSQL & Replace(strDate2(shoNum1), "'", "''") & "', '"
                    strSQL = strSQL & Replace(strPayment2(shoNum1), "'", "''") & "', '"
                    strSQL = strSQL & Replace(strRebate2(shoNum1), "'", "''") & "', '"
                    strSQL = strSQL & Replace(strRecoveryFees2(shoNum1), "'", "''") & "', '"
                    strSQL = strSQL & Replace(strCreditorFees2(shoNum1), "'", "''") & "', '"
                    strSQL = strSQL & Replace(strCourtCosts2(shoNum1), "'", "''") & "', '"
                    ' Tagged is always '1'. The interest value for the row comes from
                    ' m_decAppInterest at the same index and is not passed through Replace.
                    strSQL = strSQL & m_decAppInterest(shoNum1) & "', '1', '"
                    strSQL = strSQL & p_strOnlineID(p_shoDataBase) & "');"
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()

                End If

            Next shoNum1

            'blank the idnumber out
            strSQL = "UPDATE MonthlyDetailTable SET IDNumber = ''"
            strSQL = strSQL & ", AccountNumber = '', OnlineID = '';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()


            m_strAccountNumber = strAccountNumber
            m_strCreditorID = txtJudgmentCreditor1ID.Text

            'let's see if the record is in the payments table
            strSQL = "SELECT AccountNumber FROM Payment2"
            strSQL = strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "1"
            ReadDataW()

            ' When no form row was staged (all payments "$0.00"), a single row is added with
            ' today's date and NULL amounts, so Payment2 still holds a row for the account.
            If m_recSelect1.Rows.Count = 0 Then

                strSQL = "INSERT INTO payment2 (AccountNumber, PaymentDate,"
                strSQL = strSQL & " Payment, Rebate, Recovery_Fees, OJC_Fees,"
                strSQL = strSQL & " Court_Costs, AppInterest, Tagged, OnlineID)"
                strSQL = strSQL & " VALUES ('" & Replace(m_strAccountNumber, "'", "''") & "'"
                ' Today() is joined into the SQL as text, so its format follows the current
                ' culture.
                strSQL = strSQL & ", '" & Today() & "'"
                strSQL = strSQL & ", NULL"
                strSQL = strSQL & ", NULL"
                strSQL = strSQL & ", NULL"
                strSQL = strSQL & ", NULL"
                strSQL = strSQL & ", NULL"
                strSQL = strSQL & ", NULL, '1', '"
                strSQL = strSQL & p_strOnlineID(p_shoDataBase) & "');"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteDataW()

            End If

            ' A failure in Populate4Query4 is reported and printing carries on.
            Try
                Populate4Query4()
            Catch
                MsgBox("There was an error in the Populate4Query4 call in the " &
                       "cmdStatementOfAccount Click event in the Account Screen - print debtor payments.  Please " &
                       "contact support with this message", MsgBoxStyle.Critical)
            End Try

            'insert the idnumber
            strSQL = "UPDATE MonthlyDetailTable SET IDNumber = '"
            strSQL = strSQL & Replace(txtJudgmentCreditor1ID.Text, "'", "''") & "'"
            strSQL = strSQL & ", AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & ", OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()

            GetHeaderName()
            GetLetterHeader()

            'make sure it has the accountnumber in it before printing
            Do
                shoCtr = shoCtr + 1
                strSQL = "UPDATE MonthlyDetailTable"
                strSQL = strSQL & " SET AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                strSQL = strSQL & " WHERE AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteDataW()

            Loop Until shoCtr > 50 Or m_lngReturn = 1

            strDocName = m_strStatementOfAccountPath
            'Print statement of account letter

            reportDocument1.FileName = strDocName
            ' Prints one collated copy, passing 0 as both start and end page.
            reportDocument1.PrintToPrinter(1, True, 0, 0)

            ' Payment2 is cleared as soon as the statement of account is printed. The JC report
            ' that follows reads CreditorPayments instead.
            strSQL = "DELETE Payment2.* FROM Payment2;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()

            'load the creditor payments for the statement
            strSQL = "SELECT PaymentDate, PaymentAmount, PaymentMemo FROM CreditorsPaid"
            strSQL = strSQL & " WHERE AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & " AND CreditorID = '" & Replace(txtJudgmentCreditor1ID.Text, "'", "''") & "'"
            strSQL = strSQL & " AND (NeedDelete = False OR NeedDelete IS NULL)"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " ORDER BY PaymentDate Desc;"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "1"
            ReadData()

            If m_recSelect1.Rows.Count > 0 Then
                For lngRecordNumber = 0 To m_recSelect1.Rows.Count - 1
                    strPaymentDate = Trim(m_recSelect1.Rows(lngRecordNumber)("PaymentDate").ToString)
                    strPaymentAmount = Trim(m_recSelect1.Rows(lngRecordNumber)("PaymentAmount").ToString)
                    strPaymentMemo = Trim(m_recSelect1.Rows(lngRecordNumber)("PaymentMemo").ToString)
                    ' Formats the amount as currency for the current culture. In en-US, "1250"
                    ' becomes "$1,250.00".
                    strPaymentAmount = FormatCurrency(strPaymentAmount)

                    'double any single quotes in the memo
                    strMemo = strPaymentMemo
                    If InStr(strMemo, "'") > 0 Then
                        strNewMemo = ""
                        For lngCharCtr = 1 To Len(strMemo)
                            strChar = Mid(strMemo, lngCharCtr, 1)
                            If strChar = "'" Then
                                strNewMemo = strNewMemo & "'"
                            End If
                            strNewMemo = strNewMemo & strChar
                        Next lngCharCtr
                        strPaymentMemo = strNewMemo
                    End If

                    strSQL = "INSERT INTO CreditorPayments (AccountNumber,"
                    ' The CreditorDate column and its value are added together, so an empty date
                    ' leaves the column list and value list still aligned.
                    If strPaymentDate > "" Then
                        strSQL = strSQL & " CreditorDate, "
                    End If
                    strSQL = strSQL & " CreditorPayment, AppMemo, OnlineID"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & Replace(strAccountNumber, "'", "''") & "'"
                    If strPaymentDate > "" Then
                        ' The date is parsed with CDate and then joined back in as
                        ' culture-formatted text.
                        strSQL = strSQL & ", '" & CDate(strPaymentDate) & "'"
                    End If
                    strSQL = strSQL & ", '" & strPaymentAmount & "'"
                    strSQL = strSQL & ", '" & strPaymentMemo & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ");"
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()
                Next lngRecordNumber
            End If

            'payments received prior to assignment
            strSQL = "SELECT PaidPreAssignment, InterestStartDate FROM Payment1"
            strSQL = strSQL & " WHERE AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "1"
            ReadData()

            strPaidPreAssignment = ""
            strInterestStartDate = ""
            If m_recSelect1.Rows.Count > 0 Then
                strPaidPreAssignment = Trim(m_recSelect1.Rows(0)("PaidPreAssignment").ToString)
                strInterestStartDate = Trim(m_recSelect1.Rows(0)("InterestStartDate").ToString)
            End If
            ' No row, or a row never saved through SavePayment, leaves the amount empty; it is $0.00.
            If strPaidPreAssignment = "" Then strPaidPreAssignment = "0"
            ' Example: an empty amount becomes "0", which formats as "$0.00".
            strPaidPreAssignment = FormatCurrency(strPaidPreAssignment)

            strSQL = "INSERT INTO CreditorPayments (AccountNumber,"
            If strInterestStartDate > "" Then
                strSQL = strSQL & " CreditorDate, "
            End If
            strSQL = strSQL & " CreditorPayment, AppMemo, OnlineID"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & Replace(strAccountNumber, "'", "''") & "'"
            If strInterestStartDate > "" Then
                strSQL = strSQL & ", '" & CDate(strInterestStartDate) & "'"
            End If
            strSQL = strSQL & ", '" & strPaidPreAssignment & "'"
            strSQL = strSQL & ", 'Payments Received Prior to Assignment'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ");"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()

            'print the JC payments statement
            If m_strJCPaymentsPath > "" And shoSubPrintJCPayment = 1 Then
                m_strCreditorID = txtJudgmentCreditor1ID.Text
                Try
                    Populate4Query()
                Catch
                    MsgBox("There was an error in the Populate4Query call in the " &
                           "cmdStatementOfAccount Click event in the Account Screen.  Please " &
                           "contact support with this message", MsgBoxStyle.Critical)
                End Try
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    reportDocument1.FileName = m_strJCPaymentsPath
                    reportDocument1.PrintToPrinter(1, True, 0, 0)
                Catch
                    MsgBox("There was a problem printing statement: " & m_strJCPaymentsPath & "   Please contact support", MsgBoxStyle.Critical)
                End Try
            End If

            ' Timer4 is paused while the message box is open and started again afterwards. The
            ' final cleanup turns it off.
            If m_strJCPaymentsPath = "" And shoNoPayments = 0 Then
                Timer4.Enabled = False
                MsgBox("You do not have a statement letter set up for the JC Payments - Go to Preferences", MsgBoxStyle.OkOnly)
                shoNoPayments = 1
                Timer4.Enabled = True
            End If

            ' Clears the staged creditor payments so the next print starts empty.
            strSQL = "DELETE CreditorPayments.* FROM CreditorPayments;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()

            ' Blanks the MonthlyDetailTable stamp across all rows, as was done before staging.
            strSQL = "UPDATE MonthlyDetailTable SET IDNumber = '', AccountNumber = ''"
            strSQL = strSQL & ", OnlineID = '';"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()

            ' Payment2 was already emptied after the first report. This second delete leaves it
            ' empty even if rows were added in between.
            strSQL = "DELETE Payment2.* FROM Payment2;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()

            'change the default printer back
            PrinterSettings.SetDefaultPrinter(m_strOldPrinter)

            ' The header name is set before GetLetterHeader, which the handler calls once more
            ' before finishing.
            m_strHeaderName = "'rpsresetmain'"
            GetLetterHeader()
            Panel2.Visible = False
            Timer4.Enabled = False
            EnableButtons()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If

    End Sub
#End Region

#Region " Print statement "
    Private Sub CmdPrintStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMonthlyStatement1.Click
        ' The path is copied before PrintMonthlyORPayAsYouGO is called, since the call takes no
        ' arguments.
        m_strTempStatementPath = m_strMonthlyStatementPath
        PrintMonthlyORPayAsYouGO()


    End Sub
#End Region


End Class
