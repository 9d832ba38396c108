' Scores rows 14 to 19 of the form's offence grid, with one handler per row and the same logic in
' each apart from the row's controls and index. A handler runs when the row's type combo or either
' check box changes, or when its date box loses focus. It first zeroes the row's slot in the
' shared m_shoPointsC and m_shoPointsD arrays and calls PopPoints. It then validates the date and
' type and turns the date into a bracket by comparing it against m_dteDate(1) to m_dteDate(15).
' The row's slots are filled from the m_shoPoints and m_shoDollars tables using that bracket and
' the type's column, and PopPoints is called again.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Partial Public Class FrmScore
    Inherits System.Windows.Forms.Form

    ' Working Page Arrays

    Private Sub Points14_Leave(sender As Object, e As EventArgs) Handles cboType14.SelectedIndexChanged,
        chkDrugs14.CheckedChanged, chkPaid14.CheckedChanged, txtDate14.Leave

        Dim shoDays As Short
        ' The row is cleared before any validation, so every early exit below leaves this row
        ' contributing zero. Clearing the date or the type therefore removes the offence from the
        ' totals instead of leaving a stale score.
        lblCriminalScore14.Text = 0
        lblDollarScore14.Text = 0
        m_shoPointsD(14) = 0
        m_shoPointsC(14) = 0
        PopPoints()

        ' All four inputs are read fresh on every run. Whichever control fired the event, the row
        ' is recomputed from the current state of all of them.
        Dim strDate As String = txtDate14.Text
        Dim strCrime As String = cboType14.Text
        Dim blnPaid As Boolean = chkPaid14.Checked
        Dim blnDrug As Boolean = chkDrugs14.Checked
        Dim i As Long = 14
        ' An empty date is not an error; the row simply stays at zero.
        If strDate = "" Then Exit Sub
        If IsDate(strDate) Then
            ' Writing the parsed value back replaces the typed text with the date's string form
            ' for the current culture, so the box shows the value that was scored.
            txtDate14.Text = CDate(strDate)
        Else
            MsgBox(strDate & " is not a valid date.")
            txtDate14.Focus()
            Exit Sub
        End If
        ' A date with no type chosen also leaves the row at zero, with no message.
        If strCrime = "" Then Exit Sub
        Dim dteDateArrest As Date = CDate(strDate)
        Dim lngY As Long = 1
        ' The loop does not stop at the first match, so lngY ends as one more than the highest x
        ' whose bracket date is later than the arrest date. For example, if the arrest is earlier
        ' than m_dteDate(1) to m_dteDate(4) but not earlier than m_dteDate(5) to m_dteDate(15),
        ' lngY becomes 5, and row 5 of both tables is used.
        For x As Long = 1 To 15
            If dteDateArrest < m_dteDate(x) Then
                lngY = x + 1
            End If
        Next
        ' lngY reaches 16 only when the arrest date is earlier than m_dteDate(15). The entry is
        ' rejected and the row keeps the zero score it got at the start.
        If lngY = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate14.Focus()
            Exit Sub
        End If
        m_shoPointsD(i) = 0
        m_shoPointsC(i) = 0
        ' Each type text selects one table column: 1 to 5 for the five levels and 6 for a law
        ' suit. A non-empty text that matches none of the six strings leaves the criminal score at
        ' zero.
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(i) = m_shoPoints(lngY, 1)
        If strCrime = "Level 2" Then m_shoPointsC(i) = m_shoPoints(lngY, 2)
        If strCrime = "Level 3" Then m_shoPointsC(i) = m_shoPoints(lngY, 3)
        If strCrime = "Level 4" Then m_shoPointsC(i) = m_shoPoints(lngY, 4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(i) = m_shoPoints(lngY, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(i) = m_shoPoints(lngY, 6)
        ' The dollar score comes from m_shoDollars in the same bracket and column, but only while
        ' the paid box is unchecked. Checking the box fires this handler, which drops the dollar
        ' score to zero.
        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(i) = m_shoDollars(lngY, 1)
            If strCrime = "Level 2" Then m_shoPointsD(i) = m_shoDollars(lngY, 2)
            If strCrime = "Level 3" Then m_shoPointsD(i) = m_shoDollars(lngY, 3)
            If strCrime = "Level 4" Then m_shoPointsD(i) = m_shoDollars(lngY, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(i) = m_shoDollars(lngY, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(i) = m_shoDollars(lngY, 6)
        End If

        ' The drug flag adds column 7 of m_shoPoints for the same bracket on top of the criminal
        ' score. It applies even when the type text matched no column.
        If blnDrug = True Then m_shoPointsC(i) = m_shoPointsC(i) + m_shoPoints(lngY, 7)

        ' Totals are refreshed again on this path. The early exits above return after the
        ' refresh that follows the zeroing of the row.
        PopPoints()
    End Sub

    ''' <summary>
    ''' Row 15's copy of the row 14 logic. The bodies differ only in control names and the index, so
    ''' any change to the scoring must be made in each of these handlers.
    ''' </summary>
    Private Sub Points15_Leave(sender As Object, e As EventArgs) Handles cboType15.SelectedIndexChanged,
       chkDrugs15.CheckedChanged, chkPaid15.CheckedChanged, txtDate15.Leave

        Dim shoDays As Short
        lblCriminalScore15.Text = 0
        lblDollarScore15.Text = 0
        m_shoPointsD(15) = 0
        m_shoPointsC(15) = 0
        PopPoints()

        Dim strDate As String = txtDate15.Text
        Dim strCrime As String = cboType15.Text
        Dim blnPaid As Boolean = chkPaid15.Checked
        Dim blnDrug As Boolean = chkDrugs15.Checked
        ' i is the slot every array write below uses. It must match the literal 15 used in the
        ' clearing step, or one slot is cleared while another is scored.
        Dim i As Long = 15
        If strDate = "" Then Exit Sub
        If IsDate(strDate) Then
            txtDate15.Text = CDate(strDate)
        Else
            ' An unparseable date is shown back as typed and focus returns to the box. The row is
            ' already at zero from the clearing step.
            MsgBox(strDate & " is not a valid date.")
            txtDate15.Focus()
            Exit Sub
        End If
        If strCrime = "" Then Exit Sub
        Dim dteDateArrest As Date = CDate(strDate)
        Dim lngY As Long = 1
        For x As Long = 1 To 15
            If dteDateArrest < m_dteDate(x) Then
                lngY = x + 1
            End If
        Next
        If lngY = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate15.Focus()
            Exit Sub
        End If
        m_shoPointsD(i) = 0
        m_shoPointsC(i) = 0
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(i) = m_shoPoints(lngY, 1)
        If strCrime = "Level 2" Then m_shoPointsC(i) = m_shoPoints(lngY, 2)
        If strCrime = "Level 3" Then m_shoPointsC(i) = m_shoPoints(lngY, 3)
        If strCrime = "Level 4" Then m_shoPointsC(i) = m_shoPoints(lngY, 4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(i) = m_shoPoints(lngY, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(i) = m_shoPoints(lngY, 6)
        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(i) = m_shoDollars(lngY, 1)
            If strCrime = "Level 2" Then m_shoPointsD(i) = m_shoDollars(lngY, 2)
            If strCrime = "Level 3" Then m_shoPointsD(i) = m_shoDollars(lngY, 3)
            If strCrime = "Level 4" Then m_shoPointsD(i) = m_shoDollars(lngY, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(i) = m_shoDollars(lngY, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(i) = m_shoDollars(lngY, 6)
        End If

        If blnDrug = True Then m_shoPointsC(i) = m_shoPointsC(i) + m_shoPoints(lngY, 7)

        ' Only this call sees slot 15's new values, because every exit above returns after the
        ' first call alone.
        PopPoints()
    End Sub

    ''' <summary>
    ''' Row 16's handler. The date box is wired to Leave rather than to a text change, so a typed
    ''' date is scored only once focus moves off the box, while the combo and check boxes rescore at
    ''' once.
    ''' </summary>
    Private Sub Points16_Leave(sender As Object, e As EventArgs) Handles cboType16.SelectedIndexChanged,
        chkDrugs16.CheckedChanged, chkPaid16.CheckedChanged, txtDate16.Leave

        Dim shoDays As Short
        lblCriminalScore16.Text = 0
        lblDollarScore16.Text = 0
        m_shoPointsD(16) = 0
        m_shoPointsC(16) = 0
        PopPoints()

        Dim strDate As String = txtDate16.Text
        Dim strCrime As String = cboType16.Text
        Dim blnPaid As Boolean = chkPaid16.Checked
        Dim blnDrug As Boolean = chkDrugs16.Checked
        Dim i As Long = 16
        If strDate = "" Then Exit Sub
        If IsDate(strDate) Then
            txtDate16.Text = CDate(strDate)
        Else
            MsgBox(strDate & " is not a valid date.")
            ' Returning focus here means the next Leave reruns this handler and rechecks the
            ' corrected text.
            txtDate16.Focus()
            Exit Sub
        End If
        If strCrime = "" Then Exit Sub
        Dim dteDateArrest As Date = CDate(strDate)
        Dim lngY As Long = 1
        For x As Long = 1 To 15
            If dteDateArrest < m_dteDate(x) Then
                lngY = x + 1
            End If
        Next
        ' If the arrest date is on or after every bracket date, no comparison succeeds and lngY
        ' stays 1, the first table row.
        If lngY = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate16.Focus()
            Exit Sub
        End If
        m_shoPointsD(i) = 0
        m_shoPointsC(i) = 0
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(i) = m_shoPoints(lngY, 1)
        If strCrime = "Level 2" Then m_shoPointsC(i) = m_shoPoints(lngY, 2)
        If strCrime = "Level 3" Then m_shoPointsC(i) = m_shoPoints(lngY, 3)
        If strCrime = "Level 4" Then m_shoPointsC(i) = m_shoPoints(lngY, 4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(i) = m_shoPoints(lngY, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(i) = m_shoPoints(lngY, 6)
        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(i) = m_shoDollars(lngY, 1)
            If strCrime = "Level 2" Then m_shoPointsD(i) = m_shoDollars(lngY, 2)
            If strCrime = "Level 3" Then m_shoPointsD(i) = m_shoDollars(lngY, 3)
            If strCrime = "Level 4" Then m_shoPointsD(i) = m_shoDollars(lngY, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(i) = m_shoDollars(lngY, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(i) = m_shoDollars(lngY, 6)
        End If

        If blnDrug = True Then m_shoPointsC(i) = m_shoPointsC(i) + m_shoPoints(lngY, 7)

        PopPoints()
    End Sub

    ''' <summary>
    ''' Row 17's handler, writing slot 17 of the shared arrays.
    ''' </summary>
    Private Sub Points17_Leave(sender As Object, e As EventArgs) Handles cboType17.SelectedIndexChanged,
        chkDrugs17.CheckedChanged, chkPaid17.CheckedChanged, txtDate17.Leave

        Dim shoDays As Short
        lblCriminalScore17.Text = 0
        lblDollarScore17.Text = 0
        m_shoPointsD(17) = 0
        m_shoPointsC(17) = 0
        PopPoints()

        Dim strDate As String = txtDate17.Text
        Dim strCrime As String = cboType17.Text
        Dim blnPaid As Boolean = chkPaid17.Checked
        Dim blnDrug As Boolean = chkDrugs17.Checked
        Dim i As Long = 17
        If strDate = "" Then Exit Sub
        If IsDate(strDate) Then
            txtDate17.Text = CDate(strDate)
        Else
            MsgBox(strDate & " is not a valid date.")
            txtDate17.Focus()
            Exit Sub
        End If
        If strCrime = "" Then Exit Sub
        Dim dteDateArrest As Date = CDate(strDate)
        Dim lngY As Long = 1
        ' The comparison is strict, so an arrest dated exactly m_dteDate(x) does not count as
        ' earlier than it. For example, an arrest equal to m_dteDate(3), earlier than m_dteDate(1)
        ' and m_dteDate(2), and not earlier than any later bracket date gives lngY = 3.
        For x As Long = 1 To 15
            If dteDateArrest < m_dteDate(x) Then
                lngY = x + 1
            End If
        Next
        If lngY = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate17.Focus()
            Exit Sub
        End If
        m_shoPointsD(i) = 0
        m_shoPointsC(i) = 0
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(i) = m_shoPoints(lngY, 1)
        If strCrime = "Level 2" Then m_shoPointsC(i) = m_shoPoints(lngY, 2)
        If strCrime = "Level 3" Then m_shoPointsC(i) = m_shoPoints(lngY, 3)
        If strCrime = "Level 4" Then m_shoPointsC(i) = m_shoPoints(lngY, 4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(i) = m_shoPoints(lngY, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(i) = m_shoPoints(lngY, 6)
        ' The paid flag affects only the dollar slot; the criminal points above are set either
        ' way.
        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(i) = m_shoDollars(lngY, 1)
            If strCrime = "Level 2" Then m_shoPointsD(i) = m_shoDollars(lngY, 2)
            If strCrime = "Level 3" Then m_shoPointsD(i) = m_shoDollars(lngY, 3)
            If strCrime = "Level 4" Then m_shoPointsD(i) = m_shoDollars(lngY, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(i) = m_shoDollars(lngY, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(i) = m_shoDollars(lngY, 6)
        End If

        If blnDrug = True Then m_shoPointsC(i) = m_shoPointsC(i) + m_shoPoints(lngY, 7)

        PopPoints()
    End Sub

    ''' <summary>
    ''' Row 18's handler, writing slot 18.
    ''' </summary>
    Private Sub Points18_Leave(sender As Object, e As EventArgs) Handles cboType18.SelectedIndexChanged,
        chkDrugs18.CheckedChanged, chkPaid18.CheckedChanged, txtDate18.Leave

        Dim shoDays As Short
        lblCriminalScore18.Text = 0
        lblDollarScore18.Text = 0
        m_shoPointsD(18) = 0
        m_shoPointsC(18) = 0
        PopPoints()

        Dim strDate As String = txtDate18.Text
        Dim strCrime As String = cboType18.Text
        Dim blnPaid As Boolean = chkPaid18.Checked
        Dim blnDrug As Boolean = chkDrugs18.Checked
        Dim i As Long = 18
        If strDate = "" Then Exit Sub
        If IsDate(strDate) Then
            txtDate18.Text = CDate(strDate)
        Else
            MsgBox(strDate & " is not a valid date.")
            txtDate18.Focus()
            Exit Sub
        End If
        If strCrime = "" Then Exit Sub
        Dim dteDateArrest As Date = CDate(strDate)
        Dim lngY As Long = 1
        For x As Long = 1 To 15
            If dteDateArrest < m_dteDate(x) Then
                lngY = x + 1
            End If
        Next
        If lngY = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate18.Focus()
            Exit Sub
        End If
        ' Zeroing again here guarantees that an unmatched type or a paid entry leaves its slot at
        ' zero rather than carrying a value in.
        m_shoPointsD(i) = 0
        m_shoPointsC(i) = 0
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(i) = m_shoPoints(lngY, 1)
        If strCrime = "Level 2" Then m_shoPointsC(i) = m_shoPoints(lngY, 2)
        If strCrime = "Level 3" Then m_shoPointsC(i) = m_shoPoints(lngY, 3)
        If strCrime = "Level 4" Then m_shoPointsC(i) = m_shoPoints(lngY, 4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(i) = m_shoPoints(lngY, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(i) = m_shoPoints(lngY, 6)
        ' For example, an unpaid Level 3 offence in bracket 2 sets the dollar slot to
        ' m_shoDollars(2, 3). The criminal slot is m_shoPoints(2, 3) whether or not the entry is
        ' paid.
        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(i) = m_shoDollars(lngY, 1)
            If strCrime = "Level 2" Then m_shoPointsD(i) = m_shoDollars(lngY, 2)
            If strCrime = "Level 3" Then m_shoPointsD(i) = m_shoDollars(lngY, 3)
            If strCrime = "Level 4" Then m_shoPointsD(i) = m_shoDollars(lngY, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(i) = m_shoDollars(lngY, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(i) = m_shoDollars(lngY, 6)
        End If

        ' For example, a Level 2 drug offence in bracket 4 scores m_shoPoints(4, 2) plus
        ' m_shoPoints(4, 7).
        If blnDrug = True Then m_shoPointsC(i) = m_shoPointsC(i) + m_shoPoints(lngY, 7)

        PopPoints()
    End Sub

    ''' <summary>
    ''' Row 19's handler, writing slot 19, the last of the six rows handled here.
    ''' </summary>
    Private Sub Points19_Leave(sender As Object, e As EventArgs) Handles cboType19.SelectedIndexChanged,
        chkDrugs19.CheckedChanged, chkPaid19.CheckedChanged, txtDate19.Leave

        Dim shoDays As Short
        lblCriminalScore19.Text = 0
        lblDollarScore19.Text = 0
        m_shoPointsD(19) = 0
        m_shoPointsC(19) = 0
        ' This first call runs while slot 19 is zero, so whatever PopPoints derives from the
        ' arrays leaves this row out until scoring finishes below.
        PopPoints()

        Dim strDate As String = txtDate19.Text
        Dim strCrime As String = cboType19.Text
        Dim blnPaid As Boolean = chkPaid19.Checked
        Dim blnDrug As Boolean = chkDrugs19.Checked
        Dim i As Long = 19
        If strDate = "" Then Exit Sub
        If IsDate(strDate) Then
            txtDate19.Text = CDate(strDate)
        Else
            MsgBox(strDate & " is not a valid date.")
            txtDate19.Focus()
            Exit Sub
        End If
        If strCrime = "" Then Exit Sub
        Dim dteDateArrest As Date = CDate(strDate)
        Dim lngY As Long = 1
        For x As Long = 1 To 15
            If dteDateArrest < m_dteDate(x) Then
                lngY = x + 1
            End If
        Next
        ' A rejected old date leaves both of row 19's slots at zero and returns focus to the date
        ' box.
        If lngY = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate19.Focus()
            Exit Sub
        End If
        m_shoPointsD(i) = 0
        m_shoPointsC(i) = 0
        If strCrime = "Level 1 (Traffic)" Then m_shoPointsC(i) = m_shoPoints(lngY, 1)
        If strCrime = "Level 2" Then m_shoPointsC(i) = m_shoPoints(lngY, 2)
        If strCrime = "Level 3" Then m_shoPointsC(i) = m_shoPoints(lngY, 3)
        If strCrime = "Level 4" Then m_shoPointsC(i) = m_shoPoints(lngY, 4)
        If strCrime = "Level 5 (Felony)" Then m_shoPointsC(i) = m_shoPoints(lngY, 5)
        If strCrime = "Law Suit" Then m_shoPointsC(i) = m_shoPoints(lngY, 6)
        If blnPaid = False Then
            If strCrime = "Level 1 (Traffic)" Then m_shoPointsD(i) = m_shoDollars(lngY, 1)
            If strCrime = "Level 2" Then m_shoPointsD(i) = m_shoDollars(lngY, 2)
            If strCrime = "Level 3" Then m_shoPointsD(i) = m_shoDollars(lngY, 3)
            If strCrime = "Level 4" Then m_shoPointsD(i) = m_shoDollars(lngY, 4)
            If strCrime = "Level 5 (Felony)" Then m_shoPointsD(i) = m_shoDollars(lngY, 5)
            If strCrime = "Law Suit" Then m_shoPointsD(i) = m_shoDollars(lngY, 6)
        End If

        ' The drug bonus is added after the dollar lookup and never touches the dollar slot.
        If blnDrug = True Then m_shoPointsC(i) = m_shoPointsC(i) + m_shoPoints(lngY, 7)

        ' The row's final values are only picked up by this call; a change that returns before it
        ' leaves the row at zero.
        PopPoints()
    End Sub

End Class
