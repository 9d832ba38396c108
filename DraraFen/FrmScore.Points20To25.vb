' Scores rows 20 through 25 of the form's offense grid and sends the final totals to another form.
' Each row's handler runs when its date box loses focus, its type selection changes or either of
' its checkboxes toggles. The handler zeroes the row's slots in m_shoPointsC and m_shoPointsD,
' checks the date and type, and picks an age band by comparing the date with m_dteDate(1) to
' m_dteDate(15). It then fills the slots from the m_shoPoints and m_shoDollars tables. PopPoints
' runs before and after that lookup, so it sees either the zeroed row or the finished one, never a
' half-filled row. CmdUpdate_Click calls PopPoints again and copies lblCriminalTotal and
' lblDollarTotal to the form chosen by p_shoScoreFrom.
Partial Public Class FrmScore
    Inherits Form

    ''' <summary>
    ''' Four controls are wired here, so the row is rescored on any edit to it, not only when the
    ''' date box is left. Toggling either checkbox while the date text is invalid also raises the
    ''' invalid-date message.
    ''' </summary>
    Private Sub Points20_Leave() Handles txtDate20.Leave, cboType20.SelectedIndexChanged, chkDrugs20.CheckedChanged, chkPaid20.CheckedChanged

        ' The labels and stored points for row 20 are cleared, and the totals shown without them,
        ' before any check, so every early exit below leaves this row scoring zero.
        lblCriminalScore20.Text = 0
        lblDollarScore20.Text = 0

        ' Index 20 in both shared arrays belongs to this row: m_shoPointsD takes the dollar value
        ' and m_shoPointsC takes the criminal points.
        m_shoPointsD(20) = 0
        m_shoPointsC(20) = 0
        Call PopPoints()

        ' The date stays as text here and only becomes a Date after IsDate has accepted it further
        ' down.
        Dim dteDate As String = txtDate20.Text
        Dim strType As String = cboType20.Text
        Dim blnPaid As Boolean = chkPaid20.Checked
        Dim blnDrugs As Boolean = chkDrugs20.Checked
        ' shoN is the row index used for every array write after the table lookup.
        Dim shoN As Long = 20

        ' An empty date box is not treated as an error; the row stays at zero and no message is
        ' shown.
        If dteDate = vbNullString Then
            Exit Sub
        Else
            If IsDate(dteDate) Then
                ' Assigning the parsed Date back to Text rewrites the entry in the current
                ' culture's date format, so the user sees how the entry was read.
                txtDate20.Text = CDate(dteDate)
            Else
                ' Focus goes back to the date box so the entry can be corrected, and the row keeps
                ' zero points.
                MsgBox(dteDate & " is not a valid date.")
                txtDate20.Focus()
                Exit Sub
            End If
        End If

        ' A date with no type is accepted and reformatted but scores nothing. Picking a type
        ' raises SelectedIndexChanged, which reruns this handler.
        If strType = vbNullString Then
            Exit Sub
        End If

        ' This implicit String-to-Date conversion uses the same text that passed IsDate above.
        Dim dteComp As Date = dteDate

        ' shoInt is the age band and the first index into both score tables. It stays 1 when the
        ' date is not earlier than any m_dteDate entry.
        Dim shoInt As Long = 1

        ' The loop does not stop at the first match, so shoInt ends as one more than the last
        ' index i whose m_dteDate(i) is later than the entered date. For example, if the date is
        ' earlier than m_dteDate(1) through m_dteDate(4) but not m_dteDate(5) onward, shoInt ends
        ' at 5.
        For i As Long = 1 To 15
            If dteComp < m_dteDate(i) Then
                shoInt = i + 1
            End If
        Next

        ' shoInt reaches 16 only when the date is before m_dteDate(15). Refusing it here keeps
        ' every table lookup below within rows 1 to 15. The row keeps zero points.
        If shoInt = 16 Then
            ' By this point the date text has already been rewritten in the date format; only the
            ' scoring is refused.
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate20.Focus()
            Exit Sub
        End If

        ' Both slots start from zero here, so a type that matches none of the six strings leaves
        ' the row at zero, apart from any drug points added below.
        m_shoPointsD(shoN) = 0
        m_shoPointsC(shoN) = 0

        ' Each of the six type strings selects one column, 1 through 6, of m_shoPoints within the
        ' chosen age band. The checks are separate Ifs, but a single text can match only one of
        ' them.
        If strType = "Level 1 (Traffic)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 1)
        End If
        If strType = "Level 2" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 2)
        End If
        If strType = "Level 3" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 3)
        End If
        If strType = "Level 4" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 4)
        End If
        If strType = "Level 5 (Felony)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 5)
        End If
        If strType = "Law Suit" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 6)
        End If
        ' Dollars are charged only while the paid box is clear. A paid entry keeps its criminal
        ' points but adds nothing to m_shoPointsD. The columns of m_shoDollars follow the same
        ' type order as m_shoPoints.
        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 1)
            End If
            If strType = "Level 2" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 2)
            End If
            If strType = "Level 3" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 3)
            End If
            If strType = "Level 4" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 4)
            End If
            If strType = "Level 5 (Felony)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 5)
            End If
            If strType = "Law Suit" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 6)
            End If
        End If
        ' Column 7 of m_shoPoints is added for the drugs box, taken from the same age band. For
        ' example, with shoInt = 3, type Level 2 and drugs checked, the row holds m_shoPoints(3,
        ' 2) + m_shoPoints(3, 7). With an unmatched type, it holds only m_shoPoints(3, 7).
        If blnDrugs = True Then
            m_shoPointsC(shoN) = m_shoPointsC(shoN) + m_shoPoints(shoInt, 7)
        End If

        ' Runs again once both arrays hold this row's new values.
        Call PopPoints()

    End Sub

    ''' <summary>
    ''' Follows the same steps as the row 20 handler but reads the row 21 controls and writes index
    ''' 21 of both arrays.
    ''' </summary>
    Private Sub Points21_Leave() Handles txtDate21.Leave, cboType21.SelectedIndexChanged, chkDrugs21.CheckedChanged, chkPaid21.CheckedChanged

        lblCriminalScore21.Text = 0
        lblDollarScore21.Text = 0

        ' Only index 21 is cleared here, so the other rows' stored points are left as they were.
        m_shoPointsD(21) = 0
        m_shoPointsC(21) = 0
        Call PopPoints()

        Dim dteDate As String = txtDate21.Text
        Dim strType As String = cboType21.Text
        Dim blnPaid As Boolean = chkPaid21.Checked
        Dim blnDrugs As Boolean = chkDrugs21.Checked
        Dim shoN As Long = 21

        If dteDate = vbNullString Then
            Exit Sub
        Else
            If IsDate(dteDate) Then
                txtDate21.Text = CDate(dteDate)
            Else
                MsgBox(dteDate & " is not a valid date.")
                txtDate21.Focus()
                Exit Sub
            End If
        End If

        If strType = vbNullString Then
            Exit Sub
        End If

        Dim dteComp As Date = dteDate

        Dim shoInt As Long = 1

        ' Same band search as row 20: if the date is earlier than every m_dteDate entry, shoInt
        ' becomes 16 and the check below refuses it.
        For i As Long = 1 To 15
            If dteComp < m_dteDate(i) Then
                shoInt = i + 1
            End If
        Next

        If shoInt = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate21.Focus()
            Exit Sub
        End If

        m_shoPointsD(shoN) = 0
        m_shoPointsC(shoN) = 0

        If strType = "Level 1 (Traffic)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 1)
        End If
        If strType = "Level 2" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 2)
        End If
        If strType = "Level 3" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 3)
        End If
        If strType = "Level 4" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 4)
        End If
        If strType = "Level 5 (Felony)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 5)
        End If
        If strType = "Law Suit" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 6)
        End If
        ' With the paid box checked, m_shoPointsD(21) stays at the zero set just above.
        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 1)
            End If
            If strType = "Level 2" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 2)
            End If
            If strType = "Level 3" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 3)
            End If
            If strType = "Level 4" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 4)
            End If
            If strType = "Level 5 (Felony)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 5)
            End If
            If strType = "Law Suit" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 6)
            End If
        End If
        If blnDrugs = True Then
            m_shoPointsC(shoN) = m_shoPointsC(shoN) + m_shoPoints(shoInt, 7)
        End If

        Call PopPoints()

    End Sub

    ''' <summary>
    ''' Follows the same steps for row 22, with index 22 in both arrays and the row 22 controls.
    ''' </summary>
    Private Sub Points22_Leave() Handles txtDate22.Leave, cboType22.SelectedIndexChanged, chkDrugs22.CheckedChanged, chkPaid22.CheckedChanged

        lblCriminalScore22.Text = 0
        lblDollarScore22.Text = 0

        m_shoPointsD(22) = 0
        m_shoPointsC(22) = 0
        Call PopPoints()

        Dim dteDate As String = txtDate22.Text
        Dim strType As String = cboType22.Text
        Dim blnPaid As Boolean = chkPaid22.Checked
        Dim blnDrugs As Boolean = chkDrugs22.Checked
        Dim shoN As Long = 22

        If dteDate = vbNullString Then
            Exit Sub
        Else
            If IsDate(dteDate) Then
                ' The reformatted text is what the next Leave event reads, so rescoring repeats
                ' the same date.
                txtDate22.Text = CDate(dteDate)
            Else
                MsgBox(dteDate & " is not a valid date.")
                txtDate22.Focus()
                Exit Sub
            End If
        End If

        If strType = vbNullString Then
            Exit Sub
        End If

        Dim dteComp As Date = dteDate

        Dim shoInt As Long = 1

        For i As Long = 1 To 15
            If dteComp < m_dteDate(i) Then
                shoInt = i + 1
            End If
        Next

        If shoInt = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate22.Focus()
            Exit Sub
        End If

        ' Resets before the type lookup, so switching the type between two levels replaces the old
        ' value rather than adding to it.
        m_shoPointsD(shoN) = 0
        m_shoPointsC(shoN) = 0

        If strType = "Level 1 (Traffic)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 1)
        End If
        If strType = "Level 2" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 2)
        End If
        If strType = "Level 3" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 3)
        End If
        If strType = "Level 4" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 4)
        End If
        If strType = "Level 5 (Felony)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 5)
        End If
        If strType = "Law Suit" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 6)
        End If
        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 1)
            End If
            If strType = "Level 2" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 2)
            End If
            If strType = "Level 3" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 3)
            End If
            If strType = "Level 4" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 4)
            End If
            If strType = "Level 5 (Felony)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 5)
            End If
            If strType = "Law Suit" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 6)
            End If
        End If
        ' The drug add-on is applied after the dollar step and only changes m_shoPointsC, never
        ' m_shoPointsD.
        If blnDrugs = True Then
            m_shoPointsC(shoN) = m_shoPointsC(shoN) + m_shoPoints(shoInt, 7)
        End If

        Call PopPoints()

    End Sub

    ''' <summary>
    ''' Follows the same steps for row 23, with index 23 in both arrays and the row 23 controls.
    ''' </summary>
    Private Sub Points23_Leave() Handles txtDate23.Leave, cboType23.SelectedIndexChanged, chkDrugs23.CheckedChanged, chkPaid23.CheckedChanged

        lblCriminalScore23.Text = 0
        lblDollarScore23.Text = 0

        m_shoPointsD(23) = 0
        m_shoPointsC(23) = 0
        Call PopPoints()

        Dim dteDate As String = txtDate23.Text
        Dim strType As String = cboType23.Text
        Dim blnPaid As Boolean = chkPaid23.Checked
        Dim blnDrugs As Boolean = chkDrugs23.Checked
        Dim shoN As Long = 23

        ' An empty date leaves both slots at the zero written at the top of this handler.
        If dteDate = vbNullString Then
            Exit Sub
        Else
            If IsDate(dteDate) Then
                txtDate23.Text = CDate(dteDate)
            Else
                MsgBox(dteDate & " is not a valid date.")
                txtDate23.Focus()
                Exit Sub
            End If
        End If

        If strType = vbNullString Then
            Exit Sub
        End If

        Dim dteComp As Date = dteDate

        Dim shoInt As Long = 1

        For i As Long = 1 To 15
            If dteComp < m_dteDate(i) Then
                shoInt = i + 1
            End If
        Next

        ' When shoInt is 16, the row's criminal and dollar slots keep the zeros set before the
        ' check, and focus returns to the date box.
        If shoInt = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate23.Focus()
            Exit Sub
        End If

        m_shoPointsD(shoN) = 0
        m_shoPointsC(shoN) = 0

        If strType = "Level 1 (Traffic)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 1)
        End If
        If strType = "Level 2" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 2)
        End If
        If strType = "Level 3" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 3)
        End If
        If strType = "Level 4" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 4)
        End If
        If strType = "Level 5 (Felony)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 5)
        End If
        If strType = "Law Suit" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 6)
        End If
        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 1)
            End If
            If strType = "Level 2" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 2)
            End If
            If strType = "Level 3" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 3)
            End If
            If strType = "Level 4" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 4)
            End If
            If strType = "Level 5 (Felony)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 5)
            End If
            If strType = "Law Suit" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 6)
            End If
        End If
        If blnDrugs = True Then
            m_shoPointsC(shoN) = m_shoPointsC(shoN) + m_shoPoints(shoInt, 7)
        End If

        Call PopPoints()

    End Sub

    ''' <summary>
    ''' Follows the same steps for row 24, with index 24 in both arrays and the row 24 controls.
    ''' </summary>
    Private Sub Points24_Leave() Handles txtDate24.Leave, cboType24.SelectedIndexChanged, chkDrugs24.CheckedChanged, chkPaid24.CheckedChanged

        lblCriminalScore24.Text = 0
        lblDollarScore24.Text = 0

        m_shoPointsD(24) = 0
        m_shoPointsC(24) = 0
        Call PopPoints()

        Dim dteDate As String = txtDate24.Text
        Dim strType As String = cboType24.Text
        Dim blnPaid As Boolean = chkPaid24.Checked
        Dim blnDrugs As Boolean = chkDrugs24.Checked
        Dim shoN As Long = 24

        If dteDate = vbNullString Then
            Exit Sub
        Else
            If IsDate(dteDate) Then
                txtDate24.Text = CDate(dteDate)
            Else
                MsgBox(dteDate & " is not a valid date.")
                txtDate24.Focus()
                Exit Sub
            End If
        End If

        If strType = vbNullString Then
            Exit Sub
        End If

        Dim dteComp As Date = dteDate

        Dim shoInt As Long = 1

        ' For example, if only m_dteDate(1) is later than the entered date, shoInt ends at 2 and
        ' row 2 of both tables is used.
        For i As Long = 1 To 15
            If dteComp < m_dteDate(i) Then
                shoInt = i + 1
            End If
        Next

        If shoInt = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate24.Focus()
            Exit Sub
        End If

        m_shoPointsD(shoN) = 0
        m_shoPointsC(shoN) = 0

        If strType = "Level 1 (Traffic)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 1)
        End If
        If strType = "Level 2" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 2)
        End If
        If strType = "Level 3" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 3)
        End If
        If strType = "Level 4" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 4)
        End If
        If strType = "Level 5 (Felony)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 5)
        End If
        If strType = "Law Suit" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 6)
        End If
        ' The paid box only affects the dollar column; criminal points for row 24 were already set
        ' above.
        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 1)
            End If
            If strType = "Level 2" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 2)
            End If
            If strType = "Level 3" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 3)
            End If
            If strType = "Level 4" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 4)
            End If
            If strType = "Level 5 (Felony)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 5)
            End If
            If strType = "Law Suit" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 6)
            End If
        End If
        If blnDrugs = True Then
            m_shoPointsC(shoN) = m_shoPointsC(shoN) + m_shoPoints(shoInt, 7)
        End If

        Call PopPoints()

    End Sub

    ''' <summary>
    ''' Follows the same steps for row 25, with index 25 in both arrays and the row 25 controls.
    ''' </summary>
    Private Sub Points25_Leave() Handles txtDate25.Leave, cboType25.SelectedIndexChanged, chkDrugs25.CheckedChanged, chkPaid25.CheckedChanged

        lblCriminalScore25.Text = 0
        lblDollarScore25.Text = 0

        m_shoPointsD(25) = 0
        m_shoPointsC(25) = 0
        Call PopPoints()

        Dim dteDate As String = txtDate25.Text
        Dim strType As String = cboType25.Text
        Dim blnPaid As Boolean = chkPaid25.Checked
        Dim blnDrugs As Boolean = chkDrugs25.Checked
        Dim shoN As Long = 25

        If dteDate = vbNullString Then
            Exit Sub
        Else
            If IsDate(dteDate) Then
                txtDate25.Text = CDate(dteDate)
            Else
                MsgBox(dteDate & " is not a valid date.")
                txtDate25.Focus()
                Exit Sub
            End If
        End If

        If strType = vbNullString Then
            Exit Sub
        End If

        Dim dteComp As Date = dteDate

        Dim shoInt As Long = 1

        ' Every one of the 15 entries is compared, so the result depends on the last match, not
        ' the first.
        For i As Long = 1 To 15
            If dteComp < m_dteDate(i) Then
                shoInt = i + 1
            End If
        Next

        If shoInt = 16 Then
            MsgBox("The date entered is greater than 15 years old!", MsgBoxStyle.Critical)
            txtDate25.Focus()
            Exit Sub
        End If

        m_shoPointsD(shoN) = 0
        m_shoPointsC(shoN) = 0

        If strType = "Level 1 (Traffic)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 1)
        End If
        If strType = "Level 2" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 2)
        End If
        If strType = "Level 3" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 3)
        End If
        If strType = "Level 4" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 4)
        End If
        If strType = "Level 5 (Felony)" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 5)
        End If
        If strType = "Law Suit" Then
            m_shoPointsC(shoN) = m_shoPoints(shoInt, 6)
        End If
        If blnPaid = False Then
            If strType = "Level 1 (Traffic)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 1)
            End If
            If strType = "Level 2" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 2)
            End If
            If strType = "Level 3" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 3)
            End If
            If strType = "Level 4" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 4)
            End If
            If strType = "Level 5 (Felony)" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 5)
            End If
            If strType = "Law Suit" Then
                m_shoPointsD(shoN) = m_shoDollars(shoInt, 6)
            End If
        End If
        ' Drug points stack on top of the type's criminal value for row 25 in the same age band.
        If blnDrugs = True Then
            m_shoPointsC(shoN) = m_shoPointsC(shoN) + m_shoPoints(shoInt, 7)
        End If

        Call PopPoints()

    End Sub

    ''' <summary>
    ''' PopPoints is called before the two total labels are read, so the copied values come after a
    ''' final refresh.
    ''' </summary>
    Private Sub CmdUpdate_Click() Handles cmdUpdate.Click

        Call PopPoints()

        ' p_shoScoreFrom picks where the totals go: 0 goes to FrmDebtor, and 1 and 2 go to two
        ' different score pairs on FrmAccount. Any other value copies nothing.
        If p_shoScoreFrom = 0 Then
            ' My.Forms refers to the project's default instance of FrmDebtor, so the text is
            ' written to that instance.
            My.Forms.FrmDebtor.txtScore1.Text = lblCriminalTotal.Text
            My.Forms.FrmDebtor.txtScore2.Text = lblDollarTotal.Text
        End If
        If p_shoScoreFrom = 1 Then
            ' For value 1, the criminal total goes to txtScore11 and the dollar total to
            ' txtScore21.
            My.Forms.FrmAccount.txtScore11.Text = lblCriminalTotal.Text
            My.Forms.FrmAccount.txtScore21.Text = lblDollarTotal.Text
        End If
        If p_shoScoreFrom = 2 Then
            ' For value 2, the criminal total goes to txtScore12 and the dollar total to
            ' txtScore22 on the same FrmAccount instance.
            My.Forms.FrmAccount.txtScore12.Text = lblCriminalTotal.Text
            My.Forms.FrmAccount.txtScore22.Text = lblDollarTotal.Text
        End If

    End Sub

End Class
