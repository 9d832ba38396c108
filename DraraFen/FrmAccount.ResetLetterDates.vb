' Recalculates the schedule of follow-up letter dates on the account form from a payment start
' date, a set of ticked letter checkboxes and a choice between day and monthly spacing, then
' writes the results back into text boxes. Three parallel routines do this for three groups of
' controls. The first handles ten letters and fills print dates only. The variants ending in 1 and
' 2 handle twelve letters each, fill both due dates and print dates, and shift each print date by
' the m_lngDaysPrior entry for that letter's position. In every routine the first ticked letter
' takes the start date, later ticked letters are spaced from it, a review date is set ten days
' after the last ticked letter, and the 1 and 2 variants also raise a letters-changed flag held in
' a form field.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports VB = Microsoft.VisualBasic
Imports System.Diagnostics.Eventing
Imports System.Data.SqlClient.SqlConnection

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds print dates for letters 02 to 11 from txtPaymentStartDate, txtNumberofDays and the
    ''' rdoDays/rdoMonthly choice. Array slot 1 maps to letter 02 and slot 10 to letter 11, while
    ''' slot 0 only comes into play as the anchor when no letter is ticked.
    ''' </summary>
    Private Sub ResetLetterDates()

        ' Without a start date there is nothing to anchor the schedule, so every date box and the
        ' review date keep whatever they held before.
        If txtPaymentStartDate.Text = "" Then
            Exit Sub
        End If

        Dim datLetters(10) As Date
        Dim shoLettersDue(10) As Short
        Dim shoAdded(10) As Short
        Dim I As Long
        Dim shoNumberOfDays As Short
        Dim shoDaysAgain As Short
        Dim shoNextLetter As Short = 1

        ' An empty day count is written back as "0" so the box shows the value actually used. Val
        ' also yields 0 for text with no leading number, and Int drops any fraction, so "7.9"
        ' gives 7.
        If txtNumberofDays.Text = "" Then
            txtNumberofDays.Text = "0"
        End If

        shoNumberOfDays = Int(Val(txtNumberofDays.Text))
        datLetters(0) = CDate(txtPaymentStartDate.Text)

        ' Each ticked checkbox sets its slot in shoAdded to 1, and unticked slots keep the array
        ' default of 0; later steps test only these flags, not the checkboxes.
        If chkLetter02.Checked = True Then
            shoAdded(1) = 1
        End If
        If chkLetter03.Checked = True Then
            shoAdded(2) = 1
        End If
        If chkLetter04.Checked = True Then
            shoAdded(3) = 1
        End If
        If chkLetter05.Checked = True Then
            shoAdded(4) = 1
        End If
        If chkLetter06.Checked = True Then
            shoAdded(5) = 1
        End If
        If chkLetter07.Checked = True Then
            shoAdded(6) = 1
        End If
        If chkLetter08.Checked = True Then
            shoAdded(7) = 1
        End If
        If chkLetter09.Checked = True Then
            shoAdded(8) = 1
        End If
        If chkLetter10.Checked = True Then
            shoAdded(9) = 1
        End If
        If chkLetter11.Checked = True Then
            shoAdded(10) = 1
        End If

        ' Finds the lowest ticked slot. It stays 0 when nothing is ticked, in which case no letter
        ' box is filled and only the review date is set, to the start date plus ten days.
        Dim shoStartingLetter11 As Short = 0

        For I = 1 To 10
            If shoAdded(I) = 1 Then
                If shoStartingLetter11 = 0 Then
                    shoStartingLetter11 = I
                End If
            End If
        Next I

        ' The first ticked letter falls on the start date itself, and every later date is measured
        ' from it directly or through a chain.
        datLetters(shoStartingLetter11) = CDate(txtPaymentStartDate.Text)
        ' Day spacing chains from the previous ticked letter, not from the start: shoNextLetter is
        ' how many slots back that letter sits, growing by one per unticked slot and resetting to
        ' 1 after each ticked one. Example: start 1 Mar, 14 days, slots 2, 4 and 5 ticked gives
        ' slot 2 on 1 Mar; slot 3 raises the gap to 2, slot 4 gets 1 Mar + 14 = 15 Mar, slot 5
        ' gets 29 Mar. When the first ticked slot is the last slot there is nothing left to space.
        If rdoDays.Checked = True And shoStartingLetter11 < 10 Then
            For I = shoStartingLetter11 + 1 To 10
                If shoAdded(I) = 1 Then
                    datLetters(I) = DateAdd(DateInterval.Day, shoNumberOfDays, datLetters(I - shoNextLetter))
                    shoNextLetter = 1
                End If
                If shoAdded(I) = 0 Then
                    shoNextLetter = shoNextLetter + 1
                End If
            Next I
        End If

        ' Monthly spacing counts the ticked letters after the first and adds that many months to
        ' the first letter's date, instead of chaining. A month-end clamp from DateAdd therefore
        ' does not carry forward: from 31 Jan the next two ticked letters get the last day of
        ' February and 31 Mar. If neither radio button is checked, only the first ticked letter
        ' gets a date.
        shoDaysAgain = 0
        If rdoMonthly.Checked = True And shoStartingLetter11 < 10 Then
            For I = shoStartingLetter11 + 1 To 10
                If shoAdded(I) = 1 Then
                    shoDaysAgain = shoDaysAgain + 1
                    datLetters(I) = DateAdd(DateInterval.Month, shoDaysAgain, datLetters(shoStartingLetter11))
                End If
            Next I
        End If

        ' Every box is cleared first so a letter unticked since the last run loses its old date
        ' instead of keeping a stale one.
        Me.txtToPrintDate02.Text = ""
        Me.txtToPrintDate03.Text = ""
        Me.txtToPrintDate04.Text = ""
        Me.txtToPrintDate05.Text = ""
        Me.txtToPrintDate06.Text = ""
        Me.txtToPrintDate07.Text = ""
        Me.txtToPrintDate08.Text = ""
        Me.txtToPrintDate09.Text = ""
        Me.txtToPrintDate10.Text = ""
        Me.txtToPrintDate11.Text = ""

        ' Only ticked letters get a date. The Date becomes text through VB's implicit conversion
        ' in the current culture, and the review step below reads it back with CDate.
        If shoAdded(1) = 1 Then
            Me.txtToPrintDate02.Text = datLetters(1)
        End If
        If shoAdded(2) = 1 Then
            Me.txtToPrintDate03.Text = datLetters(2)
        End If
        If shoAdded(3) = 1 Then
            Me.txtToPrintDate04.Text = datLetters(3)
        End If
        If shoAdded(4) = 1 Then
            Me.txtToPrintDate05.Text = datLetters(4)
        End If
        If shoAdded(5) = 1 Then
            Me.txtToPrintDate06.Text = datLetters(5)
        End If
        If shoAdded(6) = 1 Then
            Me.txtToPrintDate07.Text = datLetters(6)
        End If
        If shoAdded(7) = 1 Then
            Me.txtToPrintDate08.Text = datLetters(7)
        End If
        If shoAdded(8) = 1 Then
            Me.txtToPrintDate09.Text = datLetters(8)
        End If
        If shoAdded(9) = 1 Then
            Me.txtToPrintDate10.Text = datLetters(9)
        End If
        If shoAdded(10) = 1 Then
            Me.txtToPrintDate11.Text = datLetters(10)
        End If

        ' The review date ends as the last non-empty print box in letter order, which is the
        ' highest-numbered ticked letter, and falls back to the start date when none is ticked. A
        ' string compared > "" is true for any non-empty text.
        Me.txtReviewDate.Text = txtPaymentStartDate.Text
        If txtToPrintDate02.Text > "" Then Me.txtReviewDate.Text = txtToPrintDate02.Text
        If txtToPrintDate03.Text > "" Then Me.txtReviewDate.Text = txtToPrintDate03.Text
        If txtToPrintDate04.Text > "" Then Me.txtReviewDate.Text = txtToPrintDate04.Text
        If txtToPrintDate05.Text > "" Then Me.txtReviewDate.Text = txtToPrintDate05.Text
        If txtToPrintDate06.Text > "" Then Me.txtReviewDate.Text = txtToPrintDate06.Text
        If txtToPrintDate07.Text > "" Then Me.txtReviewDate.Text = txtToPrintDate07.Text
        If txtToPrintDate08.Text > "" Then Me.txtReviewDate.Text = txtToPrintDate08.Text
        If txtToPrintDate09.Text > "" Then Me.txtReviewDate.Text = txtToPrintDate09.Text
        If txtToPrintDate10.Text > "" Then Me.txtReviewDate.Text = txtToPrintDate10.Text
        If txtToPrintDate11.Text > "" Then Me.txtReviewDate.Text = txtToPrintDate11.Text
        ' This test always passes here because the start date was checked non-empty on entry. The
        ' text is parsed back and moved ten days on, so a last letter on 29 Mar gives a review
        ' date of 8 Apr.
        If txtReviewDate.Text > "" Then
            Dim datDate As Date = CDate(txtReviewDate.Text)
            datDate = datDate.AddDays(10)
            txtReviewDate.Text = datDate
        End If

    End Sub

    ''' <summary>
    ''' Twelve-letter version working on the controls ending in 1. Slot N maps to the checkbox and
    ''' boxes numbered 0N1, and each ticked letter gets a due date in datLettersDue plus a print
    ''' date, which is that due date moved by m_lngDaysPrior(N) days.
    ''' </summary>
    Private Sub ResetLetterDates1()

        If txtPaymentStartDate1.Text = "" Then
            Exit Sub
        End If

        Dim datLettersDue(12) As Date
        Dim datLetters(12) As Date
        Dim shoLettersDue(12) As Short
        Dim shoAdded(12) As Short
        Dim I As Long
        Dim shoNumberOfDays As Short
        Dim shoDaysAgain As Short
        Dim shoNextLetter As Short = 1

        ' As in ResetLetterDates, an empty day count is replaced by "0" in the box itself before
        ' being read.
        If txtNumberofDays1.Text = "" Then
            txtNumberofDays1.Text = "0"
        End If

        shoNumberOfDays = Int(Val(txtNumberofDays1.Text))

        If chkLetter011.Checked = True Then
            shoAdded(1) = 1
        End If
        If chkLetter021.Checked = True Then
            shoAdded(2) = 1
        End If
        If chkLetter031.Checked = True Then
            shoAdded(3) = 1
        End If
        If chkLetter041.Checked = True Then
            shoAdded(4) = 1
        End If
        If chkLetter051.Checked = True Then
            shoAdded(5) = 1
        End If
        If chkLetter061.Checked = True Then
            shoAdded(6) = 1
        End If
        If chkLetter071.Checked = True Then
            shoAdded(7) = 1
        End If
        If chkLetter081.Checked = True Then
            shoAdded(8) = 1
        End If
        If chkLetter091.Checked = True Then
            shoAdded(9) = 1
        End If
        If chkLetter101.Checked = True Then
            shoAdded(10) = 1
        End If
        If chkLetter111.Checked = True Then
            shoAdded(11) = 1
        End If
        If chkLetter121.Checked = True Then
            shoAdded(12) = 1
        End If

        ' When nothing is ticked this stays 0, so slot 0 receives the start date and
        ' m_lngDaysPrior is read at index 0. No letter box is filled and the review date becomes
        ' the start date plus ten days.
        Dim shoStartingLetter11 As Short = 0

        For I = 1 To 12
            If shoAdded(I) = 1 Then
                If shoStartingLetter11 = 0 Then
                    shoStartingLetter11 = I
                End If
            End If
        Next I

        ' The first ticked letter is due on the start date. Its print date adds m_lngDaysPrior for
        ' that slot as stored, so a negative entry prints before the due date and a positive one
        ' after.
        datLettersDue(shoStartingLetter11) = CDate(txtPaymentStartDate1.Text)
        datLetters(shoStartingLetter11) = datLettersDue(shoStartingLetter11)
        datLetters(shoStartingLetter11) = DateAdd(DateInterval.Day, m_lngDaysPrior(shoStartingLetter11), datLetters(shoStartingLetter11))

        ' Due dates chain from the previous ticked letter's due date using the same gap counter as
        ' ResetLetterDates. Print dates are derived from each due date separately, so the
        ' per-letter offsets never accumulate along the chain. Example: start 1 Mar, 30 days,
        ' slots 1 and 3 ticked, m_lngDaysPrior(3) = -5: slot 3 is due 31 Mar and printed 26 Mar.
        If rdoDays1.Checked = True And shoStartingLetter11 < 12 Then
            For I = shoStartingLetter11 + 1 To 12
                If shoAdded(I) = 1 Then
                    datLettersDue(I) = DateAdd(DateInterval.Day, shoNumberOfDays, datLettersDue(I - shoNextLetter))
                    datLetters(I) = datLettersDue(I)
                    datLetters(I) = DateAdd(DateInterval.Day, m_lngDaysPrior(I), datLetters(I))
                    shoNextLetter = 1
                End If

                If shoAdded(I) = 0 Then
                    shoNextLetter = shoNextLetter + 1
                End If

            Next I
        End If

        ' Monthly due dates are the first due date plus one, two, three months and so on, counted
        ' by ticked letters. Each print date then takes its own m_lngDaysPrior offset from its due
        ' date.
        shoDaysAgain = 0
        If rdoMonthly1.Checked = True And shoStartingLetter11 < 12 Then
            For I = shoStartingLetter11 + 1 To 12
                If shoAdded(I) = 1 Then
                    shoDaysAgain = shoDaysAgain + 1
                    datLettersDue(I) = DateAdd(DateInterval.Month, shoDaysAgain, datLettersDue(shoStartingLetter11))
                    datLetters(I) = datLettersDue(I)
                    datLetters(I) = DateAdd(DateInterval.Day, m_lngDaysPrior(I), datLetters(I))
                End If
            Next I
        End If

        ' Both sets of boxes and txtLastDueDate1 are cleared. This routine refills the due and
        ' print boxes of ticked letters but leaves txtLastDueDate1 empty.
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
        Me.txtLastDueDate1.Text = ""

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

        ' Each ticked letter fills its due box and its print box from the same slot of the two
        ' arrays.
        If shoAdded(1) = 1 Then
            Me.txtDueDate011.Text = datLettersDue(1)
            Me.txtToPrintDate011.Text = datLetters(1)
        End If
        If shoAdded(2) = 1 Then
            Me.txtDueDate021.Text = datLettersDue(2)
            Me.txtToPrintDate021.Text = datLetters(2)
        End If
        If shoAdded(3) = 1 Then
            Me.txtDueDate031.Text = datLettersDue(3)
            Me.txtToPrintDate031.Text = datLetters(3)
        End If
        If shoAdded(4) = 1 Then
            Me.txtDueDate041.Text = datLettersDue(4)
            Me.txtToPrintDate041.Text = datLetters(4)
        End If
        If shoAdded(5) = 1 Then
            Me.txtDueDate051.Text = datLettersDue(5)
            Me.txtToPrintDate051.Text = datLetters(5)
        End If
        If shoAdded(6) = 1 Then
            Me.txtDueDate061.Text = datLettersDue(6)
            Me.txtToPrintDate061.Text = datLetters(6)
        End If
        If shoAdded(7) = 1 Then
            Me.txtDueDate071.Text = datLettersDue(7)
            Me.txtToPrintDate071.Text = datLetters(7)
        End If
        If shoAdded(8) = 1 Then
            Me.txtDueDate081.Text = datLettersDue(8)
            Me.txtToPrintDate081.Text = datLetters(8)
        End If
        If shoAdded(9) = 1 Then
            Me.txtDueDate091.Text = datLettersDue(9)
            Me.txtToPrintDate091.Text = datLetters(9)
        End If
        If shoAdded(10) = 1 Then
            Me.txtDueDate101.Text = datLettersDue(10)
            Me.txtToPrintDate101.Text = datLetters(10)
        End If
        If shoAdded(11) = 1 Then
            Me.txtDueDate111.Text = datLettersDue(11)
            Me.txtToPrintDate111.Text = datLetters(11)
        End If
        If shoAdded(12) = 1 Then
            Me.txtDueDate121.Text = datLettersDue(12)
            Me.txtToPrintDate121.Text = datLetters(12)
        End If

        ' Unlike ResetLetterDates, the review date follows the due dates rather than the print
        ' dates. It ends as the last ticked letter's due date, or the start date when nothing is
        ' ticked, before the ten days are added.
        Me.txtLetterReviewDate1.Text = txtPaymentStartDate1.Text
        If txtDueDate011.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate011.Text
        If txtDueDate021.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate021.Text
        If txtDueDate031.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate031.Text
        If txtDueDate041.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate041.Text
        If txtDueDate051.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate051.Text
        If txtDueDate061.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate061.Text
        If txtDueDate071.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate071.Text
        If txtDueDate081.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate081.Text
        If txtDueDate091.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate091.Text
        If txtDueDate101.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate101.Text
        If txtDueDate111.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate111.Text
        If txtDueDate121.Text > "" Then Me.txtLetterReviewDate1.Text = txtDueDate121.Text

        ' Always true here since the start date is non-empty. The text round-trips through CDate,
        ' so it must parse in the current culture.
        If txtLetterReviewDate1.Text > "" Then
            Dim datDate As Date = CDate(txtLetterReviewDate1.Text)
            datDate = datDate.AddDays(10)
            txtLetterReviewDate1.Text = datDate
        End If

        ' The letters-changed flag is set when the call is not flagged as coming from a type
        ' change (m_shoFromTypeChange equals vbFalse, which is 0), or when the ID box holds text.
        ' Or evaluates both sides, and the flag is only ever set to 1 here, never cleared.
        If m_shoFromTypeChange = vbFalse Or txtIDNumber1Letters.Text > "" Then
            m_shoDebtor1LettersChanged = 1
        End If

    End Sub

    ''' <summary>
    ''' Same calculation as ResetLetterDates1 against the controls ending in 2, writing
    ''' txtLetterReviewDate2 and m_shoDebtor2LettersChanged.
    ''' </summary>
    Private Sub ResetLetterDates2()

        If txtPaymentStartDate2.Text = "" Then
            Exit Sub
        End If

        Dim datLettersDue(12) As Date
        Dim datLetters(12) As Date
        Dim shoLettersDue(12) As Short
        Dim shoAdded(12) As Short
        Dim I As Long
        Dim shoNumberOfDays As Short
        Dim shoDaysAgain As Short
        Dim shoNextLetter As Short = 1

        If txtNumberofDays2.Text = "" Then
            txtNumberofDays2.Text = "0"
        End If

        shoNumberOfDays = Int(Val(txtNumberofDays2.Text))
        ' Slot 0 holds the start date before the first ticked letter is known. It remains the
        ' anchor only when nothing is ticked, since the first ticked slot is assigned separately
        ' after the search.
        datLettersDue(0) = CDate(txtPaymentStartDate2.Text)

        If chkLetter012.Checked = True Then
            shoAdded(1) = 1
        End If
        If chkLetter022.Checked = True Then
            shoAdded(2) = 1
        End If
        If chkLetter032.Checked = True Then
            shoAdded(3) = 1
        End If
        If chkLetter042.Checked = True Then
            shoAdded(4) = 1
        End If
        If chkLetter052.Checked = True Then
            shoAdded(5) = 1
        End If
        If chkLetter062.Checked = True Then
            shoAdded(6) = 1
        End If
        If chkLetter072.Checked = True Then
            shoAdded(7) = 1
        End If
        If chkLetter082.Checked = True Then
            shoAdded(8) = 1
        End If
        If chkLetter092.Checked = True Then
            shoAdded(9) = 1
        End If
        If chkLetter102.Checked = True Then
            shoAdded(10) = 1
        End If
        If chkLetter112.Checked = True Then
            shoAdded(11) = 1
        End If
        If chkLetter122.Checked = True Then
            shoAdded(12) = 1
        End If

        ' Stays 0 when no checkbox is ticked, so the loops below produce no dates and
        ' m_lngDaysPrior is read at index 0.
        Dim shoStartingLetter11 As Short = 0

        For I = 1 To 12
            If shoAdded(I) = 1 Then
                If shoStartingLetter11 = 0 Then
                    shoStartingLetter11 = I
                End If
            End If
        Next I

        datLettersDue(shoStartingLetter11) = CDate(txtPaymentStartDate2.Text)
        datLetters(shoStartingLetter11) = datLettersDue(shoStartingLetter11)
        datLetters(shoStartingLetter11) = DateAdd(DateInterval.Day, m_lngDaysPrior(shoStartingLetter11), datLetters(shoStartingLetter11))

        ' Day-spaced due dates chain off the previous ticked letter through shoNextLetter. Two
        ' unticked slots in a row make shoNextLetter 3 at the next ticked one, reaching back past
        ' both.
        If rdoDays2.Checked = True And shoStartingLetter11 < 12 Then
            For I = shoStartingLetter11 + 1 To 12
                If shoAdded(I) = 1 Then
                    datLettersDue(I) = DateAdd(DateInterval.Day, shoNumberOfDays, datLettersDue(I - shoNextLetter))
                    datLetters(I) = datLettersDue(I)
                    datLetters(I) = DateAdd(DateInterval.Day, m_lngDaysPrior(I), datLetters(I))
                    shoNextLetter = 1
                End If
                If shoAdded(I) = 0 Then
                    shoNextLetter = shoNextLetter + 1
                End If
            Next I
        End If

        shoDaysAgain = 0
        ' Monthly due dates count whole months from the first ticked letter's due date. Each print
        ' date then takes its own m_lngDaysPrior offset.
        If rdoMonthly2.Checked = True And shoStartingLetter11 < 12 Then
            For I = shoStartingLetter11 + 1 To 12
                If shoAdded(I) = 1 Then
                    shoDaysAgain = shoDaysAgain + 1
                    datLettersDue(I) = DateAdd(DateInterval.Month, shoDaysAgain, datLettersDue(shoStartingLetter11))
                    datLetters(I) = datLettersDue(I)
                    datLetters(I) = DateAdd(DateInterval.Day, m_lngDaysPrior(I), datLetters(I))
                End If
            Next I
        End If

        ' txtLastDueDate2 is cleared with the date boxes and is not refilled by this routine.
        Me.txtDueDate012.Text = ""
        Me.txtDueDate022.Text = ""
        Me.txtDueDate032.Text = ""
        Me.txtDueDate042.Text = ""
        Me.txtDueDate052.Text = ""
        Me.txtDueDate062.Text = ""
        Me.txtDueDate072.Text = ""
        Me.txtDueDate082.Text = ""
        Me.txtDueDate092.Text = ""
        Me.txtDueDate102.Text = ""
        Me.txtDueDate112.Text = ""
        Me.txtDueDate122.Text = ""
        Me.txtLastDueDate2.Text = ""

        Me.txtToPrintDate012.Text = ""
        Me.txtToPrintDate022.Text = ""
        Me.txtToPrintDate032.Text = ""
        Me.txtToPrintDate042.Text = ""
        Me.txtToPrintDate052.Text = ""
        Me.txtToPrintDate062.Text = ""
        Me.txtToPrintDate072.Text = ""
        Me.txtToPrintDate082.Text = ""
        Me.txtToPrintDate092.Text = ""
        Me.txtToPrintDate102.Text = ""
        Me.txtToPrintDate112.Text = ""
        Me.txtToPrintDate122.Text = ""

        ' Ticked letters only. Unticked ones keep the empty text set just above, and the review
        ' step relies on that.
        If shoAdded(1) = 1 Then
            Me.txtDueDate012.Text = datLettersDue(1)
            Me.txtToPrintDate012.Text = datLetters(1)
        End If
        If shoAdded(2) = 1 Then
            Me.txtDueDate022.Text = datLettersDue(2)
            Me.txtToPrintDate022.Text = datLetters(2)
        End If
        If shoAdded(3) = 1 Then
            Me.txtDueDate032.Text = datLettersDue(3)
            Me.txtToPrintDate032.Text = datLetters(3)
        End If
        If shoAdded(4) = 1 Then
            Me.txtDueDate042.Text = datLettersDue(4)
            Me.txtToPrintDate042.Text = datLetters(4)
        End If
        If shoAdded(5) = 1 Then
            Me.txtDueDate052.Text = datLettersDue(5)
            Me.txtToPrintDate052.Text = datLetters(5)
        End If
        If shoAdded(6) = 1 Then
            Me.txtDueDate062.Text = datLettersDue(6)
            Me.txtToPrintDate062.Text = datLetters(6)
        End If
        If shoAdded(7) = 1 Then
            Me.txtDueDate072.Text = datLettersDue(7)
            Me.txtToPrintDate072.Text = datLetters(7)
        End If
        If shoAdded(8) = 1 Then
            Me.txtDueDate082.Text = datLettersDue(8)
            Me.txtToPrintDate082.Text = datLetters(8)
        End If
        If shoAdded(9) = 1 Then
            Me.txtDueDate092.Text = datLettersDue(9)
            Me.txtToPrintDate092.Text = datLetters(9)
        End If
        If shoAdded(10) = 1 Then
            Me.txtDueDate102.Text = datLettersDue(10)
            Me.txtToPrintDate102.Text = datLetters(10)
        End If
        If shoAdded(11) = 1 Then
            Me.txtDueDate112.Text = datLettersDue(11)
            Me.txtToPrintDate112.Text = datLetters(11)
        End If
        If shoAdded(12) = 1 Then
            Me.txtDueDate122.Text = datLettersDue(12)
            Me.txtToPrintDate122.Text = datLetters(12)
        End If

        ' Review date: last ticked due date plus ten days, falling back to the start date plus ten
        ' when nothing is ticked.
        Me.txtLetterReviewDate2.Text = txtPaymentStartDate2.Text
        If txtDueDate012.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate012.Text
        If txtDueDate022.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate022.Text
        If txtDueDate032.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate032.Text
        If txtDueDate042.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate042.Text
        If txtDueDate052.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate052.Text
        If txtDueDate062.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate062.Text
        If txtDueDate072.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate072.Text
        If txtDueDate082.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate082.Text
        If txtDueDate092.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate092.Text
        If txtDueDate102.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate102.Text
        If txtDueDate112.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate112.Text
        If txtDueDate122.Text > "" Then Me.txtLetterReviewDate2.Text = txtDueDate122.Text

        If txtLetterReviewDate2.Text > "" Then
            Dim datDate As Date = CDate(txtLetterReviewDate2.Text)
            datDate = datDate.AddDays(10)
            txtLetterReviewDate2.Text = datDate
        End If

        ' Flags the second set of letters as changed under the same rule as the first set, using
        ' its own ID box.
        If m_shoFromTypeChange = vbFalse Or txtIDNumber2Letters.Text > "" Then
            m_shoDebtor2LettersChanged = 1
        End If

    End Sub

End Class
