' Removes duplicate rows from LetterTable, DebtorIndex, DebtorLetters and Payment2 while reporting
' progress on the login form. Each step first uses ReadMain9 to run a SELECT DISTINCT over the
' columns that define a duplicate. For every distinct combination it uses ReadMain8 to fetch all
' matching AutoNumber keys, then passes a DELETE for each extra key to WriteMain. SQL is handed
' over in m_strSQL, with m_strErrorLine set beside it, and results come back in m_recSelectMain9
' and m_recSelectMain8, so each read replaces the previous rows. Payment2 keeps up to two copies
' of a payment and can flag the account in Judgment for review.
Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    Private Sub CheckDBDupsMult()
        'Need to check LetterTable for dups BUT need to check every field for them
        'this routine checks for every field being the same before deleting a record
        Dim strSQL, strAccountNumber, strOnlineID, strLetterNumber, strIdNumber As String
        Dim strAutoNumber(5) As String
        Dim shoArrayCount As Short
        Dim strArrayAutoNum, strAccountType, strCRT, strHistory(10) As String
        Dim strState, strPaymentDate, strPayment, strRebate, strAppInterest As String
        Dim strRecoveryFees, strOtherFees, strCourtCosts, strAPR As String
        ' Today() is turned into text using the current culture's date format. That text is later
        ' written into ReviewDate10 by the Judgment update.
        Dim strTodaysDate As String = Today()
        Dim shoAnswer As Short
        Dim shoMessage As Short = 1

        ' lngCount walks the distinct rows of a step and lngX walks the extra keys of one
        ' combination. shoDupsFound totals deletions from the first three tables only; as a Short,
        ' it raises an overflow exception past 32767.
        Dim lngCount, lngX As Long
        Dim shoDupsFound As Short

        If shoMessage = 0 Then
            Exit Sub
        Else
            shoAnswer = 1
        End If

        If shoAnswer = 1 Then
            'first check LetterTable -------------------------------
            m_shoStartCount = m_shoStartCount + 1
            ' DISTINCT returns each combination of the four values once. Example: three live rows
            ' sharing all four values give one row here, and the lookup below then finds all
            ' three.
            strSQL = "SELECT DISTINCT AccountNumber, LetterNumber, OnlineID, IdNumber"
            strSQL = strSQL & " FROM LetterTable"
            strSQL = strSQL & " WHERE (NeedDelete = FALSE OR NeedDelete IS NULL);"
            ' StackFrame(True) captures the source line number of this statement, so a failing
            ' database call can be traced to its query. Without debug symbols the number comes
            ' back as 0.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' ReadMain9 runs m_strSQL and leaves the rows in m_recSelectMain9, which the loop
            ' below reads. The next step calls it again and replaces those rows.
            ReadMain9()

            If m_recSelectMain9.Rows.Count > 0 Then
                For lngCount = 0 To m_recSelectMain9.Rows.Count - 1
                    ' The record count shown is the number of distinct combinations, not the
                    ' number of table rows.
                    LblPanelLabel.Text = "Checking Database Step " & m_shoStartCount & " of " & m_shoEndCount & ": Record " & lngCount + 1 & " of " & m_recSelectMain9.Rows.Count
                    ' DoEvents lets the label and bar repaint during the long loop; any queued
                    ' form events also run at this point.
                    Application.DoEvents()
                    'StatusBar
                    m_shoStatusBar = m_shoStatusBar + 1
                    ' The bar value cycles instead of measuring real progress. Example: with
                    ' m_shoBarMax at 100, the value goes 99, 100, then 0, which keeps it inside
                    ' the bar's range.
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()

                    ' Values are trimmed before comparison; a NULL column reads as an empty string
                    ' here.
                    strLetterNumber = Trim(m_recSelectMain9.Rows(lngCount).Item("LetterNumber").ToString)
                    strAccountNumber = Trim(m_recSelectMain9.Rows(lngCount).Item("AccountNumber").ToString)
                    ' strHistory(1) is reused in every step to hold the OnlineID of the current
                    ' combination.
                    strHistory(1) = Trim(m_recSelectMain9.Rows(lngCount).Item("OnlineID").ToString)
                    strIdNumber = Trim(m_recSelectMain9.Rows(lngCount).Item("IdNumber").ToString)


                    ' This lookup fetches every live row's key for the current combination. More
                    ' than one row means duplicates exist.
                    strSQL = "SELECT AutoNumber FROM LetterTable WHERE"
                    ' Doubling single quotes keeps values that contain an apostrophe from ending
                    ' the SQL string literal early.
                    strSQL = strSQL & " LetterNumber = '" & Replace(strLetterNumber, "'", "''") & "'"
                    strSQL = strSQL & " AND AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(strHistory(1), "'", "''") & "'"
                    strSQL = strSQL & " AND IdNumber = '" & Replace(strIdNumber, "'", "''") & "'"
                    strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                    strSQL = strSQL & ";"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    ' ReadMain8 refills m_recSelectMain8 for each combination, so the inner loop
                    ' must finish with these keys before the next lookup.
                    ReadMain8()
                    If m_recSelectMain8.Rows.Count > 1 Then 'got a dup
                        ' Starting at index 1 keeps row 0 and deletes the rest. With no ORDER BY,
                        ' the survivor is whichever row the query returns first. Example: three
                        ' keys returned means indexes 1 and 2 are deleted.
                        For lngX = 1 To m_recSelectMain8.Rows.Count - 1
                            shoDupsFound = shoDupsFound + 1
                            m_shoStatusBar = m_shoStatusBar + 1
                            If m_shoStatusBar > m_shoBarMax Then
                                m_shoStatusBar = 0
                            End If
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                            strArrayAutoNum = Trim(m_recSelectMain8.Rows(lngX).Item("AutoNumber").ToString)
                            ' AutoNumber is concatenated without quotes because it is compared as
                            ' a number.
                            strSQL = "DELETE FROM LetterTable WHERE AutoNumber = " & strArrayAutoNum & ";"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            ' The outer loop keeps working from rows already loaded in
                            ' m_recSelectMain9, so these deletions do not shift the records it
                            ' still has to visit.
                            WriteMain()
                        Next
                    End If
                Next
            End If

            'Check DebtorIndex -------------------------------------
            m_shoStartCount = m_shoStartCount + 1
            ' DebtorIndex duplicates are judged on three columns only: AccountNumber, IdNumber and
            ' OnlineID.
            strSQL = "SELECT DISTINCT AccountNumber, IdNumber, OnlineID"
            strSQL = strSQL & " FROM DebtorIndex"
            strSQL = strSQL & " WHERE (NeedDelete = FALSE OR NeedDelete IS NULL);"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ReadMain9()

            If m_recSelectMain9.Rows.Count > 0 Then
                For lngCount = 0 To m_recSelectMain9.Rows.Count - 1
                    LblPanelLabel.Text = "Checking Database Step " & m_shoStartCount & " of " & m_shoEndCount & ": Record " & lngCount + 1 & " of " & m_recSelectMain9.Rows.Count
                    Application.DoEvents()
                    'StatusBar
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()

                    strAccountNumber = Trim(m_recSelectMain9.Rows(lngCount).Item("AccountNumber").ToString)
                    strIdNumber = Trim(m_recSelectMain9.Rows(lngCount).Item("IdNumber").ToString)
                    strHistory(1) = Trim(m_recSelectMain9.Rows(lngCount).Item("OnlineID").ToString)

                    ' Unlike the outer query, this lookup has no NeedDelete condition. Every row
                    ' sharing the three values is therefore counted toward the duplicates.
                    strSQL = "SELECT AutoNumber FROM DebtorIndex WHERE"
                    strSQL = strSQL & " AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                    strSQL = strSQL & " AND IdNumber = '" & Replace(strIdNumber, "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(strHistory(1), "'", "''") & "'"
                    strSQL = strSQL & ";"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    ReadMain8()
                    If m_recSelectMain8.Rows.Count > 1 Then
                        ' As in LetterTable, the first key returned is kept and each later one is
                        ' deleted.
                        For lngX = 1 To m_recSelectMain8.Rows.Count - 1
                            shoDupsFound = shoDupsFound + 1
                            m_shoStatusBar = m_shoStatusBar + 1
                            If m_shoStatusBar > m_shoBarMax Then
                                m_shoStatusBar = 0
                            End If
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                            strArrayAutoNum = Trim(m_recSelectMain8.Rows(lngX).Item("AutoNumber").ToString)
                            strSQL = "DELETE FROM DebtorIndex WHERE AutoNumber = " & strArrayAutoNum & ";"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteMain()
                        Next 'next dup
                    End If
                Next 'next DebtorIndex
            End If

            'Check DebtorLetters ---------------------------------------
            m_shoStartCount = m_shoStartCount + 1
            ' Neither this query nor its lookup filters on NeedDelete, so all DebtorLetters rows
            ' take part.
            strSQL = "SELECT DISTINCT AccountNumber, IdNumber, OnlineID"
            strSQL = strSQL & " FROM DebtorLetters;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ReadMain9()

            If m_recSelectMain9.Rows.Count > 0 Then
                For lngCount = 0 To m_recSelectMain9.Rows.Count - 1
                    LblPanelLabel.Text = "Checking Database Step " & m_shoStartCount & " of " & m_shoEndCount & ": Record " & lngCount + 1 & " of " & m_recSelectMain9.Rows.Count
                    Application.DoEvents()
                    'StatusBar
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()
                    strAccountNumber = Trim(m_recSelectMain9.Rows(lngCount).Item("AccountNumber").ToString)
                    strIdNumber = Trim(m_recSelectMain9.Rows(lngCount).Item("IdNumber").ToString)
                    strHistory(1) = Trim(m_recSelectMain9.Rows(lngCount).Item("OnlineID").ToString)

                    strSQL = "SELECT AutoNumber FROM DebtorLetters WHERE"
                    strSQL = strSQL & " AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                    strSQL = strSQL & " AND IdNumber = '" & Replace(strIdNumber, "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(strHistory(1), "'", "''") & "'"
                    strSQL = strSQL & ";"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    ReadMain8()
                    If m_recSelectMain8.Rows.Count > 1 Then
                        ' The first key is kept; each later key is deleted and counted in
                        ' shoDupsFound.
                        For lngX = 1 To m_recSelectMain8.Rows.Count - 1
                            shoDupsFound = shoDupsFound + 1
                            m_shoStatusBar = m_shoStatusBar + 1
                            If m_shoStatusBar > m_shoBarMax Then
                                m_shoStatusBar = 0
                            End If
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                            strArrayAutoNum = Trim(m_recSelectMain8.Rows(lngX).Item("AutoNumber").ToString)
                            strSQL = "DELETE FROM DebtorLetters WHERE AutoNumber = " & strArrayAutoNum & ";"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteMain()
                        Next
                    End If
                Next 'next record
            End If
        End If
        'end of DebtorLetters

        m_shoStartCount = m_shoStartCount + 1
        ' A Payment2 row matches another only when all thirteen listed columns are equal.
        strSQL = "SELECT DISTINCT AccountNumber, PaymentDate, Payment, Rebate, AppInterest, Recovery_Fees, OJC_Fees,"
        strSQL = strSQL & " Court_Costs, APR, IdNumber, StateName, AccountType, OnlineID"
        strSQL = strSQL & " FROM Payment2 WHERE (NeedDelete = FALSE OR NeedDelete IS NULL);"

        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        ReadMain9()

        If m_recSelectMain9.Rows.Count > 0 Then
            For lngCount = 0 To m_recSelectMain9.Rows.Count - 1
                LblPanelLabel.Text = "Checking Database Step " & m_shoStartCount & " of " & m_shoEndCount & ": Record " & lngCount + 1 & " of " & m_recSelectMain9.Rows.Count
                Application.DoEvents()
                'StatusBar
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then
                    m_shoStatusBar = 0
                End If
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()

                strAccountNumber = Trim(m_recSelectMain9.Rows(lngCount).Item("AccountNumber").ToString)
                strPaymentDate = Trim(m_recSelectMain9.Rows(lngCount).Item("PaymentDate").ToString)
                strPayment = Trim(m_recSelectMain9.Rows(lngCount).Item("Payment").ToString)
                strRebate = Trim(m_recSelectMain9.Rows(lngCount).Item("Rebate").ToString)
                strAppInterest = Trim(m_recSelectMain9.Rows(lngCount).Item("AppInterest").ToString)
                strRecoveryFees = Trim(m_recSelectMain9.Rows(lngCount).Item("Recovery_Fees").ToString)
                strOtherFees = Trim(m_recSelectMain9.Rows(lngCount).Item("OJC_Fees").ToString)
                strCourtCosts = Trim(m_recSelectMain9.Rows(lngCount).Item("Court_Costs").ToString)
                strAPR = Trim(m_recSelectMain9.Rows(lngCount).Item("APR").ToString)
                strIdNumber = Trim(m_recSelectMain9.Rows(lngCount).Item("IdNumber").ToString)
                strState = Trim(m_recSelectMain9.Rows(lngCount).Item("StateName").ToString)
                strAccountType = Trim(m_recSelectMain9.Rows(lngCount).Item("AccountType").ToString)
                strHistory(1) = Trim(m_recSelectMain9.Rows(lngCount).Item("OnlineID").ToString)

                ' Comparing with "" is true for any non-empty text. CDate parses the date in the
                ' current culture, and the result is rewritten as month/day/year with 24-hour
                ' time. That way the # date literal below reads the same on any locale.
                If strPaymentDate > "" Then
                    strPaymentDate = CDate(strPaymentDate).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
                End If
                ' Empty money fields become "0" so that FormatCurrency and CDec below receive a
                ' number instead of empty text.
                If strPayment = "" Then
                    strPayment = "0"
                End If
                If strRebate = "" Then
                    strRebate = "0"
                End If
                If strAppInterest = "" Then
                    strAppInterest = "0"
                End If
                If strRecoveryFees = "" Then
                    strRecoveryFees = "0"
                End If
                If strOtherFees = "" Then
                    strOtherFees = "0"
                End If
                If strCourtCosts = "" Then
                    strCourtCosts = "0"
                End If

                ' FormatCurrency rounds to the locale's currency digits and adds its symbol and
                ' grouping. Example: "12.345" becomes "$12.35" in a two-decimal locale, and CDec
                ' then reads that back as 12.35.
                strPayment = FormatCurrency(strPayment)
                strRebate = FormatCurrency(strRebate)
                strAppInterest = FormatCurrency(strAppInterest)
                strRecoveryFees = FormatCurrency(strRecoveryFees)
                strOtherFees = FormatCurrency(strOtherFees)
                strCourtCosts = FormatCurrency(strCourtCosts)

                strSQL = "SELECT AutoNumber FROM Payment2 WHERE"
                strSQL = strSQL & " AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                ' An empty date becomes IS NULL, because an equality test against NULL never
                ' matches.
                If strPaymentDate > "" Then
                    strSQL = strSQL & " AND PaymentDate = #" & strPaymentDate & "#"
                Else
                    strSQL = strSQL & " AND PaymentDate IS NULL"
                End If
                ' Invariant formatting always writes a period as the decimal separator, so "12.35"
                ' stays valid SQL even where the locale uses a comma.
                strSQL = strSQL & " AND Payment = " & CDec(strPayment).ToString(System.Globalization.CultureInfo.InvariantCulture)
                strSQL = strSQL & " AND Rebate = " & CDec(strRebate).ToString(System.Globalization.CultureInfo.InvariantCulture)
                strSQL = strSQL & " AND AppInterest = " & CDec(strAppInterest).ToString(System.Globalization.CultureInfo.InvariantCulture)
                strSQL = strSQL & " AND Recovery_Fees = " & CDec(strRecoveryFees).ToString(System.Globalization.CultureInfo.InvariantCulture)
                strSQL = strSQL & " AND OJC_Fees = " & CDec(strOtherFees).ToString(System.Globalization.CultureInfo.InvariantCulture)
                strSQL = strSQL & " AND Court_Costs = " & CDec(strCourtCosts).ToString(System.Globalization.CultureInfo.InvariantCulture)
                ' APR and the remaining columns are compared as quoted text literals.
                strSQL = strSQL & " AND APR = '" & Replace(strAPR, "'", "''") & "'"
                strSQL = strSQL & " AND IdNumber = '" & Replace(strIdNumber, "'", "''") & "'"
                strSQL = strSQL & " AND StateName = '" & Replace(strState, "'", "''") & "'"
                strSQL = strSQL & " AND AccountType = '" & Replace(strAccountType, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(strHistory(1), "'", "''") & "'"
                ' Rows already marked NeedDelete are left out of the count.
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                ReadMain8()
                ' Here the first two keys are kept and only the third and later ones are deleted.
                ' Example: four identical payments means indexes 2 and 3 are removed. These
                ' deletions are not added to shoDupsFound.
                If m_recSelectMain8.Rows.Count > 2 Then 'got a dup
                    For lngX = 2 To m_recSelectMain8.Rows.Count - 1
                        'StatusBar
                        m_shoStatusBar = m_shoStatusBar + 1
                        If m_shoStatusBar > m_shoBarMax Then
                            m_shoStatusBar = 0
                        End If
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Cursor.Current = Cursors.WaitCursor
                        Application.DoEvents()
                        ' The key is read from the rows loaded before any deletion, so each DELETE
                        ' targets a row that still exists.
                        strArrayAutoNum = Trim(m_recSelectMain8.Rows(lngX).Item("AutoNumber").ToString)
                        strSQL = "DELETE FROM Payment2 WHERE AutoNumber = " & strArrayAutoNum & ";"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteMain()
                    Next
                End If
                ' Rows.Count still holds the count from before the deletions. Example: with four
                ' identical payments, two rows are deleted and the account is still flagged. With
                ' exactly two, nothing is deleted but the account is flagged.
                If m_recSelectMain8.Rows.Count > 1 Then 'got a dup

                    ' The flag is set when the OnlineID equals p_strHankID, p_strFensabexID or
                    ' p_strCompanyID. Example: OnlineID equal to p_strCompanyID gives 1, unless
                    ' the check below resets it.
                    shoArrayCount = 0
                    If strHistory(1) = p_strHankID Then
                        shoArrayCount = 1
                    End If
                    If strHistory(1) = p_strFensabexID Then
                        shoArrayCount = 1
                    End If
                    If strHistory(1) = p_strCompanyID Then
                        shoArrayCount = 1
                    End If
                    ' When p_strCompanyID equals either of the other two IDs, the flag is cleared
                    ' regardless of the matches above, and no review entry is written.
                    If p_strCompanyID = p_strHankID Then
                        shoArrayCount = 0
                    End If
                    If p_strCompanyID = p_strFensabexID Then
                        shoArrayCount = 0
                    End If
                    If shoArrayCount = 1 Then
                        ' The update writes a review date and a fixed description on every
                        ' Judgment row with this account and OnlineID. RecordStamp is the UTC
                        ' time, turned into text with the current culture.
                        strSQL = "UPDATE Judgment SET ReviewDate10 = '" & strTodaysDate & "'"
                        strSQL = strSQL & ", ReviewDescription10 = 'Review All Payments Screen for Poss Duplicate Payments'"
                        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                        strSQL = strSQL & " WHERE AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(strHistory(1), "'", "''") & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        ' The same m_strSQL goes to WriteHistory when p_shoReviewsRemarks is 1,
                        ' and to WriteMain otherwise.
                        If p_shoReviewsRemarks = 1 Then
                            WriteHistory()
                        Else
                            WriteMain()
                        End If
                    End If
                End If
            Next 'next record
        End If

        'end of payment2 of dup

        If p_strCompanyID = p_strBrisanixID And shoDupsFound > 0 Then
            ' The message appears only when p_strCompanyID equals p_strBrisanixID. Its count
            ' covers the first three tables only.
            MsgBox("Dups Found = " & shoDupsFound)
        End If
        ' The label is reset to a generic wait message once this check ends.
        LblPanelLabel.Text = "This can take a while. Please be patient ..."
        Application.DoEvents()
    End Sub

End Class
