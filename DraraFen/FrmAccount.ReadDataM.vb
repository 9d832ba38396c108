' Loads query results into one of several data holders, chosen by a key string, and keeps ten
' review-assignment labels in step with their combo boxes. Before calling ReadDataM, the caller
' sets m_strSQL and m_strWhichRead. ReadDataM runs that SQL through a new OleDb adapter on
' m_ConnectionM, tries twice more after a pause if it fails, and then clears m_strWhichRead. Each
' combo handler copies the selection into its label and sets m_shoReviewsRemarksChanged unless
' m_shoOnShow is 1. The key, SQL text, connection and change flag are form-level fields, so their
' values carry over between calls.
Partial Public Class FrmAccount

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A new adapter is built on every ReadDataM call from the current m_strSQL and m_ConnectionM.
    ''' Both retries reuse the adapter built for that call, so every attempt runs the same SQL.
    ''' </summary>
    Private m_daDataAdapterM As System.Data.OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Makes up to three attempts to fill the target picked by m_strWhichRead. After a failed
    ''' attempt it waits p_shoTimer * 2 milliseconds, checks the connection, clears the target and
    ''' fills it again; only the third failure shows a message box. No exception leaves the method,
    ''' so after three failures the caller gets an empty or partly filled target and no other
    ''' signal.
    ''' </summary>
    Private Sub ReadDataM()

        ' UCase is applied to both sides, so the key match ignores case: "gar" and "GAR" both pick
        ' m_recSelectGar, while "Garn" is a separate key. Any value that matches no case,
        ' including the reset value written at the end, falls through to m_recSelect.
        Select Case UCase(m_strWhichRead)
            Case UCase("C")
                ' The table is cleared here before the first attempt; each retry clears it again
                ' before filling.
                m_recSelectC.Clear()
            Case UCase("D")
                m_recSelectD.Clear()
            Case UCase("A")
                m_recSelectA.Clear()
            Case UCase("Gar")
                m_recSelectGar.Clear()
            Case UCase("Head")
                m_recSelectHead.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("NS")
                m_recSelectNS.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("W9")
                m_recSelectW9.Clear()
            Case UCase("Z")
                m_recSelectZ.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("P")
                m_recSelectP.Clear()
            Case UCase("Print")
                m_recSelectPrint.Clear()
            Case UCase("Judge")
                m_recSelectJudge.Clear()
            Case UCase("M")
                m_recSelectM.Clear()
            Case UCase("Contact")
                m_recSelectContact.Clear()
            Case UCase("H")
                m_recSelectH.Clear()
            Case UCase("Garn")
                m_recSelectGarn.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' GetConnectionM is called only when the state is Closed or Broken; an Open connection is
        ' used as it is.
        If m_ConnectionM.State = ConnectionState.Closed Or _
           m_ConnectionM.State = ConnectionState.Broken Then
            GetConnectionM()
        End If
        ' The adapter takes the SQL text as it stands at this point, so changing m_strSQL after
        ' this line has no effect on any of the three attempts.
        m_daDataAdapterM = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionM)
        Try
            ' This Select must list the same keys as the clearing Select above. A key added to
            ' only one of them would clear one target and fill a different one.
            Select Case UCase(m_strWhichRead)
                Case UCase("C")
                    m_daDataAdapterM.Fill(m_recSelectC)
                Case UCase("D")
                    m_daDataAdapterM.Fill(m_recSelectD)
                Case UCase("A")
                    m_daDataAdapterM.Fill(m_recSelectA)
                Case UCase("Gar")
                    m_daDataAdapterM.Fill(m_recSelectGar)
                Case UCase("Head")
                    m_daDataAdapterM.Fill(m_recSelectHead)
                Case UCase("R")
                    m_daDataAdapterM.Fill(m_recSelectR)
                Case UCase("U")
                    m_daDataAdapterM.Fill(m_recSelectU)
                Case UCase("NS")
                    m_daDataAdapterM.Fill(m_recSelectNS)
                Case UCase("W")
                    m_daDataAdapterM.Fill(m_recSelectW)
                Case UCase("W9")
                    m_daDataAdapterM.Fill(m_recSelectW9)
                Case UCase("Z")
                    m_daDataAdapterM.Fill(m_recSelectZ)
                Case UCase("2")
                    m_daDataAdapterM.Fill(m_recSelect2)
                Case UCase("P")
                    m_daDataAdapterM.Fill(m_recSelectP)
                Case UCase("Print")
                    m_daDataAdapterM.Fill(m_recSelectPrint)
                Case UCase("Judge")
                    m_daDataAdapterM.Fill(m_recSelectJudge)
                Case UCase("M")
                    m_daDataAdapterM.Fill(m_recSelectM)
                Case UCase("Contact")
                    m_daDataAdapterM.Fill(m_recSelectContact)
                Case UCase("H")
                    m_daDataAdapterM.Fill(m_recSelectH)
                Case UCase("Garn")
                    m_daDataAdapterM.Fill(m_recSelectGarn)
                Case Else
                    m_daDataAdapterM.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds. With p_shoTimer = 500, each retry waits 1000 ms, so
            ' a read that keeps failing blocks the calling thread for about 2000 ms before the
            ' message appears.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            ' The state is checked again because the failed Fill may have left the connection
            ' Closed or Broken.
            If m_ConnectionM.State = ConnectionState.Closed Or _
               m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("C")
                        ' Fill adds rows to whatever the target already holds, so clearing here
                        ' drops any rows the failed attempt managed to add before the retry fills
                        ' it again.
                        m_recSelectC.Clear()
                        m_daDataAdapterM.Fill(m_recSelectC)
                    Case UCase("D")
                        m_recSelectD.Clear()
                        m_daDataAdapterM.Fill(m_recSelectD)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapterM.Fill(m_recSelectA)
                    Case UCase("Gar")
                        m_recSelectGar.Clear()
                        m_daDataAdapterM.Fill(m_recSelectGar)
                    Case UCase("Head")
                        m_recSelectHead.Clear()
                        m_daDataAdapterM.Fill(m_recSelectHead)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapterM.Fill(m_recSelectR)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterM.Fill(m_recSelectU)
                    Case UCase("NS")
                        m_recSelectNS.Clear()
                        m_daDataAdapterM.Fill(m_recSelectNS)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterM.Fill(m_recSelectW)
                    Case UCase("W9")
                        m_recSelectW9.Clear()
                        m_daDataAdapterM.Fill(m_recSelectW9)
                    Case UCase("Z")
                        m_recSelectZ.Clear()
                        m_daDataAdapterM.Fill(m_recSelectZ)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterM.Fill(m_recSelect2)
                    Case UCase("P")
                        m_recSelectP.Clear()
                        m_daDataAdapterM.Fill(m_recSelectP)
                    Case UCase("Print")
                        m_recSelectPrint.Clear()
                        m_daDataAdapterM.Fill(m_recSelectPrint)
                    Case UCase("Judge")
                        m_recSelectJudge.Clear()
                        m_daDataAdapterM.Fill(m_recSelectJudge)
                    Case UCase("M")
                        m_recSelectM.Clear()
                        m_daDataAdapterM.Fill(m_recSelectM)
                    Case UCase("Contact")
                        m_recSelectContact.Clear()
                        m_daDataAdapterM.Fill(m_recSelectContact)
                    Case UCase("H")
                        m_recSelectH.Clear()
                        m_daDataAdapterM.Fill(m_recSelectH)
                    Case UCase("Garn")
                        m_recSelectGarn.Clear()
                        m_daDataAdapterM.Fill(m_recSelectGarn)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterM.Fill(m_recSelect)
                End Select
            Catch exSecond As Exception
                ' This is the second pause, the same length as the first; the attempt below is the
                ' last one and follows the same clear-then-fill steps.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionM.State = ConnectionState.Closed Or _
                   m_ConnectionM.State = ConnectionState.Broken Then
                    GetConnectionM()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("C")
                            m_recSelectC.Clear()
                            m_daDataAdapterM.Fill(m_recSelectC)
                        Case UCase("D")
                            m_recSelectD.Clear()
                            m_daDataAdapterM.Fill(m_recSelectD)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapterM.Fill(m_recSelectA)
                        Case UCase("Gar")
                            m_recSelectGar.Clear()
                            m_daDataAdapterM.Fill(m_recSelectGar)
                        Case UCase("Head")
                            m_recSelectHead.Clear()
                            m_daDataAdapterM.Fill(m_recSelectHead)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapterM.Fill(m_recSelectR)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterM.Fill(m_recSelectU)
                        Case UCase("NS")
                            m_recSelectNS.Clear()
                            m_daDataAdapterM.Fill(m_recSelectNS)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterM.Fill(m_recSelectW)
                        Case UCase("W9")
                            m_recSelectW9.Clear()
                            m_daDataAdapterM.Fill(m_recSelectW9)
                        Case UCase("Z")
                            m_recSelectZ.Clear()
                            m_daDataAdapterM.Fill(m_recSelectZ)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapterM.Fill(m_recSelect2)
                        Case UCase("P")
                            m_recSelectP.Clear()
                            m_daDataAdapterM.Fill(m_recSelectP)
                        Case UCase("Print")
                            m_recSelectPrint.Clear()
                            m_daDataAdapterM.Fill(m_recSelectPrint)
                        Case UCase("Judge")
                            m_recSelectJudge.Clear()
                            m_daDataAdapterM.Fill(m_recSelectJudge)
                        Case UCase("M")
                            m_recSelectM.Clear()
                            m_daDataAdapterM.Fill(m_recSelectM)
                        Case UCase("Contact")
                            m_recSelectContact.Clear()
                            m_daDataAdapterM.Fill(m_recSelectContact)
                        Case UCase("H")
                            m_recSelectH.Clear()
                            m_daDataAdapterM.Fill(m_recSelectH)
                        Case UCase("Garn")
                            m_recSelectGarn.Clear()
                            m_daDataAdapterM.Fill(m_recSelectGarn)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterM.Fill(m_recSelect)
                    End Select
                Catch ExThird As Exception
                    ' Reached only after all three attempts fail. The text combines
                    ' m_strErrorLine, the Err number, the last exception's message, stack trace
                    ' and source, and the failing SQL. Once the box is dismissed, execution goes
                    ' on to the reset below.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " _
                   & Trim(Str(Err.Number)) & "    " & ExThird.Message & "    " & ExThird.StackTrace & "    " & ExThird.Source & _
                   "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, )
                End Try
            End Try
        End Try

        ' This runs after a success and after the final failure alike, so each caller must set
        ' m_strWhichRead again. A caller that sets only m_strSQL gets its rows in m_recSelect.
        m_strWhichRead = ""
    End Sub
    ''' <summary>
    ''' Copies the first combo's selected text into its label, then marks a change. Because sender
    ''' is typed Object, sender.text is resolved late-bound at run time.
    ''' </summary>
    Private Sub CboReviewAssigned1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReviewAssigned1.SelectedIndexChanged

        lblReviewAssigned1.Text = sender.text
        ' The label is updated before this check, so it still changes while m_shoOnShow is 1; only
        ' the change flag is skipped then.
        If m_shoOnShow = 1 Then Exit Sub
        ' These handlers only ever set the flag to 1 and never clear it, so once any combo changes
        ' it stays set until other code resets it.
        m_shoReviewsRemarksChanged = 1

    End Sub
    ''' <summary>
    ''' Same steps as the first handler, for the second combo and its label.
    ''' </summary>
    Private Sub CboReviewAssigned2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReviewAssigned2.SelectedIndexChanged

        lblReviewAssigned2.Text = sender.text
        ' Selections made while m_shoOnShow is 1 update the label but do not count as changes.
        If m_shoOnShow = 1 Then Exit Sub
        m_shoReviewsRemarksChanged = 1

    End Sub
    ''' <summary>
    ''' Third combo and label, handled the same way; all ten handlers write the same change flag.
    ''' </summary>
    Private Sub CboReviewAssigned3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReviewAssigned3.SelectedIndexChanged

        lblReviewAssigned3.Text = sender.text
        If m_shoOnShow = 1 Then Exit Sub
        m_shoReviewsRemarksChanged = 1

    End Sub
    ''' <summary>
    ''' Fourth combo and label; the label is updated even when the flag update is skipped.
    ''' </summary>
    Private Sub CboReviewAssigned4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReviewAssigned4.SelectedIndexChanged

        lblReviewAssigned4.Text = sender.text
        If m_shoOnShow = 1 Then Exit Sub
        m_shoReviewsRemarksChanged = 1

    End Sub
    ''' <summary>
    ''' Fifth combo and label, handled the same way as the others.
    ''' </summary>
    Private Sub CboReviewAssigned5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReviewAssigned5.SelectedIndexChanged

        lblReviewAssigned5.Text = sender.text
        If m_shoOnShow = 1 Then Exit Sub
        m_shoReviewsRemarksChanged = 1

    End Sub
    ''' <summary>
    ''' Sixth combo and label; sender is the combo itself, so its current text goes into the label.
    ''' </summary>
    Private Sub CboReviewAssigned6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReviewAssigned6.SelectedIndexChanged

        lblReviewAssigned6.Text = sender.text
        If m_shoOnShow = 1 Then Exit Sub
        m_shoReviewsRemarksChanged = 1

    End Sub
    ''' <summary>
    ''' Seventh combo and label, handled the same way as the others.
    ''' </summary>
    Private Sub CboReviewAssigned7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReviewAssigned7.SelectedIndexChanged

        lblReviewAssigned7.Text = sender.text
        If m_shoOnShow = 1 Then Exit Sub
        m_shoReviewsRemarksChanged = 1

    End Sub
    ''' <summary>
    ''' Eighth combo and label; the flag is set only when m_shoOnShow is not 1.
    ''' </summary>
    Private Sub CboReviewAssigned8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReviewAssigned8.SelectedIndexChanged

        lblReviewAssigned8.Text = sender.text
        If m_shoOnShow = 1 Then Exit Sub
        m_shoReviewsRemarksChanged = 1

    End Sub
    ''' <summary>
    ''' Ninth combo and label, handled the same way as the others.
    ''' </summary>
    Private Sub CboReviewAssigned9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReviewAssigned9.SelectedIndexChanged

        lblReviewAssigned9.Text = sender.text
        If m_shoOnShow = 1 Then Exit Sub
        m_shoReviewsRemarksChanged = 1

    End Sub
    ''' <summary>
    ''' Tenth combo and label. A change in any of the ten combos sets the one shared
    ''' m_shoReviewsRemarksChanged flag.
    ''' </summary>
    Private Sub CboReviewAssigned10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReviewAssigned10.SelectedIndexChanged

        lblReviewAssigned10.Text = sender.text
        If m_shoOnShow = 1 Then Exit Sub
        m_shoReviewsRemarksChanged = 1

    End Sub
End Class
