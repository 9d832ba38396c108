Imports System.Math

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtExpenseAmount1 As TextBox
    Friend WithEvents txtExpenseAmount2 As TextBox
    Friend WithEvents txtExpenseAmount3 As TextBox
    Friend WithEvents txtExpenseAmount4 As TextBox
    Friend WithEvents txtExpenseAmount5 As TextBox
    Friend WithEvents txtExpenseAmount6 As TextBox
    Friend WithEvents txtExpenseAmount7 As TextBox
    Friend WithEvents txtExpenseAmount8 As TextBox
    Friend WithEvents txtExpenseMemo1 As TextBox
    Friend WithEvents txtExpenseMemo2 As TextBox
    Friend WithEvents txtExpenseMemo3 As TextBox

    Private Sub CmdReset_Click(sender As Object, e As EventArgs) Handles cmdReset.Click

        ' Disabled until the zone changes again, so the list is not rebuilt with the same
        ' settings.
        cmdReset.Enabled = False
        Call PopHistoryList()

    End Sub

    ''' <summary>
    ''' One handler serves all six zone buttons. It only enables Reset, and the list is rebuilt only
    ''' when Reset is clicked. It also fires for the button being unchecked.
    ''' </summary>
    Private Sub RdoUniversal_CheckedChanged(sender As Object, e As EventArgs) Handles rdoHST.CheckedChanged, rdoPST.CheckedChanged, rdoMST.CheckedChanged, rdoCST.CheckedChanged, rdoEST.CheckedChanged, rdoUniversal.CheckedChanged

        cmdReset.Enabled = True

    End Sub

    ''' <summary>
    ''' Rebuilds lstHistory from DBHistory for this account. It writes one header row, then one
    ''' fixed-width row per record with times in the selected zone. When no rows come back the list
    ''' stays empty, but the panel is still shown.
    ''' </summary>
    Private Sub PopHistoryList()

        Dim lngE As Long
        Dim strFormat As String
        Dim strSQL As String
        Dim strTemp As String
        Dim dtmDateTimeIn As Date
        Dim dtmDateTimeOut As Date
        Dim lngJ As Long
        Dim lngK As Long
        Dim lngM As Long
        Dim strTotalTime As String
        Dim lngOK1 As Long
        Dim lngOK2 As Long
        Dim strTotalHours As String
        Dim strTotalMinutes As String
        Dim strTotalSeconds As String
        Dim lngHours As Long

        'set mouse pointer to the hourglass
        Cursor.Current = Cursors.WaitCursor

        'default equal to an empty string
        strTotalTime = ""

        'clear the contents of the listbox
        lstHistory.Items.Clear()

        'build sql
        strSQL = "SELECT DBHistory.* FROM DBHistory"
        ' Doubling single quotes stops an apostrophe in the value from ending the SQL literal.
        strSQL = strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        ' Limits the rows to the current OnlineID as well as the account.
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        ' Newest entries come first.
        strSQL = strSQL & " ORDER BY AutoNumber Desc;"

        'set sql and whichread
        m_strSQL = strSQL

        ' With no debug symbols at run time, GetFileLineNumber returns 0, so this value is then
        ' "0".
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        ' m_recSelectU is read straight after ReadOnline, so that call must fill it for this read.
        m_strWhichRead = "U"

        'read online for the information
        Call ReadOnline()

        'are there records to inspect?
        If m_recSelectU.Rows.Count > 0 Then

            'define the header line
            strFormat = "User Name:" & Space(7) & "Debtor(s):" & Space(42)

            'add the appropriate times
            If rdoUniversal.Checked Then
                ' Each label plus its padding is exactly 28 columns, for example 25 + 3 here. This
                ' matches the Left(..., 28) date cells below. If a label changes, change its
                ' spaces too or the columns drift.
                strFormat = strFormat & "Date In (Universal Time):" & Space(3) & "Date Out (Universal Time):" & Space(2)
            End If
            If rdoEST.Checked Then
                strFormat = strFormat & "Date In (Eastern Time):" & Space(5) & "Date Out (Eastern Time):" & Space(4)
            End If
            If rdoCST.Checked Then
                strFormat = strFormat & "Date In (Central Time):" & Space(5) & "Date Out (Central Time):" & Space(4)
            End If
            If rdoMST.Checked Then
                strFormat = strFormat & "Date In (Mountain Time):" & Space(4) & "Date Out (Mountain Time):" & Space(3)
            End If
            If rdoPST.Checked Then
                strFormat = strFormat & "Date In (Pacific Time):" & Space(5) & "Date Out (Pacific Time):" & Space(4)
            End If
            If rdoHST.Checked Then
                strFormat = strFormat & "Date In (Hawaii Time):" & Space(6) & "Date Out (Hawaii Time):" & Space(5)
            End If

            strFormat = strFormat & "Total Time In:"

            'add the format to the listbox
            lstHistory.Items.Add(strFormat)
            ' The blank line separates the header from the records.
            lstHistory.Items.Add("")

            'loop thru the records
            For lngE = 0 To m_recSelectU.Rows.Count - 1
                'no total time unless this record has both dates
                strTotalTime = ""

                'build the line for the listbox
                strFormat = Trim(m_recSelectU.Rows(lngE).Item("UserName").ToString)
                ' Pads then cuts to 17 columns to match "User Name:" plus 7 spaces in the header.
                ' Longer names are cut off. The columns line up only in a fixed-pitch font.
                strFormat = strFormat & Space(17)
                strFormat = Strings.Left(strFormat, 17)

                strTemp = Trim(m_recSelectU.Rows(lngE).Item("JD_Agreement_Name").ToString)
                strTemp = strTemp & Space(55)
                ' Cut to 52 columns to match "Debtor(s):" plus 42 spaces in the header.
                strTemp = Strings.Left(strTemp, 52)

                strFormat = strFormat & strTemp

                'use heritage method of determining datein and dateout fields
                lngOK1 = 0
                'read datein field from the database
                strTemp = Trim(m_recSelectU.Rows(lngE).Item("DateIn").ToString)
                strTemp = strTemp & Space(40)
                ' Padding then cutting always leaves exactly 28 characters. If IsDate fails, this
                ' raw text is shown as it is and no total is worked out.
                strTemp = Strings.Left(strTemp, 28)
                'is this a valid date/time value
                If IsDate(strTemp) Then
                    'convert string to date format for math functions
                    dtmDateTimeIn = CDate(strTemp)
                    'set flag to allow setting total time in variable
                    lngOK1 = 1

                    ' Stored times are shown unchanged under Universal, so they are treated as
                    ' UTC. These are fixed standard-time offsets that do not change with the date.
                    ' They must match the ones applied to DateOut below.
                    If rdoEST.Checked Then
                        lngHours = -5
                        dtmDateTimeIn = DateAdd("h", lngHours, dtmDateTimeIn)
                    End If
                    If rdoCST.Checked Then
                        lngHours = -6
                        dtmDateTimeIn = DateAdd("h", lngHours, dtmDateTimeIn)
                    End If
                    If rdoMST.Checked Then
                        lngHours = -7
                        dtmDateTimeIn = DateAdd("h", lngHours, dtmDateTimeIn)
                    End If
                    If rdoPST.Checked Then
                        lngHours = -8
                        dtmDateTimeIn = DateAdd("h", lngHours, dtmDateTimeIn)
                    End If
                    If rdoHST.Checked Then
                        lngHours = -10
                        dtmDateTimeIn = DateAdd("h", lngHours, dtmDateTimeIn)
                    End If
                    ' CStr formats in the current culture, so the shown date style follows the
                    ' machine settings, not the stored text.
                    strTemp = CStr(dtmDateTimeIn)
                    strTemp = strTemp & Space(40)
                    strTemp = Strings.Left(strTemp, 28)
                End If

                strFormat = strFormat & strTemp

                'use heritage method of determining datein and dateout fields
                lngOK2 = 0
                'read dateout field from the database
                strTemp = Trim(m_recSelectU.Rows(lngE).Item("DateOut").ToString)
                strTemp = strTemp & Space(40)
                strTemp = Strings.Left(strTemp, 28)
                'is this a valid date/time value
                If IsDate(strTemp) Then
                    'convert string to date format for math functions
                    dtmDateTimeOut = CDate(strTemp)
                    'set flag to allow setting total time in variable
                    lngOK2 = 1

                    ' Same offsets as for DateIn. Because both times move by the same hours, the
                    ' total time does not depend on the chosen zone.
                    If rdoEST.Checked Then
                        lngHours = -5
                        dtmDateTimeOut = DateAdd("h", lngHours, dtmDateTimeOut)
                    End If
                    If rdoCST.Checked Then
                        lngHours = -6
                        dtmDateTimeOut = DateAdd("h", lngHours, dtmDateTimeOut)
                    End If
                    If rdoMST.Checked Then
                        lngHours = -7
                        dtmDateTimeOut = DateAdd("h", lngHours, dtmDateTimeOut)
                    End If
                    If rdoPST.Checked Then
                        lngHours = -8
                        dtmDateTimeOut = DateAdd("h", lngHours, dtmDateTimeOut)
                    End If
                    If rdoHST.Checked Then
                        lngHours = -10
                        dtmDateTimeOut = DateAdd("h", lngHours, dtmDateTimeOut)
                    End If
                    strTemp = CStr(dtmDateTimeOut)
                    strTemp = strTemp & Space(40)
                    strTemp = Strings.Left(strTemp, 28)
                End If

                strFormat = strFormat & strTemp

                'do we have two valid dates?
                If lngOK1 = 1 And lngOK2 = 1 Then
                    'calculate the difference between the two date fields
                    lngJ = DateDiff("s", dtmDateTimeIn, dtmDateTimeOut)
                    'split the difference into hours, minutes and seconds
                    lngK = Int(lngJ / 60)
                    lngJ = Abs(lngJ - (lngK * 60))
                    lngM = Int(lngK / 60)
                    lngK = Abs(lngK - (lngM * 60))
                    ' Right keeps only the last two digits of each part, so the total column stays
                    ' a fixed width.
                    strTotalHours = Trim(Strings.Right("00" & lngM, 2))
                    strTotalMinutes = Trim(Strings.Right("00" & lngK, 2))
                    strTotalSeconds = Trim(Strings.Right("00" & lngJ, 2))
                    strTotalTime = strTotalHours & ":" & strTotalMinutes & ":" & strTotalSeconds
                End If

                strFormat = strFormat & strTotalTime

                'add the format to the listbox
                lstHistory.Items.Add(strFormat)
            Next
        End If

        'bring the history panel to the front and show it
        Panel15.BringToFront()
        Panel15.Visible = True

        'set mouse pointer to the default
        Cursor.Current = Cursors.Default

    End Sub
    Private Sub CmdViewUsers_Click(sender As Object, e As EventArgs) Handles cmdViewUsers.Click

        'go show user history for this account
        PopHistoryList()

    End Sub
    ''' <summary>
    ''' Splits the chosen entry into memo and amount. Example: "Filing fee $25.00" (17 chars) gives
    ''' amount "$25.00" (6 chars), and the memo is Left(text, 11) trimmed to "Filing fee". The memo
    ''' length is worked out from the amount box, so the amount must be exactly "$" plus the tail
    ''' taken below.
    ''' </summary>
    Private Sub CboExpenseMemo01_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo01.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            ' The loop keeps only the text after the last "$", so a memo that itself contains "$"
            ' still yields the final amount. Example: "Copies $2 each $6.00" ends as "6.00". The
            ' body runs at least once before the test.
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount1.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo1.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount1.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo02_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo02.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount2.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo2.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount2.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo03_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo03.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount3.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo3.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount3.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo04_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo04.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount4.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo4.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount4.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo05_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo05.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount5.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo5.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount5.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo06_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo06.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount6.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo6.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount6.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo07_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo07.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount7.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo7.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount7.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo08_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo08.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount8.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo8.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount8.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo09_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo09.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount9.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo9.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount9.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo10.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount10.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo10.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount10.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo11.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount11.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo11.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount11.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo12.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount12.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo12.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount12.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    Private Sub CboExpenseMemo13_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExpenseMemo13.SelectedIndexChanged

        'define the variables
        Dim strLine As String

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))

        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtExpenseAmount13.Text = "$" & strLine

        'place the text into new expense memo box
        txtExpenseMemo13.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtExpenseAmount13.Text)))

        'update payments
        Call UpdatePayments()

    End Sub
    ''' <summary>
    ''' The remaining expense and the non-expense combos do what CboExpenseMemo01 does, each for the
    ''' amount and memo boxes of its own number: cboNonExpenseMemo01 fills txtNonExpenseAmount1 and
    ''' txtNonExpenseMemo1.
    ''' </summary>
    Private Sub CboExpenseMemo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _
    cboExpenseMemo14.SelectedIndexChanged, cboExpenseMemo15.SelectedIndexChanged, _
    cboExpenseMemo16.SelectedIndexChanged, cboExpenseMemo17.SelectedIndexChanged, _
    cboExpenseMemo18.SelectedIndexChanged, cboNonExpenseMemo01.SelectedIndexChanged, _
    cboNonExpenseMemo02.SelectedIndexChanged, cboNonExpenseMemo03.SelectedIndexChanged, _
    cboNonExpenseMemo04.SelectedIndexChanged, cboNonExpenseMemo05.SelectedIndexChanged, _
    cboNonExpenseMemo06.SelectedIndexChanged, cboNonExpenseMemo07.SelectedIndexChanged, _
    cboNonExpenseMemo08.SelectedIndexChanged, cboNonExpenseMemo09.SelectedIndexChanged, _
    cboNonExpenseMemo10.SelectedIndexChanged, cboNonExpenseMemo11.SelectedIndexChanged, _
    cboNonExpenseMemo12.SelectedIndexChanged, cboNonExpenseMemo13.SelectedIndexChanged, _
    cboNonExpenseMemo14.SelectedIndexChanged

        'define the variables
        Dim strLine As String
        Dim strBox As String
        Dim txtAmountBox As Control
        Dim txtMemoBox As Control

        'the boxes are named after the combo: "Expense" or "NonExpense" and the number
        strBox = Mid(sender.Name, 4, Len(sender.Name) - 9)
        strLine = CStr(Val(Strings.Right(sender.Name, 2)))
        txtAmountBox = Me.Controls.Find("txt" & strBox & "Amount" & strLine, True)(0)
        txtMemoBox = Me.Controls.Find("txt" & strBox & "Memo" & strLine, True)(0)

        'define the first line
        strLine = sender.text

        'strip the text up to the last dollar sign
        Do
            strLine = Strings.Right(strLine, Len(strLine) - InStr(strLine, "$"))
        Loop While InStr(strLine, "$") <> 0

        'place the text in the amount box
        txtAmountBox.Text = "$" & strLine

        'place the text into new expense memo box
        txtMemoBox.Text = Trim(Strings.Left(sender.text, Len(sender.text) - Len(txtAmountBox.Text)))

        'update payments
        Call UpdatePayments()

    End Sub

End Class
