' Holds the score form's data access and display code. ReadData fills one of two shared tables
' from either a local connection or one of five numbered online databases, after OnlineSQL quotes
' the boolean literals in the query for the online path. The GetConnection routines reopen a
' dropped connection and keep retrying until the user gives up, which closes the form. PopPoints
' copies 25 pairs of criminal and dollar points into labels and sums them, and CloseConnections
' shuts every connection the form uses. On load, SetResolution rescales the controls and the
' per-database local/online flags are copied for ReadData to check.
Partial Public Class FrmScore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilt by every ReadData call around the current m_strSQL and the connection chosen for
    ''' that call, then reused for each Fill retry in that call.
    ''' </summary>
    Dim m_daDataAdapter As OleDb.OleDbDataAdapter  'ADO data adapter object
    ''' <summary>
    ''' Query text that callers set before ReadData; OnlineSQL rewrites it in place for online
    ''' databases, so after the call it may differ from what was assigned.
    ''' </summary>
    Dim m_strSQL As String
    ''' <summary>
    ''' Set to 1 by the connection routines just before they close the form after the user declines
    ''' to reconnect.
    ''' </summary>
    Dim m_shoSkipShutDown As Int16
    ''' <summary>
    ''' Included as-is in the final ReadData error message; this file never assigns it.
    ''' </summary>
    Dim m_strErrorLine As String
    ''' <summary>
    ''' Database number 1 to 5 for the next ReadData; 0 (Nothing) means use p_shoDataBase, and
    ''' ReadData sets it back to 0 when it finishes.
    ''' </summary>
    Dim m_shoUseDatabase As Int16
    ''' <summary>
    ''' "1" sends ReadData results to m_recSelect1; any other value, including an empty one, sends
    ''' them to m_recSelect.
    ''' </summary>
    Dim m_strWhichRead As String

    ''' <summary>
    ''' Score rows 22 to 25 are declared here and filled by PopPoints along with rows 1 to 21.
    ''' </summary>
    Friend WithEvents lblCriminalScore22 As Label
    Friend WithEvents lblDollarScore22 As Label
    Friend WithEvents lblCriminalScore23 As Label
    Friend WithEvents lblDollarScore23 As Label
    Friend WithEvents lblCriminalScore24 As Label
    Friend WithEvents lblDollarScore24 As Label
    Friend WithEvents lblCriminalScore25 As Label
    Friend WithEvents lblDollarScore25 As Label

    ''' <summary>
    ''' Reopens online connection 4 for ReadData when its state is Closed or Broken, leaving any
    ''' other state alone.
    ''' </summary>
    Private Sub GetConnectionDB4()
        Dim shoRetry As Int16
        Dim strMsg As String
        Dim strTitle As String
        Dim msgStyle As MsgBoxStyle
        Dim msgResponse As MsgBoxResult

        ' Any failure jumps to the handler, which Resumes at the statement that failed, so the
        ' Close/Open pair is retried rather than skipped.
        On Error GoTo DBCloseErr
        ' A Broken connection must be closed before it can be reopened, so the Close comes before
        ' the Open.
        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB4.State = ConnectionState.Closed Then m_ConnectionDB4.Open()

        Exit Sub

