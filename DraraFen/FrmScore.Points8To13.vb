' Scores entry rows 8 through 13, each through its own handler wired to that row's date box, type
' combo, paid check box and drugs check box. Every handler first zeroes its row's slot in
' m_shoPointsC and m_shoPointsD and calls PopPoints. It then validates the date and picks an age
' row by comparing the date with the fifteen boundaries in m_dteDate. From that row it reads
' criminal points from m_shoPoints and, when unpaid, dollar points from m_shoDollars, using the
' type's column, and a second PopPoints call passes on the new values. The six handlers differ
' only in their controls and slot index, so a change to the scoring rule must be repeated in every
' one of them.
Partial Public Class FrmScore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the date box loses focus and whenever the type, paid or drugs control changes, so
    ''' any edit to row 8 rescores it from scratch. For the same reason, an invalid date still in
    ''' the box is reported again when only a check box is toggled.
    ''' </summary>
    Private Sub Points8_Leave(sender As Object, e As EventArgs) Handles txtDate8.Leave, cboType8.SelectedIndexChanged, chkPaid8.CheckedChanged, chkDrugs8.CheckedChanged

        ' Zeroing and the refresh of the totals come before any early exit. That way a cleared,
        ' invalid, untyped or too-old entry holds no points instead of keeping its previous score.
        lblCriminalScore8.Text = 0
        lblDollarScore8.Text = 0
        m_shoPointsD(8) = 0
        m_shoPointsC(8) = 0
        PopPoints()

        Dim strDate As String = txtDate8.Text
        Dim strType As String = cboType8.Text
        Dim blnPaid As Boolean = chkPaid8.Checked
        Dim blnDrugs As Boolean = chkDrugs8.Checked
        ' Slot index for every array write below. It has to equal the literal 8 used in the
        ' zeroing above and match the row-8 controls, or this row's score lands in another row's
        ' slot.
        Dim lngOrd As Long = 8
        ' An empty date leaves the slot at zero with no message, so clearing the box removes the
        ' entry from the totals.
        If strDate = "" Then Exit Sub
        ' IsDate and CDate parse the same way, so the CDate calls here and further down succeed on
        ' exactly the strings that pass this check.
        If IsDate(strDate) Then
            ' Writes the parsed date back through implicit conversion, so the box shows it in the
            ' standard date form. Setting Text does not raise Leave again.
            txtDate8.Text = CDate(strDate)
        Else
            MsgBox(strDate & " is not a valid date.")
            ' Sends focus back to the box so the entry can be corrected. The slot stays at zero
            ' until a valid date is given.
            Me.txtDate8.Focus()
            Exit Sub
        End If
        ' A row with a valid date but no type holds no points. The date reformatted above is kept.
        If strType = "" Then
            Exit Sub
        End If
        Dim dteDate As Date = CDate(strDate)
        ' lngRow starts at 1 and ends as one more than the highest index whose m_dteDate boundary
        ' is later than the entered date. For example, if only m_dteDate(1) to m_dteDate(3) are
        ' later, lngRow is 4, and if none is, it stays 1. The loop never stops early, so the last
        ' later boundary decides the row, not the first.
        Dim lngRow As Long = 1
        For lngCol As Long = 1 To 15
            If dteDate < m_dteDate(lngCol) Then
                lngRow = lngCol + 1
            End If
        Next

        ' lngRow reaches 16 only when m_dteDate(15) is later than the date. That case is refused
        ' here before either table is read with row 16, so lookups only ever use rows 1 to 15.
        If lngRow = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            Me.txtDate8.Focus()
            Exit Sub
        End If

        ' Clears the slot again so that type text matching none of the six strings below leaves
        ' zero rather than a stale value.
        m_shoPointsD(lngOrd) = 0
        m_shoPointsC(lngOrd) = 0
        ' Exact string matches pick the table column: the five levels map to columns 1 to 5 and
        ' "Law Suit" to column 6. For "Level 3" with lngRow 4, the criminal points are
        ' m_shoPoints(4, 3).
        If strType = "Level 1 (Traffic)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 1) : End If
        If strType = "Level 2" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 2) : End If
        If strType = "Level 3" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 3) : End If
        If strType = "Level 4" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 4) : End If
        If strType = "Level 5 (Felony)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 5) : End If
        If strType = "Law Suit" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 6) : End If

        ' Dollar points are given only for unpaid entries. A checked paid box leaves m_shoPointsD
        ' at zero while the criminal points stay.
        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 1) : End If
            If strType = "Level 2" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 2) : End If
            If strType = "Level 3" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 3) : End If
            If strType = "Level 4" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 4) : End If
            If strType = "Level 5 (Felony)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 5) : End If
            If strType = "Law Suit" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 6) : End If
        End If

        ' Column 7 of the same age row is added on top of the type points. For example, "Level 2"
        ' with drugs checked gives m_shoPoints(lngRow, 2) + m_shoPoints(lngRow, 7). If the type
        ' text matched no column, only the column-7 value is stored.
        If blnDrugs = True Then : m_shoPointsC(lngOrd) += m_shoPoints(lngRow, 7) : End If

        ' Shows the entry's new points in the totals. The early exits above return after the
        ' refresh that follows the zeroing.
        PopPoints()


    End Sub
    ''' <summary>
    ''' Rescores row 9 with the same steps as row 8, reading txtDate9, cboType9, chkPaid9 and
    ''' chkDrugs9 and writing slot 9.
    ''' </summary>
    Private Sub Points9_Leave(sender As Object, e As EventArgs) Handles txtDate9.Leave, cboType9.SelectedIndexChanged, chkPaid9.CheckedChanged, chkDrugs9.CheckedChanged

        lblCriminalScore9.Text = 0
        lblDollarScore9.Text = 0
        m_shoPointsD(9) = 0
        m_shoPointsC(9) = 0
        PopPoints()

        Dim strDate As String = txtDate9.Text
        Dim strType As String = cboType9.Text
        Dim blnPaid As Boolean = chkPaid9.Checked
        Dim blnDrugs As Boolean = chkDrugs9.Checked
        ' Must stay 9 to match the zeroing above and the row-9 controls.
        Dim lngOrd As Long = 9
        If strDate = "" Then Exit Sub
        If IsDate(strDate) Then
            txtDate9.Text = CDate(strDate)
        Else
            MsgBox(strDate & " is not a valid date.")
            Me.txtDate9.Focus()
            Exit Sub
        End If

        If strType = "" Then
            Exit Sub
        End If

        Dim dteDate As Date = CDate(strDate)
        Dim lngRow As Long = 1
        ' Same age search as row 8: the row is one past the last boundary later than the date, or
        ' 1 when no boundary is later.
        For lngCol As Long = 1 To 15
            If dteDate < m_dteDate(lngCol) Then
                lngRow = lngCol + 1
            End If
        Next

        ' A date before the fifteenth boundary is refused, and the slot keeps the zero set at the
        ' top of the handler.
        If lngRow = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            Me.txtDate9.Focus()
            Exit Sub
        End If

        m_shoPointsD(lngOrd) = 0
        m_shoPointsC(lngOrd) = 0
        If strType = "Level 1 (Traffic)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 1) : End If
        If strType = "Level 2" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 2) : End If
        If strType = "Level 3" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 3) : End If
        If strType = "Level 4" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 4) : End If
        If strType = "Level 5 (Felony)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 5) : End If
        If strType = "Law Suit" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 6) : End If

        ' Unpaid entries also take the dollar amount from m_shoDollars at the same row and type
        ' column as the criminal points.
        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 1) : End If
            If strType = "Level 2" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 2) : End If
            If strType = "Level 3" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 3) : End If
            If strType = "Level 4" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 4) : End If
            If strType = "Level 5 (Felony)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 5) : End If
            If strType = "Law Suit" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 6) : End If
        End If

        If blnDrugs = True Then : m_shoPointsC(lngOrd) += m_shoPoints(lngRow, 7) : End If

        ' Passes on slot 9. On every early exit above, only the first PopPoints call ran, with the
        ' slot at zero.
        PopPoints()
    End Sub
    ''' <summary>
    ''' Rescores row 10 from its own four controls into slot 10, following the row-8 steps.
    ''' </summary>
    Private Sub Points10_Leave(sender As Object, e As EventArgs) Handles txtDate10.Leave, cboType10.SelectedIndexChanged, chkPaid10.CheckedChanged, chkDrugs10.CheckedChanged

        lblCriminalScore10.Text = 0
        lblDollarScore10.Text = 0
        m_shoPointsD(10) = 0
        m_shoPointsC(10) = 0
        PopPoints()

        Dim strDate As String = txtDate10.Text
        Dim strType As String = cboType10.Text
        Dim blnPaid As Boolean = chkPaid10.Checked
        Dim blnDrugs As Boolean = chkDrugs10.Checked
        ' Slot 10, which must agree with the literal index in the zeroing lines.
        Dim lngOrd As Long = 10
        If strDate = "" Then Exit Sub
        If IsDate(strDate) Then
            txtDate10.Text = CDate(strDate)
        Else
            MsgBox(strDate & " is not a valid date.")
            Me.txtDate10.Focus()
            Exit Sub
        End If

        ' A valid date with no type leaves slot 10 at zero.
        If strType = "" Then
            Exit Sub
        End If

        Dim dteDate As Date = CDate(strDate)
        Dim lngRow As Long = 1
        For lngCol As Long = 1 To 15
            If dteDate < m_dteDate(lngCol) Then
                lngRow = lngCol + 1
            End If
        Next

        ' Row 16 would fall outside the fifteen usable table rows, so the entry is refused before
        ' any lookup.
        If lngRow = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            Me.txtDate10.Focus()
            Exit Sub
        End If

        m_shoPointsD(lngOrd) = 0
        m_shoPointsC(lngOrd) = 0
        If strType = "Level 1 (Traffic)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 1) : End If
        If strType = "Level 2" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 2) : End If
        If strType = "Level 3" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 3) : End If
        If strType = "Level 4" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 4) : End If
        If strType = "Level 5 (Felony)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 5) : End If
        If strType = "Law Suit" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 6) : End If

        ' The paid check box affects only the dollar slot; the criminal points above are already
        ' set.
        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 1) : End If
            If strType = "Level 2" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 2) : End If
            If strType = "Level 3" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 3) : End If
            If strType = "Level 4" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 4) : End If
            If strType = "Level 5 (Felony)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 5) : End If
            If strType = "Law Suit" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 6) : End If
        End If

        ' Drug points stack on whatever the type lookup left, including zero.
        If blnDrugs = True Then : m_shoPointsC(lngOrd) += m_shoPoints(lngRow, 7) : End If

        PopPoints()
    End Sub
    ''' <summary>
    ''' Row 11 version of the same rescoring, reading the row-11 controls and writing slot 11.
    ''' </summary>
    Private Sub Points11_Leave(sender As Object, e As EventArgs) Handles txtDate11.Leave, cboType11.SelectedIndexChanged, chkPaid11.CheckedChanged, chkDrugs11.CheckedChanged

        lblCriminalScore11.Text = 0
        lblDollarScore11.Text = 0
        m_shoPointsD(11) = 0
        m_shoPointsC(11) = 0
        PopPoints()

        Dim strDate As String = txtDate11.Text
        Dim strType As String = cboType11.Text
        Dim blnPaid As Boolean = chkPaid11.Checked
        Dim blnDrugs As Boolean = chkDrugs11.Checked
        ' Slot 11, matched to the zeroing and the row-11 controls.
        Dim lngOrd As Long = 11
        If strDate = "" Then Exit Sub
        If IsDate(strDate) Then
            txtDate11.Text = CDate(strDate)
        Else
            MsgBox(strDate & " is not a valid date.")
            Me.txtDate11.Focus()
            Exit Sub
        End If
        If strType = "" Then
            Exit Sub
        End If
        Dim dteDate As Date = CDate(strDate)
        Dim lngRow As Long = 1
        ' Keeps the last later boundary, so lngRow depends on the ordering of m_dteDate as well as
        ' on the date.
        For lngCol As Long = 1 To 15
            If dteDate < m_dteDate(lngCol) Then
                lngRow = lngCol + 1
            End If
        Next

        ' Refusing here keeps row 16 out of m_shoPoints and m_shoDollars.
        If lngRow = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            Me.txtDate11.Focus()
            Exit Sub
        End If

        m_shoPointsD(lngOrd) = 0
        m_shoPointsC(lngOrd) = 0

        If strType = "Level 1 (Traffic)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 1) : End If
        If strType = "Level 2" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 2) : End If
        If strType = "Level 3" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 3) : End If
        If strType = "Level 4" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 4) : End If
        If strType = "Level 5 (Felony)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 5) : End If
        If strType = "Law Suit" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 6) : End If

        ' Skipped entirely when paid, so m_shoDollars is read only for unpaid entries.
        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 1) : End If
            If strType = "Level 2" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 2) : End If
            If strType = "Level 3" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 3) : End If
            If strType = "Level 4" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 4) : End If
            If strType = "Level 5 (Felony)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 5) : End If
            If strType = "Law Suit" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 6) : End If
        End If

        If blnDrugs = True Then : m_shoPointsC(lngOrd) += m_shoPoints(lngRow, 7) : End If

        ' Passes on slot 11 after its criminal, dollar and drug values are all set.
        PopPoints()

    End Sub
    ''' <summary>
    ''' Row 12 version of the rescoring, using the row-12 controls and slot 12.
    ''' </summary>
    Private Sub Points12_Leave(sender As Object, e As EventArgs) Handles txtDate12.Leave, cboType12.SelectedIndexChanged, chkPaid12.CheckedChanged, chkDrugs12.CheckedChanged

        lblCriminalScore12.Text = 0
        lblDollarScore12.Text = 0
        m_shoPointsD(12) = 0
        m_shoPointsC(12) = 0
        PopPoints()

        Dim strDate As String = txtDate12.Text
        Dim strType As String = cboType12.Text
        Dim blnPaid As Boolean = chkPaid12.Checked
        Dim blnDrugs As Boolean = chkDrugs12.Checked
        ' Slot 12, which must match the literal index used in the zeroing above.
        Dim lngOrd As Long = 12
        If strDate = "" Then Exit Sub
        If IsDate(strDate) Then
            txtDate12.Text = CDate(strDate)
        Else
            MsgBox(strDate & " is not a valid date.")
            Me.txtDate12.Focus()
            Exit Sub
        End If
        If strType = "" Then
            Exit Sub
        End If
        Dim dteDate As Date = CDate(strDate)
        Dim lngRow As Long = 1
        ' Same boundary scan, giving a row from 1 to 16.
        For lngCol As Long = 1 To 15
            If dteDate < m_dteDate(lngCol) Then
                lngRow = lngCol + 1
            End If
        Next

        ' Row 16 is rejected with focus returned to txtDate12, and the slot stays zero.
        If lngRow = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            Me.txtDate12.Focus()
            Exit Sub
        End If

        m_shoPointsD(lngOrd) = 0
        m_shoPointsC(lngOrd) = 0

        If strType = "Level 1 (Traffic)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 1) : End If
        If strType = "Level 2" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 2) : End If
        If strType = "Level 3" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 3) : End If
        If strType = "Level 4" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 4) : End If
        If strType = "Level 5 (Felony)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 5) : End If
        If strType = "Law Suit" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 6) : End If

        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 1) : End If
            If strType = "Level 2" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 2) : End If
            If strType = "Level 3" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 3) : End If
            If strType = "Level 4" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 4) : End If
            If strType = "Level 5 (Felony)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 5) : End If
            If strType = "Law Suit" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 6) : End If
        End If

        ' Adds column 7 for drug entries after the type lookup, so the order of these two steps
        ' matters: the type assignment would overwrite an earlier addition.
        If blnDrugs = True Then : m_shoPointsC(lngOrd) += m_shoPoints(lngRow, 7) : End If

        PopPoints()
    End Sub
    ''' <summary>
    ''' Row 13 version, the last row handled here, using the row-13 controls and slot 13.
    ''' </summary>
    Private Sub Points13_Leave(sender As Object, e As EventArgs) Handles txtDate13.Leave, cboType13.SelectedIndexChanged, chkPaid13.CheckedChanged, chkDrugs13.CheckedChanged

        lblCriminalScore13.Text = 0
        lblDollarScore13.Text = 0
        m_shoPointsD(13) = 0
        m_shoPointsC(13) = 0
        PopPoints()

        Dim strDate As String = txtDate13.Text
        Dim strType As String = cboType13.Text
        Dim blnPaid As Boolean = chkPaid13.Checked
        Dim blnDrugs As Boolean = chkDrugs13.Checked
        ' Slot 13, paired with the literal index in the zeroing lines.
        Dim lngOrd As Long = 13
        If strDate = "" Then Exit Sub
        If IsDate(strDate) Then
            txtDate13.Text = CDate(strDate)
        Else
            MsgBox(strDate & " is not a valid date.")
            Me.txtDate13.Focus()
            Exit Sub
        End If
        If strType = "" Then
            Exit Sub
        End If
        Dim dteDate As Date = CDate(strDate)
        Dim lngRow As Long = 1
        ' Same age search against the fifteen m_dteDate boundaries.
        For lngCol As Long = 1 To 15
            If dteDate < m_dteDate(lngCol) Then
                lngRow = lngCol + 1
            End If
        Next

        ' A date past the fifteenth boundary is refused before any table read.
        If lngRow = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            Me.txtDate13.Focus()
            Exit Sub
        End If

        m_shoPointsD(lngOrd) = 0
        m_shoPointsC(lngOrd) = 0
        If strType = "Level 1 (Traffic)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 1) : End If
        If strType = "Level 2" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 2) : End If
        If strType = "Level 3" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 3) : End If
        If strType = "Level 4" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 4) : End If
        If strType = "Level 5 (Felony)" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 5) : End If
        If strType = "Law Suit" Then : m_shoPointsC(lngOrd) = m_shoPoints(lngRow, 6) : End If

        ' Unpaid row-13 entries take their dollar amount from m_shoDollars at the chosen row and
        ' column.
        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 1) : End If
            If strType = "Level 2" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 2) : End If
            If strType = "Level 3" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 3) : End If
            If strType = "Level 4" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 4) : End If
            If strType = "Level 5 (Felony)" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 5) : End If
            If strType = "Law Suit" Then : m_shoPointsD(lngOrd) = m_shoDollars(lngRow, 6) : End If
        End If

        ' Drug points from column 7 are added to the type points, or stand alone if the type
        ' matched no column.
        If blnDrugs = True Then : m_shoPointsC(lngOrd) += m_shoPoints(lngRow, 7) : End If

        ' Passes on slot 13 once all three parts of its score are in place.
        PopPoints()
    End Sub

End Class
