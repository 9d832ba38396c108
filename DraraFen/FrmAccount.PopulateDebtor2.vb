' Loads the second debtor, identified by m_strDebtor2ID and scoped to the current OnlineID, from
' the database into the form's second set of debtor controls. ReadData and ReadOnline take no
' arguments, so each query reaches them through the shared members m_strSQL, m_strErrorLine and
' m_strWhichRead. The rows come back in m_recSelect1, m_recSelect2 or m_recSelectLock, according
' to that selector. The steps run in a fixed order: employer, bank and asset details, the court
' name, the main debtor record, the search history, then a lock check. The lock check either makes
' debtor 2 read-only or records the current user as its holder. Afterwards the change flag is
' reset, and the account's judgment or collection choice is pressed onto the debtor's own flags.
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Reflection.Emit
Imports Microsoft.Office.Interop


Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

#Region "Methods"

    ''' <summary>
    ''' Fills every debtor 2 control from four tables, then checks and takes the record lock.
    ''' m_strDebtor2ID, m_strAccountNumber and the p_ arrays indexed by p_shoDataBase must already
    ''' hold the right values, because every WHERE clause is built from them.
    ''' </summary>
    Private Sub PopulateDebtor2()
        'This will populate any other debtor based on an IDNumber

        Dim strSQL As String
        ' Scratch text for each column in turn. Every value is trimmed, so the test strField > ""
        ' is true for any non-blank value, and a blank or NULL column leaves its control
        ' untouched.
        Dim strField As String
        Dim strTemp As String
        ' Used only in the search history loop. By the end of each pass, strPosted holds the
        ' two-digit month, strIsNumber the two-digit day, and strDate the reformatted date.
        Dim strPosted As String
        Dim strIsNumber As String
        ' Holds the LocateRI value of a search row, which is later used as the RecordID key into
        ' POELocates.
        Dim strTime As String
        Dim strDate As String
        ' Loop counter and last index for the search history rows; both are Short.
        Dim shoEntryCounter As Short
        Dim shoEntries As Short
        ' Holds the four-character year cut from the end of each converted search date.
        Dim strWork As String

        ' The wait cursor stays until the last statement of this method puts back the default
        ' cursor.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Must run before anything is filled. The text boxes below are written only when their
        ' column is non-blank, so without this clear a blank column would keep showing the
        ' previous debtor's value.
        ClearDebtor2()

        'Populates Debtor 2 Parties name and address---------------------------------------------------------------------
        strSQL = "SELECT DebtorsOther.* FROM DebtorsOther WHERE idnumber = '" & Replace(m_strDebtor2ID, "'", "''") & "'"
        ' Rows marked for deletion are skipped; a NULL NeedDelete counts as not marked. Every
        ' query in this method repeats this filter except the POELocates lookup.
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' Replace doubles each single quote so that the value stays inside its SQL string literal;
        ' for example, ab'c becomes ab''c. The same escaping is applied to every value
        ' concatenated into a query here.
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        ' ReadData has no parameters, so the query text is handed over in this member.
        m_strSQL = strSQL
        ' Captures the source line number of this statement from the current stack frame; it is 0
        ' when no debugging symbols are available. It is set anew before every query, so it always
        ' refers to the query about to run.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Selector "1" makes the result arrive in m_recSelect1, which the next line inspects.
        m_strWhichRead = "1"
        ReadData()
        ' Only the first row is used. With no row, the employer, bank, asset and other fields stay
        ' as ClearDebtor2 left them, and this block runs whether or not a Debtors row exists
        ' later.
        If m_recSelect1.Rows.Count > 0 Then
            strField = Trim(m_recSelect1.Rows.Item(0)("ENAME").ToString)
            If strField > "" Then txtENAME2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("EADDRESS").ToString)
            If strField > "" Then txtEADDRESS2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("EPHONE").ToString)
            If strField > "" Then txtEPHONE2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("EDATE").ToString)
            ' CDate parses the text and the resulting Date is converted back to a String for Text.
            ' A midnight time part is dropped by that conversion, so a stored date shows as date
            ' only. Text that cannot be parsed as a date throws here, as on every CDate line
            ' below.
            If strField > "" Then txtEDATE2.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("EContact_Name").ToString)
            If strField > "" Then txtEContact_Name2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("BANKNAME").ToString)
            ' The first bank's columns map to controls ending in 12 and the second bank's (the
            ' columns ending in 2) to controls ending in 22. The same pattern applies to the
            ' assets below.
            If strField > "" Then txtBANKNAME12.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("BADDRESS").ToString)
            If strField > "" Then txtBADDRESS12.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("BankPhone").ToString)
            If strField > "" Then txtBankPhone12.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("ROUTINGNUMBER").ToString)
            If strField > "" Then txtROUTINGNUMBER12.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("ACCOUNT").ToString)
            If strField > "" Then txtACCOUNT12.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("BANKDATE").ToString)
            If strField > "" Then txtBANKDATE12.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("BANKNAME2").ToString)
            If strField > "" Then txtBANKNAME22.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("BADDRESS2").ToString)
            If strField > "" Then txtBADDRESS22.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("BankPhone2").ToString)
            If strField > "" Then txtBankPhone22.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("ROUTINGNUMBER2").ToString)
            If strField > "" Then txtROUTINGNUMBER22.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("ACCOUNT2").ToString)
            If strField > "" Then txtACCOUNT22.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("BANKDATE2").ToString)
            If strField > "" Then txtBANKDATE22.Text = CDate(strField)

            strField = Trim(m_recSelect1.Rows.Item(0)("ASSETS").ToString)
            If strField > "" Then txtASSETS12.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("ASSETSDATE").ToString)
            If strField > "" Then txtASSETSDATE12.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("ASSET2").ToString)
            If strField > "" Then txtASSETS22.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("ASSET2DATE").ToString)
            If strField > "" Then txtASSETSDATE22.Text = CDate(strField)

            ' The four OTHER columns and their dates map to controls numbered 12, 22, 32 and 42.
            strField = Trim(m_recSelect1.Rows.Item(0)("OTHER1").ToString)
            If strField > "" Then txtOTHER12.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("OTHER2").ToString)
            If strField > "" Then txtOTHER22.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("OTHER3").ToString)
            If strField > "" Then txtOTHER32.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("OTHER4").ToString)
            If strField > "" Then txtOTHER42.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("Other1Date").ToString)
            If strField > "" Then txtOtherDate12.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("Other2Date").ToString)
            If strField > "" Then txtOtherDate22.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("Other3Date").ToString)
            If strField > "" Then txtOtherDate32.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("Other4Date").ToString)
            If strField > "" Then txtOtherDate42.Text = CDate(strField)
        End If

        'Populates debtor 2 name for Court-------------------------------------------------------------------------------
        strSQL = "SELECT D_Name4Court FROM Name4Court WHERE idnumber = '" & Replace(m_strDebtor2ID, "'", "''") & "'"
        ' Unlike the other tables here, Name4Court is also filtered by AccountNumber, so the court
        ' name is tied to this account as well as to the debtor.
        strSQL = strSQL & " AND AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = False or NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        ' Only the D_Name4Court column is read; with no matching row the box stays cleared.
        If m_recSelect1.Rows.Count > 0 Then
            strField = Trim(m_recSelect1.Rows.Item(0)("D_Name4Court").ToString)
            If strField > "" Then txtD_Name4Court2.Text = strField
        End If


        'Populates Debtor 2 Name----------------------------------------------------------------------------------------
        strSQL = "SELECT Debtors.* FROM Debtors WHERE idnumber = '" & Replace(m_strDebtor2ID, "'", "''") & "'"
        ' The main Debtors row is read here with ReadData; the same query is run again further
        ' down through ReadOnline for the lock check.
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        ' Everything in this block, including EnableDebtor2, the active check box and
        ' NameDebtorTab2, happens only when a Debtors row exists. With no row, debtor 2 stays
        ' cleared and is not enabled.
        If m_recSelect1.Rows.Count > 0 Then
            EnableDebtor2()

            ' Each flag box is set False before its column is read, so only the text TRUE in any
            ' case checks it. A NULL column gives an empty string and leaves the box unchecked.
            chkActiveDebtor2.Checked = True
            chkUpLowD2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("UpLow").ToString)
            If UCase(strField) = "TRUE" Then chkUpLowD2.Checked = True
            chkMarkDebtor2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Marked").ToString)
            If UCase(strField) = "TRUE" Then chkMarkDebtor2.Checked = True

            strField = Trim(m_recSelect1.Rows.Item(0)("D_LAST_NAME").ToString)
            If strField > "" Then txtD_LAST_NAME2.Text = strField
            ' Stored even when empty, so this member holds exactly the loaded last name, while the
            ' text box keeps its cleared value.
            m_strDebtor2LastNameChanged = strField

            strField = Trim(m_recSelect1.Rows.Item(0)("D_FIRST_NAME").ToString)
            If strField > "" Then txtD_FIRST_NAME2.Text = strField
            ' Like the last name above, this keeps the first name exactly as loaded, blank
            ' included.
            m_strDebtor2FirstNameChanged = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("D_MAILNAME").ToString)
            If strField > "" Then txtD_MAILNAME2.Text = strField

            strField = Trim(m_recSelect1.Rows.Item(0)("D_ADDRESS").ToString)
            If strField > "" Then txtD_ADDRESS2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("D_CITY").ToString)
            If strField > "" Then txtD_CITY2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("D_State").ToString)
            If strField > "" Then txtD_State2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("D_Zip").ToString)
            If strField > "" Then txtD_Zip2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("Address_Date").ToString)
            ' Address dates go through CDate like the other dates, showing the date without a
            ' midnight time.
            If strField > "" Then txtAddress_Date2.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("Address_Verified_Date").ToString)
            If strField > "" Then txtAddress_Verified_Date2.Text = CDate(strField)

            chkVerifiedAddress2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("VerifiedAddress").ToString)
            ' VerifiedAddress sets the check box here, and that check box then decides the colour
            ' of the four address boxes just below.
            If UCase(strField) = "TRUE" Then chkVerifiedAddress2.Checked = True

            If chkVerifiedAddress2.Checked = True Then
                ' Verified addresses take the back colour of txtAddress_Date1 and unverified ones
                ' the colour of txtBackColor. Both colours are copied from existing controls
                ' rather than named here.
                txtD_ADDRESS2.BackColor = txtAddress_Date1.BackColor
                txtD_CITY2.BackColor = txtAddress_Date1.BackColor
                txtD_State2.BackColor = txtAddress_Date1.BackColor
                txtD_Zip2.BackColor = txtAddress_Date1.BackColor
            Else
                txtD_ADDRESS2.BackColor = txtBackColor.BackColor
                txtD_CITY2.BackColor = txtBackColor.BackColor
                txtD_State2.BackColor = txtBackColor.BackColor
                txtD_Zip2.BackColor = txtBackColor.BackColor
            End If
            strField = Trim(m_recSelect1.Rows.Item(0)("Landlord").ToString)
            If strField > "" Then TxtLandlord2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("Landlord_Date").ToString)
            ' A column holding this placeholder date and time is blanked, so the date box stays
            ' empty instead of showing it. The same rule is applied to every Search date below.
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtLandlor_Date2.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("CountyResidence").ToString)
            If strField > "" Then txtCountyResidence2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("D_PHONE1").ToString)
            If strField > "" Then txtD_PHONE12.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("Phone1Date").ToString)
            If strField > "" Then txtPhone1Date2.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("D_PHONE2").ToString)
            If strField > "" Then txtD_PHONE22.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("Phone2Date").ToString)
            If strField > "" Then txtPhone2Date2.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("D_SSN").ToString)
            ' Cleared first so that a debtor without an SSN never shows the digits of a previous
            ' debtor.
            lblLast4SSN2.Text = ""
            If strField > "" Then
                txtD_SSN2.Text = strField
                ' Only a value of at least four characters fills the label. For example, an
                ' 11-character value shows its final 4 characters, separators included if any fall
                ' there.
                If Len(strField) > 3 Then lblLast4SSN2.Text = Microsoft.VisualBasic.Right(strField, 4)
            End If
            strField = Trim(m_recSelect1.Rows.Item(0)("D_DOB").ToString)
            If strField > "" Then txtD_DOB2.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("D_EMAIL").ToString)
            If strField > "" Then txtD_EMAIL2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("D_GENDER").ToString)
            If strField > "" Then txtD_GENDER2.Text = strField

            strField = Trim(m_recSelect1.Rows.Item(0)("D_DL").ToString)
            If strField > "" Then txtD_DL2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("D_DL_STATE").ToString)
            If strField > "" Then txtD_DL_STATE2.Text = strField

            strField = Trim(m_recSelect1.Rows.Item(0)("Score1").ToString)
            If strField > "" Then txtScore12.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("Score2").ToString)
            If strField > "" Then txtScore22.Text = strField

            strField = Trim(m_recSelect1.Rows.Item(0)("AKA").ToString)
            If strField > "" Then txtAKA2.Text = strField

            strField = Trim(m_recSelect1.Rows.Item(0)("UserDefinedD1").ToString)
            If strField > "" Then txtUserDefinedD21.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("UserDefinedD2").ToString)
            If strField > "" Then txtUserDefinedD22.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("UserDefinedD3").ToString)
            If strField > "" Then txtUserDefinedD23.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("UserDefinedD4").ToString)
            If strField > "" Then txtUserDefinedD24.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("UserDefinedD5").ToString)
            If strField > "" Then txtUserDefinedD25.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("UserDefinedD6").ToString)
            If strField > "" Then txtUserDefinedD26.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("UserDefinedD7").ToString)
            If strField > "" Then txtUserDefinedD27.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("UserDefinedD8").ToString)
            If strField > "" Then txtUserDefinedD28.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("UserDefinedD9").ToString)
            If strField > "" Then txtUserDefinedD29.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("UserDefinedD10").ToString)
            If strField > "" Then txtUserDefinedD210.Text = strField

            strField = Trim(m_recSelect1.Rows.Item(0)("D_SPOUSE_NAME").ToString)
            If strField > "" Then txtD_SPOUSE_NAME2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("D_SPOUSE_SSN").ToString)
            If strField > "" Then txtD_SPOUSE_SSN2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("D_SPOUSE_DOB").ToString)
            If strField > "" Then txtD_SPOUSE_DOB2.Text = CDate(strField)
            strField = Trim(m_recSelect1.Rows.Item(0)("D_SPOUSE_DL").ToString)
            If strField > "" Then txtD_SPOUSE_DL2.Text = strField
            strField = Trim(m_recSelect1.Rows.Item(0)("D_SPOUSE_DL_STATE").ToString)
            If strField > "" Then txtD_SPOUSE_DL_STATE2.Text = strField

            strField = Trim(m_recSelect1.Rows.Item(0)("Remarks").ToString)
            If strField > "" Then txtDebtorRemarks2.Text = strField

            ' These four flags follow the same reset-then-TRUE pattern as the flags above.
            chkDead_End2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Dead_End").ToString)
            If UCase(strField) = "TRUE" Then chkDead_End2.Checked = True
            chkNoDoPOESearches2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("NoDoPOESearches").ToString)
            If UCase(strField) = "TRUE" Then chkNoDoPOESearches2.Checked = True
            chkNoDoBankSearches2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("NoDoBankSearches").ToString)
            If UCase(strField) = "TRUE" Then chkNoDoBankSearches2.Checked = True
            chkSSI2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("SSI").ToString)
            If UCase(strField) = "TRUE" Then chkSSI2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("DoNotCall").ToString)
            ' DoNotCall is compared with "1" rather than TRUE, so this column's text form differs
            ' from the other flags. This box is only ever set to True in this method.
            If strField = "1" Then chkDoNotCall2.Checked = True

            ' Skiptrace and Search02 to Search15 each pair a Needed flag with a date. The flag is
            ' reset then set on TRUE, and the date is blanked when it holds the placeholder value.
            chkSkiptrace_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Skiptrace_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSkiptrace_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Skiptrace_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSkiptrace_Date2.Text = CDate(strField)

            chkSearch02_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search02_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch02_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search02_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch02_Date2.Text = CDate(strField)

            chkSearch03_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search03_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch03_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search03_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch03_Date2.Text = CDate(strField)

            chkSearch04_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search04_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch04_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search04_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch04_Date2.Text = CDate(strField)

            chkSearch05_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search05_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch05_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search05_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch05_Date2.Text = CDate(strField)

            chkSearch06_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search06_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch06_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search06_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch06_Date2.Text = CDate(strField)

            chkSearch07_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search07_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch07_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search07_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch07_Date2.Text = CDate(strField)

            chkSearch08_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search08_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch08_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search08_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch08_Date2.Text = CDate(strField)

            chkSearch09_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search09_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch09_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search09_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch09_Date2.Text = CDate(strField)

            chkSearch10_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search10_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch10_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search10_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch10_Date2.Text = CDate(strField)

            chkSearch11_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search11_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch11_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search11_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch11_Date2.Text = CDate(strField)

            chkSearch12_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search12_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch12_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search12_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch12_Date2.Text = CDate(strField)

            chkSearch13_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search13_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch13_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search13_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch13_Date2.Text = CDate(strField)

            chkSearch14_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search14_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch14_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search14_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch14_Date2.Text = CDate(strField)

            chkSearch15_Needed2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Search15_Needed").ToString)
            If UCase(strField) = "TRUE" Then chkSearch15_Needed2.Checked = True
            strField = Trim(m_recSelect1.Rows.Item(0)("Search15_Date").ToString)
            If strField = "1/1/1900 12:00:00 AM" Then strField = ""
            If strField > "" Then txtSearch15_Date2.Text = CDate(strField)

            ' Payment and execution flags use the same reset-then-TRUE rule.
            chkActivePayment2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Active_Payment").ToString)
            If UCase(strField) = "TRUE" Then chkActivePayment2.Checked = True
            chkActiveExecution2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Active_Execution").ToString)
            If UCase(strField) = "TRUE" Then chkActiveExecution2.Checked = True
            chkPossExecution2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Poss_Execution").ToString)
            If UCase(strField) = "TRUE" Then chkPossExecution2.Checked = True

            ' These stored flags can be overridden near the end of the method by the account-level
            ' judgment or collection radio buttons.
            chkIsJudgment2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Judgment").ToString)
            If UCase(strField) = "TRUE" Then chkIsJudgment2.Checked = True
            chkIsCollection2.Checked = False
            strField = Trim(m_recSelect1.Rows.Item(0)("Collection").ToString)
            If UCase(strField) = "TRUE" Then chkIsCollection2.Checked = True

            strField = Trim(m_recSelect1.Rows.Item(0)("LastResult").ToString)
            ' The combo box text is assigned directly from the column rather than by selecting an
            ' item.
            If strField > "" Then cboLastResult2.Text = strField
            ' The age label is blanked when there is no date of birth and recalculated only when
            ' the box holds a parseable date. Otherwise the label keeps its earlier text.
            If txtD_DOB2.Text = "" Then lblAge2.Text = ""
            If txtD_DOB2.Text > "" And IsDate(txtD_DOB2.Text) Then
                Dim dte As DateTime = DateTime.Parse(txtD_DOB2.Text)
                Dim intAge As Long
                ' Age is the day count divided by 365.25, with Int taking the floor. For example,
                ' 10,000 days gives 27.38, which shows as 27; the quarter day approximates leap
                ' years.
                intAge = DateDiff(DateInterval.Day, dte, Today)
                intAge = Int(intAge / 365.25)
                ' Str puts a leading space before a non-negative number, and Trim removes it so
                ' the label reads 27 and not " 27".
                lblAge2.Text = Trim(Str(intAge))
            End If
            ' The ID box and the tab caption are set only after the row has loaded, so
            ' NameDebtorTab2 sees the filled name fields.
            txtIdNumber2.Text = m_strDebtor2ID
            NameDebtorTab2()
        End If

        'Populate Location Searched Info-----------------------------------------------------------------------------------
        lstSearches2.Items.Clear()
        ' The search history list is rebuilt from scratch for each load. The rows are newest first
        ' because of the ORDER BY below.
        strSQL = "SELECT LocateRI, LocateDate"
        strSQL = strSQL & " FROM SearchDates WHERE idnumber = '" & Replace(m_strDebtor2ID, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " ORDER BY LocateDate Desc;"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Selector "2" puts these rows in m_recSelect2. The lookups inside the loop read into
        ' m_recSelect1, so they do not replace the rows being looped over.
        m_strWhichRead = "2"
        ReadData()
        If m_recSelect2.Rows.Count > 0 Then
            ' The surrounding If skips the loop when there are no rows, so the last index is never
            ' -1 here.
            shoEntries = m_recSelect2.Rows.Count - 1
            For shoEntryCounter = 0 To shoEntries
                strDate = Trim(m_recSelect2.Rows.Item(shoEntryCounter)("LocateDate").ToString)
                strTime = Trim(m_recSelect2.Rows.Item(shoEntryCounter)("LocateRI").ToString)
                ' An empty LocateDate is replaced by the placeholder date so that CDate does not
                ' throw; such rows still appear in the list if their locate name is found.
                If strDate = "" Then strDate = "1/1/1900"
                ' Assigning the Date back to a String gives text with no time part for a midnight
                ' value. The steps below expect month/day/year with the four-digit year at the
                ' end.
                strDate = CDate(strDate)
                ' Worked example: 3/7/2021 gives a year of 2021; the remaining 3/7 gives strPosted
                ' 3/, a day of 07 and a month of 03. The result is 03/07/2021, with month and day
                ' each padded to two digits.
                strWork = Microsoft.VisualBasic.Right(strDate, 4) ' the year
                strDate = Microsoft.VisualBasic.Left(strDate, Len(strDate) - 5)
                strPosted = Microsoft.VisualBasic.Left(strDate, InStr(strDate, "/"))
                strIsNumber = "0" & Microsoft.VisualBasic.Right(strDate, Len(strDate) - Len(strPosted))
                strIsNumber = Microsoft.VisualBasic.Right(strIsNumber, 2)
                strPosted = "0" & Microsoft.VisualBasic.Left(strPosted, Len(strPosted) - 1)
                strPosted = Microsoft.VisualBasic.Right(strPosted, 2)
                strDate = strPosted & "/" & strIsNumber & "/" & strWork
                ' LocateRI is used as the RecordID of a POELocates row, and that row's LocateName
                ' supplies the text shown beside the date.
                strSQL = "SELECT LocateName FROM POELocates WHERE RecordID = '" & Replace(strTime, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadData()
                ' A search row whose RecordID has no matching locate is left out, so the list can
                ' hold fewer entries than SearchDates has rows.
                If m_recSelect1.Rows.Count > 0 Then
                    strTemp = Trim(m_recSelect1.Rows.Item(0)("LocateName").ToString)
                    lstSearches2.Items.Add(strDate & "  " & strTemp)
                End If
            Next
        End If

        ' The Debtors row is read again, this time through ReadOnline, only to find out who
        ' currently has it open.
        strSQL = "SELECT Debtors.* FROM Debtors WHERE idnumber = '" & Replace(m_strDebtor2ID, "'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Selector "lock" makes ReadOnline return its rows in m_recSelectLock rather than in the
        ' tables used above.
        m_strWhichRead = "lock"
        ReadOnline()
        ' Reset before the check, so a missing row or an empty WhoOpened counts as not locked.
        m_strWhoOpenedD2 = ""
        If m_recSelectLock.Rows.Count > 0 Then
            m_strWhoOpenedD2 = Trim(m_recSelectLock.Rows.Item(0)("WhoOpened").ToString)
            m_strWhoOpenedD2 = UCase(m_strWhoOpenedD2)
        End If
        m_shoIsLockedD2 = 0
        ' The lock applies only when the holder is non-empty and differs from the current user;
        ' both sides are compared in upper case. A debtor the current user already holds is
        ' therefore treated as unlocked.
        If m_strWhoOpenedD2 > "" And UCase(m_strWhoOpenedD2) <> UCase(p_strUserID(p_shoDataBase)) Then
            lblDebtor2.Text = Trim("This debtor is locked by: " & m_strWhoOpenedD2)
            ' The lock message panel is brought in front of the debtor 2 controls and made
            ' visible.
            PnlD2.BringToFront()
            PnlD2.Visible = True
            ' m_shoIsLockedD2 = 1 both marks debtor 2 as held by someone else and stops the
            ' WhoOpened update below from running.
            m_shoIsLockedD2 = 1
            ' Every editable debtor 2 text box, including those filled from DebtorsOther and
            ' Name4Court, is made read-only.
            txtD_LAST_NAME2.ReadOnly = True
            txtD_FIRST_NAME2.ReadOnly = True
            txtD_MAILNAME2.ReadOnly = True
            txtD_Name4Court2.ReadOnly = True
            txtD_ADDRESS2.ReadOnly = True
            txtD_CITY2.ReadOnly = True
            txtD_State2.ReadOnly = True
            txtD_Zip2.ReadOnly = True
            txtAddress_Date2.ReadOnly = True
            txtAddress_Verified_Date2.ReadOnly = True
            TxtLandlord2.ReadOnly = True
            txtLandlor_Date2.ReadOnly = True
            txtCountyResidence2.ReadOnly = True
            txtD_PHONE12.ReadOnly = True
            txtPhone1Date2.ReadOnly = True
            txtD_PHONE22.ReadOnly = True
            txtPhone2Date2.ReadOnly = True
            txtD_SSN2.ReadOnly = True
            txtD_DOB2.ReadOnly = True
            txtD_EMAIL2.ReadOnly = True
            txtD_GENDER2.ReadOnly = True
            txtD_DL2.ReadOnly = True
            txtD_DL_STATE2.ReadOnly = True
            txtScore12.ReadOnly = True
            txtScore22.ReadOnly = True
            txtAKA2.ReadOnly = True
            txtD_SPOUSE_NAME2.ReadOnly = True
            txtD_SPOUSE_SSN2.ReadOnly = True
            txtD_SPOUSE_DOB2.ReadOnly = True
            txtD_SPOUSE_DL2.ReadOnly = True
            txtD_SPOUSE_DL_STATE2.ReadOnly = True
            txtENAME2.ReadOnly = True
            txtEADDRESS2.ReadOnly = True
            txtEPHONE2.ReadOnly = True
            txtEDATE2.ReadOnly = True
            txtEContact_Name2.ReadOnly = True
            txtBANKNAME12.ReadOnly = True
            txtBankPhone12.ReadOnly = True
            txtBADDRESS12.ReadOnly = True
            txtROUTINGNUMBER12.ReadOnly = True
            txtACCOUNT12.ReadOnly = True
            txtBANKDATE12.ReadOnly = True
            txtBANKNAME22.ReadOnly = True
            txtBankPhone22.ReadOnly = True
            txtBADDRESS22.ReadOnly = True
            txtROUTINGNUMBER22.ReadOnly = True
            txtACCOUNT22.ReadOnly = True
            txtBANKDATE22.ReadOnly = True
            txtASSETS12.ReadOnly = True
            txtASSETS22.ReadOnly = True
            txtASSETSDATE12.ReadOnly = True
            txtASSETSDATE22.ReadOnly = True
            txtOTHER12.ReadOnly = True
            txtOTHER22.ReadOnly = True
            txtOTHER32.ReadOnly = True
            txtOTHER42.ReadOnly = True
            txtOtherDate12.ReadOnly = True
            txtOtherDate22.ReadOnly = True
            txtOtherDate32.ReadOnly = True
            txtOtherDate42.ReadOnly = True
            txtSkiptrace_Date2.ReadOnly = True
            txtSearch02_Date2.ReadOnly = True
            txtSearch03_Date2.ReadOnly = True
            txtSearch04_Date2.ReadOnly = True
            txtSearch05_Date2.ReadOnly = True
            txtSearch06_Date2.ReadOnly = True
            txtSearch07_Date2.ReadOnly = True
            txtSearch08_Date2.ReadOnly = True
            txtSearch09_Date2.ReadOnly = True
            txtSearch10_Date2.ReadOnly = True
            txtSearch11_Date2.ReadOnly = True
            txtSearch12_Date2.ReadOnly = True
            txtSearch13_Date2.ReadOnly = True
            txtSearch14_Date2.ReadOnly = True
            txtSearch15_Date2.ReadOnly = True
            ' The fifteen Pick buttons, one per skiptrace and search row, are disabled too.
            Pick1_2.Enabled = False
            Pick2_2.Enabled = False
            Pick3_2.Enabled = False
            Pick4_2.Enabled = False
            Pick5_2.Enabled = False
            Pick6_2.Enabled = False
            Pick7_2.Enabled = False
            Pick8_2.Enabled = False
            Pick9_2.Enabled = False
            Pick10_2.Enabled = False
            Pick11_2.Enabled = False
            Pick12_2.Enabled = False
            Pick13_2.Enabled = False
            Pick14_2.Enabled = False
            Pick15_2.Enabled = False
            ' Remarks, the new-notes box and the ten user-defined fields close out the read-only
            ' list.
            txtDebtorRemarks2.ReadOnly = True
            txtNewNotes2.ReadOnly = True
            txtUserDefinedD21.ReadOnly = True
            txtUserDefinedD22.ReadOnly = True
            txtUserDefinedD23.ReadOnly = True
            txtUserDefinedD24.ReadOnly = True
            txtUserDefinedD25.ReadOnly = True
            txtUserDefinedD26.ReadOnly = True
            txtUserDefinedD27.ReadOnly = True
            txtUserDefinedD28.ReadOnly = True
            txtUserDefinedD29.ReadOnly = True
            txtUserDefinedD210.ReadOnly = True
        End If

        ' Reached when no other user holds the lock, including when the Debtors row is missing; in
        ' that case the UPDATE matches no row.
        If m_shoIsLockedD2 = 0 Then
            'MODE 1 ONLY lock the debtor when going to edit mode (On menu debtor into updata mode)
            If p_shoMaster = 1 Then
                ' When p_shoMaster is 1, WhoOpened is cleared instead of being set to the current
                ' user.
                strSQL = "UPDATE Debtors SET WhoOpened = ''"
            Else
                strSQL = "UPDATE Debtors SET WhoOpened = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
            End If
            strSQL = strSQL & " WHERE IdNumber = '" & Replace(m_strDebtor2ID, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            ' Here m_strErrorLine is set before m_strSQL, the reverse of the reads above; both are
            ' only read once WriteOnline runs.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' WriteOnline, like ReadOnline, takes the statement from m_strSQL.
            WriteOnline()
        End If

        'Populate the document list
        PopulateDocList()

        ' Reset after every control has been filled, so that anything that set this flag during
        ' loading starts debtor 2 from 0.
        m_shoDebtor2Changed = 0

        ' The account-level radio buttons win over the debtor's stored flags. Judgment forces
        ' judgment on and collection off, and Collection does the reverse. Each box is written
        ' only when it differs, and these writes come after the change flag reset.
        If rdoJudgment.Checked = True Then
            If chkIsJudgment2.Checked = False Then chkIsJudgment2.Checked = True
            If chkIsCollection2.Checked = True Then chkIsCollection2.Checked = False
        End If

        If RdoCollection.Checked = True Then
            If chkIsJudgment2.Checked = True Then chkIsJudgment2.Checked = False
            If chkIsCollection2.Checked = False Then chkIsCollection2.Checked = True
        End If

        ' The pull lists for address and name are rebuilt last, after all debtor 2 fields are
        ' loaded.
        PopDebtorPullAddress()
        PopDebtorPullName()

        ' Restores the normal cursor that was replaced by the wait cursor at the start.
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

#End Region

End Class
