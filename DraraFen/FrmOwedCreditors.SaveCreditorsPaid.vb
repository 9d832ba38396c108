' Records a payment made to a creditor and totals payments received over a date range on the
' owed-creditors form. Saving checks the date, amount and memo, inserts a CreditorsPaid row under
' a new ID from NewIDNumber, lowers the owed total in Payment1 or OtherCreditors, and writes
' DranoRenRI rows naming each online user for every record it changed. Every statement is built as
' text and placed in m_strSQL, with m_strErrorLine set, just before WriteData or ReadData runs, so
' those fields are shared state that each call depends on. ResetPickers raises m_shoOnShow while
' it moves the pickers, so the picker change handler leaves txtOJCDate alone. The calculate button
' sums Payment2 and the four dated payment columns of Payment1 for accounts typed J or C between
' two checked dates.
Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters: the ID made by NewIDNumber is created before the insert and
    ''' reused as the RecordID of the matching DranoRenRI rows, and the owed total is reduced only
    ''' after the payment row has been written.
    ''' </summary>
    Private Sub CmdSaveCreditorsPaid_Click(sender As Object, e As EventArgs) Handles cmdSaveCreditorsPaid.Click
        Dim intX As Short
        Dim strData As String
        ' The creditor ID is trimmed and its apostrophes doubled once, here, because it is placed
        ' inside quoted SQL literals in the insert, the OtherCreditors lookup and nowhere else
        ' unescaped.
        Dim strCreditor As String = Replace(Trim(txtCreditorID.Text), "'", "''")
        Dim decWhat As Decimal
        Dim decWhat2 As Decimal
        Dim strWho As String
        Dim strWhat As String = ""
        Dim strTemp As String
        Dim strTemp2 As String
        Dim strTemp3 As String
        Dim intY As Short

        ' The button stays disabled for the whole save, so a second click cannot insert a second
        ' payment; each validation exit below and the normal end turn it back on.
        cmdSaveCreditorsPaid.Enabled = False

        If Trim(txtOJCDate.Text) = "" Then
            MsgBox("You need a payment date!", MsgBoxStyle.Information)
            txtOJCDate.Focus()
            cmdSaveCreditorsPaid.Enabled = True
            Exit Sub
        End If

        ' IsNumeric is checked here so that the later CDec conversions of the same text cannot
        ' fail partway through the writes.
        If Trim(txtOJCPayment.Text) = "" OrElse Not IsNumeric(txtOJCPayment.Text) Then
            MsgBox("You need a payment amount!", MsgBoxStyle.Information)
            txtOJCPayment.Focus()
            cmdSaveCreditorsPaid.Enabled = True
            Exit Sub
        End If

        If Trim(txtPaymentMemo.Text) = "" Then
            MsgBox("You need a payment discription!", MsgBoxStyle.Information)
            txtPaymentMemo.Focus()
            cmdSaveCreditorsPaid.Enabled = True
            Exit Sub
        End If

        strTemp3 = txtPaymentMemo.Text
        ' Each apostrophe in the memo is doubled for the SQL literal; for example rent's becomes
        ' rent''s, while a memo with no apostrophe is used as typed.
        If InStr(strTemp3, "'") > 0 Then
            strTemp = ""
            For intY = 1 To Len(strTemp3)
                strTemp2 = Mid(strTemp3, intY, 1)
                If strTemp2 = "'" Then
                    strTemp = strTemp & "'"
                End If
                strTemp = strTemp & strTemp2
            Next intY
            strTemp3 = strTemp
        End If


        '****************INSERT RECORD********************
        NewIDNumber()
        ' NewIDNumber has just set m_strNewIDNumber, which is both this row's RecordID and the
        ' RecordID of the gram rows inserted next.
        strData = "INSERT INTO CreditorsPaid (AccountNumber, CreditorID, OnlineID, PaymentDate,"
        strData = strData & " PaymentAmount, RecordStamp, RecordID, PaymentMemo"
        strData = strData & ") VALUES ("
        strData = strData & "'" & p_strAccountNumber & "'"
        strData = strData & ", '" & strCreditor & "'"
        strData = strData & ", '" & p_strOnlineID(p_shoDataBase) & "'"
        strData = strData & ", '" & Replace(txtOJCDate.Text, "'", "''") & "'"
        ' The amount is converted and turned back into text, so input such as " 120.50" is stored
        ' as "120.50".
        strData = strData & ", '" & CStr(CDec(txtOJCPayment.Text)) & "'"
        ' The UTC stamp is written using the current culture's date and time format.
        strData = strData & ", '" & Now.ToUniversalTime & "'"
        strData = strData & ", '" & m_strNewIDNumber & "'"
        strData = strData & ", '" & strTemp3 & "'"
        strData = strData & ");"

        ' m_strErrorLine receives the source line of this statement when debug symbols are
        ' present, or 0 otherwise, and is set before each WriteData or ReadData call.
        m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber)
        m_strSQL = strData
        WriteData()

        'insert recordgram
        strWho = "CreditorsPaid"
        ' One gram row is written per online user of the current database, counting from 1; with a
        ' user count of 0 the loop writes nothing.
        For intX = 1 To p_shoOnlineUsers(p_shoDataBase)
            strData = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strData = strData & ") VALUES ("
            strData = strData & "'" & m_strNewIDNumber & "'"
            strData = strData & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strData = strData & ", '" & p_strOnlineUsers(p_shoDataBase, intX) & "'"
            strData = strData & ", '" & strWho & "'"
            strData = strData & ");"
            m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber)
            m_strSQL = strData
            WriteData()
        Next intX


        '******************UPDATE TOTAL***************
        'UPDATE TOTAL
        decWhat = CDec(m_strAmountOwed)
        decWhat2 = CDec(txtOJCPayment.Text)
        ' The new owed total is the stored amount minus this payment; for example 500.00 owed and
        ' 120.50 paid gives 379.50.
        decWhat = decWhat - decWhat2

        ' Creditor number 1 is the main debt kept in Payment1 for the account; any other number is
        ' a row in OtherCreditors found by creditor ID.
        If m_strCreditorNumber = 1 Then 'update payment1
            strData = "UPDATE Payment1 SET OweTotal = '" & CStr(decWhat) & "'"
            strData = strData & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strData = strData & " WHERE AccountNumber = '" & p_strAccountNumber & "'"
            strData = strData & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strData = strData & ";"
            m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber)
            m_strSQL = strData
            WriteData()

            ' INSERT RECORD GRAM
            strWho = "Payment1"
            ' Payment1 grams use the account number as their RecordID, since that table is updated
            ' by account number rather than by its own record ID.
            strWhat = p_strAccountNumber
            'DELETE EXISTING GRAM.
            strData = "DELETE FROM DranoRenRI"
            ' Untagged grams for the same record and table are deleted first, so repeated payments
            ' leave one untagged row per user instead of piling up duplicates.
            strData = strData & " WHERE RecordID = '" & strWhat & "'"
            strData = strData & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strData = strData & " AND WhichTable = '" & strWho & "'"
            strData = strData & " AND (Tagged = '' OR Tagged IS NULL)"
            strData = strData & ";"
            m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber)
            m_strSQL = strData
            WriteData()
            For intX = 1 To p_shoOnlineUsers(p_shoDataBase)
                strData = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strData = strData & ") VALUES ("
                strData = strData & "'" & strWhat & "'"
                strData = strData & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strData = strData & ", '" & p_strOnlineUsers(p_shoDataBase, intX) & "'"
                strData = strData & ", '" & strWho & "'"
                strData = strData & ");"
                m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber)
                m_strSQL = strData
                WriteData()
            Next intX

        Else 'update other creditors

            'get RECORD ID
            strData = "SELECT RecordID FROM OtherCreditors"
            strData = strData & " WHERE AccountNumber = '" & p_strAccountNumber & "'"
            strData = strData & " AND CreditorID = '" & strCreditor & "'"
            strData = strData & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strData = strData & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strData = strData & ";"

            m_strSQL = strData
            m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber)
            ' The read is marked "2" and its rows are then taken from m_recSelect2.
            m_strWhichRead = "2"
            ReadData()
            If m_recSelect2.Rows.Count > 0 Then
                ' Only the first matching row's RecordID is used, trimmed and with apostrophes
                ' doubled for the update and gram statements.
                strWhat = Replace(Trim(m_recSelect2.Rows(0).Item("RecordID").ToString), "'", "''")
            End If

            strData = "UPDATE OtherCreditors SET OweTotal = '" & CStr(decWhat) & "'"
            strData = strData & " WHERE RecordID = '" & strWhat & "'"
            strData = strData & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strData = strData & ";"
            m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber)
            m_strSQL = strData
            WriteData()

            'insert recordgram
            strWho = "OtherCreditors"
            'DELETE EXISTING GRAM.
            strData = "DELETE FROM DranoRenRI"
            strData = strData & " WHERE RecordID = '" & strWhat & "'"
            strData = strData & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strData = strData & " AND WhichTable = '" & strWho & "'"
            strData = strData & " AND (Tagged = '' OR Tagged IS NULL)"
            strData = strData & ";"
            m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber)
            m_strSQL = strData
            WriteData()

            For intX = 1 To p_shoOnlineUsers(p_shoDataBase)
                strData = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strData = strData & ") VALUES ("
                strData = strData & "'" & strWhat & "'"
                strData = strData & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strData = strData & ", '" & p_strOnlineUsers(p_shoDataBase, intX) & "'"
                strData = strData & ", '" & strWho & "'"
                strData = strData & ");"
                m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber)
                m_strSQL = strData
                WriteData()
            Next intX
        End If

        ' The creditor list is rebuilt after the writes so it shows the reduced total, and the
        ' list is enabled again.
        PopulateCreditorList()
        lstCreditorList.Enabled = True

        ResetPickers()
        ClosePayPanel()

        cmdSaveCreditorsPaid.Enabled = True

    End Sub

    ''' <summary>
    ''' Builds the record ID as the UTC time in 14 digits, year down to second, followed by
    ''' p_strComputerNumber, and stores it in m_strNewIDNumber.
    ''' </summary>
    Private Sub NewIDNumber()

        'create strings
        Dim strData As String = ""
        Dim intCounter As Long
        Dim datDate As Date = Now.ToUniversalTime
        ' The invariant culture with this fixed pattern yields digits only, so the stripping loop
        ' below finds no spaces, colons or slashes to remove.
        Dim strWhat As String = datDate.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        Dim strTemp As String
        Dim lngLen As Long = Len(strWhat)
        'strip out stuff
        For intCounter = 1 To lngLen
            strTemp = Mid(strWhat, CInt(intCounter), 1)
            If strTemp <> " " And strTemp <> ":" And strTemp <> "/" Then
                strData = strData & strTemp
            End If
        Next intCounter
        m_strNewIDNumber = strData & p_strComputerNumber
        ' Sleeping just over one second guarantees the next call on this computer falls in a later
        ' second and so gets a different ID.
        Threading.Thread.Sleep(1100)

    End Sub

    ''' <summary>
    ''' Resets the payment picker to the range from 7 days ago to 120 days ahead and both deposit
    ''' pickers to the range from 180 days ago to 60 days ahead, each starting at its earliest date.
    ''' </summary>
    Private Sub ResetPickers()
        Dim intDayB As Short = -7
        Dim intDayA As Short = 120
        Dim p_datBack As Date
        Dim p_datAhead As Date
        Dim p_datCurrent As Date
        ' m_shoOnShow is 1 only while the pickers are moved here, which stops
        ' DateTimePicker11_ValueChanged from overwriting txtOJCDate.
        m_shoOnShow = 1
        p_datCurrent = Today
        p_datBack = p_datCurrent.AddDays(intDayB)
        p_datAhead = p_datCurrent.AddDays(intDayA)
        ' MinDate is set before Value, and Value is set to that same date, so the new value always
        ' lies inside the range when MaxDate is applied.
        DateTimePicker11.MinDate = p_datBack
        DateTimePicker11.Value = p_datBack
        DateTimePicker11.MaxDate = p_datAhead

        intDayB = -180
        intDayA = 60
        p_datBack = p_datCurrent.AddDays(intDayB)
        p_datAhead = p_datCurrent.AddDays(intDayA)
        DateTimePicker1.MinDate = p_datBack
        DateTimePicker2.MinDate = p_datBack
        DateTimePicker1.Value = p_datBack
        DateTimePicker2.Value = p_datBack
        DateTimePicker1.MaxDate = p_datAhead
        DateTimePicker2.MaxDate = p_datAhead

        m_shoOnShow = 0
    End Sub

    ''' <summary>
    ''' Matches each picker's font and height to txtOJCDate and makes it 33 pixels wider than that
    ''' text box.
    ''' </summary>
    Private Sub ResizePullDowns()
        Dim intY As Short = 20
        Dim intX As Short = 33

        DateTimePicker11.Font = txtOJCDate.Font
        DateTimePicker11.Width = txtOJCDate.Width + intX
        DateTimePicker11.Height = txtOJCDate.Height

        DateTimePicker1.Font = txtOJCDate.Font
        DateTimePicker1.Width = txtOJCDate.Width + intX
        DateTimePicker1.Height = txtOJCDate.Height

        DateTimePicker2.Font = txtOJCDate.Font
        DateTimePicker2.Width = txtOJCDate.Width + intX
        DateTimePicker2.Height = txtOJCDate.Height

    End Sub

    Private Sub DateTimePicker11_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker11.ValueChanged
        Dim strDate As Date
        ' Nothing is copied while the payment date box is disabled.
        If txtOJCDate.Enabled = False Then Exit Sub
        strDate = CDate(sender.Value.ToString)
        ' The picker's date is copied into the text box only outside ResetPickers.
        If m_shoOnShow = 0 Then
            txtOJCDate.Text = CStr(strDate)
        End If
    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        Dim strDate As Date
        If txtDepositStart.Enabled = False Then Exit Sub
        strDate = CDate(sender.Value.ToString)
    End Sub

    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker2.ValueChanged
        Dim strDate As Date
        If txtDepositEnd.Enabled = False Then Exit Sub
        strDate = CDate(sender.Value.ToString)
    End Sub

    ''' <summary>
    ''' Shared by the start and end deposit boxes; sender is the box being left, reached through
    ''' late binding.
    ''' </summary>
    Private Sub TxtDepositStart_Leave(sender As Object, e As EventArgs) Handles txtDepositStart.Leave, txtDepositEnd.Leave
        Dim intY As Short
        Dim datBack As Date
        Dim datAhead As Date
        Dim datCurrent As Date

        ' An empty box is accepted here; CmdCalculate_Click reports missing dates itself.
        If sender.Text = "" Then Exit Sub

        intY = -900
        datCurrent = Today
        ' Accepted dates run from 900 days before today to 90 days after today.
        datBack = DateAdd(DateInterval.Day, intY, datCurrent)
        datAhead = DateAdd(DateInterval.Day, 90, datCurrent)

        If IsDate(sender.Text) = True Then
            ' A valid entry is rewritten in the standard date form of the current culture before
            ' the range checks.
            sender.text = CDate(sender.text)
            ' An out-of-range date gets a warning and focus returns to the box, but the text is
            ' kept.
            If CDate(sender.text) < datBack Then
                MsgBox("You entered a date (" & sender.text & ") older than " & datBack & "!", MsgBoxStyle.Critical)
                sender.focus()
            End If
            If CDate(sender.text) > datAhead Then
                MsgBox("You entered a date (" & sender.text & ") greater than " & datAhead & "!", MsgBoxStyle.Critical)
                sender.focus()
            End If
        Else
            ' Text that is not a date is cleared, which lets the user leave the box afterwards
            ' without another message.
            MsgBox(sender.Text & " is not a valid date.")
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    Private Sub CmdCalculate_Click(sender As Object, e As EventArgs) Handles cmdCalculate.Click
        Dim strData As String
        Dim lngLen As Short
        Dim lngY As Short
        Dim intX As Short
        Dim datDeposit As Date
        Dim strWhat As String
        Dim lngMax As Short = 50
        Dim decWhat As Decimal
        Dim datEnd As Date
        Dim decTotal As Decimal
        Dim strBuffer As String
        Dim strMemo As String
        Dim intLen As Short
        Dim intCount As Short
        Dim strTemp As String
        Dim strName As String
        decTotal = 0

        'is there a Start date
        If txtDepositStart.Text = "" Then
            MsgBox("You need to enter a Start Date!", MsgBoxStyle.Critical)
            txtDepositStart.Focus()
            Exit Sub
        End If

        'is there an end date
        If txtDepositEnd.Text = "" Then
            MsgBox("You need to enter a Ending Date!", MsgBoxStyle.Critical)
            txtDepositEnd.Focus()
            Exit Sub
        End If

        'is there an end date later than the start date
        datDeposit = txtDepositStart.Text
        ' The text boxes are converted to dates implicitly; the Leave handler has already cleared
        ' any text that is not a valid date.
        datEnd = txtDepositEnd.Text

        'check data
        ProgressBar1.Value = 0
        ' The bar's maximum is one above the wrap point of 50, so the cycling count can never
        ' exceed it.
        ProgressBar1.Maximum = lngMax + 1
        intCount = 0
        ' An end date equal to the start date is also refused, so the range always spans at least
        ' two different dates.
        If datEnd <= datDeposit Then
            MsgBox("You have your Ending Date earlier or the same as your Start Date!", MsgBoxStyle.Critical)
            txtDepositEnd.Focus()
            Exit Sub
        End If

        ' Panel2 is shown only after all checks pass and is hidden again once the total is known.
        Panel2.BringToFront()
        Panel2.Visible = True

        '**********************READ MAIN PAYMENT**********************
        strData = "SELECT Payment FROM Payment2 WHERE (AccountType = 'J' OR AccountType = 'C')"
        ' Dates are written between # signs, the Access date literal form, when either local flag
        ' is 1; otherwise they go in as quoted text.
        If m_shoUseLO(p_shoDataBase) = 1 Then
            strData = strData & " AND PaymentDate >= #" & CStr(datDeposit) & "#"
            strData = strData & " AND PaymentDate <= #" & CStr(datEnd) & "#"
        Else
            If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                strData = strData & " AND PaymentDate >= #" & CStr(datDeposit) & "#"
                strData = strData & " AND PaymentDate <= #" & CStr(datEnd) & "#"
            Else
                strData = strData & " AND PaymentDate >= '" & CStr(datDeposit) & "'"
                strData = strData & " AND PaymentDate <= '" & CStr(datEnd) & "'"
            End If
        End If
        ' Rows flagged for deletion are left out, and NULL flags count as not flagged.
        strData = strData & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strData = strData & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strData = strData & ";"
        m_strSQL = strData
        m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber)
        m_strWhichRead = "1"
        ReadData()

        ' The query was marked "1", so its rows are read from m_recSelect1.
        If m_recSelect1.Rows.Count > 0 Then
            For intX = 0 To m_recSelect1.Rows.Count - 1
                intCount = intCount + 1
                ' The progress count wraps from 50 back to 0, so the bar cycles rather than
                ' showing real progress.
                If intCount > lngMax Then intCount = 0
                ProgressBar1.Value = intCount
                Application.DoEvents()
                strWhat = Trim(m_recSelect1.Rows(intX).Item("Payment").ToString)
                ' Val reads the leading number in the text and gives 0 for blank or non-numeric
                ' entries, so such rows add nothing.
                decWhat = Val(strWhat)
                decTotal = decTotal + decWhat
            Next intX
        End If

        '**********************LOOP FOR OTHER PAYMENTS**********************
        For lngY = 2 To 5
            strName = Trim(CStr(lngY))
            ' For each of the numbers 2 to 5, LastPaymentN is summed where the paired LastDateN
            ' falls in the range, so one account row can contribute up to four amounts.
            strData = "SELECT LastPayment" & strName & " FROM Payment1 WHERE (AccountType = 'J' OR AccountType = 'C')"
            If m_shoUseLO(p_shoDataBase) = 1 Then
                strData = strData & " AND LastDate" & strName & " >= #" & CStr(datDeposit) & "#"
                strData = strData & " AND LastDate" & strName & " <= #" & CStr(datEnd) & "#"
            Else
                If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                    strData = strData & " AND LastDate" & strName & " >= #" & CStr(datDeposit) & "#"
                    strData = strData & " AND LastDate" & strName & " <= #" & CStr(datEnd) & "#"
                Else
                    strData = strData & " AND LastDate" & strName & " >= '" & CStr(datDeposit) & "'"
                    strData = strData & " AND LastDate" & strName & " <= '" & CStr(datEnd) & "'"
                End If
            End If
            strData = strData & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strData = strData & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strData = strData & ";"
            m_strSQL = strData
            m_strErrorLine = CStr((New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber)
            m_strWhichRead = "1"
            ReadData()
            If m_recSelect1.Rows.Count > 0 Then
                For intX = 0 To m_recSelect1.Rows.Count - 1
                    intCount = intCount + 1
                    If intCount > lngMax Then intCount = 0
                    ProgressBar1.Value = intCount
                    Application.DoEvents()
                    strWhat = Trim(m_recSelect1.Rows(intX).Item("LastPayment" & strName).ToString)
                    decWhat = Val(strWhat)
                    decTotal = decTotal + decWhat
                Next intX
            End If
        Next lngY

        Panel2.Visible = False
        ' The total is shown as currency in the current culture's format.
        MsgBox("Total Payments Recieved: " & FormatCurrency(decTotal))

    End Sub

End Class
