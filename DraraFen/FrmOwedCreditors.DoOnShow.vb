' Prepares the owed-creditors form when it is shown and handles a few of its events. DoOnShow
' proposes last calendar month as the statement range and locks the buttons while it loads
' letterhead text from two tables, the email settings and the company name. It then fills the
' lists, closes connections and re-enables the controls. It keeps two letterhead sets in form
' fields, one from the 'Main' LetterHeaders row and one from CompanyInfo, and SetHeaderPrint and
' SetHeaderOriginal write these back into CompanyInfo. Double-clicking a creditor line parses its
' fixed-width, '#'-delimited text into labels and opens the payment panel, the mouse handlers give
' the command buttons a hover colour, and the statement button runs PrintJob with the PDF flag
' cleared.
Imports System.Drawing.Printing

Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole load sequence in a fixed order. It sets the date range, disables the buttons,
    ''' performs the reads (each one sets m_strSQL, m_strErrorLine and m_strWhichRead before calling
    ''' the reader), fills the lists, closes connections and finally enables the controls again.
    ''' </summary>
    Private Sub DoOnShow()

        Dim strSQL As String
        Dim lngLeftHeader As Long
        Dim Q As Long
        Dim S As String
        Dim Z As String
        Dim shoLeapYear As Short
        Dim lngYear As Long
        Dim strYear As String
        Dim shoYear As Short
        Dim lngMonth As Short
        Dim strDisplayNumber As String

        ' Thirteen slots are declared but element 0 is never used. Slots 1 to 6 hold the
        ' LetterHeaders values and slots 7 to 12 hold the CompanyInfo values, in the same column
        ' order.
        Dim strLetterHead(12) As String

        ' Appends the online name of the currently selected database to the caption, so the user
        ' can see which data set the form is working on.
        Me.Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)
        Cursor.Current = Cursors.WaitCursor
        If p_shoShowNotice(p_shoDataBase) = 1 Then chkNotice.Visible = True
        ' The month and year are both read back out of today's date, written month first and
        ' ending with a four-digit year whatever the culture.
        strYear = Today.ToString("M/d/yyyy", Globalization.CultureInfo.InvariantCulture)
        ' Takes the first two characters and drops a trailing slash, which yields a one- or
        ' two-digit month. For example, "3/15/2024" gives "3/" and then "3", while "12/5/2024"
        ' gives "12".
        strYear = Microsoft.VisualBasic.Left(strYear, 2)
        If InStr(strYear, "/") > 0 Then
            strYear = Microsoft.VisualBasic.Left(strYear, 1)
        End If
        lngMonth = CShort(Val(strYear))
        strYear = Today.ToString("M/d/yyyy", Globalization.CultureInfo.InvariantCulture)
        strYear = Microsoft.VisualBasic.Right(strYear, 4)
        ' Steps back to the previous month. January becomes 0, which wraps to December of the
        ' prior year: a date in 1/2025 gives a range of 12/1/2024 to 12/31/2024.
        lngMonth = lngMonth - 1
        If lngMonth < 1 Then
            shoYear = CShort(Val(strYear) - 1)
            strYear = Trim(CStr(shoYear))
            lngMonth = 12
        End If
        ' Each case writes a month-first start and end date for the whole month into the two text
        ' boxes. These are the default statement dates, and the user can still edit them.
        Select Case lngMonth
            Case 1
                txtStatementStart.Text = "1/1/" & strYear
                txtStatementEnd.Text = "1/31/" & strYear
            Case 2
                txtStatementStart.Text = "2/1/" & strYear
                txtStatementEnd.Text = "2/28/" & strYear
                shoYear = CShort((Val(strYear)))
                shoLeapYear = 0
                ' A year counts as a leap year only if it is one of 2000, 2004, … 2100, so 2024
                ' gives an end date of 2/29/2024. Any year outside that sequence keeps 2/28.
                For lngYear = 2000 To 2100 Step 4
                    If lngYear = shoYear Then shoLeapYear = 1
                Next lngYear
                If shoLeapYear = 1 Then
                    txtStatementEnd.Text = "2/29/" & strYear
                End If
            Case 3
                txtStatementStart.Text = "3/1/" & strYear
                txtStatementEnd.Text = "3/31/" & strYear
            Case 4
                txtStatementStart.Text = "4/1/" & strYear
                txtStatementEnd.Text = "4/30/" & strYear
            Case 5
                txtStatementStart.Text = "5/1/" & strYear
                txtStatementEnd.Text = "5/31/" & strYear
            Case 6
                txtStatementStart.Text = "6/1/" & strYear
                txtStatementEnd.Text = "6/30/" & strYear
            Case 7
                txtStatementStart.Text = "7/1/" & strYear
                txtStatementEnd.Text = "7/31/" & strYear
            Case 8
                txtStatementStart.Text = "8/1/" & strYear
                txtStatementEnd.Text = "8/31/" & strYear
            Case 9
                txtStatementStart.Text = "9/1/" & strYear
                txtStatementEnd.Text = "9/30/" & strYear
            Case 10
                txtStatementStart.Text = "10/1/" & strYear
                txtStatementEnd.Text = "10/31/" & strYear
            Case 11
                txtStatementStart.Text = "11/1/" & strYear
                txtStatementEnd.Text = "11/30/" & strYear
            Case 12
                txtStatementStart.Text = "12/1/" & strYear
                txtStatementEnd.Text = "12/31/" & strYear
        End Select
        ' The command buttons and date boxes are disabled during loading so they cannot be used
        ' before the data they depend on is read. The matching block near the end of the method
        ' enables them again.
        cmdExit.Enabled = False
        cmdRefresh.Enabled = False
        cmdStatement.Enabled = False
        cmdPDFStatement.Enabled = False
        cmdSummary.Enabled = False
        cmdSummaryEmail.Enabled = False
        cmdDebtorStatements.Enabled = False
        cmdGarnisheeStatements.Enabled = False
        txtStatementStart.Enabled = False
        txtStatementEnd.Enabled = False
        ' A stored value of 1 selects date ordering, and any other value selects name ordering.
        If p_shoOweCreditorSortBy = 1 Then
            rdoAlphbyDate.Checked = True
        Else
            rdoAlphbyName.Checked = True
        End If
        ' Lets the form repaint with the disabled buttons and the chosen sort option before the
        ' slower reads start.
        Application.DoEvents()
        'read letterhead
        strSQL = "SELECT CoNameLH, ContactLH, Address1LH, Address2LH, PhoneLH, WebsiteLH"
        ' Only the non-wiped row named 'Main' for the current online ID is used. If several rows
        ' match, only the first one is read.
        strSQL = strSQL & " FROM LetterHeaders WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL)"
        strSQL = strSQL & " AND HeaderName = 'Main';"

        m_strSQL = strSQL
        ' Captures the line number of this statement in this source file and stores it in
        ' m_strErrorLine before the read. .NET reports 0 here when debug symbols are not
        ' available.
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "C"
        ReadData()

        ' If no row comes back, slots 1 to 6 stay Nothing. They then pass through the apostrophe
        ' step unchanged and reach the print fields as Nothing.
        If m_recSelectC.Rows.Count > 0 Then
            strLetterHead(1) = Trim(m_recSelectC.Rows(0)("CoNameLH").ToString)
            strLetterHead(2) = Trim(m_recSelectC.Rows(0)("ContactLH").ToString)
            strLetterHead(3) = Trim(m_recSelectC.Rows(0)("Address1LH").ToString)
            strLetterHead(4) = Trim(m_recSelectC.Rows(0)("Address2LH").ToString)
            strLetterHead(5) = Trim(m_recSelectC.Rows(0)("PhoneLH").ToString)
            strLetterHead(6) = Trim(m_recSelectC.Rows(0)("WebsiteLH").ToString)
        End If

        strSQL = "SELECT CoNameLH, ContactLH, Address1LH, Address2LH, PhoneLH, WebsiteLH"
        strSQL = strSQL & " FROM CompanyInfo;"

        m_strSQL = strSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "C"
        ' The result is read through ReadDataW, but the code still takes it from m_recSelectC, the
        ' same table the previous read used, so that earlier letterhead must already be copied
        ' out.
        ReadDataW()

        If m_recSelectC.Rows.Count > 0 Then
            strLetterHead(7) = Trim(m_recSelectC.Rows(0)("CoNameLH").ToString)
            strLetterHead(8) = Trim(m_recSelectC.Rows(0)("ContactLH").ToString)
            strLetterHead(9) = Trim(m_recSelectC.Rows(0)("Address1LH").ToString)
            strLetterHead(10) = Trim(m_recSelectC.Rows(0)("Address2LH").ToString)
            strLetterHead(11) = Trim(m_recSelectC.Rows(0)("PhoneLH").ToString)
            strLetterHead(12) = Trim(m_recSelectC.Rows(0)("WebsiteLH").ToString)
        End If

        ' Doubles each apostrophe so the values can go straight into the quoted SQL literals built
        ' by SetHeaderPrint and SetHeaderOriginal. For example, O'Brien becomes O''Brien. Values
        ' without an apostrophe are left as they are.
        For Q = 1 To 12
            S = strLetterHead(Q)
            If InStr(S, "'") > 0 Then
                Z = ""
                For lngLeftHeader = 1 To Len(S)
                    strDisplayNumber = Mid(S, CInt(lngLeftHeader), 1)
                    If strDisplayNumber = "'" Then Z = Z & "'"
                    Z = Z & strDisplayNumber
                Next lngLeftHeader
                strLetterHead(Q) = Z
            End If
        Next Q
        ' The "Print" fields hold the LetterHeaders 'Main' values and the "Original" fields hold
        ' what CompanyInfo contained at load time, so the second set can later put CompanyInfo
        ' back.
        m_strCoNameLHPrint = strLetterHead(1)
        m_strContactLHPrint = strLetterHead(2)
        m_strAddress1LHPrint = strLetterHead(3)
        m_strAddress2LHPrint = strLetterHead(4)
        m_strPhoneLHPrint = strLetterHead(5)
        m_strWebsiteLHPrint = strLetterHead(6)
        m_strCoNameLHOriginal = strLetterHead(7)
        m_strContactLHOriginal = strLetterHead(8)
        m_strAddress1LHOriginal = strLetterHead(9)
        m_strAddress2LHOriginal = strLetterHead(10)
        m_strPhoneLHOriginal = strLetterHead(11)
        m_strWebsiteLHOriginal = strLetterHead(12)

        strSQL = "SELECT OutEmail, EmailPassword, OutMail, ReplyTo, SMPTPort,"
        strSQL = strSQL & " JCMonthlyStatement, JCStatementOfAccount,"
        strSQL = strSQL & " JCPayments, JCStatusReport, JDMonthly, GarnisheeMonthly"
        strSQL = strSQL & " FROM PreferencesOther WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strSQL = strSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "_Other"
        ReadData()

        If m_recSelect_Other.Rows.Count > 0 Then
            m_strJCMonthlyStatement = Trim(m_recSelect_Other.Rows(0)("JCMonthlyStatement").ToString)
            m_strJCStatementOfAccount = Trim(m_recSelect_Other.Rows(0)("JCStatementOfAccount").ToString)
            m_strJCPayments = Trim(m_recSelect_Other.Rows(0)("JCPayments").ToString)
            m_strSummaryStatement = Trim(m_recSelect_Other.Rows(0)("JCStatusReport").ToString)
            m_strJDMonthly = Trim(m_recSelect_Other.Rows(0)("JDMonthly").ToString)
            m_strGarnisheeMonthly = Trim(m_recSelect_Other.Rows(0)("GarnisheeMonthly").ToString)
            m_strOutMail = Trim(m_recSelect_Other.Rows(0)("OutMail").ToString)
            m_strOutEmail = Trim(m_recSelect_Other.Rows(0)("OutEmail").ToString)
            m_strReplyTo = Trim(m_recSelect_Other.Rows(0)("ReplyTo").ToString)
            m_strEmailPassword = Trim(m_recSelect_Other.Rows(0)("EmailPassword").ToString)
            S = Trim(m_recSelect_Other.Rows(0)("SMPTPort").ToString)
            ' Val reads only the leading numeric part, so an empty or non-numeric port becomes 0
            ' and does not throw.
            m_lngSMPTPort = CLng(Val(S))
            ' Email is only offered when the sender, reply-to and mail server values are all
            ' non-empty. In VB, any non-empty string compares greater than "".
            If m_strOutEmail > "" And m_strReplyTo > "" And m_strOutMail > "" Then
                cmdSummaryEmail.Enabled = True
            End If
        End If

        ' The single quotes are part of the string value itself. GetLetterHeader is called right
        ' after this field is set.
        m_strHeaderName = "'rpsresetmain'"
        GetLetterHeader()

        strSQL = "SELECT CoNameLH FROM CompanyInfo;"

        m_strSQL = strSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        ' This read uses the "W" selector and takes its result from m_recSelectW.
        m_strWhichRead = "W"
        ReadDataW()

        If m_recSelectW.Rows.Count > 0 Then
            m_strCompanyName = Trim(m_recSelectW.Rows(0)("CoNameLH").ToString)
        End If

        ' The list-filling calls run before CloseConnections, because they may still need the
        ' connections opened by the reads above.
        PopulateCreditorList()    'populate the list box with any creditors
        ResetPickers()
        PopulateCreditorNames()
        CloseConnections()

        Cursor.Current = Cursors.Default
        ' Sets every command button back to the default colours, which the mouse handlers below
        ' also restore when the pointer leaves a button.
        cmdSaveCreditorsPaid.BackColor = p_clrBackColorDefault
        cmdCalculate.BackColor = p_clrBackColorDefault
        cmdGoToAccount.BackColor = p_clrBackColorDefault
        cmdExit.BackColor = p_clrBackColorDefault
        cmdStatement.BackColor = p_clrBackColorDefault
        cmdPDFStatement.BackColor = p_clrBackColorDefault
        cmdSummary.BackColor = p_clrBackColorDefault
        cmdSummaryEmail.BackColor = p_clrBackColorDefault
        cmdCancel.BackColor = p_clrBackColorDefault
        cmdContinue.BackColor = p_clrBackColorDefault
        cmdDebtorStatements.BackColor = p_clrBackColorDefault
        cmdGarnisheeStatements.BackColor = p_clrBackColorDefault
        cmdRefresh.BackColor = p_clrBackColorDefault

        cmdSaveCreditorsPaid.ForeColor = p_clrFontColorDefault
        cmdCalculate.ForeColor = p_clrFontColorDefault
        cmdGoToAccount.ForeColor = p_clrFontColorDefault
        cmdExit.ForeColor = p_clrFontColorDefault
        cmdStatement.ForeColor = p_clrFontColorDefault
        cmdPDFStatement.ForeColor = p_clrFontColorDefault
        cmdSummary.ForeColor = p_clrFontColorDefault
        cmdSummaryEmail.ForeColor = p_clrFontColorDefault
        cmdCancel.ForeColor = p_clrFontColorDefault
        cmdContinue.ForeColor = p_clrFontColorDefault
        cmdDebtorStatements.ForeColor = p_clrFontColorDefault
        cmdGarnisheeStatements.ForeColor = p_clrFontColorDefault
        cmdRefresh.ForeColor = p_clrFontColorDefault

        ' This enables the same controls that were disabled at the start, plus the email button
        ' under its condition. cmdSaveCreditorsPaid, cmdCalculate, cmdGoToAccount, cmdCancel and
        ' cmdContinue are left as they were.
        cmdExit.Enabled = True
        cmdStatement.Enabled = True
        cmdPDFStatement.Enabled = True
        cmdSummary.Enabled = True
        cmdDebtorStatements.Enabled = True
        cmdGarnisheeStatements.Enabled = True
        txtStatementStart.Enabled = True
        txtStatementEnd.Enabled = True
        cmdRefresh.Enabled = True
        If m_strOutEmail > "" And m_strReplyTo > "" And m_strOutMail > "" Then
            cmdSummaryEmail.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Expects each list item to be laid out as fixed-width columns followed by
    ''' "…#creditorID##account" and then a single creditor-number character. The text must contain
    ''' "##", otherwise the Left call gets a negative length.
    ''' </summary>
    Private Sub LstCreditorList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lstCreditorList.DoubleClick

        Dim strSelectId As String
        Dim strCreditorName As String
        Dim strDebtorName As String
        Dim strWork1 As String

        If lstCreditorList.SelectedIndex > -1 Then
            Cursor.Current = Cursors.WaitCursor
            strSelectId = lstCreditorList.Text
            ' Drops the last character, which is the creditor number read on the next line, so the
            ' account number can be cut from what remains.
            strSelectId = Microsoft.VisualBasic.Left(strSelectId, Len(strSelectId) - 1)
            m_strCreditorNumber = Microsoft.VisualBasic.Right(lstCreditorList.Text, 1)
            ' Takes everything after the "##". For example, "…#45##AC9" plus "3" gives an account
            ' number of "AC9" and a creditor number of "3".
            p_strAccountNumber = Microsoft.VisualBasic.Right(strSelectId, Len(strSelectId) - InStr(strSelectId, "##") - 1)
            strWork1 = Microsoft.VisualBasic.Left(lstCreditorList.Text, InStr(lstCreditorList.Text, "##") - 1)
            ' Strips text up to and including each "#" until none remain. This leaves only the
            ' part after the last "#" before "##", which is the creditor ID. The loop always runs
            ' at least once, but when there is no "#" the Right call returns the whole string
            ' unchanged.
            Do
                strWork1 = Microsoft.VisualBasic.Right(strWork1, Len(strWork1) - InStr(strWork1, "#"))
            Loop Until InStr(strWork1, "#") = 0
            Cursor.Current = Cursors.Default
            ' The fixed columns are: the creditor block in characters 1 to 56, the debtor in 57 to
            ' 98, and the amount owed in 100 to 114.
            strCreditorName = Microsoft.VisualBasic.Left(lstCreditorList.Text, 56)
            strDebtorName = Trim(Mid(lstCreditorList.Text, 57, 42))
            m_strAmountOwed = Trim(Mid(lstCreditorList.Text, 100, 15))
            ' In date order the 46-character creditor name sits at the right end of the
            ' 56-character block, and in name order it sits at the left end. The remaining ten
            ' characters belong to the other column.
            If rdoAlphbyDate.Checked = True Then
                strCreditorName = Trim(Microsoft.VisualBasic.Right(strCreditorName, 46))
            Else
                strCreditorName = Trim(Microsoft.VisualBasic.Left(strCreditorName, 46))
            End If
            Label20.Text = "Account Number:  " & p_strAccountNumber
            Label21.Text = "Creditor:  " & strCreditorName
            Label22.Text = "Debtor:  " & strDebtorName
            Label23.Text = "Amount Owed Creditor:  " & m_strAmountOwed
            txtCreditorID.Text = Trim(strWork1)
            ' Pre-fills today's date using the current culture's short date format.
            txtOJCDate.Text = CStr(Today)
            txtOJCPayment.Text = ""
            txtPaymentMemo.Text = ""
            ' Locks the other buttons and the list so that only the payment panel can be used
            ' until it is saved or cancelled.
            DisableButtons()
            lstCreditorList.Enabled = False
            Panel5.BringToFront()
            cmdSaveCreditorsPaid.Enabled = True
            Panel5.Visible = True
            txtOJCPayment.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Sender is an Object, so BackColor is set through late binding. This works for any of the
    ''' listed buttons without a cast.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) _
    Handles cmdExit.MouseLeave, cmdSummary.MouseLeave, cmdStatement.MouseLeave, cmdSummaryEmail.MouseLeave, cmdCancel.MouseLeave, cmdContinue.MouseLeave,
             cmdGarnisheeStatements.MouseLeave, cmdDebtorStatements.MouseLeave, cmdPDFStatement.MouseLeave, cmdRefresh.MouseLeave, cmdGoToAccount.MouseLeave, cmdSaveCreditorsPaid.MouseLeave, cmdCalculate.MouseLeave
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Sender.BackColor = p_clrBackColorDefault

    End Sub

    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles cmdExit.MouseMove, cmdSummary.MouseMove, cmdStatement.MouseMove, cmdSummaryEmail.MouseMove, cmdCancel.MouseMove, cmdContinue.MouseMove,
             cmdGarnisheeStatements.MouseMove, cmdDebtorStatements.MouseMove, cmdPDFStatement.MouseMove, cmdRefresh.MouseMove, cmdGoToAccount.MouseMove, cmdSaveCreditorsPaid.MouseMove, cmdCalculate.MouseMove
        Cursor.Current = Cursors.Hand
        ' Each mouse movement over a button resets the hover colour and hand cursor, and
        ' MouseLeave undoes both.
        Sender.backcolor = p_clrBackColorMove

    End Sub

    ''' <summary>
    ''' Writes the LetterHeaders 'Main' values over every row of CompanyInfo, because the statement
    ''' has no WHERE clause. It relies on the apostrophes having already been doubled in DoOnShow.
    ''' </summary>
    Private Sub SetHeaderPrint()

        Dim strSQL As String

        strSQL = "UPDATE CompanyInfo SET"
        strSQL = strSQL & " CoNameLH = '" & m_strCoNameLHPrint & "'"
        strSQL = strSQL & ", ContactLH = '" & m_strContactLHPrint & "'"
        strSQL = strSQL & ", Address1LH = '" & m_strAddress1LHPrint & "'"
        strSQL = strSQL & ", Address2LH = '" & m_strAddress2LHPrint & "'"
        strSQL = strSQL & ", PhoneLH = '" & m_strPhoneLHPrint & "'"
        strSQL = strSQL & ", WebsiteLH = '" & m_strWebsiteLHPrint & "';"

        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        WriteDataW()

    End Sub

    ''' <summary>
    ''' Puts back the CompanyInfo values captured when the form was shown. It mirrors SetHeaderPrint
    ''' field for field.
    ''' </summary>
    Private Sub SetHeaderOriginal()

        Dim strSQL As String

        strSQL = "UPDATE CompanyInfo SET"
        strSQL = strSQL & " CoNameLH = '" & m_strCoNameLHOriginal & "'"
        strSQL = strSQL & ", ContactLH = '" & m_strContactLHOriginal & "'"
        strSQL = strSQL & ", Address1LH = '" & m_strAddress1LHOriginal & "'"
        strSQL = strSQL & ", Address2LH = '" & m_strAddress2LHOriginal & "'"
        strSQL = strSQL & ", PhoneLH = '" & m_strPhoneLHOriginal & "'"
        strSQL = strSQL & ", WebsiteLH = '" & m_strWebsiteLHOriginal & "';"

        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        WriteDataW()

    End Sub

    ''' <summary>
    ''' Both flags are assigned on every click before PrintJob runs, so the job does not inherit
    ''' values left over from an earlier print.
    ''' </summary>
    Private Sub CmdStatement_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdStatement.Click
        m_shoPDFPrint = 0
        m_shoNeedC2 = 1
        PrintJob()
    End Sub

End Class