DBCloseErr:
        ' The counter is local, so it counts failures within one call: failures 1 to 9 retry
        ' silently, and the 10th shows the prompt. After a Yes, each later failure has a count of
        ' 11 or more and prompts again at once.
        shoRetry = shoRetry + 1
        If shoRetry < 10 Then Resume

        Cursor.Current = Cursors.Default
        strMsg = "Online server is busy. Do you want to try to reconnect?"
        msgStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        msgResponse = MsgBox(strMsg, msgStyle, strTitle)
        ' On No, the form closes and the routine returns to its caller; on Yes, the wait cursor is
        ' restored and the failing statement runs again.
        If msgResponse = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same retry-and-prompt logic as GetConnectionDB4, applied to online connection 5.
    ''' </summary>
    Private Sub GetConnectionDB5()
        Dim shoRetry As Int16
        Dim strMsg As String
        Dim strTitle As String
        Dim msgStyle As MsgBoxStyle
        Dim msgResponse As MsgBoxResult

        On Error GoTo DBCloseErr
        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionDB5.State = ConnectionState.Closed Then m_ConnectionDB5.Open()

        Exit Sub

DBCloseErr:
        shoRetry = shoRetry + 1
        If shoRetry < 10 Then Resume

        Cursor.Current = Cursors.Default
        strMsg = "Online server is busy. Do you want to try to reconnect?"
        msgStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        msgResponse = MsgBox(strMsg, msgStyle, strTitle)
        If msgResponse = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same retry-and-prompt logic for connection W, but with a local-server message. This is the
    ''' only one of the three that restores the default cursor after a successful open.
    ''' </summary>
    Private Sub GetConnectionW()
        Dim shoRetry As Int16
        Dim strMsg As String
        Dim strTitle As String
        Dim msgStyle As MsgBoxStyle
        Dim msgResponse As MsgBoxResult

        On Error GoTo DBCloseErr
        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionW.State = ConnectionState.Closed Then m_ConnectionW.Open()

        Cursor.Current = Cursors.Default
        Exit Sub

DBCloseErr:
        shoRetry = shoRetry + 1
        If shoRetry < 10 Then Resume

        Cursor.Current = Cursors.Default
        strMsg = "Your local server is busy (W). Do you want to try to reconnect?"
        msgStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        msgResponse = MsgBox(strMsg, msgStyle, strTitle)
        If msgResponse = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub


    ''' <summary>
    ''' Shows each of the 25 criminal and dollar point values in its numbered label pair, then
    ''' writes the sums of both arrays over indices 1 to 25 into the total labels.
    ''' </summary>
    Private Sub PopPoints()
        Dim shoTotalC As Int16
        Dim shototald As Int16
        Dim intCounter As Long

        ' Index 0 of each points array is never shown; the rows start at 1.
        Me.lblCriminalScore1.Text = m_shoPointsC(1)
        Me.lblDollarScore1.Text = m_shoPointsD(1)

        Me.lblCriminalScore2.Text = m_shoPointsC(2)
        Me.lblDollarScore2.Text = m_shoPointsD(2)

        Me.lblCriminalScore3.Text = m_shoPointsC(3)
        Me.lblDollarScore3.Text = m_shoPointsD(3)

        Me.lblCriminalScore4.Text = m_shoPointsC(4)
        Me.lblDollarScore4.Text = m_shoPointsD(4)

        Me.lblCriminalScore5.Text = m_shoPointsC(5)
        Me.lblDollarScore5.Text = m_shoPointsD(5)

        Me.lblCriminalScore6.Text = m_shoPointsC(6)
        Me.lblDollarScore6.Text = m_shoPointsD(6)

        Me.lblCriminalScore7.Text = m_shoPointsC(7)
        Me.lblDollarScore7.Text = m_shoPointsD(7)

        Me.lblCriminalScore8.Text = m_shoPointsC(8)
        Me.lblDollarScore8.Text = m_shoPointsD(8)

        Me.lblCriminalScore9.Text = m_shoPointsC(9)
        Me.lblDollarScore9.Text = m_shoPointsD(9)

        Me.lblCriminalScore10.Text = m_shoPointsC(10)
        Me.lblDollarScore10.Text = m_shoPointsD(10)

        Me.lblCriminalScore11.Text = m_shoPointsC(11)
        Me.lblDollarScore11.Text = m_shoPointsD(11)

        Me.lblCriminalScore12.Text = m_shoPointsC(12)
        Me.lblDollarScore12.Text = m_shoPointsD(12)

        Me.lblCriminalScore13.Text = m_shoPointsC(13)
        Me.lblDollarScore13.Text = m_shoPointsD(13)

        Me.lblCriminalScore14.Text = m_shoPointsC(14)
        Me.lblDollarScore14.Text = m_shoPointsD(14)

        Me.lblCriminalScore15.Text = m_shoPointsC(15)
        Me.lblDollarScore15.Text = m_shoPointsD(15)

        Me.lblCriminalScore16.Text = m_shoPointsC(16)
        Me.lblDollarScore16.Text = m_shoPointsD(16)

        Me.lblCriminalScore17.Text = m_shoPointsC(17)
        Me.lblDollarScore17.Text = m_shoPointsD(17)

        Me.lblCriminalScore18.Text = m_shoPointsC(18)
        Me.lblDollarScore18.Text = m_shoPointsD(18)

        Me.lblCriminalScore19.Text = m_shoPointsC(19)
        Me.lblDollarScore19.Text = m_shoPointsD(19)

        Me.lblCriminalScore20.Text = m_shoPointsC(20)
        Me.lblDollarScore20.Text = m_shoPointsD(20)

        Me.lblCriminalScore21.Text = m_shoPointsC(21)
        Me.lblDollarScore21.Text = m_shoPointsD(21)

        Me.lblCriminalScore22.Text = m_shoPointsC(22)
        Me.lblDollarScore22.Text = m_shoPointsD(22)

        Me.lblCriminalScore23.Text = m_shoPointsC(23)
        Me.lblDollarScore23.Text = m_shoPointsD(23)

        Me.lblCriminalScore24.Text = m_shoPointsC(24)
        Me.lblDollarScore24.Text = m_shoPointsD(24)

        Me.lblCriminalScore25.Text = m_shoPointsC(25)
        Me.lblDollarScore25.Text = m_shoPointsD(25)

        'figure totals
        For intCounter = 1 To 25
            ' The totals are Int16, so a sum above 32767 raises an overflow error instead of
            ' wrapping.
            shoTotalC = shoTotalC + m_shoPointsC(intCounter)
            shototald = shototald + m_shoPointsD(intCounter)
        Next intCounter

        Me.lblCriminalTotal.Text = shoTotalC
        Me.lblDollarTotal.Text = shototald

    End Sub

    ''' <summary>
    ''' Closes each of the seven connections only when it is Open or Broken, so connections that are
    ''' already closed or in another state are left untouched.
    ''' </summary>
    Private Sub CloseConnections()



        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then

            m_Connection.Close()

        End If

        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then

            m_ConnectionDB1.Close()

        End If

        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then

            m_ConnectionDB2.Close()

        End If

        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then

            m_ConnectionDB3.Close()

        End If

        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then

            m_ConnectionDB4.Close()

        End If

        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then

            m_ConnectionDB5.Close()

        End If

        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then

            m_ConnectionW.Close()

        End If


    End Sub


    ''' <summary>
    ''' Quotes the boolean literals in m_strSQL for online databases. It is skipped when
    ''' p_shoUseLocalOnline marks the current database as 1.
    ''' </summary>
    Private Sub OnlineSQL()


        Dim lngPos As Long

        ' This checks p_shoUseLocalOnline, while ReadData chooses the branch by m_shoUseLO, so the
        ' rewrite happens only when both flags allow it.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        Do

            ' The search is done on an uppercased copy, so "= true" also matches; the replacement
            ' always writes the uppercase quoted form.
            lngPos = InStr(UCase$(m_strSQL), "= TRUE")

            ' Keeps the text before the match, inserts the quoted literal, and keeps the text
            ' after the 6-character pattern. Example: "WHERE A = TRUE" (length 14) matches at 9,
            ' giving Left 8 + "= 'TRUE'" + Right 14-9-5=0, which is "WHERE A = 'TRUE'". The next
            ' search fails because of the quote, which ends the loop.
            If lngPos > 0 Then m_strSQL = Microsoft.VisualBasic.Left$(m_strSQL, lngPos - 1) & "= 'TRUE'" & Microsoft.VisualBasic.Right$(m_strSQL, Len(m_strSQL) - lngPos - 5)


        Loop Until lngPos = 0

        Do

            lngPos = InStr(UCase$(m_strSQL), ", TRUE")

            If lngPos > 0 Then m_strSQL = Microsoft.VisualBasic.Left$(m_strSQL, lngPos - 1) & ", 'TRUE'" & Microsoft.VisualBasic.Right$(m_strSQL, Len(m_strSQL) - lngPos - 5)


        Loop Until lngPos = 0

        Do

            lngPos = InStr(UCase$(m_strSQL), "= FALSE")

            If lngPos > 0 Then m_strSQL = Microsoft.VisualBasic.Left$(m_strSQL, lngPos - 1) & "= 'FALSE'" & Microsoft.VisualBasic.Right$(m_strSQL, Len(m_strSQL) - lngPos - 6)


        Loop Until lngPos = 0

        Do

            lngPos = InStr(UCase$(m_strSQL), ", FALSE")

            If lngPos > 0 Then m_strSQL = Microsoft.VisualBasic.Left$(m_strSQL, lngPos - 1) & ", 'FALSE'" & Microsoft.VisualBasic.Right$(m_strSQL, Len(m_strSQL) - lngPos - 6)


        Loop Until lngPos = 0

        ' The pattern here is 8 characters long, hence the -7. None of the earlier "= FALSE"
        ' passes can match "<> FALSE", so this pass must handle it.
        Do

            lngPos = InStr(UCase$(m_strSQL), "<> FALSE")

            If lngPos > 0 Then m_strSQL = Microsoft.VisualBasic.Left$(m_strSQL, lngPos - 1) & "<> 'FALSE'" & Microsoft.VisualBasic.Right$(m_strSQL, Len(m_strSQL) - lngPos - 7)


        Loop Until lngPos = 0


    End Sub

    ''' <summary>
    ''' Rescales the controls first, lets the form repaint, then copies the global per-database
    ''' local/online flags for databases 1 to 5 into the form's own array, which ReadData reads.
    ''' </summary>
    Private Sub FrmScore_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        Dim intCount As Int16

        SetResolution()
        System.Windows.Forms.Application.DoEvents()

        For intCount = 1 To 5

            m_shoUseLO(intCount) = p_shoUseLO(intCount)

        Next
    End Sub

    ''' <summary>
    ''' Scales the position, size and font of each control directly on the form by the global width
    ''' and height ratios.
    ''' </summary>
    Private Sub SetResolution()
        '* this sub will loop through all controls on the
        '* form and set the new Top,Left,Width,Height and Font.Size
        Dim dblWidthPer As Double
        Dim dblHeightPer As Double
        Dim sngNewFontSize As Short


        Dim sngHeightListBox As Double

        dblWidthPer = p_dblWidthPer
        dblHeightPer = p_dblHeightPer

        ' A ratio of 0 (not set) is treated as 1, so unscaled forms keep their design layout.
        If dblWidthPer = 0.0 Then dblWidthPer = 1
        If dblHeightPer = 0.0 Then dblHeightPer = 1

        '* Loop trough controls
        If dblWidthPer = 1 And dblHeightPer = 1 Then
        Else
            ' When both ratios are 1 nothing changes, so the loop is skipped.
            Dim ct As Control
            For Each ct In Controls
                ' Panels and group boxes keep their font size but are still moved and resized
                ' below; controls inside them are not visited by this loop.
                If UCase$(ct.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase$(ct.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    ' The list box height is taken before its font is replaced, so it comes from
                    ' the designed height rather than any height the box adopts after the font
                    ' change.
                    If UCase$(ct.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then sngHeightListBox = (ct.Size.Height * dblHeightPer) + 1
                    ' Fonts scale with the height ratio only, and CShort rounds. For example, 8.25
                    ' × 1.25 = 10.3125 becomes size 10.
                    sngNewFontSize = CShort(ct.Font.Size * dblHeightPer)
                    ct.Font = New Drawing.Font(ct.Font.FontFamily, sngNewFontSize, ct.Font.Style)
                End If

                ' Example: with ratios 1.5 wide and 1.25 high, a control at (100, 40) moves to
                ' (150, 50).
                ct.Location = New System.Drawing.Point(CInt(ct.Location.X * dblWidthPer), CInt(ct.Location.Y * dblHeightPer))
                If UCase$(ct.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ct.Height = CInt(sngHeightListBox)
                    ct.Width = CInt(ct.Size.Width * dblWidthPer)
                Else
                    ct.Height = CInt(ct.Size.Height * dblHeightPer)
                    ct.Width = CInt(ct.Size.Width * dblWidthPer)
                End If


                ' Pumps messages after each control so the form can repaint during the rescale.
                System.Windows.Forms.Application.DoEvents()

            Next ct
        End If
    End Sub
    ''' <summary>
    ''' Callers set m_strSQL, m_strWhichRead and optionally m_shoUseDatabase, then call this. It
    ''' picks a connection, tries the Fill up to three times, and reports the error on the third
    ''' failure.
    ''' </summary>
    Private Sub ReadData()


        ' The target table is emptied before the first Fill so old rows from an earlier query are
        ' not mixed with new ones.
        Select Case UCase$(m_strWhichRead)
            Case UCase$("1")
                m_recSelect1.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' Nothing on an Int16 is 0, so an unset database number falls back to the global default.
        If m_shoUseDatabase = Nothing Then m_shoUseDatabase = p_shoDataBase

        ' Flag 1 uses the single local connection with the SQL unchanged; any other value uses the
        ' numbered online connection after OnlineSQL rewrites the query.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then

            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()

            m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)

        Else

            Call OnlineSQL()

            ' Only database numbers 1 to 5 create an adapter in this branch.
            Select Case m_shoUseDatabase

                Case 1

                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)

                Case 2

                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)

                Case 3

                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4

                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)

                Case 5

                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)

            End Select

        End If


        ' Each failed attempt waits p_shoTimer × 2 milliseconds, reopens the chosen connection if
        ' it is Closed or Broken, then clears the table and fills it again with the same adapter.
        Try
            Select Case UCase$(m_strWhichRead)
                Case UCase$("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select


        Catch excep As Exception

            ' Example: with p_shoTimer = 500, each retry waits 1000 ms, so three failures add
            ' about two seconds before the message.
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            If m_shoUseLO(m_shoUseDatabase) = 1 Then

                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            Else

                Select Case m_shoUseDatabase

                    Case 1

                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()

                    Case 2

                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()

                    Case 3

                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()

                    Case 4

                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()

                    Case 5

                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()

                End Select

            End If

            ' Clearing before the refill drops any rows that the failed Fill may have already
            ' added.
            Try
                Select Case UCase$(m_strWhichRead)
                    Case UCase$("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch excep1 As Exception

                System.Threading.Thread.Sleep(p_shoTimer * 2)

                If m_shoUseLO(m_shoUseDatabase) = 1 Then

                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Else

                    Select Case m_shoUseDatabase

                        Case 1

                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()

                        Case 2

                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()

                        Case 3

                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()

                        Case 4

                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()

                        Case 5

                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()

                    End Select

                End If

                ' This is the third and last attempt; its failure is reported, not retried.
                Try
                    Select Case UCase$(m_strWhichRead)
                        Case UCase$("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch excep2 As Exception
                    ' The message carries the error line field, error number, exception text,
                    ' stack trace, source and the final SQL, so the rewritten online form of the
                    ' query is what gets shown.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & excep2.Message & "    " & excep2.StackTrace & "    " & excep2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at " & "support@helpdesk.example. Send error message and what you were doing at the time of the error. " & "You should now close and restart DraraFen.", MsgBoxStyle.Critical)

                End Try
            End Try
        End Try

        ' Resetting to 0 makes the next call use p_shoDataBase again unless the caller sets a
        ' database number first.
        m_shoUseDatabase = Nothing

    End Sub

End Class
