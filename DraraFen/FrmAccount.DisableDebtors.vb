' Resets and locks the debtor controls of the account form. One routine wipes the second debtor's
' letter and payroll schedule back to a blank, editable, monthly default. Two parallel routines
' grey out the entry, search, pick and command controls for debtor one and debtor two. All three
' are Subs that act only on form controls and a few shared variables: m_shoDebtor2LettersChanged,
' p_strAttDocsPath and p_shoDataBase. The disable routines set Enabled to False and then set
' ReadOnly back to False, so once a control is re-enabled it can be edited with no further unlock
' step; only the remarks boxes are left ReadOnly.
Partial Public Class FrmAccount
    Inherits Form

    ''' <summary>
    ''' Clears every field of debtor two's letter panel, unchecks its schedule boxes, hides the
    ''' panel and zeroes the change counter. It calls no other method and reads no shared state, so
    ''' it can run any time after the controls exist, and running it twice gives the same result as
    ''' running it once.
    ''' </summary>
    Private Sub ClearDebtor2Letters()

        ' The account number and ID number boxes are blanked along with the schedule, so a caller
        ' that wants to keep them must fill them in again after this call.
        txtAccountNumber2Letters.Text = ""
        txtIDNumber2Letters.Text = ""
        chkSkipStatement2.Checked = False
        chkNeither2.Checked = False
        ' The percentage settle option is left usable while the dollar option is greyed out, so
        ' after a reset only the percentage mode can be picked until other code enables the dollar
        ' option.
        rdoSettlePer2.Enabled = True
        rdoSettleDollar2.Enabled = False
        ' Unchecking days and then checking monthly leaves monthly as the selected frequency. If
        ' both radio buttons share a container, WinForms auto-check clears the sibling when one is
        ' checked, so these two lines give the same result in either order.
        rdoDays2.Checked = False
        rdoMonthly2.Checked = True
        ' The day count and payment amount are blanked in the same pass as the frequency reset, so
        ' no stale day count stays behind once monthly is selected.
        txtNumberofDays2.Text = ""
        txtPaymentAmount2.Text = ""
        txtLetterSettlePer2.Text = ""
        txtLetterSettle2.Text = ""
        txtNotes2.Text = ""
        ' The panel is hidden but its controls keep the blank values set here, so they appear
        ' empty when other code shows the panel again.
        PanelLetter2.Visible = False

        ' The payment start date and review date are cleared here and are made writable again in
        ' the ReadOnly block below.
        txtPaymentStartDate2.Text = ""
        txtLetterReviewDate2.Text = ""
        ' The twelve letter check boxes numbered 01 to 12 are all unchecked. They share their
        ' numbering with the printed-date labels, to-print dates and due dates cleared further
        ' down.
        chkLetter012.Checked = False
        chkLetter022.Checked = False
        chkLetter032.Checked = False
        chkLetter042.Checked = False
        chkLetter052.Checked = False
        chkLetter062.Checked = False
        chkLetter072.Checked = False
        chkLetter082.Checked = False
        chkLetter092.Checked = False
        chkLetter102.Checked = False
        chkLetter112.Checked = False
        chkLetter122.Checked = False

        ' The payroll check boxes use the same twelve numbers and share them with the payroll
        ' print and payroll due boxes cleared later.
        chkPayroll012.Checked = False
        chkPayroll022.Checked = False
        chkPayroll032.Checked = False
        chkPayroll042.Checked = False
        chkPayroll052.Checked = False
        chkPayroll062.Checked = False
        chkPayroll072.Checked = False
        chkPayroll082.Checked = False
        chkPayroll092.Checked = False
        chkPayroll102.Checked = False
        chkPayroll112.Checked = False
        chkPayroll122.Checked = False

        ' Printed dates are labels, so they are only blanked here. Labels have no ReadOnly flag,
        ' so they do not appear in the ReadOnly block at the end.
        lblPrintedDate012.Text = ""
        lblPrintedDate022.Text = ""
        lblPrintedDate032.Text = ""
        lblPrintedDate042.Text = ""
        lblPrintedDate052.Text = ""
        lblPrintedDate062.Text = ""
        lblPrintedDate072.Text = ""
        lblPrintedDate082.Text = ""
        lblPrintedDate092.Text = ""
        lblPrintedDate102.Text = ""
        lblPrintedDate112.Text = ""
        lblPrintedDate122.Text = ""

        ' Each of the twelve to-print date boxes is blanked here and made writable again at the
        ' end of the routine.
        txtToPrintDate012.Text = ""
        txtToPrintDate022.Text = ""
        txtToPrintDate032.Text = ""
        txtToPrintDate042.Text = ""
        txtToPrintDate052.Text = ""
        txtToPrintDate062.Text = ""
        txtToPrintDate072.Text = ""
        txtToPrintDate082.Text = ""
        txtToPrintDate092.Text = ""
        txtToPrintDate102.Text = ""
        txtToPrintDate112.Text = ""
        txtToPrintDate122.Text = ""

        ' Each of the twelve due date boxes is blanked here and also made writable again at the
        ' end.
        txtDueDate012.Text = ""
        txtDueDate022.Text = ""
        txtDueDate032.Text = ""
        txtDueDate042.Text = ""
        txtDueDate052.Text = ""
        txtDueDate062.Text = ""
        txtDueDate072.Text = ""
        txtDueDate082.Text = ""
        txtDueDate092.Text = ""
        txtDueDate102.Text = ""
        txtDueDate112.Text = ""
        txtDueDate122.Text = ""

        ' The last due date is a single box outside the twelve numbered slots. It is cleared and
        ' unlocked along with the numbered date boxes.
        txtLastDueDate2.Text = ""

        ' The payroll print and due boxes are blanked, but this routine never sets their ReadOnly
        ' flag, so whatever read-only state they already had is kept.
        txtPayrollPrint012.Text = ""
        txtPayrollPrint022.Text = ""
        txtPayrollPrint032.Text = ""
        txtPayrollPrint042.Text = ""
        txtPayrollPrint052.Text = ""
        txtPayrollPrint062.Text = ""
        txtPayrollPrint072.Text = ""
        txtPayrollPrint082.Text = ""
        txtPayrollPrint092.Text = ""
        txtPayrollPrint102.Text = ""
        txtPayrollPrint112.Text = ""
        txtPayrollPrint122.Text = ""

        txtPayrollDue012.Text = ""
        txtPayrollDue022.Text = ""
        txtPayrollDue032.Text = ""
        txtPayrollDue042.Text = ""
        txtPayrollDue052.Text = ""
        txtPayrollDue062.Text = ""
        txtPayrollDue072.Text = ""
        txtPayrollDue082.Text = ""
        txtPayrollDue092.Text = ""
        txtPayrollDue102.Text = ""
        txtPayrollDue112.Text = ""
        txtPayrollDue122.Text = ""

        ' The merge print dates run through 25 slots, so slots 13 to 25 have no letter or payroll
        ' counterpart in this routine.
        txtPrintDateMerge012.Text = ""
        txtPrintDateMerge022.Text = ""
        txtPrintDateMerge032.Text = ""
        txtPrintDateMerge042.Text = ""
        txtPrintDateMerge052.Text = ""
        txtPrintDateMerge062.Text = ""
        txtPrintDateMerge072.Text = ""
        txtPrintDateMerge082.Text = ""
        txtPrintDateMerge092.Text = ""
        txtPrintDateMerge102.Text = ""
        txtPrintDateMerge112.Text = ""
        txtPrintDateMerge122.Text = ""
        txtPrintDateMerge132.Text = ""
        txtPrintDateMerge142.Text = ""
        txtPrintDateMerge152.Text = ""
        txtPrintDateMerge162.Text = ""
        txtPrintDateMerge172.Text = ""
        txtPrintDateMerge182.Text = ""
        txtPrintDateMerge192.Text = ""
        txtPrintDateMerge202.Text = ""
        txtPrintDateMerge212.Text = ""
        txtPrintDateMerge222.Text = ""
        txtPrintDateMerge232.Text = ""
        txtPrintDateMerge242.Text = ""
        txtPrintDateMerge252.Text = ""

        ' The MergeGarn ID, name text and name combo fields are cleared only for slots 18 to 25.
        ' Slots 01 to 17 have a merge print date but no MergeGarn fields cleared here.
        txtMergeGarnID182.Text = ""
        txtMergeGarnID192.Text = ""
        txtMergeGarnID202.Text = ""
        txtMergeGarnID212.Text = ""
        txtMergeGarnID222.Text = ""
        txtMergeGarnID232.Text = ""
        txtMergeGarnID242.Text = ""
        txtMergeGarnID252.Text = ""

        txtMergeGarnName182.Text = ""
        txtMergeGarnName192.Text = ""
        txtMergeGarnName202.Text = ""
        txtMergeGarnName212.Text = ""
        txtMergeGarnName222.Text = ""
        txtMergeGarnName232.Text = ""
        txtMergeGarnName242.Text = ""
        txtMergeGarnName252.Text = ""

        ' Setting a combo box's Text clears the displayed value without removing its list items,
        ' so the choices stay loaded for the next debtor.
        cboMergeGarnName182.Text = ""
        cboMergeGarnName192.Text = ""
        cboMergeGarnName202.Text = ""
        cboMergeGarnName212.Text = ""
        cboMergeGarnName222.Text = ""
        cboMergeGarnName232.Text = ""
        cboMergeGarnName242.Text = ""
        cboMergeGarnName252.Text = ""

        ' Each typeable date, amount and notes box cleared above is made writable again, undoing
        ' any read-only lock set elsewhere, so the blank schedule can be filled in.
        txtNumberofDays2.ReadOnly = False
        txtPaymentAmount2.ReadOnly = False
        txtLetterSettlePer2.ReadOnly = False
        txtLetterSettle2.ReadOnly = False
        txtNotes2.ReadOnly = False
        txtPaymentStartDate2.ReadOnly = False
        txtLetterReviewDate2.ReadOnly = False
        txtToPrintDate012.ReadOnly = False
        txtToPrintDate022.ReadOnly = False
        txtToPrintDate032.ReadOnly = False
        txtToPrintDate042.ReadOnly = False
        txtToPrintDate052.ReadOnly = False
        txtToPrintDate062.ReadOnly = False
        txtToPrintDate072.ReadOnly = False
        txtToPrintDate082.ReadOnly = False
        txtToPrintDate092.ReadOnly = False
        txtToPrintDate102.ReadOnly = False
        txtToPrintDate112.ReadOnly = False
        txtToPrintDate122.ReadOnly = False
        txtDueDate012.ReadOnly = False
        txtDueDate022.ReadOnly = False
        txtDueDate032.ReadOnly = False
        txtDueDate042.ReadOnly = False
        txtDueDate052.ReadOnly = False
        txtDueDate062.ReadOnly = False
        txtDueDate072.ReadOnly = False
        txtDueDate082.ReadOnly = False
        txtDueDate092.ReadOnly = False
        txtDueDate102.ReadOnly = False
        txtDueDate112.ReadOnly = False
        txtDueDate122.ReadOnly = False
        txtLastDueDate2.ReadOnly = False
        ' The counter is zeroed as the final statement, after every Text and Checked assignment
        ' above. Whatever the change events raised by those assignments did to it, it ends at 0.
        m_shoDebtor2LettersChanged = 0

    End Sub
    ''' <summary>
    ''' Greys out the input, search, pick and command controls of debtor one, but keeps the document
    ''' list and the new-document button usable when a document path is set for the current
    ''' database. The routine has two passes. The first sets Enabled to False; the second clears
    ''' ReadOnly on the text boxes. Because of this, controls re-enabled later accept typing at
    ''' once, except the remarks box.
    ''' </summary>
    Private Sub DisableDebtor1()

        ' The mark check box, the name and address fields and the copy, send, swap and two dial
        ' buttons of the same group are disabled first.
        chkMarkDebtor1.Enabled = False
        txtD_LAST_NAME1.Enabled = False
        chkUpLowD1.Enabled = False
        txtD_FIRST_NAME1.Enabled = False
        txtD_MAILNAME1.Enabled = False
        txtD_Name4Court1.Enabled = False
        txtD_ADDRESS1.Enabled = False
        txtD_CITY1.Enabled = False
        txtD_State1.Enabled = False
        txtD_Zip1.Enabled = False
        cmdCopy1.Enabled = False
        cmdSend1.Enabled = False
        CmdSwap1.Enabled = False
        cmdDial11.Enabled = False
        cmdDial21.Enabled = False

        ' Address dates and verification, landlord, county, both phones with their dates, identity
        ' fields and the spouse fields follow as one block.
        txtAddress_Date1.Enabled = False
        txtAddress_Verified_Date1.Enabled = False
        chkVerifiedAddress1.Enabled = False
        TxtLandlord1.Enabled = False
        txtLandlor_Date1.Enabled = False
        txtCountyResidence1.Enabled = False
        txtD_PHONE11.Enabled = False
        txtPhone1Date1.Enabled = False
        txtD_PHONE21.Enabled = False
        txtPhone2Date1.Enabled = False
        txtD_SSN1.Enabled = False
        txtD_DOB1.Enabled = False
        txtD_EMAIL1.Enabled = False
        txtD_GENDER1.Enabled = False
        txtD_DL1.Enabled = False
        txtD_DL_STATE1.Enabled = False
        txtScore11.Enabled = False
        txtScore21.Enabled = False
        txtAKA1.Enabled = False
        txtD_SPOUSE_NAME1.Enabled = False
        txtD_SPOUSE_SSN1.Enabled = False
        txtD_SPOUSE_DOB1.Enabled = False
        txtD_SPOUSE_DL1.Enabled = False
        txtD_SPOUSE_DL_STATE1.Enabled = False

        ' This block disables the last-result combo, the employer fields, two bank slots, two
        ' asset slots, and the four other fields with their dates, plus the remarks and new notes.
        cboLastResult1.Enabled = False
        txtENAME1.Enabled = False
        txtEADDRESS1.Enabled = False
        txtEPHONE1.Enabled = False
        txtEDATE1.Enabled = False
        txtEContact_Name1.Enabled = False
        txtBANKNAME11.Enabled = False
        txtBADDRESS11.Enabled = False
        txtBankPhone11.Enabled = False
        txtROUTINGNUMBER11.Enabled = False
        txtACCOUNT11.Enabled = False
        txtBANKDATE11.Enabled = False
        txtBANKNAME21.Enabled = False
        txtBADDRESS21.Enabled = False
        txtBankPhone21.Enabled = False
        txtROUTINGNUMBER21.Enabled = False
        txtACCOUNT21.Enabled = False
        txtBANKDATE21.Enabled = False
        txtASSETS11.Enabled = False
        txtASSETSDATE11.Enabled = False
        txtASSETS21.Enabled = False
        txtASSETSDATE21.Enabled = False
        txtOTHER11.Enabled = False
        txtOTHER21.Enabled = False
        txtOTHER31.Enabled = False
        txtOTHER41.Enabled = False
        txtDebtorRemarks1.Enabled = False
        txtNewNotes1.Enabled = False
        txtOtherDate11.Enabled = False
        txtOtherDate21.Enabled = False
        txtOtherDate31.Enabled = False
        txtOtherDate41.Enabled = False

        ' The five status flags are disabled but keep their checked state, so the debtor's flags
        ' stay visible while locked.
        chkDead_End1.Enabled = False
        chkNoDoPOESearches1.Enabled = False
        chkNoDoBankSearches1.Enabled = False
        chkSSI1.Enabled = False
        chkDoNotCall1.Enabled = False

        ' The fifteen search-needed check boxes, their fifteen date boxes and the fifteen Pick
        ' controls share the numbers 1 to 15 and are disabled slot by slot. Adding a slot means
        ' updating all three groups here and again in DisableDebtor2.
        chkSkiptrace_Needed1.Enabled = False
        chkSearch02_Needed1.Enabled = False
        chkSearch03_Needed1.Enabled = False
        chkSearch04_Needed1.Enabled = False
        chkSearch05_Needed1.Enabled = False
        chkSearch06_Needed1.Enabled = False
        chkSearch07_Needed1.Enabled = False
        chkSearch08_Needed1.Enabled = False
        chkSearch09_Needed1.Enabled = False
        chkSearch10_Needed1.Enabled = False
        chkSearch11_Needed1.Enabled = False
        chkSearch12_Needed1.Enabled = False
        chkSearch13_Needed1.Enabled = False
        chkSearch14_Needed1.Enabled = False
        chkSearch15_Needed1.Enabled = False

        txtSkiptrace_Date1.Enabled = False
        txtSearch02_Date1.Enabled = False
        txtSearch03_Date1.Enabled = False
        txtSearch04_Date1.Enabled = False
        txtSearch05_Date1.Enabled = False
        txtSearch06_Date1.Enabled = False
        txtSearch07_Date1.Enabled = False
        txtSearch08_Date1.Enabled = False
        txtSearch09_Date1.Enabled = False
        txtSearch10_Date1.Enabled = False
        txtSearch11_Date1.Enabled = False
        txtSearch12_Date1.Enabled = False
        txtSearch13_Date1.Enabled = False
        txtSearch14_Date1.Enabled = False
        txtSearch15_Date1.Enabled = False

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

        ' The possible-execution check box and the letter-save button are disabled together.
        ' DisableDebtor2 disables only the check box.
        chkPossExecution1.Enabled = False
        cmdLetterSave1.Enabled = False

        ' These restriction and document controls, together with CboDebtorName5, cmdDelete1,
        ' CmdNamePath1 and cmdOpenLetter1, are disabled only in this routine; DisableDebtor2 has
        ' no matching lines.
        chkRestrict1.Enabled = False
        ChkOJCDoc.Enabled = False
        ChkJDDoc.Enabled = False
        CboDebtorName5.Enabled = False
        ' cmdNew1 is set to False here and then set again by the path check below, so its final
        ' state comes from that check and not from this line.
        cmdNew1.Enabled = False
        cmdDelete1.Enabled = False
        CmdNamePath1.Enabled = False
        cmdOpenLetter1.Enabled = False

        ' A non-empty document path for the current database index keeps the document list and
        ' cmdNew1 enabled. In VB a Nothing string compares equal to "", so a null or empty path
        ' takes the Else branch. This check must stay after the cmdNew1 line above, or that line
        ' would override its result.
        If p_strAttDocsPath(p_shoDataBase) > "" Then
            lstDocList1.Enabled = True
            cmdNew1.Enabled = True
        Else
            lstDocList1.Enabled = False
            cmdNew1.Enabled = False
        End If

        txtNewNotes1.Enabled = False
        ' The ten user-defined debtor-one fields end the Enabled pass.
        txtUserDefinedD11.Enabled = False
        txtUserDefinedD12.Enabled = False
        txtUserDefinedD13.Enabled = False
        txtUserDefinedD14.Enabled = False
        txtUserDefinedD15.Enabled = False
        txtUserDefinedD16.Enabled = False
        txtUserDefinedD17.Enabled = False
        txtUserDefinedD18.Enabled = False
        txtUserDefinedD19.Enabled = False
        txtUserDefinedD110.Enabled = False

        ' From here on, ReadOnly is cleared on text boxes only. Check boxes, combos, lists and
        ' buttons have no ReadOnly property, so they depend on Enabled alone.
        txtD_LAST_NAME1.ReadOnly = False
        txtD_FIRST_NAME1.ReadOnly = False
        txtD_MAILNAME1.ReadOnly = False
        txtD_Name4Court1.ReadOnly = False
        txtD_ADDRESS1.ReadOnly = False
        txtD_CITY1.ReadOnly = False
        txtD_State1.ReadOnly = False
        txtD_Zip1.ReadOnly = False

        txtAddress_Date1.ReadOnly = False
        txtAddress_Verified_Date1.ReadOnly = False
        TxtLandlord1.ReadOnly = False
        txtLandlor_Date1.ReadOnly = False
        txtCountyResidence1.ReadOnly = False
        txtD_PHONE11.ReadOnly = False
        txtPhone1Date1.ReadOnly = False
        txtD_PHONE21.ReadOnly = False
        txtPhone2Date1.ReadOnly = False
        txtD_SSN1.ReadOnly = False
        txtD_DOB1.ReadOnly = False
        txtD_EMAIL1.ReadOnly = False
        txtD_GENDER1.ReadOnly = False
        txtD_DL1.ReadOnly = False
        txtD_DL_STATE1.ReadOnly = False
        txtScore11.ReadOnly = False
        txtScore21.ReadOnly = False
        txtAKA1.ReadOnly = False
        txtD_SPOUSE_NAME1.ReadOnly = False
        txtD_SPOUSE_SSN1.ReadOnly = False
        txtD_SPOUSE_DOB1.ReadOnly = False
        txtD_SPOUSE_DL1.ReadOnly = False
        txtD_SPOUSE_DL_STATE1.ReadOnly = False

        txtENAME1.ReadOnly = False
        txtEADDRESS1.ReadOnly = False
        txtEPHONE1.ReadOnly = False
        txtEDATE1.ReadOnly = False
        txtEContact_Name1.ReadOnly = False
        txtBANKNAME11.ReadOnly = False
        txtBADDRESS11.ReadOnly = False
        txtBankPhone11.ReadOnly = False
        txtROUTINGNUMBER11.ReadOnly = False
        txtACCOUNT11.ReadOnly = False
        txtBANKDATE11.ReadOnly = False
        txtBANKNAME21.ReadOnly = False
        txtBADDRESS21.ReadOnly = False
        txtBankPhone21.ReadOnly = False
        txtROUTINGNUMBER21.ReadOnly = False
        txtACCOUNT21.ReadOnly = False
        txtBANKDATE21.ReadOnly = False
        txtASSETS11.ReadOnly = False
        txtASSETS21.ReadOnly = False
        txtASSETSDATE11.ReadOnly = False
        txtASSETSDATE21.ReadOnly = False
        txtOTHER11.ReadOnly = False
        txtOTHER21.ReadOnly = False
        txtOTHER31.ReadOnly = False
        txtOTHER41.ReadOnly = False
        txtNewNotes1.ReadOnly = False
        txtOtherDate11.ReadOnly = False
        txtOtherDate21.ReadOnly = False
        txtOtherDate31.ReadOnly = False
        txtOtherDate41.ReadOnly = False

        ' The fifteen search date boxes are unlocked slot by slot, matching the fifteen disabled
        ' in the first pass.
        txtSkiptrace_Date1.ReadOnly = False
        txtSearch02_Date1.ReadOnly = False
        txtSearch03_Date1.ReadOnly = False
        txtSearch04_Date1.ReadOnly = False
        txtSearch05_Date1.ReadOnly = False
        txtSearch06_Date1.ReadOnly = False
        txtSearch07_Date1.ReadOnly = False
        txtSearch08_Date1.ReadOnly = False
        txtSearch09_Date1.ReadOnly = False
        txtSearch10_Date1.ReadOnly = False
        txtSearch11_Date1.ReadOnly = False
        txtSearch12_Date1.ReadOnly = False
        txtSearch13_Date1.ReadOnly = False
        txtSearch14_Date1.ReadOnly = False
        txtSearch15_Date1.ReadOnly = False

        ' Remarks is the only box set to ReadOnly True, so even after it is re-enabled its text
        ' can be read and selected but not typed into. New notes stay writable.
        txtDebtorRemarks1.ReadOnly = True
        txtNewNotes1.ReadOnly = False

        ' The ten user-defined fields are unlocked last, matching the last group of the Enabled
        ' pass.
        txtUserDefinedD11.ReadOnly = False
        txtUserDefinedD12.ReadOnly = False
        txtUserDefinedD13.ReadOnly = False
        txtUserDefinedD14.ReadOnly = False
        txtUserDefinedD15.ReadOnly = False
        txtUserDefinedD16.ReadOnly = False
        txtUserDefinedD17.ReadOnly = False
        txtUserDefinedD18.ReadOnly = False
        txtUserDefinedD19.ReadOnly = False
        txtUserDefinedD110.ReadOnly = False

    End Sub

    ''' <summary>
    ''' Does for debtor two what DisableDebtor1 does for debtor one, group by group, with the same
    ''' two passes: disable, then clear ReadOnly. It has no document-path check and does not touch
    ''' the restriction, document or letter-save controls. Only the remarks box is left read-only.
    ''' </summary>
    Private Sub DisableDebtor2()

        chkMarkDebtor2.Enabled = False
        txtD_LAST_NAME2.Enabled = False
        chkUpLowD2.Enabled = False
        txtD_FIRST_NAME2.Enabled = False
        txtD_MAILNAME2.Enabled = False
        txtD_Name4Court2.Enabled = False
        txtD_ADDRESS2.Enabled = False
        txtD_CITY2.Enabled = False
        txtD_State2.Enabled = False
        txtD_Zip2.Enabled = False
        CmdSwap1.Enabled = False
        ' Both dial buttons and the send and copy buttons of debtor two are disabled in this block
        ' along with the name and address fields.
        cmdDial12.Enabled = False
        cmdDial22.Enabled = False
        cmdSend2.Enabled = False
        cmdCopy2.Enabled = False

        ' The address, landlord, county, phone, identity and spouse fields are disabled in the
        ' same order as for debtor one.
        txtAddress_Date2.Enabled = False
        txtAddress_Verified_Date2.Enabled = False
        chkVerifiedAddress2.Enabled = False
        TxtLandlord2.Enabled = False
        txtLandlor_Date2.Enabled = False
        txtCountyResidence2.Enabled = False
        txtD_PHONE12.Enabled = False
        txtPhone1Date2.Enabled = False
        txtD_PHONE22.Enabled = False
        txtPhone2Date2.Enabled = False
        txtD_SSN2.Enabled = False
        txtD_DOB2.Enabled = False
        txtD_EMAIL2.Enabled = False
        txtD_GENDER2.Enabled = False
        txtD_DL2.Enabled = False
        txtD_DL_STATE2.Enabled = False
        txtScore12.Enabled = False
        txtScore22.Enabled = False
        txtAKA2.Enabled = False
        txtD_SPOUSE_NAME2.Enabled = False
        txtD_SPOUSE_SSN2.Enabled = False
        txtD_SPOUSE_DOB2.Enabled = False
        txtD_SPOUSE_DL2.Enabled = False
        txtD_SPOUSE_DL_STATE2.Enabled = False

        ' In this block each bank slot lists phone before address, the reverse of debtor one. Each
        ' line stands alone, so the order has no effect.
        cboLastResult2.Enabled = False
        txtENAME2.Enabled = False
        txtEADDRESS2.Enabled = False
        txtEPHONE2.Enabled = False
        txtEDATE2.Enabled = False
        txtEContact_Name2.Enabled = False
        txtBANKNAME12.Enabled = False
        txtBankPhone12.Enabled = False
        txtBADDRESS12.Enabled = False
        txtROUTINGNUMBER12.Enabled = False
        txtACCOUNT12.Enabled = False
        txtBANKDATE12.Enabled = False
        txtBANKNAME22.Enabled = False
        txtBankPhone22.Enabled = False
        txtBADDRESS22.Enabled = False
        txtROUTINGNUMBER22.Enabled = False
        txtACCOUNT22.Enabled = False
        txtBANKDATE22.Enabled = False
        txtASSETS12.Enabled = False
        txtASSETSDATE12.Enabled = False
        txtASSETS22.Enabled = False
        txtASSETSDATE22.Enabled = False
        txtOTHER12.Enabled = False
        txtOTHER22.Enabled = False
        txtOTHER32.Enabled = False
        txtOTHER42.Enabled = False
        txtNewNotes2.Enabled = False
        txtOtherDate12.Enabled = False
        txtOtherDate22.Enabled = False
        txtOtherDate32.Enabled = False
        txtOtherDate42.Enabled = False

        ' The five status flags are disabled but keep their checked state.
        chkDead_End2.Enabled = False
        chkNoDoPOESearches2.Enabled = False
        chkNoDoBankSearches2.Enabled = False
        chkSSI2.Enabled = False
        chkDoNotCall2.Enabled = False

        ' Fifteen search-needed boxes, fifteen search dates and fifteen Pick controls are disabled
        ' slot by slot and must stay in step with DisableDebtor1.
        chkSkiptrace_Needed2.Enabled = False
        chkSearch02_Needed2.Enabled = False
        chkSearch03_Needed2.Enabled = False
        chkSearch04_Needed2.Enabled = False
        chkSearch05_Needed2.Enabled = False
        chkSearch06_Needed2.Enabled = False
        chkSearch07_Needed2.Enabled = False
        chkSearch08_Needed2.Enabled = False
        chkSearch09_Needed2.Enabled = False
        chkSearch10_Needed2.Enabled = False
        chkSearch11_Needed2.Enabled = False
        chkSearch12_Needed2.Enabled = False
        chkSearch13_Needed2.Enabled = False
        chkSearch14_Needed2.Enabled = False
        chkSearch15_Needed2.Enabled = False

        txtSkiptrace_Date2.Enabled = False
        txtSearch02_Date2.Enabled = False
        txtSearch03_Date2.Enabled = False
        txtSearch04_Date2.Enabled = False
        txtSearch05_Date2.Enabled = False
        txtSearch06_Date2.Enabled = False
        txtSearch07_Date2.Enabled = False
        txtSearch08_Date2.Enabled = False
        txtSearch09_Date2.Enabled = False
        txtSearch10_Date2.Enabled = False
        txtSearch11_Date2.Enabled = False
        txtSearch12_Date2.Enabled = False
        txtSearch13_Date2.Enabled = False
        txtSearch14_Date2.Enabled = False
        txtSearch15_Date2.Enabled = False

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

        ' Only the possible-execution check box is disabled here; this routine has no letter-save
        ' button line.
        chkPossExecution2.Enabled = False

        ' The remarks and notes boxes are disabled after the picks here, later than for debtor
        ' one. The order has no effect on the result.
        txtDebtorRemarks2.Enabled = False
        txtNewNotes2.Enabled = False

        ' The ten user-defined debtor-two fields end the Enabled pass.
        txtUserDefinedD21.Enabled = False
        txtUserDefinedD22.Enabled = False
        txtUserDefinedD23.Enabled = False
        txtUserDefinedD24.Enabled = False
        txtUserDefinedD25.Enabled = False
        txtUserDefinedD26.Enabled = False
        txtUserDefinedD27.Enabled = False
        txtUserDefinedD28.Enabled = False
        txtUserDefinedD29.Enabled = False
        txtUserDefinedD210.Enabled = False

        ' The ReadOnly pass clears the flag on text boxes only, starting with the name, address
        ' and contact fields.
        txtD_LAST_NAME2.ReadOnly = False
        txtD_FIRST_NAME2.ReadOnly = False
        txtD_MAILNAME2.ReadOnly = False
        txtD_Name4Court2.ReadOnly = False
        txtD_ADDRESS2.ReadOnly = False
        txtD_CITY2.ReadOnly = False
        txtD_State2.ReadOnly = False
        txtD_Zip2.ReadOnly = False
        txtAddress_Date2.ReadOnly = False
        txtAddress_Verified_Date2.ReadOnly = False
        TxtLandlord2.ReadOnly = False
        txtLandlor_Date2.ReadOnly = False
        txtCountyResidence2.ReadOnly = False
        txtD_PHONE12.ReadOnly = False
        txtPhone1Date2.ReadOnly = False
        txtD_PHONE22.ReadOnly = False
        txtPhone2Date2.ReadOnly = False
        txtD_SSN2.ReadOnly = False
        txtD_DOB2.ReadOnly = False
        txtD_EMAIL2.ReadOnly = False
        txtD_GENDER2.ReadOnly = False
        txtD_DL2.ReadOnly = False
        txtD_DL_STATE2.ReadOnly = False
        txtScore12.ReadOnly = False
        txtScore22.ReadOnly = False
        txtAKA2.ReadOnly = False
        txtD_SPOUSE_NAME2.ReadOnly = False
        txtD_SPOUSE_SSN2.ReadOnly = False
        txtD_SPOUSE_DOB2.ReadOnly = False
        txtD_SPOUSE_DL2.ReadOnly = False
        txtD_SPOUSE_DL_STATE2.ReadOnly = False

        txtENAME2.ReadOnly = False
        txtEADDRESS2.ReadOnly = False
        txtEPHONE2.ReadOnly = False
        txtEDATE2.ReadOnly = False
        txtEContact_Name2.ReadOnly = False
        txtBANKNAME12.ReadOnly = False
        txtBankPhone12.ReadOnly = False
        txtBADDRESS12.ReadOnly = False
        txtROUTINGNUMBER12.ReadOnly = False
        txtACCOUNT12.ReadOnly = False
        txtBANKDATE12.ReadOnly = False
        txtBANKNAME22.ReadOnly = False
        txtBankPhone22.ReadOnly = False
        txtBADDRESS22.ReadOnly = False
        txtROUTINGNUMBER22.ReadOnly = False
        txtACCOUNT22.ReadOnly = False
        txtBANKDATE22.ReadOnly = False
        txtASSETS12.ReadOnly = False
        txtASSETS22.ReadOnly = False
        txtASSETSDATE12.ReadOnly = False
        txtASSETSDATE22.ReadOnly = False
        txtOTHER12.ReadOnly = False
        txtOTHER22.ReadOnly = False
        txtOTHER32.ReadOnly = False
        txtOTHER42.ReadOnly = False
        txtNewNotes2.ReadOnly = False
        txtOtherDate12.ReadOnly = False
        txtOtherDate22.ReadOnly = False
        txtOtherDate32.ReadOnly = False
        txtOtherDate42.ReadOnly = False

        ' The fifteen search date boxes are unlocked to match the Enabled pass.
        txtSkiptrace_Date2.ReadOnly = False
        txtSearch02_Date2.ReadOnly = False
        txtSearch03_Date2.ReadOnly = False
        txtSearch04_Date2.ReadOnly = False
        txtSearch05_Date2.ReadOnly = False
        txtSearch06_Date2.ReadOnly = False
        txtSearch07_Date2.ReadOnly = False
        txtSearch08_Date2.ReadOnly = False
        txtSearch09_Date2.ReadOnly = False
        txtSearch10_Date2.ReadOnly = False
        txtSearch11_Date2.ReadOnly = False
        txtSearch12_Date2.ReadOnly = False
        txtSearch13_Date2.ReadOnly = False
        txtSearch14_Date2.ReadOnly = False
        txtSearch15_Date2.ReadOnly = False

        ' As for debtor one, remarks is the only box kept ReadOnly, so it stays non-typeable once
        ' re-enabled, while new notes become writable.
        txtDebtorRemarks2.ReadOnly = True
        txtNewNotes2.ReadOnly = False

        ' The ten user-defined fields are unlocked last, matching the end of the Enabled pass.
        txtUserDefinedD21.ReadOnly = False
        txtUserDefinedD22.ReadOnly = False
        txtUserDefinedD23.ReadOnly = False
        txtUserDefinedD24.ReadOnly = False
        txtUserDefinedD25.ReadOnly = False
        txtUserDefinedD26.ReadOnly = False
        txtUserDefinedD27.ReadOnly = False
        txtUserDefinedD28.ReadOnly = False
        txtUserDefinedD29.ReadOnly = False
        txtUserDefinedD210.ReadOnly = False

    End Sub

End Class
