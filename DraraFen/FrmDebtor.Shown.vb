' Loads one debtor, picked by p_strFindIDNumber within the current OnlineID, into the debtor form
' when it is first shown. Each query is built into m_strSQL with single quotes doubled, and
' m_strWhichRead picks whether m_recSelect1, 2 or 3 receives the rows. The order is: screen
' captions; the debtor's accounts, sorted into four lists with a balance total each; then the
' DebtorsOther and Debtors rows, past searches and the status list. While loading, m_shoOnShow is
' 1 and the command buttons are off; m_shoDebtorChanged is cleared at the end. A WhoOpened value
' held by another user sets m_shoIsLocked.
Partial Public Class FrmDebtor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form is first displayed and depends on p_strFindIDNumber, p_shoDataBase and
    ''' the p_ arrays indexed by it being set beforehand. Every query is limited to
    ''' p_strOnlineID(p_shoDataBase). Most text boxes are only written when their column is
    ''' non-blank, so a blank column leaves whatever text the control already had.
    ''' </summary>
    Private Sub FrmDebtor_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim dt1 As Date
        Dim dt2 As Date
        Dim shoDaysBefore As Short
        Dim shoDaysAfter As Short

        Dim strLine As String
        Dim intCount As Integer
        Dim dblTotal As Decimal
        Dim intCounter As Long
        Dim intTemp As Short
        Dim dblDebt As Decimal
        Dim strTemp2 As String
        Dim strAccountNumber As String
        Dim strKeyFlag As String
        Dim strKeyFlag2 As String
        Dim strWhoAssigned As String
        Dim strCreditorsIDName As String
        Dim strDebtAmount As String
        Dim strTemp3 As String
        Dim strLastResult As String = ""
        Dim strEAddress As String
        Dim strEFirm As String
        Dim strEOther As String
        Dim strEPhone As String
        Dim strBankInfo As String
        Dim strAssetInfo As String
        Dim strNextDate As String
        Dim strOpened As String
        Dim lngHowLongAgo As Long
        Dim decTotal As Decimal

        ' The title gets " - " and the online name for the selected database appended, so each
        ' time this handler runs on the same form instance it adds another copy.
        ResizePullDowns()
        Me.Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)
        Me.WindowState = FormWindowState.Maximized

        ' Lets pending window messages, such as the repaint after maximizing, run before the long
        ' chain of reads below blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()

        strAccountNumber = ""

        ' Copies entries 1 to 5 of the global array into the form's own copy; index 0 is not
        ' touched.
        For intCounter = 1 To 5
            m_shoUseLO(intCounter) = p_shoUseLO(intCounter)
        Next intCounter

        ' Held at 1 while controls are filled so that change handlers can tell loading apart from
        ' user edits; it is lowered again near the end.
        m_shoOnShow = 1

        ' The command buttons stay disabled until everything below has loaded, including while the
        ' lock warning's message box is open, so no save or delete can start on a half-filled
        ' form.
        cmdSave.Enabled = False
        cmdSubmit1.Enabled = False
        cmdCancel.Enabled = False
        cmdScore.Enabled = False
        cmdSend.Enabled = False
        cmdDeleteDebtor.Enabled = False
        cmdSpellCheck.Enabled = False

        ' All 18 date pickers get a window from a week before today to 60 days after it; for
        ' example, when today is a Monday, the earliest choice is the previous Monday and the
        ' latest is the 60th day ahead.
        Dim dtToday As Date = Today
        shoDaysBefore = -7
        shoDaysAfter = 60
        dt1 = dtToday.AddDays(shoDaysBefore)
        dt2 = dtToday.AddDays(shoDaysAfter)

        Pick1.MinDate = dt1
        Pick2.MinDate = dt1
        Pick3.MinDate = dt1
        Pick4.MinDate = dt1
        Pick5.MinDate = dt1
        Pick6.MinDate = dt1
        Pick7.MinDate = dt1
        Pick8.MinDate = dt1
        Pick9.MinDate = dt1
        Pick10.MinDate = dt1
        Pick11.MinDate = dt1
        Pick12.MinDate = dt1
        Pick13.MinDate = dt1
        Pick14.MinDate = dt1
        Pick15.MinDate = dt1

        PickerAddress.MinDate = dt1
        PickerPhone1.MinDate = dt1
        PickerPhone2.MinDate = dt1

        ' The maximums are set after every minimum, and dt2 is always later than dt1, so no picker
        ' is ever given a MaxDate below its MinDate, which DateTimePicker would reject with an
        ' exception.
        Pick1.MaxDate = dt2
        Pick2.MaxDate = dt2
        Pick3.MaxDate = dt2
        Pick4.MaxDate = dt2
        Pick5.MaxDate = dt2
        Pick6.MaxDate = dt2
        Pick7.MaxDate = dt2
        Pick8.MaxDate = dt2
        Pick9.MaxDate = dt2
        Pick10.MaxDate = dt2
        Pick11.MaxDate = dt2
        Pick12.MaxDate = dt2
        Pick13.MaxDate = dt2
        Pick14.MaxDate = dt2
        Pick15.MaxDate = dt2

        PickerAddress.MaxDate = dt2
        PickerPhone1.MaxDate = dt2
        PickerPhone2.MaxDate = dt2

        'Read definedlabels to get user-defined onscreen debtor labels
        strTemp2 = "SELECT DefinedLabels.* FROM DefinedLabels"
        ' OnlineID scopes the row to the current database; doubling any single quote keeps the ID
        ' inside the SQL string literal.
        strTemp2 = strTemp2 & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strTemp2
        ' Records this statement's source line number in m_strErrorLine before each read; the
        ' number comes from the debug symbols and is 0 when none are present.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' "1" makes the read fill m_recSelect1, which is the table the code below takes its rows
        ' from.
        m_strWhichRead = "1"
        ReadData()
        ' Only the first row is used. A blank column keeps the label's design-time caption;
        ' otherwise the caption becomes the stored text plus a colon, for example "Employer ID"
        ' becomes "Employer ID:".
        If m_recSelect1.Rows.Count > 0 Then
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD1").ToString)
            If strTemp3 > "" Then
                lblUserDefinedD11.Text = strTemp3 & ":"
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD2").ToString)
            If strTemp3 > "" Then
                lblUserDefinedD12.Text = strTemp3 & ":"
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD3").ToString)
            If strTemp3 > "" Then
                lblUserDefinedD13.Text = strTemp3 & ":"
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD4").ToString)
            If strTemp3 > "" Then
                lblUserDefinedD14.Text = strTemp3 & ":"
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD5").ToString)
            If strTemp3 > "" Then
                lblUserDefinedD15.Text = strTemp3 & ":"
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD6").ToString)
            If strTemp3 > "" Then
                lblUserDefinedD16.Text = strTemp3 & ":"
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD7").ToString)
            If strTemp3 > "" Then
                lblUserDefinedD17.Text = strTemp3 & ":"
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD8").ToString)
            If strTemp3 > "" Then
                lblUserDefinedD18.Text = strTemp3 & ":"
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD9").ToString)
            If strTemp3 > "" Then
                lblUserDefinedD19.Text = strTemp3 & ":"
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD10").ToString)
            If strTemp3 > "" Then
                lblUserDefinedD110.Text = strTemp3 & ":"
            End If
        End If

        m_shoWhereToGo = 0
        If InStr(p_strFromScreen, "todolist") > 0 Then
            p_strLastCameFrom = p_strFromScreen
        End If
        If p_strFromScreen = "maintenance" Then
            p_strLastCameFrom = p_strFromScreen
        End If

        ' Arriving from "find" is treated as arriving from the main screen, and p_shoCameFromMain
        ' is set to 1 for it.
        If p_strFromScreen = "find" Then
            p_strFromScreen = "main"
            p_shoCameFromMain = 1
        End If

        ' Loads the captions of the search check boxes 02 to 15. Unlike the labels above, a blank
        ' column clears the caption to empty text instead of keeping the design-time one; with no
        ' row at all, every caption keeps its design-time text.
        strTemp2 = "SELECT PreferencesSearches.* FROM PreferencesSearches WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strTemp2
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search02").ToString)
            If strTemp3 > "" Then
                chkSearch02_Needed.Text = strTemp3
            Else
                chkSearch02_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search03").ToString)
            If strTemp3 > "" Then
                chkSearch03_Needed.Text = strTemp3
            Else
                chkSearch03_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search04").ToString)
            If strTemp3 > "" Then
                chkSearch04_Needed.Text = strTemp3
            Else
                chkSearch04_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search05").ToString)
            If strTemp3 > "" Then
                chkSearch05_Needed.Text = strTemp3
            Else
                chkSearch05_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search06").ToString)
            If strTemp3 > "" Then
                chkSearch06_Needed.Text = strTemp3
            Else
                chkSearch06_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search07").ToString)
            If strTemp3 > "" Then
                chkSearch07_Needed.Text = strTemp3
            Else
                chkSearch07_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search08").ToString)
            If strTemp3 > "" Then
                chkSearch08_Needed.Text = strTemp3
            Else
                chkSearch08_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search09").ToString)
            If strTemp3 > "" Then
                chkSearch09_Needed.Text = strTemp3
            Else
                chkSearch09_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search10").ToString)
            If strTemp3 > "" Then
                chkSearch10_Needed.Text = strTemp3
            Else
                chkSearch10_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search11").ToString)
            If strTemp3 > "" Then
                chkSearch11_Needed.Text = strTemp3
            Else
                chkSearch11_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search12").ToString)
            If strTemp3 > "" Then
                chkSearch12_Needed.Text = strTemp3
            Else
                chkSearch12_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search13").ToString)
            If strTemp3 > "" Then
                chkSearch13_Needed.Text = strTemp3
            Else
                chkSearch13_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search14").ToString)
            If strTemp3 > "" Then
                chkSearch14_Needed.Text = strTemp3
            Else
                chkSearch14_Needed.Text = ""
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search15").ToString)
            If strTemp3 > "" Then
                chkSearch15_Needed.Text = strTemp3
            Else
                chkSearch15_Needed.Text = ""
            End If
        End If

        ' Values 1 to 15 select one date box to highlight in yellow: 1 is the skiptrace date and 2
        ' to 15 are Search02 to Search15. Any other value highlights nothing.
        If p_shoWIPSelected = 1 Then
            txtSkiptrace_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 2 Then
            txtSearch02_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 3 Then
            txtSearch03_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 4 Then
            txtSearch04_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 5 Then
            txtSearch05_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 6 Then
            txtSearch06_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 7 Then
            txtSearch07_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 8 Then
            txtSearch08_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 9 Then
            txtSearch09_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 10 Then
            txtSearch10_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 11 Then
            txtSearch11_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 12 Then
            txtSearch12_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 13 Then
            txtSearch13_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 14 Then
            txtSearch14_Date.BackColor = Color.Yellow
        End If
        If p_shoWIPSelected = 15 Then
            txtSearch15_Date.BackColor = Color.Yellow
        End If

        ' Cleared right after use, so the highlight applies only to this one opening of the form.
        p_shoWIPSelected = 0

        'first, Find how many judgments this idnumber has
        'make a list of accountnumbers that are judgments
        'Then see what type of debt

        strTemp2 = "SELECT AccountNumber FROM debtorindex WHERE idnumber = '"
        ' Lists the account numbers that belong to this ID number and are not flagged for
        ' deletion; a NULL NeedDelete counts as not flagged.
        strTemp2 = strTemp2 & Replace(p_strFindIDNumber, "'", "''") & "'"
        strTemp2 = strTemp2 & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        strTemp2 += " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"

        m_strSQL = strTemp2
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' The account list goes into m_recSelect3 because the reads inside the loop below fill
        ' m_recSelect1 and m_recSelect2, and the loop still walks this table row by row.
        m_strWhichRead = "3"
        ReadData()
        If m_recSelect3.Rows.Count > 0 Then
            For intCount = 0 To m_recSelect3.Rows.Count - 1
                strAccountNumber = Trim$(m_recSelect3.Rows(intCount)("AccountNumber").ToString)

                'read judgment to see if it is a judgment
                strTemp2 = "SELECT creditorid, AccountSubStatus, WhoAssigned, Judgment, Collection,"
                strTemp2 += " PendingBK FROM Judgment WHERE"
                ' Fetches the one Judgment row for this account; if there is none, the account
                ' appears in no list at all and adds nothing to the totals.
                strTemp2 = strTemp2 & " AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                strTemp2 = strTemp2 & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strTemp2
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "1"
                ReadData()
                If m_recSelect1.Rows.Count > 0 Then
                    strCreditorsIDName = ""
                    strKeyFlag = ""
                    intTemp = 1
                    If intTemp = 1 Then
                        ' The creditorid from the Judgment row is turned into the creditor's
                        ' display name through the Creditors table; a creditor that is missing or
                        ' flagged for deletion leaves the name blank.
                        strCreditorsIDName = Trim$(m_recSelect1.Rows(0)("creditorid").ToString)
                        If strCreditorsIDName > "" Then
                            strTemp2 = "SELECT c_creditorsidname FROM Creditors"
                            strTemp2 = strTemp2 & " WHERE idnumber = '" & Replace(strCreditorsIDName, "'", "''") & "'"
                            strTemp2 = strTemp2 & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                            strTemp2 = strTemp2 & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                            m_strSQL = strTemp2
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strWhichRead = "2"
                            ReadData()
                            ' Blanked before the lookup result is examined, so a creditor with no
                            ' matching row yields an empty name instead of the ID number.
                            strCreditorsIDName = ""
                            If m_recSelect2.Rows.Count > 0 Then
                                strCreditorsIDName = Trim$(m_recSelect2.Rows(0)("c_creditorsidname").ToString)
                            End If
                            m_recSelect2.Dispose()
                        End If
                        ' The name is padded with 25 spaces and cut to 20 characters, giving a
                        ' fixed-width first column: "ABC" becomes "ABC" plus 17 spaces, and longer
                        ' names are truncated to 20 characters.
                        strBankInfo = ""
                        If strCreditorsIDName > "" Then
                            strBankInfo = strCreditorsIDName & Space$(25)
                            strBankInfo = Strings.Left(strBankInfo, 20)
                        End If
                        strAssetInfo = Trim$(m_recSelect1.Rows(0)("AccountSubStatus").ToString)
                        ' The PendingBK, Judgment and Collection columns are compared as their
                        ' ToString text uppercased, so a Boolean True, whose text is "True",
                        ' matches "TRUE".
                        strNextDate = Trim$(m_recSelect1.Rows(0)("PendingBK").ToString)
                        strKeyFlag = Trim$(m_recSelect1.Rows(0)("Judgment").ToString)
                        ' An account goes into lstJudgment when Judgment is true, unless PendingBK
                        ' is true or the substatus is "Pending Judgment-C" in any letter case.
                        ' Collection follows the same rule, so an account with both flags appears
                        ' in both lists.
                        If UCase$(strKeyFlag) = "TRUE" Then
                            If UCase$(strNextDate) <> "TRUE" And UCase$(strAssetInfo) <> UCase$("Pending Judgment-C") Then
                                lstJudgment.Items.Add(strAccountNumber)
                            End If
                        End If
                        strKeyFlag = Trim$(m_recSelect1.Rows(0)("Collection").ToString)
                        If UCase$(strKeyFlag) = "TRUE" Then
                            If UCase$(strNextDate) <> "TRUE" And UCase$(strAssetInfo) <> UCase$("Pending Judgment-C") Then
                                lstCollection.Items.Add(strAccountNumber)
                            End If
                        End If
                        ' Pending accounts are listed independently of the Judgment and Collection
                        ' flags, so an account with PendingBK true and the "Pending Judgment-C"
                        ' substatus lands in both pending lists.
                        If UCase$(strNextDate) = "TRUE" Then
                            lstPendingBK.Items.Add(strAccountNumber)
                        End If
                        If UCase$(strAssetInfo) = UCase$("Pending Judgment-C") Then
                            lstPendingJudgments.Items.Add(strAccountNumber)
                        End If
                        ' Builds the main-list line: name column, " :" and substatus padded and
                        ' cut to 35 characters, a space, WhoAssigned, a space, then "#" and the
                        ' account number. With name "ABC" and substatus "Open", the first 35
                        ' characters are "ABC", 17 spaces, " :Open" and 9 spaces.
                        strWhoAssigned = Trim$(m_recSelect1.Rows(0)("WhoAssigned").ToString)
                        strAssetInfo = " :" & strAssetInfo
                        strBankInfo = strBankInfo & strAssetInfo & Space$(40)
                        strBankInfo = Strings.Left(strBankInfo, 35) & Space$(1) & strWhoAssigned & Space$(1)
                        ' The account number always comes last, after a "#", so it can be read
                        ' back from the end of the line whatever the widths before it.
                        strBankInfo = strBankInfo & "#" & strAccountNumber
                        lstDebtorMainList.Items.Add(strBankInfo)
                    End If
                End If
            Next intCount
        End If

        Dim intCounter1 As Long
        Dim lngLists As Long

        ' One pass per list in the fixed order collections, PendingBK, pending judgments,
        ' judgments. Each pass sums the current balances of the accounts in that list into
        ' dblTotal, shows it in its label and adds it to decTotal. An account listed twice is
        ' counted in both sums.
        For intCounter = 1 To 4
            lngLists = 0
            dblTotal = 0
            Select Case intCounter
                Case 1 'for collections
                    lngLists = lstCollection.Items.Count
                Case 2 'for pendingbk
                    lngLists = lstPendingBK.Items.Count
                Case 3 'for pendingjudgment
                    lngLists = lstPendingJudgments.Items.Count
                Case 4 'for judgments
                    lngLists = lstJudgment.Items.Count
            End Select
            If lngLists > 0 Then
                For intCounter1 = 0 To lngLists - 1
                    Select Case intCounter
                        Case 1 'for collections
                            ' The list items are Objects and are converted to text on assignment;
                            ' they hold the bare account numbers added in the loop above.
                            strAccountNumber = lstCollection.Items.Item(intCounter1)
                        Case 2 'for pendingbk
                            strAccountNumber = lstPendingBK.Items.Item(intCounter1)
                        Case 3 'for pendingjudgment
                            strAccountNumber = lstPendingJudgments.Items.Item(intCounter1)
                        Case 4 'for judgments
                            strAccountNumber = lstJudgment.Items.Item(intCounter1)
                    End Select
                    strTemp2 = "SELECT CurrentBalance FROM Payment1 WHERE AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                    strTemp2 = strTemp2 & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                    m_strSQL = strTemp2
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strWhichRead = "1"
                    ReadData()
                    ' Only the first Payment1 row is used. An account without a row, or with a
                    ' blank balance, adds 0. CDec parses with the current culture and throws on
                    ' text it cannot read as a number.
                    If m_recSelect1.Rows.Count > 0 Then
                        strTemp3 = Trim$(m_recSelect1.Rows(0)("CurrentBalance").ToString)
                        dblDebt = 0
                        If strTemp3 > "" Then
                            dblDebt = CDec(strTemp3)
                        End If
                        dblTotal = dblTotal + dblDebt
                    End If
                Next intCounter1
            End If
            ' For example, collection balances of 100.50 and 200 show as 300.50 in the currency
            ' format of the current culture, and 300.50 is also added to the grand total.
            Select Case intCounter
                Case 1 'for collections
                    lblCollections.Text = FormatCurrency(dblTotal)
                    decTotal = decTotal + dblTotal
                Case 2 'for pendingbk
                    lblPendingBK.Text = FormatCurrency(dblTotal)
                    decTotal = decTotal + dblTotal
                Case 3 'for pendingjudgment
                    lblPendingJudgments.Text = FormatCurrency(dblTotal)
                    decTotal = decTotal + dblTotal
                Case 4 'for judgments
                    lblJudgments.Text = FormatCurrency(dblTotal)
                    decTotal = decTotal + dblTotal
            End Select
        Next intCounter

        ' The grand total is the sum of the four list totals; an account that is in two lists adds
        ' its balance twice.
        lblTotalOwedCreditors.Text = FormatCurrency(decTotal)

        'Now, Open DebtorsOther
        strTemp2 = "SELECT DebtorsOther.* FROM DebtorsOther"
        ' Reads the debtor's extra record, whose columns fill the text boxes for the two banks,
        ' assets and the four other entries, as well as the E fields, which are the ENAME,
        ' EADDRESS, EPHONE, EDATE and EContact_Name columns.
        strTemp2 = strTemp2 & " WHERE IdNumber = '" & Replace(p_strFindIDNumber, "'", "''") & "'"
        strTemp2 += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strTemp2 = strTemp2 & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strTemp2
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            strTemp3 = Trim$(m_recSelect1.Rows(0)("ENAME").ToString)
            If strTemp3 > "" Then
                txtENAME.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("EADDRESS").ToString)
            If strTemp3 > "" Then
                txtEADDRESS.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("EPHONE").ToString)
            If strTemp3 > "" Then
                txtEPHONE.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("EDATE").ToString)
            If strTemp3 > "" Then
                ' Date columns are parsed with CDate and written back as text in the current
                ' culture's date format; text that CDate cannot read as a date throws.
                txtEDATE.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("EContact_Name").ToString)
            If strTemp3 > "" Then
                txtEContact_Name.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("BANKNAME").ToString)
            If strTemp3 > "" Then
                txtBANKNAME1.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("BADDRESS").ToString)
            If strTemp3 > "" Then
                txtBADDRESS1.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("BankPhone").ToString)
            If strTemp3 > "" Then
                txtBankPhone1.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("ROUTINGNUMBER").ToString)
            If strTemp3 > "" Then
                txtROUTINGNUMBER1.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("ACCOUNT").ToString)
            If strTemp3 > "" Then
                txtACCOUNT1.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("BANKDATE").ToString)
            If strTemp3 > "" Then
                txtBANKDATE1.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("BANKNAME2").ToString)
            If strTemp3 > "" Then
                txtBANKNAME2.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("BADDRESS2").ToString)
            If strTemp3 > "" Then
                txtBADDRESS2.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("BankPhone2").ToString)
            If strTemp3 > "" Then
                txtBankPhone2.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("ROUTINGNUMBER2").ToString)
            If strTemp3 > "" Then
                txtROUTINGNUMBER2.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("ACCOUNT2").ToString)
            If strTemp3 > "" Then
                txtACCOUNT2.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("BANKDATE2").ToString)
            If strTemp3 > "" Then
                txtBANKDATE2.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("ASSETS").ToString)
            If strTemp3 > "" Then
                txtAssets.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("ASSETSDATE").ToString)
            If strTemp3 > "" Then
                txtASSETSDATE.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Asset2").ToString)
            If strTemp3 > "" Then
                txtAsset2.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("ASSET2DATE").ToString)
            If strTemp3 > "" Then
                txtAssetDate2.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("OTHER1").ToString)
            If strTemp3 > "" Then
                txtOther1.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Other1Date").ToString)
            If strTemp3 > "" Then
                txtOtherDate1.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("OTHER2").ToString)
            If strTemp3 > "" Then
                txtOther2.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Other2Date").ToString)
            If strTemp3 > "" Then
                txtOtherDate2.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("OTHER3").ToString)
            If strTemp3 > "" Then
                txtOther3.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Other3Date").ToString)
            If strTemp3 > "" Then
                txtOtherDate3.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("OTHER4").ToString)
            If strTemp3 > "" Then
                txtOther4.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Other4Date").ToString)
            If strTemp3 > "" Then
                txtOtherDate4.Text = CDate(strTemp3)
            End If
        End If

        'Now open DEBTORS
        strTemp2 = "SELECT Debtors.* FROM Debtors WHERE IdNumber = '" & Replace(p_strFindIDNumber, "'", "''") & "'"
        ' The main debtor row; everything from here to the age calculation, including the lock
        ' check, runs only when this row exists.
        strTemp2 += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strTemp2 = strTemp2 & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strTemp2
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            strTemp3 = Trim$(m_recSelect1.Rows(0)("IdNumber").ToString)
            If strTemp3 > "" Then
                txtIdNumber.Text = strTemp3
            End If
            ' Each flag box is unchecked first and checked only when the column's text is "TRUE"
            ' in any case, so a NULL or false value always shows as unchecked.
            chkActiveDebtor.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Active_Debtor").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkActiveDebtor.Checked = True
            End If
            chkMarked.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Marked").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkMarked.Checked = True
            End If
            chkUpLow.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UpLow").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkUpLow.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_LAST_NAME").ToString)
            If strTemp3 > "" Then
                txtD_LAST_NAME.Text = strTemp3
            End If
            ' Stores the loaded last name, even when it is blank, in m_strDebtorLastNameChanged;
            ' the first name is stored the same way just below.
            m_strDebtorLastNameChanged = strTemp3
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_FIRST_NAME").ToString)
            If strTemp3 > "" Then
                txtD_FIRST_NAME.Text = strTemp3
            End If
            m_strDebtorFirstNameChanged = strTemp3
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_MAILNAME").ToString)
            If strTemp3 > "" Then
                txtD_MAILNAME.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_ADDRESS").ToString)
            If strTemp3 > "" Then
                txtD_ADDRESS.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_CITY").ToString)
            If strTemp3 > "" Then
                txtD_CITY.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_State").ToString)
            If strTemp3 > "" Then
                txtD_State.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_Zip").ToString)
            If strTemp3 > "" Then
                txtD_Zip.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Address_Date").ToString)
            If strTemp3 > "" Then
                txtAddress_Date.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Address_Verified_Date").ToString)
            If strTemp3 > "" Then
                txtAddress_Verified_Date.Text = CDate(strTemp3)
            End If
            chkVerifiedAddress.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("VerifiedAddress").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkVerifiedAddress.Checked = True
            End If
            ' The address boxes borrow their background color from other controls on the form:
            ' txtAddress_Date's color when the address is verified, txtBackColor's otherwise, so
            ' changing those controls changes this coloring.
            If chkVerifiedAddress.Checked = True Then
                txtD_ADDRESS.BackColor = txtAddress_Date.BackColor
                txtD_CITY.BackColor = txtAddress_Date.BackColor
                txtD_State.BackColor = txtAddress_Date.BackColor
                txtD_Zip.BackColor = txtAddress_Date.BackColor
            Else
                txtD_ADDRESS.BackColor = txtBackColor.BackColor
                txtD_CITY.BackColor = txtBackColor.BackColor
                txtD_State.BackColor = txtBackColor.BackColor
                txtD_Zip.BackColor = txtBackColor.BackColor
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Landlord").ToString)
            If strTemp3 > "" Then
                txtLandlor.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Landlord_Date").ToString)
            ' This exact text, as produced by ToString for that stored date, is treated as no date
            ' and leaves the box empty. Only the landlord, skiptrace and Search02 to Search15
            ' dates get this check; the other dates are shown as stored.
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtLandlor_Date.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("CountyResidence").ToString)
            If strTemp3 > "" Then
                txtCountyResidence.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_PHONE1").ToString)
            If strTemp3 > "" Then
                txtD_PHONE1.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Phone1Date").ToString)
            If strTemp3 > "" Then
                txtPhone1Date.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_PHONE2").ToString)
            If strTemp3 > "" Then
                txtD_PHONE2.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Phone2Date").ToString)
            If strTemp3 > "" Then
                txtPhone2Date.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_SSN").ToString)
            If strTemp3 > "" Then
                txtD_SSN.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_DOB").ToString)
            If strTemp3 > "" Then
                txtD_DOB.Text = CDate(strTemp3)
            End If
            chkNoDoPOESearches.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("NoDoPOESearches").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkNoDoPOESearches.Checked = True
            End If
            chkNoDoBankSearches.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("NoDoBankSearches").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkNoDoBankSearches.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_EMAIL").ToString)
            If strTemp3 > "" Then
                txtD_EMAIL.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_GENDER").ToString)
            If strTemp3 > "" Then
                txtD_GENDER.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_DL").ToString)
            If strTemp3 > "" Then
                txtD_DL.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_DL_STATE").ToString)
            If strTemp3 > "" Then
                txtD_DL_STATE.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Score1").ToString)
            If strTemp3 > "" Then
                txtScore1.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Score2").ToString)
            If strTemp3 > "" Then
                txtScore2.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("AKA").ToString)
            If strTemp3 > "" Then
                txtAKA.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD1").ToString)
            If strTemp3 > "" Then
                txtUserDefinedD11.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD2").ToString)
            If strTemp3 > "" Then
                txtUserDefinedD12.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD3").ToString)
            If strTemp3 > "" Then
                txtUserDefinedD13.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD4").ToString)
            If strTemp3 > "" Then
                txtUserDefinedD14.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD5").ToString)
            If strTemp3 > "" Then
                txtUserDefinedD15.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD6").ToString)
            If strTemp3 > "" Then
                txtUserDefinedD16.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD7").ToString)
            If strTemp3 > "" Then
                txtUserDefinedD17.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD8").ToString)
            If strTemp3 > "" Then
                txtUserDefinedD18.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD9").ToString)
            If strTemp3 > "" Then
                txtUserDefinedD19.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("UserDefinedD10").ToString)
            If strTemp3 > "" Then
                txtUserDefinedD110.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_SPOUSE_NAME").ToString)
            If strTemp3 > "" Then
                txtD_SPOUSE_NAME.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_SPOUSE_SSN").ToString)
            If strTemp3 > "" Then
                txtD_SPOUSE_SSN.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_SPOUSE_DOB").ToString)
            If strTemp3 > "" Then
                txtD_SPOUSE_DOB.Text = CDate(strTemp3)
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_SPOUSE_DL").ToString)
            If strTemp3 > "" Then
                txtD_SPOUSE_DL.Text = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("D_SPOUSE_DL_STATE").ToString)
            If strTemp3 > "" Then
                txtD_SPOUSE_DL_STATE.Text = strTemp3
            End If
            ' The last result is held until the status list below has been built, because the
            ' combo box is filled only then.
            strTemp3 = Trim$(m_recSelect1.Rows(0)("LastResult").ToString)
            If strTemp3 > "" Then
                strLastResult = strTemp3
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Remarks").ToString)
            If strTemp3 > "" Then
                txtDebtorRemarks.Text = strTemp3
            End If
            chkDead_End.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Dead_End").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkDead_End.Checked = True
            End If
            chkSSI.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("SSI").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSSI.Checked = True
            End If
            ' Unlike the other flags, this box is not unchecked first and the column is matched
            ' against "1" rather than "TRUE", so any other value leaves the box as it was.
            strTemp3 = Trim$(m_recSelect1.Rows(0)("DoNotCall").ToString)
            If strTemp3 = "1" Then
                chkDoNotCall.Checked = True
            End If
            ' The skiptrace and Search02 to Search15 pairs follow one pattern: the Needed box is
            ' reset and then set from the column, and the date box is filled unless the column is
            ' blank or holds the no-date text.
            chkSkiptrace_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Skiptrace_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSkiptrace_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Skiptrace_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSkiptrace_Date.Text = CDate(strTemp3)
            End If
            chkSearch02_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search02_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch02_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search02_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch02_Date.Text = CDate(strTemp3)
            End If
            chkSearch03_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search03_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch03_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search03_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch03_Date.Text = CDate(strTemp3)
            End If
            chkSearch04_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search04_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch04_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search04_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch04_Date.Text = CDate(strTemp3)
            End If
            chkSearch05_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search05_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch05_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search05_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch05_Date.Text = CDate(strTemp3)
            End If
            chkSearch06_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search06_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch06_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search06_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch06_Date.Text = CDate(strTemp3)
            End If
            chkSearch07_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search07_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch07_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search07_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch07_Date.Text = CDate(strTemp3)
            End If
            chkSearch08_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search08_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch08_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search08_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch08_Date.Text = CDate(strTemp3)
            End If
            chkSearch09_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search09_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch09_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search09_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch09_Date.Text = CDate(strTemp3)
            End If
            chkSearch10_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search10_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch10_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search10_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch10_Date.Text = CDate(strTemp3)
            End If
            chkSearch11_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search11_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch11_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search11_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch11_Date.Text = CDate(strTemp3)
            End If
            chkSearch12_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search12_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch12_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search12_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch12_Date.Text = CDate(strTemp3)
            End If
            chkSearch13_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search13_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch13_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search13_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch13_Date.Text = CDate(strTemp3)
            End If
            chkSearch14_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search14_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch14_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search14_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch14_Date.Text = CDate(strTemp3)
            End If
            chkSearch15_Needed.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search15_Needed").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkSearch15_Needed.Checked = True
            End If
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Search15_Date").ToString)
            If strTemp3 = "1/1/1900 12:00:00 AM" Then
                strTemp3 = ""
            End If
            If strTemp3 > "" Then
                txtSearch15_Date.Text = CDate(strTemp3)
            End If
            chkActivePayment.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Active_Payment").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkActivePayment.Checked = True
            End If
            chkActiveExecution.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Active_Execution").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkActiveExecution.Checked = True
            End If
            chkPossExecution.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Poss_Execution").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkPossExecution.Checked = True
            End If
            chkIsJudgment.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Judgment").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkIsJudgment.Checked = True
            End If
            chkIsCollection.Checked = False
            strTemp3 = Trim$(m_recSelect1.Rows(0)("Collection").ToString)
            If UCase$(strTemp3) = "TRUE" Then
                chkIsCollection.Checked = True
            End If

            ' Lists this debtor's past searches, joining each SearchDates row to its POELocates
            ' entry by record ID within the same OnlineID.
            strTemp2 = "SELECT POELocates.LocateName, SearchDates.LocateDate"
            strTemp2 += " FROM SearchDates INNER JOIN POELocates ON (SearchDates.LocateRI = POELocates.RecordID) AND (SearchDates.OnlineID = POELocates.OnlineID)"
            strTemp2 = strTemp2 & " WHERE SearchDates.idnumber = '" & Replace(p_strFindIDNumber, "'", "''") & "'"
            strTemp2 = strTemp2 & " AND SearchDates.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

            m_strSQL = strTemp2
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "2"
            ReadData()
            If m_recSelect2.Rows.Count > 0 Then
                For intCount = 0 To m_recSelect2.Rows.Count - 1
                    strEOther = Trim$(m_recSelect2.Rows(intCount)("LocateName").ToString)
                    strEPhone = Trim$(m_recSelect2.Rows(intCount)("LocateDate").ToString)
                    ' The locate name is padded and cut to 32 characters so that the dates line
                    ' up: "Bank" becomes "Bank" plus 28 spaces followed by the date. CDate throws
                    ' if LocateDate cannot be read as a date.
                    strEOther = strEOther & Space$(35)
                    strEOther = Strings.Left(strEOther, 32)
                    lstSearches1.Items.Add(strEOther & CDate(strEPhone))
                Next intCount
            End If

            'Now set WhoLastEdited and locked fields
            strTemp2 = "SELECT WhoOpened FROM Debtors WHERE IdNumber = '" & Replace(p_strFindIDNumber, "'", "''") & "'"
            strTemp2 += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strTemp2 = strTemp2 & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strTemp2
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "1"
            ReadOnline()
            m_strWhoOpened = ""
            If m_recSelect1.Rows.Count > 0 Then
                m_strWhoOpened = Trim$(m_recSelect1.Rows(0)("WhoOpened").ToString)
            End If
            m_shoIsLocked = 0
            ' The record counts as locked only when WhoOpened is non-blank and differs from the
            ' current user's ID; an empty value, or the user's own ID, leaves it unlocked and
            ' shows no warning.
            If m_strWhoOpened > "" Then
                If m_strWhoOpened <> p_strUserID(p_shoDataBase) Then
                    MsgBox("This record is locked by: " & m_strWhoOpened & "   You will not be able to save any changes.", MsgBoxStyle.Critical)
                    m_shoIsLocked = 1
                End If
            End If
            ' When not locked, WhoOpened is written back: blank when p_shoMaster is 1, so that
            ' mode never claims the record, and the current user's ID otherwise.
            If m_shoIsLocked = 0 Then
                If p_shoMaster = 1 Then
                    strTemp2 = "UPDATE Debtors SET WhoOpened = ''"
                Else
                    strTemp2 = "UPDATE Debtors SET WhoOpened = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                End If
                strTemp2 = strTemp2 & " WHERE IdNumber = '" & Replace(p_strFindIDNumber, "'", "''") & "'"
                strTemp2 = strTemp2 & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strTemp2
                WriteOnline()
            End If

            ' The age label is cleared when there is no birth date and computed only when the box
            ' holds text that IsDate accepts, so Date.Parse is not reached with other text.
            If (txtD_DOB.Text = "") Then
                lblAge.Text = ""
            End If
            If txtD_DOB.Text > "" And IsDate(txtD_DOB.Text) Then
                Dim D_DOB As Date
                Dim lngAge As Long

                D_DOB = Date.Parse(txtD_DOB.Text)
                lngAge = DateDiff(DateInterval.Day, D_DOB, Today)
                ' The age is the day count divided by 365.25 and rounded down by Int: 10,000 days
                ' gives 27.38, so 27. Str$ puts a leading space before positive numbers, which
                ' Trim$ removes.
                lngAge = Int(lngAge / 365.25)
                lblAge.Text = Trim$(Str$(lngAge))
            End If

        End If

        ' Clears the change flag after everything has been loaded, so the filling above does not
        ' count as an edit.
        m_shoDebtorChanged = 0
        m_shoOnShow = 0

        ' The delete button is shown only for a debtor with no account line in the main list, and
        ' only when the user's delete permission for this database is 1.
        If lstDebtorMainList.Items.Count = 0 Then
            If p_shoAccDeleteAcc(p_shoDataBase) = 1 Then
                cmdDeleteDebtor.Visible = True
            End If
        End If

        ' The result list is built here, and the LastResult read above is selected once it is in
        ' the list. The blank first entry allows choosing no result. Only statuses of type "2"
        ' that are not wiped are offered.
        cboLastResult.Items.Clear()
        cboLastResult.Items.Add("")

        strTemp2 = "SELECT Status.* FROM Status"
        strTemp2 = strTemp2 & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        strTemp2 += " AND (WipeRow = False OR WipeRow IS NULL);"
        m_strSQL = strTemp2
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For intCount = 0 To m_recSelect1.Rows.Count - 1
                ' strEFirm and strEPhone are reused here only as scratch space for each status's
                ' name and type.
                strEFirm = Trim$(m_recSelect1.Rows(intCount)("StatusName").ToString)
                strEPhone = Trim$(m_recSelect1.Rows(intCount)("StatusType").ToString)
                If strEPhone = "2" Then
                    cboLastResult.Items.Add(strEFirm)
                End If
            Next intCount
        End If

        ' Selecting the loaded result is not a user's change, so it does not mark the debtor changed.
        m_shoOnShow = 1
        cboLastResult.Text = strLastResult
        m_shoOnShow = 0

        ' Runs after the result combo has been set and while the database connections are still
        ' open; CloseConnections comes afterwards.
        PopulateGarnishees()

        ' Shown only when the user's edit-notes permission for this database is 1; otherwise the
        ' label keeps its design-time visibility.
        If p_shoAccEditNotes(p_shoDataBase) = 1 Then
            lblAdmin.Visible = True
        End If

        ' Every command button is given the default colors before being re-enabled, which clears
        ' any highlight colors left on them.
        Cursor.Current = Cursors.Default
        cmdSubmit1.BackColor = p_clrBackColorDefault
        cmdCancel.BackColor = p_clrBackColorDefault
        cmdScore.BackColor = p_clrBackColorDefault
        cmdSend.BackColor = p_clrBackColorDefault
        cmdDeleteDebtor.BackColor = p_clrBackColorDefault
        cmdSave.BackColor = p_clrBackColorDefault
        cmdSpellCheck.BackColor = p_clrBackColorDefault
        cmdSubmit1.ForeColor = p_clrFontColorDefault
        cmdCancel.ForeColor = p_clrFontColorDefault
        cmdScore.ForeColor = p_clrFontColorDefault
        cmdSend.ForeColor = p_clrFontColorDefault
        cmdDeleteDebtor.ForeColor = p_clrFontColorDefault
        cmdSave.ForeColor = p_clrFontColorDefault
        cmdSpellCheck.ForeColor = p_clrFontColorDefault

        ' The buttons disabled at the start are enabled again here, once all data and the lock
        ' state are in place.
        cmdSave.Enabled = True
        cmdSubmit1.Enabled = True
        cmdCancel.Enabled = True
        cmdScore.Enabled = True
        cmdSend.Enabled = True
        cmdDeleteDebtor.Enabled = True
        cmdSpellCheck.Enabled = True

        ' Runs last, after every read and the WhoOpened write have finished.
        CloseConnections()


    End Sub

End Class
