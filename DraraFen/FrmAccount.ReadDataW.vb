' Runs the caller's m_strSQL for the form in two ways. ReadDataW loads the rows through
' m_ConnectionW into one of many tables, chosen by the text key m_strWhichRead, and WriteDataM
' executes the statement through m_commandM on m_ConnectionM. Callers set m_strSQL, and for reads
' the key, before calling. Both methods reopen a closed or broken connection and make up to three
' attempts, pausing p_shoTimer * 2 milliseconds before each retry. They end with a message box
' rather than an exception. ReadDataW clears its key on return, while WriteDataM leaves its result
' in m_lngReturn.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Threading
Imports Microsoft.Office.Interop


Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaced by a new adapter on every ReadDataW call and kept in a field so all three attempts
    ''' share one instance. After a call it still refers to the last adapter built.
    ''' </summary>
    Dim m_daDataAdapterW As OleDbDataAdapter

    ''' <summary>
    ''' Runs m_strSQL into the table chosen by m_strWhichRead, with up to three attempts. Failures
    ''' are shown in a message box, not thrown, so on total failure the caller gets the cleared
    ''' table back with no error.
    ''' </summary>
    Private Sub ReadDataW()

        ' Clear before filling, because Fill adds rows to what is already in the table and would
        ' mix old and new results.
        Select Case UCase(m_strWhichRead)
            ' UCase on both sides makes the match ignore case, so "w9" and "W9" both select
            ' m_recSelectW9. Keys must match whole: "Garn" does not match the "Gar" case, because
            ' Select Case compares the full strings.
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("C")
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

            ' An empty key, or any key not listed, lands here. ReadOnline also knows the keys
            ' "Lock" and "E", but this method does not list them, so ReadDataW clears and fills
            ' m_recSelect for them.
            Case Else
                ' m_recSelect is the fallback table for every read whose key is not listed. After
                ' a call it holds the result of whichever unlisted read ran last.
                m_recSelect.Clear()

        End Select

        ' The connection is reopened only when Closed or Broken. Any other state is passed to the
        ' adapter as it stands.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        ' The adapter is built once with m_strSQL, so every retry below runs the same query.
        m_daDataAdapterW = New OleDbDataAdapter(m_strSQL, m_ConnectionW)

        ' First attempt. When the connection is already open, Fill leaves it open afterwards, so
        ' it stays ready for the next read on the same connection.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterW.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapterW.Fill(m_recSelect2)
                Case UCase("C")
                    m_daDataAdapterW.Fill(m_recSelectC)
                Case UCase("D")
                    m_daDataAdapterW.Fill(m_recSelectD)
                Case UCase("A")
                    m_daDataAdapterW.Fill(m_recSelectA)
                Case UCase("Gar")
                    m_daDataAdapterW.Fill(m_recSelectGar)
                Case UCase("Head")
                    m_daDataAdapterW.Fill(m_recSelectHead)
                Case UCase("R")
                    m_daDataAdapterW.Fill(m_recSelectR)
                Case UCase("U")
                    m_daDataAdapterW.Fill(m_recSelectU)
                Case UCase("NS")
                    m_daDataAdapterW.Fill(m_recSelectNS)
                Case UCase("W")
                    m_daDataAdapterW.Fill(m_recSelectW)
                Case UCase("W9")
                    m_daDataAdapterW.Fill(m_recSelectW9)
                Case UCase("Z")
                    m_daDataAdapterW.Fill(m_recSelectZ)
                Case UCase("P")
                    m_daDataAdapterW.Fill(m_recSelectP)
                Case UCase("Print")
                    m_daDataAdapterW.Fill(m_recSelectPrint)
                Case UCase("Judge")
                    m_daDataAdapterW.Fill(m_recSelectJudge)
                Case UCase("M")
                    m_daDataAdapterW.Fill(m_recSelectM)
                Case UCase("Contact")
                    m_daDataAdapterW.Fill(m_recSelectContact)
                Case UCase("H")
                    m_daDataAdapterW.Fill(m_recSelectH)
                Case UCase("Garn")
                    m_daDataAdapterW.Fill(m_recSelectGarn)

                Case Else
                    ' This matches the Case Else of the clearing step, and both lists hold the
                    ' same keys, so the table filled is the one just cleared.
                    m_daDataAdapterW.Fill(m_recSelect)

            End Select
        Catch ex As Exception
            ' Thread.Sleep counts milliseconds. For example, p_shoTimer = 500 gives a 1000 ms
            ' pause here and again before the third try, so up to 2000 ms of waiting comes before
            ' the error shows.
            Thread.Sleep(p_shoTimer * 2)
            ' The check runs again because the failed Fill may have left the connection closed or
            ' broken.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            ' Second attempt, reached only when the first Fill threw. The exception ex is not
            ' reported anywhere.
            Try
                ' Same key-to-table mapping as the first attempt, in a different order. Any table
                ' added above must also be added here and in the third attempt.
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Each retry clears its table again before Fill, because the failed
                        ' attempt may have added some rows before it threw, and Fill would add the
                        ' full result on top of them.
                        m_recSelect1.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1)
                    Case UCase("C")
                        m_recSelectC.Clear()
                        m_daDataAdapterW.Fill(m_recSelectC)
                    Case UCase("D")
                        m_recSelectD.Clear()
                        m_daDataAdapterW.Fill(m_recSelectD)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapterW.Fill(m_recSelectA)
                    Case UCase("Gar")
                        m_recSelectGar.Clear()
                        m_daDataAdapterW.Fill(m_recSelectGar)
                    Case UCase("Head")
                        m_recSelectHead.Clear()
                        m_daDataAdapterW.Fill(m_recSelectHead)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapterW.Fill(m_recSelectR)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterW.Fill(m_recSelectU)
                    Case UCase("NS")
                        m_recSelectNS.Clear()
                        m_daDataAdapterW.Fill(m_recSelectNS)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterW.Fill(m_recSelectW)
                    Case UCase("W9")
                        m_recSelectW9.Clear()
                        m_daDataAdapterW.Fill(m_recSelectW9)
                    Case UCase("Z")
                        m_recSelectZ.Clear()
                        m_daDataAdapterW.Fill(m_recSelectZ)
                    ' Key "2" sits later in this list than in the first attempt. Every key is
                    ' distinct, so the order of the cases does not change which table is filled.
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterW.Fill(m_recSelect2)
                    Case UCase("P")
                        m_recSelectP.Clear()
                        m_daDataAdapterW.Fill(m_recSelectP)
                    Case UCase("Print")
                        m_recSelectPrint.Clear()
                        m_daDataAdapterW.Fill(m_recSelectPrint)
                    Case UCase("Judge")
                        m_recSelectJudge.Clear()
                        m_daDataAdapterW.Fill(m_recSelectJudge)
                    Case UCase("M")
                        m_recSelectM.Clear()
                        m_daDataAdapterW.Fill(m_recSelectM)
                    Case UCase("Contact")
                        m_recSelectContact.Clear()
                        m_daDataAdapterW.Fill(m_recSelectContact)
                    Case UCase("H")
                        m_recSelectH.Clear()
                        m_daDataAdapterW.Fill(m_recSelectH)
                    Case UCase("Garn")
                        m_recSelectGarn.Clear()
                        m_daDataAdapterW.Fill(m_recSelectGarn)

                    ' As in the first attempt, an empty or unknown key is retried into
                    ' m_recSelect.
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterW.Fill(m_recSelect)

                End Select
            Catch ex2 As Exception
                ' Second pause. With p_shoTimer = 250, each pause lasts 500 ms, so a read that
                ' keeps failing waits 1000 ms in all before its third attempt.
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                ' Third and last attempt. Only an exception thrown here reaches the message box,
                ' and the exceptions from the first two attempts are dropped.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterW.Fill(m_recSelect1)
                        Case UCase("C")
                            m_recSelectC.Clear()
                            m_daDataAdapterW.Fill(m_recSelectC)
                        Case UCase("D")
                            m_recSelectD.Clear()
                            m_daDataAdapterW.Fill(m_recSelectD)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapterW.Fill(m_recSelectA)
                        Case UCase("Gar")
                            m_recSelectGar.Clear()
                            m_daDataAdapterW.Fill(m_recSelectGar)
                        Case UCase("Head")
                            m_recSelectHead.Clear()
                            m_daDataAdapterW.Fill(m_recSelectHead)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapterW.Fill(m_recSelectR)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterW.Fill(m_recSelectU)
                        Case UCase("NS")
                            m_recSelectNS.Clear()
                            m_daDataAdapterW.Fill(m_recSelectNS)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterW.Fill(m_recSelectW)
                        Case UCase("W9")
                            m_recSelectW9.Clear()
                            m_daDataAdapterW.Fill(m_recSelectW9)
                        Case UCase("Z")
                            m_recSelectZ.Clear()
                            m_daDataAdapterW.Fill(m_recSelectZ)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapterW.Fill(m_recSelect2)
                        Case UCase("P")
                            m_recSelectP.Clear()
                            m_daDataAdapterW.Fill(m_recSelectP)
                        Case UCase("Print")
                            m_recSelectPrint.Clear()
                            m_daDataAdapterW.Fill(m_recSelectPrint)
                        Case UCase("Judge")
                            m_recSelectJudge.Clear()
                            m_daDataAdapterW.Fill(m_recSelectJudge)
                        Case UCase("M")
                            m_recSelectM.Clear()
                            m_daDataAdapterW.Fill(m_recSelectM)
                        Case UCase("Contact")
                            m_recSelectContact.Clear()
                            m_daDataAdapterW.Fill(m_recSelectContact)
                        Case UCase("H")
                            m_recSelectH.Clear()
                            m_daDataAdapterW.Fill(m_recSelectH)
                        Case UCase("Garn")
                            m_recSelectGarn.Clear()
                            m_daDataAdapterW.Fill(m_recSelectGarn)

                        ' Final fallback to m_recSelect. If this Fill fails, the table keeps
                        ' whatever rows this last attempt added before the error, which is none
                        ' when it fails before reading a row.
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterW.Fill(m_recSelect)

                    End Select
                Catch exError As Exception
                    ' The final failure is reported with the exception details and the SQL text,
                    ' then the method returns normally.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exError.Message & "    " & exError.StackTrace & "    " & exError.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                End Try
            End Try
        End Try
        ' Reset on success and on failure alike, so each call must set the key again. Otherwise
        ' the next read fills m_recSelect.
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' Executes m_strSQL as a non-query on m_commandM, with up to three attempts and the same
    ''' pauses as ReadDataW. The command text is set once, so each retry runs the same statement.
    ''' </summary>
    Private Sub WriteDataM()

        ' The same reopen rule as in ReadDataW, applied to the M connection before the command
        ' text is set.
        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()

        ' The command object is reused for every write. Only its text changes here.
        m_commandM.CommandText = m_strSQL

        ' First attempt. ExecuteNonQuery returns the number of rows affected by INSERT, UPDATE and
        ' DELETE statements, for example 3 after an UPDATE that matches three rows, and -1 for
        ' other kinds of statement.
        Try
            ' m_lngReturn is overwritten only when an attempt succeeds. A caller that wants to
            ' detect failure needs to know the value it held before the call.
            m_lngReturn = m_commandM.ExecuteNonQuery()
        Catch ex As Exception
            ' Pause before the second attempt, p_shoTimer * 2 milliseconds as in ReadDataW. The
            ' first exception is not shown or kept.
            Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
            Try
                ' Second attempt. It runs the unchanged CommandText, and on success m_lngReturn is
                ' set and no further waiting follows.
                m_lngReturn = m_commandM.ExecuteNonQuery()
            Catch ex2 As Exception
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                Try
                    ' Third attempt. Only its exception is shown to the user.
                    m_lngReturn = m_commandM.ExecuteNonQuery()
                Catch exError As Exception
                    ' After the third failure the error is shown and nothing is thrown. The caller
                    ' cannot tell this case from a success except through m_lngReturn, which keeps
                    ' its previous value.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exError.Message & "    " & exError.StackTrace & "    " & exError.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbCritical)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

End Class
