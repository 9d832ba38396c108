' Scores up to seven entered offences, one row of controls each, into two per-row slots:
' m_shoPointsC(n) takes a points value and m_shoPointsD(n) a dollar value, both read from the
' tables m_shoPoints and m_shoDollars. Each row's handler runs when that row's date box loses
' focus, a check box changes, or its type selection changes. Every run starts by zeroing the row's
' labels and slots and calling PopPoints, then validates the inputs. The entered date picks the
' table row by comparison with the boundary dates m_dteDate(1) to m_dteDate(15); the offence text
' picks a column from 1 to 6, and the drugs box adds column 7 to the points. Each handler writes
' only its own slot index, and PopPoints is called again once the slot holds its final values.
Partial Public Class FrmScore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scores entry 1 by the same steps as Points2_Leave, using slot 1 and the row 1 controls.
    ''' </summary>
    Private Sub Points1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtDate1.Leave, chkPaid1.CheckedChanged, chkDrugs1.CheckedChanged, cboType1.SelectedIndexChanged
        ' The slot and labels are cleared before any validation, so every early exit below leaves
        ' entry 1 at 0. PopPoints runs here so it sees the cleared slot even when the method
        ' returns early.
        lblCriminalScore1.Text = 0
        lblDollarScore1.Text = 0
        m_shoPointsD(1) = 0
        m_shoPointsC(1) = 0
        Call PopPoints()

        Dim strText As String = txtDate1.Text
        Dim strCrime As String = cboType1.Text
        Dim lngDate As Long = 1

        ' An empty date is not an error: the entry stays at 0, and this is how clearing the date
        ' removes its score.
        If strText = "" Then Exit Sub
        If IsDate(strText) Then
            ' Writes the parsed Date back into the box, so the text shows CDate's form of what was
            ' entered; setting Text from code does not raise Leave.
            txtDate1.Text = CDate(strText)
        Else
            ' An unparsable date leaves the slot at 0 and puts focus back on the date box. The
            ' check boxes and type list also call this method, so changing them while the date is
            ' bad shows the message again.
            MsgBox(strText & " is not a valid date.")
            txtDate1.Focus()
            Exit Sub
        End If
        ' A date without an offence type scores 0 until a type is picked, which raises
        ' SelectedIndexChanged and reruns this method.
        If strCrime = "" Then Exit Sub

        ' Finds the table row: lngDate ends as one more than the last i whose boundary
        ' m_dteDate(i) is later than the date, or 1 if there is none. The loop never stops early,
        ' so the highest matching i wins. Example: a date earlier than m_dteDate(1) to
        ' m_dteDate(3) but not earlier than m_dteDate(4) to m_dteDate(15) gives lngDate = 4.
        For i As Long = 1 To 15
            If CDate(strText) < m_dteDate(i) Then lngDate = i + 1
        Next
        ' 16 arises only when the date is earlier than m_dteDate(15). The entry is rejected with
        ' its slot left at 0, so only rows 1 to 15 are ever read from the tables.
        If lngDate = 16 Then
            Call MsgBox("The date entered is greater than 15 years old!", vbCritical)
            txtDate1.Focus()
            Exit Sub
        End If

        ' The offence's column in both tables, as in Points2_Leave; other text scores 0.
        Dim lngColumn As Long = Array.IndexOf({"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"}, strCrime) + 1
        ' IndexOf returns -1 for text outside the list, which makes lngColumn 0. A match gives its
        ' position plus one, so "Level 3" at index 2 selects column 3.
        If lngColumn > 0 Then
            m_shoPointsC(1) = m_shoPoints(lngDate, lngColumn)
            ' Dollars come from the same row and column, and only while the paid box is clear. A
            ' paid entry keeps its points and shows 0 dollars.
            If chkPaid1.Checked = False Then m_shoPointsD(1) = m_shoDollars(lngDate, lngColumn)
        End If
        ' Column 7 is added to the points, never to the dollars. It is added even when the type
        ' text matched no column, so such an entry scores only the drugs value.
        If chkDrugs1.Checked = True Then m_shoPointsC(1) = m_shoPointsC(1) + m_shoPoints(lngDate, 7)

        ' Second refresh, made after entry 1's slots hold their final values.
        Call PopPoints()
    End Sub

    ''' <summary>
    ''' Rescores entry 2 from txtDate2, cboType2, chkPaid2 and chkDrugs2 into slot 2. An event from
    ''' any of these four controls reruns the whole calculation from scratch, so no earlier result
    ''' for the row is kept.
    ''' </summary>
    Private Sub Points2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtDate2.Leave, chkPaid2.CheckedChanged, chkDrugs2.CheckedChanged, cboType2.SelectedIndexChanged
        ' Clearing first keeps slot 2 at 0 whenever the row's inputs are incomplete or invalid.
        lblCriminalScore2.Text = 0
        lblDollarScore2.Text = 0
        m_shoPointsD(2) = 0
        m_shoPointsC(2) = 0
        Call PopPoints()

        Dim strText As String
        Dim strCrime As String
        Dim blnPaid As Boolean
        Dim blnDrugs As Boolean
        Dim lngScore As Long

        ' All four inputs are read once here, so the rest of the method scores a single snapshot
        ' of the row.
        strText = txtDate2.Text
        strCrime = cboType2.Text
        blnPaid = chkPaid2.Checked
        blnDrugs = chkDrugs2.Checked
        ' lngScore is the slot index for every array write below, and it must match the row number
        ' of the controls read above.
        lngScore = 2

        If strText = "" Then Exit Sub

        If IsDate(strText) Then
            txtDate2.Text = CDate(strText)
        Else
            MsgBox(strText & " is not a valid date.")
            txtDate2.Focus()
            Exit Sub
        End If

        If strCrime = "" Then
            Exit Sub
        End If

        Dim dteDate As Date
        Dim lngDate As Long

        dteDate = CDate(strText)
        lngDate = 1
        ' Example: if m_dteDate(1) to m_dteDate(5) are later than the date and the rest are not, i
        ' = 5 is the last match and lngDate = 6, so row 6 of both tables is used.
        For i As Long = 1 To 15
            If dteDate < m_dteDate(i) Then
                lngDate = i + 1
            End If
        Next

        If lngDate = 16 Then
            Call MsgBox("The date entered is greater than 15 years old!",
            vbCritical)
            txtDate2.Focus()
            Exit Sub
        End If

        ' Zeroed again here so that a type text matching none of the six tests below leaves both
        ' slots at 0 before the drugs step.
        m_shoPointsD(lngScore) = 0
        m_shoPointsC(lngScore) = 0
        ' Each test compares the text with a different literal, so at most one of them holds; the
        ' match decides the column, 1 through 6, in the points table.
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(lngScore) =
            m_shoPoints(lngDate, 1)
        If strCrime = "Level 2" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            2)
        If strCrime = "Level 3" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            3)
        If strCrime = "Level 4" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(lngScore) = m_shoPoints(
            lngDate, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            6)

        ' The unpaid branch repeats the same six tests against m_shoDollars, so the dollars use
        ' the same row and column as the points.
        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 1)
            If strCrime = "Level 2" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 2)
            If strCrime = "Level 3" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 3)
            If strCrime = "Level 4" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 6)
        End If

        ' The drugs value from column 7 of the same row is added to whatever the six tests left,
        ' including 0.
        If blnDrugs = True Then m_shoPointsC(lngScore) = m_shoPointsC(lngScore) +
            m_shoPoints(lngDate, 7)

        ' Shows the entry's final values in the totals. The early exits above return after the
        ' refresh that follows the clearing.
        Call PopPoints()
    End Sub

    ''' <summary>
    ''' Entry 3's copy of the Points2_Leave steps. Only the control names and slot index 3 differ,
    ''' so a change to the scoring rules has to be made in all seven handlers.
    ''' </summary>
    Private Sub Points3_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtDate3.Leave, chkPaid3.CheckedChanged, chkDrugs3.CheckedChanged, cboType3.SelectedIndexChanged
        lblCriminalScore3.Text = 0
        lblDollarScore3.Text = 0
        m_shoPointsD(3) = 0
        m_shoPointsC(3) = 0
        Call PopPoints()

        Dim strText As String
        Dim strCrime As String
        Dim blnPaid As Boolean
        Dim blnDrugs As Boolean
        Dim lngScore As Long

        strText = txtDate3.Text
        strCrime = cboType3.Text
        blnPaid = chkPaid3.Checked
        blnDrugs = chkDrugs3.Checked
        ' This must equal the 3 used when clearing the slot above; otherwise one slot would keep a
        ' stale value while another is overwritten.
        lngScore = 3

        If strText = "" Then Exit Sub

        If IsDate(strText) Then
            txtDate3.Text = CDate(strText)
        Else
            MsgBox(strText & " is not a valid date.")
            txtDate3.Focus()
            Exit Sub
        End If

        If strCrime = "" Then
            Exit Sub
        End If

        Dim dteDate As Date
        Dim lngDate As Long

        dteDate = CDate(strText)
        lngDate = 1
        ' A date that is not earlier than any boundary keeps lngDate = 1, which selects the first
        ' table row.
        For i As Long = 1 To 15
            If dteDate < m_dteDate(i) Then
                lngDate = i + 1
            End If
        Next

        If lngDate = 16 Then
            Call MsgBox("The date entered is greater than 15 years old!",
            vbCritical)
            txtDate3.Focus()
            Exit Sub
        End If

        m_shoPointsD(lngScore) = 0
        m_shoPointsC(lngScore) = 0
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(lngScore) =
            m_shoPoints(lngDate, 1)
        If strCrime = "Level 2" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            2)
        If strCrime = "Level 3" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            3)
        If strCrime = "Level 4" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(lngScore) = m_shoPoints(
            lngDate, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            6)

        ' Ticking chkPaid3 raises CheckedChanged and reruns this method, so the dollar slot drops
        ' to 0 while the points stay as they were.
        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 1)
            If strCrime = "Level 2" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 2)
            If strCrime = "Level 3" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 3)
            If strCrime = "Level 4" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 6)
        End If

        If blnDrugs = True Then m_shoPointsC(lngScore) = m_shoPointsC(lngScore) +
            m_shoPoints(lngDate, 7)

        Call PopPoints()
    End Sub

    ''' <summary>
    ''' Entry 4's copy of the same steps, writing slot 4 from the row 4 controls.
    ''' </summary>
    Private Sub Points4_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtDate4.Leave, chkPaid4.CheckedChanged, chkDrugs4.CheckedChanged, cboType4.SelectedIndexChanged
        lblCriminalScore4.Text = 0
        lblDollarScore4.Text = 0
        m_shoPointsD(4) = 0
        m_shoPointsC(4) = 0
        Call PopPoints()

        Dim strText As String
        Dim strCrime As String
        Dim blnPaid As Boolean
        Dim blnDrugs As Boolean
        Dim lngScore As Long

        strText = txtDate4.Text
        strCrime = cboType4.Text
        blnPaid = chkPaid4.Checked
        blnDrugs = chkDrugs4.Checked
        lngScore = 4

        ' An empty date returns with slot 4 already at 0, so points from an earlier date are not
        ' kept.
        If strText = "" Then Exit Sub

        If IsDate(strText) Then
            txtDate4.Text = CDate(strText)
        Else
            MsgBox(strText & " is not a valid date.")
            txtDate4.Focus()
            Exit Sub
        End If

        If strCrime = "" Then
            Exit Sub
        End If

        Dim dteDate As Date
        Dim lngDate As Long

        dteDate = CDate(strText)
        lngDate = 1
        For i As Long = 1 To 15
            If dteDate < m_dteDate(i) Then
                lngDate = i + 1
            End If
        Next

        ' A date earlier than m_dteDate(15) reaches 16 whatever the earlier comparisons gave,
        ' because the loop always runs to 15 and keeps the last match.
        If lngDate = 16 Then
            Call MsgBox("The date entered is greater than 15 years old!",
            vbCritical)
            txtDate4.Focus()
            Exit Sub
        End If

        m_shoPointsD(lngScore) = 0
        m_shoPointsC(lngScore) = 0
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(lngScore) =
            m_shoPoints(lngDate, 1)
        If strCrime = "Level 2" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            2)
        If strCrime = "Level 3" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            3)
        If strCrime = "Level 4" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(lngScore) = m_shoPoints(
            lngDate, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            6)

        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 1)
            If strCrime = "Level 2" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 2)
            If strCrime = "Level 3" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 3)
            If strCrime = "Level 4" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 6)
        End If

        ' If drugs is ticked and the type text matches none of the literals, slot 4 ends with only
        ' the column 7 value.
        If blnDrugs = True Then m_shoPointsC(lngScore) = m_shoPointsC(lngScore) +
            m_shoPoints(lngDate, 7)

        Call PopPoints()
    End Sub

    ''' <summary>
    ''' Entry 5's copy of the same steps, writing slot 5 from the row 5 controls.
    ''' </summary>
    Private Sub Points5_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtDate5.Leave, chkPaid5.CheckedChanged, chkDrugs5.CheckedChanged, cboType5.SelectedIndexChanged
        lblCriminalScore5.Text = 0
        lblDollarScore5.Text = 0
        m_shoPointsD(5) = 0
        m_shoPointsC(5) = 0
        Call PopPoints()

        Dim strText As String
        Dim strCrime As String
        Dim blnPaid As Boolean
        Dim blnDrugs As Boolean
        Dim lngScore As Long

        strText = txtDate5.Text
        strCrime = cboType5.Text
        blnPaid = chkPaid5.Checked
        blnDrugs = chkDrugs5.Checked
        lngScore = 5

        If strText = "" Then Exit Sub

        ' IsDate is tested before CDate, so CDate below only receives text that IsDate accepted.
        If IsDate(strText) Then
            txtDate5.Text = CDate(strText)
        Else
            MsgBox(strText & " is not a valid date.")
            txtDate5.Focus()
            Exit Sub
        End If

        If strCrime = "" Then
            Exit Sub
        End If

        Dim dteDate As Date
        Dim lngDate As Long

        dteDate = CDate(strText)
        lngDate = 1
        For i As Long = 1 To 15
            If dteDate < m_dteDate(i) Then
                lngDate = i + 1
            End If
        Next

        If lngDate = 16 Then
            Call MsgBox("The date entered is greater than 15 years old!",
            vbCritical)
            txtDate5.Focus()
            Exit Sub
        End If

        m_shoPointsD(lngScore) = 0
        m_shoPointsC(lngScore) = 0
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(lngScore) =
            m_shoPoints(lngDate, 1)
        If strCrime = "Level 2" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            2)
        If strCrime = "Level 3" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            3)
        If strCrime = "Level 4" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(lngScore) = m_shoPoints(
            lngDate, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            6)

        ' Paid and drugs are independent: a paid entry with drugs ticked keeps its full points,
        ' including column 7, but has no dollars.
        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 1)
            If strCrime = "Level 2" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 2)
            If strCrime = "Level 3" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 3)
            If strCrime = "Level 4" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 6)
        End If

        If blnDrugs = True Then m_shoPointsC(lngScore) = m_shoPointsC(lngScore) +
            m_shoPoints(lngDate, 7)

        Call PopPoints()
    End Sub

    ''' <summary>
    ''' Entry 6's copy of the same steps, writing slot 6 from the row 6 controls.
    ''' </summary>
    Private Sub Points6_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtDate6.Leave, chkPaid6.CheckedChanged, chkDrugs6.CheckedChanged, cboType6.SelectedIndexChanged
        lblCriminalScore6.Text = 0
        lblDollarScore6.Text = 0
        m_shoPointsD(6) = 0
        m_shoPointsC(6) = 0
        Call PopPoints()

        Dim strText As String
        Dim strCrime As String
        Dim blnPaid As Boolean
        Dim blnDrugs As Boolean
        Dim lngScore As Long

        strText = txtDate6.Text
        strCrime = cboType6.Text
        blnPaid = chkPaid6.Checked
        blnDrugs = chkDrugs6.Checked
        lngScore = 6

        If strText = "" Then Exit Sub

        If IsDate(strText) Then
            txtDate6.Text = CDate(strText)
        Else
            MsgBox(strText & " is not a valid date.")
            txtDate6.Focus()
            Exit Sub
        End If

        If strCrime = "" Then
            Exit Sub
        End If

        Dim dteDate As Date
        Dim lngDate As Long

        dteDate = CDate(strText)
        lngDate = 1
        For i As Long = 1 To 15
            If dteDate < m_dteDate(i) Then
                lngDate = i + 1
            End If
        Next

        ' Focus goes back to txtDate6 on this exit, so leaving the box again reruns the whole
        ' check.
        If lngDate = 16 Then
            Call MsgBox("The date entered is greater than 15 years old!",
            vbCritical)
            txtDate6.Focus()
            Exit Sub
        End If

        m_shoPointsD(lngScore) = 0
        m_shoPointsC(lngScore) = 0
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(lngScore) =
            m_shoPoints(lngDate, 1)
        If strCrime = "Level 2" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            2)
        If strCrime = "Level 3" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            3)
        If strCrime = "Level 4" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(lngScore) = m_shoPoints(
            lngDate, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            6)

        ' Slot 6's dollar value is set only here. With chkPaid6 ticked it stays at the 0 written
        ' just above.
        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 1)
            If strCrime = "Level 2" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 2)
            If strCrime = "Level 3" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 3)
            If strCrime = "Level 4" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 6)
        End If

        If blnDrugs = True Then m_shoPointsC(lngScore) = m_shoPointsC(lngScore) +
            m_shoPoints(lngDate, 7)

        Call PopPoints()
    End Sub

    ''' <summary>
    ''' Entry 7's copy of the same steps for the last row, writing slot 7 of m_shoPointsC and
    ''' m_shoPointsD. Slot 7 is the highest index any of these handlers uses.
    ''' </summary>
    Private Sub Points7_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtDate7.Leave, chkPaid7.CheckedChanged, chkDrugs7.CheckedChanged, cboType7.SelectedIndexChanged
        lblCriminalScore7.Text = 0
        lblDollarScore7.Text = 0
        m_shoPointsD(7) = 0
        m_shoPointsC(7) = 0
        Call PopPoints()

        Dim strText As String
        Dim strCrime As String
        Dim blnPaid As Boolean
        Dim blnDrugs As Boolean
        Dim lngScore As Long

        strText = txtDate7.Text
        strCrime = cboType7.Text
        blnPaid = chkPaid7.Checked
        blnDrugs = chkDrugs7.Checked
        lngScore = 7

        If strText = "" Then Exit Sub

        If IsDate(strText) Then
            txtDate7.Text = CDate(strText)
        Else
            MsgBox(strText & " is not a valid date.")
            txtDate7.Focus()
            Exit Sub
        End If

        ' As in the other rows, a missing type leaves the slot cleared and returns without a
        ' message.
        If strCrime = "" Then
            Exit Sub
        End If

        Dim dteDate As Date
        Dim lngDate As Long

        dteDate = CDate(strText)
        lngDate = 1
        For i As Long = 1 To 15
            If dteDate < m_dteDate(i) Then
                lngDate = i + 1
            End If
        Next

        If lngDate = 16 Then
            Call MsgBox("The date entered is greater than 15 years old!",
            vbCritical)
            txtDate7.Focus()
            Exit Sub
        End If

        ' Both slots are reset before the mapping, so changing the type of an existing entry never
        ' mixes the values of two columns.
        m_shoPointsD(lngScore) = 0
        m_shoPointsC(lngScore) = 0
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(lngScore) =
            m_shoPoints(lngDate, 1)
        If strCrime = "Level 2" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            2)
        If strCrime = "Level 3" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            3)
        If strCrime = "Level 4" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(lngScore) = m_shoPoints(
            lngDate, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(lngScore) = m_shoPoints(lngDate,
            6)

        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 1)
            If strCrime = "Level 2" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 2)
            If strCrime = "Level 3" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 3)
            If strCrime = "Level 4" Then m_shoPointsD(lngScore) = m_shoDollars(
                lngDate, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(lngScore) =
                m_shoDollars(lngDate, 6)
        End If

        If blnDrugs = True Then m_shoPointsC(lngScore) = m_shoPointsC(lngScore) +
            m_shoPoints(lngDate, 7)

        ' Final refresh with slot 7 set. The early exits above rely on the first PopPoints call
        ' instead.
        Call PopPoints()
    End Sub
End Class
