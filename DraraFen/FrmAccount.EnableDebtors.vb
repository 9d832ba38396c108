' Locks and unlocks the input controls for the two debtors shown on the account form, working only
' on the form's own controls. Each letters method turns off the letter-scheduling controls for one
' debtor: settlement and payment options, twelve letter rows with payroll flags, print dates and
' due dates, and twenty-five merge rows. Each enable method turns keyboard entry back on for one
' debtor's demographic, address, phone, ID, spouse, employment, bank, asset, skip-trace, note and
' user-defined fields. The enable methods never touch a letters control, so calling one after a
' letters method leaves that debtor's letters tab locked. The only outside value read is the
' attached-documents path for the current database, which the debtor 1 enable method checks before
' turning on the document list.
Imports System.IO
Imports Microsoft.Office.Interop

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form
#Region "Letters"
    ''' <summary>
    ''' Locks every letters-tab control for debtor 1 by setting Enabled to False and hiding
    ''' PanelLetter1, then sets ReadOnly to False on the text boxes. Each trailing 1 in a control
    ''' name marks debtor 1; for example, chkLetter011 is letter row 01 and chkLetter121 is letter
    ''' row 12. It sets properties only and keeps no state, so calling it twice gives the same
    ''' result.
    ''' </summary>
    Private Sub DisableDebtor1Letters()

        'LETTERS TAB
        chkNeither1.Enabled = False
        ' The two statement checkboxes are turned off first, before the settlement and
        ' payment-plan controls that follow.
        chkSkipStatement1.Enabled = False

        ' The settlement choice (percent or dollar) and the plan choice (every so many days or
        ' monthly) are disabled together with the text boxes that hold their amounts, so neither
        ' option nor its value can change.
        rdoSettlePer1.Enabled = False
        rdoSettleDollar1.Enabled = False
        rdoDays1.Enabled = False
        rdoMonthly1.Enabled = False
        txtNumberofDays1.Enabled = False
        txtPaymentAmount1.Enabled = False
        txtLetterSettlePer1.Enabled = False
        txtLetterSettle1.Enabled = False
        ' Hiding the panel, rather than only disabling it, removes its contents from view; Visible
        ' = False also stops any child control from taking focus.
        PanelLetter1.Visible = False
        cmdNote2Debtor1.Enabled = False
        txtPaymentStartDate1.Enabled = False
        txtLetterReviewDate1.Enabled = False
        cmdResetDates1.Enabled = False
        cmdNote2Debtor1.Enabled = False

        ' Twelve letter checkboxes, numbered 01 to 12 in the middle digits with the debtor digit
        ' last. The payroll, print-date and due-date blocks below use the same twelve-row
        ' numbering.
        chkLetter011.Enabled = False
        chkLetter021.Enabled = False
        chkLetter031.Enabled = False
        chkLetter041.Enabled = False
        chkLetter051.Enabled = False
        chkLetter061.Enabled = False
        chkLetter071.Enabled = False
        chkLetter081.Enabled = False
        chkLetter091.Enabled = False
        chkLetter101.Enabled = False
        chkLetter111.Enabled = False
        chkLetter121.Enabled = False

        ' The payroll checkboxes match the letter rows one for one, so chkPayroll051 sits on the
        ' same row as chkLetter051.
        chkPayroll011.Enabled = False
        chkPayroll021.Enabled = False
        chkPayroll031.Enabled = False
        chkPayroll041.Enabled = False
        chkPayroll051.Enabled = False
        chkPayroll061.Enabled = False
        chkPayroll071.Enabled = False
        chkPayroll081.Enabled = False
        chkPayroll091.Enabled = False
        chkPayroll101.Enabled = False
        chkPayroll111.Enabled = False
        chkPayroll121.Enabled = False

        ' The print-date boxes for rows 01 to 12; while disabled, the date already shown cannot be
        ' edited.
        txtToPrintDate011.Enabled = False
        txtToPrintDate021.Enabled = False
        txtToPrintDate031.Enabled = False
        txtToPrintDate041.Enabled = False
        txtToPrintDate051.Enabled = False
        txtToPrintDate061.Enabled = False
        txtToPrintDate071.Enabled = False
        txtToPrintDate081.Enabled = False
        txtToPrintDate091.Enabled = False
        txtToPrintDate101.Enabled = False
        txtToPrintDate111.Enabled = False
        txtToPrintDate121.Enabled = False

        ' The due-date boxes for the same twelve rows. Each one is disabled here and then made
        ' non-read-only further down.
        txtDueDate011.Enabled = False
        txtDueDate021.Enabled = False
        txtDueDate031.Enabled = False
        txtDueDate041.Enabled = False
        txtDueDate051.Enabled = False
        txtDueDate061.Enabled = False
        txtDueDate071.Enabled = False
        txtDueDate081.Enabled = False
        txtDueDate091.Enabled = False
        txtDueDate101.Enabled = False
        txtDueDate111.Enabled = False
        txtDueDate121.Enabled = False

        ' Only merge rows 18 to 25 have a name combo box; rows 01 to 17 have just a print-date box
        ' and a picker.
        cboMergeGarnName181.Enabled = False
        cboMergeGarnName191.Enabled = False
        cboMergeGarnName201.Enabled = False
        cboMergeGarnName211.Enabled = False
        cboMergeGarnName221.Enabled = False
        cboMergeGarnName231.Enabled = False
        cboMergeGarnName241.Enabled = False
        cboMergeGarnName251.Enabled = False
        ' Merge rows run from 01 to 25. Each row pairs a txtPrintDateMerge box with a
        ' PickDateMerge control, and both are disabled so neither one can change the row's date;
        ' for example, txtPrintDateMerge251 and PickDateMerge251 form row 25 for debtor 1.
        txtPrintDateMerge011.Enabled = False
        PickDateMerge011.Enabled = False
        txtPrintDateMerge021.Enabled = False
        PickDateMerge021.Enabled = False
        txtPrintDateMerge031.Enabled = False
        PickDateMerge031.Enabled = False
        txtPrintDateMerge041.Enabled = False
        PickDateMerge041.Enabled = False
        txtPrintDateMerge051.Enabled = False
        PickDateMerge051.Enabled = False
        txtPrintDateMerge061.Enabled = False
        PickDateMerge061.Enabled = False
        txtPrintDateMerge071.Enabled = False
        PickDateMerge071.Enabled = False
        txtPrintDateMerge081.Enabled = False
        PickDateMerge081.Enabled = False
        txtPrintDateMerge091.Enabled = False
        PickDateMerge091.Enabled = False
        txtPrintDateMerge101.Enabled = False
        PickDateMerge101.Enabled = False
        txtPrintDateMerge111.Enabled = False
        PickDateMerge111.Enabled = False
        txtPrintDateMerge121.Enabled = False
        PickDateMerge121.Enabled = False
        txtPrintDateMerge131.Enabled = False
        PickDateMerge131.Enabled = False
        txtPrintDateMerge141.Enabled = False
        PickDateMerge141.Enabled = False
        txtPrintDateMerge151.Enabled = False
        PickDateMerge151.Enabled = False
        txtPrintDateMerge161.Enabled = False
        PickDateMerge161.Enabled = False
        txtPrintDateMerge171.Enabled = False
        PickDateMerge171.Enabled = False
        txtPrintDateMerge181.Enabled = False
        PickDateMerge181.Enabled = False
        ' From row 18 on, each merge row also disables its name combo box alongside the date box
        ' and picker.
        cboMergeGarnName181.Enabled = False
        txtPrintDateMerge191.Enabled = False
        PickDateMerge191.Enabled = False
        cboMergeGarnName191.Enabled = False
        txtPrintDateMerge201.Enabled = False
        PickDateMerge201.Enabled = False
        cboMergeGarnName201.Enabled = False
        txtPrintDateMerge211.Enabled = False
        PickDateMerge211.Enabled = False
        cboMergeGarnName211.Enabled = False
        txtPrintDateMerge221.Enabled = False
        PickDateMerge221.Enabled = False
        cboMergeGarnName221.Enabled = False
        txtPrintDateMerge231.Enabled = False
        PickDateMerge231.Enabled = False
        cboMergeGarnName231.Enabled = False
        txtPrintDateMerge241.Enabled = False
        PickDateMerge241.Enabled = False
        cboMergeGarnName241.Enabled = False
        txtPrintDateMerge251.Enabled = False
        PickDateMerge251.Enabled = False
        cboMergeGarnName251.Enabled = False

        ' ReadOnly is cleared here while Enabled stays False, so these boxes still take no input
        ' now. They accept typing as soon as their Enabled flag is set back to True. Debtor 1 also
        ' covers the account-number and ID-number boxes on the letters tab.
        txtAccountNumber1Letters.ReadOnly = False
        txtIDNumber1Letters.ReadOnly = False
        txtNumberofDays1.ReadOnly = False
        txtPaymentAmount1.ReadOnly = False
        txtLetterSettlePer1.ReadOnly = False
        txtLetterSettle1.ReadOnly = False
        txtNotes1.ReadOnly = False
        txtPaymentStartDate1.ReadOnly = False
        txtLetterReviewDate1.ReadOnly = False

        ' The print-date boxes lose ReadOnly too, matching their Enabled = False above.
        txtToPrintDate011.ReadOnly = False
        txtToPrintDate021.ReadOnly = False
        txtToPrintDate031.ReadOnly = False
        txtToPrintDate041.ReadOnly = False
        txtToPrintDate051.ReadOnly = False
        txtToPrintDate061.ReadOnly = False
        txtToPrintDate071.ReadOnly = False
        txtToPrintDate081.ReadOnly = False
        txtToPrintDate091.ReadOnly = False
        txtToPrintDate101.ReadOnly = False
        txtToPrintDate111.ReadOnly = False
        txtToPrintDate121.ReadOnly = False
        ' The due-date boxes follow the same pattern.
        txtDueDate011.ReadOnly = False
        txtDueDate021.ReadOnly = False
        txtDueDate031.ReadOnly = False
        txtDueDate041.ReadOnly = False
        txtDueDate051.ReadOnly = False
        txtDueDate061.ReadOnly = False
        txtDueDate071.ReadOnly = False
        txtDueDate081.ReadOnly = False
        txtDueDate091.ReadOnly = False
        txtDueDate101.ReadOnly = False
        txtDueDate111.ReadOnly = False
        txtDueDate121.ReadOnly = False
        ' The last-due-date box is only made non-read-only; its Enabled flag is not changed in
        ' this method.
        txtLastDueDate1.ReadOnly = False

    End Sub

    ''' <summary>
    ''' Does the same job as the debtor 1 letters method for the controls whose names end in 2. It
    ''' disables the same option, letter, payroll, date and merge controls and hides PanelLetter2.
    ''' </summary>
    Private Sub DisableDebtor2Letters()

        'LETTERS TAB
        chkNeither2.Enabled = False
        chkSkipStatement2.Enabled = False
        ' The settlement and payment-plan radio buttons and their amount boxes are disabled as a
        ' group, just as they are for debtor 1.
        rdoSettlePer2.Enabled = False
        rdoSettleDollar2.Enabled = False
        rdoDays2.Enabled = False
        rdoMonthly2.Enabled = False
        txtNumberofDays2.Enabled = False
        txtPaymentAmount2.Enabled = False
        txtLetterSettlePer2.Enabled = False
        txtLetterSettle2.Enabled = False

        ' Hiding PanelLetter2 takes it off screen and out of the tab order until something sets
        ' Visible back to True.
        PanelLetter2.Visible = False
        cmdNote2Debtor2.Enabled = False
        txtPaymentStartDate2.Enabled = False
        txtLetterReviewDate2.Enabled = False
        cmdResetDates2.Enabled = False
        cmdNote2Debtor2.Enabled = False

        ' Letter rows 01 to 12 for debtor 2. For example, chkLetter122 is letter row 12 with the
        ' debtor digit 2 last.
        chkLetter012.Enabled = False
        chkLetter022.Enabled = False
        chkLetter032.Enabled = False
        chkLetter042.Enabled = False
        chkLetter052.Enabled = False
        chkLetter062.Enabled = False
        chkLetter072.Enabled = False
        chkLetter082.Enabled = False
        chkLetter092.Enabled = False
        chkLetter102.Enabled = False
        chkLetter112.Enabled = False
        chkLetter122.Enabled = False

        ' Payroll checkboxes for the same twelve rows as the letter checkboxes.
        chkPayroll012.Enabled = False
        chkPayroll022.Enabled = False
        chkPayroll032.Enabled = False
        chkPayroll042.Enabled = False
        chkPayroll052.Enabled = False
        chkPayroll062.Enabled = False
        chkPayroll072.Enabled = False
        chkPayroll082.Enabled = False
        chkPayroll092.Enabled = False
        chkPayroll102.Enabled = False
        chkPayroll112.Enabled = False
        chkPayroll122.Enabled = False

        ' Print-date and due-date boxes for rows 01 to 12, disabled in one run.
        txtToPrintDate012.Enabled = False
        txtToPrintDate022.Enabled = False
        txtToPrintDate032.Enabled = False
        txtToPrintDate042.Enabled = False
        txtToPrintDate052.Enabled = False
        txtToPrintDate062.Enabled = False
        txtToPrintDate072.Enabled = False
        txtToPrintDate082.Enabled = False
        txtToPrintDate092.Enabled = False
        txtToPrintDate102.Enabled = False
        txtToPrintDate112.Enabled = False
        txtToPrintDate122.Enabled = False
        txtDueDate012.Enabled = False
        txtDueDate022.Enabled = False
        txtDueDate032.Enabled = False
        txtDueDate042.Enabled = False
        txtDueDate052.Enabled = False
        txtDueDate062.Enabled = False
        txtDueDate072.Enabled = False
        txtDueDate082.Enabled = False
        txtDueDate092.Enabled = False
        txtDueDate102.Enabled = False
        txtDueDate112.Enabled = False
        txtDueDate122.Enabled = False

        ' As for debtor 1, only merge rows 18 to 25 carry a name combo box.
        cboMergeGarnName182.Enabled = False
        cboMergeGarnName192.Enabled = False
        cboMergeGarnName202.Enabled = False
        cboMergeGarnName212.Enabled = False
        cboMergeGarnName222.Enabled = False
        cboMergeGarnName232.Enabled = False
        cboMergeGarnName242.Enabled = False
        cboMergeGarnName252.Enabled = False
        ' Merge rows 01 to 25 for debtor 2, each with a date box and a PickDateMerge control that
        ' are disabled together.
        txtPrintDateMerge012.Enabled = False
        PickDateMerge012.Enabled = False
        txtPrintDateMerge022.Enabled = False
        PickDateMerge022.Enabled = False
        txtPrintDateMerge032.Enabled = False
        PickDateMerge032.Enabled = False
        txtPrintDateMerge042.Enabled = False
        PickDateMerge042.Enabled = False
        txtPrintDateMerge052.Enabled = False
        PickDateMerge052.Enabled = False
        txtPrintDateMerge062.Enabled = False
        PickDateMerge062.Enabled = False
        txtPrintDateMerge072.Enabled = False
        PickDateMerge072.Enabled = False
        txtPrintDateMerge082.Enabled = False
        PickDateMerge082.Enabled = False
        txtPrintDateMerge092.Enabled = False
        PickDateMerge092.Enabled = False
        txtPrintDateMerge102.Enabled = False
        PickDateMerge102.Enabled = False
        txtPrintDateMerge112.Enabled = False
        PickDateMerge112.Enabled = False
        txtPrintDateMerge122.Enabled = False
        PickDateMerge122.Enabled = False
        txtPrintDateMerge132.Enabled = False
        PickDateMerge132.Enabled = False
        txtPrintDateMerge142.Enabled = False
        PickDateMerge142.Enabled = False
        txtPrintDateMerge152.Enabled = False
        PickDateMerge152.Enabled = False
        txtPrintDateMerge162.Enabled = False
        PickDateMerge162.Enabled = False
        txtPrintDateMerge172.Enabled = False
        PickDateMerge172.Enabled = False
        ' Row 18 is the first row that also disables its combo box next to the date controls.
        txtPrintDateMerge182.Enabled = False
        PickDateMerge182.Enabled = False
        cboMergeGarnName182.Enabled = False
        txtPrintDateMerge192.Enabled = False
        PickDateMerge192.Enabled = False
        cboMergeGarnName192.Enabled = False
        txtPrintDateMerge202.Enabled = False
        PickDateMerge202.Enabled = False
        cboMergeGarnName202.Enabled = False
        txtPrintDateMerge212.Enabled = False
        PickDateMerge212.Enabled = False
        cboMergeGarnName212.Enabled = False
        txtPrintDateMerge222.Enabled = False
        PickDateMerge222.Enabled = False
        cboMergeGarnName222.Enabled = False
        txtPrintDateMerge232.Enabled = False
        PickDateMerge232.Enabled = False
        cboMergeGarnName232.Enabled = False
        txtPrintDateMerge242.Enabled = False
        PickDateMerge242.Enabled = False
        cboMergeGarnName242.Enabled = False
        txtPrintDateMerge252.Enabled = False
        PickDateMerge252.Enabled = False
        cboMergeGarnName252.Enabled = False

        ' This block makes the plan, settlement, notes and review-date boxes non-read-only. Unlike
        ' debtor 1, it does not touch any account-number or ID-number box.
        txtNumberofDays2.ReadOnly = False
        txtPaymentAmount2.ReadOnly = False
        txtLetterSettlePer2.ReadOnly = False
        txtLetterSettle2.ReadOnly = False
        txtNotes2.ReadOnly = False
        txtPaymentStartDate2.ReadOnly = False
        txtLetterReviewDate2.ReadOnly = False

        ' The print-date boxes are made non-read-only but remain disabled from above.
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
        ' The due-date boxes follow, then the last-due-date box, whose Enabled flag this method
        ' leaves unchanged.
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

    End Sub

#End Region
#Region "Enable"
    '10/17/2011 FTR # 389 Added enable/disable to slow data access during panel entry on large datasets

    Private Sub EnableDebtor1()


        'ENABLE ENTRY VIA KEYBOARD THIS AREA

        'DEBTOR DEMOGRAPHIC INFORMATION
        chkMarkDebtor1.Enabled = True
        ' Sets Enabled to True on every data-entry control for debtor 1 outside the letters tab,
        ' section by section in the same order as debtor 2 below. Apart from the documents check,
        ' no condition is tested, so every listed control ends up enabled whatever state it was in
        ' before.
        txtD_LAST_NAME1.Enabled = True
        chkUpLowD1.Enabled = True
        txtD_FIRST_NAME1.Enabled = True
        txtD_MAILNAME1.Enabled = True 'ADDED 08252016
        txtD_Name4Court1.Enabled = True
        txtD_ADDRESS1.Enabled = True
        txtD_CITY1.Enabled = True
        txtD_State1.Enabled = True
        txtD_Zip1.Enabled = True
        ' Enables the copy, send, swap and both dial buttons together with the name and address
        ' fields. Each control is named here once for debtor 1, with a matching 2 version in the
        ' debtor 2 method.
        cmdCopy1.Enabled = True
        cmdSend1.Enabled = True
        CmdSwap1.Enabled = True
        cmdDial11.Enabled = True
        cmdDial21.Enabled = True

        'ADRESS INFORMATION
        txtAddress_Date1.Enabled = True
        txtAddress_Verified_Date1.Enabled = True
        chkVerifiedAddress1.Enabled = True
        TxtLandlord1.Enabled = True
        txtLandlor_Date1.Enabled = True
        txtCountyResidence1.Enabled = True

        'PHONE/CONTACT
        txtD_PHONE11.Enabled = True
        txtPhone1Date1.Enabled = True
        txtD_PHONE21.Enabled = True
        txtPhone2Date1.Enabled = True

        'DEBTOR ID INFORMATION
        txtD_SSN1.Enabled = True
        txtD_DOB1.Enabled = True
        txtD_EMAIL1.Enabled = True
        txtD_GENDER1.Enabled = True
        txtD_DL1.Enabled = True
        txtD_DL_STATE1.Enabled = True
        ' txtScore11 and txtScore21 are score slots 1 and 2 for debtor 1. The last digit is the
        ' debtor number and the digit before it is the slot.
        txtScore11.Enabled = True
        txtScore21.Enabled = True

        'ALIAS AKA and SPOUSAL INFORMATION
        txtAKA1.Enabled = True
        txtD_SPOUSE_NAME1.Enabled = True
        txtD_SPOUSE_SSN1.Enabled = True
        txtD_SPOUSE_DOB1.Enabled = True
        txtD_SPOUSE_DL1.Enabled = True
        txtD_SPOUSE_DL_STATE1.Enabled = True

        'EMPLOYMENT
        cboLastResult1.Enabled = True
        txtENAME1.Enabled = True
        txtEADDRESS1.Enabled = True
        txtEPHONE1.Enabled = True
        txtEDATE1.Enabled = True
        txtEContact_Name1.Enabled = True

        'BANKS AND IDENTIFIED ASSETS
        txtBANKNAME11.Enabled = True
        txtBADDRESS11.Enabled = True
        txtBankPhone11.Enabled = True
        txtROUTINGNUMBER11.Enabled = True
        txtACCOUNT11.Enabled = True
        txtBANKDATE11.Enabled = True
        txtBANKNAME21.Enabled = True
        txtBADDRESS21.Enabled = True
        txtBankPhone21.Enabled = True
        txtROUTINGNUMBER21.Enabled = True
        txtACCOUNT21.Enabled = True
        txtBANKDATE21.Enabled = True
        ' Two asset slots, each with its own date box.
        txtASSETS11.Enabled = True
        txtASSETSDATE11.Enabled = True
        txtASSETS21.Enabled = True
        txtASSETSDATE21.Enabled = True
        ' Four "other" entries with four matching date boxes. txtOTHER41 pairs with txtOtherDate41
        ' as slot 4 for debtor 1.
        txtOTHER11.Enabled = True
        txtOTHER21.Enabled = True
        txtOTHER31.Enabled = True
        txtOTHER41.Enabled = True
        txtOtherDate11.Enabled = True
        txtOtherDate21.Enabled = True
        txtOtherDate31.Enabled = True
        txtOtherDate41.Enabled = True

        'SKIP TRACE
        chkDead_End1.Enabled = True
        chkNoDoPOESearches1.Enabled = True
        chkNoDoBankSearches1.Enabled = True
        chkSSI1.Enabled = True 'ADDED 10/09/2023
        chkDoNotCall1.Enabled = True '02/05/2011 ADDED CHECKBOX TO ALLOW CALL WITH WARNINGS
        ' Fifteen search rows. Row 1 uses the Skiptrace name and rows 02 to 15 use the Search
        ' names, with the debtor digit 1 appended to each.
        chkSkiptrace_Needed1.Enabled = True
        chkSearch02_Needed1.Enabled = True
        chkSearch03_Needed1.Enabled = True
        chkSearch04_Needed1.Enabled = True
        chkSearch05_Needed1.Enabled = True
        chkSearch06_Needed1.Enabled = True
        chkSearch07_Needed1.Enabled = True
        chkSearch08_Needed1.Enabled = True
        chkSearch09_Needed1.Enabled = True
        chkSearch10_Needed1.Enabled = True
        chkSearch11_Needed1.Enabled = True
        chkSearch12_Needed1.Enabled = True
        chkSearch13_Needed1.Enabled = True
        chkSearch14_Needed1.Enabled = True
        chkSearch15_Needed1.Enabled = True
        ' The fifteen date boxes line up with the fifteen search checkboxes above:
        ' txtSkiptrace_Date1 for row 1, then txtSearch02_Date1 to txtSearch15_Date1.
        txtSkiptrace_Date1.Enabled = True
        txtSearch02_Date1.Enabled = True
        txtSearch03_Date1.Enabled = True
        txtSearch04_Date1.Enabled = True
        txtSearch05_Date1.Enabled = True
        txtSearch06_Date1.Enabled = True
        txtSearch07_Date1.Enabled = True
        txtSearch08_Date1.Enabled = True
        txtSearch09_Date1.Enabled = True
        txtSearch10_Date1.Enabled = True
        txtSearch11_Date1.Enabled = True
        txtSearch12_Date1.Enabled = True
        txtSearch13_Date1.Enabled = True
        txtSearch14_Date1.Enabled = True
        txtSearch15_Date1.Enabled = True
        ' Fifteen Pick controls, numbered 1 to 15 before the underscore, with _1 marking debtor 1.
        Pick1_1.Enabled = True
        Pick2_1.Enabled = True
        Pick3_1.Enabled = True
        Pick4_1.Enabled = True
        Pick5_1.Enabled = True
        Pick6_1.Enabled = True
        Pick7_1.Enabled = True
        Pick8_1.Enabled = True
        Pick9_1.Enabled = True
        Pick10_1.Enabled = True
        Pick11_1.Enabled = True
        Pick12_1.Enabled = True
        Pick13_1.Enabled = True
        Pick14_1.Enabled = True
        Pick15_1.Enabled = True
        chkPossExecution1.Enabled = True

        '05/03/2016 ADDED USER OPTION TO DEBTOR DOCUMENTS WITH PATH OFF MAIN DEBTOR PAGE
        If p_strAttDocsPath(p_shoDataBase) > "" Then
            lstDocList1.Enabled = True
            cmdNew1.Enabled = True
        Else
            ' This branch sets both controls to False outright. So even if they were left enabled
            ' earlier, a database with no documents path always ends up with them disabled.
            lstDocList1.Enabled = False
            cmdNew1.Enabled = False
        End If

        'NOTES
        txtDebtorRemarks1.Enabled = True
        txtNewNotes1.Enabled = True

        'USER DEFINED FIELDS
        txtUserDefinedD11.Enabled = True
        txtUserDefinedD12.Enabled = True
        txtUserDefinedD13.Enabled = True
        txtUserDefinedD14.Enabled = True
        txtUserDefinedD15.Enabled = True
        txtUserDefinedD16.Enabled = True
        txtUserDefinedD17.Enabled = True
        txtUserDefinedD18.Enabled = True
        txtUserDefinedD19.Enabled = True
        txtUserDefinedD110.Enabled = True

    End Sub

    ''' <summary>
    ''' Enables debtor 2's controls in the same sections as the debtor 1 method, using names that
    ''' end in 2. It has no documents-path check, so it does not change lstDocList or cmdNew for
    ''' either debtor.
    ''' </summary>
    Private Sub EnableDebtor2()

        'DEBTOR DEMOGRAPHIC INFORMATION
        chkMarkDebtor2.Enabled = True
        txtD_LAST_NAME2.Enabled = True
        chkUpLowD2.Enabled = True
        txtD_FIRST_NAME2.Enabled = True
        txtD_MAILNAME2.Enabled = True 'ADDED 08252016
        txtD_Name4Court2.Enabled = True
        txtD_ADDRESS2.Enabled = True
        txtD_CITY2.Enabled = True
        txtD_State2.Enabled = True
        txtD_Zip2.Enabled = True
        ' The swap, dial, send and copy buttons are enabled with the name and address fields;
        ' their order differs from debtor 1 but the end state is the same.
        CmdSwap2.Enabled = True
        cmdDial12.Enabled = True
        cmdDial22.Enabled = True
        cmdSend2.Enabled = True
        cmdCopy2.Enabled = True

        'ADRESS INFORMATION
        txtAddress_Date2.Enabled = True
        txtAddress_Verified_Date2.Enabled = True
        chkVerifiedAddress2.Enabled = True
        TxtLandlord2.Enabled = True
        txtLandlor_Date2.Enabled = True
        txtCountyResidence2.Enabled = True

        'PHONE/CONTACT INFORMATION
        txtD_PHONE12.Enabled = True
        txtPhone1Date2.Enabled = True
        txtD_PHONE22.Enabled = True
        txtPhone2Date2.Enabled = True

        'DEBTOR ID INFORMATION
        txtD_SSN2.Enabled = True
        txtD_DOB2.Enabled = True
        txtD_EMAIL2.Enabled = True
        txtD_GENDER2.Enabled = True
        txtD_DL2.Enabled = True
        txtD_DL_STATE2.Enabled = True
        txtScore12.Enabled = True
        txtScore22.Enabled = True

        'ALIAS AKA  and SPOUSE INFORMATION
        txtAKA2.Enabled = True
        txtD_SPOUSE_NAME2.Enabled = True
        txtD_SPOUSE_SSN2.Enabled = True
        txtD_SPOUSE_DOB2.Enabled = True
        txtD_SPOUSE_DL2.Enabled = True
        txtD_SPOUSE_DL_STATE2.Enabled = True

        'EMPLOYMENT and CONTACT
        cboLastResult2.Enabled = True
        txtENAME2.Enabled = True
        txtEADDRESS2.Enabled = True
        txtEPHONE2.Enabled = True
        txtEDATE2.Enabled = True
        txtEContact_Name2.Enabled = True

        'BANKING AND IDENTIFIED ASSETS
        txtBANKNAME12.Enabled = True
        txtBankPhone12.Enabled = True
        txtBADDRESS12.Enabled = True
        txtROUTINGNUMBER12.Enabled = True
        txtACCOUNT12.Enabled = True
        txtBANKDATE12.Enabled = True
        txtBANKNAME22.Enabled = True
        txtBankPhone22.Enabled = True
        txtBADDRESS22.Enabled = True
        txtROUTINGNUMBER22.Enabled = True
        txtACCOUNT22.Enabled = True
        txtBANKDATE22.Enabled = True
        ' The asset and "other" slots with their dates, numbered like debtor 1's but ending in 2.
        txtASSETS12.Enabled = True
        txtASSETSDATE12.Enabled = True
        txtASSETS22.Enabled = True
        txtASSETSDATE22.Enabled = True
        txtOTHER12.Enabled = True
        txtOTHER22.Enabled = True
        txtOTHER32.Enabled = True
        txtOTHER42.Enabled = True
        txtOtherDate12.Enabled = True
        txtOtherDate22.Enabled = True
        txtOtherDate32.Enabled = True
        txtOtherDate42.Enabled = True

        'SKIP TRACE
        chkDead_End2.Enabled = True
        chkNoDoPOESearches2.Enabled = True
        chkNoDoBankSearches2.Enabled = True
        chkSSI2.Enabled = True 'ADDED 10/09/2023
        chkDoNotCall2.Enabled = True '02/05/2011 ADDED CHECKBOX TO ALLOW CALL WITH WARNINGS
        ' Search rows 1 to 15 for debtor 2. Row 1 is the Skiptrace checkbox and rows 02 to 15 are
        ' the Search checkboxes.
        chkSkiptrace_Needed2.Enabled = True
        chkSearch02_Needed2.Enabled = True
        chkSearch03_Needed2.Enabled = True
        chkSearch04_Needed2.Enabled = True
        chkSearch05_Needed2.Enabled = True
        chkSearch06_Needed2.Enabled = True
        chkSearch07_Needed2.Enabled = True
        chkSearch08_Needed2.Enabled = True
        chkSearch09_Needed2.Enabled = True
        chkSearch10_Needed2.Enabled = True
        chkSearch11_Needed2.Enabled = True
        chkSearch12_Needed2.Enabled = True
        chkSearch13_Needed2.Enabled = True
        chkSearch14_Needed2.Enabled = True
        chkSearch15_Needed2.Enabled = True
        ' Date boxes matching the fifteen search rows.
        txtSkiptrace_Date2.Enabled = True
        txtSearch02_Date2.Enabled = True
        txtSearch03_Date2.Enabled = True
        txtSearch04_Date2.Enabled = True
        txtSearch05_Date2.Enabled = True
        txtSearch06_Date2.Enabled = True
        txtSearch07_Date2.Enabled = True
        txtSearch08_Date2.Enabled = True
        txtSearch09_Date2.Enabled = True
        txtSearch10_Date2.Enabled = True
        txtSearch11_Date2.Enabled = True
        txtSearch12_Date2.Enabled = True
        txtSearch13_Date2.Enabled = True
        txtSearch14_Date2.Enabled = True
        txtSearch15_Date2.Enabled = True
        ' Pick1_2 to Pick15_2 match Pick1_1 to Pick15_1, with _2 marking debtor 2.
        Pick1_2.Enabled = True
        Pick2_2.Enabled = True
        Pick3_2.Enabled = True
        Pick4_2.Enabled = True
        Pick5_2.Enabled = True
        Pick6_2.Enabled = True
        Pick7_2.Enabled = True
        Pick8_2.Enabled = True
        Pick9_2.Enabled = True
        Pick10_2.Enabled = True
        Pick11_2.Enabled = True
        Pick12_2.Enabled = True
        Pick13_2.Enabled = True
        Pick14_2.Enabled = True
        Pick15_2.Enabled = True
        ' The last skip-trace control enabled for debtor 2, as it is for debtor 1.
        chkPossExecution2.Enabled = True

        'NOTES
        txtDebtorRemarks2.Enabled = True
        txtNewNotes2.Enabled = True

        'USER DEFINED FIELDS
        txtUserDefinedD21.Enabled = True
        txtUserDefinedD22.Enabled = True
        txtUserDefinedD23.Enabled = True
        txtUserDefinedD24.Enabled = True
        txtUserDefinedD25.Enabled = True
        txtUserDefinedD26.Enabled = True
        txtUserDefinedD27.Enabled = True
        txtUserDefinedD28.Enabled = True
        txtUserDefinedD29.Enabled = True
        txtUserDefinedD210.Enabled = True

    End Sub
#End Region

End Class
