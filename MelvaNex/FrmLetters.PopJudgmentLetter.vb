' Fills ten judgment letter combo boxes, cboJ2 through cboJ11, from one shared list, and handles a
' change of selection in cboJ11. PopJudgmentLetter_2_11 builds a 1-based list of display names
' and, at the same indexes, the form-level table m_strJudgmentPath of report file paths. Every
' combo gets the same items in the same order, so combo index i always maps to table entry i + 1.
' The handler uses that mapping to show the chosen report path in txtPathJ11. For the first entry
' it instead lets the user pick a mail merge document, opens it, records its name and calls
' NeedEnvelope1J; SetToolTip runs after each handled change, so the table must be filled before a
' selection can resolve.
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads Text and SelectedIndex late-bound from sender, so this only compiles with Option
    ''' Strict Off, and it works only while sender is the combo box.
    ''' </summary>
    Private Sub cboJ11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJ11.SelectedIndexChanged
        ' While m_shoFirstThrough is zero the handler does nothing at all: it clears no path,
        ' changes no option and leaves the tooltip alone.
        If m_shoFirstThrough = 0 Then Exit Sub
        ' The blank separator rows in the list have empty text, so picking one, or clearing the
        ' text, lands here. The path box is emptied, but the option check boxes keep whatever
        ' state they had.
        If sender.Text = "" Then
            txtPathJ11.Text = ""
            SetToolTip()
            Exit Sub
        End If
        Dim xtemp As String = ""

        ' Re-enables the three options that an earlier mail merge pick may have locked, and
        ' unchecks Scheduled so that only a completed mail merge pick sets it again.
        chkOtherJ11.Enabled = True
        chkPerfJ11.Enabled = True
        rdoRegJ11.Enabled = True
        chkScheduledJ11.Checked = False

        ' Combo indexes start at 0 but the table starts at 1. For example, index 2 ("Demand 2 -
        ' Style 1") reads m_strJudgmentPath(3), the SrptDemandJ2.rpt path.
        txtPathJ11.Text = m_strJudgmentPath(sender.SelectedIndex + 1)


        ' Index 0 is "Mail Merge Document", whose table path is empty, so the real path must come
        ' from the file dialog below.
        If sender.selectedindex = 0 Then

            ' The dialog opens in the folder of the last document picked, because that folder is
            ' stored back into p_strInitialDirectoryLetters further down.
            OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
            OpenFileDialog1.Title = "Select a File"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
            OpenFileDialog1.FilterIndex = 1
            ' A cancelled dialog leaves xtemp as "", which sends control to the Else branch.
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then xtemp = OpenFileDialog1.FileName
            ' A string comparison against "", so it is true for any non-empty file name.
            If xtemp > "" Then
                ' A picked document forces the Other option on and locks Other, Perforated and
                ' Regular, so the user cannot switch to a report style while a mail merge file is
                ' chosen.
                chkOtherJ11.Checked = True
                chkOtherJ11.Enabled = False
                chkPerfJ11.Enabled = False
                rdoRegJ11.Enabled = False
                Dim xstr As String
                xstr = xtemp
                ' Strips everything up to and including the first backslash on each pass until
                ' none is left. For example, "C:\A\B\x.doc" becomes "A\B\x.doc", then "B\x.doc",
                ' then "x.doc". A name with no backslash passes through unchanged after one pass.
                Do
                    xstr = Trim(VB.Right(xstr, Len(xstr) - InStr(xstr, "\")))
                Loop Until InStr(xstr, "\") = 0
                ' Takes the full path minus the file name's length, keeping the trailing
                ' backslash. "C:\A\B\x.doc" less "x.doc" gives "C:\A\B\", which the next dialog
                ' uses as its starting folder.
                p_strInitialDirectoryLetters = VB.Left(xtemp, Len(xtemp) - Len(xstr))
                chkScheduledJ11.Checked = True
                txtPathJ11.Text = xtemp
                ' The user must link the document to the named query themselves; the program only
                ' opens the file below.
                MsgBox("Make sure to mail merge your word document to the 'Get Judgment Letter 11' query in the QueryDB.mdb database located at: C:\DraraFen\", MsgBoxStyle.Information)
                Try
                    ' Process.Start opens the file with the program the system associates with it.
                    ' If it throws, the catch only shows a message, and the three steps after it
                    ' never run.
                    System.Diagnostics.Process.Start(xtemp)
                    ' Stores the combo's name and the bare file name (xstr from the loop above)
                    ' before NeedEnvelope1J is called.
                    m_strObjectName = sender.name
                    m_strLetterName = xstr
                    NeedEnvelope1J()
                Catch ex As System.Exception
                    MsgBox("Unable to open mail merge document located at: " & xtemp, MsgBoxStyle.Critical)
                End Try
            Else
                ' On cancel, both the combo text and the path are cleared. The options enabled
                ' earlier in this handler stay enabled, and Scheduled stays unchecked.
                sender.Text = ""
                txtPathJ11.Text = ""
            End If
        End If
        ' Refreshes the tooltip after every path through the handler that did not exit early.
        SetToolTip()
    End Sub

    ''' <summary>
    ''' Rebuilds the item list of all ten judgment combo boxes and refills m_strJudgmentPath so each
    ''' index holds the report file for the item at the same position. Report items keep their table
    ''' order, and blank entries serve as separators with empty paths.
    ''' </summary>
    Private Sub PopJudgmentLetter_2_11()
        ' Clearing first means a repeat call replaces the items instead of adding a second copy.
        cboJ2.Items.Clear()
        cboJ3.Items.Clear()
        cboJ4.Items.Clear()
        cboJ5.Items.Clear()
        cboJ6.Items.Clear()
        cboJ7.Items.Clear()
        cboJ8.Items.Clear()
        cboJ9.Items.Clear()
        cboJ10.Items.Clear()
        cboJ11.Items.Clear()

        ' The array holds slots 0 to 100, and slot 0 is never used, so the list can hold at most
        ' 100 entries before an assignment overflows. m_strJudgmentPath must also be sized to
        ' reach the final xcount.
        Dim xtemp(100) As String
        Dim xcount, loopvar As Long
        xcount = 0

        ' This entry must stay first. The cboJ11 handler treats combo index 0 as the mail merge
        ' choice and ignores its empty table path.
        xcount = xcount + 1
        xtemp(xcount) = "Mail Merge Document"
        m_strJudgmentPath(xcount) = ""
        xcount = xcount + 1
        ' Blank separator row. Its empty text is what the handler's empty-text branch catches, and
        ' its empty path keeps the table aligned with the list.
        xtemp(xcount) = ""
        m_strJudgmentPath(xcount) = ""

        ' Demand group: eight variants crossing style, custom header and perforated paper. Each
        ' display name sits at the same index as its .rpt path.
        xcount = xcount + 1
        xtemp(xcount) = "Demand 2 - Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJ2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Demand 2 - Style 2 - No Make Check Payable"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJ4.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Demand 2 - Custom Header; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJH2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Demand 2 - Custom Header; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJH4.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Demand 2 - Perforated Paper; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJP2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Demand 2 - Perforated Paper; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJP4.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Demand 2 - Custom Header; Perforated Paper; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJPH2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Demand 2 - Custom; Perforated; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandJPH4.rpt"
        xcount = xcount + 1
        xtemp(xcount) = ""
        m_strJudgmentPath(xcount) = ""

        ' Plain and perforated letter variants. Display order is not file-number order: "Style 1 -
        ' No Make Check Payable" maps to SrptLetterJ3 and "Style 2" maps to SrptLetterJ2.
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJ1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Style 1 - No Make Check Payable"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJ3.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Style 2"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJ2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Style 2 - No Make Check Payable"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJ4.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Perforated Paper; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJP1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Perforated Paper; Style 1 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJP3.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Perforated Paper; Style 2"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJP2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Perforated Paper; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJP4.rpt"
        xcount = xcount + 1
        xtemp(xcount) = ""
        m_strJudgmentPath(xcount) = ""
        ' Custom header letter variants, again with the J3/J2 file order swapped against the
        ' display order.
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Custom Header; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJH1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Custom Header; Style 1 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJH3.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Custom Header; Style 2"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJH2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Custom Header; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJH4.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Custom Header; Perforated Paper; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJPH1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Custom; Perforated; Style 1 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJPH3.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Custom Header; Perforated Paper; Style 2"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJPH2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Letter - Custom; Perforated; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptLetterJPH4.rpt"
        xcount = xcount + 1
        xtemp(xcount) = ""
        m_strJudgmentPath(xcount) = ""

        ' Payment offer group, split into two blocks of four by a separator. The perforated block
        ' follows the separator.
        xcount = xcount + 1
        xtemp(xcount) = "Payment Offer - Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferJ1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Payment Offer - Style 2 - No Make Check Payable"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferJ2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Payment Offer - Custom Header; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferJH1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Payment Offer - Custom Header; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferJH2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = ""
        m_strJudgmentPath(xcount) = ""

        xcount = xcount + 1
        xtemp(xcount) = "Payment Offer - Perforated Paper; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferJP1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Payment Offer - Perforated Paper; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferJP2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Payment Offer - Perforated Paper; Custom Header; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferJPH1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Payment Offer - Perforated Paper; Custom Header; Style 2"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPaymentOfferJPH2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = ""
        m_strJudgmentPath(xcount) = ""
        ' Payroll deduction variants. These file names carry no J in them, unlike the other
        ' groups.
        xcount = xcount + 1
        xtemp(xcount) = "Payroll Deduction - Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeduction1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Payroll Deduction - Custom Header; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeductionH1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Payroll Deduction - Style 2"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeduction2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Payroll Deduction - Custom Header; Style 2"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeductionH2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = ""
        m_strJudgmentPath(xcount) = ""

        ' Post garnishment demand variants: eight entries covering style, perforated paper and
        ' custom header.
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Demand - Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishDemandJ1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Demand - Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishDemandJ2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Demand - Perforated Paper; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishDemandJP1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Demand - Perf; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishDemandJP2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Demand - Custom Header; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishDemandJH1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Demand - Cust; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishDemandJH2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnish Demand - Custom Head; Perf Paper; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishDemandJPH1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnish Demand - Cust; Perf; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishDemandJPH2.rpt"

        xcount = xcount + 1
        xtemp(xcount) = ""
        m_strJudgmentPath(xcount) = ""

        ' Post garnishment letter variants, in the same order as the demand group above.
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Letter - Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishLetterJ1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Letter - Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishLetterJ2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Letter - Perforated Paper; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishLetterJP1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Letter - Perf Paper; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishLetterJP2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Letter - Custom Header; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishLetterJH1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Letter - Custom; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishLetterJH2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Letter - Custom Header; Perf Paper; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishLetterJPH1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Post Garnishment Letter - Custom; Perf; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptPostGarnishLetterJPH2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = ""
        m_strJudgmentPath(xcount) = ""
        ' Settlement offer group, laid out like the payment offer group: plain and custom header
        ' first, then perforated after a separator.
        xcount = xcount + 1
        xtemp(xcount) = "Settlement Offer - Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferJ1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Settlement Offer - Style 2 - No Make Check Payable"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferJ2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Settlement Offer - Custom Header; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferJH1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Settlement Offer - Custom Header; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferJH2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = ""
        m_strJudgmentPath(xcount) = ""

        xcount = xcount + 1
        xtemp(xcount) = "Settlement Offer - Perforated Paper; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferJP1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Settlement Offer - Perforated Paper; Style 2 - No Check"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferJP2.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Settlement Offer - Perforated Paper; Custom Header; Style 1"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferJPH1.rpt"
        xcount = xcount + 1
        xtemp(xcount) = "Settlement Offer - Perforated Paper; Custom Header; Style 2"
        m_strJudgmentPath(xcount) = "C:\DraraFen\Letters\Scheduled Letters\SrptSettlementOfferJPH2.rpt"

        ' By this point xcount is 71, so each combo receives 71 items at indexes 0 to 70. Adding
        ' the same sequence to all ten keeps index i + 1 in the table valid for every combo.
        For loopvar = 1 To xcount
            cboJ2.Items.Add(xtemp(loopvar))
            cboJ3.Items.Add(xtemp(loopvar))
            cboJ4.Items.Add(xtemp(loopvar))
            cboJ5.Items.Add(xtemp(loopvar))
            cboJ6.Items.Add(xtemp(loopvar))
            cboJ7.Items.Add(xtemp(loopvar))
            cboJ8.Items.Add(xtemp(loopvar))
            cboJ9.Items.Add(xtemp(loopvar))
            cboJ10.Items.Add(xtemp(loopvar))
            cboJ11.Items.Add(xtemp(loopvar))
        Next

    End Sub
End Class
