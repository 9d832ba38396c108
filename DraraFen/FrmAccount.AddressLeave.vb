' Keeps the debtor and creditor tabs of the account form consistent as the user leaves or edits
' fields. The zip Leave handlers put the trimmed zip in m_strNeedZip, call GetZip, and then copy
' back m_strZipCity and m_strZipState. Casing goes through UpLow: it is handed lower-cased text in
' m_strSender, and its result is read back from that same field, so the field must be set just
' before each call. After a change, the Pop routines clear and refill the address and name combo
' boxes from the current text boxes, and the TextChanged handler raises m_shoDebtor1Changed.
' Handlers read sender.Text late-bound, so each wired control must expose a Text property.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Math
Imports Word = Microsoft.Office.Interop.Word

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills a blank debtor 1 city or state from the zip and applies the tab's casing option to the
    ''' looked-up city. It then refreshes the address pick lists whether or not a lookup ran.
    ''' </summary>
    Private Sub TxtD_Zip1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtD_Zip1.Leave
        ' A zip containing an apostrophe is blanked, so no lookup runs and the pull lists show an
        ' empty zip.
        If InStr(Trim(sender.Text), "'") > 0 Then
            sender.Text = ""
        End If
        ' GetZip takes its input from m_strNeedZip, so this must be set before the call.
        m_strNeedZip = Trim(sender.Text)
        ' The lookup only runs when city or state is blank; when both are filled, neither is
        ' overwritten even if the zip changed.
        If Trim(txtD_CITY1.Text) = "" Or Trim(txtD_State1.Text) = "" Then
            ' This compares against the empty string: any non-empty text compares greater, so the
            ' test means the zip is not blank.
            If m_strNeedZip > "" Then
                GetZip()
                ' The looked-up city is lower-cased, passed through UpLow in m_strSender and read
                ' back. With the box checked, the stored city is what UpLow returns rather than
                ' the city as the lookup gave it.
                If chkUpLowD1.Checked = True And m_strZipCity > "" Then
                    m_strSender = Trim(LCase(m_strZipCity))
                    UpLow()
                    m_strZipCity = m_strSender
                End If
                ' Each result is copied only when non-empty, so a zip the lookup does not find
                ' leaves the typed city and state untouched. A found result overwrites both boxes,
                ' including one that was already filled.
                If m_strZipState > "" Then
                    txtD_State1.Text = m_strZipState
                End If
                If m_strZipCity > "" Then
                    txtD_CITY1.Text = m_strZipCity
                End If
            End If
        End If
        PopDebtorPullAddress()
    End Sub
    ''' <summary>
    ''' State is upper-cased in place before the lists are rebuilt, so the pull-list line shows the
    ''' upper-cased value.
    ''' </summary>
    Private Sub TxtD_State2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtD_State2.Leave
        sender.text = UCase(sender.text)
        PopDebtorPullAddress()
    End Sub
    ''' <summary>
    ''' Same flow as the debtor 1 zip handler, using the debtor 2 city, state and casing checkbox.
    ''' </summary>
    Private Sub TxtD_Zip2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtD_Zip2.Leave
        If InStr(Trim(sender.Text), "'") > 0 Then
            sender.Text = ""
        End If
        m_strNeedZip = Trim(sender.Text)
        If Trim(txtD_CITY2.Text) = "" Or Trim(txtD_State2.Text) = "" Then
            If m_strNeedZip > "" Then
                GetZip()
                If chkUpLowD2.Checked = True And m_strZipCity > "" Then
                    m_strSender = Trim(LCase(m_strZipCity))
                    UpLow()
                    m_strZipCity = m_strSender
                End If
                If m_strZipState > "" Then
                    txtD_State2.Text = m_strZipState
                End If
                If m_strZipCity > "" Then
                    txtD_CITY2.Text = m_strZipCity
                End If
            End If
        End If
        PopDebtorPullAddress()
    End Sub
    ''' <summary>
    ''' Applies debtor 1 casing to the alias, spouse and landlord boxes; blank text is skipped, so
    ''' UpLow is never called with an empty value.
    ''' </summary>
    Private Sub Debtor1UpperLower_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAKA1.Leave, _
       txtD_SPOUSE_NAME1.Leave, TxtLandlord1.Leave
        If chkUpLowD1.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If
    End Sub
    ''' <summary>
    ''' Debtor 2 counterpart of the handler above, gated by chkUpLowD2.
    ''' </summary>
    Private Sub Debtor2UpperLower_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
      txtAKA2.Leave, txtD_SPOUSE_NAME2.Leave, TxtLandlord2.Leave
        If chkUpLowD2.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the three debtor address combo boxes from scratch, so repeated calls never add
    ''' duplicates. Each list gets the debtor 1 line first, then the debtor 2 line; an address whose
    ''' street box is blank is left out entirely.
    ''' </summary>
    Private Sub PopDebtorPullAddress()
        cboDef1Address.Items.Clear()
        cboDef2Address.Items.Clear()
        cboDef3Address.Items.Clear()

        Dim strDef1Line As String = ""
        If Trim(txtD_ADDRESS1.Text) > "" Then
            strDef1Line = Trim(txtD_ADDRESS1.Text)
            ' City and state are appended even when blank, keeping the separators: street 12 Main
            ' St with a blank city, state IL and zip 62701 gives "12 Main St, , IL 62701".
            strDef1Line = strDef1Line & ", " & Trim(txtD_CITY1.Text)
            strDef1Line = strDef1Line & ", " & Trim(txtD_State1.Text)
            strDef1Line = strDef1Line & " " & Trim(txtD_Zip1.Text)
            ' Lines longer than 70 characters are cut to their first 70.
            If Len(strDef1Line) > 70 Then
                strDef1Line = Strings.Left(strDef1Line, 70)
            End If
            cboDef1Address.Items.Add(strDef1Line)
            cboDef2Address.Items.Add(strDef1Line)
            cboDef3Address.Items.Add(strDef1Line)
        End If

        ' strDef1Line is fully reassigned here, so nothing from the debtor 1 line carries over.
        If Trim(txtD_ADDRESS2.Text) > "" Then
            strDef1Line = Trim(txtD_ADDRESS2.Text)
            strDef1Line = strDef1Line & ", " & Trim(txtD_CITY2.Text)
            strDef1Line = strDef1Line & ", " & Trim(txtD_State2.Text)
            strDef1Line = strDef1Line & " " & Trim(txtD_Zip2.Text)
            If Len(strDef1Line) > 70 Then
                strDef1Line = Strings.Left(strDef1Line, 70)
            End If
            cboDef1Address.Items.Add(strDef1Line)
            cboDef2Address.Items.Add(strDef1Line)
            cboDef3Address.Items.Add(strDef1Line)
        End If
    End Sub

    ''' <summary>
    ''' On leaving debtor 2's first or last name, this applies casing and keeps the mail name in
    ''' step with the name. It then updates the tab through NameDebtorTab2 and rebuilds the name
    ''' lists.
    ''' </summary>
    Private Sub DebtorTabName2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtD_LAST_NAME2.Leave, _
         txtD_FIRST_NAME2.Leave
        If chkUpLowD2.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If
        ' A mail name that is blank, or equals just the first or just the last name, is rebuilt as
        ' "First Last". Trim on the whole result drops the space when one part is blank.
        If Trim(txtD_MAILNAME2.Text) = "" Or Trim(txtD_MAILNAME2.Text) = Trim(txtD_LAST_NAME2.Text) Or Trim(txtD_MAILNAME2.Text) = Trim(txtD_FIRST_NAME2.Text) Then
            txtD_MAILNAME2.Text = Trim(txtD_FIRST_NAME2.Text & " " & txtD_LAST_NAME2.Text)
        End If

        ' m_strDebtor2LastNameChanged and m_strDebtor2FirstNameChanged hold the names as of the
        ' last rebuild. If either name differs, the mail name is overwritten even when the user
        ' had typed a custom one. The snapshot is then updated, so leaving again without a name
        ' change keeps any later custom mail name.
        If Trim(txtD_LAST_NAME2.Text) <> m_strDebtor2LastNameChanged Or Trim(txtD_FIRST_NAME2.Text) <> m_strDebtor2FirstNameChanged Then
            txtD_MAILNAME2.Text = Trim(txtD_FIRST_NAME2.Text & " " & txtD_LAST_NAME2.Text)
            m_strDebtor2LastNameChanged = Trim(txtD_LAST_NAME2.Text)
            m_strDebtor2FirstNameChanged = Trim(txtD_FIRST_NAME2.Text)
        End If
        NameDebtorTab2()
        PopDebtorPullName()
    End Sub
    ''' <summary>
    ''' Clears and refills two groups of debtor combo boxes. cboDNameLine1-3 get the "First Last"
    ''' form of each debtor name; cboDebtorName1-4 get each debtor's court name, or the "First Last"
    ''' form when that box is blank.
    ''' </summary>
    Private Sub PopDebtorPullName()
        Dim strDef1Line As String = ""
        cboDNameLine1.Items.Clear()
        cboDNameLine2.Items.Clear()
        cboDNameLine3.Items.Clear()
        cboDebtorName1.Items.Clear()
        cboDebtorName2.Items.Clear()
        cboDebtorName3.Items.Clear()
        cboDebtorName4.Items.Clear()
        If Trim(txtD_LAST_NAME1.Text) > "" Then
            ' With a blank first name, the else branch uses the last name alone, so "Smith" is
            ' produced instead of " Smith".
            strDef1Line = Trim(txtD_FIRST_NAME1.Text)
            If Trim(txtD_FIRST_NAME1.Text) > "" Then
                strDef1Line = strDef1Line & " " & Trim(txtD_LAST_NAME1.Text)
            Else
                strDef1Line = Trim(txtD_LAST_NAME1.Text)
            End If
            ' Names longer than 50 characters are cut to their first 50.
            If Len(strDef1Line) > 50 Then
                strDef1Line = Strings.Left(strDef1Line, 50)
            End If
            cboDNameLine1.Items.Add(strDef1Line)
            cboDNameLine2.Items.Add(strDef1Line)
            cboDNameLine3.Items.Add(strDef1Line)
        End If

        ' strDef1Line still holds the debtor 1 "First Last" text here, so when the court-name box
        ' is blank, that text is what the four cboDebtorName lists receive. With both the last
        ' name and court name blank, it stays empty and nothing is added.
        If Trim(txtD_Name4Court1.Text) > "" Then
            strDef1Line = Trim(txtD_Name4Court1.Text)
        End If
        If strDef1Line > "" Then
            If Len(strDef1Line) > 50 Then
                strDef1Line = Strings.Left(strDef1Line, 50)
            End If
            cboDebtorName1.Items.Add(strDef1Line)
            cboDebtorName2.Items.Add(strDef1Line)
            cboDebtorName3.Items.Add(strDef1Line)
            cboDebtorName4.Items.Add(strDef1Line)
        End If

        ' Reset so debtor 1's text cannot fall through into the debtor 2 entries when debtor 2's
        ' last name and court name are both blank.
        strDef1Line = ""
        If Trim(txtD_LAST_NAME2.Text) > "" Then
            strDef1Line = Trim(txtD_FIRST_NAME2.Text)
            If Trim(txtD_FIRST_NAME2.Text) > "" Then
                strDef1Line = strDef1Line & " " & Trim(txtD_LAST_NAME2.Text)
            Else
                strDef1Line = Trim(txtD_LAST_NAME2.Text)
            End If
            If Len(strDef1Line) > 50 Then
                strDef1Line = Strings.Left(strDef1Line, 50)
            End If
            cboDNameLine1.Items.Add(strDef1Line)
            cboDNameLine2.Items.Add(strDef1Line)
            cboDNameLine3.Items.Add(strDef1Line)
        End If

        If Trim(txtD_Name4Court2.Text) > "" Then
            strDef1Line = Trim(txtD_Name4Court2.Text)
        End If
        If strDef1Line > "" Then
            If Len(strDef1Line) > 50 Then
                strDef1Line = Strings.Left(strDef1Line, 50)
            End If
            cboDebtorName1.Items.Add(strDef1Line)
            cboDebtorName2.Items.Add(strDef1Line)
            cboDebtorName3.Items.Add(strDef1Line)
            cboDebtorName4.Items.Add(strDef1Line)
        End If
    End Sub
    '=========================================================================================================
    Private Sub CreditorTabAddress_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC_PrimaryState1.Leave
        ' Upper-cases the creditor state in place, then rebuilds the creditor address list.
        sender.text = UCase(sender.text)
        PopCreditorPullAddress()
    End Sub
    ''' <summary>
    ''' Creditor counterpart of the debtor zip handler; it fills txtC_PrimaryCity1 and
    ''' txtC_PrimaryState1 and uses chkUpLowC1 for casing.
    ''' </summary>
    Private Sub TxtC_PrimaryZip1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC_PrimaryZip1.Leave
        If InStr(Trim(sender.Text), "'") > 0 Then
            sender.Text = ""
        End If
        m_strNeedZip = Trim(sender.Text)
        If Trim(txtC_PrimaryCity1.Text) = "" Or Trim(txtC_PrimaryState1.Text) = "" Then
            If m_strNeedZip > "" Then
                GetZip()
                If chkUpLowC1.Checked = True And m_strZipCity > "" Then
                    m_strSender = Trim(LCase(m_strZipCity))
                    UpLow()
                    m_strZipCity = m_strSender
                End If
                If m_strZipState > "" Then
                    txtC_PrimaryState1.Text = m_strZipState
                End If
                If m_strZipCity > "" Then
                    txtC_PrimaryCity1.Text = m_strZipCity
                End If
            End If
        End If

        PopCreditorPullAddress()
    End Sub
    ''' <summary>
    ''' Applies creditor casing to both address lines, the city and the second mail-name box, then
    ''' rebuilds the address list so it shows the re-cased text.
    ''' </summary>
    Private Sub CreditorTabAddress1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC_PrimaryAddress21.Leave, _
        txtC_PrimaryAddress11.Leave, txtC_PrimaryCity1.Leave, txtC_PrimaryMailname21.Leave
        If chkUpLowC1.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If
        PopCreditorPullAddress()
    End Sub

    ''' <summary>
    ''' Only one creditor address is read, so each of the three plaintiff address lists holds at
    ''' most one entry.
    ''' </summary>
    Private Sub PopCreditorPullAddress()
        cboPlain1Address.Items.Clear()
        cboPlain2Address.Items.Clear()
        cboPlain3Address.Items.Clear()

        Dim strDef1Line As String
        If Trim(txtC_PrimaryAddress11.Text) > "" Then
            strDef1Line = Trim(txtC_PrimaryAddress11.Text)
            ' Unlike the debtor lines, the second street line is joined only when present: "1 Oak
            ' Ave", "Suite 4", "Dover", "DE", "19901" gives "1 Oak Ave, Suite 4, Dover, DE 19901".
            If Trim(txtC_PrimaryAddress21.Text) > "" Then
                strDef1Line = strDef1Line & ", " & Trim(txtC_PrimaryAddress21.Text)
            End If
            strDef1Line = strDef1Line & ", " & Trim(txtC_PrimaryCity1.Text)
            strDef1Line = strDef1Line & ", " & Trim(txtC_PrimaryState1.Text)
            strDef1Line = strDef1Line & " " & Trim(txtC_PrimaryZip1.Text)
            If Len(strDef1Line) > 70 Then
                strDef1Line = Strings.Left(strDef1Line, 70)
            End If
            cboPlain1Address.Items.Add(strDef1Line)
            cboPlain2Address.Items.Add(strDef1Line)
            cboPlain3Address.Items.Add(strDef1Line)
        End If
    End Sub
    '=========================================================================================================
    Private Sub CreditorTabName1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC_PrimaryLastName1.Leave, _
        txtC_PrimaryFirstName1.Leave
        ' Casing for the creditor first and last name uses chkUpLowC1, the same option as the
        ' creditor address boxes.
        If chkUpLowC1.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If

        ' These comparisons use the untrimmed text, unlike the debtor 2 version. A mail name that
        ' differs from a name part only by surrounding spaces is therefore not treated as
        ' matching.
        If txtC_PrimaryMailname11.Text = "" Or txtC_PrimaryMailname11.Text = txtC_PrimaryLastName1.Text Or _
            txtC_PrimaryMailname11.Text = txtC_PrimaryFirstName1.Text Then
            txtC_PrimaryMailname11.Text = Trim(txtC_PrimaryFirstName1.Text & " " & txtC_PrimaryLastName1.Text)
        End If

        ' Same snapshot rule as for debtor 2, using m_strCreditor1LastNameChanged and
        ' m_strCreditor1FirstNameChanged.
        If Trim(txtC_PrimaryLastName1.Text) <> m_strCreditor1LastNameChanged Or Trim(txtC_PrimaryFirstName1.Text) <> m_strCreditor1FirstNameChanged Then
            txtC_PrimaryMailname11.Text = Trim(txtC_PrimaryFirstName1.Text & " " & txtC_PrimaryLastName1.Text)
            m_strCreditor1LastNameChanged = Trim(txtC_PrimaryLastName1.Text)
            m_strCreditor1FirstNameChanged = Trim(txtC_PrimaryFirstName1.Text)
        End If

        PopCreditorPullName()
    End Sub

    ''' <summary>
    ''' Fills the three creditor name lists with the "First Last" form, or the last name alone, cut
    ''' to 50 characters; nothing is added when the last name is blank.
    ''' </summary>
    Private Sub PopCreditorPullName()
        Dim strDef1Line As String = ""
        cboPNameLine1.Items.Clear()
        cboPNameLine2.Items.Clear()
        cboPNameLine3.Items.Clear()

        If Trim(txtC_PrimaryLastName1.Text) > "" Then
            strDef1Line = Trim(txtC_PrimaryFirstName1.Text)
            If Trim(txtC_PrimaryFirstName1.Text) > "" Then
                strDef1Line = strDef1Line & " " & Trim(txtC_PrimaryLastName1.Text)
            Else
                strDef1Line = Trim(txtC_PrimaryLastName1.Text)
            End If
            If Len(strDef1Line) > 50 Then
                strDef1Line = Strings.Left(strDef1Line, 50)
            End If
            cboPNameLine1.Items.Add(strDef1Line)
            cboPNameLine2.Items.Add(strDef1Line)
            cboPNameLine3.Items.Add(strDef1Line)
        End If
    End Sub
    '=========================================================================================================
    Private Sub Debtor1Tab_TextChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDead_End1.CheckedChanged, _
       txtD_SPOUSE_DL1.TextChanged, txtD_SPOUSE_DL_STATE1.TextChanged, chkSSI1.CheckedChanged, _
       chkSkiptrace_Needed1.CheckedChanged, chkSearch03_Needed1.CheckedChanged, chkSearch05_Needed1.CheckedChanged, _
       chkSearch07_Needed1.CheckedChanged, chkSearch09_Needed1.CheckedChanged, chkSearch11_Needed1.CheckedChanged, _
       chkSearch13_Needed1.CheckedChanged, chkSearch02_Needed1.CheckedChanged, chkSearch04_Needed1.CheckedChanged, _
       chkSearch06_Needed1.CheckedChanged, chkSearch08_Needed1.CheckedChanged, chkSearch10_Needed1.CheckedChanged, _
       chkSearch12_Needed1.CheckedChanged, chkSearch14_Needed1.CheckedChanged, chkSearch15_Needed1.CheckedChanged, _
       txtSearch05_Date1.TextChanged, txtSearch06_Date1.TextChanged, txtSearch09_Date1.TextChanged, _
       txtSearch08_Date1.TextChanged, txtSearch11_Date1.TextChanged, txtSearch12_Date1.TextChanged, _
       txtSearch03_Date1.TextChanged, txtSearch13_Date1.TextChanged, txtSearch10_Date1.TextChanged, _
       txtSearch14_Date1.TextChanged, txtSearch07_Date1.TextChanged, txtSearch04_Date1.TextChanged, _
       txtSkiptrace_Date1.TextChanged, txtSearch15_Date1.TextChanged, txtD_LAST_NAME1.TextChanged, _
       txtD_MAILNAME1.TextChanged, txtD_GENDER1.TextChanged, txtD_FIRST_NAME1.TextChanged, txtAKA1.TextChanged, _
       txtD_SPOUSE_NAME1.TextChanged, txtD_SPOUSE_DOB1.TextChanged, txtD_SPOUSE_SSN1.TextChanged, txtD_DOB1.TextChanged, _
       txtD_PHONE11.TextChanged, txtPhone1Date1.TextChanged, txtD_PHONE21.TextChanged, txtPhone2Date1.TextChanged, _
       txtD_CITY1.TextChanged, txtD_ADDRESS1.TextChanged, txtD_State1.TextChanged, txtD_Zip1.TextChanged, _
       txtAddress_Date1.TextChanged, txtD_DL_STATE1.TextChanged, txtAddress_Verified_Date1.TextChanged, _
       txtD_EMAIL1.TextChanged, txtCountyResidence1.TextChanged, txtLandlor_Date1.TextChanged, TxtLandlord1.TextChanged, _
       txtD_DL1.TextChanged, txtSearch02_Date1.TextChanged, txtD_SSN1.TextChanged, txtEDATE1.TextChanged, _
       txtBADDRESS11.TextChanged, txtENAME1.TextChanged, txtBANKNAME11.TextChanged, txtBANKDATE11.TextChanged, _
       txtACCOUNT11.TextChanged, txtOTHER21.TextChanged, txtOTHER11.TextChanged, txtASSETSDATE21.TextChanged, _
       txtASSETS21.TextChanged, txtROUTINGNUMBER11.TextChanged, txtEContact_Name1.TextChanged, txtEPHONE1.TextChanged, _
       txtEADDRESS1.TextChanged, txtASSETS11.TextChanged, txtASSETSDATE11.TextChanged, txtOTHER31.TextChanged, _
       txtOTHER41.TextChanged, txtOtherDate41.TextChanged, txtOtherDate31.TextChanged, txtOtherDate21.TextChanged, _
       txtOtherDate11.TextChanged, chkMarkDebtor1.CheckedChanged, chkIsJudgment1.CheckedChanged, _
       chkIsCollection1.CheckedChanged, chkActivePayment1.CheckedChanged, chkActiveExecution1.CheckedChanged, _
       chkPossExecution1.CheckedChanged, txtScore21.TextChanged, txtScore11.TextChanged, chkDoNotCall1.CheckedChanged, _
       txtBankPhone11.TextChanged, cboLastResult1.TextChanged, txtBANKDATE21.TextChanged, txtACCOUNT21.TextChanged, _
       txtROUTINGNUMBER21.TextChanged, txtBADDRESS21.TextChanged, txtBANKNAME21.TextChanged, txtBankPhone21.TextChanged, _
       chkUpLowD1.CheckedChanged, txtNewNotes1.TextChanged, txtDebtorRemarks1.TextChanged, _
       txtUserDefinedD17.TextChanged, txtUserDefinedD18.TextChanged, txtUserDefinedD19.TextChanged, _
       txtUserDefinedD110.TextChanged, txtUserDefinedD16.TextChanged, txtUserDefinedD12.TextChanged, _
       txtUserDefinedD13.TextChanged, txtUserDefinedD14.TextChanged, txtUserDefinedD15.TextChanged, _
       txtUserDefinedD11.TextChanged, txtD_Name4Court1.TextChanged, _
       chkNoDoPOESearches1.CheckedChanged, chkNoDoBankSearches1.CheckedChanged

        ' Every wired control passes through here. The last-four label is refreshed when the
        ' sender's text equals the SSN box's text, which includes the case where the sender is the
        ' SSN box itself.
        If Trim(sender.text) = Trim(txtD_SSN1.Text) Then
            Dim strSSN As String = Trim(txtD_SSN1.Text)
            ' At least four characters are needed, so "123456789" shows "6789"; shorter values
            ' leave the label as it was.
            If Len(strSSN) > 3 Then
                lblLast4SSN1.Text = Strings.Right(strSSN, 4)
            End If
        End If

        ' m_shoDebtor1Changed is set to 1 when m_shoFromTypeChange is 0 or an id number is
        ' present, and it is never cleared here.
        If m_shoFromTypeChange = 0 Or txtIdNumber1.Text > "" Then
            m_shoDebtor1Changed = 1
        End If
    End Sub

End Class
