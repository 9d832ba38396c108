' Returns the account form's debtor controls to a blank, editable starting state through three
' independent routines: one for each of the two debtor tabs and one for the first debtor's letter
' and payroll schedule section. Each routine first empties text boxes, combo text and labels, and
' sets checkboxes and radio buttons to fixed defaults. It then switches its text boxes back to
' editable and finally zeroes the form-level flags that record whether that section is new or
' changed. Because those flags are written last, the clearing itself never leaves a section marked
' as changed. Any per-user locking of fields has to be applied after these calls, since they
' unlock every box they list.
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every control on the first debtor tab and the form-level variables tied to it.
    ''' Control names end in the debtor number, so a digit before it is an item index: txtD_PHONE11
    ''' is phone 1 of debtor 1 and txtD_PHONE21 is phone 2 of debtor 1, while ClearDebtor2 uses
    ''' txtD_PHONE12 and txtD_PHONE22 for debtor 2. Every assignment is a constant, so running the
    ''' routine twice gives the same result as running it once.
    ''' </summary>
    Private Sub ClearDebtor1()
        'debtor 1
        Me.txtIdNumber1.Text = ""
        ' Both of these checkboxes start unchecked after a clear, unlike chkUpLowD1 just below.
        Me.chkActiveDebtor1.Checked = False
        Me.chkMarkDebtor1.Checked = False
        Me.txtD_LAST_NAME1.Text = ""
        ' This is the only checkbox on the tab whose default is checked rather than cleared;
        ' ClearDebtor2 sets its counterpart to True as well, so both debtors start alike.
        Me.chkUpLowD1.Checked = True
        Me.txtD_FIRST_NAME1.Text = ""
        Me.txtD_MAILNAME1.Text = ""
        Me.txtD_Name4Court1.Text = ""
        Me.txtD_ADDRESS1.Text = ""
        Me.txtD_CITY1.Text = ""
        Me.txtD_State1.Text = ""
        Me.txtD_Zip1.Text = ""
        Me.txtAddress_Date1.Text = ""
        Me.txtAddress_Verified_Date1.Text = ""
        ' The verified-address checkbox is cleared along with the address fields around it, so an
        ' empty address is not left shown as verified.
        Me.chkVerifiedAddress1.Checked = False
        Me.TxtLandlord1.Text = ""
        Me.txtLandlor_Date1.Text = ""
        Me.txtCountyResidence1.Text = ""
        Me.txtD_PHONE11.Text = ""
        Me.txtPhone1Date1.Text = ""
        Me.txtD_PHONE21.Text = ""
        Me.txtPhone2Date1.Text = ""
        Me.txtD_SSN1.Text = ""
        ' The label for the last digits of the SSN is blanked together with the SSN box; as a
        ' label it gets no ReadOnly reset in the block further down.
        Me.lblLast4SSN1.Text = ""
        Me.txtD_DOB1.Text = ""
        Me.txtD_EMAIL1.Text = ""
        Me.txtD_GENDER1.Text = ""
        Me.txtD_DL1.Text = ""
        Me.txtD_DL_STATE1.Text = ""
        Me.txtScore11.Text = ""
        Me.txtScore21.Text = ""
        Me.txtAKA1.Text = ""
        Me.txtD_SPOUSE_NAME1.Text = ""
        Me.txtD_SPOUSE_SSN1.Text = ""
        Me.txtD_SPOUSE_DOB1.Text = ""
        Me.txtD_SPOUSE_DL1.Text = ""
        Me.txtD_SPOUSE_DL_STATE1.Text = ""
        ' Only the combo box's text is set here; its item list is not touched, and the combo box
        ' is not in the unlock list below.
        Me.cboLastResult1.Text = ""
        Me.txtENAME1.Text = ""
        Me.txtEADDRESS1.Text = ""
        Me.txtEPHONE1.Text = ""
        Me.txtEDATE1.Text = ""
        Me.txtEContact_Name1.Text = ""
        ' Two bank slots follow, each with a name, address, phone, routing number, account and
        ' date; the digit after the field name is the slot, so txtBANKNAME11 is slot 1 and
        ' txtBANKNAME21 is slot 2, both belonging to debtor 1.
        Me.txtBANKNAME11.Text = ""
        Me.txtBADDRESS11.Text = ""
        Me.txtBankPhone11.Text = ""
        Me.txtROUTINGNUMBER11.Text = ""
        Me.txtACCOUNT11.Text = ""
        Me.txtBANKDATE11.Text = ""
        Me.txtBANKNAME21.Text = ""
        Me.txtBADDRESS21.Text = ""
        Me.txtBankPhone21.Text = ""
        Me.txtROUTINGNUMBER21.Text = ""
        Me.txtACCOUNT21.Text = ""
        Me.txtBANKDATE21.Text = ""
        Me.txtASSETS11.Text = ""
        Me.txtASSETS21.Text = ""
        Me.txtASSETSDATE11.Text = ""
        Me.txtASSETSDATE21.Text = ""
        Me.txtOTHER11.Text = ""
        Me.txtOTHER21.Text = ""
        Me.txtOTHER31.Text = ""
        Me.txtOTHER41.Text = ""
        Me.txtOtherDate11.Text = ""
        Me.txtOtherDate21.Text = ""
        Me.txtOtherDate31.Text = ""
        Me.txtOtherDate41.Text = ""
        ' These flags and the fifteen search-needed checkboxes below all return to unchecked, so a
        ' cleared debtor has no search marked as needed.
        Me.chkDead_End1.Checked = False
        Me.chkNoDoPOESearches1.Checked = False
        Me.chkNoDoBankSearches1.Checked = False
        Me.chkSSI1.Checked = False
        Me.chkDoNotCall1.Checked = False
        Me.chkSkiptrace_Needed1.Checked = False
        Me.chkSearch02_Needed1.Checked = False
        Me.chkSearch03_Needed1.Checked = False
        Me.chkSearch04_Needed1.Checked = False
        Me.chkSearch05_Needed1.Checked = False
        Me.chkSearch06_Needed1.Checked = False
        Me.chkSearch07_Needed1.Checked = False
        Me.chkSearch08_Needed1.Checked = False
        Me.chkSearch09_Needed1.Checked = False
        Me.chkSearch10_Needed1.Checked = False
        Me.chkSearch11_Needed1.Checked = False
        Me.chkSearch12_Needed1.Checked = False
        Me.chkSearch13_Needed1.Checked = False
        Me.chkSearch14_Needed1.Checked = False
        Me.chkSearch15_Needed1.Checked = False
        ' Each of the fifteen search checkboxes above has a matching date box here, numbered the
        ' same way (Skiptrace for the first, then 02 to 15). Each pair is emptied together so no
        ' date is left beside an unchecked box.
        Me.txtSkiptrace_Date1.Text = ""
        Me.txtSearch02_Date1.Text = ""
        Me.txtSearch03_Date1.Text = ""
        Me.txtSearch04_Date1.Text = ""
        Me.txtSearch05_Date1.Text = ""
        Me.txtSearch06_Date1.Text = ""
        Me.txtSearch07_Date1.Text = ""
        Me.txtSearch08_Date1.Text = ""
        Me.txtSearch09_Date1.Text = ""
        Me.txtSearch10_Date1.Text = ""
        Me.txtSearch11_Date1.Text = ""
        Me.txtSearch12_Date1.Text = ""
        Me.txtSearch13_Date1.Text = ""
        Me.txtSearch14_Date1.Text = ""
        Me.txtSearch15_Date1.Text = ""
        ' The five checkboxes in this group are cleared last among the flags; no checkbox in this
        ' routine is disabled or locked, and only its Checked value changes.
        Me.chkActivePayment1.Checked = False
        Me.chkActiveExecution1.Checked = False
        Me.chkPossExecution1.Checked = False
        Me.chkIsJudgment1.Checked = False
        Me.chkIsCollection1.Checked = False
        ' The remarks box is emptied here but made read-only further down, while the new-notes box
        ' below it stays editable.
        Me.txtDebtorRemarks1.Text = ""
        Me.txtNewNotes1.Text = ""
        ' The tab caption is restored to fixed text with two spaces of padding on each side,
        ' replacing whatever caption the tab had before; ClearDebtor2 does the same with "  Debtor
        ' 2  ".
        Me.TabDebtor1.Text = "  Debtor 1  "
        'clear the 10 userdefined fields
        Me.txtUserDefinedD11.Text = ""
        ' Here the debtor number comes before the field number, so txtUserDefinedD11 is field 1
        ' and txtUserDefinedD110 is field 10 of debtor 1, not a field numbered 110.
        Me.txtUserDefinedD12.Text = ""
        Me.txtUserDefinedD13.Text = ""
        Me.txtUserDefinedD14.Text = ""
        Me.txtUserDefinedD15.Text = ""
        Me.txtUserDefinedD16.Text = ""
        Me.txtUserDefinedD17.Text = ""
        Me.txtUserDefinedD18.Text = ""
        Me.txtUserDefinedD19.Text = ""
        Me.txtUserDefinedD110.Text = ""
        'CHECK PERMISSIONS
        Me.txtD_LAST_NAME1.ReadOnly = False
        Me.txtD_FIRST_NAME1.ReadOnly = False
        Me.txtD_MAILNAME1.ReadOnly = False
        Me.txtD_Name4Court1.ReadOnly = False
        Me.txtD_ADDRESS1.ReadOnly = False
        Me.txtD_CITY1.ReadOnly = False
        Me.txtD_State1.ReadOnly = False
        Me.txtD_Zip1.ReadOnly = False
        Me.txtAddress_Date1.ReadOnly = False
        Me.txtAddress_Verified_Date1.ReadOnly = False
        Me.TxtLandlord1.ReadOnly = False
        Me.txtLandlor_Date1.ReadOnly = False
        Me.txtCountyResidence1.ReadOnly = False

        ' txtIdNumber1 is cleared at the top but does not appear anywhere in this unlock list, so
        ' it keeps whatever ReadOnly state it had before the clear.
        Me.txtD_PHONE11.ReadOnly = False
        Me.txtPhone1Date1.ReadOnly = False
        Me.txtD_PHONE21.ReadOnly = False
        Me.txtPhone2Date1.ReadOnly = False
        Me.txtD_SSN1.ReadOnly = False
        Me.txtD_DOB1.ReadOnly = False
        Me.txtD_EMAIL1.ReadOnly = False
        Me.txtD_GENDER1.ReadOnly = False
        Me.txtD_DL1.ReadOnly = False
        Me.txtD_DL_STATE1.ReadOnly = False
        Me.txtScore11.ReadOnly = False
        Me.txtScore21.ReadOnly = False
        Me.txtAKA1.ReadOnly = False

        Me.txtD_SPOUSE_NAME1.ReadOnly = False
        Me.txtD_SPOUSE_SSN1.ReadOnly = False
        Me.txtD_SPOUSE_DOB1.ReadOnly = False
        Me.txtD_SPOUSE_DL1.ReadOnly = False
        Me.txtD_SPOUSE_DL_STATE1.ReadOnly = False

        Me.txtENAME1.ReadOnly = False
        Me.txtEADDRESS1.ReadOnly = False
        Me.txtEPHONE1.ReadOnly = False
        Me.txtEDATE1.ReadOnly = False
        Me.txtEContact_Name1.ReadOnly = False

        Me.txtBANKNAME11.ReadOnly = False
        Me.txtBADDRESS11.ReadOnly = False
        Me.txtBankPhone11.ReadOnly = False
        Me.txtROUTINGNUMBER11.ReadOnly = False
        Me.txtACCOUNT11.ReadOnly = False
        Me.txtBANKDATE11.ReadOnly = False

        Me.txtBANKNAME21.ReadOnly = False
        Me.txtBADDRESS21.ReadOnly = False
        Me.txtBankPhone21.ReadOnly = False
        Me.txtROUTINGNUMBER21.ReadOnly = False
        Me.txtACCOUNT21.ReadOnly = False
        Me.txtBANKDATE21.ReadOnly = False

        Me.txtASSETS11.ReadOnly = False
        Me.txtASSETS21.ReadOnly = False
        Me.txtASSETSDATE11.ReadOnly = False
        Me.txtASSETSDATE21.ReadOnly = False

        Me.txtOTHER11.ReadOnly = False
        Me.txtOTHER21.ReadOnly = False
        Me.txtOTHER31.ReadOnly = False
        Me.txtOTHER41.ReadOnly = False
        ' The new-notes box is unlocked here within the other-information group and again right
        ' after the remarks box below; both assignments give the same value.
        Me.txtNewNotes1.ReadOnly = False
        Me.txtOtherDate11.ReadOnly = False
        Me.txtOtherDate21.ReadOnly = False
        Me.txtOtherDate31.ReadOnly = False
        Me.txtOtherDate41.ReadOnly = False

        Me.txtSkiptrace_Date1.ReadOnly = False
        Me.txtSearch02_Date1.ReadOnly = False
        Me.txtSearch03_Date1.ReadOnly = False
        Me.txtSearch04_Date1.ReadOnly = False
        Me.txtSearch05_Date1.ReadOnly = False
        Me.txtSearch06_Date1.ReadOnly = False
        Me.txtSearch07_Date1.ReadOnly = False
        Me.txtSearch08_Date1.ReadOnly = False
        Me.txtSearch09_Date1.ReadOnly = False
        Me.txtSearch10_Date1.ReadOnly = False
        Me.txtSearch11_Date1.ReadOnly = False
        Me.txtSearch12_Date1.ReadOnly = False
        Me.txtSearch13_Date1.ReadOnly = False
        Me.txtSearch14_Date1.ReadOnly = False
        Me.txtSearch15_Date1.ReadOnly = False

        ' Remarks is the only debtor text box this routine locks, so after a clear new text can be
        ' typed only into the new-notes box that follows.
        Me.txtDebtorRemarks1.ReadOnly = True
        Me.txtNewNotes1.ReadOnly = False


        'NEW CODE FOR USER-DEFINED FIELDS
        Me.txtUserDefinedD11.ReadOnly = False
        ' The ten user-defined boxes get the same unlock as the fixed fields, so a new debtor can
        ' fill them in.
        Me.txtUserDefinedD12.ReadOnly = False
        Me.txtUserDefinedD13.ReadOnly = False
        Me.txtUserDefinedD14.ReadOnly = False
        Me.txtUserDefinedD15.ReadOnly = False
        Me.txtUserDefinedD16.ReadOnly = False
        Me.txtUserDefinedD17.ReadOnly = False
        Me.txtUserDefinedD18.ReadOnly = False
        Me.txtUserDefinedD19.ReadOnly = False
        Me.txtUserDefinedD110.ReadOnly = False

        'set as blank

        Me.rdoDebtor1.Text = ""
        ' Debtor 1's radio button is checked here, whereas ClearDebtor2 unchecks debtor 2's, so
        ' clearing both tabs leaves debtor 1 selected whichever order the two routines run in. Its
        ' caption was blanked just above.
        Me.rdoDebtor1.Checked = True
        ' The new and changed flags are numeric and are reset to 0 only after every control above
        ' has been assigned. Anything that set them while those controls changed is overwritten,
        ' so the empty tab does not count as a new or edited debtor.
        m_shoDebtor1New = 0
        m_shoDebtor1Changed = 0
        ' The two name-change strings are emptied together with the flags, so nothing from the
        ' previous debtor carries over to the next one loaded on this tab.
        m_strDebtor1LastNameChanged = ""
        m_strDebtor1FirstNameChanged = ""

        ' Once m_strWhoOpenedD1 is emptied, every form-level variable this routine touches ends as
        ' 0 or an empty string.
        m_strWhoOpenedD1 = ""

    End Sub

    ''' <summary>
    ''' Mirrors ClearDebtor1 for the second debtor tab, using controls ending in 2 and the D2
    ''' user-defined boxes, except that debtor 2's radio button ends unchecked. The bank phone box
    ''' is cleared before the bank address here, which does not change the result because each
    ''' assignment is independent.
    ''' </summary>
    Private Sub ClearDebtor2()
        'debtor 2
        Me.txtIdNumber2.Text = ""
        Me.chkActiveDebtor2.Checked = False
        Me.chkMarkDebtor2.Checked = False
        Me.txtD_LAST_NAME2.Text = ""
        ' As on debtor 1, this checkbox defaults to checked, and it is the only checkbox in this
        ' routine that does.
        Me.chkUpLowD2.Checked = True
        Me.txtD_FIRST_NAME2.Text = ""
        Me.txtD_MAILNAME2.Text = ""
        Me.txtD_Name4Court2.Text = ""
        Me.txtD_ADDRESS2.Text = ""
        Me.txtD_CITY2.Text = ""
        Me.txtD_State2.Text = ""
        Me.txtD_Zip2.Text = ""
        Me.txtAddress_Date2.Text = ""
        Me.txtAddress_Verified_Date2.Text = ""
        Me.chkVerifiedAddress2.Checked = False
        Me.TxtLandlord2.Text = ""
        Me.txtLandlor_Date2.Text = ""
        Me.txtCountyResidence2.Text = ""

        Me.txtD_PHONE12.Text = ""
        Me.txtPhone1Date2.Text = ""
        Me.txtD_PHONE22.Text = ""
        Me.txtPhone2Date2.Text = ""
        Me.txtD_SSN2.Text = ""
        ' The last-four SSN label is blanked together with the SSN box, matching debtor 1.
        Me.lblLast4SSN2.Text = ""
        Me.txtD_DOB2.Text = ""
        Me.txtD_EMAIL2.Text = ""
        Me.txtD_GENDER2.Text = ""
        Me.txtD_DL2.Text = ""
        Me.txtD_DL_STATE2.Text = ""
        Me.txtScore12.Text = ""
        Me.txtScore22.Text = ""
        Me.txtAKA2.Text = ""
        Me.txtD_SPOUSE_NAME2.Text = ""
        Me.txtD_SPOUSE_SSN2.Text = ""
        Me.txtD_SPOUSE_DOB2.Text = ""
        Me.txtD_SPOUSE_DL2.Text = ""
        Me.txtD_SPOUSE_DL_STATE2.Text = ""
        Me.cboLastResult2.Text = ""

        Me.txtENAME2.Text = ""
        Me.txtEADDRESS2.Text = ""
        Me.txtEPHONE2.Text = ""
        Me.txtEDATE2.Text = ""
        Me.txtEContact_Name2.Text = ""

        ' txtBANKNAME12 is bank slot 1 and txtBANKNAME22 is bank slot 2 of debtor 2; the trailing
        ' 2 is the debtor and the digit before it is the slot.
        Me.txtBANKNAME12.Text = ""
        Me.txtBankPhone12.Text = ""
        Me.txtBADDRESS12.Text = ""
        Me.txtROUTINGNUMBER12.Text = ""
        Me.txtACCOUNT12.Text = ""
        Me.txtBANKDATE12.Text = ""
        Me.txtBANKNAME22.Text = ""
        Me.txtBankPhone22.Text = ""
        Me.txtBADDRESS22.Text = ""
        Me.txtROUTINGNUMBER22.Text = ""
        Me.txtACCOUNT22.Text = ""
        Me.txtBANKDATE22.Text = ""
        Me.txtASSETS12.Text = ""
        Me.txtASSETS22.Text = ""
        Me.txtASSETSDATE12.Text = ""
        Me.txtASSETSDATE22.Text = ""
        Me.txtOTHER12.Text = ""
        Me.txtOTHER22.Text = ""
        Me.txtOTHER32.Text = ""
        Me.txtOTHER42.Text = ""
        ' Remarks and new notes are cleared in this block; the new-notes box is cleared once more
        ' further down, which leaves it empty either way.
        Me.txtDebtorRemarks2.Text = ""
        Me.txtNewNotes2.Text = ""
        Me.txtOtherDate12.Text = ""
        Me.txtOtherDate22.Text = ""
        Me.txtOtherDate32.Text = ""
        Me.txtOtherDate42.Text = ""

        ' These flags and the fifteen search-needed boxes are all cleared to unchecked, the same
        ' as for debtor 1.
        Me.chkDead_End2.Checked = False
        Me.chkNoDoPOESearches2.Checked = False
        Me.chkNoDoBankSearches2.Checked = False
        Me.chkSSI2.Checked = False
        Me.chkDoNotCall2.Checked = False

        Me.chkSkiptrace_Needed2.Checked = False
        Me.chkSearch02_Needed2.Checked = False
        Me.chkSearch03_Needed2.Checked = False
        Me.chkSearch04_Needed2.Checked = False
        Me.chkSearch05_Needed2.Checked = False
        Me.chkSearch06_Needed2.Checked = False
        Me.chkSearch07_Needed2.Checked = False
        Me.chkSearch08_Needed2.Checked = False
        Me.chkSearch09_Needed2.Checked = False
        Me.chkSearch10_Needed2.Checked = False
        Me.chkSearch11_Needed2.Checked = False
        Me.chkSearch12_Needed2.Checked = False
        Me.chkSearch13_Needed2.Checked = False
        Me.chkSearch14_Needed2.Checked = False
        Me.chkSearch15_Needed2.Checked = False

        ' The search date boxes pair with the checkboxes above by number, and each pair is emptied
        ' together.
        Me.txtSkiptrace_Date2.Text = ""
        Me.txtSearch02_Date2.Text = ""
        Me.txtSearch03_Date2.Text = ""
        Me.txtSearch04_Date2.Text = ""
        Me.txtSearch05_Date2.Text = ""
        Me.txtSearch06_Date2.Text = ""
        Me.txtSearch07_Date2.Text = ""
        Me.txtSearch08_Date2.Text = ""
        Me.txtSearch09_Date2.Text = ""
        Me.txtSearch10_Date2.Text = ""
        Me.txtSearch11_Date2.Text = ""
        Me.txtSearch12_Date2.Text = ""
        Me.txtSearch13_Date2.Text = ""
        Me.txtSearch14_Date2.Text = ""
        Me.txtSearch15_Date2.Text = ""

        Me.chkActivePayment2.Checked = False
        Me.chkActiveExecution2.Checked = False
        Me.chkPossExecution2.Checked = False
        Me.chkIsJudgment2.Checked = False
        Me.chkIsCollection2.Checked = False
        Me.txtNewNotes2.Text = ""
        ' The tab caption goes back to the fixed padded label for debtor 2.
        Me.TabDebtor2.Text = "  Debtor 2  "
        'clear the 10 userdefined fields
        Me.txtUserDefinedD21.Text = ""
        ' txtUserDefinedD21 through txtUserDefinedD210 are fields 1 to 10 of debtor 2; the final
        ' 10 is the field number.
        Me.txtUserDefinedD22.Text = ""
        Me.txtUserDefinedD23.Text = ""
        Me.txtUserDefinedD24.Text = ""
        Me.txtUserDefinedD25.Text = ""
        Me.txtUserDefinedD26.Text = ""
        Me.txtUserDefinedD27.Text = ""
        Me.txtUserDefinedD28.Text = ""
        Me.txtUserDefinedD29.Text = ""
        Me.txtUserDefinedD210.Text = ""

        'CHECK PERMISSIONS
        Me.txtD_LAST_NAME2.ReadOnly = False
        Me.txtD_FIRST_NAME2.ReadOnly = False
        Me.txtD_MAILNAME2.ReadOnly = False
        Me.txtD_Name4Court2.ReadOnly = False
        Me.txtD_ADDRESS2.ReadOnly = False
        Me.txtD_CITY2.ReadOnly = False
        Me.txtD_State2.ReadOnly = False
        Me.txtD_Zip2.ReadOnly = False
        Me.txtAddress_Date2.ReadOnly = False
        Me.txtAddress_Verified_Date2.ReadOnly = False
        Me.TxtLandlord2.ReadOnly = False
        Me.txtLandlor_Date2.ReadOnly = False
        Me.txtCountyResidence2.ReadOnly = False

        Me.txtD_PHONE12.ReadOnly = False
        Me.txtPhone1Date2.ReadOnly = False
        Me.txtD_PHONE22.ReadOnly = False
        Me.txtPhone2Date2.ReadOnly = False
        Me.txtD_SSN2.ReadOnly = False
        Me.txtD_DOB2.ReadOnly = False
        Me.txtD_EMAIL2.ReadOnly = False
        Me.txtD_GENDER2.ReadOnly = False
        Me.txtD_DL2.ReadOnly = False
        Me.txtD_DL_STATE2.ReadOnly = False
        Me.txtScore12.ReadOnly = False
        Me.txtScore22.ReadOnly = False
        Me.txtAKA2.ReadOnly = False

        Me.txtD_SPOUSE_NAME2.ReadOnly = False
        Me.txtD_SPOUSE_SSN2.ReadOnly = False
        Me.txtD_SPOUSE_DOB2.ReadOnly = False
        Me.txtD_SPOUSE_DL2.ReadOnly = False
        Me.txtD_SPOUSE_DL_STATE2.ReadOnly = False

        Me.txtENAME2.ReadOnly = False
        Me.txtEADDRESS2.ReadOnly = False
        Me.txtEPHONE2.ReadOnly = False
        Me.txtEDATE2.ReadOnly = False
        Me.txtEContact_Name2.ReadOnly = False

        Me.txtBANKNAME12.ReadOnly = False
        Me.txtBankPhone12.ReadOnly = False
        Me.txtBADDRESS12.ReadOnly = False
        Me.txtROUTINGNUMBER12.ReadOnly = False
        Me.txtACCOUNT12.ReadOnly = False
        Me.txtBANKDATE12.ReadOnly = False

        Me.txtBANKNAME22.ReadOnly = False
        Me.txtBankPhone22.ReadOnly = False
        Me.txtBADDRESS22.ReadOnly = False
        Me.txtROUTINGNUMBER22.ReadOnly = False
        Me.txtACCOUNT22.ReadOnly = False
        Me.txtBANKDATE22.ReadOnly = False

        Me.txtASSETS12.ReadOnly = False
        Me.txtASSETS22.ReadOnly = False
        Me.txtASSETSDATE12.ReadOnly = False
        Me.txtASSETSDATE22.ReadOnly = False

        Me.txtOTHER12.ReadOnly = False
        Me.txtOTHER22.ReadOnly = False
        Me.txtOTHER32.ReadOnly = False
        Me.txtOTHER42.ReadOnly = False
        Me.txtNewNotes2.ReadOnly = False
        Me.txtOtherDate12.ReadOnly = False
        Me.txtOtherDate22.ReadOnly = False
        Me.txtOtherDate32.ReadOnly = False
        Me.txtOtherDate42.ReadOnly = False

        Me.txtSkiptrace_Date2.ReadOnly = False
        Me.txtSearch02_Date2.ReadOnly = False
        Me.txtSearch03_Date2.ReadOnly = False
        Me.txtSearch04_Date2.ReadOnly = False
        Me.txtSearch05_Date2.ReadOnly = False
        Me.txtSearch06_Date2.ReadOnly = False
        Me.txtSearch07_Date2.ReadOnly = False
        Me.txtSearch08_Date2.ReadOnly = False
        Me.txtSearch09_Date2.ReadOnly = False
        Me.txtSearch10_Date2.ReadOnly = False
        Me.txtSearch11_Date2.ReadOnly = False
        Me.txtSearch12_Date2.ReadOnly = False
        Me.txtSearch13_Date2.ReadOnly = False
        Me.txtSearch14_Date2.ReadOnly = False
        Me.txtSearch15_Date2.ReadOnly = False


        ' As on debtor 1, only the remarks box is left read-only.
        Me.txtDebtorRemarks2.ReadOnly = True
        Me.txtNewNotes2.ReadOnly = False
        'NEW CODE FOR USER-DEFINED FIELDS
        Me.txtUserDefinedD21.ReadOnly = False
        Me.txtUserDefinedD22.ReadOnly = False
        Me.txtUserDefinedD23.ReadOnly = False
        Me.txtUserDefinedD24.ReadOnly = False
        Me.txtUserDefinedD25.ReadOnly = False
        Me.txtUserDefinedD26.ReadOnly = False
        Me.txtUserDefinedD27.ReadOnly = False
        Me.txtUserDefinedD28.ReadOnly = False
        Me.txtUserDefinedD29.ReadOnly = False
        Me.txtUserDefinedD210.ReadOnly = False

        'set as blank

        Me.rdoDebtor2.Text = ""
        ' Debtor 2's radio button is unchecked rather than checked, so clearing debtor 2 never
        ' makes it the selected debtor; its caption was blanked just above.
        Me.rdoDebtor2.Checked = False
        ' The flags are zeroed after all control changes, so the cleared tab is not treated as new
        ' or edited.
        m_shoDebtor2New = 0
        m_shoDebtor2Changed = 0
        m_strDebtor2LastNameChanged = ""
        m_strDebtor2FirstNameChanged = ""

        ' Emptying this string completes the reset, leaving every debtor 2 form-level variable
        ' this routine touches at 0 or empty.
        m_strWhoOpenedD2 = ""


    End Sub

    ''' <summary>
    ''' Resets the first debtor's letter section: settlement and payment options, twelve letter
    ''' slots and twelve payroll slots with their dates, and twenty-five merge date slots. The final
    ''' digit is the debtor, so chkLetter011 is letter 01 and chkLetter121 is letter 12 of debtor 1.
    ''' Only this section's changed flag is reset; debtor 1's main new and changed flags are left
    ''' alone, so the routine can run without affecting the debtor tab.
    ''' </summary>
    Private Sub ClearDebtor1Letters()
        Me.txtAccountNumber1Letters.Text = ""
        Me.txtIDNumber1Letters.Text = ""
        ' Both of these checkboxes start unchecked.
        Me.chkNeither1.Checked = False
        Me.chkSkipStatement1.Checked = False
        ' Settlement defaults to percent rather than dollar. Both buttons are written explicitly,
        ' so the default holds whether or not the two share a group.
        Me.rdoSettlePer1.Checked = True
        Me.rdoSettleDollar1.Checked = False
        ' In the same way, the payment schedule defaults to monthly rather than a number of days,
        ' and the days box is emptied next.
        Me.rdoDays1.Checked = False
        Me.rdoMonthly1.Checked = True
        Me.txtNumberofDays1.Text = ""
        Me.txtPaymentAmount1.Text = ""
        Me.txtLetterSettlePer1.Text = ""
        Me.txtLetterSettle1.Text = ""
        Me.txtNotes1.Text = ""
        ' The letter panel is hidden, but its contents are still cleared below, so it shows empty
        ' whenever it is made visible again.
        Me.PanelLetter1.Visible = False
        Me.txtPaymentStartDate1.Text = ""
        Me.txtLetterReviewDate1.Text = ""
        ' Letter checkboxes 01 to 12 and payroll checkboxes 01 to 12 are all unchecked, twelve of
        ' each.
        Me.chkLetter011.Checked = False
        Me.chkLetter021.Checked = False
        Me.chkLetter031.Checked = False
        Me.chkLetter041.Checked = False
        Me.chkLetter051.Checked = False
        Me.chkLetter061.Checked = False
        Me.chkLetter071.Checked = False
        Me.chkLetter081.Checked = False
        Me.chkLetter091.Checked = False
        Me.chkLetter101.Checked = False
        Me.chkLetter111.Checked = False
        Me.chkLetter121.Checked = False
        Me.chkPayroll011.Checked = False
        Me.chkPayroll021.Checked = False
        Me.chkPayroll031.Checked = False
        Me.chkPayroll041.Checked = False
        Me.chkPayroll051.Checked = False
        Me.chkPayroll061.Checked = False
        Me.chkPayroll071.Checked = False
        Me.chkPayroll081.Checked = False
        Me.chkPayroll091.Checked = False
        Me.chkPayroll101.Checked = False
        Me.chkPayroll111.Checked = False
        Me.chkPayroll121.Checked = False
        ' The printed dates are labels, so they are only blanked and do not appear in the unlock
        ' list at the end.
        Me.lblPrintedDate011.Text = ""
        Me.lblPrintedDate021.Text = ""
        Me.lblPrintedDate031.Text = ""
        Me.lblPrintedDate041.Text = ""

        Me.lblPrintedDate051.Text = ""
        Me.lblPrintedDate061.Text = ""
        Me.lblPrintedDate071.Text = ""
        Me.lblPrintedDate081.Text = ""
        Me.lblPrintedDate091.Text = ""
        Me.lblPrintedDate101.Text = ""
        Me.lblPrintedDate111.Text = ""
        Me.lblPrintedDate121.Text = ""
        ' Each letter slot has a to-print date and a due date; txtToPrintDate011 and txtDueDate011
        ' belong to letter 01 of debtor 1, and both sets are unlocked again at the end.
        Me.txtToPrintDate011.Text = ""
        Me.txtToPrintDate021.Text = ""
        Me.txtToPrintDate031.Text = ""
        Me.txtToPrintDate041.Text = ""
        Me.txtToPrintDate051.Text = ""
        Me.txtToPrintDate061.Text = ""
        Me.txtToPrintDate071.Text = ""
        Me.txtToPrintDate081.Text = ""
        Me.txtToPrintDate091.Text = ""
        Me.txtToPrintDate101.Text = ""
        Me.txtToPrintDate111.Text = ""
        Me.txtToPrintDate121.Text = ""
        Me.txtDueDate011.Text = ""
        Me.txtDueDate021.Text = ""
        Me.txtDueDate031.Text = ""
        Me.txtDueDate041.Text = ""
        Me.txtDueDate051.Text = ""
        Me.txtDueDate061.Text = ""
        Me.txtDueDate071.Text = ""
        Me.txtDueDate081.Text = ""
        Me.txtDueDate091.Text = ""
        Me.txtDueDate101.Text = ""
        Me.txtDueDate111.Text = ""
        Me.txtDueDate121.Text = ""
        ' The last due date is separate from the twelve slot due dates and is also unlocked at the
        ' end.
        Me.txtLastDueDate1.Text = ""
        ' The payroll print and due dates mirror the letter date boxes for the twelve payroll
        ' slots. They are cleared but are not in the unlock list, so they keep whatever ReadOnly
        ' state they had.
        Me.txtPayrollPrint011.Text = ""
        Me.txtPayrollPrint021.Text = ""
        Me.txtPayrollPrint031.Text = ""
        Me.txtPayrollPrint041.Text = ""
        Me.txtPayrollPrint051.Text = ""
        Me.txtPayrollPrint061.Text = ""
        Me.txtPayrollPrint071.Text = ""
        Me.txtPayrollPrint081.Text = ""
        Me.txtPayrollPrint091.Text = ""
        Me.txtPayrollPrint101.Text = ""
        Me.txtPayrollPrint111.Text = ""
        Me.txtPayrollPrint121.Text = ""
        Me.txtPayrollDue011.Text = ""
        Me.txtPayrollDue021.Text = ""
        Me.txtPayrollDue031.Text = ""
        Me.txtPayrollDue041.Text = ""
        Me.txtPayrollDue051.Text = ""
        Me.txtPayrollDue061.Text = ""
        Me.txtPayrollDue071.Text = ""
        Me.txtPayrollDue081.Text = ""
        Me.txtPayrollDue091.Text = ""
        Me.txtPayrollDue101.Text = ""
        Me.txtPayrollDue111.Text = ""
        Me.txtPayrollDue121.Text = ""
        ' Merge date slots run from 01 to 25, so txtPrintDateMerge251 is slot 25 of debtor 1;
        ' these boxes are also cleared without being unlocked.
        Me.txtPrintDateMerge011.Text = ""
        Me.txtPrintDateMerge021.Text = ""
        Me.txtPrintDateMerge031.Text = ""
        Me.txtPrintDateMerge041.Text = ""
        Me.txtPrintDateMerge051.Text = ""
        Me.txtPrintDateMerge061.Text = ""
        Me.txtPrintDateMerge071.Text = ""
        Me.txtPrintDateMerge081.Text = ""
        Me.txtPrintDateMerge091.Text = ""
        Me.txtPrintDateMerge101.Text = ""
        Me.txtPrintDateMerge111.Text = ""
        Me.txtPrintDateMerge121.Text = ""
        Me.txtPrintDateMerge131.Text = ""
        Me.txtPrintDateMerge141.Text = ""
        Me.txtPrintDateMerge151.Text = ""
        Me.txtPrintDateMerge161.Text = ""
        Me.txtPrintDateMerge171.Text = ""
        Me.txtPrintDateMerge181.Text = ""
        Me.txtPrintDateMerge191.Text = ""
        Me.txtPrintDateMerge201.Text = ""
        Me.txtPrintDateMerge211.Text = ""
        Me.txtPrintDateMerge221.Text = ""
        Me.txtPrintDateMerge231.Text = ""
        Me.txtPrintDateMerge241.Text = ""
        Me.txtPrintDateMerge251.Text = ""
        ' Only slots 18 to 25 have a MergeGarn ID box, name box and name combo, eight of each,
        ' matching the last eight of the twenty-five merge date slots.
        Me.txtMergeGarnID181.Text = ""
        Me.txtMergeGarnID191.Text = ""
        Me.txtMergeGarnID201.Text = ""
        Me.txtMergeGarnID211.Text = ""
        Me.txtMergeGarnID221.Text = ""
        Me.txtMergeGarnID231.Text = ""
        Me.txtMergeGarnID241.Text = ""
        Me.txtMergeGarnID251.Text = ""
        ' The name text boxes for slots 18 to 25 are emptied alongside their IDs.
        Me.txtMergeGarnName181.Text = ""
        Me.txtMergeGarnName191.Text = ""
        Me.txtMergeGarnName201.Text = ""
        Me.txtMergeGarnName211.Text = ""
        Me.txtMergeGarnName221.Text = ""
        Me.txtMergeGarnName231.Text = ""
        Me.txtMergeGarnName241.Text = ""
        Me.txtMergeGarnName251.Text = ""
        ' Only the text of the combo boxes for the same eight slots is emptied; their item lists
        ' are not touched.
        Me.cboMergeGarnName181.Text = ""
        Me.cboMergeGarnName191.Text = ""
        Me.cboMergeGarnName201.Text = ""
        Me.cboMergeGarnName211.Text = ""
        Me.cboMergeGarnName221.Text = ""
        Me.cboMergeGarnName231.Text = ""
        Me.cboMergeGarnName241.Text = ""
        Me.cboMergeGarnName251.Text = ""

        ' Only these text boxes are made editable again: the letter option, notes and payment
        ' fields, the twelve to-print dates, the twelve due dates and the last due date.
        Me.txtAccountNumber1Letters.ReadOnly = False
        Me.txtIDNumber1Letters.ReadOnly = False
        Me.txtNumberofDays1.ReadOnly = False
        Me.txtPaymentAmount1.ReadOnly = False
        Me.txtLetterSettlePer1.ReadOnly = False
        Me.txtLetterSettle1.ReadOnly = False
        Me.txtNotes1.ReadOnly = False
        Me.txtPaymentStartDate1.ReadOnly = False
        Me.txtLetterReviewDate1.ReadOnly = False
        Me.txtToPrintDate011.ReadOnly = False
        Me.txtToPrintDate021.ReadOnly = False
        Me.txtToPrintDate031.ReadOnly = False
        Me.txtToPrintDate041.ReadOnly = False
        Me.txtToPrintDate051.ReadOnly = False
        Me.txtToPrintDate061.ReadOnly = False
        Me.txtToPrintDate071.ReadOnly = False
        Me.txtToPrintDate081.ReadOnly = False
        Me.txtToPrintDate091.ReadOnly = False
        Me.txtToPrintDate101.ReadOnly = False
        Me.txtToPrintDate111.ReadOnly = False
        Me.txtToPrintDate121.ReadOnly = False
        Me.txtDueDate011.ReadOnly = False
        Me.txtDueDate021.ReadOnly = False
        Me.txtDueDate031.ReadOnly = False
        Me.txtDueDate041.ReadOnly = False
        Me.txtDueDate051.ReadOnly = False
        Me.txtDueDate061.ReadOnly = False
        Me.txtDueDate071.ReadOnly = False
        Me.txtDueDate081.ReadOnly = False
        Me.txtDueDate091.ReadOnly = False
        Me.txtDueDate101.ReadOnly = False
        Me.txtDueDate111.ReadOnly = False
        Me.txtDueDate121.ReadOnly = False
        ' txtLastDueDate1 is the last entry in the unlock list; nothing after it changes ReadOnly.
        Me.txtLastDueDate1.ReadOnly = False

        ' The letters changed flag is zeroed after every control has been assigned, so the cleared
        ' section is not seen as edited. It is the only form-level variable this routine resets.
        m_shoDebtor1LettersChanged = 0


    End Sub

End Class
