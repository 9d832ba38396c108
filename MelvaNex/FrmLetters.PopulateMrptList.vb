' Fills the lstMrpt list box with a fixed catalogue of report choices. PopulateMrptList clears the
' list, then adds one string per loop pass, so the list always ends with exactly 137 items in the
' order of the Select Case branches. A selectable entry joins a display label and an absolute .rpt
' path with 100 spaces and a "#". The other entries are blank spacer rows or bare group headings
' that have no path. The method reads no files or settings, so every call rebuilds the same list
' from scratch instead of appending to it.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The list is built from hard-coded data only, so the result is the same on every call. The
    ''' label and the path of each entry are the only link between what the user sees and which
    ''' report file it names, so change them together when editing an entry.
    ''' </summary>
    Private Sub PopulateMrptList()
        ' The loop counter also selects the branch. An item's position in the list is x - 1
        ' because list indexes start at zero; for example x = 13, the first agreement, lands at
        ' index 12.
        Dim x As Long
        ' This is declared outside the loop and never reset on each pass, so every branch must
        ' assign it. A pass with no matching Case would add the previous pass's string again as a
        ' duplicate.
        Dim mlsValue As String = ""

        ' Clearing first makes the method repeatable. Without it, a second call would leave 274
        ' items, which is the whole catalogue twice.
        lstMrpt.Items.Clear()
        ' The upper bound must equal the highest Case. Raising it to 138 without adding a branch
        ' adds a second copy of entry 137, and lowering it to 136 drops the last Maryland entry.
        ' Inserting a Case in the middle means renumbering every later Case and raising this
        ' bound.
        For x = 1 To 137
            ' Each numbered branch produces exactly one list item. Every value from 1 to 137 has
            ' its own Case, so no Case Else is needed.
            Select Case x
                Case 1
                    ' Entry format is the label, then Space(100) for 100 spaces, then "#", then
                    ' the report path. Here the label is 28 characters, the spaces fill positions
                    ' 29 to 128, "#" sits at 129, and the path starts at 130. No label or path in
                    ' this method contains "#", so in every entry the first "#" marks where the
                    ' path begins, and the text before it, trimmed, is the label.
                    mlsValue = "Debtor Profile - Collections" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptDebtorProfileC1.rpt"
                Case 2
                    ' The Judgments variant differs from the Collections one only by a J instead
                    ' of a C before the digit in the file name.
                    mlsValue = "Debtor Profile - Judgments" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptDebtorProfileJ1.rpt"
                Case 3
                    ' An empty string is added as a blank spacer row between groups. Unlike a
                    ' selectable entry, it holds no "#" and no path.
                    mlsValue = ""

                Case 4
                    ' For debtor status, Style 1 uses the plain file and Custom Header uses the
                    ' file with an H before the digit. Both end in 1.
                    mlsValue = "Debtor Status (Receipt) - Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptDebtorStatus1.rpt"
                Case 5
                    mlsValue = "Debtor Status (Receipt) - Custom Header; Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptDebtorStatusH1.rpt"
                Case 6
                    mlsValue = ""

                Case 7
                    ' Each payroll deduction style is paired with its custom-header variant, and
                    ' the style number becomes the file's final digit. For example, Style 2 gives
                    ' MrptPayrollDeduction2 and MrptPayrollDeductionH2.
                    mlsValue = "Voluntary Payroll Deductions - Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptPayrollDeduction1.rpt"
                Case 8
                    mlsValue = "Voluntary Payroll Deductions - Custom Header; Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptPayrollDeductionH1.rpt"
                Case 9
                    mlsValue = "Voluntary Payroll Deductions - Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptPayrollDeduction2.rpt"
                Case 10
                    mlsValue = "Voluntary Payroll Deductions - Custom Header; Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptPayrollDeductionH2.rpt"
                Case 11
                    mlsValue = ""

                Case 12
                    ' A heading row is a plain label with no spacing, "#" or path, and it opens
                    ' the agreement group. Lacking the "#" separator is the only thing that tells
                    ' a heading apart from a report entry.
                    mlsValue = "Judgment Agreements"

                Case 13
                    ' Agreement file names encode the OJC count and then the style as
                    ' MrptAgreement{count}JC{style}. So "Three OJCs Style 2" maps to
                    ' MrptAgreement3JC2.rpt. Each style block lists one, two and three OJCs,
                    ' followed by a blank row.
                    mlsValue = "Agreement - One OJC Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement1JC1.rpt"
                Case 14
                    mlsValue = "Agreement - Two OJCs Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement2JC1.rpt"
                Case 15
                    mlsValue = "Agreement - Three OJCs Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement3JC1.rpt"
                Case 16
                    mlsValue = ""

                Case 17
                    ' Style 2 agreements follow the same order as Style 1: one, two, then three
                    ' OJCs.
                    mlsValue = "Agreement - One OJC Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement1JC2.rpt"
                Case 18
                    mlsValue = "Agreement - Two OJCs Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement2JC2.rpt"
                Case 19
                    mlsValue = "Agreement - Three OJCs Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement3JC2.rpt"
                Case 20
                    mlsValue = ""

                Case 21
                    mlsValue = "Agreement - One OJC Style 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement1JC3.rpt"
                Case 22
                    mlsValue = "Agreement - Two OJCs Style 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement2JC3.rpt"
                Case 23
                    mlsValue = "Agreement - Three OJCs Style 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement3JC3.rpt"
                Case 24
                    mlsValue = ""

                Case 25
                    ' The Style 4 block closes the agreements, and case 28 adds the blank row
                    ' before the assignment heading.
                    mlsValue = "Agreement - One OJC Style 4" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement1JC4.rpt"
                Case 26
                    mlsValue = "Agreement - Two OJCs Style 4" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement2JC4.rpt"
                Case 27
                    mlsValue = "Agreement - Three OJCs Style 4" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAgreement3JC4.rpt"
                Case 28
                    mlsValue = ""

                Case 29
                    mlsValue = "Judgment Assignments"

                Case 30
                    ' Assignments come in blocks of four per OJC count: plain, No Notary,
                    ' w/Notice, and No Notary with w/Notice. Style s with a notary uses JC{s},
                    ' without one it uses JC{s+4}, and w/Notice appends "-1". So "Two OJCs Style
                    ' 3; No Notary; w/Notice" is MrptAssignment2JC7-1.rpt, since 3 + 4 = 7. Each
                    ' style block holds 3 counts × 4 variants, which is 12 entries, followed by a
                    ' blank row.
                    mlsValue = "Assignment - One OJC Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC1.rpt"
                Case 31
                    ' Style 1 without a notary becomes JC5, which is 1 + 4.
                    mlsValue = "Assignment - One OJC Style 1; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC5.rpt"
                Case 32
                    mlsValue = "Assignment - One OJC Style 1; w/Notice" & Space(100) & "#"
                    ' The "-1" suffix is the only difference between a w/Notice report file and
                    ' its plain counterpart.
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC1-1.rpt"
                Case 33
                    mlsValue = "Assignment - One OJC Style 1; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC5-1.rpt"
                Case 34
                    mlsValue = "Assignment - Two OJCs Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC1.rpt"
                Case 35
                    mlsValue = "Assignment - Two OJCs Style 1; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC5.rpt"
                Case 36
                    mlsValue = "Assignment - Two OJCs Style 1; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC1-1.rpt"
                Case 37
                    mlsValue = "Assignment - Two OJCs Style 1; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC5-1.rpt"
                Case 38
                    mlsValue = "Assignment - Three OJCs Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC1.rpt"
                Case 39
                    mlsValue = "Assignment - Three OJCs Style 1; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC5.rpt"
                Case 40
                    mlsValue = "Assignment - Three OJCs Style 1; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC1-1.rpt"
                Case 41
                    mlsValue = "Assignment - Three OJCs Style 1; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC5-1.rpt"
                Case 42
                    mlsValue = ""

                Case 43
                    ' The Style 2 block runs from case 43 to case 54; notary files use JC2 and
                    ' no-notary files use JC6.
                    mlsValue = "Assignment - One OJC Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC2.rpt"
                Case 44
                    mlsValue = "Assignment - One OJC Style 2; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC6.rpt"
                Case 45
                    mlsValue = "Assignment - One OJC Style 2; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC2-1.rpt"
                Case 46
                    mlsValue = "Assignment - One OJC Style 2; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC6-1.rpt"
                Case 47
                    mlsValue = "Assignment - Two OJCs Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC2.rpt"
                Case 48
                    mlsValue = "Assignment - Two OJCs Style 2; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC6.rpt"
                Case 49
                    mlsValue = "Assignment - Two OJCs Style 2; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC2-1.rpt"
                Case 50
                    mlsValue = "Assignment - Two OJCs Style 2; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC6-1.rpt"
                Case 51
                    mlsValue = "Assignment - Three OJCs Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC2.rpt"
                Case 52
                    mlsValue = "Assignment - Three OJCs Style 2; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC6.rpt"
                Case 53
                    mlsValue = "Assignment - Three OJCs Style 2; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC2-1.rpt"
                Case 54
                    mlsValue = "Assignment - Three OJCs Style 2; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC6-1.rpt"
                Case 55
                    mlsValue = ""

                Case 56
                    ' The Style 3 block runs from case 56 to case 67 and uses JC3 and JC7.
                    mlsValue = "Assignment - One OJC Style 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC3.rpt"
                Case 57
                    mlsValue = "Assignment - One OJC Style 3; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC7.rpt"
                Case 58
                    mlsValue = "Assignment - One OJC Style 3; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC3-1.rpt"
                Case 59
                    mlsValue = "Assignment - One OJC Style 3; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC7-1.rpt"
                Case 60
                    mlsValue = "Assignment - Two OJCs Style 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC3.rpt"
                Case 61
                    mlsValue = "Assignment - Two OJCs Style 3; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC7.rpt"
                Case 62
                    mlsValue = "Assignment - Two OJCs Style 3; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC3-1.rpt"
                Case 63
                    mlsValue = "Assignment - Two OJCs Style 3; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC7-1.rpt"
                Case 64
                    mlsValue = "Assignment - Three OJCs Style 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC3.rpt"
                Case 65
                    mlsValue = "Assignment - Three OJCs Style 3; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC7.rpt"
                Case 66
                    mlsValue = "Assignment - Three OJCs Style 3; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC3-1.rpt"
                Case 67
                    mlsValue = "Assignment - Three OJCs Style 3; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC7-1.rpt"
                Case 68
                    mlsValue = ""

                Case 69
                    ' The Style 4 block, cases 69 to 80, is the last assignment style and uses JC4
                    ' and JC8. Case 81 closes it with a blank row.
                    mlsValue = "Assignment - One OJC Style 4" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC4.rpt"
                Case 70
                    mlsValue = "Assignment - One OJC Style 4; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC8.rpt"
                Case 71
                    mlsValue = "Assignment - One OJC Style 4; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC4-1.rpt"
                Case 72
                    mlsValue = "Assignment - One OJC Style 4; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment1JC8-1.rpt"
                Case 73
                    mlsValue = "Assignment - Two OJCs Style 4" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC4.rpt"
                Case 74
                    mlsValue = "Assignment - Two OJCs Style 4; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC8.rpt"
                Case 75
                    mlsValue = "Assignment - Two OJCs Style 4; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC4-1.rpt"
                Case 76
                    mlsValue = "Assignment - Two OJCs Style 4; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment2JC8-1.rpt"
                Case 77
                    mlsValue = "Assignment - Three OJCs Style 4" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC4.rpt"
                Case 78
                    mlsValue = "Assignment - Three OJCs Style 4; No Notary" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC8.rpt"
                Case 79
                    mlsValue = "Assignment - Three OJCs Style 4; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC4-1.rpt"
                Case 80
                    mlsValue = "Assignment - Three OJCs Style 4; No Notary; w/Notice" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptAssignment3JC8-1.rpt"
                Case 81
                    mlsValue = ""

                Case 82
                    ' This heading opens the cover letter group, which holds two style blocks of
                    ' eight entries each.
                    mlsValue = "Judgment Cover Letters"

                Case 83
                    ' Cover letters are numbered differently from assignments: within a style, No
                    ' Notary adds 2 rather than 4, so Style 1 uses J1 and J3 and Style 2 uses J2
                    ' and J4. NoSub or WithSub picks the file stem, and an H before the digit
                    ' marks the custom header. For example, "With Sub; Custom Header; No Notary;
                    ' Style 2" is MrptCoverWithSubJH4.rpt.
                    mlsValue = "Cover Letter - No Sub of Attorney; Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverNoSubJ1.rpt"
                Case 84
                    mlsValue = "Cover Letter - No Sub of Attorney; No Notary; Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverNoSubJ3.rpt"
                Case 85
                    ' Custom-header labels shorten "Sub of Attorney" to "Sub", but the file stem
                    ' still tells NoSub from WithSub.
                    mlsValue = "Cover Letter - No Sub; Custom Header; Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverNoSubJH1.rpt"
                Case 86
                    mlsValue = "Cover Letter - No Sub; Custom Header; No Notary; Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverNoSubJH3.rpt"
                Case 87
                    mlsValue = "Cover Letter - With Sub of Attorney; Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverWithSubJ1.rpt"
                Case 88
                    mlsValue = "Cover Letter - With Sub of Attorney; No Notary; Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverWithSubJ3.rpt"
                Case 89
                    mlsValue = "Cover Letter - With Sub; Custom Header; Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverWithSubJH1.rpt"
                Case 90
                    mlsValue = "Cover Letter - With Sub; Custom Header; No Notary; Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverWithSubJH3.rpt"
                Case 91
                    mlsValue = ""

                Case 92
                    mlsValue = "Cover Letter - No Sub of Attorney; Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverNoSubJ2.rpt"
                Case 93
                    mlsValue = "Cover Letter - No Sub of Attorney; No Notary; Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverNoSubJ4.rpt"
                Case 94
                    mlsValue = "Cover Letter - No Sub; Custom Header; Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverNoSubJH2.rpt"
                Case 95
                    mlsValue = "Cover Letter - No Sub; Custom Header; No Notary; Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverNoSubJH4.rpt"
                Case 96
                    mlsValue = "Cover Letter - With Sub of Attorney; Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverWithSubJ2.rpt"
                Case 97
                    mlsValue = "Cover Letter - With Sub of Attorney; No Notary; Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverWithSubJ4.rpt"
                Case 98
                    mlsValue = "Cover Letter - With Sub; Custom Header; Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverWithSubJH2.rpt"
                Case 99
                    mlsValue = "Cover Letter - With Sub; Custom Header; No Notary; Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptCoverWithSubJH4.rpt"
                Case 100
                    mlsValue = ""

                Case 101
                    mlsValue = "Judgment Release And Satisfaction"

                Case 102
                    ' Release reports are numbered by style alone, 1 to 8, with no OJC count,
                    ' notary or header variant.
                    mlsValue = "Release Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptRelease1.rpt"
                Case 103
                    mlsValue = "Release Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptRelease2.rpt"
                Case 104
                    mlsValue = "Release Style 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptRelease3.rpt"
                Case 105
                    mlsValue = "Release Style 4" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptRelease4.rpt"
                Case 106
                    mlsValue = "Release Style 5" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptRelease5.rpt"
                Case 107
                    mlsValue = "Release Style 6" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptRelease6.rpt"
                Case 108
                    mlsValue = "Release Style 7" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptRelease7.rpt"
                Case 109
                    mlsValue = "Release Style 8" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptRelease8.rpt"
                Case 110
                    mlsValue = ""

                Case 111
                    mlsValue = "Judgment Substitution of Attorney"

                Case 112
                    ' Sub Of Attorney files follow MrptSubAttorney{count}JC{style}. This is the
                    ' only group that goes up to four OJCs, giving 4 styles × 4 counts, or 16
                    ' entries, and each style block ends with a blank row.
                    mlsValue = "Sub Of Attorney - One OJC Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney1JC1.rpt"
                Case 113
                    mlsValue = "Sub Of Attorney - Two OJCs Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney2JC1.rpt"
                Case 114
                    mlsValue = "Sub Of Attorney - Three OJCs Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney3JC1.rpt"
                Case 115
                    mlsValue = "Sub Of Attorney - Four OJCs Style 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney4JC1.rpt"
                Case 116
                    mlsValue = ""

                Case 117
                    mlsValue = "Sub Of Attorney - One OJC Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney1JC2.rpt"
                Case 118
                    mlsValue = "Sub Of Attorney - Two OJCs Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney2JC2.rpt"
                Case 119
                    mlsValue = "Sub Of Attorney - Three OJCs Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney3JC2.rpt"
                Case 120
                    mlsValue = "Sub Of Attorney - Four OJCs Style 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney4JC2.rpt"
                Case 121
                    mlsValue = ""

                Case 122
                    mlsValue = "Sub Of Attorney - One OJC Style 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney1JC3.rpt"
                Case 123
                    mlsValue = "Sub Of Attorney - Two OJCs Style 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney2JC3.rpt"
                Case 124
                    mlsValue = "Sub Of Attorney - Three OJCs Style 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney3JC3.rpt"
                Case 125
                    mlsValue = "Sub Of Attorney - Four OJCs Style 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney4JC3.rpt"
                Case 126
                    mlsValue = ""

                Case 127
                    mlsValue = "Sub Of Attorney - One OJC Style 4" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney1JC4.rpt"
                Case 128
                    mlsValue = "Sub Of Attorney - Two OJCs Style 4" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney2JC4.rpt"
                Case 129
                    mlsValue = "Sub Of Attorney - Three OJCs Style 4" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney3JC4.rpt"
                Case 130
                    mlsValue = "Sub Of Attorney - Four OJCs Style 4" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Manual Letters\MrptSubAttorney4JC4.rpt"
                Case 131
                    mlsValue = ""

                Case 132
                    ' The Maryland heading opens the last group. Its reports sit in the
                    ' Letters\Maryland folder rather than Letters\Manual Letters, and no blank row
                    ' follows because nothing comes after it.
                    mlsValue = "Maryland"

                Case 133
                    mlsValue = "Release of Wages" & Space(100) & "#"
                    ' These file names carry MD after Mrpt. The last three entries differ only by
                    ' the trailing JD number in both the label and the file name.
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Maryland\MrptMDReleaseOfWages.rpt"
                Case 134
                    mlsValue = "Renewal of Judgment" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Maryland\MrptMDRenewJudgment.rpt"
                Case 135
                    mlsValue = "Request of Summons JD 1" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Maryland\MrptMDRequestSummonsJD1.rpt"
                Case 136
                    mlsValue = "Request of Summons JD 2" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Maryland\MrptMDRequestSummonsJD2.rpt"
                Case 137
                    mlsValue = "Request of Summons JD 3" & Space(100) & "#"
                    mlsValue = mlsValue & "C:\DraraFen\Letters\Maryland\MrptMDRequestSummonsJD3.rpt"
            End Select
            ' This runs once per pass, after the Select, so every pass adds exactly one item,
            ' including blanks and headings. Items are plain strings, so the path travels inside
            ' the item text itself rather than in a separate value.
            lstMrpt.Items.Add(mlsValue)
        Next
    End Sub

End Class
