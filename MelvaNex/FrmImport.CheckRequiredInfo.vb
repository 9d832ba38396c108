' Keeps the import form's readiness display in step with the user's choices. Each change handler
' stores its value in an m_strFieldName slot or a display label, then calls CheckRequiredInfo.
' That method recomputes four section checkboxes from those slots and labels and enables
' cmdDoImport only when all four sections pass. CmdDoImport_Click locks the start buttons and
' hands off to ImportRecords, and WriteDataW runs whatever SQL is in m_strSQL on the write
' connection with up to three attempts. ResizePullDowns sizes each combo from its label, or from
' lblField01 for every numbered field combo.
Partial Public Class FrmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes readiness from scratch on each call. Four local flags start at 0, except Debtor2,
    ''' which starts at 1. Each section's test may set its flag to 1, the flags drive the Done
    ''' checkboxes and cmdDoImport, and only then are some mappings wiped. In VB a Nothing or empty
    ''' string compares equal to "", so every `&gt; ""` test here means "has text".
    ''' </summary>
    Private Sub CheckRequiredInfo()

        '--------------------------------------------------------------------------
        'Have all the required data for the account info?
        Dim shoAccountOK As Short

        ' The account number can come from a mapped field 1 or be covered by ticking
        ' chkAccountNumber; without either, the flag stays 0 whatever else is filled.
        If m_strFieldName(1) > "" Or chkAccountNumber.Checked = True Then
            ' The two branches differ only in that Collections also demands a collection type in
            ' lblCollectionType.
            If rdoCollections.Checked = True Then
                ' Fields 3 and 4 must be mapped, and the assignee, debt pool, SOL and settlement
                ' entries must be filled. The label values come from their combos' handlers, for
                ' example CboWhoAssigned_SelectedIndexChanged.
                If m_strFieldName(3) > "" And m_strFieldName(4) > "" And lblWhoAssigned.Text > "" And lblDebtPool.Text > "" And txtSOL.Text > "" And lblCollectionType.Text > "" And txtSettlement.Text > "" Then shoAccountOK = 1
            Else
                If m_strFieldName(3) > "" And m_strFieldName(4) > "" And lblWhoAssigned.Text > "" And lblDebtPool.Text > "" And txtSOL.Text > "" And txtSettlement.Text > "" Then shoAccountOK = 1
            End If
        End If

        '--------------------------------------------------------------------------
        'Have all the required data for the Creditor info?
        Dim shoCreditorOK As Short

        ' Collections leaves out the costs box, which AccountType_CheckedChanged disables and
        ' empties for that type, so only principal and OJC fees are demanded there; the other
        ' types demand all three boxes.
        If rdoCollections.Checked = True Then
            If txtPrincipalPerC1.Text > "" And txtOJCFeesPerC1.Text > "" Then
                'Make sure they select an existing creditor or enter a new one.
                If lblCreditorIDNumber.Text > "" Or m_strFieldName(9) > "" Then shoCreditorOK = 1

                'Make sure the address is entered.
                If shoCreditorOK = 0 Then
                    ' Fallback when neither an existing creditor ID nor a mapped field 9 is
                    ' present: fields 10 through 14 must all be mapped. Example: with 10 to 13
                    ' mapped but 14 blank, the flag stays 0 and import stays disabled.
                    If m_strFieldName(10) > "" And m_strFieldName(11) > "" And m_strFieldName(12) > "" And m_strFieldName(13) > "" And m_strFieldName(14) > "" Then shoCreditorOK = 1
                End If
            End If

        Else

            ' Same creditor rules as above, with txtCostsPerC1 added because costs stay enabled
            ' for the non-Collections types.
            If txtPrincipalPerC1.Text > "" And txtOJCFeesPerC1.Text > "" And txtCostsPerC1.Text > "" Then
                'Make sure they select an existing creditor or enter a new one.
                If lblCreditorIDNumber.Text > "" Or m_strFieldName(9) > "" Then shoCreditorOK = 1

                'Make sure the address is entered.
                If shoCreditorOK = 0 Then
                    If m_strFieldName(10) > "" And m_strFieldName(11) > "" And m_strFieldName(12) > "" And m_strFieldName(13) > "" And m_strFieldName(14) > "" Then shoCreditorOK = 1
                End If
            End If
        End If

        '--------------------------------------------------------------------------
        'Have all the required data for the Debtor1 info?
        Dim shoDebtor1OK As Short
        ' Debtor 1 passes when any one of fields 18, 19 or 20 is mapped. Splitting the test in two
        ' gives the same result as one Or across all three.
        If m_strFieldName(18) > "" Or m_strFieldName(19) > "" Then shoDebtor1OK = 1
        If shoDebtor1OK = 0 Then
            If m_strFieldName(20) > "" Then shoDebtor1OK = 1
        End If

        '--------------------------------------------------------------------------
        'Have all the required data for the Debtor2 info?
        Dim shoDebtor2OK As Short = 1
        ' Debtor 2 is optional: with nothing mapped in fields 38 through 55, the flag keeps its
        ' starting 1. Mapping any of them drops it to 0, and the tests below must raise it again.
        ' Field 37 alone never lowers the flag, but any of 37, 38 or 39 mapped raises it back
        ' right away.
        If m_strFieldName(38) > "" Or m_strFieldName(39) > "" Or m_strFieldName(40) > "" Or m_strFieldName(41) > "" Or m_strFieldName(42) > "" Or m_strFieldName(43) > "" Or m_strFieldName(44) > "" Or m_strFieldName(45) > "" Or m_strFieldName(46) > "" Or m_strFieldName(47) > "" Or m_strFieldName(48) > "" Or m_strFieldName(49) > "" Or m_strFieldName(50) > "" Or m_strFieldName(51) > "" Or m_strFieldName(52) > "" Or m_strFieldName(53) > "" Or m_strFieldName(54) > "" Or m_strFieldName(55) > "" Then
            shoDebtor2OK = 0
        End If

        'Let them put a SSN in or just the debtor first and last name
        If shoDebtor2OK = 0 Then
            'First and/or last name and the debtor assignment.
            If m_strFieldName(37) > "" Or m_strFieldName(38) > "" Or m_strFieldName(39) > "" Then shoDebtor2OK = 1

            'Has the ZipCode data
            If shoDebtor2OK = 0 Then
                ' Reached only when none of fields 37, 38 or 39 is mapped, so the whole block 40
                ' to 55 (sixteen fields) is required. Example: mapping only field 45 fails here
                ' and leaves import disabled, while mapping 38 together with 45 already passed on
                ' the name test.
                If m_strFieldName(40) > "" And m_strFieldName(41) > "" And m_strFieldName(42) > "" And m_strFieldName(43) > "" And m_strFieldName(44) > "" And m_strFieldName(45) > "" And m_strFieldName(46) > "" And m_strFieldName(47) > "" And m_strFieldName(48) > "" And m_strFieldName(49) > "" And m_strFieldName(50) > "" And m_strFieldName(51) > "" And m_strFieldName(52) > "" And m_strFieldName(53) > "" And m_strFieldName(54) > "" And m_strFieldName(55) > "" Then shoDebtor2OK = 1
            End If

        End If


        ' The Done boxes are set both ways on every call, so a box clears again as soon as a
        ' required value is removed.
        If shoAccountOK = 1 Then
            chkAccountDone.Checked = True
        Else
            chkAccountDone.Checked = False
        End If
        If shoCreditorOK = 1 Then
            chkCreditorDone.Checked = True
        Else
            chkCreditorDone.Checked = False
        End If
        If shoDebtor1OK = 1 Then
            chkDebtor1Done.Checked = True
        Else
            chkDebtor1Done.Checked = False
        End If
        If shoDebtor2OK = 1 Then
            chkDebtor2Done.Checked = True
        Else
            chkDebtor2Done.Checked = False
        End If

        ' Import becomes clickable only when all four flags are 1. Any later change handler reruns
        ' this method and can turn it off again.
        If shoAccountOK = 1 And shoCreditorOK = 1 And shoDebtor1OK = 1 And shoDebtor2OK = 1 Then
            cmdDoImport.Enabled = True
        Else
            cmdDoImport.Enabled = False
        End If

        ' These wipes run after the flags were computed, so this pass judged the old values and
        ' the next call sees the blanks. While the box stays ticked, field 1 is kept empty and the
        ' account test passes through chkAccountNumber instead.
        If chkAccountNumber.Checked = True Then
            m_strFieldName(1) = ""
            lblField01.Text = ""
        End If

        ' Field 8 is not read by any test above, so ticking chkCompound only keeps its mapping and
        ' label blank.
        If chkCompound.Checked = True Then
            m_strFieldName(8) = ""
            lblField08.Text = ""
        End If

        ' Once a creditor name is set, for example by Creditor1Combos_SelectedIndexChanged, the
        ' mapped creditor fields 9 through 17 and their labels are blanked, leaving the picked
        ' creditor as the only creditor source. Only the slots and labels are cleared here; the
        ' field combos keep their selected text.
        If lblCreditorName.Text > "" Then
            m_strFieldName(9) = ""
            lblField09.Text = ""
            m_strFieldName(10) = ""
            lblField10.Text = ""
            m_strFieldName(11) = ""
            lblField11.Text = ""
            m_strFieldName(12) = ""
            lblField12.Text = ""
            m_strFieldName(13) = ""
            lblField13.Text = ""
            m_strFieldName(14) = ""
            lblField14.Text = ""
            m_strFieldName(15) = ""
            lblField15.Text = ""
            m_strFieldName(16) = ""
            lblField16.Text = ""
            m_strFieldName(17) = ""
            lblField17.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' The three named combos copy font and height from their own label and take its width plus 25.
    ''' Every numbered field combo, 01 to 81 and 91, copies from lblField01 instead. Label sizes are
    ''' read at call time, so this has to run after the labels have their final size.
    ''' </summary>
    Private Sub ResizePullDowns()
        Dim shoSpace As Short = 25
        Dim shoHeight As Short = 33

        cboWhoAssigned.Font = lblWhoAssigned.Font
        cboWhoAssigned.Width = lblWhoAssigned.Width + shoSpace
        cboWhoAssigned.Height = lblWhoAssigned.Height

        cboDebtPool.Font = lblDebtPool.Font
        cboDebtPool.Width = lblDebtPool.Width + shoSpace
        cboDebtPool.Height = lblDebtPool.Height

        cboCollectionType.Font = lblCollectionType.Font
        cboCollectionType.Width = lblCollectionType.Width + shoSpace
        cboCollectionType.Height = lblCollectionType.Height

        ' From here on only lblField01 is read, so all field combos share one size whatever their
        ' own label's size. Example: lblField01 at 140 wide gives every field combo a width of
        ' 165.
        cboField01.Font = lblField01.Font
        cboField01.Width = lblField01.Width + shoSpace
        cboField01.Height = lblField01.Height
        cboField02.Font = lblField01.Font
        cboField02.Width = lblField01.Width + shoSpace
        cboField02.Height = lblField01.Height
        cboField03.Font = lblField01.Font
        cboField03.Width = lblField01.Width + shoSpace
        cboField03.Height = lblField01.Height
        cboField04.Font = lblField01.Font
        cboField04.Width = lblField01.Width + shoSpace
        cboField04.Height = lblField01.Height
        cboField05.Font = lblField01.Font
        cboField05.Width = lblField01.Width + shoSpace
        cboField05.Height = lblField01.Height
        cboField06.Font = lblField01.Font
        cboField06.Width = lblField01.Width + shoSpace
        cboField06.Height = lblField01.Height
        cboField07.Font = lblField01.Font
        cboField07.Width = lblField01.Width + shoSpace
        cboField07.Height = lblField01.Height
        cboField08.Font = lblField01.Font
        cboField08.Width = lblField01.Width + shoSpace
        cboField08.Height = lblField01.Height
        cboField09.Font = lblField01.Font
        cboField09.Width = lblField01.Width + shoSpace
        cboField09.Height = lblField01.Height
        cboField10.Font = lblField01.Font
        cboField10.Width = lblField01.Width + shoSpace
        cboField10.Height = lblField01.Height
        cboField11.Font = lblField01.Font
        cboField11.Width = lblField01.Width + shoSpace
        cboField11.Height = lblField01.Height
        cboField12.Font = lblField01.Font
        cboField12.Width = lblField01.Width + shoSpace
        cboField12.Height = lblField01.Height
        cboField13.Font = lblField01.Font
        cboField13.Width = lblField01.Width + shoSpace
        cboField13.Height = lblField01.Height
        cboField14.Font = lblField01.Font
        cboField14.Width = lblField01.Width + shoSpace
        cboField14.Height = lblField01.Height
        cboField15.Font = lblField01.Font
        cboField15.Width = lblField01.Width + shoSpace
        cboField15.Height = lblField01.Height
        cboField16.Font = lblField01.Font
        cboField16.Width = lblField01.Width + shoSpace
        cboField16.Height = lblField01.Height
        cboField17.Font = lblField01.Font
        cboField17.Width = lblField01.Width + shoSpace
        cboField17.Height = lblField01.Height
        cboField18.Font = lblField01.Font
        cboField18.Width = lblField01.Width + shoSpace
        cboField18.Height = lblField01.Height
        cboField19.Font = lblField01.Font
        cboField19.Width = lblField01.Width + shoSpace
        cboField19.Height = lblField01.Height
        cboField20.Font = lblField01.Font
        cboField20.Width = lblField01.Width + shoSpace
        cboField20.Height = lblField01.Height
        cboField21.Font = lblField01.Font
        cboField21.Width = lblField01.Width + shoSpace
        cboField21.Height = lblField01.Height
        cboField22.Font = lblField01.Font
        cboField22.Width = lblField01.Width + shoSpace
        cboField22.Height = lblField01.Height
        cboField23.Font = lblField01.Font
        cboField23.Width = lblField01.Width + shoSpace
        cboField23.Height = lblField01.Height
        cboField24.Font = lblField01.Font
        cboField24.Width = lblField01.Width + shoSpace
        cboField24.Height = lblField01.Height
        cboField25.Font = lblField01.Font
        cboField25.Width = lblField01.Width + shoSpace
        cboField25.Height = lblField01.Height
        cboField26.Font = lblField01.Font
        cboField26.Width = lblField01.Width + shoSpace
        cboField26.Height = lblField01.Height
        cboField27.Font = lblField01.Font
        cboField27.Width = lblField01.Width + shoSpace
        cboField27.Height = lblField01.Height
        cboField28.Font = lblField01.Font
        cboField28.Width = lblField01.Width + shoSpace
        cboField28.Height = lblField01.Height
        cboField29.Font = lblField01.Font
        cboField29.Width = lblField01.Width + shoSpace
        cboField29.Height = lblField01.Height
        cboField30.Font = lblField01.Font
        cboField30.Width = lblField01.Width + shoSpace
        cboField30.Height = lblField01.Height
        cboField31.Font = lblField01.Font
        cboField31.Width = lblField01.Width + shoSpace
        cboField31.Height = lblField01.Height
        cboField32.Font = lblField01.Font
        cboField32.Width = lblField01.Width + shoSpace
        cboField32.Height = lblField01.Height
        cboField33.Font = lblField01.Font
        cboField33.Width = lblField01.Width + shoSpace
        cboField33.Height = lblField01.Height
        cboField34.Font = lblField01.Font
        cboField34.Width = lblField01.Width + shoSpace
        cboField34.Height = lblField01.Height
        cboField35.Font = lblField01.Font
        cboField35.Width = lblField01.Width + shoSpace
        cboField35.Height = lblField01.Height
        cboField36.Font = lblField01.Font
        cboField36.Width = lblField01.Width + shoSpace
        cboField36.Height = lblField01.Height
        cboField37.Font = lblField01.Font
        cboField37.Width = lblField01.Width + shoSpace
        cboField37.Height = lblField01.Height
        cboField38.Font = lblField01.Font
        cboField38.Width = lblField01.Width + shoSpace
        cboField38.Height = lblField01.Height
        cboField39.Font = lblField01.Font
        cboField39.Width = lblField01.Width + shoSpace
        cboField39.Height = lblField01.Height
        cboField40.Font = lblField01.Font
        cboField40.Width = lblField01.Width + shoSpace
        cboField40.Height = lblField01.Height
        cboField41.Font = lblField01.Font
        cboField41.Width = lblField01.Width + shoSpace
        cboField41.Height = lblField01.Height
        cboField42.Font = lblField01.Font
        cboField42.Width = lblField01.Width + shoSpace
        cboField42.Height = lblField01.Height
        cboField43.Font = lblField01.Font
        cboField43.Width = lblField01.Width + shoSpace
        cboField43.Height = lblField01.Height
        cboField44.Font = lblField01.Font
        cboField44.Width = lblField01.Width + shoSpace
        cboField44.Height = lblField01.Height
        cboField45.Font = lblField01.Font
        cboField45.Width = lblField01.Width + shoSpace
        cboField45.Height = lblField01.Height
        cboField46.Font = lblField01.Font
        cboField46.Width = lblField01.Width + shoSpace
        cboField46.Height = lblField01.Height
        cboField47.Font = lblField01.Font
        cboField47.Width = lblField01.Width + shoSpace
        cboField47.Height = lblField01.Height
        cboField48.Font = lblField01.Font
        cboField48.Width = lblField01.Width + shoSpace
        cboField48.Height = lblField01.Height
        cboField49.Font = lblField01.Font
        cboField49.Width = lblField01.Width + shoSpace
        cboField49.Height = lblField01.Height
        cboField50.Font = lblField01.Font
        cboField50.Width = lblField01.Width + shoSpace
        cboField50.Height = lblField01.Height
        cboField51.Font = lblField01.Font
        cboField51.Width = lblField01.Width + shoSpace
        cboField51.Height = lblField01.Height
        cboField52.Font = lblField01.Font
        cboField52.Width = lblField01.Width + shoSpace
        cboField52.Height = lblField01.Height
        cboField53.Font = lblField01.Font
        cboField53.Width = lblField01.Width + shoSpace
        cboField53.Height = lblField01.Height
        cboField54.Font = lblField01.Font
        cboField54.Width = lblField01.Width + shoSpace
        cboField54.Height = lblField01.Height
        cboField55.Font = lblField01.Font
        cboField55.Width = lblField01.Width + shoSpace
        cboField55.Height = lblField01.Height
        cboField56.Font = lblField01.Font
        cboField56.Width = lblField01.Width + shoSpace
        cboField56.Height = lblField01.Height
        cboField57.Font = lblField01.Font
        cboField57.Width = lblField01.Width + shoSpace
        cboField57.Height = lblField01.Height
        cboField58.Font = lblField01.Font
        cboField58.Width = lblField01.Width + shoSpace
        cboField58.Height = lblField01.Height
        cboField59.Font = lblField01.Font
        cboField59.Width = lblField01.Width + shoSpace
        cboField59.Height = lblField01.Height
        cboField60.Font = lblField01.Font
        cboField60.Width = lblField01.Width + shoSpace
        cboField60.Height = lblField01.Height
        cboField61.Font = lblField01.Font
        cboField61.Width = lblField01.Width + shoSpace
        cboField61.Height = lblField01.Height
        cboField62.Font = lblField01.Font
        cboField62.Width = lblField01.Width + shoSpace
        cboField62.Height = lblField01.Height
        cboField63.Font = lblField01.Font
        cboField63.Width = lblField01.Width + shoSpace
        cboField63.Height = lblField01.Height
        cboField64.Font = lblField01.Font
        cboField64.Width = lblField01.Width + shoSpace
        cboField64.Height = lblField01.Height
        cboField65.Font = lblField01.Font
        cboField65.Width = lblField01.Width + shoSpace
        cboField65.Height = lblField01.Height
        cboField66.Font = lblField01.Font
        cboField66.Width = lblField01.Width + shoSpace
        cboField66.Height = lblField01.Height
        cboField67.Font = lblField01.Font
        cboField67.Width = lblField01.Width + shoSpace
        cboField67.Height = lblField01.Height
        cboField68.Font = lblField01.Font
        cboField68.Width = lblField01.Width + shoSpace
        cboField68.Height = lblField01.Height
        cboField69.Font = lblField01.Font
        cboField69.Width = lblField01.Width + shoSpace
        cboField69.Height = lblField01.Height
        cboField70.Font = lblField01.Font
        cboField70.Width = lblField01.Width + shoSpace
        cboField70.Height = lblField01.Height
        cboField71.Font = lblField01.Font
        cboField71.Width = lblField01.Width + shoSpace
        cboField71.Height = lblField01.Height
        cboField72.Font = lblField01.Font
        cboField72.Width = lblField01.Width + shoSpace
        cboField72.Height = lblField01.Height
        cboField73.Font = lblField01.Font
        cboField73.Width = lblField01.Width + shoSpace
        cboField73.Height = lblField01.Height
        cboField74.Font = lblField01.Font
        cboField74.Width = lblField01.Width + shoSpace
        cboField74.Height = lblField01.Height
        cboField75.Font = lblField01.Font
        cboField75.Width = lblField01.Width + shoSpace
        cboField75.Height = lblField01.Height
        cboField76.Font = lblField01.Font
        cboField76.Width = lblField01.Width + shoSpace
        cboField76.Height = lblField01.Height
        cboField77.Font = lblField01.Font
        cboField77.Width = lblField01.Width + shoSpace
        cboField77.Height = lblField01.Height
        cboField78.Font = lblField01.Font
        cboField78.Width = lblField01.Width + shoSpace
        cboField78.Height = lblField01.Height
        cboField79.Font = lblField01.Font
        cboField79.Width = lblField01.Width + shoSpace
        cboField79.Height = lblField01.Height
        cboField80.Font = lblField01.Font
        cboField80.Width = lblField01.Width + shoSpace
        cboField80.Height = lblField01.Height
        cboField81.Font = lblField01.Font
        cboField81.Width = lblField01.Width + shoSpace
        cboField81.Height = lblField01.Height
        ' Numbers 82 to 90 have no combo here; 91 directly follows 81, matching the handler list
        ' of FieldCombos_SelectedIndexChanged.
        cboField91.Font = lblField01.Font
        cboField91.Width = lblField01.Width + shoSpace
        cboField91.Height = lblField01.Height

    End Sub

    ''' <summary>
    ''' Both creditor lists supply text ending in '#' plus an ID. Each loop pass drops everything up
    ''' to and including the first '#', until none is left, so the ID is whatever follows the last
    ''' '#'.
    ''' </summary>
    Private Sub Creditor1Combos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInActiveCreditor.SelectedIndexChanged, cboActiveCreditor.SelectedIndexChanged
        Dim strA As String
        strA = sender.Text
        'Only takes the last "#" and below that in case the creditor has a "#" in it's name.
        Do
            ' Example: 'Smith #2 Co # 4471' (18 chars, first '#' at 7) keeps the right 11 chars,
            ' '2 Co # 4471'. The next pass finds '#' at 6 and keeps 5, ' 4471'. An empty text
            ' gives Right("", 0), so the loop ends at once.
            strA = Microsoft.VisualBasic.Right(strA, Len(strA) - InStr(strA, "#"))
        Loop Until InStr(strA, "#") = 0
        If sender.text > "" Then
            ' Name length is the full length minus the ID part minus one for the '#'. In the
            ' example, 18 − 5 − 1 = 12 characters, 'Smith #2 Co ', which Trim turns into 'Smith #2
            ' Co'.
            lblCreditorName.Text = Trim(Strings.Left(sender.Text, Len(sender.text) - Len(strA) - 1))
        Else
            ' An empty selection leaves both labels blank, so the creditor test falls back to
            ' field 9 or the address fields.
            lblCreditorName.Text = ""
        End If
        ' Trim removes the space that usually follows the '#', so ' 4471' is stored as '4471'.
        lblCreditorIDNumber.Text = Trim(strA)

        ' Because lblCreditorName is now set, this call also blanks the mapped creditor fields 9
        ' through 17.
        Call CheckRequiredInfo()
    End Sub

    Private Sub ChkAccountNumber_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAccountNumber.CheckedChanged
        Call CheckRequiredInfo()
    End Sub

    ''' <summary>
    ''' Handles the three type radios and the three sub-status combos. It reads only current Checked
    ''' states, so when it runs once for each control that changed, the last run still ends in the
    ''' same layout. Collections enables the account-number box and the collection-type picker and
    ''' blanks costs; the other two types do the reverse.
    ''' </summary>
    Private Sub AccountType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSolicitations.CheckedChanged, rdoJudgments.CheckedChanged, rdoCollections.CheckedChanged, cboSubStatusC.SelectedIndexChanged, cboSubStatusJ.SelectedIndexChanged, cboSubStatusS.SelectedIndexChanged
        If rdoCollections.Checked = True Then
            chkAccountNumber.Enabled = True
            lblAccountType.Text = "Account Type: Collections"
            txtCostsPerC1.Enabled = False
            ' Clearing the text raises txtCostsPerC1.TextChanged, which reruns CheckRequiredInfo
            ' before this handler's own call at the end.
            txtCostsPerC1.Text = ""
            cboCollectionType.Enabled = True
        Else
            ' Unticking first matters. Otherwise the account test would keep passing through a
            ' checkbox the user can no longer reach. Unticking also raises its CheckedChanged
            ' handler, which reruns the check.
            chkAccountNumber.Checked = False
            chkAccountNumber.Enabled = False
            txtCostsPerC1.Enabled = True
            cboCollectionType.Enabled = False
            ' Clearing the label means that switching back to Collections requires a collection
            ' type to be picked again before the account section passes.
            lblCollectionType.Text = ""
        End If

        If rdoJudgments.Checked = True Then
            lblAccountType.Text = "Account Type: Judgments"
        End If

        If rdoSolicitations.Checked = True Then
            lblAccountType.Text = "Account Type: Solicitations"
        End If

        ' At most one sub-status combo ends up visible, the one matching the checked radio. If no
        ' radio is checked, the existing visibility is left untouched.
        If rdoJudgments.Checked = True Then
            cboSubStatusS.Visible = False
            cboSubStatusC.Visible = False
            cboSubStatusJ.Visible = True
        End If

        If rdoCollections.Checked = True Then
            cboSubStatusS.Visible = False
            cboSubStatusJ.Visible = False
            cboSubStatusC.Visible = True
        End If

        If rdoSolicitations.Checked = True Then
            cboSubStatusC.Visible = False
            cboSubStatusJ.Visible = False
            cboSubStatusS.Visible = True
        End If

        Call CheckRequiredInfo()
    End Sub

    Private Sub CmdDoImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDoImport.Click
        ' Both buttons are turned off before ImportRecords runs, so they cannot be clicked to
        ' start another import while this handler is still executing. A later CheckRequiredInfo
        ' call turns cmdDoImport back on if all sections pass.
        cmdDoImport.Enabled = False
        cmdStart.Enabled = False
        Call ImportRecords()
    End Sub

    Private Sub CboWhoAssigned_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboWhoAssigned.SelectedIndexChanged
        ' CheckRequiredInfo tests the label, not the combo, for the account section, so the
        ' trimmed text is copied before rechecking.
        lblWhoAssigned.Text = Trim(cboWhoAssigned.Text)
        Call CheckRequiredInfo()
    End Sub

    ''' <summary>
    ''' Maps a spreadsheet column to a DraraFen field. The combo's number is its slot in
    ''' m_strFieldName and names its label (cboField07 sets m_strFieldName(7) and lblField07); the
    ''' blank entry clears the mapping.
    ''' </summary>
    Private Sub FieldCombos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cboField01.SelectedIndexChanged, cboField02.SelectedIndexChanged, cboField03.SelectedIndexChanged, cboField04.SelectedIndexChanged, cboField05.SelectedIndexChanged, cboField06.SelectedIndexChanged, _
        cboField07.SelectedIndexChanged, cboField08.SelectedIndexChanged, cboField09.SelectedIndexChanged, cboField10.SelectedIndexChanged, cboField11.SelectedIndexChanged, cboField12.SelectedIndexChanged, _
        cboField13.SelectedIndexChanged, cboField14.SelectedIndexChanged, cboField15.SelectedIndexChanged, cboField16.SelectedIndexChanged, cboField17.SelectedIndexChanged, cboField18.SelectedIndexChanged, _
        cboField19.SelectedIndexChanged, cboField20.SelectedIndexChanged, cboField21.SelectedIndexChanged, cboField22.SelectedIndexChanged, cboField23.SelectedIndexChanged, cboField24.SelectedIndexChanged, _
        cboField25.SelectedIndexChanged, cboField26.SelectedIndexChanged, cboField27.SelectedIndexChanged, cboField28.SelectedIndexChanged, cboField29.SelectedIndexChanged, cboField30.SelectedIndexChanged, _
        cboField31.SelectedIndexChanged, cboField32.SelectedIndexChanged, cboField33.SelectedIndexChanged, cboField34.SelectedIndexChanged, cboField35.SelectedIndexChanged, cboField36.SelectedIndexChanged, _
        cboField37.SelectedIndexChanged, cboField38.SelectedIndexChanged, cboField39.SelectedIndexChanged, cboField40.SelectedIndexChanged, cboField41.SelectedIndexChanged, cboField42.SelectedIndexChanged, _
        cboField43.SelectedIndexChanged, cboField44.SelectedIndexChanged, cboField45.SelectedIndexChanged, cboField46.SelectedIndexChanged, cboField47.SelectedIndexChanged, cboField48.SelectedIndexChanged, _
        cboField49.SelectedIndexChanged, cboField50.SelectedIndexChanged, cboField51.SelectedIndexChanged, cboField52.SelectedIndexChanged, cboField53.SelectedIndexChanged, cboField54.SelectedIndexChanged, _
        cboField55.SelectedIndexChanged, cboField56.SelectedIndexChanged, cboField57.SelectedIndexChanged, cboField58.SelectedIndexChanged, cboField59.SelectedIndexChanged, cboField60.SelectedIndexChanged, _
        cboField61.SelectedIndexChanged, cboField62.SelectedIndexChanged, cboField63.SelectedIndexChanged, cboField64.SelectedIndexChanged, cboField65.SelectedIndexChanged, cboField66.SelectedIndexChanged, _
        cboField67.SelectedIndexChanged, cboField68.SelectedIndexChanged, cboField69.SelectedIndexChanged, cboField70.SelectedIndexChanged, cboField71.SelectedIndexChanged, cboField72.SelectedIndexChanged, _
        cboField73.SelectedIndexChanged, cboField74.SelectedIndexChanged, cboField75.SelectedIndexChanged, cboField76.SelectedIndexChanged, cboField77.SelectedIndexChanged, cboField78.SelectedIndexChanged, _
        cboField79.SelectedIndexChanged, cboField80.SelectedIndexChanged, cboField81.SelectedIndexChanged, cboField91.SelectedIndexChanged
        ' Relies on each handled combo's name ending in exactly two digits. CShort turns the
        ' suffix into the array index, for example '91' into 91, so m_strFieldName must reach at
        ' least index 91.
        Dim strNumber As String = Strings.Right(sender.Name, 2)
        m_strFieldName(CShort(strNumber)) = sender.Text
        ' Controls.Find with True also searches nested containers, so the label is found inside
        ' panels too; the first match is the one updated.
        Me.Controls.Find("lblField" & strNumber, True)(0).Text = sender.Text
        Call CheckRequiredInfo()
    End Sub

    ''' <summary>
    ''' Each tick of chkCompound and each keystroke in these five text boxes reruns the full check,
    ''' keeping the Done boxes and the import button current while the user types.
    ''' </summary>
    Private Sub ChkCompound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCompound.CheckedChanged, txtSOL.TextChanged, txtSettlement.TextChanged, txtPrincipalPerC1.TextChanged, txtOJCFeesPerC1.TextChanged, txtCostsPerC1.TextChanged
        Call CheckRequiredInfo()
    End Sub

    ''' <summary>
    ''' Runs the statement already placed in m_strSQL through m_commandW and stores
    ''' ExecuteNonQuery's affected-row count in m_lngReturn. Callers must set m_strSQL first,
    ''' because the same command object is reused with only its text replaced.
    ''' </summary>
    Private Sub WriteDataW()
        ' Only a Closed or Broken state triggers GetConnectionW; a connection in any other state
        ' is used as it is.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_commandW.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery
        Catch ex As Exception
            ' When p_shoCloseOut is 1, the first failure ends the call quietly, with no retry and
            ' no message, and m_lngReturn keeps whatever value it held before.
            If p_shoCloseOut = 1 Then Exit Sub
            ' Thread.Sleep takes milliseconds, so each pause is twice p_shoTimer. With p_shoTimer
            ' at 500, the call waits 1,000 ms before the second attempt and again before the
            ' third.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery
            Catch ex55 As Exception
                ' p_shoCloseOut is not checked again here, so a second failure always leads to a
                ' third attempt after the same pause and reconnect test.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery
                Catch ex88 As Exception
                    ' After the third failed attempt, a critical message box shows the error
                    ' number, message, stack trace, source and the SQL text. The sub then returns
                    ' without rethrowing, and m_lngReturn is left unchanged.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex88.Message & "    " & ex88.StackTrace & "    " & ex88.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try
    End Sub

End Class
