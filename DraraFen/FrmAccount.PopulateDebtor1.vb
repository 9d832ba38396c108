' Fills the debtor 1 half of the account form from the database and then claims an edit lock on
' that debtor. Each query is built into the shared m_strSQL, tagged with m_strWhichRead and
' m_strErrorLine, and run through ReadData or ReadOnline. Its rows are then read back from
' m_recSelect1, m_recSelect2 or m_recSelectLock. The data comes from debtorsOther, Name4Court,
' debtors, SearchDates with POELocates, and a WhoOpened read on debtors. These reads are keyed by
' m_strDebtor1ID, or by a record id for POELocates, and by the OnlineID of the current database.
' After the fields are filled, the lock is either shown or written, the document and pull routines
' are called, and the change flag is reset.
Imports System.Resources
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared.ParameterDirection


Imports Microsoft.Win32
Imports Microsoft.Office.Interop
Imports Word = Microsoft.Office.Interop.Word

Imports System.Data.OleDb
Imports System.Data.SqlClient


Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Reads every value for the debtor named by m_strDebtor1ID, which must be set before the call;
    ''' m_strAccountNumber must also be set for the court name lookup. Nothing is returned. The
    ''' results are the control contents plus m_strWhoOpenedD1, m_shoIsLockedD1,
    ''' m_strDebtor1LastNameChanged, m_strDebtor1FirstNameChanged and m_shoDebtor1Changed. When a
    ''' table has no matching row, its controls keep the state they had right after ClearDebtor1.
    ''' </summary>
    Private Sub PopulateDebtor1()

        ' The wait cursor is put back to the default only at the last line, after all reads, the
        ' lock write and the helper calls.
        Cursor.Current = Cursors.WaitCursor
        ' Clearing has to come first, because every assignment below writes a control only when
        ' its column holds non-empty text. Without it, an empty column would leave the previous
        ' debtor's value on screen.
        ClearDebtor1()

        'Find/Read Debtor other db Record
        Dim strNull As String
        ' Single quotes in the id are doubled so the value stays inside its SQL string literal;
        ' for example, O'Neil becomes 'O''Neil'. The same doubling is applied to every value
        ' placed in a query in this method.
        m_strSQL = "SELECT debtorsOther.* FROM debtorsOther WHERE idnumber = '" & Replace(m_strDebtor1ID, "'", "''") & "'"
        ' Rows flagged for deletion are skipped, and a NULL flag counts as not deleted.
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' Restricts the row to the OnlineID of the currently selected database, with p_shoDataBase
        ' indexing the p_strOnlineID array.
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        ' Stores the source line number of this statement in m_strErrorLine ahead of the read.
        ' GetFileLineNumber gives 0 when no debug symbols are available. The same step comes
        ' before every read and write below.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' With m_strWhichRead set to "1", the result of this read is taken from m_recSelect1 on
        ' the next lines.
        m_strWhichRead = "1"
        ReadData()
        ' Only the first row is used and any further matching rows are ignored. When no row
        ' matches, every employer, bank, asset and other field stays cleared.
        If m_recSelect1.Rows.Count > 0 Then

            'ENAME
            strNull = Trim(m_recSelect1.Rows(0).Item("ENAME").ToString)
            ' The string test strNull > "" is true for any non-empty text. A NULL column gives ""
            ' through ToString, so blank and NULL columns never overwrite a control.
            If strNull > "" Then txtENAME1.Text = strNull


            'EADDRESS
            strNull = Trim((m_recSelect1.Rows(0).Item("EADDRESS").ToString))
            If strNull > "" Then txtEADDRESS1.Text = strNull

            'EPhone
            strNull = Trim((m_recSelect1.Rows(0).Item("EPHONE").ToString))
            If strNull > "" Then txtEPHONE1.Text = strNull

            'EDATE
            strNull = Trim((m_recSelect1.Rows(0).Item("EDATE").ToString))
            ' CDate turns the stored text into a Date, and the Text assignment turns it back into
            ' a string, which drops a midnight time. Under a US date format, "3/5/2020 12:00:00
            ' AM" is shown as "3/5/2020". Non-empty text that cannot be read as a date makes CDate
            ' throw.
            If strNull > "" Then txtEDATE1.Text = CDate(strNull)

            'EContact_Name
            strNull = Trim(m_recSelect1.Rows(0).Item("EContact_Name").ToString())
            If strNull > "" Then txtEContact_Name1.Text = strNull
            'BANKNAME
            strNull = Trim(m_recSelect1.Rows(0).Item("BANKNAME").ToString())
            ' The bank, asset and other fields below repeat the same trim, non-empty test and
            ' assignment, with CDate applied only to the date columns.
            If strNull > "" Then txtBANKNAME11.Text = strNull
            'BADDRESS
            strNull = Trim(m_recSelect1.Rows(0).Item("BADDRESS").ToString())
            If strNull > "" Then txtBADDRESS11.Text = strNull
            'BankPhone
            strNull = Trim(m_recSelect1.Rows(0).Item("BankPhone").ToString())
            If strNull > "" Then txtBankPhone11.Text = strNull
            'ROUTINGNUMBER
            strNull = Trim(m_recSelect1.Rows(0).Item("ROUTINGNUMBER").ToString())
            If strNull > "" Then txtROUTINGNUMBER11.Text = strNull
            'ACCOUNT
            strNull = Trim(m_recSelect1.Rows(0).Item("ACCOUNT").ToString())
            If strNull > "" Then txtACCOUNT11.Text = strNull
            'BANKDATE
            strNull = Trim(m_recSelect1.Rows(0).Item("BANKDATE").ToString())
            If strNull > "" Then txtBANKDATE11.Text = CDate(strNull)
            'BANKNAME2
            strNull = Trim(m_recSelect1.Rows(0).Item("BANKNAME2").ToString())
            If strNull > "" Then txtBANKNAME21.Text = strNull
            'BADDRESS2
            strNull = Trim(m_recSelect1.Rows(0).Item("BADDRESS2").ToString())
            If strNull > "" Then txtBADDRESS21.Text = strNull
            'BankPhone2
            strNull = Trim(m_recSelect1.Rows(0).Item("BankPhone2").ToString())
            If strNull > "" Then txtBankPhone21.Text = strNull
            'ROUTINGNUMBER2
            strNull = Trim(m_recSelect1.Rows(0).Item("ROUTINGNUMBER2").ToString())
            If strNull > "" Then txtROUTINGNUMBER21.Text = strNull
            'ACCOUNT2
            strNull = Trim(m_recSelect1.Rows(0).Item("ACCOUNT2").ToString())
            If strNull > "" Then txtACCOUNT21.Text = strNull
            'BANKDATE2
            strNull = Trim(m_recSelect1.Rows(0).Item("BANKDATE2").ToString())
            If strNull > "" Then txtBANKDATE21.Text = CDate(strNull)
            'ASSETS
            strNull = Trim(m_recSelect1.Rows(0).Item("ASSETS").ToString())
            If strNull > "" Then txtASSETS11.Text = strNull
            'ASSETSDATE
            strNull = Trim(m_recSelect1.Rows(0).Item("ASSETSDATE").ToString())
            If strNull > "" Then txtASSETSDATE11.Text = CDate(strNull)
            'ASSET2
            strNull = Trim(m_recSelect1.Rows(0).Item("ASSET2").ToString())
            If strNull > "" Then txtASSETS21.Text = strNull
            'ASSET2DATE
            strNull = Trim(m_recSelect1.Rows(0).Item("ASSET2DATE").ToString())
            If strNull > "" Then txtASSETSDATE21.Text = CDate(strNull)
            'OTHER 1
            strNull = Trim(m_recSelect1.Rows(0).Item("OTHER1").ToString())
            If strNull > "" Then txtOTHER11.Text = strNull
            'OTHER 2
            strNull = Trim(m_recSelect1.Rows(0).Item("OTHER2").ToString())
            If strNull > "" Then txtOTHER21.Text = strNull
            'OTHER 3
            strNull = Trim(m_recSelect1.Rows(0).Item("OTHER3").ToString())
            If strNull > "" Then txtOTHER31.Text = strNull
            'OTHER 4
            strNull = Trim(m_recSelect1.Rows(0).Item("OTHER4").ToString())
            If strNull > "" Then txtOTHER41.Text = strNull
            'OTHER 1 DATE
            strNull = Trim(m_recSelect1.Rows(0).Item("Other1Date").ToString())
            If strNull > "" Then txtOtherDate11.Text = CDate(strNull)
            'OTHER 2 DATE
            strNull = Trim(m_recSelect1.Rows(0).Item("Other2Date").ToString())
            If strNull > "" Then txtOtherDate21.Text = CDate(strNull)
            'OTHER 3 DATE
            strNull = Trim(m_recSelect1.Rows(0).Item("Other3Date").ToString())
            If strNull > "" Then txtOtherDate31.Text = CDate(strNull)
            'OTHER 4 DATE
            strNull = Trim(m_recSelect1.Rows(0).Item("Other4Date").ToString())
            If strNull > "" Then txtOtherDate41.Text = CDate(strNull)
        End If

        'READ Name4Court Record
        m_strSQL = "SELECT D_Name4Court FROM Name4Court WHERE idnumber = '" & Replace(m_strDebtor1ID, "'", "''") & "'"
        ' The court name row is keyed by both the debtor id and m_strAccountNumber, not by the
        ' debtor id alone as the other debtor reads are.
        m_strSQL = m_strSQL & " AND AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = False or NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ' Only D_Name4Court is selected, and it reaches txtD_Name4Court1 only when non-empty.
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            strNull = Trim(m_recSelect1.Rows(0).Item("D_Name4Court").ToString())
            If strNull > "" Then txtD_Name4Court1.Text = strNull
        End If

        ' The main debtors row is read into m_recSelect1 again, which replaces the debtorsOther
        ' rows; those values have already been copied to the controls by this point.
        m_strSQL = "SELECT debtors.* FROM debtors WHERE idnumber = '" & Replace(m_strDebtor1ID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        ' Everything in this block depends on the debtors row existing: enabling the controls,
        ' checking the active box, filling the tabs and computing the age.
        If m_recSelect1.Rows.Count > 0 Then

            EnableDebtor1()
            chkActiveDebtor1.Checked = True
            ' Each flag checkbox from here on is first unchecked and then checked only when the
            ' column's text, upper-cased, is "TRUE". A Boolean column gives "True" through
            ' ToString. Any other value, including NULL, leaves the box unchecked.
            chkMarkDebtor1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Marked").ToString())
            If UCase(strNull) = "TRUE" Then chkMarkDebtor1.Checked = True
            chkUpLowD1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("UpLow").ToString)
            If UCase(strNull) = "TRUE" Then chkUpLowD1.Checked = True

            'Fill Name Tabs
            'Name Page
            strNull = Trim(m_recSelect1.Rows(0).Item("D_LAST_NAME").ToString())
            If strNull > "" Then txtD_LAST_NAME1.Text = strNull
            ' The loaded value is kept even when it is empty, unlike the textbox above it, so
            ' m_strDebtor1LastNameChanged holds exactly what was loaded for this debtor. The first
            ' name is kept the same way in m_strDebtor1FirstNameChanged.
            m_strDebtor1LastNameChanged = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("D_FIRST_NAME").ToString())
            If strNull > "" Then txtD_FIRST_NAME1.Text = strNull
            m_strDebtor1FirstNameChanged = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("D_MAILNAME").ToString())
            If strNull > "" Then txtD_MAILNAME1.Text = strNull

            'Address Page
            strNull = Trim(m_recSelect1.Rows(0).Item("D_ADDRESS").ToString())
            If strNull > "" Then txtD_ADDRESS1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("D_CITY").ToString())
            If strNull > "" Then txtD_CITY1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("D_State").ToString())
            If strNull > "" Then txtD_State1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("D_Zip").ToString())
            If strNull > "" Then txtD_Zip1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("Address_Date").ToString())
            If strNull > "" Then txtAddress_Date1.Text = CDate(strNull)
            strNull = Trim(m_recSelect1.Rows(0).Item("Address_Verified_Date").ToString())
            If strNull > "" Then txtAddress_Verified_Date1.Text = CDate(strNull)
            chkVerifiedAddress1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("VerifiedAddress").ToString())
            If UCase(strNull) = "TRUE" Then chkVerifiedAddress1.Checked = True
            ' The four address boxes take their back color from txtAddress_Date1 when the address
            ' is verified, and from the txtBackColor control otherwise. The color reflects the
            ' verified flag only as it stood at load time.
            If chkVerifiedAddress1.Checked Then
                txtD_ADDRESS1.BackColor = txtAddress_Date1.BackColor
                txtD_CITY1.BackColor = txtAddress_Date1.BackColor
                txtD_State1.BackColor = txtAddress_Date1.BackColor
                txtD_Zip1.BackColor = txtAddress_Date1.BackColor
            Else
                txtD_ADDRESS1.BackColor = txtBackColor.BackColor
                txtD_CITY1.BackColor = txtBackColor.BackColor
                txtD_State1.BackColor = txtBackColor.BackColor
                txtD_Zip1.BackColor = txtBackColor.BackColor
            End If

            'Landlord
            strNull = Trim(m_recSelect1.Rows(0).Item("Landlord").ToString())
            If strNull > "" Then TxtLandlord1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("Landlord_Date").ToString())
            ' A stored 1/1/1900 midnight is treated as no date, so the landlord date box stays
            ' blank for it. The test compares the exact text from ToString, so it matches only
            ' when the value renders in that US form. The same test is repeated for each search
            ' date below.
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtLandlor_Date1.Text = CDate(strNull)

            strNull = Trim(m_recSelect1.Rows(0).Item("CountyResidence").ToString())
            If strNull > "" Then txtCountyResidence1.Text = strNull


            'Phone Page
            strNull = Trim(m_recSelect1.Rows(0).Item("D_PHONE1").ToString())
            If strNull > "" Then txtD_PHONE11.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("Phone1Date").ToString())
            If strNull > "" Then txtPhone1Date1.Text = CDate(strNull)
            strNull = Trim(m_recSelect1.Rows(0).Item("D_PHONE2").ToString())
            If strNull > "" Then txtD_PHONE21.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("Phone2Date").ToString())
            If strNull > "" Then txtPhone2Date1.Text = CDate(strNull)

            'Info Page
            strNull = Trim(m_recSelect1.Rows(0).Item("D_SSN").ToString())
            ' The last-four label is blanked first so that a previous debtor's digits cannot
            ' remain when this debtor's value is empty or short.
            lblLast4SSN1.Text = ""
            If strNull > "" Then
                txtD_SSN1.Text = strNull
                ' Len > 3 means at least four characters. For a stored 12345678, the label shows
                ' 5678. A value of three or fewer characters leaves the label empty, while the
                ' full value still goes to txtD_SSN1.
                If Len(strNull) > 3 Then
                    lblLast4SSN1.Text = Strings.Right(strNull, 4)
                End If
            End If
            strNull = Trim(m_recSelect1.Rows(0).Item("D_DOB").ToString())
            If strNull > "" Then txtD_DOB1.Text = CDate(strNull)
            strNull = Trim(m_recSelect1.Rows(0).Item("D_EMAIL").ToString())
            If strNull > "" Then txtD_EMAIL1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("D_GENDER").ToString())
            If strNull > "" Then txtD_GENDER1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("D_DL").ToString())
            If strNull > "" Then txtD_DL1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("D_DL_STATE").ToString())
            If strNull > "" Then txtD_DL_STATE1.Text = strNull
            ' Scores are copied as text, with no numeric check.
            strNull = Trim(m_recSelect1.Rows(0).Item("Score1").ToString())
            If strNull > "" Then txtScore11.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("Score2").ToString())
            If strNull > "" Then txtScore21.Text = strNull

            'AKA/Remarks Page
            strNull = Trim(m_recSelect1.Rows(0).Item("AKA").ToString())
            If strNull > "" Then txtAKA1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("UserDefinedD1").ToString())
            If strNull > "" Then txtUserDefinedD11.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("UserDefinedD2").ToString())
            If strNull > "" Then txtUserDefinedD12.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("UserDefinedD3").ToString())
            If strNull > "" Then txtUserDefinedD13.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("UserDefinedD4").ToString())
            If strNull > "" Then txtUserDefinedD14.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("UserDefinedD5").ToString())
            If strNull > "" Then txtUserDefinedD15.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("UserDefinedD6").ToString())
            If strNull > "" Then txtUserDefinedD16.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("UserDefinedD7").ToString())
            If strNull > "" Then txtUserDefinedD17.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("UserDefinedD8").ToString())
            If strNull > "" Then txtUserDefinedD18.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("UserDefinedD9").ToString())
            If strNull > "" Then txtUserDefinedD19.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("UserDefinedD10").ToString())
            If strNull > "" Then txtUserDefinedD110.Text = strNull

            'Spouse
            strNull = Trim(m_recSelect1.Rows(0).Item("D_SPOUSE_NAME").ToString())
            If strNull > "" Then txtD_SPOUSE_NAME1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("D_SPOUSE_SSN").ToString())
            If strNull > "" Then txtD_SPOUSE_SSN1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("D_SPOUSE_DOB").ToString())
            If strNull > "" Then txtD_SPOUSE_DOB1.Text = CDate(strNull)
            strNull = Trim(m_recSelect1.Rows(0).Item("D_SPOUSE_DL").ToString())
            If strNull > "" Then txtD_SPOUSE_DL1.Text = strNull
            strNull = Trim(m_recSelect1.Rows(0).Item("D_SPOUSE_DL_STATE").ToString())
            If strNull > "" Then txtD_SPOUSE_DL_STATE1.Text = strNull

            'Remarks
            strNull = Trim(m_recSelect1.Rows(0).Item("Remarks").ToString())
            If strNull > "" Then txtDebtorRemarks1.Text = strNull

            'Dead End
            chkDead_End1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Dead_End").ToString())
            If UCase(strNull) = "TRUE" Then chkDead_End1.Checked = True

            chkNoDoPOESearches1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("NoDoPOESearches").ToString())
            If UCase(strNull) = "TRUE" Then chkNoDoPOESearches1.Checked = True

            chkNoDoBankSearches1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("NoDoBankSearches").ToString())
            If UCase(strNull) = "TRUE" Then chkNoDoBankSearches1.Checked = True

            chkSSI1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("SSI").ToString())
            If UCase(strNull) = "TRUE" Then chkSSI1.Checked = True

            ' DoNotCall is tested against "1" rather than "TRUE", and chkDoNotCall1 is not
            ' unchecked first. Any other value therefore leaves the box as it was after
            ' ClearDebtor1.
            strNull = Trim(m_recSelect1.Rows(0).Item("DoNotCall").ToString())
            If strNull = "1" Then chkDoNotCall1.Checked = True


            'Skiptrace Needed
            chkSkiptrace_Needed1.Checked = False
            ' Skiptrace and the fourteen numbered searches that follow share one pattern: a Needed
            ' checkbox using the TRUE test, plus a date box in which the 1/1/1900 midnight
            ' placeholder is shown blank.
            strNull = Trim(m_recSelect1.Rows(0).Item("Skiptrace_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSkiptrace_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Skiptrace_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSkiptrace_Date1.Text = CDate(strNull)

            'Search 02 Needed
            chkSearch02_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search02_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch02_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search02_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch02_Date1.Text = CDate(strNull)

            'Search 03 Needed
            chkSearch03_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search03_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch03_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search03_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch03_Date1.Text = CDate(strNull)

            'Search 04 Needed
            chkSearch04_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search04_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch04_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search04_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch04_Date1.Text = CDate(strNull)

            'Search 05 Needed
            chkSearch05_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search05_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch05_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search05_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch05_Date1.Text = CDate(strNull)

            'Search 06 Needed
            chkSearch06_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search06_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch06_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search06_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch06_Date1.Text = CDate(strNull)

            'Search 07 Needed
            chkSearch07_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search07_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch07_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search07_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch07_Date1.Text = CDate(strNull)

            'Search 08 Needed
            chkSearch08_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search08_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch08_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search08_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch08_Date1.Text = CDate(strNull)

            'Search 09 Needed
            chkSearch09_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search09_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch09_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search09_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch09_Date1.Text = CDate(strNull)

            'Search 10 Needed
            chkSearch10_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search10_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch10_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search10_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch10_Date1.Text = CDate(strNull)

            'Search 11 Needed
            chkSearch11_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search11_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch11_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search11_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch11_Date1.Text = CDate(strNull)

            'Search 12 Needed
            chkSearch12_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search12_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch12_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search12_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch12_Date1.Text = CDate(strNull)

            'Search 13 Needed
            chkSearch13_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search13_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch13_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search13_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch13_Date1.Text = CDate(strNull)

            'Search 14 Needed
            chkSearch14_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search14_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch14_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search14_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch14_Date1.Text = CDate(strNull)

            'Search 15 Needed
            chkSearch15_Needed1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Search15_Needed").ToString())
            If UCase(strNull) = "TRUE" Then chkSearch15_Needed1.Checked = True
            strNull = Trim(m_recSelect1.Rows(0).Item("Search15_Date").ToString())
            If strNull = "1/1/1900 12:00:00 AM" Then strNull = ""
            If strNull > "" Then txtSearch15_Date1.Text = CDate(strNull)


            ' The payment, execution, possible execution, judgment and collection flags use the
            ' same TRUE test. The judgment and collection boxes can be overridden near the end by
            ' the radio buttons.
            chkActivePayment1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Active_Payment").ToString())
            If UCase(strNull) = "TRUE" Then chkActivePayment1.Checked = True
            'chkActiveExecution1
            chkActiveExecution1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Active_Execution").ToString())
            If UCase(strNull) = "TRUE" Then chkActiveExecution1.Checked = True
            'chkPossExecution1 
            chkPossExecution1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Poss_Execution").ToString())
            If UCase(strNull) = "TRUE" Then chkPossExecution1.Checked = True
            'chkIsJudgment1
            chkIsJudgment1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Judgment").ToString())
            If UCase(strNull) = "TRUE" Then chkIsJudgment1.Checked = True
            'chkIsCollection1 
            chkIsCollection1.Checked = False
            strNull = Trim(m_recSelect1.Rows(0).Item("Collection").ToString())
            If UCase(strNull) = "TRUE" Then chkIsCollection1.Checked = True

            strNull = Trim(m_recSelect1.Rows(0).Item("LastResult").ToString())
            If strNull > "" Then cboLastResult1.Text = strNull

            ' The age is derived from the text just written to txtD_DOB1. An empty box clears the
            ' label, while non-empty text that is not a date leaves lblAge1 as it was.
            If txtD_DOB1.Text = "" Then lblAge1.Text = ""
            If txtD_DOB1.Text > "" And IsDate(txtD_DOB1.Text) Then
                Dim dteDate1 As DateTime = DateTime.Parse(txtD_DOB1.Text)
                ' The age is the day count up to today divided by 365.25, then truncated by Int;
                ' for example, 10,000 days gives 27.38, shown as 27. Str puts a leading space
                ' before a positive number, and Trim removes it.
                Dim lngAge As Long = DateDiff(DateInterval.Day, dteDate1, Today)
                ' Get Years
                lngAge = Int(lngAge / 365.25)
                ' display
                lblAge1.Text = Trim(Str(lngAge))
            End If

            ' txtIdNumber1 is filled before NameDebtorTab1 runs, and both happen only when the
            ' debtors row was found.
            txtIdNumber1.Text = m_strDebtor1ID
            NameDebtorTab1()

        End If

        ' The search history list is rebuilt from scratch, newest first through the ORDER BY on
        ' LocateDate. It is filled even when no debtors row was found.
        lstSearches1.Items.Clear()
        Dim strDate As String
        Dim strRI As String
        Dim strDatePrevious As String
        Dim strType As String
        Dim strMonth As String
        Dim strYear As String
        Dim shoI As Short
        ' Read previous searches
        m_strSQL = "SELECT LocateRI, LocateDate"
        m_strSQL = m_strSQL & " FROM SearchDates WHERE idnumber = '" & Replace(m_strDebtor1ID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = False or NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " ORDER BY LocateDate Desc;"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' This read goes to m_recSelect2 so that the loop below can run its per-row lookup through
        ' m_recSelect1 without replacing the rows being walked.
        m_strWhichRead = "2"
        ReadData()
        If m_recSelect2.Rows.Count > 0 Then
            For shoI = 0 To m_recSelect2.Rows.Count - 1
                strDate = Trim(m_recSelect2.Rows(shoI).Item("LocateDate").ToString)
                strRI = Trim(m_recSelect2.Rows(shoI).Item("LocateRI").ToString)
                ' A missing date becomes 1/1/1900 so that CDate has text to convert; such rows are
                ' listed as 01/01/1900.
                If strDate = "" Then strDate = "1/1/1900"
                strDate = CDate(strDate)
                strDatePrevious = strDate
                ' The date is rebuilt as MM/DD/YYYY by slicing the M/D/YYYY text that CDate
                ' yields. For 3/5/2021, the year is 2021, strDatePrevious becomes 3/5 and strMonth
                ' 3/, which gives day 05, month 03 and 03/05/2021. For 12/25/2020, padding gives
                ' 025 and 012, and the right two characters leave 25 and 12. The slicing relies on
                ' a date-only string in month/day/year order.
                strYear = Strings.Right(strDatePrevious, 4)
                strDatePrevious = Strings.Left(strDatePrevious, Len(strDatePrevious) - 5)
                strMonth = Strings.Left(strDatePrevious, InStr(strDatePrevious, "/"))

                strDate = "0" & Strings.Right(strDatePrevious, Len(strDatePrevious) - Len(strMonth))
                strDate = Strings.Right(strDate, 2)


                strMonth = "0" & Strings.Left(strMonth, Len(strMonth) - 1)
                strMonth = Strings.Right(strMonth, 2)
                ' reset search date 
                strDate = strMonth & "/" & strDate & "/" & strYear
                ' get locate name from recordid
                m_strSQL = "SELECT LocateName FROM POELocates WHERE RecordID = '" & Replace(strRI, "'", "''") & "'"
                ' Each search row costs one more query to turn its LocateRI into a locate name.
                ' Rows with no matching POELocates record are left out of the list.
                m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ReadData()
                If m_recSelect1.Rows.Count > 0 Then
                    strType = Trim(m_recSelect1.Rows(0).Item("LocateName").ToString)

                    ' Each entry is the padded date, two spaces, then the locate name.
                    lstSearches1.Items.Add(strDate & "  " & strType)

                End If
            Next
        End If

        'READ If locked
        m_strSQL = "SELECT WhoOpened FROM debtors WHERE idnumber = '" & Replace(m_strDebtor1ID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' The value "lock" sends this read through ReadOnline, and its result is taken from
        ' m_recSelectLock rather than m_recSelect1.
        m_strWhichRead = "lock"
        ReadOnline()
        ' m_strWhoOpenedD1 is reset before the result is checked, so a missing row means no lock.
        ' The name is upper-cased for the comparison with the current user.
        m_strWhoOpenedD1 = ""
        If m_recSelectLock.Rows.Count > 0 Then
            m_strWhoOpenedD1 = Trim(m_recSelectLock.Rows(0).Item("WhoOpened").ToString)
            m_strWhoOpenedD1 = UCase(m_strWhoOpenedD1)
        End If


        ' The debtor counts as locked only when WhoOpened is non-empty and differs, ignoring case,
        ' from the current user in p_strUserID. A lock held by the same user is treated as no
        ' lock, and the lock is then written again below.
        m_shoIsLockedD1 = 0
        If m_strWhoOpenedD1 > "" Then
            If m_strWhoOpenedD1 > "" And UCase(m_strWhoOpenedD1) <> UCase(p_strUserID(p_shoDataBase)) Then
                ' On a lock, the message panel is shown, the text boxes listed below are made
                ' read-only, and the fifteen Pick buttons are disabled. The checkboxes,
                ' cboLastResult1 and txtIdNumber1 are not changed here.
                lblDebtor1.Text = Trim("This debtor is locked by: " & m_strWhoOpenedD1)
                pnlD1.BringToFront()
                pnlD1.Visible = True
                m_shoIsLockedD1 = 1

                txtD_LAST_NAME1.ReadOnly = True
                txtD_FIRST_NAME1.ReadOnly = True
                txtD_MAILNAME1.ReadOnly = True
                txtD_Name4Court1.ReadOnly = True
                txtD_ADDRESS1.ReadOnly = True
                txtD_CITY1.ReadOnly = True
                txtD_State1.ReadOnly = True
                txtD_Zip1.ReadOnly = True
                txtAddress_Date1.ReadOnly = True
                txtAddress_Verified_Date1.ReadOnly = True
                TxtLandlord1.ReadOnly = True
                txtLandlor_Date1.ReadOnly = True
                txtCountyResidence1.ReadOnly = True
                txtD_PHONE11.ReadOnly = True
                txtPhone1Date1.ReadOnly = True
                txtD_PHONE21.ReadOnly = True
                txtPhone2Date1.ReadOnly = True
                txtD_SSN1.ReadOnly = True
                txtD_DOB1.ReadOnly = True
                txtD_EMAIL1.ReadOnly = True
                txtD_GENDER1.ReadOnly = True
                txtD_DL1.ReadOnly = True
                txtD_DL_STATE1.ReadOnly = True
                txtScore11.ReadOnly = True
                txtScore21.ReadOnly = True
                txtAKA1.ReadOnly = True
                txtD_SPOUSE_NAME1.ReadOnly = True
                txtD_SPOUSE_SSN1.ReadOnly = True
                txtD_SPOUSE_DOB1.ReadOnly = True
                txtD_SPOUSE_DL1.ReadOnly = True
                txtD_SPOUSE_DL_STATE1.ReadOnly = True
                txtENAME1.ReadOnly = True
                txtEADDRESS1.ReadOnly = True
                txtEPHONE1.ReadOnly = True
                txtEDATE1.ReadOnly = True
                txtEContact_Name1.ReadOnly = True
                txtBANKNAME11.ReadOnly = True
                txtBADDRESS11.ReadOnly = True
                txtBankPhone11.ReadOnly = True
                txtROUTINGNUMBER11.ReadOnly = True
                txtACCOUNT11.ReadOnly = True
                txtBANKDATE11.ReadOnly = True
                txtBANKNAME21.ReadOnly = True
                txtBADDRESS21.ReadOnly = True
                txtBankPhone21.ReadOnly = True
                txtROUTINGNUMBER21.ReadOnly = True
                txtACCOUNT21.ReadOnly = True
                txtBANKDATE21.ReadOnly = True
                txtASSETS11.ReadOnly = True
                txtASSETS21.ReadOnly = True
                txtASSETSDATE11.ReadOnly = True
                txtASSETSDATE21.ReadOnly = True
                txtOTHER11.ReadOnly = True
                txtOTHER21.ReadOnly = True
                txtOTHER31.ReadOnly = True
                txtOTHER41.ReadOnly = True
                txtOtherDate11.ReadOnly = True
                txtOtherDate21.ReadOnly = True
                txtOtherDate31.ReadOnly = True
                txtOtherDate41.ReadOnly = True

                txtSkiptrace_Date1.ReadOnly = True
                txtSearch02_Date1.ReadOnly = True
                txtSearch03_Date1.ReadOnly = True
                txtSearch04_Date1.ReadOnly = True
                txtSearch05_Date1.ReadOnly = True
                txtSearch06_Date1.ReadOnly = True
                txtSearch07_Date1.ReadOnly = True
                txtSearch08_Date1.ReadOnly = True
                txtSearch09_Date1.ReadOnly = True
                txtSearch10_Date1.ReadOnly = True
                txtSearch11_Date1.ReadOnly = True
                txtSearch12_Date1.ReadOnly = True
                txtSearch13_Date1.ReadOnly = True
                txtSearch14_Date1.ReadOnly = True
                txtSearch15_Date1.ReadOnly = True

                Pick1_1.Enabled = False
                Pick2_1.Enabled = False
                Pick3_1.Enabled = False
                Pick4_1.Enabled = False
                Pick5_1.Enabled = False
                Pick6_1.Enabled = False
                Pick7_1.Enabled = False
                Pick8_1.Enabled = False
                Pick9_1.Enabled = False
                Pick10_1.Enabled = False
                Pick11_1.Enabled = False
                Pick12_1.Enabled = False
                Pick13_1.Enabled = False
                Pick14_1.Enabled = False
                Pick15_1.Enabled = False

                txtDebtorRemarks1.ReadOnly = True
                txtNewNotes1.ReadOnly = True
                txtUserDefinedD11.ReadOnly = True
                txtUserDefinedD12.ReadOnly = True
                txtUserDefinedD13.ReadOnly = True
                txtUserDefinedD14.ReadOnly = True
                txtUserDefinedD15.ReadOnly = True
                txtUserDefinedD16.ReadOnly = True
                txtUserDefinedD17.ReadOnly = True
                txtUserDefinedD18.ReadOnly = True
                txtUserDefinedD19.ReadOnly = True
                txtUserDefinedD110.ReadOnly = True

            End If
        End If

        ' The lock is written through WriteOnline only when no other user holds it. Unlike the
        ' reads, this UPDATE has no NeedDelete filter.
        If m_shoIsLockedD1 = 0 Then
            'put lock on debtor
            If p_shoMaster = 1 Then
                m_strSQL = "UPDATE Debtors SET WhoOpened = ''"
            Else
                m_strSQL = "UPDATE Debtors SET WhoOpened = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
            End If

            m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(m_strDebtor1ID, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = m_strSQL
            WriteOnline()
        End If


        ' The document list is refreshed, and m_shoDebtor1Changed is set to 0 only after every
        ' field has been written.
        PopulateDocList()
        m_shoDebtor1Changed = 0

        ' The rdoJudgment and RdoCollection radio buttons override the stored judgment and
        ' collection flags by checking exactly one of the two boxes; with neither radio checked,
        ' the loaded values stay. Each box is assigned only when its value differs. These changes
        ' come after m_shoDebtor1Changed is set to 0.
        If rdoJudgment.Checked Then
            If chkIsJudgment1.Checked = False Then chkIsJudgment1.Checked = True
            If chkIsCollection1.Checked = True Then chkIsCollection1.Checked = False
        End If
        If RdoCollection.Checked Then
            If chkIsJudgment1.Checked = True Then chkIsJudgment1.Checked = False
            If chkIsCollection1.Checked = False Then chkIsCollection1.Checked = True
        End If

        ' The pull address and pull name routines run last, after the lock and all fields are in
        ' place, and the cursor is restored only after they finish.
        PopDebtorPullAddress()
        PopDebtorPullName()
        Cursor.Current = Cursors.Default
    End Sub


End Class
