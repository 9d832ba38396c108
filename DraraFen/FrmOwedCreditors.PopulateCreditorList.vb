' Fills the form's creditor list with every nonzero amount owed under the current online ID, first
' from Payment1 rows and then from OtherCreditors rows. Each row is given a creditor name and
' agreement name through lookups in Judgment or Creditors. Each source query and each per-row
' lookup goes through ReadData, after setting m_strSQL, m_strErrorLine and the m_strWhichRead
' selector. Each list line is built as fixed-width text with the creditor ID, account number and a
' source digit hidden far to the right. The running totals end up in labels. The Shown handler
' maximizes the form, then either lets the user pick a database or takes the only listed one and
' calls DoOnShow.
Imports Microsoft.Office.Interop

Partial Public Class FrmOwedCreditors
    Inherits Form

    Private Sub PopulateCreditorList()
        Dim l_strSQL As String
        Dim l_strAgreement As String
        Dim l_strAgreement_Date As String
        Dim l_strAdjustedCreditorName As String
        Dim l_strDisplayLine As String
        Dim l_strOweTotal As String
        Dim l_decOweTotal As Decimal
        Dim l_decTotalOwed As Decimal
        Dim l_strDateOwed As String
        Dim l_lngSlashLoc As Long
        Dim l_strMonthDay As String
        Dim l_strMonth As String
        Dim l_strDay As String
        Dim l_strAccountNumber As String
        Dim l_lngListIndex As Long
        Dim l_shoLen As Short
        Dim l_strID As String
        Dim l_decFirstShare As Decimal
        Dim l_decSecondShare As Decimal
        Dim l_strLeft As String
        Dim l_strRight As String

        ' The total and the two share sums start at zero and the list is cleared, so calling this
        ' again rebuilds everything instead of appending.
        Cursor.Current = Cursors.WaitCursor

        l_decTotalOwed = 0
        l_decFirstShare = 0
        l_decSecondShare = 0
        l_strAdjustedCreditorName = ""
        Cursor.Current = Cursors.WaitCursor
        lstCreditorList.Items.Clear()

        l_strSQL = "SELECT OweTotal, AccountNumber, DateOwed FROM Payment1"
        ' Keeps negative balances as well as positive ones, so credits lower the grand total
        ' rather than being dropped.
        l_strSQL = l_strSQL & " WHERE (OweTotal > 0 OR OweTotal < 0)"
        l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        l_strSQL = l_strSQL & " ORDER BY DateOwed;"
        m_strSQL = l_strSQL
        ' Stores the file line number of this statement in m_strErrorLine before each ReadData
        ' call; the number is only available when debug symbols are present.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' The code after selector 1 reads its rows from m_recSelect1. The per-row lookups below
        ' use selector 2 and read m_recSelect2, keeping them apart from the rows this loop is
        ' still walking.
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For l_lngListIndex = 0 To m_recSelect1.Rows.Count - 1
                l_strDateOwed = Trim(m_recSelect1.Rows(l_lngListIndex)("DateOwed").ToString)
                ' Missing dates become 1 January 1900, which reads the same whether the current
                ' culture puts day or month first.
                If l_strDateOwed = "" Then l_strDateOwed = "01/01/1900"
                l_strDateOwed = CDate(l_strDateOwed).ToString("M/d/yyyy", Globalization.CultureInfo.InvariantCulture)
                ' Strips the "/yyyy" tail (five characters), so "3/7/2015" leaves "3/7"; the slash
                ' then splits month "3" from day "7", and each is padded to "03" and "07".
                l_strMonthDay = Strings.Left(l_strDateOwed, Len(l_strDateOwed) - 5)
                l_lngSlashLoc = InStr(l_strMonthDay, "/")
                l_strMonth = "0" & Strings.Left(l_strMonthDay, l_lngSlashLoc - 1)
                l_strMonth = Strings.Right(l_strMonth, 2)
                l_strDay = "0" & Strings.Right(l_strMonthDay, Len(l_strMonthDay) - l_lngSlashLoc)
                l_strDay = Strings.Right(l_strDay, 2)
                ' Rebuilds the date as YYYY/MM/DD with zero-padded month and day, so the leading
                ' date text orders chronologically when compared as text. The date is first
                ' written month, slash, day, slash, four-digit year whatever the culture; for
                ' example "M/D/YYYY" becomes "YYYY/0M/0D".
                l_strDateOwed = Strings.Right(l_strDateOwed, 4) & "/" & l_strMonth & "/" & l_strDay

                l_strAccountNumber = Trim(m_recSelect1.Rows(l_lngListIndex)("AccountNumber").ToString)
                l_strOweTotal = Trim(m_recSelect1.Rows(l_lngListIndex)("OweTotal").ToString)
                If l_strOweTotal = "" Then l_strOweTotal = "0"
                ' An empty OweTotal counts as zero; any other text must convert with CDec or the
                ' loop fails.
                l_decOweTotal = CDec(l_strOweTotal)

                l_strSQL = "SELECT JC_Agreement_Name, JD_Agreement_Name, CreditorsIDName,"
                l_strSQL = l_strSQL & " CreditorID FROM Judgment"
                l_strSQL = l_strSQL & " WHERE AccountNumber = '" & Replace(l_strAccountNumber, "'", "''") & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = l_strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "2"
                ReadData()
                ' A Payment1 row with no matching Judgment row is skipped entirely: it is neither
                ' listed nor added to the total.
                If m_recSelect2.Rows.Count > 0 Then
                    ' The displayed name prefers CreditorsIDName and falls back to
                    ' JC_Agreement_Name when that is blank.
                    l_strAdjustedCreditorName = Trim(m_recSelect2.Rows(0)("CreditorsIDName").ToString)
                    If l_strAdjustedCreditorName = "" Then
                        l_strAdjustedCreditorName = Trim(m_recSelect2.Rows(0)("JC_Agreement_Name").ToString)
                    End If
                    ' Removes every '#' one at a time. For example "A#B#" becomes "AB#" and then
                    ' "AB". This keeps '#' exclusive to the hidden ID and account markers appended
                    ' at the end of the line.
                    If InStr(l_strAdjustedCreditorName, "#") > 0 Then
                        Do Until InStr(l_strAdjustedCreditorName, "#") = 0
                            l_shoLen = InStr(l_strAdjustedCreditorName, "#")
                            l_strLeft = ""
                            l_strRight = ""
                            If l_shoLen > 1 Then
                                l_strLeft = Strings.Left(l_strAdjustedCreditorName, l_shoLen - 1)
                            End If
                            If Len(l_strAdjustedCreditorName) > l_shoLen Then
                                l_strRight = Strings.Right(l_strAdjustedCreditorName, Len(l_strAdjustedCreditorName) - l_shoLen)
                            End If
                            l_strAdjustedCreditorName = l_strLeft & l_strRight
                        Loop
                    End If
                    l_strAgreement = Trim(m_recSelect2.Rows(0)("JD_Agreement_Name").ToString)
                    If InStr(l_strAgreement, "#") > 0 Then
                        Do Until InStr(l_strAgreement, "#") = 0
                            l_shoLen = InStr(l_strAgreement, "#")
                            l_strLeft = ""
                            l_strRight = ""
                            If l_shoLen > 1 Then
                                l_strLeft = Strings.Left(l_strAgreement, l_shoLen - 1)
                            End If
                            If Len(l_strAgreement) > l_shoLen Then
                                l_strRight = Strings.Right(l_strAgreement, Len(l_strAgreement) - l_shoLen)
                            End If
                            l_strAgreement = l_strLeft & l_strRight
                        Loop
                    End If
                    l_strID = Trim(m_recSelect2.Rows(0)("CreditorID").ToString)

                    ' The date-first layout gives the date 10 characters plus 3 spaces, so the
                    ' name starts at column 14. The name-first layout pads the name to 43
                    ' characters plus 3 spaces, so the date starts at column 47. Either way,
                    ' cutting to 56 characters below ends the first two columns at the same place.
                    If rdoAlphbyDate.Checked = True Then
                        l_strDisplayLine = l_strDateOwed & Space(10)
                        l_strDisplayLine = Strings.Left(l_strDisplayLine, 10) & Space(3)
                        l_strDisplayLine = l_strDisplayLine & l_strAdjustedCreditorName & Space(50)
                    Else
                        l_strDisplayLine = l_strAdjustedCreditorName & Space(50)
                        l_strDisplayLine = Strings.Left(l_strDisplayLine, 43) & Space(3)
                        l_strDisplayLine = l_strDisplayLine & l_strDateOwed & Space(10)
                    End If
                    ' The agreement name starts at column 62 and is cut to 38 characters (99 minus
                    ' 61). After 5 more spaces, the currency text starts at column 105.
                    l_strDisplayLine = Strings.Left(l_strDisplayLine, 56) & Space(5)
                    l_strDisplayLine = l_strDisplayLine & l_strAgreement & Space(50)
                    l_strDisplayLine = Strings.Left(l_strDisplayLine, 99) & Space(5)
                    ' lblTempOwed serves only to hold the currency text produced by
                    ' FormatCurrency, which follows the current culture's currency settings.
                    lblTempOwed.Text = FormatCurrency(l_decOweTotal, , , , )
                    l_strDisplayLine = l_strDisplayLine & lblTempOwed.Text
                    ' Two hundred spaces push the suffix "#ID##Account1" out of view. The final
                    ' digit marks the source: 1 for Payment1/Judgment rows, 2 for OtherCreditors
                    ' rows. It follows the account number with no separator, so only the last
                    ' character identifies the source.
                    l_strDisplayLine = l_strDisplayLine & Space(200) & "#" & l_strID
                    l_strDisplayLine = l_strDisplayLine & "##" & l_strAccountNumber & "1"
                    lstCreditorList.Items.Add(l_strDisplayLine)
                    l_decTotalOwed = l_decTotalOwed + l_decOweTotal
                End If
            Next l_lngListIndex
        End If

        l_strSQL = "SELECT OweTotal, AccountNumber, DateOwed, CreditorID FROM OtherCreditors"
        l_strSQL = l_strSQL & " WHERE (OweTotal > 0 OR OweTotal < 0)"
        ' Rows flagged NeedDelete are left out, while a null flag counts as not flagged.
        l_strSQL = l_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        l_strSQL = l_strSQL & " ORDER BY DateOwed;"
        m_strSQL = l_strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For l_lngListIndex = 0 To m_recSelect1.Rows.Count - 1
                l_strDateOwed = Trim(m_recSelect1.Rows(l_lngListIndex)("DateOwed").ToString)
                If l_strDateOwed = "" Then l_strDateOwed = "01/01/1900"
                ' Same date reshaping as the first loop, giving a YYYY/MM/DD string.
                l_strDateOwed = CDate(l_strDateOwed).ToString("M/d/yyyy", Globalization.CultureInfo.InvariantCulture)
                l_strMonthDay = Strings.Left(l_strDateOwed, Len(l_strDateOwed) - 5)
                l_lngSlashLoc = InStr(l_strMonthDay, "/")
                l_strMonth = "0" & Strings.Left(l_strMonthDay, l_lngSlashLoc - 1)
                l_strMonth = Strings.Right(l_strMonth, 2)
                l_strDay = "0" & Strings.Right(l_strMonthDay, Len(l_strMonthDay) - l_lngSlashLoc)
                l_strDay = Strings.Right(l_strDay, 2)
                l_strDateOwed = Strings.Right(l_strDateOwed, 4) & "/" & l_strMonth & "/" & l_strDay

                l_strAccountNumber = Trim(m_recSelect1.Rows(l_lngListIndex)("AccountNumber").ToString)
                l_strID = Trim(m_recSelect1.Rows(l_lngListIndex)("CreditorID").ToString)
                l_strOweTotal = Trim(m_recSelect1.Rows(l_lngListIndex)("OweTotal").ToString)
                If l_strOweTotal = "" Then l_strOweTotal = "0"
                l_decOweTotal = CDec(l_strOweTotal)

                ' The name comes from the Creditors row whose IDNumber equals this row's
                ' CreditorID.
                l_strSQL = "SELECT C_CreditorsIDName FROM Creditors"
                l_strSQL = l_strSQL & " WHERE IDNumber = '" & Replace(l_strID, "'", "''") & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = l_strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "2"
                ReadData()
                ' Resetting the name here matters, because the blank check below would otherwise
                ' keep the previous row's name when no Creditors row matches.
                l_strAdjustedCreditorName = ""
                If m_recSelect2.Rows.Count > 0 Then
                    l_strAdjustedCreditorName = Trim(m_recSelect2.Rows(0)("C_CreditorsIDName").ToString)
                End If

                l_strSQL = "SELECT JC_Agreement_Name, JD_Agreement_Name FROM Judgment"
                l_strSQL = l_strSQL & " WHERE AccountNumber = '" & Replace(l_strAccountNumber, "'", "''") & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = l_strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "2"
                ReadData()
                ' As in the first loop, a row without a matching Judgment entry is not listed and
                ' not totalled, even when its Creditors name was found.
                If m_recSelect2.Rows.Count > 0 Then
                    If l_strAdjustedCreditorName = "" Then
                        l_strAdjustedCreditorName = Trim(m_recSelect2.Rows(0)("JC_Agreement_Name").ToString)
                    End If
                    l_strAgreement = Trim(m_recSelect2.Rows(0)("JD_Agreement_Name").ToString)
                    ' Replace does the same '#' removal as the loops in the first section.
                    l_strAdjustedCreditorName = Replace(l_strAdjustedCreditorName, "#", "")
                    l_strAgreement = Replace(l_strAgreement, "#", "")
                    If rdoAlphbyDate.Checked = True Then
                        l_strDisplayLine = l_strDateOwed & Space(10)
                        l_strDisplayLine = Strings.Left(l_strDisplayLine, 10) & Space(3)
                        l_strDisplayLine = l_strDisplayLine & l_strAdjustedCreditorName & Space(50)
                    Else
                        l_strDisplayLine = l_strAdjustedCreditorName & Space(50)
                        l_strDisplayLine = Strings.Left(l_strDisplayLine, 43) & Space(3)
                        l_strDisplayLine = l_strDisplayLine & l_strDateOwed & Space(10)
                    End If
                    l_strDisplayLine = Strings.Left(l_strDisplayLine, 56) & Space(5)
                    l_strDisplayLine = l_strDisplayLine & l_strAgreement & Space(50)
                    l_strDisplayLine = Strings.Left(l_strDisplayLine, 99) & Space(5)
                    lblTempOwed.Text = FormatCurrency(l_decOweTotal, , , , )
                    l_strDisplayLine = l_strDisplayLine & lblTempOwed.Text
                    l_strDisplayLine = l_strDisplayLine & Space(200) & "#" & l_strID
                    l_strDisplayLine = l_strDisplayLine & "##" & l_strAccountNumber & "2"
                    lstCreditorList.Items.Add(l_strDisplayLine)
                    ' Two fixed creditor IDs get their own subtotals. These add up only for
                    ' OtherCreditors rows, and only when the current online ID equals the shared
                    ' special ID. Those rows are still added to the overall total as well.
                    If l_strID = "116201454136PM38072M9" And p_strOnlineID(p_shoDataBase) = p_strHankID Then
                        l_decFirstShare = l_decFirstShare + l_decOweTotal
                    End If
                    If l_strID = "129201585239PM38072M9" And p_strOnlineID(p_shoDataBase) = p_strHankID Then
                        l_decSecondShare = l_decSecondShare + l_decOweTotal
                    End If
                    l_decTotalOwed = l_decTotalOwed + l_decOweTotal
                End If
            Next l_lngListIndex
        End If
        ' The two share labels are filled and shown only for that same special online ID; this
        ' code does not hide them otherwise.
        If p_strOnlineID(p_shoDataBase) = p_strHankID Then
            Label18.Text = FormatCurrency(l_decFirstShare, , , , )
            Label18.Text = "Robin: " & Label18.Text
            Label18.Visible = True

            Label24.Text = FormatCurrency(l_decSecondShare, , , , )
            Label24.Text = "Casey: " & Label24.Text
            Label24.Visible = True
        End If

        ' The grand total covers every listed row from both tables, including the two share
        ' subtotals.
        lblOwed2Creditors.Text = FormatCurrency(l_decTotalOwed, , , , )

        Cursor.Current = Cursors.Default

    End Sub


    Private Sub FrmOwedCreditors_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Maximizing and resizing before DoEvents lets the form repaint at full size before any
        ' database work starts.
        Me.WindowState = FormWindowState.Maximized
        ResizePullDowns()
        Application.DoEvents()

        ' Saves the current printer name in m_strOldPrinter before any printing from this form.
        m_strOldPrinter = PrintDialog1.PrinterSettings.PrinterName

        ' With more than one database entry, Panel3 is brought forward so the user can choose one,
        ' and loading waits for that choice.
        If lstDB.Items.Count > 1 Then
            Panel3.BringToFront()
            Panel3.Visible = True
        Else
            ' Only the last character of the single entry is read with Val, so the database index
            ' is one digit from 0 to 9. A non-digit gives 0.
            p_shoDataBase = Val(Strings.Right(lstDB.Items(0), 1))
            DoOnShow()
        End If

    End Sub

End Class
