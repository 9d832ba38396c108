Public Class FrmSetResize

    Dim m_Connection3 As New OleDb.OleDbConnection(p_strConnectionString & p_strPathPath)
    Private m_command3 As New OleDb.OleDbCommand("", m_Connection3)
    Dim m_shoSkipReset As Short
    Dim m_shoX1, m_shoY1, m_shoX2, m_shoY2 As Double

    Private Sub RestScreen()
        ' Stays zero until the Shown handler has captured the bars' starting positions, so slider
        ' changes made while the form is being set up do not move the bars.
        If m_shoSkipReset = 0 Then Exit Sub
        ' A slider value of 120 means a scale of 1. The range 60 to 300 gives 0.5 to 2.5, so a
        ' value of 150 gives 1.25.
        Dim shoWidthPer As Double = FormatNumber(TrackBar1.Value / 120, 3)
        Dim shoHeightPer As Double = FormatNumber(TrackBar2.Value / 120, 3)
        ' Positions are scaled from the starting positions, never from the current ones, so
        ' repeated slider moves do not compound.
        LineWidth.Location = New Point(CInt(m_shoX1 * shoWidthPer), CInt(m_shoY1 * shoHeightPer))
        ' Sizes come from these fixed base numbers, not the current size. At a height scale of
        ' 1.25 the height is 575.
        LineWidth.Height = CInt(460 * shoHeightPer)
        LineWidth.Width = CInt(73 * shoWidthPer)
        lineHeight.Location = New Point(CInt(m_shoX2 * shoWidthPer), CInt(m_shoY2 * shoHeightPer))
        lineHeight.Height = CInt(73 * shoHeightPer)
        lineHeight.Width = CInt(792 * shoWidthPer)
        ' Lets the bars repaint while the slider is still being dragged.
        Application.DoEvents()
    End Sub

    Private Sub TrackBar1_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar1.ValueChanged
        lblWidth.Text = "Width: " & FormatNumber(TrackBar1.Value / 120, 3)
        RestScreen()
    End Sub

    Private Sub TrackBar2_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar2.ValueChanged
        lblHeight.Text = "Height: " & FormatNumber(TrackBar2.Value / 120, 3)
        RestScreen()
    End Sub

    Private Sub CmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Dim shoResolution = System.Windows.Forms.SystemInformation.PrimaryMonitorSize
        ' Close fills in the resolution only when none is set, and leaves the scale factors
        ' untouched.
        If p_dblWhatHeight = 0 Or p_dblWhatWidth = 0 Then
            p_dblWhatHeight = shoResolution.Height
            p_dblWhatWidth = shoResolution.Width
        End If

        Me.Close()
    End Sub

    Private Sub CmdApply_Click(sender As Object, e As EventArgs) Handles cmdApply.Click

        p_dblWidthPer = FormatNumber(TrackBar1.Value / 120, 3)
        p_dblHeightPer = FormatNumber(TrackBar2.Value / 120, 3)

        Dim shoSQLstring As String

        'We want to reset the screen settings for a new screen resolution.  So whatever the screen is set as now is going to be the settings everytime we run DraraFen.  
        Dim shoResolution = System.Windows.Forms.SystemInformation.PrimaryMonitorSize
        p_dblWhatHeight = shoResolution.Height
        p_dblWhatWidth = shoResolution.Width

        'shoSQLstring is built up piece by piece until the end
        shoSQLstring = "UPDATE Path SET"
        shoSQLstring &= " WidthPer = ?"
        shoSQLstring &= ", HeightPer = ?"
        shoSQLstring &= ", WhatWidth = ?"
        shoSQLstring &= ", WhatHeight = ?"
        shoSQLstring &= ";"

        ' The command is reused on every click, so old parameters must go first. OleDb binds
        ' parameters by position, so they must be added in the same order as the ? marks; the
        ' names are ignored.
        m_command3.Parameters.Clear()
        m_command3.Parameters.AddWithValue("@WidthPer", Trim(p_dblWidthPer))
        m_command3.Parameters.AddWithValue("@HeightPer", Trim(p_dblHeightPer))
        m_command3.Parameters.AddWithValue("@WhatWidth", Trim(p_dblWhatWidth))
        m_command3.Parameters.AddWithValue("@WhatHeight", Trim(p_dblWhatHeight))

        If (m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken) Then
            GetConnection3()
        End If
        If m_Connection3.State <> ConnectionState.Open Then Exit Sub
        ' There are three attempts in all, with a pause of p_shoTimer between them. The last
        ' failure is reported, and the success message below is then skipped.
        Try
            m_command3.CommandText = shoSQLstring
            m_command3.ExecuteNonQuery()
        Catch ex As Exception
            System.Threading.Thread.Sleep(p_shoTimer)
            Try
                If (m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken) Then
                    GetConnection3()
                End If
                If m_Connection3.State <> ConnectionState.Open Then Exit Sub
                m_command3.CommandText = shoSQLstring
                m_command3.ExecuteNonQuery()
            Catch ex3 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    If (m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken) Then
                        GetConnection3()
                    End If
                    If m_Connection3.State <> ConnectionState.Open Then Exit Sub
                    m_command3.CommandText = shoSQLstring
                    m_command3.ExecuteNonQuery()
                Catch ex2 As Exception
                    MsgBox("Your Settings could not be updated", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try

        MsgBox("Your Settings have been updated", vbInformation)
    End Sub

    Private Sub GetConnection3()
        On Error GoTo GetConnection_Error
        If m_Connection3.State = ConnectionState.Broken Then
            m_Connection3.Close()
        End If
        If m_Connection3.State = ConnectionState.Closed Then
            m_Connection3.Open()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub

GetConnection_Error:
        Dim shoRetrys As Short
        ' This count is not reset when Resume runs, so after ten failures every later failure goes
        ' straight to the prompt.
        shoRetrys += 1
        If shoRetrys < 10 Then
            ' Resume reruns the statement that failed.
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim shoAnswer As Microsoft.VisualBasic.MsgBoxResult = _
        MsgBox("Your local server is busy. Do you want to try to reconnect?", _
           MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, _
           "Server Busy - Retry?")
        If shoAnswer = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database (local 3). DraraFen will now close.",
                   MsgBoxStyle.Critical)
            Me.Close()

        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub


    Private Sub FrmRPSetResize_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        m_Connection3.Close()
        FrmMenu.Show()

    End Sub

    Private Sub FrmRPSetResize_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CommandButtons_MouseLeave(Sender As Object, e As EventArgs) Handles cmdClose.MouseLeave, cmdApply.MouseLeave
        Cursor.Current = Cursors.Default
        Sender.BackColor = p_clrBackColorDefault
    End Sub

    Private Sub CommandButtons_MouseMove(Sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdClose.MouseMove, cmdApply.MouseMove
        Cursor.Current = Cursors.Hand
        Sender.backcolor = p_clrBackColorMove
    End Sub

    Private Sub FrmRPSetResize_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        cmdApply.BackColor = p_clrBackColorDefault
        cmdClose.BackColor = p_clrBackColorDefault
        cmdApply.ForeColor = p_clrFontColorDefault
        cmdClose.ForeColor = p_clrFontColorDefault

        ' Zero means no stored scale. Using 1 keeps the slider value at 120, because values
        ' outside 60 to 300 throw when assigned below.
        If p_dblWidthPer = 0 Then p_dblWidthPer = 1
        If p_dblHeightPer = 0 Then p_dblHeightPer = 1

        'when the shoWidthPer and shoHeightPer are different than 1 the width and height of the Line boxes are different.
        'Therefore, we need to save the original statistics for the line boxes.
        'We will change sizing each time the Apply button is clicked
        'We will always change the original statistics based on the screen change.  
        Dim shoX1 As Double = LineWidth.Location.X
        Dim shoY1 As Double = LineWidth.Location.Y
        Dim shoX2 As Double = lineHeight.Location.X
        Dim shoY2 As Double = lineHeight.Location.Y
        ' These starting positions are the base for all later scaling.
        m_shoX1 = shoX1
        m_shoY1 = shoY1
        m_shoX2 = shoX2
        m_shoY2 = shoY2

        lblWidth.Text = "Width: " & p_dblWidthPer
        lblHeight.Text = "Height: " & p_dblHeightPer

        ' ValueChanged fires here, but RestScreen returns at once because the flag is still zero.
        TrackBar1.Value = CInt(p_dblWidthPer * 120)
        TrackBar2.Value = CInt(p_dblHeightPer * 120)

        'when the TrackBar1.value is changed, it changes the lineWidth.location etc.  
        'We need to skip and not change the location the first pass through 
        m_shoSkipReset = 1

        'this is calling the numbers we need to use to adjust the line boxes for our screen resolution.
        RestScreen()

    End Sub
End Class
