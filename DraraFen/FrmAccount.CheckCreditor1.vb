' Tracks edits and tidies input on the account form. Large shared handlers watch the second
' debtor's tab, each debtor's letters tab and the solicitation letters, and set that section's
' changed flag to 1, except while m_shoFromTypeChange is nonzero and the section's ID box is still
' empty. The two letters handlers also make each debtor's active-payment box follow its letter-12
' box, and the debtor-2 handler refreshes a last-four SSN label. SSN_Leave adds dashes to
' nine-character SSNs when focus leaves one of three SSN boxes. CheckCreditor1 copies the first
' creditor's boxes into the m_strTxtC_ fields, trimmed and with apostrophes doubled, so those
' fields hold the values from its most recent call.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these fifteen fields holds the trimmed text of one first-creditor box, with every
    ''' apostrophe doubled, as of the last CheckCreditor1 call. They stay Nothing until that call
    ''' and are not updated when the boxes are edited later.
    ''' </summary>
    Dim m_strTxtC_CreditorsIDName1 As String
    Dim m_strTxtC_PrimaryLastName As String
    Dim m_strTxtC_PrimaryFirstName As String
    Dim m_strTxtC_PrimaryMailname11 As String
    Dim m_strTxtC_PrimaryMailname21 As String
    Dim m_strTxtC_PrimaryEmail As String
    Dim m_strTxtC_PrimaryPhone11 As String
    Dim m_strTxtC_PrimaryPhone21 As String
    Dim m_strTxtC_PrimaryAddress11 As String
    Dim m_strTxtC_PrimaryAddress21 As String
    Dim m_strTxtC_PrimaryCity As String
    Dim m_strTxtC_PrimaryState As String
    Dim m_strTxtC_PrimaryZip As String
    Dim m_strTxtC_PrimarySSN As String
    Dim m_strTxtCreditorOther As String
    ''' <summary>
    ''' Set to 1 by SolicitationLetter_TextChanged. Nothing in this file sets it back to 0, so once
    ''' raised it stays raised here.
    ''' </summary>
    Dim m_shoSolicitationLettersChanged As Short
    ''' <summary>
    ''' At its default of 0, every handled change marks its section changed. While it is nonzero, a
    ''' section is marked only if that section's ID box has text. No code in this file assigns it.
    ''' </summary>
    Dim m_shoFromTypeChange As Short

    ''' <summary>
    ''' One handler serves well over a hundred debtor-2 controls. The sender is late-bound, so
    ''' sender.text reads a text box's contents, a combo box's text or a check box's caption,
    ''' depending on which control raised the event.
    ''' </summary>
    Private Sub Debtor2Tab_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEDATE2.TextChanged, txtBADDRESS12.TextChanged, chkDead_End2.CheckedChanged, txtD_SPOUSE_DL2.TextChanged, txtD_SPOUSE_DL_STATE2.TextChanged, txtENAME2.TextChanged, txtBANKNAME12.TextChanged, chkSSI2.CheckedChanged, chkSkiptrace_Needed2.CheckedChanged, chkSearch03_Needed2.CheckedChanged, chkSearch05_Needed2.CheckedChanged, chkSearch07_Needed2.CheckedChanged, chkSearch09_Needed2.CheckedChanged, chkSearch11_Needed2.CheckedChanged, chkSearch13_Needed2.CheckedChanged, chkSearch02_Needed2.CheckedChanged, chkSearch04_Needed2.CheckedChanged, chkSearch06_Needed2.CheckedChanged, chkSearch08_Needed2.CheckedChanged, chkSearch10_Needed2.CheckedChanged, chkSearch12_Needed2.CheckedChanged, chkSearch14_Needed2.CheckedChanged, chkSearch15_Needed2.CheckedChanged, txtSearch06_Date2.TextChanged, txtSearch09_Date2.TextChanged, txtSearch08_Date2.TextChanged, txtSearch11_Date2.TextChanged, txtSearch12_Date2.TextChanged, txtBANKDATE12.TextChanged, txtACCOUNT12.TextChanged, txtOTHER22.TextChanged, txtOTHER12.TextChanged, txtASSETSDATE12.TextChanged, txtSearch03_Date2.TextChanged, txtASSETS12.TextChanged, txtROUTINGNUMBER12.TextChanged, txtSearch13_Date2.TextChanged, txtSearch14_Date2.TextChanged, txtSearch07_Date2.TextChanged, txtSearch04_Date2.TextChanged, txtSkiptrace_Date2.TextChanged, txtSearch15_Date2.TextChanged, txtD_LAST_NAME2.TextChanged, txtD_MAILNAME2.TextChanged, txtD_GENDER2.TextChanged, txtD_FIRST_NAME2.TextChanged, txtAKA2.TextChanged, txtD_SPOUSE_NAME2.TextChanged, txtD_SPOUSE_DOB2.TextChanged, txtD_SPOUSE_SSN2.TextChanged, txtEContact_Name2.TextChanged, txtEPHONE2.TextChanged, txtEADDRESS2.TextChanged, txtD_DOB2.TextChanged, txtD_PHONE12.TextChanged, txtPhone1Date2.TextChanged, txtD_PHONE22.TextChanged, txtPhone2Date2.TextChanged, txtD_CITY2.TextChanged, txtD_ADDRESS2.TextChanged, txtD_State2.TextChanged, txtD_Zip2.TextChanged, txtAddress_Date2.TextChanged, txtD_DL_STATE2.TextChanged, txtAddress_Verified_Date2.TextChanged, txtD_EMAIL2.TextChanged, txtCountyResidence2.TextChanged, txtLandlor_Date2.TextChanged, TxtLandlord2.TextChanged, txtD_DL2.TextChanged, txtSearch02_Date2.TextChanged, txtD_SSN2.TextChanged, txtSearch05_Date2.TextChanged, txtSearch10_Date2.TextChanged, chkMarkDebtor2.CheckedChanged, txtOtherDate42.TextChanged, txtOtherDate32.TextChanged, txtOTHER32.TextChanged, txtOTHER42.TextChanged, txtASSETS22.TextChanged, txtASSETSDATE22.TextChanged, txtOtherDate22.TextChanged, txtOtherDate12.TextChanged, chkActiveExecution2.CheckedChanged, chkActivePayment2.CheckedChanged, chkIsCollection2.CheckedChanged, chkIsJudgment2.CheckedChanged, chkPossExecution2.CheckedChanged, txtScore22.TextChanged, txtScore12.TextChanged, chkDoNotCall2.CheckedChanged, txtBankPhone12.TextChanged, cboLastResult2.TextChanged, txtBANKDATE22.TextChanged, txtBankPhone22.TextChanged, txtACCOUNT22.TextChanged, txtROUTINGNUMBER22.TextChanged, txtBADDRESS22.TextChanged, txtBANKNAME22.TextChanged, chkUpLowD2.CheckedChanged, txtNewNotes2.TextChanged, txtDebtorRemarks2.TextChanged, txtUserDefinedD27.TextChanged, txtUserDefinedD28.TextChanged, txtUserDefinedD29.TextChanged, txtUserDefinedD210.TextChanged, txtUserDefinedD26.TextChanged, txtUserDefinedD22.TextChanged, txtUserDefinedD23.TextChanged, txtUserDefinedD24.TextChanged, txtUserDefinedD25.TextChanged, txtUserDefinedD21.TextChanged, txtD_Name4Court2.TextChanged, chkNoDoPOESearches2.CheckedChanged, chkNoDoBankSearches2.CheckedChanged
        ' The last-four label is refreshed whenever the sender's trimmed text equals the SSN box's
        ' trimmed text, which always holds when the SSN box itself raised the event. Example:
        ' SSN_Leave turning 123456789 into 123-45-6789 fires this handler twice. The first pass
        ' sees 123-45-, so the label becomes -45-; the second sees the full value, so the label
        ' becomes 6789.
        If Trim$(sender.text) = Trim$(txtD_SSN2.Text) Then
            Dim strD_SSN As String
            strD_SSN = Trim$(txtD_SSN2.Text)
            ' A value of three characters or fewer leaves the label unchanged, so clearing the SSN
            ' box does not blank the last-four label.
            If Len(strD_SSN) > 3 Then lblLast4SSN2.Text = Strings.Right(strD_SSN, 4)
        End If

        ' Or evaluates both sides, and > "" is true for any non-empty ID text. An edit made while
        ' m_shoFromTypeChange is nonzero and txtIdNumber2 is empty is therefore not recorded.
        ' chkActivePayment2 is in this handler's list, so writes to it from
        ' Debtor2Letters_TextChanged also arrive here.
        If m_shoFromTypeChange = 0 _
        Or txtIdNumber2.Text > "" Then
            m_shoDebtor2Changed = 1
        End If
    End Sub
    ''' <summary>
    ''' Shared change handler for debtor 1's letters, due dates, print dates, payroll boxes and
    ''' merge fields. Besides marking the section, it keeps the active-payment box in step with
    ''' letter 12.
    ''' </summary>
    Private Sub Debtor1Letters_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaymentStartDate1.TextChanged, txtPaymentAmount1.TextChanged, txtDueDate081.TextChanged, txtDueDate091.TextChanged, txtDueDate101.TextChanged, txtDueDate061.TextChanged, txtDueDate071.TextChanged, txtDueDate031.TextChanged, txtDueDate041.TextChanged, txtDueDate051.TextChanged, txtDueDate011.TextChanged, txtDueDate021.TextChanged, chkLetter011.CheckedChanged, chkLetter021.CheckedChanged, chkLetter031.CheckedChanged, chkLetter041.CheckedChanged, chkLetter051.CheckedChanged, chkLetter101.CheckedChanged, chkLetter071.CheckedChanged, chkLetter091.CheckedChanged, chkLetter081.CheckedChanged, txtToPrintDate031.TextChanged, txtToPrintDate041.TextChanged, txtToPrintDate051.TextChanged, txtToPrintDate011.TextChanged, txtToPrintDate061.TextChanged, txtToPrintDate071.TextChanged, txtToPrintDate081.TextChanged, txtToPrintDate091.TextChanged, txtToPrintDate101.TextChanged, chkLetter061.CheckedChanged, txtToPrintDate021.TextChanged, txtNumberofDays1.TextChanged, txtDueDate111.TextChanged, chkLetter111.CheckedChanged, txtToPrintDate111.TextChanged, txtLetterReviewDate1.TextChanged, txtToPrintDate121.TextChanged, chkLetter121.CheckedChanged, chkNeither1.CheckedChanged, txtLetterSettle1.TextChanged, txtLetterSettlePer1.TextChanged, txtNotes1.TextChanged, chkPayroll011.CheckedChanged, chkPayroll021.CheckedChanged, chkPayroll031.CheckedChanged, chkPayroll041.CheckedChanged, chkPayroll051.CheckedChanged, chkPayroll061.CheckedChanged, chkPayroll081.CheckedChanged, chkPayroll091.CheckedChanged, chkPayroll101.CheckedChanged, chkPayroll111.CheckedChanged, chkPayroll121.CheckedChanged, chkPayroll071.CheckedChanged, chkSkipStatement1.CheckedChanged, txtPrintDateMerge121.TextChanged, txtPrintDateMerge161.TextChanged, txtPrintDateMerge201.TextChanged, txtPrintDateMerge191.TextChanged, txtPrintDateMerge181.TextChanged, txtPrintDateMerge171.TextChanged, txtPrintDateMerge251.TextChanged, txtPrintDateMerge241.TextChanged, txtPrintDateMerge231.TextChanged, txtPrintDateMerge221.TextChanged, txtPrintDateMerge211.TextChanged, txtPrintDateMerge011.TextChanged, txtPrintDateMerge151.TextChanged, txtPrintDateMerge141.TextChanged, txtPrintDateMerge131.TextChanged, txtPrintDateMerge111.TextChanged, txtPrintDateMerge101.TextChanged, txtPrintDateMerge091.TextChanged, txtPrintDateMerge081.TextChanged, txtPrintDateMerge071.TextChanged, txtPrintDateMerge061.TextChanged, txtPrintDateMerge051.TextChanged, txtPrintDateMerge041.TextChanged, txtPrintDateMerge031.TextChanged, txtPrintDateMerge021.TextChanged, txtMergeGarnID251.TextChanged, txtMergeGarnID241.TextChanged, txtMergeGarnID231.TextChanged, txtMergeGarnID221.TextChanged, txtMergeGarnID211.TextChanged, txtMergeGarnID201.TextChanged, txtMergeGarnID191.TextChanged, txtMergeGarnID181.TextChanged
        ' Same rule as the other handlers: the flag is always raised when m_shoFromTypeChange is
        ' 0, and otherwise only if txtIDNumber1Letters has text.
        If m_shoFromTypeChange = 0 _
         Or txtIDNumber1Letters.Text > "" Then
            m_shoDebtor1LettersChanged = 1
        End If
        ' Clearing and then conditionally re-checking makes chkActivePayment1 equal chkLetter121
        ' after every handled change, and any earlier manual setting is overwritten. When letter
        ' 12 is checked and the box already was, Checked goes False and then True, so
        ' CheckedChanged is raised twice.
        chkActivePayment1.Checked = False
        If chkLetter121.Checked Then chkActivePayment1.Checked = True
    End Sub
    ''' <summary>
    ''' Debtor-2 counterpart of Debtor1Letters_TextChanged. It uses txtIDNumber2Letters for the
    ''' type-change test and chkLetter122 to drive chkActivePayment2.
    ''' </summary>
    Private Sub Debtor2Letters_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaymentAmount2.TextChanged, txtPaymentStartDate2.TextChanged, chkLetter122.CheckedChanged, chkLetter022.CheckedChanged, chkLetter032.CheckedChanged, chkLetter042.CheckedChanged, chkLetter052.CheckedChanged, chkLetter102.CheckedChanged, chkLetter072.CheckedChanged, chkLetter092.CheckedChanged, chkLetter082.CheckedChanged, txtToPrintDate032.TextChanged, txtToPrintDate042.TextChanged, txtToPrintDate052.TextChanged, txtToPrintDate122.TextChanged, txtToPrintDate062.TextChanged, txtToPrintDate072.TextChanged, txtToPrintDate082.TextChanged, txtToPrintDate092.TextChanged, txtToPrintDate102.TextChanged, chkLetter062.CheckedChanged, txtToPrintDate022.TextChanged, txtDueDate082.TextChanged, txtDueDate092.TextChanged, txtDueDate102.TextChanged, txtDueDate062.TextChanged, txtDueDate072.TextChanged, txtDueDate032.TextChanged, txtDueDate042.TextChanged, txtDueDate052.TextChanged, txtDueDate022.TextChanged, txtNumberofDays2.TextChanged, txtDueDate012.TextChanged, chkLetter012.CheckedChanged, txtDueDate112.TextChanged, chkLetter112.CheckedChanged, txtToPrintDate112.TextChanged, txtToPrintDate012.TextChanged, txtLetterReviewDate2.TextChanged, chkNeither2.CheckedChanged, txtLetterSettle2.TextChanged, txtLetterSettlePer2.TextChanged, txtNotes2.TextChanged, chkPayroll082.CheckedChanged, chkPayroll092.CheckedChanged, chkPayroll102.CheckedChanged, chkPayroll112.CheckedChanged, chkPayroll122.CheckedChanged, chkPayroll072.CheckedChanged, chkPayroll022.CheckedChanged, chkPayroll032.CheckedChanged, chkPayroll042.CheckedChanged, chkPayroll052.CheckedChanged, chkPayroll062.CheckedChanged, chkPayroll012.CheckedChanged, chkSkipStatement2.CheckedChanged, txtMergeGarnID252.TextChanged, txtMergeGarnID242.TextChanged, txtMergeGarnID232.TextChanged, txtMergeGarnID222.TextChanged, txtMergeGarnID212.TextChanged, txtPrintDateMerge122.TextChanged, txtPrintDateMerge162.TextChanged, txtPrintDateMerge202.TextChanged, txtPrintDateMerge192.TextChanged, txtPrintDateMerge182.TextChanged, txtPrintDateMerge172.TextChanged, txtPrintDateMerge252.TextChanged, txtPrintDateMerge242.TextChanged, txtPrintDateMerge232.TextChanged, txtPrintDateMerge222.TextChanged, txtPrintDateMerge212.TextChanged, txtPrintDateMerge012.TextChanged, txtPrintDateMerge152.TextChanged, txtPrintDateMerge142.TextChanged, txtPrintDateMerge132.TextChanged, txtPrintDateMerge112.TextChanged, txtPrintDateMerge102.TextChanged, txtPrintDateMerge092.TextChanged, txtPrintDateMerge082.TextChanged, txtPrintDateMerge072.TextChanged, txtPrintDateMerge062.TextChanged, txtPrintDateMerge052.TextChanged, txtPrintDateMerge042.TextChanged, txtPrintDateMerge032.TextChanged, txtPrintDateMerge022.TextChanged, txtMergeGarnID202.TextChanged, txtMergeGarnID192.TextChanged, txtMergeGarnID182.TextChanged
        If m_shoFromTypeChange = 0 _
         Or txtIDNumber2Letters.Text > "" Then
            m_shoDebtor2LettersChanged = 1
        End If
        ' chkActivePayment2 is watched by Debtor2Tab_TextChanged, so each real flip here also runs
        ' that handler and can set m_shoDebtor2Changed. Example: with letter 12 and active payment
        ' both checked, any letters edit flips the box twice, running that handler twice.
        chkActivePayment2.Checked = False
        If chkLetter122.Checked Then chkActivePayment2.Checked = True
    End Sub
    ''' <summary>
    ''' Shared handler for the solicitation letter boxes, dates and payment options. Switching
    ''' between rdoMonthly and rdoDays raises CheckedChanged on both, so it runs twice with the same
    ''' outcome.
    ''' </summary>
    Private Sub SolicitationLetter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLetter02.CheckedChanged, chkLetter03.CheckedChanged, chkLetter04.CheckedChanged, chkLetter05.CheckedChanged, chkLetter06.CheckedChanged, chkLetter11.CheckedChanged, chkLetter08.CheckedChanged, chkLetter10.CheckedChanged, chkLetter09.CheckedChanged, txtToPrintDate04.TextChanged, txtToPrintDate05.TextChanged, txtToPrintDate06.TextChanged, txtToPrintDate02.TextChanged, txtToPrintDate07.TextChanged, txtToPrintDate08.TextChanged, txtToPrintDate09.TextChanged, txtToPrintDate10.TextChanged, txtToPrintDate11.TextChanged, chkLetter07.CheckedChanged, txtToPrintDate03.TextChanged, txtReviewDate.TextChanged, txtNumberofDays.TextChanged, rdoMonthly.CheckedChanged, rdoDays.CheckedChanged, txtPaymentStartDate.TextChanged
        ' While m_shoOnShow is 1, every change is ignored before the type-change test runs. Values
        ' written during that time never raise m_shoSolicitationLettersChanged.
        If m_shoOnShow = 1 Then Exit Sub
        If m_shoFromTypeChange = 0 _
        Or txtIDNumberSolicit.Text > "" Then
            m_shoSolicitationLettersChanged = 1
        End If
    End Sub

    ''' <summary>
    ''' Runs when focus leaves either debtor's SSN box or the first creditor's. Only a value of
    ''' exactly nine characters is reformatted. An already dashed eleven-character value, or a value
    ''' of any other length, is left as typed, and the characters are not checked to be digits.
    ''' </summary>
    Private Sub SSN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtD_SSN1.Leave, txtD_SSN2.Leave, txtC_PrimarySSN1.Leave
        If Len(sender.text) = 9 Then
            Dim strD_ALTSSN As String
            strD_ALTSSN = sender.text
            ' The text is written in two assignments, so a TextChanged handler on the box first
            ' sees the partial value. For 123456789, Left takes 123, Mid from position 4 for 2
            ' takes 45, and Right takes 6789. The box therefore holds 123-45- and then
            ' 123-45-6789.
            sender.text = Strings.Left(strD_ALTSSN, 3) & "-" & Mid$(strD_ALTSSN, 4, 2) & "-"
            sender.text = sender.text & Strings.Right(strD_ALTSSN, 4)
        End If
    End Sub

    ''' <summary>
    ''' Takes a snapshot of the first creditor's boxes into the m_strTxtC_ fields. Its visible
    ''' effects are those fields, the cursor and, for an empty name, a default written back into the
    ''' name box. Callers that read the fields must run it first.
    ''' </summary>
    Private Sub CheckCreditor1()
        ' The wait cursor is shown while the fifteen values are copied and is set back to Default
        ' as the last step.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim strTemp As String
        ' A blank or all-space name is replaced in the box itself, so the user sees UnNamed
        ' Creditor afterward and the stored name is never empty. None of the other fields gets a
        ' default.
        If Trim$(txtC_CreditorsIDName1.Text) = "" Then txtC_CreditorsIDName1.Text = "UnNamed Creditor"
        strTemp = Trim$(txtC_CreditorsIDName1.Text)
        ' The plain trimmed copy is stored first and is replaced below only when the text contains
        ' an apostrophe.
        m_strTxtC_CreditorsIDName1 = Trim$(txtC_CreditorsIDName1.Text)
        ' The string is rebuilt one character at a time, with an extra apostrophe placed before
        ' each one found. O'Neil becomes O''Neil, and a value that already holds two adjacent
        ' apostrophes ends up with four. The doubled form is how an apostrophe is written inside a
        ' single-quoted SQL string literal. Calling this routine again doubles only what is in the
        ' box, not the stored field, so values are not doubled twice.
        If InStr(strTemp, "'") > 0 Then
            ' Variables declared inside an If block are scoped to that block, which lets each of
            ' the fifteen blocks reuse the same names without conflict.
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_CreditorsIDName1 = strResult
        End If
        ' Each remaining field follows the same pattern of trimming, storing, then doubling
        ' apostrophes. An empty box yields an empty string, and InStr returns 0 for it, so the
        ' loop is skipped.
        strTemp = Trim$(txtC_PrimaryLastName1.Text)
        m_strTxtC_PrimaryLastName = Trim$(txtC_PrimaryLastName1.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryLastName = strResult
        End If
        ' The trimmed text drops leading and trailing spaces only. Spaces and apostrophes inside
        ' the value are kept, and the apostrophes are doubled.
        strTemp = Trim$(txtC_PrimaryFirstName1.Text)
        m_strTxtC_PrimaryFirstName = Trim$(txtC_PrimaryFirstName1.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryFirstName = strResult
        End If
        strTemp = Trim$(txtC_PrimaryMailname11.Text)
        m_strTxtC_PrimaryMailname11 = Trim$(txtC_PrimaryMailname11.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryMailname11 = strResult
        End If
        strTemp = Trim$(txtC_PrimaryMailname21.Text)
        m_strTxtC_PrimaryMailname21 = Trim$(txtC_PrimaryMailname21.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryMailname21 = strResult
        End If
        ' The e-mail, phone, address, city, state and zip boxes get the same treatment as the
        ' names. No format check or length limit is applied to any of them here.
        strTemp = Trim$(txtC_PrimaryEmail1.Text)
        m_strTxtC_PrimaryEmail = Trim$(txtC_PrimaryEmail1.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryEmail = strResult
        End If
        strTemp = Trim$(txtC_PrimaryPhone11.Text)
        m_strTxtC_PrimaryPhone11 = Trim$(txtC_PrimaryPhone11.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryPhone11 = strResult
        End If
        strTemp = Trim$(txtC_PrimaryPhone21.Text)
        m_strTxtC_PrimaryPhone21 = Trim$(txtC_PrimaryPhone21.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryPhone21 = strResult
        End If
        strTemp = Trim$(txtC_PrimaryAddress11.Text)
        m_strTxtC_PrimaryAddress11 = Trim$(txtC_PrimaryAddress11.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryAddress11 = strResult
        End If
        strTemp = Trim$(txtC_PrimaryAddress21.Text)
        m_strTxtC_PrimaryAddress21 = Trim$(txtC_PrimaryAddress21.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryAddress21 = strResult
        End If
        strTemp = Trim$(txtC_PrimaryCity1.Text)
        m_strTxtC_PrimaryCity = Trim$(txtC_PrimaryCity1.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryCity = strResult
        End If
        strTemp = Trim$(txtC_PrimaryState1.Text)
        m_strTxtC_PrimaryState = Trim$(txtC_PrimaryState1.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryState = strResult
        End If
        strTemp = Trim$(txtC_PrimaryZip1.Text)
        m_strTxtC_PrimaryZip = Trim$(txtC_PrimaryZip1.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimaryZip = strResult
        End If
        ' This routine does not reformat the SSN. If SSN_Leave ran on this box before the call,
        ' the stored value includes its dashes; otherwise it is stored exactly as typed, after
        ' trimming.
        strTemp = Trim$(txtC_PrimarySSN1.Text)
        m_strTxtC_PrimarySSN = Trim$(txtC_PrimarySSN1.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtC_PrimarySSN = strResult
        End If
        ' The free-text creditor field is the last of the fifteen to be copied and is handled the
        ' same way as the others.
        strTemp = Trim$(txtCreditorOther1.Text)
        m_strTxtCreditorOther = Trim$(txtCreditorOther1.Text)
        If InStr(strTemp, "'") > 0 Then
            Dim intPosition As Long
            Dim strResult As String
            Dim strChar As String
            strResult = ""
            For intPosition = 1 To Len(strTemp)
                strChar = Mid$(strTemp, intPosition, 1)
                If strChar = "'" Then strResult = strResult & "'"
                strResult = strResult & strChar
            Next
            m_strTxtCreditorOther = strResult
        End If
        ' Restores the normal cursor once all fifteen fields have been copied.
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
End Class
