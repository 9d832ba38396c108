' Prepares the account form's letter and mail-merge controls for whichever of three letter
' families is selected by the judgment, collection and solicitation radio buttons. SetLetterNames
' first marks every letter slot as needed. For judgment or collection, it then unticks the slots
' whose configured letter is inactive, labels the letter checkboxes and mail-merge labels from the
' matching name arrays, and loads per-letter day offsets into m_lngDaysPrior. Solicitation instead
' blanks all mail-merge labels, print dates and garnishment fields. The method ends by clearing
' print dates for unlabelled merge slots and copying each ...1 label into its ...2 and B twins, so
' those steps depend on running after the family blocks.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads shared form state: the active-flag arrays, letter caption arrays, mail-merge arrays
    ''' and letter day arrays for judgment (_j, J) and collection (_c, C). Every read uses an index
    ''' of 1 or higher, and index 0 is never read. It writes control text and check states and
    ''' entries 2 to 12 of m_lngDaysPrior. If none of the three radio buttons is checked, only the
    ''' opening reset and the closing steps run, so the labels keep whatever text they already held.
    ''' </summary>
    Private Sub SetLetterNames()
        ' Loop counter for the day-offset copies, which visit only indices 2 through 12.
        ' m_lngDaysPrior(1) and any higher entries keep their previous values here.
        Dim lngTemp As Long

        ' Every NeedLetter box for letters 01 to 12, in both the ...1 and ...2 columns, is ticked
        ' before the family checks so that repeated calls start from the same baseline. A letter
        ' that was inactive for the previous family but is active for the current one gets its
        ' tick back. Only the NeedLetter boxes are reset this way; this method only ever clears
        ' the Letter and Payroll boxes and never ticks them.
        chkNeedLetter011.Checked = True
        chkNeedLetter012.Checked = True

        chkNeedLetter021.Checked = True
        chkNeedLetter022.Checked = True

        chkNeedLetter031.Checked = True
        chkNeedLetter032.Checked = True

        chkNeedLetter041.Checked = True
        chkNeedLetter042.Checked = True

        chkNeedLetter051.Checked = True
        chkNeedLetter052.Checked = True

        chkNeedLetter061.Checked = True
        chkNeedLetter062.Checked = True

        chkNeedLetter071.Checked = True
        chkNeedLetter072.Checked = True

        chkNeedLetter081.Checked = True
        chkNeedLetter082.Checked = True

        chkNeedLetter091.Checked = True
        chkNeedLetter092.Checked = True

        chkNeedLetter101.Checked = True
        chkNeedLetter102.Checked = True

        chkNeedLetter111.Checked = True
        chkNeedLetter112.Checked = True

        chkNeedLetter121.Checked = True
        chkNeedLetter122.Checked = True


        ' The three family blocks are separate If statements rather than an ElseIf chain, so each
        ' radio button is tested on its own. The judgment and collection blocks have the same
        ' shape and differ only in whether they read the _j/J arrays or the _c/C arrays.
        If rdoJudgment.Checked = True Then
            'its judgment
            If m_shoActiveLetter_j(1) = 0 Then 'inactive letter, user has indicated don't want to use 
                'we are going to remove any checkmarks when first time checking account
                chkNeedLetter011.Checked = False
                ' An active flag of 0 for letter n clears all six boxes for that letter:
                ' NeedLetter, Letter and Payroll in both the ...1 and ...2 columns. For example,
                ' if m_shoActiveLetter_j(1) is 0, chkNeedLetter011 and chkNeedLetter012, ticked a
                ' moment ago, become unticked. Any non-zero flag leaves the reset ticks and the
                ' existing Letter and Payroll states as they are.
                chkNeedLetter012.Checked = False
                chkLetter011.Checked = False
                chkLetter012.Checked = False
                chkPayroll011.Checked = False
                chkPayroll012.Checked = False

            End If

            ' The same rule applies to letters 02 through 12. Each block reads the flag at the
            ' index matching the letter number in the control names, so index 7 governs the boxes
            ' ending in 071 and 072.
            If m_shoActiveLetter_j(2) = 0 Then
                chkNeedLetter021.Checked = False
                chkNeedLetter022.Checked = False
                chkLetter021.Checked = False
                chkLetter022.Checked = False
                chkPayroll021.Checked = False
                chkPayroll022.Checked = False

            End If


            If m_shoActiveLetter_j(3) = 0 Then
                chkNeedLetter031.Checked = False
                chkNeedLetter032.Checked = False
                chkLetter031.Checked = False
                chkLetter032.Checked = False
                chkPayroll031.Checked = False
                chkPayroll032.Checked = False

            End If


            If m_shoActiveLetter_j(4) = 0 Then
                chkNeedLetter041.Checked = False
                chkNeedLetter042.Checked = False
                chkLetter041.Checked = False
                chkLetter042.Checked = False
                chkPayroll041.Checked = False
                chkPayroll042.Checked = False

            End If


            If m_shoActiveLetter_j(5) = 0 Then
                chkNeedLetter051.Checked = False
                chkNeedLetter052.Checked = False
                chkLetter051.Checked = False
                chkLetter052.Checked = False
                chkPayroll051.Checked = False
                chkPayroll052.Checked = False

            End If


            If m_shoActiveLetter_j(6) = 0 Then
                chkNeedLetter061.Checked = False
                chkNeedLetter062.Checked = False
                chkLetter061.Checked = False
                chkLetter062.Checked = False
                chkPayroll061.Checked = False
                chkPayroll062.Checked = False
            End If

            If m_shoActiveLetter_j(7) = 0 Then
                chkNeedLetter071.Checked = False
                chkNeedLetter072.Checked = False
                chkLetter071.Checked = False
                chkLetter072.Checked = False
                chkPayroll071.Checked = False
                chkPayroll072.Checked = False
            End If

            If m_shoActiveLetter_j(8) = 0 Then
                chkNeedLetter081.Checked = False
                chkNeedLetter082.Checked = False
                chkLetter081.Checked = False
                chkLetter082.Checked = False
                chkPayroll081.Checked = False
                chkPayroll082.Checked = False
            End If

            If m_shoActiveLetter_j(9) = 0 Then
                chkNeedLetter091.Checked = False
                chkNeedLetter092.Checked = False
                chkLetter091.Checked = False
                chkLetter092.Checked = False
                chkPayroll091.Checked = False
                chkPayroll092.Checked = False
            End If


            If m_shoActiveLetter_j(10) = 0 Then
                chkNeedLetter101.Checked = False
                chkNeedLetter102.Checked = False
                chkLetter101.Checked = False
                chkLetter102.Checked = False
                chkPayroll101.Checked = False
                chkPayroll102.Checked = False
            End If

            If m_shoActiveLetter_j(11) = 0 Then
                chkNeedLetter111.Checked = False
                chkNeedLetter112.Checked = False
                chkLetter111.Checked = False
                chkLetter112.Checked = False
                chkPayroll111.Checked = False
                chkPayroll112.Checked = False
            End If

            If m_shoActiveLetter_j(12) = 0 Then
                chkNeedLetter121.Checked = False
                chkNeedLetter122.Checked = False
                chkLetter121.Checked = False
                chkLetter122.Checked = False
                chkPayroll121.Checked = False
                chkPayroll122.Checked = False
            End If

            ' Letter captions come from m_strJudgmentLetter, one entry per letter shared by both
            ' columns. Only entries 2 through 11 are applied, so chkLetter011, chkLetter012,
            ' chkLetter121 and chkLetter122 keep whatever caption they already had.
            chkLetter021.Text = m_strJudgmentLetter(2)
            chkLetter022.Text = m_strJudgmentLetter(2)

            chkLetter031.Text = m_strJudgmentLetter(3)
            chkLetter032.Text = m_strJudgmentLetter(3)

            chkLetter041.Text = m_strJudgmentLetter(4)
            chkLetter042.Text = m_strJudgmentLetter(4)

            chkLetter051.Text = m_strJudgmentLetter(5)
            chkLetter052.Text = m_strJudgmentLetter(5)

            chkLetter061.Text = m_strJudgmentLetter(6)
            chkLetter062.Text = m_strJudgmentLetter(6)


            chkLetter071.Text = m_strJudgmentLetter(7)
            chkLetter072.Text = m_strJudgmentLetter(7)

            chkLetter081.Text = m_strJudgmentLetter(8)
            chkLetter082.Text = m_strJudgmentLetter(8)

            chkLetter091.Text = m_strJudgmentLetter(9)
            chkLetter092.Text = m_strJudgmentLetter(9)

            chkLetter101.Text = m_strJudgmentLetter(10)
            chkLetter102.Text = m_strJudgmentLetter(10)

            chkLetter111.Text = m_strJudgmentLetter(11)
            chkLetter112.Text = m_strJudgmentLetter(11)


            ' Merge slots 01 to 25 take their labels from m_strJMailMerge at the same index; for
            ' example, lblMailMerge131 gets entry 13. Only the ...1 labels are set here, and the
            ' ...2 labels are filled at the end of the method by copying these. An empty entry
            ' therefore also blanks its twin and later causes that slot's print dates to be
            ' cleared.
            lblMailMerge011.Text = m_strJMailMerge(1)
            lblMailMerge021.Text = m_strJMailMerge(2)
            lblMailMerge031.Text = m_strJMailMerge(3)
            lblMailMerge041.Text = m_strJMailMerge(4)
            lblMailMerge051.Text = m_strJMailMerge(5)
            lblMailMerge061.Text = m_strJMailMerge(6)
            lblMailMerge071.Text = m_strJMailMerge(7)
            lblMailMerge081.Text = m_strJMailMerge(8)
            lblMailMerge091.Text = m_strJMailMerge(9)
            lblMailMerge101.Text = m_strJMailMerge(10)
            lblMailMerge111.Text = m_strJMailMerge(11)
            lblMailMerge121.Text = m_strJMailMerge(12)
            lblMailMerge131.Text = m_strJMailMerge(13)
            lblMailMerge141.Text = m_strJMailMerge(14)
            lblMailMerge151.Text = m_strJMailMerge(15)
            lblMailMerge161.Text = m_strJMailMerge(16)
            lblMailMerge171.Text = m_strJMailMerge(17)
            lblMailMerge181.Text = m_strJMailMerge(18)
            lblMailMerge191.Text = m_strJMailMerge(19)
            lblMailMerge201.Text = m_strJMailMerge(20)
            lblMailMerge211.Text = m_strJMailMerge(21)
            lblMailMerge221.Text = m_strJMailMerge(22)
            lblMailMerge231.Text = m_strJMailMerge(23)
            lblMailMerge241.Text = m_strJMailMerge(24)
            lblMailMerge251.Text = m_strJMailMerge(25)

            ' Slots 18 through 25 also have a B label on the ...1 side, which shows the same array
            ' entry as the plain label.
            lblMailMerge181B.Text = m_strJMailMerge(18)
            lblMailMerge191B.Text = m_strJMailMerge(19)
            lblMailMerge201B.Text = m_strJMailMerge(20)
            lblMailMerge211B.Text = m_strJMailMerge(21)
            lblMailMerge221B.Text = m_strJMailMerge(22)
            lblMailMerge231B.Text = m_strJMailMerge(23)
            lblMailMerge241B.Text = m_strJMailMerge(24)
            lblMailMerge251B.Text = m_strJMailMerge(25)


            ' Copies the judgment day offsets for letters 2 to 12 into m_lngDaysPrior, widening
            ' each Short value to Long. For instance, m_shoLetterDays_j(4) of 30 makes
            ' m_lngDaysPrior(4) equal 30. Nothing is copied for letter 1, so m_lngDaysPrior(1)
            ' keeps its earlier value.
            For lngTemp = 2 To 12
                m_lngDaysPrior(lngTemp) = m_shoLetterDays_j(lngTemp)
            Next

        End If

        ' The collection block repeats the judgment steps using the _c and C arrays, then also
        ' empties the garnishment merge fields for slots 18 to 25.
        If RdoCollection.Checked = True Then
            'its collection
            If m_shoActiveLetter_c(1) = 0 Then 'inactive letter, user has indicated don't want to use 
                'we are going to remove any checkmarks when first time checking account
                chkNeedLetter011.Checked = False
                ' With m_shoActiveLetter_c(1) equal to 0, the letter 01 boxes in both columns are
                ' cleared, exactly as for judgment. The per-letter blocks that follow do the same
                ' for letters 02 to 12.
                chkNeedLetter012.Checked = False
                chkLetter011.Checked = False
                chkLetter012.Checked = False
                chkPayroll011.Checked = False
                chkPayroll012.Checked = False
            End If

            If m_shoActiveLetter_c(2) = 0 Then
                chkNeedLetter021.Checked = False
                chkNeedLetter022.Checked = False
                chkLetter021.Checked = False
                chkLetter022.Checked = False
                chkPayroll021.Checked = False
                chkPayroll022.Checked = False
            End If


            If m_shoActiveLetter_c(3) = 0 Then
                chkNeedLetter031.Checked = False
                chkNeedLetter032.Checked = False
                chkLetter031.Checked = False
                chkLetter032.Checked = False
                chkPayroll031.Checked = False
                chkPayroll032.Checked = False
            End If


            If m_shoActiveLetter_c(4) = 0 Then
                chkNeedLetter041.Checked = False
                chkNeedLetter042.Checked = False
                chkLetter041.Checked = False
                chkLetter042.Checked = False
                chkPayroll041.Checked = False
                chkPayroll042.Checked = False
            End If


            If m_shoActiveLetter_c(5) = 0 Then
                chkNeedLetter051.Checked = False
                chkNeedLetter052.Checked = False
                chkLetter051.Checked = False
                chkLetter052.Checked = False
                chkPayroll051.Checked = False
                chkPayroll052.Checked = False
            End If

            If m_shoActiveLetter_c(6) = 0 Then
                ' As with every letter block here, the test reads only the collection flags, so a
                ' letter can be active for judgment yet inactive for collection and is then
                ' unticked only when collection is selected.
                chkNeedLetter061.Checked = False
                chkNeedLetter062.Checked = False
                chkLetter061.Checked = False
                chkLetter062.Checked = False
                chkPayroll061.Checked = False
                chkPayroll062.Checked = False
            End If

            If m_shoActiveLetter_c(7) = 0 Then
                chkNeedLetter071.Checked = False
                chkNeedLetter072.Checked = False
                chkLetter071.Checked = False
                chkLetter072.Checked = False
                chkPayroll071.Checked = False
                chkPayroll072.Checked = False
            End If

            If m_shoActiveLetter_c(8) = 0 Then
                chkNeedLetter081.Checked = False
                chkNeedLetter082.Checked = False
                chkLetter081.Checked = False
                chkLetter082.Checked = False
                chkPayroll081.Checked = False
                chkPayroll082.Checked = False
            End If

            If m_shoActiveLetter_c(9) = 0 Then
                chkNeedLetter091.Checked = False
                chkNeedLetter092.Checked = False
                chkLetter091.Checked = False
                chkLetter092.Checked = False
                chkPayroll091.Checked = False
                chkPayroll092.Checked = False
            End If

            If m_shoActiveLetter_c(10) = 0 Then
                chkNeedLetter101.Checked = False
                chkNeedLetter102.Checked = False
                chkLetter101.Checked = False
                chkLetter102.Checked = False
                chkPayroll101.Checked = False
                chkPayroll102.Checked = False
            End If

            If m_shoActiveLetter_c(11) = 0 Then
                chkNeedLetter111.Checked = False
                chkNeedLetter112.Checked = False
                chkLetter111.Checked = False
                chkLetter112.Checked = False
                chkPayroll111.Checked = False
                chkPayroll112.Checked = False
            End If

            If m_shoActiveLetter_c(12) = 0 Then
                chkNeedLetter121.Checked = False
                chkNeedLetter122.Checked = False
                chkLetter121.Checked = False
                chkLetter122.Checked = False
                chkPayroll121.Checked = False
                chkPayroll122.Checked = False
            End If

            ' Captions come from m_strCollectionLetter entries 2 through 11. As in the judgment
            ' block, letters 01 and 12 keep their current captions, so after switching from
            ' judgment to collection those four checkboxes still show the earlier text.
            chkLetter021.Text = m_strCollectionLetter(2)
            chkLetter022.Text = m_strCollectionLetter(2)

            chkLetter031.Text = m_strCollectionLetter(3)
            chkLetter032.Text = m_strCollectionLetter(3)

            chkLetter041.Text = m_strCollectionLetter(4)
            chkLetter042.Text = m_strCollectionLetter(4)

            chkLetter051.Text = m_strCollectionLetter(5)
            chkLetter052.Text = m_strCollectionLetter(5)

            chkLetter061.Text = m_strCollectionLetter(6)
            chkLetter062.Text = m_strCollectionLetter(6)

            chkLetter071.Text = m_strCollectionLetter(7)
            chkLetter072.Text = m_strCollectionLetter(7)

            chkLetter081.Text = m_strCollectionLetter(8)
            chkLetter082.Text = m_strCollectionLetter(8)

            chkLetter091.Text = m_strCollectionLetter(9)
            chkLetter092.Text = m_strCollectionLetter(9)

            chkLetter101.Text = m_strCollectionLetter(10)
            chkLetter102.Text = m_strCollectionLetter(10)

            chkLetter111.Text = m_strCollectionLetter(11)
            chkLetter112.Text = m_strCollectionLetter(11)


            ' Uses the same slot-to-index mapping as the judgment labels but reads
            ' m_strCMailMerge. An empty entry leads to that slot's print dates being cleared
            ' further down.
            lblMailMerge011.Text = m_strCMailMerge(1)
            lblMailMerge021.Text = m_strCMailMerge(2)
            lblMailMerge031.Text = m_strCMailMerge(3)
            lblMailMerge041.Text = m_strCMailMerge(4)
            lblMailMerge051.Text = m_strCMailMerge(5)
            lblMailMerge061.Text = m_strCMailMerge(6)
            lblMailMerge071.Text = m_strCMailMerge(7)
            lblMailMerge081.Text = m_strCMailMerge(8)
            lblMailMerge091.Text = m_strCMailMerge(9)
            lblMailMerge101.Text = m_strCMailMerge(10)
            lblMailMerge111.Text = m_strCMailMerge(11)
            lblMailMerge121.Text = m_strCMailMerge(12)
            lblMailMerge131.Text = m_strCMailMerge(13)
            lblMailMerge141.Text = m_strCMailMerge(14)
            lblMailMerge151.Text = m_strCMailMerge(15)
            lblMailMerge161.Text = m_strCMailMerge(16)
            lblMailMerge171.Text = m_strCMailMerge(17)
            lblMailMerge181.Text = m_strCMailMerge(18)
            lblMailMerge191.Text = m_strCMailMerge(19)
            lblMailMerge201.Text = m_strCMailMerge(20)
            lblMailMerge211.Text = m_strCMailMerge(21)
            lblMailMerge221.Text = m_strCMailMerge(22)
            lblMailMerge231.Text = m_strCMailMerge(23)
            lblMailMerge241.Text = m_strCMailMerge(24)
            lblMailMerge251.Text = m_strCMailMerge(25)

            ' The B labels for slots 18 to 25 again repeat the plain label's entry.
            lblMailMerge181B.Text = m_strCMailMerge(18)
            lblMailMerge191B.Text = m_strCMailMerge(19)
            lblMailMerge201B.Text = m_strCMailMerge(20)
            lblMailMerge211B.Text = m_strCMailMerge(21)
            lblMailMerge221B.Text = m_strCMailMerge(22)
            lblMailMerge231B.Text = m_strCMailMerge(23)
            lblMailMerge241B.Text = m_strCMailMerge(24)
            lblMailMerge251B.Text = m_strCMailMerge(25)


            ' Day offsets for letters 2 to 12 now come from m_shoLetterDays_c. Both blocks write
            ' the same entries of m_lngDaysPrior, so these values replace any judgment values
            ' written earlier.
            For lngTemp = 2 To 12
                m_lngDaysPrior(lngTemp) = m_shoLetterDays_c(lngTemp)
            Next

            ' The garnishment ID, name text box and name combo box for slots 18 to 25 are emptied
            ' in both columns, so no earlier value remains while the collection labels are shown.
            ' The judgment block does not touch these fields, so under judgment they keep their
            ' current contents.
            txtMergeGarnID181.Text = ""
            txtMergeGarnID191.Text = ""
            txtMergeGarnID201.Text = ""
            txtMergeGarnID211.Text = ""
            txtMergeGarnID221.Text = ""
            txtMergeGarnID231.Text = ""
            txtMergeGarnID241.Text = ""
            txtMergeGarnID251.Text = ""

            txtMergeGarnID182.Text = ""
            txtMergeGarnID192.Text = ""
            txtMergeGarnID202.Text = ""
            txtMergeGarnID212.Text = ""
            txtMergeGarnID222.Text = ""
            txtMergeGarnID232.Text = ""
            txtMergeGarnID242.Text = ""
            txtMergeGarnID252.Text = ""

            txtMergeGarnName181.Text = ""
            txtMergeGarnName191.Text = ""
            txtMergeGarnName201.Text = ""
            txtMergeGarnName211.Text = ""
            txtMergeGarnName221.Text = ""
            txtMergeGarnName231.Text = ""
            txtMergeGarnName241.Text = ""
            txtMergeGarnName251.Text = ""

            txtMergeGarnName182.Text = ""
            txtMergeGarnName192.Text = ""
            txtMergeGarnName202.Text = ""
            txtMergeGarnName212.Text = ""
            txtMergeGarnName222.Text = ""
            txtMergeGarnName232.Text = ""
            txtMergeGarnName242.Text = ""
            txtMergeGarnName252.Text = ""

            ' Only the displayed text of the combo boxes is reset; their item lists are not
            ' modified.
            cboMergeGarnName181.Text = ""
            cboMergeGarnName191.Text = ""
            cboMergeGarnName201.Text = ""
            cboMergeGarnName211.Text = ""
            cboMergeGarnName221.Text = ""
            cboMergeGarnName231.Text = ""
            cboMergeGarnName241.Text = ""
            cboMergeGarnName251.Text = ""

            cboMergeGarnName182.Text = ""
            cboMergeGarnName192.Text = ""
            cboMergeGarnName202.Text = ""
            cboMergeGarnName212.Text = ""
            cboMergeGarnName222.Text = ""
            cboMergeGarnName232.Text = ""
            cboMergeGarnName242.Text = ""
            cboMergeGarnName252.Text = ""

        End If

        ' Solicitation leaves the NeedLetter boxes ticked from the reset at the top and leaves the
        ' letter captions and m_lngDaysPrior unchanged. Instead, it empties every merge label,
        ' print date and garnishment field for slots 01 to 25.
        If rdoSolicitation.Checked = True Then

            ' With every ...1 label empty, the later print-date check fires for all 25 slots. The
            ' final copying then writes empty text to every ...2 and B label, so the whole merge
            ' area ends up blank.
            lblMailMerge011.Text = ""
            lblMailMerge021.Text = ""
            lblMailMerge031.Text = ""
            lblMailMerge041.Text = ""
            lblMailMerge051.Text = ""
            lblMailMerge061.Text = ""
            lblMailMerge071.Text = ""
            lblMailMerge081.Text = ""
            lblMailMerge091.Text = ""
            lblMailMerge101.Text = ""
            lblMailMerge111.Text = ""
            lblMailMerge121.Text = ""
            lblMailMerge131.Text = ""
            lblMailMerge141.Text = ""
            lblMailMerge151.Text = ""
            lblMailMerge161.Text = ""
            lblMailMerge171.Text = ""
            lblMailMerge181.Text = ""
            lblMailMerge191.Text = ""
            lblMailMerge201.Text = ""
            lblMailMerge211.Text = ""
            lblMailMerge221.Text = ""
            lblMailMerge231.Text = ""
            lblMailMerge241.Text = ""
            lblMailMerge251.Text = ""


            lblMailMerge181B.Text = ""
            lblMailMerge191B.Text = ""
            lblMailMerge201B.Text = ""
            lblMailMerge211B.Text = ""
            lblMailMerge221B.Text = ""
            lblMailMerge231B.Text = ""
            lblMailMerge241B.Text = ""
            lblMailMerge251B.Text = ""

            ' The ...1 print dates are cleared directly here rather than being left to the
            ' empty-label check further down, which clears the same boxes again.
            txtPrintDateMerge011.Text = ""
            txtPrintDateMerge021.Text = ""
            txtPrintDateMerge031.Text = ""
            txtPrintDateMerge041.Text = ""
            txtPrintDateMerge051.Text = ""
            txtPrintDateMerge061.Text = ""
            txtPrintDateMerge071.Text = ""
            txtPrintDateMerge081.Text = ""
            txtPrintDateMerge091.Text = ""
            txtPrintDateMerge101.Text = ""
            txtPrintDateMerge111.Text = ""
            txtPrintDateMerge121.Text = ""
            txtPrintDateMerge131.Text = ""
            txtPrintDateMerge141.Text = ""
            txtPrintDateMerge151.Text = ""
            txtPrintDateMerge161.Text = ""
            txtPrintDateMerge171.Text = ""
            txtPrintDateMerge181.Text = ""
            txtPrintDateMerge191.Text = ""
            txtPrintDateMerge201.Text = ""
            txtPrintDateMerge211.Text = ""
            txtPrintDateMerge221.Text = ""
            txtPrintDateMerge231.Text = ""
            txtPrintDateMerge241.Text = ""
            txtPrintDateMerge251.Text = ""


            ' Clears the garnishment IDs for slots 18 to 25 in the ...1 column, followed by the
            ' name text boxes and the combo boxes.
            txtMergeGarnID181.Text = ""
            txtMergeGarnID191.Text = ""
            txtMergeGarnID201.Text = ""
            txtMergeGarnID211.Text = ""
            txtMergeGarnID221.Text = ""
            txtMergeGarnID231.Text = ""
            txtMergeGarnID241.Text = ""
            txtMergeGarnID251.Text = ""

            '=============
            'razor 85260 clear the garnishment name for solicitation
            '============

            txtMergeGarnName181.Text = ""
            ' The name text boxes are cleared together with the IDs, so an ID and its name cannot
            ' disagree after the switch.
            txtMergeGarnName191.Text = ""
            txtMergeGarnName201.Text = ""
            txtMergeGarnName211.Text = ""
            txtMergeGarnName221.Text = ""
            txtMergeGarnName231.Text = ""
            txtMergeGarnName241.Text = ""
            txtMergeGarnName251.Text = ""

            cboMergeGarnName181.Text = ""
            cboMergeGarnName191.Text = ""
            cboMergeGarnName201.Text = ""
            cboMergeGarnName211.Text = ""
            cboMergeGarnName221.Text = ""
            cboMergeGarnName231.Text = ""
            cboMergeGarnName241.Text = ""
            cboMergeGarnName251.Text = ""

            ' The ...2 print dates receive the same direct clearing as the ...1 column above.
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


            ' The garnishment fields in the ...2 column are cleared the same way as the ...1
            ' column: ID first, then the name text box, then the combo box.
            txtMergeGarnID182.Text = ""
            txtMergeGarnID192.Text = ""
            txtMergeGarnID202.Text = ""
            txtMergeGarnID212.Text = ""
            txtMergeGarnID222.Text = ""
            txtMergeGarnID232.Text = ""
            txtMergeGarnID242.Text = ""
            txtMergeGarnID252.Text = ""

            '=============
            'razor 85260 clear the garnishment name for solicitation
            '============

            txtMergeGarnName182.Text = ""
            ' These ...2 name boxes are the twins of the ...1 boxes cleared above, in the same
            ' slot order from 18 to 25.
            txtMergeGarnName192.Text = ""
            txtMergeGarnName202.Text = ""
            txtMergeGarnName212.Text = ""
            txtMergeGarnName222.Text = ""
            txtMergeGarnName232.Text = ""
            txtMergeGarnName242.Text = ""
            txtMergeGarnName252.Text = ""

            cboMergeGarnName182.Text = ""
            cboMergeGarnName192.Text = ""
            cboMergeGarnName202.Text = ""
            cboMergeGarnName212.Text = ""
            cboMergeGarnName222.Text = ""
            cboMergeGarnName232.Text = ""
            cboMergeGarnName242.Text = ""
            cboMergeGarnName252.Text = ""

        End If

        ' Runs for every family, including when no radio button is checked. A merge slot whose
        ' ...1 label is empty has both its print dates cleared. VB's string = treats Nothing as
        ' equal to "", so a label filled from an unset array entry also qualifies. For example, if
        ' m_strCMailMerge(4) is empty under collection, txtPrintDateMerge041 and
        ' txtPrintDateMerge042 are blanked, while slots that have a label keep their dates.
        If lblMailMerge011.Text = "" Then
            txtPrintDateMerge011.Text = ""
            txtPrintDateMerge012.Text = ""
        End If

        If lblMailMerge021.Text = "" Then
            txtPrintDateMerge021.Text = ""
            txtPrintDateMerge022.Text = ""
        End If

        If lblMailMerge031.Text = "" Then
            txtPrintDateMerge031.Text = ""
            txtPrintDateMerge032.Text = ""
        End If

        If lblMailMerge041.Text = "" Then
            txtPrintDateMerge041.Text = ""
            txtPrintDateMerge042.Text = ""
        End If

        If lblMailMerge051.Text = "" Then
            txtPrintDateMerge051.Text = ""
            txtPrintDateMerge052.Text = ""
        End If

        If lblMailMerge061.Text = "" Then
            txtPrintDateMerge061.Text = ""
            txtPrintDateMerge062.Text = ""
        End If

        If lblMailMerge071.Text = "" Then
            txtPrintDateMerge071.Text = ""
            txtPrintDateMerge072.Text = ""
        End If

        If lblMailMerge081.Text = "" Then
            txtPrintDateMerge081.Text = ""
            txtPrintDateMerge082.Text = ""
        End If

        If lblMailMerge091.Text = "" Then
            txtPrintDateMerge091.Text = ""
            txtPrintDateMerge092.Text = ""
        End If

        If lblMailMerge101.Text = "" Then
            txtPrintDateMerge101.Text = ""
            txtPrintDateMerge102.Text = ""
        End If

        If lblMailMerge111.Text = "" Then
            txtPrintDateMerge111.Text = ""
            txtPrintDateMerge112.Text = ""
        End If

        If lblMailMerge121.Text = "" Then
            txtPrintDateMerge121.Text = ""
            txtPrintDateMerge122.Text = ""
        End If

        If lblMailMerge131.Text = "" Then
            txtPrintDateMerge131.Text = ""
            txtPrintDateMerge132.Text = ""
        End If

        If lblMailMerge141.Text = "" Then
            txtPrintDateMerge141.Text = ""
            txtPrintDateMerge142.Text = ""
        End If

        If lblMailMerge151.Text = "" Then
            txtPrintDateMerge151.Text = ""
            txtPrintDateMerge152.Text = ""
        End If

        If lblMailMerge161.Text = "" Then
            txtPrintDateMerge161.Text = ""
            txtPrintDateMerge162.Text = ""
        End If

        If lblMailMerge171.Text = "" Then
            txtPrintDateMerge171.Text = ""
            txtPrintDateMerge172.Text = ""
        End If


        ' Slots 18 to 25 follow the same rule. Only the plain ...1 label is tested here; the B
        ' labels are not checked.
        If lblMailMerge181.Text = "" Then
            txtPrintDateMerge181.Text = ""
            txtPrintDateMerge182.Text = ""
        End If

        If lblMailMerge191.Text = "" Then
            txtPrintDateMerge191.Text = ""
            txtPrintDateMerge192.Text = ""
        End If

        If lblMailMerge201.Text = "" Then
            txtPrintDateMerge201.Text = ""
            txtPrintDateMerge202.Text = ""
        End If

        If lblMailMerge211.Text = "" Then
            txtPrintDateMerge211.Text = ""
            txtPrintDateMerge212.Text = ""
        End If

        If lblMailMerge221.Text = "" Then
            txtPrintDateMerge221.Text = ""
            txtPrintDateMerge222.Text = ""
        End If

        If lblMailMerge231.Text = "" Then
            txtPrintDateMerge231.Text = ""
            txtPrintDateMerge232.Text = ""
        End If

        If lblMailMerge241.Text = "" Then
            txtPrintDateMerge241.Text = ""
            txtPrintDateMerge242.Text = ""
        End If

        If lblMailMerge251.Text = "" Then
            txtPrintDateMerge251.Text = ""
            txtPrintDateMerge252.Text = ""
        End If

        ' Each ...2 label copies its ...1 twin only after all the family blocks have run, so both
        ' columns show the same merge name. Moving this above those blocks would leave the ...2
        ' labels showing the previous selection.
        lblMailMerge012.Text = lblMailMerge011.Text
        lblMailMerge022.Text = lblMailMerge021.Text
        lblMailMerge032.Text = lblMailMerge031.Text
        lblMailMerge042.Text = lblMailMerge041.Text
        lblMailMerge052.Text = lblMailMerge051.Text
        lblMailMerge062.Text = lblMailMerge061.Text
        lblMailMerge072.Text = lblMailMerge071.Text
        lblMailMerge082.Text = lblMailMerge081.Text
        lblMailMerge092.Text = lblMailMerge091.Text
        lblMailMerge102.Text = lblMailMerge101.Text
        lblMailMerge112.Text = lblMailMerge111.Text
        lblMailMerge122.Text = lblMailMerge121.Text
        lblMailMerge132.Text = lblMailMerge131.Text
        lblMailMerge142.Text = lblMailMerge141.Text
        lblMailMerge152.Text = lblMailMerge151.Text
        lblMailMerge162.Text = lblMailMerge161.Text
        lblMailMerge172.Text = lblMailMerge171.Text
        lblMailMerge182.Text = lblMailMerge181.Text
        lblMailMerge192.Text = lblMailMerge191.Text
        lblMailMerge202.Text = lblMailMerge201.Text
        lblMailMerge212.Text = lblMailMerge211.Text
        lblMailMerge222.Text = lblMailMerge221.Text
        lblMailMerge232.Text = lblMailMerge231.Text
        lblMailMerge242.Text = lblMailMerge241.Text
        lblMailMerge252.Text = lblMailMerge251.Text

        ' The ...2-side B labels for slots 18 to 25 copy the plain ...1 label, not the ...1-side B
        ' label. Both of those were given the same value earlier in the method, so the result
        ' matches either way.
        lblMailMerge182B.Text = lblMailMerge181.Text
        lblMailMerge192B.Text = lblMailMerge191.Text
        lblMailMerge202B.Text = lblMailMerge201.Text
        lblMailMerge212B.Text = lblMailMerge211.Text
        lblMailMerge222B.Text = lblMailMerge221.Text
        lblMailMerge232B.Text = lblMailMerge231.Text
        lblMailMerge242B.Text = lblMailMerge241.Text
        lblMailMerge252B.Text = lblMailMerge251.Text

    End Sub
End Class
