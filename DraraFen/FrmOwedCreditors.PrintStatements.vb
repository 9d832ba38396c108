Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    Private Sub PrintStatements()

        ' Both dates are required, and an empty box in either one stops the job before anything is
        ' changed.
        If txtStatementStart.Text = "" Or txtStatementEnd.Text = "" Then
            MsgBox("You need a start and end date for these statements!")
            Exit Sub
        End If
        ' Both dates are pasted straight into the queries between # or single-quote delimiters, so
        ' a quote or # inside either box would end the literal early; such input is refused here.
        If InStr(txtStatementStart.Text, "'") > 0 Or InStr(txtStatementStart.Text, "#") > 0 Or InStr(txtStatementEnd.Text, "'") > 0 Or InStr(txtStatementEnd.Text, "#") > 0 Then
            MsgBox("The start and end dates may not contain quotes or # signs!")
            Exit Sub
        End If

        ' SetHeaderPrint is paired with SetHeaderOriginal, which each later exit path calls to put
        ' the header back.
        SetHeaderPrint()

        ' m_shoRePopDone guards RePopCompanyInfo: it runs while the flag is 0 and is skipped once
        ' the flag has been set to 1.
        If m_shoRePopDone = 0 Then
            RePopCompanyInfo()
            m_shoRePopDone = 1
        End If
        Dim strToAddress As String = ""
        Dim strLooseLeaf As String
        Dim strAttention As String = ""
        Dim strSalutation As String = ""
        Dim strAgency As String = ""
        ' The strCurrentInfo values are assigned in both branches of the Payment1 read before the
        ' rebuilt row is written, so each rebuilt row carries only its own account's amounts.
        Dim strCurrentInfoPrincipal As String = ""
        Dim strCurrentInfoInterest As String = ""
        Dim strCurrentInfoRecFees As String = ""
        Dim strCurrentInfoOJCFees As String = ""
        Dim strCurrentInfoCourtCosts As String = ""
        Dim strCurrentInfoBalance As String = ""
        Dim strCurrentInfoPerDiem As String = ""
        ' intRowMax is a flag with two roles: while pairs are gathered it records whether any
        ' candidate was found, and inside the print loop it records whether the current pair has
        ' recipient data worth printing.
        Dim intRowMax As Short = 0
        Dim intRowCounter As Long
        Dim strRowCounter As String
        Dim strSQL As String
        Dim strDebtorPay As String
        Dim strAccountNumber As String
        Dim strOnlineID As String
        Dim strDeleteID As String
        Dim strSkipStatement As String
        Dim strComputer As String
        Dim strHold As String
        Dim strLetter As String
        Dim intLength As Integer
        Dim intCounter2 As Long
        Dim strCaseNumber As String
        Dim strCaseName As String
        Dim strAmount As String
        Dim strAward As String
        Dim strInterest As String
        Dim strApr As String
        Dim strCourtCost As String
        Dim strFullName As String
        Dim strAddress1 As String
        Dim strAddress2 As String
        Dim strD_Mailname As String
        Dim strD_Address As String
        Dim strD_City As String
        Dim strD_State As String
        Dim strD_Zip As String
        Dim strPayDate As String
        Dim strPayAmount As String
        Dim strPayRebate As String
        Dim strPayRecFees As String
        Dim strPayOJCFees As String
        Dim strPayCourtCosts As String
        Dim strPayAppInt As String
        Dim strDebtor1 As String
        Dim strDebtor2 As String
        Dim strDebtor3 As String
        Dim strDebtor4 As String
        Dim strSSN1 As String
        Dim strSSN2 As String
        Dim strSSN3 As String
        Dim strSSN4 As String
        Dim intDoCounter As Short
        Dim shortRecAffected As Short
        'matrices
        Dim strDate(12) As String
        Dim strPayment(12) As String
        Dim strRebate(12) As String
        Dim strAppInt(12) As String
        Dim strRecFees(12) As String
        ' strOneDate is scratch space for the four debtor names (1 to 4) and four SSNs (5 to 8) of
        ' a garnishment; index 0 is never used.
        Dim strOneDate(8) As String
        ' The per-slot arrays span 0 to 5 but only indices 2 to 5 are filled, matching the
        ' LastDate2 to LastDate5 column families of Payment1.
        Dim strLastDate(5) As String
        Dim strOnePayment(5) As String
        Dim strOneRebate(5) As String
        Dim strOneAppInt(5) As String
        Dim strOneRecFees(5) As String
        Dim strOneCredFees(5) As String
        Dim strOneCourtCosts(5) As String
        Dim strWhichReportPath As String
        ' A value of 1 selects the garnishee report path; any other value takes the debtor report
        ' path, although the recipient lookup further down only runs for exactly 1 or 2.
        If m_shoWhichStatement = 1 Then
            strWhichReportPath = m_strGarnisheeMonthly
        Else
            strWhichReportPath = m_strJDMonthly
        End If
        ' An empty path means no report file is configured for this statement type; the header is
        ' put back because SetHeaderPrint has already run.
        If strWhichReportPath = "" Then
            If m_shoWhichStatement = 1 Then
                MsgBox("You do not have a Garnishee Monthly Report set up - Go to Preferences")
            Else
                MsgBox("You do not have a Debtor Monthly Report set up - Go to Preferences")
            End If
            SetHeaderOriginal()
            Exit Sub
        End If

        'ini new printer stuff
        Dim WSHNetwork = CreateObject("WScript.Network")
        ' Cancelling here leaves the Windows default printer untouched, so only the header needs
        ' restoring.
        If PrintDialog1.ShowDialog() <> DialogResult.OK Then
            SetHeaderOriginal()
            Exit Sub
        End If
        ' From here on the Windows default printer is changed; each exit below sets it back to
        ' m_strOldPrinter.
        WSHNetwork.SetDefaultPrinter(PrintDialog1.PrinterSettings.PrinterName)

        ' The wait cursor, progress panel, Timer4 and disabled buttons stay in place until an exit
        ' path reverses them; DoEvents lets the panel paint before the long database work starts.
        Cursor.Current = Cursors.WaitCursor
        Panel2.BringToFront()
        Panel2.Visible = True
        ProgressBar1.Maximum = 100
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0
        Timer4.Enabled = True
        DisableButtons()
        System.Windows.Forms.Application.DoEvents()
        'empty the garprint,garnishes, and garnishments files
        strSQL = "DELETE GarPrint.* FROM GarPrint;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()
        ' With no WHERE clause, every MonthlyDetailTable row loses its account, id and online id.
        strSQL = "UPDATE MonthlyDetailTable SET AccountNumber = '', IDNumber = ''"
        strSQL = strSQL & ", OnlineID = '';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()
        strSQL = "DELETE Payment2.* FROM Payment2;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()
        strSQL = "DELETE Garnishees.* FROM Garnishees;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()
        strSQL = "DELETE Garnishments.* FROM Garnishments;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()
        Dim intcounter As Short
        '**********************************************************
        'populate the garprint table with the data needed to print
        '**********************************************************
        Dim strPaymentCounter As String
        ' Payment1 holds four dated payment slots numbered 2 to 5, and each pass queries one slot;
        ' with intcounter = 3 the query reads DebtorPay3 and filters on LastDate3.
        For intcounter = 2 To 5
            strPaymentCounter = Trim(CStr(intcounter))
            strSQL = "SELECT DISTINCT DebtorPay" & strPaymentCounter & ", AccountNumber FROM Payment1"
            ' The date delimiter depends on the current p_shoDataBase: # when m_shoUseLO or
            ' p_shoUseLocalOnline is 1, single quotes otherwise. Both bounds are inclusive.
            If m_shoUseLO(p_shoDataBase) = 1 Then
                strSQL = strSQL & " WHERE LastDate" & strPaymentCounter & " >= #" & txtStatementStart.Text & "#"
                strSQL = strSQL & " AND lastDate" & strPaymentCounter & " <= #" & txtStatementEnd.Text & "#"
            Else
                If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                    strSQL = strSQL & " WHERE LastDate" & strPaymentCounter & " >= #" & txtStatementStart.Text & "#"
                    strSQL = strSQL & " AND LastDate" & strPaymentCounter & " <= #" & txtStatementEnd.Text & "#"
                Else
                    strSQL = strSQL & " WHERE LastDate" & strPaymentCounter & " >= '" & txtStatementStart.Text & "'"
                    strSQL = strSQL & " AND LastDate" & strPaymentCounter & " <= '" & txtStatementEnd.Text & "'"
                End If
            End If
            ' Rows flagged NeedDelete are left out, with NULL counted as not flagged, and only
            ' rows for the current database's online id are read.
            strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ' m_strWhichRead is set before each ReadData call; the rows of this read are then
            ' taken from m_recSelectPrint.
            m_strWhichRead = "Print"
            ReadData()
            ' Any row returned by any slot or by the Payment2 pass sets the gathering flag; the
            ' cleanup and print steps below depend on it.
            If m_recSelectPrint.Rows.Count > 0 Then
                intRowMax = 1
                ' intmax1 is the last row index, so the While covers rows 0 to Count - 1, and an
                ' empty result never enters the loop.
                Dim intmax1 = m_recSelectPrint.Rows.Count - 1
                Dim i1 As Long = 0
                While i1 <= intmax1
                    ' The label shows 1-based step numbers, so the first of three rows reads "Step
                    ' 1 of 3".
                    Label578.Text = "Processing : Stage 1 of 6 : Step " & i1 + 1 & " of " & m_recSelectPrint.Rows.Count
                    System.Windows.Forms.Application.DoEvents()
                    strDebtorPay = Trim(m_recSelectPrint.Rows(i1)("DebtorPay" & strPaymentCounter).ToString)
                    strAccountNumber = Trim(m_recSelectPrint.Rows(i1)("AccountNumber").ToString)
                    strSQL = "INSERT INTO GarPrint (IdNumber, AccountNumber, OnlineID"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strDebtorPay & "'"
                    strSQL = strSQL & ", '" & strAccountNumber & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ");"
                    ' This insert bypasses WriteDataW and runs on m_commandW directly, so the
                    ' connection is reopened first when it is closed or broken.
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_commandW.CommandText = strSQL
                    ' A blank payer id is never inserted, because only a non-empty string compares
                    ' greater than "". The account's DebtorIndex ids below are still added even
                    ' when the payer is blank.
                    If strDebtorPay > "" Then
                        m_commandW.ExecuteNonQuery()
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    'and get all the debtors tied to this account number
                    strSQL = "SELECT DISTINCT IdNumber FROM DebtorIndex"
                    strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "DI"
                    ReadData()
                    ' The inner rows are taken from m_recSelectDI, so the outer loop can keep
                    ' indexing m_recSelectPrint by i1.
                    If m_recSelectDI.Rows.Count > 0 Then
                        Dim intmax = m_recSelectDI.Rows.Count - 1
                        Dim i As Long = 0
                        While i <= intmax
                            strDebtorPay = Trim(m_recSelectDI.Rows(i)("IdNumber").ToString)
                            strSQL = "INSERT INTO GarPrint (IdNumber, AccountNumber, OnlineID"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strDebtorPay & "'"
                            strSQL = strSQL & ", '" & strAccountNumber & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strSQL
                            WriteDataW()
                            i += 1
                        End While
                    End If
                    i1 += 1
                End While
            End If
        Next
        '********************************************
        ' Read all of the payment2 records
        ' to see if we missed any during pre - job
        '********************************************
        strSQL = "SELECT DISTINCT IdNumber, AccountNumber FROM Payment2"
        If m_shoUseLO(p_shoDataBase) = 1 Then
            strSQL = strSQL & " WHERE PaymentDate >= #" & txtStatementStart.Text & "#"
            strSQL = strSQL & " AND PaymentDate <= #" & txtStatementEnd.Text & "#"
        Else
            If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                strSQL = strSQL & " WHERE PaymentDate >= #" & txtStatementStart.Text & "#"
                strSQL = strSQL & " AND PaymentDate <= #" & txtStatementEnd.Text & "#"
            Else
                strSQL = strSQL & " WHERE PaymentDate >= '" & txtStatementStart.Text & "'"
                strSQL = strSQL & " AND PaymentDate <= '" & txtStatementEnd.Text & "'"
            End If
        End If
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "Print"
        ReadData()
        If m_recSelectPrint.Rows.Count > 0 Then
            ' Sets the same gathering flag as the slot loop, so rows from either source are enough
            ' to reach the cleanup step.
            intRowMax = 1
            Dim intmax1 = m_recSelectPrint.Rows.Count - 1
            Dim i1 As Long = 0
            While i1 <= intmax1
                Label578.Text = "Processing : Stage 1 of 6 : Step " & i1 + 1 & " of " & m_recSelectPrint.Rows.Count
                System.Windows.Forms.Application.DoEvents()
                strDebtorPay = Trim(m_recSelectPrint.Rows(i1)("IdNumber").ToString)
                strAccountNumber = Trim(m_recSelectPrint.Rows(i1)("AccountNumber").ToString)
                strSQL = "INSERT INTO GarPrint (IdNumber, AccountNumber, OnlineID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & strDebtorPay & "'"
                strSQL = strSQL & ", '" & strAccountNumber & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & ");"
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_commandW.CommandText = strSQL
                If strDebtorPay > "" Then
                    m_commandW.ExecuteNonQuery()
                End If
                System.Windows.Forms.Application.DoEvents()
                'and get all the debtors tied to this account number
                strSQL = "SELECT DISTINCT IdNumber FROM DebtorIndex"
                strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "DI"
                ReadData()
                If m_recSelectDI.Rows.Count > 0 Then
                    Dim intmax = m_recSelectDI.Rows.Count - 1
                    Dim i As Long = 0
                    While i <= intmax
                        strDebtorPay = Trim(m_recSelectDI.Rows(i)("IdNumber").ToString)
                        strSQL = "INSERT INTO GarPrint (IdNumber, AccountNumber, OnlineID"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strDebtorPay & "'"
                        strSQL = strSQL & ", '" & strAccountNumber & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteDataW()
                        i += 1
                    End While
                End If
                i1 += 1
            End While
        End If
        '***************************************************
        'final cleanup
        '****************************************************
        If intRowMax = 1 Then
            strSQL = "SELECT DISTINCT AutoNumber, IdNumber, AccountNumber FROM GarPrint;"
            m_strSQL = strSQL
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "Print"
            ReadDataW()
            If m_recSelectPrint.Rows.Count > 0 Then
                Dim intmax3 = m_recSelectPrint.Rows.Count - 1
                Dim i2 As Long = 0
                While i2 <= intmax3
                    Label578.Text = "Processing : Stage 6 of 6 : Step " & i2 + 1 & " of " & m_recSelectPrint.Rows.Count
                    System.Windows.Forms.Application.DoEvents()
                    ' AutoNumber identifies the single GarPrint entry, so the deletes below remove
                    ' only this entry and leave other entries for the same account in place.
                    strDeleteID = Trim(m_recSelectPrint.Rows(i2)("AutoNumber").ToString)
                    strDebtorPay = Trim(m_recSelectPrint.Rows(i2)("IdNumber").ToString)
                    strAccountNumber = Trim(m_recSelectPrint.Rows(i2)("AccountNumber").ToString)
                    'look at the garnishment table to see if skip the statement
                    If m_shoWhichStatement = 1 Then
                        strSQL = "SELECT Type FROM Garnishments"
                        strSQL = strSQL & " WHERE GarnisheeIdNumber = '" & strDebtorPay & "'"
                        strSQL = strSQL & " AND AccountNumber = '" & strAccountNumber & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strSQL = strSQL
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strWhichRead = "Gar"
                        ReadData()
                    Else
                        strSQL = "SELECT SkipStatement FROM DebtorLetters"
                        strSQL = strSQL & " WHERE IdNumber = '" & strDebtorPay & "'"
                        strSQL = strSQL & " AND AccountNumber = '" & strAccountNumber & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strSQL = strSQL
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strWhichRead = "Gar"
                        ReadData()
                    End If
                    ' With no matching Garnishments or DebtorLetters row the pair is kept at this
                    ' step; when several rows match, only the first is consulted.
                    If m_recSelectGar.Rows.Count > 0 Then
                        If m_shoWhichStatement = 1 Then
                            strSkipStatement = Trim(m_recSelectGar.Rows(0)("Type").ToString)
                            ' UCase on both sides makes the BANK test case-insensitive; every
                            ' other Type, including an empty one, becomes "FALSE" and keeps the
                            ' pair here.
                            If UCase(strSkipStatement) = UCase("BANK") Then
                                strSkipStatement = UCase("True")
                            Else
                                strSkipStatement = UCase("False")
                            End If
                        Else
                            strSkipStatement = Trim(m_recSelectGar.Rows(0)("SkipStatement").ToString)
                        End If

                        ' The comparison ignores letter case, so "True", "TRUE" and "true" all
                        ' delete the entry; any other text, including "", keeps it.
                        If UCase(strSkipStatement) = "TRUE" Then
                            strSQL = "DELETE FROM GarPrint WHERE AutoNumber = " & Trim(strDeleteID) & ";"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strSQL
                            WriteDataW()
                        End If
                    End If
                    'if we make it here, see if this account is a JD or Collection
                    'If not a JD or col account then lets remove it from the garprint file
                    strSQL = "SELECT AutoNumber FROM Judgment"
                    strSQL = strSQL & " WHERE (Judgment = true or Collection = true)"
                    strSQL = strSQL & " AND (purged = false or purged is null)"
                    strSQL = strSQL & " AND (closed = false or closed is null)"
                    strSQL = strSQL & " AND (AccountSubStatus <> 'Pending BK-J'"
                    strSQL = strSQL & " AND AccountSubStatus <> 'Pending BK-C' OR AccountSubStatus IS NULL)"
                    strSQL = strSQL & " AND AccountNumber = '" & strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "A"
                    ReadData()
                    ' With no qualifying Judgment row the entry is removed. An entry already
                    ' removed by the skip rule matches nothing in this delete.
                    If m_recSelectA.Rows.Count = 0 Then
                        strSQL = "DELETE FROM GarPrint WHERE AutoNumber = " & Trim(strDeleteID) & ";"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteDataW()
                    End If
                    i2 += 1
                End While
                ' Re-reading GarPrint after the deletions decides whether anything is left;
                ' intRowMax drops back to 0 when every entry was removed.
                strSQL = "SELECT IdNumber FROM GarPrint;"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "Print"
                ReadDataW()
                If m_recSelectPrint.Rows.Count = 0 Then
                    intRowMax = 0
                End If
            End If
        End If
        ' Nothing to print: the job ends here after the progress panel, buttons, default printer
        ' and header are put back.
        If intRowMax = 0 Then
            Panel2.Visible = False
            Timer4.Enabled = False
            Cursor.Current = Cursors.Default
            MsgBox("There are no reports to print!", MsgBoxStyle.Information)
            EnableButtons()
            WSHNetwork.SetDefaultPrinter(m_strOldPrinter)
            SetHeaderOriginal()
            Exit Sub
        Else
            ' This is the last chance to stop before any account data is rewritten or printed;
            ' Cancel reverses the same UI and printer changes as the empty case.
            Dim dresult As DialogResult
            Dim dpart1 As String = "Make sure to turn on your printer and insert the proper paper based on the document that you are going to print."
            Dim dstyle As MsgBoxStyle = MsgBoxStyle.OkCancel   ' Display OK and Cancel buttons.
            Dim dtitle As String = "Ready to Print?"   ' Define title.
            ' Display message.
            Dim dresults As MsgBoxResult = MsgBox(dpart1, dstyle, dtitle)
            If dresults = MsgBoxResult.Cancel Then
                Panel2.Visible = False
                Timer4.Enabled = False
                Cursor.Current = Cursors.Default
                EnableButtons()
                WSHNetwork.SetDefaultPrinter(m_strOldPrinter)
                SetHeaderOriginal()
                Exit Sub
            End If
        End If
        ' DISTINCT over id, account and online id collapses repeated pairs, so each recipient gets
        ' one statement per account. Reads inside the loop take their rows from other m_recSelect
        ' tables, leaving this result to drive the loop.
        strSQL = "SELECT DISTINCT IdNumber, AccountNumber, OnlineID FROM GarPrint;"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "Print"
        ReadDataW()
        If m_recSelectPrint.Rows.Count > 0 Then
            Dim intmax5 = m_recSelectPrint.Rows.Count - 1
            Dim i4 As Long = 0
            While i4 <= intmax5
                Label578.Text = "Printing : Step " & i4 + 1 & " of " & m_recSelectPrint.Rows.Count
                System.Windows.Forms.Application.DoEvents()
                strDebtorPay = Trim(m_recSelectPrint.Rows(i4)("IdNumber").ToString)
                strAccountNumber = Trim(m_recSelectPrint.Rows(i4)("AccountNumber").ToString)
                strOnlineID = Trim(m_recSelectPrint.Rows(i4)("OnlineID").ToString)
                'look for this person in the debtor or garnishee table
                If m_shoWhichStatement = 1 Then
                    strSQL = "SELECT IdNumber FROM Garnishees"
                    strSQL = strSQL & " WHERE IdNumber = '" & strDebtorPay & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                Else
                    strSQL = "SELECT IdNumber FROM Debtors"
                    strSQL = strSQL & " WHERE IdNumber = '" & strDebtorPay & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                End If
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "Gar"
                ReadData()
                If m_recSelectGar.Rows.Count > 0 Then
                    'get the data
                    strSQL = "SELECT Payment1.* FROM Payment1"
                    strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "Pay"
                    ReadData()
                    If m_recSelectPay.Rows.Count > 0 Then
                        ' FormatCurrency renders each amount in the current culture's currency
                        ' format; under a US culture "1234.5" becomes "$1,234.50".
                        strCurrentInfoPrincipal = FormatCurrency(Trim(m_recSelectPay.Rows(0)("CurrentPrincipal").ToString), , , , )
                        strCurrentInfoInterest = FormatCurrency(Trim(m_recSelectPay.Rows(0)("CurrentInterest").ToString), , , , )
                        strCurrentInfoRecFees = FormatCurrency(Trim(m_recSelectPay.Rows(0)("CurrentRecoveryFees").ToString), , , , )
                        strCurrentInfoOJCFees = FormatCurrency(Trim(m_recSelectPay.Rows(0)("CurrentOJCFees").ToString), , , , )
                        strCurrentInfoCourtCosts = FormatCurrency(Trim(m_recSelectPay.Rows(0)("CurrentCourtCosts").ToString), , , , )
                        strCurrentInfoBalance = FormatCurrency(Trim(m_recSelectPay.Rows(0)("CurrentBalance").ToString), , , , )
                        strCurrentInfoPerDiem = FormatCurrency(Trim(m_recSelectPay.Rows(0)("PerDiem").ToString), , , , )
                        ' Column names are built from the counter, so slot 4 reads LastDate4,
                        ' LastPayment4, LastRebate4, AppInterest4, LastRecoveryFees4,
                        ' LastCreditorFees4 and LastCourtCosts4.
                        For intRowCounter = 2 To 5
                            strRowCounter = Trim(CStr(intRowCounter))
                            strLastDate(intRowCounter) = Trim(m_recSelectPay.Rows(0)("LastDate" & strRowCounter).ToString)
                            strOnePayment(intRowCounter) = Trim(m_recSelectPay.Rows(0)("LastPayment" & strRowCounter).ToString)
                            ' Each empty slot amount is replaced by "0" before formatting, because
                            ' converting "" to a number makes FormatCurrency fail; "0" formats as
                            ' "$0.00" under a US culture.
                            If strOnePayment(intRowCounter) = "" Then
                                strOnePayment(intRowCounter) = "0"
                            End If
                            strOneRebate(intRowCounter) = Trim(m_recSelectPay.Rows(0)("LastRebate" & strRowCounter).ToString)
                            If strOneRebate(intRowCounter) = "" Then
                                strOneRebate(intRowCounter) = "0"
                            End If
                            strOneAppInt(intRowCounter) = Trim(m_recSelectPay.Rows(0)("AppInterest" & strRowCounter).ToString)
                            If strOneAppInt(intRowCounter) = "" Then
                                strOneAppInt(intRowCounter) = "0"
                            End If
                            strOneRecFees(intRowCounter) = Trim(m_recSelectPay.Rows(0)("LastRecoveryFees" & strRowCounter).ToString)
                            If strOneRecFees(intRowCounter) = "" Then
                                strOneRecFees(intRowCounter) = "0"
                            End If
                            strOneCredFees(intRowCounter) = Trim(m_recSelectPay.Rows(0)("LastCreditorFees" & strRowCounter).ToString)
                            If strOneCredFees(intRowCounter) = "" Then
                                strOneCredFees(intRowCounter) = "0"
                            End If
                            strOneCourtCosts(intRowCounter) = Trim(m_recSelectPay.Rows(0)("LastCourtCosts" & strRowCounter).ToString)
                            If strOneCourtCosts(intRowCounter) = "" Then
                                strOneCourtCosts(intRowCounter) = "0"
                            End If
                            ' Formatting follows the "0" defaults, so every slot amount is
                            ' currency text before it is compared or stored.
                            strOnePayment(intRowCounter) = FormatCurrency(strOnePayment(intRowCounter), , , , )
                            strOneRebate(intRowCounter) = FormatCurrency(strOneRebate(intRowCounter), , , , )
                            strOneAppInt(intRowCounter) = FormatCurrency(strOneAppInt(intRowCounter), , , , )
                            strOneRecFees(intRowCounter) = FormatCurrency(strOneRecFees(intRowCounter), , , , )
                            strOneCredFees(intRowCounter) = FormatCurrency(strOneCredFees(intRowCounter), , , , )
                            strOneCourtCosts(intRowCounter) = FormatCurrency(strOneCourtCosts(intRowCounter), , , , )
                            ' A slot is copied into Payment2 only when its formatted payment
                            ' differs from the text "$0.00", so empty or zero payments add no
                            ' payment line. The slot date is copied as stored.
                            If strOnePayment(intRowCounter) <> "$0.00" Then
                                strSQL = "INSERT INTO Payment2 ("
                                strSQL = strSQL & "AccountNumber, PaymentDate, Payment,"
                                strSQL = strSQL & " Rebate, AppInterest, Recovery_Fees,"
                                strSQL = strSQL & " OJC_Fees, Court_Costs, OnlineID"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strAccountNumber & "'"
                                strSQL = strSQL & ", '" & strLastDate(intRowCounter) & "'"
                                strSQL = strSQL & ", '" & strOnePayment(intRowCounter) & "'"
                                strSQL = strSQL & ", '" & strOneRebate(intRowCounter) & "'"
                                strSQL = strSQL & ", '" & strOneAppInt(intRowCounter) & "'"
                                strSQL = strSQL & ", '" & strOneRecFees(intRowCounter) & "'"
                                strSQL = strSQL & ", '" & strOneCredFees(intRowCounter) & "'"
                                strSQL = strSQL & ", '" & strOneCourtCosts(intRowCounter) & "'"
                                strSQL = strSQL & ", '" & strOnlineID & "');"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                m_strSQL = strSQL
                                WriteDataW()
                            End If
                        Next
                    Else
                        ' With no Payment1 row, the current amounts become "" and Array.Clear sets
                        ' every slot element to Nothing, which concatenates as "" in the insert
                        ' below, so the rebuilt row holds empty text.
                        strCurrentInfoPrincipal = ""
                        strCurrentInfoInterest = ""
                        strCurrentInfoRecFees = ""
                        strCurrentInfoOJCFees = ""
                        strCurrentInfoCourtCosts = ""
                        strCurrentInfoBalance = ""
                        strCurrentInfoPerDiem = ""
                        Array.Clear(strLastDate, 0, strLastDate.Length)
                        Array.Clear(strOnePayment, 0, strOnePayment.Length)
                        Array.Clear(strOneRebate, 0, strOneRebate.Length)
                        Array.Clear(strOneAppInt, 0, strOneAppInt.Length)
                        Array.Clear(strOneRecFees, 0, strOneRecFees.Length)
                        Array.Clear(strOneCredFees, 0, strOneCredFees.Length)
                        Array.Clear(strOneCourtCosts, 0, strOneCourtCosts.Length)
                    End If
                    'make room for this persons payments
                    strSQL = "DELETE FROM Payment1 WHERE AccountNumber = '" & strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()
                    ' The column list and the VALUES list are both built in slot order 2 to 5 with
                    ' the same seven fields per slot, giving 9 leading columns plus 4 × 7 = 28
                    ' slot columns. The two loops must stay in step, or values land in the wrong
                    ' columns.
                    strSQL = "INSERT INTO payment1 (AccountNumber,"
                    strSQL = strSQL & " CurrentPrincipal, CurrentInterest, CurrentRecoveryFees, CurrentOJCFees,"
                    strSQL = strSQL & " CurrentCourtCosts, CurrentBalance, PerDiem, OnlineID"
                    For intRowCounter = 2 To 5
                        strRowCounter = Trim(CStr(intRowCounter))
                        strSQL = strSQL & ", LastDate" & strRowCounter
                        strSQL = strSQL & ", LastPayment" & strRowCounter
                        strSQL = strSQL & ", LastRebate" & strRowCounter
                        strSQL = strSQL & ", AppInterest" & strRowCounter
                        strSQL = strSQL & ", LastRecoveryFees" & strRowCounter
                        strSQL = strSQL & ", LastCreditorFees" & strRowCounter
                        strSQL = strSQL & ", LastCourtCosts" & strRowCounter
                    Next
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strAccountNumber & "'"
                    strSQL = strSQL & ", '" & strCurrentInfoPrincipal & "'"
                    strSQL = strSQL & ", '" & strCurrentInfoInterest & "'"
                    strSQL = strSQL & ", '" & strCurrentInfoRecFees & "'"
                    strSQL = strSQL & ", '" & strCurrentInfoOJCFees & "'"
                    strSQL = strSQL & ", '" & strCurrentInfoCourtCosts & "'"
                    strSQL = strSQL & ", '" & strCurrentInfoBalance & "'"
                    strSQL = strSQL & ", '" & strCurrentInfoPerDiem & "'"
                    strSQL = strSQL & ", '" & strOnlineID & "'"
                    For intRowCounter = 2 To 5
                        strRowCounter = Trim(CStr(intRowCounter))
                        strSQL = strSQL & ", '" & strLastDate(intRowCounter) & "'"
                        strSQL = strSQL & ", '" & strOnePayment(intRowCounter) & "'"
                        strSQL = strSQL & ", '" & strOneRebate(intRowCounter) & "'"
                        strSQL = strSQL & ", '" & strOneAppInt(intRowCounter) & "'"
                        strSQL = strSQL & ", '" & strOneRecFees(intRowCounter) & "'"
                        strSQL = strSQL & ", '" & strOneCredFees(intRowCounter) & "'"
                        strSQL = strSQL & ", '" & strOneCourtCosts(intRowCounter) & "'"
                    Next
                    strSQL = strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()
                End If
                'make this statement balance out on the paper
                strSQL = "SELECT PaymentDate, Payment, Rebate, AppInterest,"
                strSQL = strSQL & " Recovery_Fees, OJC_Fees, Court_Costs"
                strSQL = strSQL & " FROM Payment2 WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "Pay"
                ReadData()
                If m_recSelectPay.Rows.Count > 0 Then
                    Dim intmax2 = m_recSelectPay.Rows.Count - 1
                    Dim i3 As Long = 0
                    While i3 <= intmax2
                        strPayDate = Trim(m_recSelectPay.Rows(i3)("PaymentDate").ToString)
                        strPayAmount = FormatCurrency(Trim(m_recSelectPay.Rows(i3)("Payment").ToString), , , , )
                        strPayRebate = FormatCurrency(Trim(m_recSelectPay.Rows(i3)("Rebate").ToString), , , , )
                        strPayAppInt = FormatCurrency(Trim(m_recSelectPay.Rows(i3)("AppInterest").ToString), , , , )
                        strPayRecFees = FormatCurrency(Trim(m_recSelectPay.Rows(i3)("Recovery_Fees").ToString), , , , )
                        strPayOJCFees = FormatCurrency(Trim(m_recSelectPay.Rows(i3)("OJC_Fees").ToString), , , , )
                        strPayCourtCosts = FormatCurrency(Trim(m_recSelectPay.Rows(i3)("Court_Costs").ToString), , , , )
                        strSQL = "INSERT INTO Payment2 ("
                        strSQL = strSQL & "AccountNumber, PaymentDate, Payment,"
                        strSQL = strSQL & " Rebate, AppInterest, Recovery_Fees,"
                        strSQL = strSQL & " OJC_Fees, Court_Costs, OnlineID"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strAccountNumber & "'"
                        strSQL = strSQL & ", '" & strPayDate & "'"
                        strSQL = strSQL & ", '" & strPayAmount & "'"
                        strSQL = strSQL & ", '" & strPayRebate & "'"
                        strSQL = strSQL & ", '" & strPayAppInt & "'"
                        strSQL = strSQL & ", '" & strPayRecFees & "'"
                        strSQL = strSQL & ", '" & strPayOJCFees & "'"
                        strSQL = strSQL & ", '" & strPayCourtCosts & "'"
                        strSQL = strSQL & ", '" & strOnlineID & "');"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteDataW()
                        i3 += 1
                    End While
                End If
                'set up the judgment information
                strSQL = "SELECT Casenumber, JD_Agreement_Name, Amount, AwardDate,"
                strSQL = strSQL & " InterestDate, APR, CourtCost, OJCFees"
                strSQL = strSQL & " FROM Judgment WHERE AccountNumber = '" & strAccountNumber & "'"
                strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "A"
                ReadData()
                If m_recSelectA.Rows.Count > 0 Then
                    strCaseNumber = Trim(m_recSelectA.Rows(0)("Casenumber").ToString)
                    strCaseName = Trim(m_recSelectA.Rows(0)("JD_Agreement_Name").ToString)
                    strAmount = Trim(m_recSelectA.Rows(0)("Amount").ToString)
                    If strAmount = "" Then
                        strAmount = "0"
                    End If
                    strAmount = FormatCurrency(strAmount, , , , )
                    strAward = Trim(m_recSelectA.Rows(0)("AwardDate").ToString)
                    strInterest = Trim(m_recSelectA.Rows(0)("InterestDate").ToString)
                    strApr = Trim(m_recSelectA.Rows(0)("APR").ToString)
                    strCourtCost = Trim(m_recSelectA.Rows(0)("CourtCost").ToString)
                    If strCourtCost = "" Then
                        strCourtCost = "0"
                    End If
                    strCourtCost = FormatCurrency(strCourtCost, , , , )
                    strAgency = Trim(m_recSelectA.Rows(0)("OJCFees").ToString)
                    If strAgency = "" Then
                        strAgency = "0"
                    End If
                    strAgency = FormatCurrency(strAgency, , , , )
                    ' Every apostrophe is doubled so the value fits inside a single-quoted SQL
                    ' literal; "Dan's Deli" becomes "Dan''s Deli", which the database stores as
                    ' "Dan's Deli". The same loop is repeated below for each name and address
                    ' field.
                    strComputer = strCaseName
                    If InStr(strComputer, "'") > 0 Then
                        strHold = ""
                        intLength = Len(strComputer)
                        For intCounter2 = 1 To intLength
                            strLetter = Mid(strComputer, intCounter2, 1)
                            If strLetter = "'" Then
                                'add the one apostrophe
                                strHold = strHold & "'"
                            End If
                            strHold = strHold & strLetter
                        Next
                        strCaseName = strHold
                    End If
                    ' Delete-then-insert replaces the account's Judgment row with the reformatted
                    ' copy, keeping one row per account and online id.
                    strSQL = "DELETE FROM Judgment WHERE AccountNumber = '" & strAccountNumber & "'"
                    strSQL = strSQL & " AND OnlineID = '" & strOnlineID & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()
                    strSQL = "INSERT INTO Judgment ("
                    strSQL = strSQL & "AccountNumber, Casenumber, JD_Agreement_Name,"
                    strSQL = strSQL & " Amount, AwardDate, InterestDate,"
                    strSQL = strSQL & " APR, CourtCost, OJCFees, OnlineID"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strAccountNumber & "'"
                    strSQL = strSQL & ", '" & strCaseNumber & "'"
                    strSQL = strSQL & ", '" & strCaseName & "'"
                    strSQL = strSQL & ", '" & strAmount & "'"
                    strSQL = strSQL & ", '" & strAward & "'"
                    strSQL = strSQL & ", '" & strInterest & "'"
                    strSQL = strSQL & ", '" & strApr & "'"
                    strSQL = strSQL & ", '" & strCourtCost & "'"
                    strSQL = strSQL & ", '" & strAgency & "'"
                    strSQL = strSQL & ", '" & strOnlineID & "');"

                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()
                End If
                ' From here on the flag belongs to this pair alone: it starts at 0 and becomes 1
                ' only when a Garnishees, Garnishments or Debtors row is copied, and only then is
                ' the statement printed.
                intRowMax = 0
                'set up the recipient info
                If m_shoWhichStatement = 1 Then
                    ' Garnishee statements copy the first matching name and both address lines,
                    ' with apostrophes doubled, into Garnishees under the GarPrint id.
                    strSQL = "SELECT FullName, Address1, Address2 FROM Garnishees"
                    strSQL = strSQL & " WHERE IdNumber = '" & strDebtorPay & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "G"
                    ReadData()
                    If m_recSelectG.Rows.Count > 0 Then
                        intRowMax = 1
                        strFullName = Trim(m_recSelectG.Rows(0)("FullName").ToString)
                        strAddress1 = Trim(m_recSelectG.Rows(0)("Address1").ToString)
                        strAddress2 = Trim(m_recSelectG.Rows(0)("Address2").ToString)
                        strComputer = strFullName
                        If InStr(strComputer, "'") > 0 Then
                            strHold = ""
                            intLength = Len(strComputer)
                            For intCounter2 = 1 To intLength
                                strLetter = Mid(strComputer, intCounter2, 1)
                                If strLetter = "'" Then
                                    'add the one apostrophe
                                    strHold = strHold & "'"
                                End If
                                strHold = strHold & strLetter
                            Next
                            strFullName = strHold
                        End If
                        strComputer = strAddress1
                        If InStr(strComputer, "'") > 0 Then
                            strHold = ""
                            intLength = Len(strComputer)
                            For intCounter2 = 1 To intLength
                                strLetter = Mid(strComputer, intCounter2, 1)
                                If strLetter = "'" Then
                                    'add the one apostrophe
                                    strHold = strHold & "'"
                                End If
                                strHold = strHold & strLetter
                            Next
                            strAddress1 = strHold
                        End If
                        strComputer = strAddress2
                        If InStr(strComputer, "'") > 0 Then
                            strHold = ""
                            intLength = Len(strComputer)
                            For intCounter2 = 1 To intLength
                                strLetter = Mid(strComputer, intCounter2, 1)
                                If strLetter = "'" Then
                                    'add the one apostrophe
                                    strHold = strHold & "'"
                                End If
                                strHold = strHold & strLetter
                            Next
                            strAddress2 = strHold
                        End If
                        strSQL = "INSERT INTO Garnishees ("
                        strSQL = strSQL & "IDNumber, FullName, Address1, Address2,"
                        strSQL = strSQL & " OnlineID"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strDebtorPay & "'"
                        strSQL = strSQL & ", '" & strFullName & "'"
                        strSQL = strSQL & ", '" & strAddress1 & "'"
                        strSQL = strSQL & ", '" & strAddress2 & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteDataW()
                    End If
                    'set the complete account information
                    strSQL = "SELECT DISTINCT DebtorName1, DebtorName2, DebtorName3, DebtorName4, DebtorSSN1,"
                    strSQL = strSQL & " DebtorSSN2, DebtorSSN3, DebtorSSN4 FROM Garnishments"
                    strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                    strSQL = strSQL & " AND GarnisheeIdNumber = '" & strDebtorPay & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "G"
                    ReadData()
                    If m_recSelectG.Rows.Count > 0 Then
                        intRowMax = 1
                        strOneDate(1) = Trim(m_recSelectG.Rows(0)("DebtorName1").ToString)
                        strOneDate(2) = Trim(m_recSelectG.Rows(0)("DebtorName2").ToString)
                        strOneDate(3) = Trim(m_recSelectG.Rows(0)("DebtorName3").ToString)
                        strOneDate(4) = Trim(m_recSelectG.Rows(0)("DebtorName4").ToString)
                        strOneDate(5) = Trim(m_recSelectG.Rows(0)("DebtorSSN1").ToString)
                        strOneDate(6) = Trim(m_recSelectG.Rows(0)("DebtorSSN2").ToString)
                        strOneDate(7) = Trim(m_recSelectG.Rows(0)("DebtorSSN3").ToString)
                        strOneDate(8) = Trim(m_recSelectG.Rows(0)("DebtorSSN4").ToString)
                        For intRowCounter = 1 To 8
                            strComputer = strOneDate(intRowCounter)
                            If InStr(strComputer, "'") > 0 Then
                                strHold = ""
                                intLength = Len(strComputer)
                                For intCounter2 = 1 To intLength
                                    strLetter = Mid(strComputer, intCounter2, 1)
                                    If strLetter = "'" Then
                                        'add the one apostrophe
                                        strHold = strHold & "'"
                                    End If
                                    strHold = strHold & strLetter
                                Next
                                strOneDate(intRowCounter) = strHold
                            End If
                        Next
                        strDebtor1 = strOneDate(1)
                        strDebtor2 = strOneDate(2)
                        strDebtor3 = strOneDate(3)
                        strDebtor4 = strOneDate(4)
                        strSSN1 = strOneDate(5)
                        strSSN2 = strOneDate(6)
                        strSSN3 = strOneDate(7)
                        strSSN4 = strOneDate(8)
                        strSQL = "INSERT INTO Garnishments ("
                        strSQL = strSQL & "DebtorName1, DebtorName2, DebtorName3, DebtorName4,"
                        strSQL = strSQL & "DebtorSSN1, DebtorSSN2, DebtorSSN3, DebtorSSN4,"
                        strSQL = strSQL & " AccountNumber,"
                        strSQL = strSQL & " GarnisheeIdNumber,"
                        strSQL = strSQL & " OnlineID"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strDebtor1 & "'"
                        strSQL = strSQL & ", '" & strDebtor2 & "'"
                        strSQL = strSQL & ", '" & strDebtor3 & "'"
                        strSQL = strSQL & ", '" & strDebtor4 & "'"
                        strSQL = strSQL & ", '" & strSSN1 & "'"
                        strSQL = strSQL & ", '" & strSSN2 & "'"
                        strSQL = strSQL & ", '" & strSSN3 & "'"
                        strSQL = strSQL & ", '" & strSSN4 & "'"
                        strSQL = strSQL & ", '" & strAccountNumber & "'"
                        strSQL = strSQL & ", '" & strDebtorPay & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteDataW()
                    End If
                End If
                ' Debtor statements need the value 2 exactly; for any value other than 1 or 2
                ' neither branch runs, the flag stays 0 and nothing prints.
                If m_shoWhichStatement = 2 Then
                    strSQL = "SELECT D_MAILNAME, D_ADDRESS, D_CITY, D_State, D_Zip"
                    strSQL = strSQL & " FROM Debtors"
                    strSQL = strSQL & " WHERE IdNumber = '" & strDebtorPay & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "D"
                    ReadData()
                    If m_recSelectD.Rows.Count > 0 Then
                        intRowMax = 1
                        ' Only the first Debtors row for the id is used; all five mailing fields
                        ' are escaped before the row is rebuilt.
                        strD_Mailname = Trim(m_recSelectD.Rows(0)("D_MAILNAME").ToString)
                        strD_Address = Trim(m_recSelectD.Rows(0)("D_ADDRESS").ToString)
                        strD_City = Trim(m_recSelectD.Rows(0)("D_CITY").ToString)
                        strD_State = Trim(m_recSelectD.Rows(0)("D_State").ToString)
                        strD_Zip = Trim(m_recSelectD.Rows(0)("D_Zip").ToString)
                        strComputer = strD_Mailname
                        If InStr(strComputer, "'") > 0 Then
                            strHold = ""
                            intLength = Len(strComputer)
                            For intCounter2 = 1 To intLength
                                strLetter = Mid(strComputer, intCounter2, 1)
                                If strLetter = "'" Then
                                    'add the one apostrophe
                                    strHold = strHold & "'"
                                End If
                                strHold = strHold & strLetter
                            Next
                            strD_Mailname = strHold
                        End If
                        strComputer = strD_Address
                        If InStr(strComputer, "'") > 0 Then
                            strHold = ""
                            intLength = Len(strComputer)
                            For intCounter2 = 1 To intLength
                                strLetter = Mid(strComputer, intCounter2, 1)
                                If strLetter = "'" Then
                                    'add the one apostrophe
                                    strHold = strHold & "'"
                                End If
                                strHold = strHold & strLetter
                            Next
                            strD_Address = strHold
                        End If
                        strComputer = strD_City
                        If InStr(strComputer, "'") > 0 Then
                            strHold = ""
                            intLength = Len(strComputer)
                            For intCounter2 = 1 To intLength
                                strLetter = Mid(strComputer, intCounter2, 1)
                                If strLetter = "'" Then
                                    'add the one apostrophe
                                    strHold = strHold & "'"
                                End If
                                strHold = strHold & strLetter
                            Next
                            strD_City = strHold
                        End If
                        strComputer = strD_State
                        If InStr(strComputer, "'") > 0 Then
                            strHold = ""
                            intLength = Len(strComputer)
                            For intCounter2 = 1 To intLength
                                strLetter = Mid(strComputer, intCounter2, 1)
                                If strLetter = "'" Then
                                    'add the one apostrophe
                                    strHold = strHold & "'"
                                End If
                                strHold = strHold & strLetter
                            Next
                            strD_State = strHold
                        End If
                        strComputer = strD_Zip
                        If InStr(strComputer, "'") > 0 Then
                            strHold = ""
                            intLength = Len(strComputer)
                            For intCounter2 = 1 To intLength
                                strLetter = Mid(strComputer, intCounter2, 1)
                                If strLetter = "'" Then
                                    'add the one apostrophe
                                    strHold = strHold & "'"
                                End If
                                strHold = strHold & strLetter
                            Next
                            strD_Zip = strHold
                        End If
                        ' Delete-then-insert keeps one Debtors row per id and online id.
                        strSQL = "DELETE FROM Debtors WHERE IDNumber = '" & strDebtorPay & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteDataW()
                        strSQL = "INSERT INTO Debtors ("
                        strSQL = strSQL & "IDNumber, D_MAILNAME, D_ADDRESS, D_CITY,"
                        strSQL = strSQL & " D_State, D_Zip, OnlineID"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strDebtorPay & "'"
                        strSQL = strSQL & ", '" & strD_Mailname & "'"
                        strSQL = strSQL & ", '" & strD_Address & "'"
                        strSQL = strSQL & ", '" & strD_City & "'"
                        strSQL = strSQL & ", '" & strD_State & "'"
                        strSQL = strSQL & ", '" & strD_Zip & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteDataW()
                    End If
                End If
                If intRowMax = 1 Then
                    ' Points MonthlyDetailTable at the pair to print. With no WHERE clause, every
                    ' row in the table gets this account, id and online id.
                    strSQL = "UPDATE MonthlyDetailTable SET AccountNumber = '" & strAccountNumber & "', IDNumber = '" & strDebtorPay & "'"
                    strSQL = strSQL & ", OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()
                    intDoCounter = 0
                    ' Repeats an UPDATE that rewrites AccountNumber with its own value until
                    ' exactly one row is reported or the counter passes 50. intDoCounter is 1 on
                    ' the first attempt, so at most 51 attempts run. Because the update above
                    ' touched every row, an early stop happens only when the table holds exactly
                    ' one row.
                    Do
                        intDoCounter = intDoCounter + 1
                        strSQL = "UPDATE MonthlyDetailTable"
                        strSQL = strSQL & " SET AccountNumber = '" & strAccountNumber & "'"
                        strSQL = strSQL & " WHERE AccountNumber = '" & strAccountNumber & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If
                        m_commandW.CommandText = strSQL
                        ' ExecuteNonQuery returns the number of rows the UPDATE affected, kept in
                        ' shortRecAffected for the loop test.
                        shortRecAffected = m_commandW.ExecuteNonQuery
                    Loop Until intDoCounter > 50 Or shortRecAffected = 1

                    ' Prints one copy of the configured report file. A failure shows a message and
                    ' the loop goes on to the next pair; the tables below are cleared either way.
                    Try
                        reportDocument1.FileName = strWhichReportPath
                        reportDocument1.PrintToPrinter(1, True, 0, 0)
                    Catch exceptionObj As System.Exception
                        MsgBox("There was a problem printing your statement!", MsgBoxStyle.Critical)
                    End Try

                    'clear out the monthlydetailtable
                    strSQL = "UPDATE MonthlyDetailTable SET AccountNumber = '', IDNumber = ''"
                    strSQL = strSQL & ", OnlineID = '';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()
                    Panel2.Visible = False
                    Timer4.Enabled = False
                End If
                ' This runs for every pair, printed or not: Payment2 and MonthlyDetailTable are
                ' emptied so the next account's lines start from nothing.
                strSQL = "DELETE Payment2.* FROM Payment2;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteDataW()
                'clear out the monthlydetailtable
                strSQL = "UPDATE MonthlyDetailTable SET AccountNumber = '', IDNumber = ''"
                strSQL = strSQL & ", OnlineID = '';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteDataW()
                i4 += 1
            End While
        End If
        ' m_recSelectPrint still holds the print-step read of GarPrint, so this message appears
        ' only when that read returned no rows.
        If m_recSelectPrint.Rows.Count = 0 Then
            Panel2.Visible = False
            Timer4.Enabled = False
            Cursor.Current = Cursors.Default
            If m_shoWhichStatement = 1 Then
                MsgBox("There are no Garnishee reports to print!", MsgBoxStyle.Critical)
            Else
                MsgBox("There are no Debtor reports to print!", MsgBoxStyle.Critical)
            End If
        End If
        'final step-clean out all of the temp tables used for these reports
        strSQL = "DELETE GarPrint.* FROM GarPrint;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()
        strSQL = "DELETE Garnishees.* FROM Garnishees;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()
        strSQL = "DELETE Garnishments.* FROM Garnishments;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()
        strSQL = "DELETE Payment2.* FROM Payment2;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()

        strSQL = "UPDATE MonthlyDetailTable SET AccountNumber = '', IDNumber = ''"
        strSQL = strSQL & ", OnlineID = '';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()

        ' Restores the Windows default printer, progress UI, header and buttons, the same reversal
        ' the early exits perform.
        Cursor.Current = Cursors.Default
        WSHNetwork.SetDefaultPrinter(m_strOldPrinter)
        Panel2.Visible = False
        Timer4.Enabled = False
        SetHeaderOriginal()
        EnableButtons()
        Cursor.Current = Cursors.Default
    End Sub
End Class
