' Builds one shared list of collection letter choices for ten collection combo boxes and handles
' picks in two of them. PopCollectionLetter_2_11 fills the display list and m_strCollectionPath
' together, so a combo's SelectedIndex plus one finds the report path for the chosen item. When
' cboC10 or cboC11 changes, its handler copies that path into the matching text box. For the first
' item it instead asks the user for a Word document, opens it and remembers its directory for the
' next dialog. The handlers need the list filled first and m_shoFirstThrough set to nonzero, and
' every exit after that guard calls SetToolTip.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gate for both selection handlers: while it is zero they return at once, so any selection
    ''' change before other code sets it to nonzero does nothing.
    ''' </summary>
    Dim m_shoFirstThrough As Short
    ''' <summary>
    ''' Name of the combo box whose mail merge document was last opened; it is written only after
    ''' Process.Start succeeds, just before NeedEnvelope1C is called.
    ''' </summary>
    Dim m_strObjectName As String
    ''' <summary>
    ''' File name of that document without its directory, taken from the backslash-stripping loop in
    ''' the handler.
    ''' </summary>
    Dim m_strLetterName As String

#Region "Collection"
    ''' <summary>
    ''' Reacts to a new choice in cboC10 by showing the chosen report path in txtPathC10, or, for
    ''' the first list item, by running the mail merge document pick.
    ''' </summary>
    Private Sub CboC10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboC10.SelectedIndexChanged
        Dim strFileName As String = ""

        ' Any change made while the gate field is still zero is ignored, including changes that
        ' code makes to the box.
        If m_shoFirstThrough = 0 Then Exit Sub

        ' Blank separator rows have empty text, so choosing one only empties the path box and
        ' leaves the option controls as they were.
        If sender.Text = "" Then
            Me.txtPathC10.Text = ""
            SetToolTip()
            Exit Sub
        End If

        ' Re-enables the three options, because an earlier mail merge pick in this row locks them.
        ' The scheduled flag is cleared, and only a successful mail merge pick below sets it
        ' again.
        chkOtherC10.Enabled = True
        chkPerfC10.Enabled = True
        rdoRegC10.Enabled = True
        Me.chkScheduledC10.Checked = False
        ' The list is stored from index 1, so the combo index is shifted by one. For example,
        ' combo index 2 reads slot 3, the "Demand 2 - Style 1" report path, and index 1 reads slot
        ' 2, a blank separator.
        Me.txtPathC10.Text = m_strCollectionPath(sender.SelectedIndex + 1)

        ' Index 0 is the "Mail Merge Document" entry, whose stored path is empty, so the user must
        ' supply the file.
        If sender.selectedindex = 0 Then
            ' Starts the dialog in the directory saved by the last successful pick, which this
            ' handler and the cboC11 handler both update.
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            ' Any result other than Cancel counts as a pick. On Cancel strFileName stays empty and
            ' the Else branch below clears the choice.
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If

            ' A string compares greater than "" exactly when it is non-empty, so this tests that a
            ' file was chosen.
            If strFileName > "" Then
                ' A chosen document forces the Other option on and locks all three options, so the
                ' row can't be switched to a report style while a document is set.
                chkOtherC10.Checked = True
                chkOtherC10.Enabled = False
                chkPerfC10.Enabled = False
                rdoRegC10.Enabled = False

                Dim vTemp As String
                vTemp = strFileName

                ' Each pass drops everything up to and including the first backslash, until none
                ' is left. For example, "C:\Letters\Late.docx" becomes "Letters\Late.docx" and
                ' then "Late.docx".
                Do
                    vTemp = Trim(Microsoft.VisualBasic.Right(vTemp, Len(vTemp) - InStr(vTemp, "\")))
                Loop While InStr(vTemp, "\") <> 0

                ' Removing the bare file name from the end keeps the directory with its trailing
                ' backslash. In the example above that gives "C:\Letters\", which the next dialog
                ' opens in.
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(vTemp))

                ' These are set before the document is opened, so they stay set even if opening
                ' fails below. The full document path replaces the empty path written earlier.
                chkScheduledC10.Checked = True
                txtPathC10.Text = strFileName

                ' The reminder names this box's own letter number, so a copied handler must change
                ' the number in the text.
                MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 10' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)
                Try
                    ' Opens the document with the program the system associates with its
                    ' extension. If it throws, for example for a missing file, the error is
                    ' reported and the two fields and NeedEnvelope1C are skipped.
                    Process.Start(strFileName)
                    ' Records which box and which file started this mail merge just before
                    ' NeedEnvelope1C runs.
                    m_strObjectName = sender.name
                    m_strLetterName = vTemp
                    NeedEnvelope1C()
                Catch ex As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
                End Try
            Else
                ' No file was picked, so the box text and the path are both emptied rather than
                ' leaving "Mail Merge Document" shown with no document.
                sender.Text = ""
                Me.txtPathC10.Text = ""
            End If
        End If
        ' Refreshes tooltips after every outcome that gets past the empty-text check.
        SetToolTip()
    End Sub

    ''' <summary>
    ''' Same steps as the cboC10 handler, applied to the C11 controls, with letter 11 named in the
    ''' reminder; a change to one handler usually needs the same change in the other.
    ''' </summary>
    Private Sub CboC11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboC11.SelectedIndexChanged
        Dim strFileName As String = ""

        ' Selection changes are ignored until the gate field is nonzero.
        If m_shoFirstThrough = 0 Then Exit Sub

        If sender.Text = "" Then
            Me.txtPathC11.Text = ""
            SetToolTip()
            Exit Sub
        End If

        chkOtherC11.Enabled = True
        chkPerfC11.Enabled = True
        rdoRegC11.Enabled = True
        Me.chkScheduledC11.Checked = False
        ' Combo index plus one selects the matching slot in m_strCollectionPath, which starts at
        ' index 1.
        Me.txtPathC11.Text = m_strCollectionPath(sender.SelectedIndex + 1)

        If sender.selectedindex = 0 Then
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1

            ' Cancel leaves strFileName empty, which sends control to the clearing branch.
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                strFileName = OpenFileDialog1.FileName
            End If

            If strFileName > "" Then
                ' A picked document locks the row's options with Other checked.
                chkOtherC11.Checked = True
                chkOtherC11.Enabled = False
                chkPerfC11.Enabled = False
                rdoRegC11.Enabled = False

                Dim vTemp As String

                vTemp = strFileName

                ' Strips directories one backslash at a time until only the file name remains.
                Do
                    vTemp = Trim(Microsoft.VisualBasic.Right(vTemp, Len(vTemp) - InStr(vTemp, "\")))
                Loop While InStr(vTemp, "\") <> 0

                ' Saves the picked file's directory, trailing backslash included, as the shared
                ' starting directory for the next dialog.
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strFileName, Len(strFileName) - Len(vTemp))

                chkScheduledC11.Checked = True
                txtPathC11.Text = strFileName

                MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 11' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)
                Try
                    ' If opening fails, the path and scheduled flag set above remain, but the name
                    ' fields and NeedEnvelope1C are skipped.
                    Process.Start(strFileName)
                    m_strObjectName = sender.name
                    m_strLetterName = vTemp

                    NeedEnvelope1C()
                Catch ex As Exception
                    MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
                End Try
            Else
                sender.Text = ""
                Me.txtPathC11.Text = ""
            End If
        End If
        SetToolTip()
    End Sub

    ''' <summary>
    ''' Rebuilds the list shared by cboC2 through cboC11, together with m_strCollectionPath. Each
    ''' entry advances lngCounterFill and writes the same index in both arrays, so the display text
    ''' and the report path stay paired. Slot 0 is never written, which is why the handlers add one
    ''' to SelectedIndex.
    ''' </summary>
    Private Sub PopCollectionLetter_2_11()

        Dim lngCounter As Long
        ' Holds indices 0 to 100. The 61 entries below fill 1 through 61, so adding more than 39
        ' more entries would run past its end.
        Dim strCollection(100) As String
        ' Counts entries as they are written and ends as the number of items each combo box
        ' receives.
        Dim lngCounterFill As Long

        ' Every box is cleared first so that calling this again replaces the items instead of
        ' appending duplicates.
        cboC2.Items.Clear()
        cboC3.Items.Clear()
        cboC4.Items.Clear()
        cboC5.Items.Clear()
        cboC6.Items.Clear()
        cboC7.Items.Clear()
        cboC8.Items.Clear()
        cboC9.Items.Clear()
        cboC10.Items.Clear()
        cboC11.Items.Clear()

        '-----------------------------Collection
        lngCounterFill += 1
        ' Must remain the first entry, because both handlers treat combo index 0 as the mail merge
        ' choice and open a file dialog for it.
        strCollection(lngCounterFill) = "Mail Merge Document"
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        ' Blank rows act as separators between letter groups. Their empty text sends a handler to
        ' its branch that clears the path.
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Demand 2 - Style 1"
        ' Each report entry stores its display text and its report file path at the same index.
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandC2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Demand 2 - Style 2 - No Make Check Payable"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandC4.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Demand 2 - Style 3"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandC6.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Demand 2 - Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCH2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Demand 2 - Custom Header; Style 2 - No Check"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCH4.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Demand 2 - Custom Header; Style 3"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCH6.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Demand 2 - Perforated Paper; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCP2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Demand 2 - Perforated Paper; Style 2 - No Check"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCP4.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Demand 2 - Perforated Paper; Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCPH2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Demand 2 - Perforated Paper; Custom Header; Style 2"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCPH4.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Letter - Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterC1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Letter - Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterCH1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "NFS Demand - Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptNSFDemandC1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "NFS Demand - Style 2 - No Make Check Payable"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptNSFDemandC2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "NFS Demand - Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptNSFDemandCH1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "NFS Demand - Custom Header; Style 2 -No Check"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptNSFDemandCH2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Notice of Action - Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptNoticeOfActionC1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Notice of Action - Style 2 - No Make Check Payable"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptNoticeOfActionC2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Notice of Action - Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptNoticeOfActionCH1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Notice of Action - Custom Header; Style 2 - No Check"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptNoticeOfActionCH2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payment Offer - Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferC1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payment Offer - Style 2 - No Make Check Payable"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferC2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payment Offer - Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferCH1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payment Offer - Custom Header; Style 2 - No Check"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferCH2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payment Offer - Perforated Paper; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferCP1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payment Offer - Perforated Paper; Style 2 - No Check"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferCP2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payment Offer - Perforated Paper; Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferCPH1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payment Offer - Perforated Paper; Custom Header; Style 2"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferCPH2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payroll Deduction - Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeduction1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payroll Deduction - Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeductionH1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payroll Deduction - Style 2"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeduction2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Payroll Deduction - Custom Header; Style 2"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeductionH2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Right to Cure - Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptRightToCureC1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Right to Cure - Style 2 - No Make Check Payable"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptRightToCureC2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Right to Cure - Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptRightToCureCH1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Right to Cure - Custom Header; Style 2 - No Check"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptRightToCureCH2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Settlement Offer - Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferC1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Settlement Offer - Style 2 - No Make Check Payable"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferC2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Settlement Offer - Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferCH1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Settlement Offer - Custom Header; Style 2 - No Check"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferCH2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Settlement Offer - Perforated Paper; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferCP1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Settlement Offer - Perforated Paper; Style 2 - No Check"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferCP2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Settlement Offer - Perforated Paper; Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferCPH1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "Settlement Offer - Perforated Paper; Custom Header; Style 2"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferCPH2.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = ""
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        ' The "California" heading has text but no path. Selecting it passes the empty-text check,
        ' re-enables the options and sets an empty path, unlike a blank separator.
        strCollection(lngCounterFill) = "California"
        m_strCollectionPath(lngCounterFill) = ""
        lngCounterFill += 1
        strCollection(lngCounterFill) = "CA Demand - Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\California\SrptCADemandC1.rpt"
        lngCounterFill += 1
        strCollection(lngCounterFill) = "CA Demand - Custom Header; Style 1"
        m_strCollectionPath(lngCounterFill) = "C:\DraraFen\Letters\California\SrptCADemandCH1.rpt"

        ' Adds all 61 entries to each of the ten boxes in the same order, so a given index means
        ' the same letter and path in every box.
        For lngCounter = 1 To lngCounterFill
            cboC2.Items.Add(strCollection(lngCounter))
            cboC3.Items.Add(strCollection(lngCounter))
            cboC4.Items.Add(strCollection(lngCounter))
            cboC5.Items.Add(strCollection(lngCounter))
            cboC6.Items.Add(strCollection(lngCounter))
            cboC7.Items.Add(strCollection(lngCounter))
            cboC8.Items.Add(strCollection(lngCounter))
            cboC9.Items.Add(strCollection(lngCounter))
            cboC10.Items.Add(strCollection(lngCounter))
            cboC11.Items.Add(strCollection(lngCounter))
        Next
    End Sub

#End Region
End Class
