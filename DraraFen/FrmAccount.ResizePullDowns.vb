' Resizes the drop-down and date-picker controls on the account form so that each one matches the
' text box or label it is meant to cover. Each statement group takes a template control and copies
' its font and height to one or more targets. It also copies the template's width plus a fixed
' margin. All the work happens in one private method, which reads only the templates' current
' sizes and writes only to the targets. The form's state is the only thing involved; nothing is
' returned or stored.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works through every pulldown or picker on the form in one pass. Each gets its Font and
    ''' Height from a template control and its Width from the template's Width plus a margin. No
    ''' target is also used as a template, so calling this again with unchanged templates gives the
    ''' same sizes instead of growing them. Every control named here must already exist, so this has
    ''' to run after the designer code has created them. Touching a field that is still Nothing
    ''' raises a NullReferenceException. Location is never set here, so lining up on screen depends
    ''' on where each control already sits.
    ''' </summary>
    Private Sub ResizePullDowns()
        'Reformat the pulldown boxes for the screen resolutions

        Dim fillinwidth As Short
        ' Despite its name, fillinheight is only ever added to Width values below, never to
        ' Height. Combo and list boxes get fillinwidth (20). Date pickers get fillinheight (33).
        ' The cboMergeGarnName boxes near the end also get fillinheight. Both are Short, so Width
        ' + fillinwidth widens to Integer before it is stored in the Integer Width property.
        Dim fillinheight As Short

        'The next step is to get the combo boxes to match up with the text boxes
        'or date pickers so they can be used as drop down boxes

        '20 is larger than the pulldown arrows, so this width provides a safety margin
        fillinwidth = 20

        'The height 26 has consistently worked on full size monitors
        'but on other devices dates don't line up and so the boxes have to be resized
        fillinheight = 33

        'fillin boxes resize and reposition themselves

        'Debts

        cboExpenseMemo01.Font = txtExpenseMemo1.Font
        ' The width is the template's current width plus the margin. For example, if
        ' txtExpenseMemo1 is 150 pixels wide, this box becomes 150 + 20 = 170 pixels. The extra 20
        ' lets the drop-down arrow sit outside the text area the box is meant to overlay.
        cboExpenseMemo01.Width = txtExpenseMemo1.Width + fillinwidth
        ' Font is assigned before the size on each control, because a font change can make the
        ' control work out its own size again. Setting Width and Height afterwards makes the
        ' copied values the last ones applied. The height is copied unchanged, with no margin.
        cboExpenseMemo01.Height = txtExpenseMemo1.Height
        cboExpenseMemo02.Font = txtExpenseMemo1.Font
        ' Every cboExpenseMemo box from 01 to 18 uses the single text box txtExpenseMemo1 as its
        ' template. Resizing that one text box in the designer changes all eighteen combos the
        ' next time this runs, even if txtExpenseMemo2 and later differ in size.
        cboExpenseMemo02.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo02.Height = txtExpenseMemo1.Height
        cboExpenseMemo03.Font = txtExpenseMemo1.Font
        cboExpenseMemo03.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo03.Height = txtExpenseMemo1.Height
        cboExpenseMemo04.Font = txtExpenseMemo1.Font
        cboExpenseMemo04.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo04.Height = txtExpenseMemo1.Height
        cboExpenseMemo05.Font = txtExpenseMemo1.Font
        cboExpenseMemo05.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo05.Height = txtExpenseMemo1.Height
        cboExpenseMemo06.Font = txtExpenseMemo1.Font
        cboExpenseMemo06.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo06.Height = txtExpenseMemo1.Height
        cboExpenseMemo07.Font = txtExpenseMemo1.Font
        cboExpenseMemo07.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo07.Height = txtExpenseMemo1.Height
        cboExpenseMemo08.Font = txtExpenseMemo1.Font
        cboExpenseMemo08.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo08.Height = txtExpenseMemo1.Height
        cboExpenseMemo09.Font = txtExpenseMemo1.Font
        cboExpenseMemo09.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo09.Height = txtExpenseMemo1.Height
        cboExpenseMemo10.Font = txtExpenseMemo1.Font
        cboExpenseMemo10.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo10.Height = txtExpenseMemo1.Height
        cboExpenseMemo11.Font = txtExpenseMemo1.Font
        cboExpenseMemo11.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo11.Height = txtExpenseMemo1.Height
        cboExpenseMemo12.Font = txtExpenseMemo1.Font
        cboExpenseMemo12.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo12.Height = txtExpenseMemo1.Height
        cboExpenseMemo13.Font = txtExpenseMemo1.Font
        cboExpenseMemo13.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo13.Height = txtExpenseMemo1.Height
        cboExpenseMemo14.Font = txtExpenseMemo1.Font
        cboExpenseMemo14.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo14.Height = txtExpenseMemo1.Height
        cboExpenseMemo15.Font = txtExpenseMemo1.Font
        cboExpenseMemo15.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo15.Height = txtExpenseMemo1.Height
        cboExpenseMemo16.Font = txtExpenseMemo1.Font
        cboExpenseMemo16.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo16.Height = txtExpenseMemo1.Height
        cboExpenseMemo17.Font = txtExpenseMemo1.Font
        cboExpenseMemo17.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo17.Height = txtExpenseMemo1.Height
        cboExpenseMemo18.Font = txtExpenseMemo1.Font
        cboExpenseMemo18.Width = txtExpenseMemo1.Width + fillinwidth
        cboExpenseMemo18.Height = txtExpenseMemo1.Height

        ' The fourteen non-expense memo combos are also sized from txtExpenseMemo1, not from a
        ' non-expense text box. They end up exactly as wide as the expense memo combos, for
        ' example 170 when that text box is 150. A separate non-expense template would need these
        ' lines changed.
        cboNonExpenseMemo01.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo01.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo01.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo02.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo02.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo02.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo03.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo03.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo03.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo04.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo04.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo04.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo05.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo05.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo05.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo06.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo06.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo06.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo07.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo07.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo07.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo08.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo08.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo08.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo09.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo09.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo09.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo10.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo10.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo10.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo11.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo11.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo11.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo12.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo12.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo12.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo13.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo13.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo13.Height = txtExpenseMemo1.Height
        cboNonExpenseMemo14.Font = txtExpenseMemo1.Font
        cboNonExpenseMemo14.Width = txtExpenseMemo1.Width + fillinwidth
        cboNonExpenseMemo14.Height = txtExpenseMemo1.Height

        ' All ten cboReviewAssigned boxes copy from the one control lblReviewAssigned1, the same
        ' way the memo combos copy txtExpenseMemo1. Changing the size or font of
        ' lblReviewAssigned1 therefore moves all ten together. Only the first one is sized from a
        ' same-numbered partner.
        cboReviewAssigned1.Font = lblReviewAssigned1.Font
        cboReviewAssigned1.Width = lblReviewAssigned1.Width + fillinwidth
        cboReviewAssigned1.Height = lblReviewAssigned1.Height
        cboReviewAssigned2.Font = lblReviewAssigned1.Font
        cboReviewAssigned2.Width = lblReviewAssigned1.Width + fillinwidth
        cboReviewAssigned2.Height = lblReviewAssigned1.Height
        cboReviewAssigned3.Font = lblReviewAssigned1.Font
        cboReviewAssigned3.Width = lblReviewAssigned1.Width + fillinwidth
        cboReviewAssigned3.Height = lblReviewAssigned1.Height
        cboReviewAssigned4.Font = lblReviewAssigned1.Font
        cboReviewAssigned4.Width = lblReviewAssigned1.Width + fillinwidth
        cboReviewAssigned4.Height = lblReviewAssigned1.Height
        cboReviewAssigned5.Font = lblReviewAssigned1.Font
        cboReviewAssigned5.Width = lblReviewAssigned1.Width + fillinwidth
        cboReviewAssigned5.Height = lblReviewAssigned1.Height
        cboReviewAssigned6.Font = lblReviewAssigned1.Font
        cboReviewAssigned6.Width = lblReviewAssigned1.Width + fillinwidth
        cboReviewAssigned6.Height = lblReviewAssigned1.Height
        cboReviewAssigned7.Font = lblReviewAssigned1.Font
        cboReviewAssigned7.Width = lblReviewAssigned1.Width + fillinwidth
        cboReviewAssigned7.Height = lblReviewAssigned1.Height
        cboReviewAssigned8.Font = lblReviewAssigned1.Font
        cboReviewAssigned8.Width = lblReviewAssigned1.Width + fillinwidth
        cboReviewAssigned8.Height = lblReviewAssigned1.Height
        cboReviewAssigned9.Font = lblReviewAssigned1.Font
        cboReviewAssigned9.Width = lblReviewAssigned1.Width + fillinwidth
        cboReviewAssigned9.Height = lblReviewAssigned1.Height
        cboReviewAssigned10.Font = lblReviewAssigned1.Font
        cboReviewAssigned10.Width = lblReviewAssigned1.Width + fillinwidth
        cboReviewAssigned10.Height = lblReviewAssigned1.Height

        ' The county combo has its own one-to-one template, txtCounty, and gets the usual 20-pixel
        ' margin. A 120-pixel txtCounty gives a 140-pixel cboCounty of the same height.
        cboCounty.Font = txtCounty.Font
        cboCounty.Width = txtCounty.Width + fillinwidth
        cboCounty.Height = txtCounty.Height

        ' lstWhoAssigned follows the same pattern but takes its size from lblWhoAssigned. Its
        ' Height is set to exactly the label's height, so the list is only as tall as that one
        ' control. If the list should show more rows, this line is the one that fixes its height.
        lstWhoAssigned.Font = lblWhoAssigned.Font
        lstWhoAssigned.Width = lblWhoAssigned.Width + fillinwidth
        lstWhoAssigned.Height = lblWhoAssigned.Height

        ' The debt pool combo takes the size of lblDebtPool plus the 20-pixel margin, with the
        ' height copied unchanged.
        cboDebtPool.Font = lblDebtPool.Font
        cboDebtPool.Width = lblDebtPool.Width + fillinwidth
        cboDebtPool.Height = lblDebtPool.Height


        ' Date pickers start here, and from now on the margin added to Width is fillinheight (33)
        ' instead of fillinwidth (20). If txtAwardDate is 100 pixels wide, DateTimePicker13
        ' becomes 133 pixels, leaving room for the picker's calendar button beside the date text.
        DateTimePicker13.Font = txtAwardDate.Font
        DateTimePicker13.Width = txtAwardDate.Width + fillinheight
        ' The 33 is never added to a height. Each picker's Height is always a straight copy of its
        ' text box's Height, both here and in every picker group below.
        DateTimePicker13.Height = txtAwardDate.Height

        ' DateTimePicker14 is paired with txtInterestDate in the same way as the award-date picker
        ' above: same font and height, and width plus 33.
        DateTimePicker14.Font = txtInterestDate.Font
        DateTimePicker14.Width = txtInterestDate.Width + fillinheight
        DateTimePicker14.Height = txtInterestDate.Height

        'summary

        PickerPhone11.Font = txtPhone1Date1.Font
        ' In the phone pickers, each picker has its own text box template, matched by name: 11 to
        ' Phone1Date1, 12 to Phone1Date2, 21 to Phone2Date1 and 22 to Phone2Date2. Unlike the
        ' shared-template groups, these follow their partners individually if those text boxes
        ' differ in size.
        PickerPhone11.Width = txtPhone1Date1.Width + fillinheight
        PickerPhone11.Height = txtPhone1Date1.Height
        PickerPhone12.Font = txtPhone1Date2.Font
        PickerPhone12.Width = txtPhone1Date2.Width + fillinheight
        PickerPhone12.Height = txtPhone1Date2.Height
        PickerPhone21.Font = txtPhone2Date1.Font
        PickerPhone21.Width = txtPhone2Date1.Width + fillinheight
        PickerPhone21.Height = txtPhone2Date1.Height
        PickerPhone22.Font = txtPhone2Date2.Font
        PickerPhone22.Width = txtPhone2Date2.Width + fillinheight
        PickerPhone22.Height = txtPhone2Date2.Height
        ' The attorney, start, end, serve and contact pickers are also one-to-one pairs.
        ' PickContactDate takes its template from txtLastContact, whose name does not follow the
        ' picker's. When renaming either control, both sides of each pair have to be updated
        ' together.
        PickAttorneyDate.Font = txtAttorneyDate.Font
        PickAttorneyDate.Width = txtAttorneyDate.Width + fillinheight
        PickAttorneyDate.Height = txtAttorneyDate.Height
        PickStartDate.Font = txtStartDate.Font
        PickStartDate.Width = txtStartDate.Width + fillinheight
        PickStartDate.Height = txtStartDate.Height
        PickEndDate.Font = txtEndDate.Font
        PickEndDate.Width = txtEndDate.Width + fillinheight
        PickEndDate.Height = txtEndDate.Height
        PickServeDate.Font = txtServeDate.Font
        PickServeDate.Width = txtServeDate.Width + fillinheight
        PickServeDate.Height = txtServeDate.Height
        PickContactDate.Font = txtLastContact.Font
        PickContactDate.Width = txtLastContact.Width + fillinheight
        PickContactDate.Height = txtLastContact.Height

        ' The two debtor address pickers map to txtAddress_Date1 and txtAddress_Date2
        ' respectively. They get width plus 33 and an unchanged height, so each follows its own
        ' text box.
        PickerDebtorAddress1.Font = txtAddress_Date1.Font
        PickerDebtorAddress1.Width = txtAddress_Date1.Width + fillinheight
        PickerDebtorAddress1.Height = txtAddress_Date1.Height
        PickerDebtorAddress2.Font = txtAddress_Date2.Font
        PickerDebtorAddress2.Width = txtAddress_Date2.Width + fillinheight
        PickerDebtorAddress2.Height = txtAddress_Date2.Height

        'settlements

        PickerLetters1_1.Font = txtPaymentStartDate1.Font
        ' The settlement letter pickers pair one-to-one. 1_1 and 1_2 go to the two payment start
        ' dates, and 2_1 and 2_2 go to the two letter review dates.
        PickerLetters1_1.Width = txtPaymentStartDate1.Width + fillinheight
        PickerLetters1_1.Height = txtPaymentStartDate1.Height
        PickerLetters1_2.Font = txtPaymentStartDate2.Font
        PickerLetters1_2.Width = txtPaymentStartDate2.Width + fillinheight
        PickerLetters1_2.Height = txtPaymentStartDate2.Height
        PickerLetters2_1.Font = txtLetterReviewDate1.Font
        PickerLetters2_1.Width = txtLetterReviewDate1.Width + fillinheight
        PickerLetters2_1.Height = txtLetterReviewDate1.Height
        PickerLetters2_2.Font = txtLetterReviewDate2.Font
        PickerLetters2_2.Width = txtLetterReviewDate2.Width + fillinheight
        PickerLetters2_2.Height = txtLetterReviewDate2.Height
        ' PickerLettersS is sized from txtPaymentStartDate, the text box without a number, not
        ' from txtPaymentStartDate1 or txtPaymentStartDate2 used above.
        PickerLettersS.Font = txtPaymentStartDate.Font
        PickerLettersS.Width = txtPaymentStartDate.Width + fillinheight
        PickerLettersS.Height = txtPaymentStartDate.Height

        'printdates

        PickDateMerge011.Font = txtPrintDateMerge011.Font
        ' The first series of print-date pickers, 011 through 251 in steps of 10, has 25 controls.
        ' All of them are sized from txtPrintDateMerge011 alone. A 90-pixel template makes every
        ' one of them 123 pixels wide, whatever the width of the other txtPrintDateMerge boxes.
        PickDateMerge011.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge011.Height = txtPrintDateMerge011.Height
        PickDateMerge021.Font = txtPrintDateMerge011.Font
        PickDateMerge021.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge021.Height = txtPrintDateMerge011.Height
        PickDateMerge031.Font = txtPrintDateMerge011.Font
        PickDateMerge031.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge031.Height = txtPrintDateMerge011.Height
        PickDateMerge041.Font = txtPrintDateMerge011.Font
        PickDateMerge041.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge041.Height = txtPrintDateMerge011.Height
        PickDateMerge051.Font = txtPrintDateMerge011.Font
        PickDateMerge051.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge051.Height = txtPrintDateMerge011.Height
        PickDateMerge061.Font = txtPrintDateMerge011.Font
        PickDateMerge061.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge061.Height = txtPrintDateMerge011.Height
        PickDateMerge071.Font = txtPrintDateMerge011.Font
        PickDateMerge071.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge071.Height = txtPrintDateMerge011.Height
        PickDateMerge081.Font = txtPrintDateMerge011.Font
        PickDateMerge081.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge081.Height = txtPrintDateMerge011.Height
        PickDateMerge091.Font = txtPrintDateMerge011.Font
        PickDateMerge091.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge091.Height = txtPrintDateMerge011.Height
        PickDateMerge101.Font = txtPrintDateMerge011.Font
        PickDateMerge101.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge101.Height = txtPrintDateMerge011.Height
        PickDateMerge111.Font = txtPrintDateMerge011.Font
        PickDateMerge111.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge111.Height = txtPrintDateMerge011.Height
        PickDateMerge121.Font = txtPrintDateMerge011.Font
        PickDateMerge121.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge121.Height = txtPrintDateMerge011.Height
        PickDateMerge131.Font = txtPrintDateMerge011.Font
        PickDateMerge131.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge131.Height = txtPrintDateMerge011.Height
        PickDateMerge141.Font = txtPrintDateMerge011.Font
        PickDateMerge141.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge141.Height = txtPrintDateMerge011.Height
        PickDateMerge151.Font = txtPrintDateMerge011.Font
        PickDateMerge151.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge151.Height = txtPrintDateMerge011.Height
        PickDateMerge161.Font = txtPrintDateMerge011.Font
        PickDateMerge161.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge161.Height = txtPrintDateMerge011.Height
        PickDateMerge171.Font = txtPrintDateMerge011.Font
        PickDateMerge171.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge171.Height = txtPrintDateMerge011.Height
        PickDateMerge181.Font = txtPrintDateMerge011.Font
        PickDateMerge181.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge181.Height = txtPrintDateMerge011.Height
        PickDateMerge191.Font = txtPrintDateMerge011.Font
        PickDateMerge191.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge191.Height = txtPrintDateMerge011.Height
        PickDateMerge201.Font = txtPrintDateMerge011.Font
        PickDateMerge201.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge201.Height = txtPrintDateMerge011.Height
        PickDateMerge211.Font = txtPrintDateMerge011.Font
        PickDateMerge211.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge211.Height = txtPrintDateMerge011.Height
        PickDateMerge221.Font = txtPrintDateMerge011.Font
        PickDateMerge221.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge221.Height = txtPrintDateMerge011.Height
        PickDateMerge231.Font = txtPrintDateMerge011.Font
        PickDateMerge231.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge231.Height = txtPrintDateMerge011.Height
        PickDateMerge241.Font = txtPrintDateMerge011.Font
        PickDateMerge241.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge241.Height = txtPrintDateMerge011.Height
        PickDateMerge251.Font = txtPrintDateMerge011.Font
        PickDateMerge251.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge251.Height = txtPrintDateMerge011.Height

        ' The second series, 012 through 252, has 25 more pickers and also uses
        ' txtPrintDateMerge011, not a ...012 text box. All fifty print-date pickers therefore
        ' share one width, height and font. A new row needs both its ...1 and ...2 picker added to
        ' these two lists.
        PickDateMerge012.Font = txtPrintDateMerge011.Font
        PickDateMerge012.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge012.Height = txtPrintDateMerge011.Height
        PickDateMerge022.Font = txtPrintDateMerge011.Font
        PickDateMerge022.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge022.Height = txtPrintDateMerge011.Height
        PickDateMerge032.Font = txtPrintDateMerge011.Font
        PickDateMerge032.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge032.Height = txtPrintDateMerge011.Height
        PickDateMerge042.Font = txtPrintDateMerge011.Font
        PickDateMerge042.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge042.Height = txtPrintDateMerge011.Height
        PickDateMerge052.Font = txtPrintDateMerge011.Font
        PickDateMerge052.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge052.Height = txtPrintDateMerge011.Height
        PickDateMerge062.Font = txtPrintDateMerge011.Font
        PickDateMerge062.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge062.Height = txtPrintDateMerge011.Height
        PickDateMerge072.Font = txtPrintDateMerge011.Font
        PickDateMerge072.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge072.Height = txtPrintDateMerge011.Height
        PickDateMerge082.Font = txtPrintDateMerge011.Font
        PickDateMerge082.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge082.Height = txtPrintDateMerge011.Height
        PickDateMerge092.Font = txtPrintDateMerge011.Font
        PickDateMerge092.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge092.Height = txtPrintDateMerge011.Height
        PickDateMerge102.Font = txtPrintDateMerge011.Font
        PickDateMerge102.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge102.Height = txtPrintDateMerge011.Height
        PickDateMerge112.Font = txtPrintDateMerge011.Font
        PickDateMerge112.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge112.Height = txtPrintDateMerge011.Height
        PickDateMerge122.Font = txtPrintDateMerge011.Font
        PickDateMerge122.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge122.Height = txtPrintDateMerge011.Height
        PickDateMerge132.Font = txtPrintDateMerge011.Font
        PickDateMerge132.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge132.Height = txtPrintDateMerge011.Height
        PickDateMerge142.Font = txtPrintDateMerge011.Font
        PickDateMerge142.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge142.Height = txtPrintDateMerge011.Height
        PickDateMerge152.Font = txtPrintDateMerge011.Font
        PickDateMerge152.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge152.Height = txtPrintDateMerge011.Height
        PickDateMerge162.Font = txtPrintDateMerge011.Font
        PickDateMerge162.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge162.Height = txtPrintDateMerge011.Height
        PickDateMerge172.Font = txtPrintDateMerge011.Font
        PickDateMerge172.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge172.Height = txtPrintDateMerge011.Height
        PickDateMerge182.Font = txtPrintDateMerge011.Font
        PickDateMerge182.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge182.Height = txtPrintDateMerge011.Height
        PickDateMerge192.Font = txtPrintDateMerge011.Font
        PickDateMerge192.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge192.Height = txtPrintDateMerge011.Height
        PickDateMerge202.Font = txtPrintDateMerge011.Font
        PickDateMerge202.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge202.Height = txtPrintDateMerge011.Height
        PickDateMerge212.Font = txtPrintDateMerge011.Font
        PickDateMerge212.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge212.Height = txtPrintDateMerge011.Height
        PickDateMerge222.Font = txtPrintDateMerge011.Font
        PickDateMerge222.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge222.Height = txtPrintDateMerge011.Height
        PickDateMerge232.Font = txtPrintDateMerge011.Font
        PickDateMerge232.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge232.Height = txtPrintDateMerge011.Height
        PickDateMerge242.Font = txtPrintDateMerge011.Font
        PickDateMerge242.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge242.Height = txtPrintDateMerge011.Height
        PickDateMerge252.Font = txtPrintDateMerge011.Font
        PickDateMerge252.Width = txtPrintDateMerge011.Width + fillinheight
        PickDateMerge252.Height = txtPrintDateMerge011.Height

        'Expenses

        PickExpenseDate1.Font = txtExpenseDate1.Font
        ' All eighteen expense date pickers use txtExpenseDate1 as their template, matching the
        ' way the expense memo combos all use txtExpenseMemo1.
        PickExpenseDate1.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate1.Height = txtExpenseDate1.Height
        PickExpenseDate2.Font = txtExpenseDate1.Font
        PickExpenseDate2.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate2.Height = txtExpenseDate1.Height
        PickExpenseDate3.Font = txtExpenseDate1.Font
        PickExpenseDate3.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate3.Height = txtExpenseDate1.Height
        PickExpenseDate4.Font = txtExpenseDate1.Font
        PickExpenseDate4.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate4.Height = txtExpenseDate1.Height
        PickExpenseDate5.Font = txtExpenseDate1.Font
        PickExpenseDate5.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate5.Height = txtExpenseDate1.Height
        PickExpenseDate6.Font = txtExpenseDate1.Font
        PickExpenseDate6.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate6.Height = txtExpenseDate1.Height
        PickExpenseDate7.Font = txtExpenseDate1.Font
        PickExpenseDate7.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate7.Height = txtExpenseDate1.Height
        PickExpenseDate8.Font = txtExpenseDate1.Font
        PickExpenseDate8.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate8.Height = txtExpenseDate1.Height
        PickExpenseDate9.Font = txtExpenseDate1.Font
        PickExpenseDate9.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate9.Height = txtExpenseDate1.Height
        PickExpenseDate10.Font = txtExpenseDate1.Font
        PickExpenseDate10.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate10.Height = txtExpenseDate1.Height
        PickExpenseDate11.Font = txtExpenseDate1.Font
        PickExpenseDate11.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate11.Height = txtExpenseDate1.Height
        PickExpenseDate12.Font = txtExpenseDate1.Font
        PickExpenseDate12.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate12.Height = txtExpenseDate1.Height
        PickExpenseDate13.Font = txtExpenseDate1.Font
        PickExpenseDate13.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate13.Height = txtExpenseDate1.Height
        PickExpenseDate14.Font = txtExpenseDate1.Font
        PickExpenseDate14.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate14.Height = txtExpenseDate1.Height
        PickExpenseDate15.Font = txtExpenseDate1.Font
        PickExpenseDate15.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate15.Height = txtExpenseDate1.Height
        PickExpenseDate16.Font = txtExpenseDate1.Font
        PickExpenseDate16.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate16.Height = txtExpenseDate1.Height
        PickExpenseDate17.Font = txtExpenseDate1.Font
        PickExpenseDate17.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate17.Height = txtExpenseDate1.Height
        PickExpenseDate18.Font = txtExpenseDate1.Font
        PickExpenseDate18.Width = txtExpenseDate1.Width + fillinheight
        PickExpenseDate18.Height = txtExpenseDate1.Height

        ' The fourteen non-expense date pickers use txtNonExpenseDate1, unlike the non-expense
        ' memo combos, which borrow the expense text box. So these follow their own template
        ' column.
        PickNonExpenseDate1.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate1.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate1.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate2.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate2.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate2.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate3.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate3.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate3.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate4.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate4.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate4.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate5.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate5.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate5.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate6.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate6.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate6.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate7.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate7.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate7.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate8.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate8.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate8.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate9.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate9.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate9.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate10.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate10.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate10.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate11.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate11.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate11.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate12.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate12.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate12.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate13.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate13.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate13.Height = txtNonExpenseDate1.Height
        PickNonExpenseDate14.Font = txtNonExpenseDate1.Font
        PickNonExpenseDate14.Width = txtNonExpenseDate1.Width + fillinheight
        PickNonExpenseDate14.Height = txtNonExpenseDate1.Height

        ' The check-date picker is a single one-to-one pair with txtCheckDate, sized with the same
        ' 33-pixel picker margin.
        DatePickerCheckDate.Font = txtCheckDate.Font
        DatePickerCheckDate.Width = txtCheckDate.Width + fillinheight
        DatePickerCheckDate.Height = txtCheckDate.Height

        'statistics

        PickerDefined1.Font = txtUserDefined1.Font
        ' Thirty user-defined pickers, 1 through 30, all take txtUserDefined1's font, height and
        ' width plus 33. txtUserDefined2 and later are never read here, so only the first text
        ' box's size matters for this group.
        PickerDefined1.Width = txtUserDefined1.Width + fillinheight
        PickerDefined1.Height = txtUserDefined1.Height
        PickerDefined2.Font = txtUserDefined1.Font
        PickerDefined2.Width = txtUserDefined1.Width + fillinheight
        PickerDefined2.Height = txtUserDefined1.Height
        PickerDefined3.Font = txtUserDefined1.Font
        PickerDefined3.Width = txtUserDefined1.Width + fillinheight
        PickerDefined3.Height = txtUserDefined1.Height
        PickerDefined4.Font = txtUserDefined1.Font
        PickerDefined4.Width = txtUserDefined1.Width + fillinheight
        PickerDefined4.Height = txtUserDefined1.Height
        PickerDefined5.Font = txtUserDefined1.Font
        PickerDefined5.Width = txtUserDefined1.Width + fillinheight
        PickerDefined5.Height = txtUserDefined1.Height
        PickerDefined6.Font = txtUserDefined1.Font
        PickerDefined6.Width = txtUserDefined1.Width + fillinheight
        PickerDefined6.Height = txtUserDefined1.Height
        PickerDefined7.Font = txtUserDefined1.Font
        PickerDefined7.Width = txtUserDefined1.Width + fillinheight
        PickerDefined7.Height = txtUserDefined1.Height
        PickerDefined8.Font = txtUserDefined1.Font
        PickerDefined8.Width = txtUserDefined1.Width + fillinheight
        PickerDefined8.Height = txtUserDefined1.Height
        PickerDefined9.Font = txtUserDefined1.Font
        PickerDefined9.Width = txtUserDefined1.Width + fillinheight
        PickerDefined9.Height = txtUserDefined1.Height
        PickerDefined10.Font = txtUserDefined1.Font
        PickerDefined10.Width = txtUserDefined1.Width + fillinheight
        PickerDefined10.Height = txtUserDefined1.Height
        PickerDefined11.Font = txtUserDefined1.Font
        PickerDefined11.Width = txtUserDefined1.Width + fillinheight
        PickerDefined11.Height = txtUserDefined1.Height
        PickerDefined12.Font = txtUserDefined1.Font
        PickerDefined12.Width = txtUserDefined1.Width + fillinheight
        PickerDefined12.Height = txtUserDefined1.Height
        PickerDefined13.Font = txtUserDefined1.Font
        PickerDefined13.Width = txtUserDefined1.Width + fillinheight
        PickerDefined13.Height = txtUserDefined1.Height
        PickerDefined14.Font = txtUserDefined1.Font
        PickerDefined14.Width = txtUserDefined1.Width + fillinheight
        PickerDefined14.Height = txtUserDefined1.Height
        PickerDefined15.Font = txtUserDefined1.Font
        PickerDefined15.Width = txtUserDefined1.Width + fillinheight
        PickerDefined15.Height = txtUserDefined1.Height
        PickerDefined16.Font = txtUserDefined1.Font
        PickerDefined16.Width = txtUserDefined1.Width + fillinheight
        PickerDefined16.Height = txtUserDefined1.Height
        PickerDefined17.Font = txtUserDefined1.Font
        PickerDefined17.Width = txtUserDefined1.Width + fillinheight
        PickerDefined17.Height = txtUserDefined1.Height
        PickerDefined18.Font = txtUserDefined1.Font
        PickerDefined18.Width = txtUserDefined1.Width + fillinheight
        PickerDefined18.Height = txtUserDefined1.Height
        PickerDefined19.Font = txtUserDefined1.Font
        PickerDefined19.Width = txtUserDefined1.Width + fillinheight
        PickerDefined19.Height = txtUserDefined1.Height
        PickerDefined20.Font = txtUserDefined1.Font
        PickerDefined20.Width = txtUserDefined1.Width + fillinheight
        PickerDefined20.Height = txtUserDefined1.Height
        PickerDefined21.Font = txtUserDefined1.Font
        PickerDefined21.Width = txtUserDefined1.Width + fillinheight
        PickerDefined21.Height = txtUserDefined1.Height
        PickerDefined22.Font = txtUserDefined1.Font
        PickerDefined22.Width = txtUserDefined1.Width + fillinheight
        PickerDefined22.Height = txtUserDefined1.Height
        PickerDefined23.Font = txtUserDefined1.Font
        PickerDefined23.Width = txtUserDefined1.Width + fillinheight
        PickerDefined23.Height = txtUserDefined1.Height
        PickerDefined24.Font = txtUserDefined1.Font
        PickerDefined24.Width = txtUserDefined1.Width + fillinheight
        PickerDefined24.Height = txtUserDefined1.Height
        PickerDefined25.Font = txtUserDefined1.Font
        PickerDefined25.Width = txtUserDefined1.Width + fillinheight
        PickerDefined25.Height = txtUserDefined1.Height
        PickerDefined26.Font = txtUserDefined1.Font
        PickerDefined26.Width = txtUserDefined1.Width + fillinheight
        PickerDefined26.Height = txtUserDefined1.Height
        PickerDefined27.Font = txtUserDefined1.Font
        PickerDefined27.Width = txtUserDefined1.Width + fillinheight
        PickerDefined27.Height = txtUserDefined1.Height
        PickerDefined28.Font = txtUserDefined1.Font
        PickerDefined28.Width = txtUserDefined1.Width + fillinheight
        PickerDefined28.Height = txtUserDefined1.Height
        PickerDefined29.Font = txtUserDefined1.Font
        PickerDefined29.Width = txtUserDefined1.Width + fillinheight
        PickerDefined29.Height = txtUserDefined1.Height
        PickerDefined30.Font = txtUserDefined1.Font
        PickerDefined30.Width = txtUserDefined1.Width + fillinheight
        PickerDefined30.Height = txtUserDefined1.Height

        ' DateTimePicker11 is paired with txtOJCDate in the same font, height and width-plus-33
        ' pattern as the other single pickers.
        DateTimePicker11.Font = txtOJCDate.Font
        DateTimePicker11.Width = txtOJCDate.Width + fillinheight
        DateTimePicker11.Height = txtOJCDate.Height

        ' The seven PickerImportant controls all copy txtAgreementSent, a single text box. If
        ' txtAgreementSent is 110 wide, all seven become 143 wide. Their names carry no link to
        ' that template, so this is the only place the pairing is visible.
        PickerImportant1.Font = txtAgreementSent.Font
        PickerImportant1.Width = txtAgreementSent.Width + fillinheight
        PickerImportant1.Height = txtAgreementSent.Height
        PickerImportant2.Font = txtAgreementSent.Font
        PickerImportant2.Width = txtAgreementSent.Width + fillinheight
        PickerImportant2.Height = txtAgreementSent.Height
        PickerImportant3.Font = txtAgreementSent.Font
        PickerImportant3.Width = txtAgreementSent.Width + fillinheight
        PickerImportant3.Height = txtAgreementSent.Height
        PickerImportant4.Font = txtAgreementSent.Font
        PickerImportant4.Width = txtAgreementSent.Width + fillinheight
        PickerImportant4.Height = txtAgreementSent.Height
        PickerImportant5.Font = txtAgreementSent.Font
        PickerImportant5.Width = txtAgreementSent.Width + fillinheight
        PickerImportant5.Height = txtAgreementSent.Height
        PickerImportant6.Font = txtAgreementSent.Font
        PickerImportant6.Width = txtAgreementSent.Width + fillinheight
        PickerImportant6.Height = txtAgreementSent.Height
        PickerImportant7.Font = txtAgreementSent.Font
        PickerImportant7.Width = txtAgreementSent.Width + fillinheight
        PickerImportant7.Height = txtAgreementSent.Height

        'Skiptrace

        DateTimePicker1.Font = txtReviewDate1.Font
        ' DateTimePicker1 through DateTimePicker10 all take their size from txtReviewDate1.
        ' DateTimePicker11, 13 and 14 are handled earlier with their own templates, and
        ' DateTimePicker12 is not touched by this method.
        DateTimePicker1.Width = txtReviewDate1.Width + fillinheight
        DateTimePicker1.Height = txtReviewDate1.Height
        DateTimePicker2.Font = txtReviewDate1.Font
        DateTimePicker2.Width = txtReviewDate1.Width + fillinheight
        DateTimePicker2.Height = txtReviewDate1.Height
        DateTimePicker3.Font = txtReviewDate1.Font
        DateTimePicker3.Width = txtReviewDate1.Width + fillinheight
        DateTimePicker3.Height = txtReviewDate1.Height
        DateTimePicker4.Font = txtReviewDate1.Font
        DateTimePicker4.Width = txtReviewDate1.Width + fillinheight
        DateTimePicker4.Height = txtReviewDate1.Height
        DateTimePicker5.Font = txtReviewDate1.Font
        DateTimePicker5.Width = txtReviewDate1.Width + fillinheight
        DateTimePicker5.Height = txtReviewDate1.Height
        DateTimePicker6.Font = txtReviewDate1.Font
        DateTimePicker6.Width = txtReviewDate1.Width + fillinheight
        DateTimePicker6.Height = txtReviewDate1.Height
        DateTimePicker7.Font = txtReviewDate1.Font
        DateTimePicker7.Width = txtReviewDate1.Width + fillinheight
        DateTimePicker7.Height = txtReviewDate1.Height
        DateTimePicker8.Font = txtReviewDate1.Font
        DateTimePicker8.Width = txtReviewDate1.Width + fillinheight
        DateTimePicker8.Height = txtReviewDate1.Height
        DateTimePicker9.Font = txtReviewDate1.Font
        DateTimePicker9.Width = txtReviewDate1.Width + fillinheight
        DateTimePicker9.Height = txtReviewDate1.Height
        DateTimePicker10.Font = txtReviewDate1.Font
        DateTimePicker10.Width = txtReviewDate1.Width + fillinheight
        DateTimePicker10.Height = txtReviewDate1.Height

        ' Pick1_1 through Pick15_1 form the first column of a 15-row grid. All fifteen are sized
        ' from txtSkiptrace_Date1, so every row gets the same width of template plus 33.
        Pick1_1.Font = txtSkiptrace_Date1.Font
        Pick1_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick1_1.Height = txtSkiptrace_Date1.Height
        Pick2_1.Font = txtSkiptrace_Date1.Font
        Pick2_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick2_1.Height = txtSkiptrace_Date1.Height
        Pick3_1.Font = txtSkiptrace_Date1.Font
        Pick3_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick3_1.Height = txtSkiptrace_Date1.Height
        Pick4_1.Font = txtSkiptrace_Date1.Font
        Pick4_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick4_1.Height = txtSkiptrace_Date1.Height
        Pick5_1.Font = txtSkiptrace_Date1.Font
        Pick5_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick5_1.Height = txtSkiptrace_Date1.Height
        Pick6_1.Font = txtSkiptrace_Date1.Font
        Pick6_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick6_1.Height = txtSkiptrace_Date1.Height
        Pick7_1.Font = txtSkiptrace_Date1.Font
        Pick7_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick7_1.Height = txtSkiptrace_Date1.Height
        Pick8_1.Font = txtSkiptrace_Date1.Font
        Pick8_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick8_1.Height = txtSkiptrace_Date1.Height
        Pick9_1.Font = txtSkiptrace_Date1.Font
        Pick9_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick9_1.Height = txtSkiptrace_Date1.Height
        Pick10_1.Font = txtSkiptrace_Date1.Font
        Pick10_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick10_1.Height = txtSkiptrace_Date1.Height
        Pick11_1.Font = txtSkiptrace_Date1.Font
        Pick11_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick11_1.Height = txtSkiptrace_Date1.Height
        Pick12_1.Font = txtSkiptrace_Date1.Font
        Pick12_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick12_1.Height = txtSkiptrace_Date1.Height
        Pick13_1.Font = txtSkiptrace_Date1.Font
        Pick13_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick13_1.Height = txtSkiptrace_Date1.Height
        Pick14_1.Font = txtSkiptrace_Date1.Font
        Pick14_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick14_1.Height = txtSkiptrace_Date1.Height
        Pick15_1.Font = txtSkiptrace_Date1.Font
        Pick15_1.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick15_1.Height = txtSkiptrace_Date1.Height
        ' The second column, Pick1_2 through Pick15_2, uses the same txtSkiptrace_Date1 template,
        ' so both columns match exactly. That makes 30 pickers tied to a single text box.
        Pick1_2.Font = txtSkiptrace_Date1.Font
        Pick1_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick1_2.Height = txtSkiptrace_Date1.Height
        Pick2_2.Font = txtSkiptrace_Date1.Font
        Pick2_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick2_2.Height = txtSkiptrace_Date1.Height
        Pick3_2.Font = txtSkiptrace_Date1.Font
        Pick3_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick3_2.Height = txtSkiptrace_Date1.Height
        Pick4_2.Font = txtSkiptrace_Date1.Font
        Pick4_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick4_2.Height = txtSkiptrace_Date1.Height
        Pick5_2.Font = txtSkiptrace_Date1.Font
        Pick5_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick5_2.Height = txtSkiptrace_Date1.Height
        Pick6_2.Font = txtSkiptrace_Date1.Font
        Pick6_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick6_2.Height = txtSkiptrace_Date1.Height
        Pick7_2.Font = txtSkiptrace_Date1.Font
        Pick7_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick7_2.Height = txtSkiptrace_Date1.Height
        Pick8_2.Font = txtSkiptrace_Date1.Font
        Pick8_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick8_2.Height = txtSkiptrace_Date1.Height
        Pick9_2.Font = txtSkiptrace_Date1.Font
        Pick9_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick9_2.Height = txtSkiptrace_Date1.Height
        Pick10_2.Font = txtSkiptrace_Date1.Font
        Pick10_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick10_2.Height = txtSkiptrace_Date1.Height
        Pick11_2.Font = txtSkiptrace_Date1.Font
        Pick11_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick11_2.Height = txtSkiptrace_Date1.Height
        Pick12_2.Font = txtSkiptrace_Date1.Font
        Pick12_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick12_2.Height = txtSkiptrace_Date1.Height
        Pick13_2.Font = txtSkiptrace_Date1.Font
        Pick13_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick13_2.Height = txtSkiptrace_Date1.Height
        Pick14_2.Font = txtSkiptrace_Date1.Font
        Pick14_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick14_2.Height = txtSkiptrace_Date1.Height
        Pick15_2.Font = txtSkiptrace_Date1.Font
        Pick15_2.Width = txtSkiptrace_Date1.Width + fillinheight
        Pick15_2.Height = txtSkiptrace_Date1.Height

        ' These sixteen cboMergeGarnName combos (rows 18 to 25, columns 1 and 2) only have Width
        ' set, and the margin used is fillinheight (33), not the 20 used for the other combos.
        ' Their Font and Height stay as the designer left them. A 140-pixel txtMergeGarnName211
        ' makes each combo 173 wide.
        cboMergeGarnName181.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName191.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName201.Width = txtMergeGarnName211.Width + fillinheight
        ' cboMergeGarnName211 is a different control from its template txtMergeGarnName211, so
        ' setting the combo's width does not feed back into the value read for the other fifteen.
        cboMergeGarnName211.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName221.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName231.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName241.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName251.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName182.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName192.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName202.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName212.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName222.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName232.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName242.Width = txtMergeGarnName211.Width + fillinheight
        cboMergeGarnName252.Width = txtMergeGarnName211.Width + fillinheight

        ' The six motion pickers, 01 to 06, all copy txtMotionStartDate and get width plus 33,
        ' like the other shared-template picker groups.
        PickerMotion01.Font = txtMotionStartDate.Font
        PickerMotion01.Width = txtMotionStartDate.Width + fillinheight
        PickerMotion01.Height = txtMotionStartDate.Height
        PickerMotion02.Font = txtMotionStartDate.Font
        PickerMotion02.Width = txtMotionStartDate.Width + fillinheight
        PickerMotion02.Height = txtMotionStartDate.Height
        PickerMotion03.Font = txtMotionStartDate.Font
        PickerMotion03.Width = txtMotionStartDate.Width + fillinheight
        PickerMotion03.Height = txtMotionStartDate.Height
        PickerMotion04.Font = txtMotionStartDate.Font
        PickerMotion04.Width = txtMotionStartDate.Width + fillinheight
        PickerMotion04.Height = txtMotionStartDate.Height
        PickerMotion05.Font = txtMotionStartDate.Font
        PickerMotion05.Width = txtMotionStartDate.Width + fillinheight
        PickerMotion05.Height = txtMotionStartDate.Height
        PickerMotion06.Font = txtMotionStartDate.Font
        PickerMotion06.Width = txtMotionStartDate.Width + fillinheight
        ' This is the last group. Any motion picker added beyond 06 needs its own Font, Width and
        ' Height lines here, because the method lists each control by name and has no loop that
        ' would pick up new ones.
        PickerMotion06.Height = txtMotionStartDate.Height

    End Sub

End Class
