' Loads the result of the SQL text in m_strSQL into one of the form's record holders, chosen by
' the key in m_strWhichRead, over the connection m_ConnectionM. Callers set both fields and then
' call ReadDataM. The key is matched without regard to case, and any key not listed falls through
' to the general holder m_recSelect. The chosen holder is emptied, the connection is reopened
' through GetConnectionM when it is closed or broken, and a new OleDb adapter runs the query. A
' failed load is retried up to two more times after a pause, only the third failure is reported in
' a message box, and the key is reset to blank on the way out.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Drawing.Printing
Imports System.Drawing
Imports MSWord = Microsoft.Office.Interop.Word
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Threading
Imports IWshRuntimeLibrary
Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

#Region "Windows Control & Constructors"

#End Region

#Region "Variable Declarations"

#End Region

    '******************************************************************************************
    '
    '
    '       river of data functions
    '
    '
    '******************************************************************************************

    Private Sub ReadDataM()
        ' This first pass only empties the chosen holder, so rows from an earlier read are gone
        ' before the new load starts. UCase is applied to both sides of each case, so "head",
        ' "Head" and "HEAD" all reach m_recSelectHead.
        Select Case UCase(m_strWhichRead)
            Case UCase("A")
                ' hourly calendar
                m_recSelectA.Clear()
            Case UCase("Head")
                ' left nav button list
                m_recSelectHead.Clear()
            Case UCase("LT")
                ' left nav list of tasks
                m_recSelectLT.Clear()

            Case UCase("1")
                ' send contact demographic
                m_recSelect1.Clear()
            Case UCase("2")
                ' get contact list of call or email copy or task to this contact
                m_recSelect2.Clear()
            Case UCase("3")
                ' default answers demographic
                m_recSelect3.Clear()
            Case UCase("4")
                ' task association list
                m_recSelect4.Clear()
            Case UCase("5")
                ' criteria met
                m_recSelect5.Clear()
            Case UCase("P")
                ' check for already printed
                m_recSelectP.Clear()
            ' "P" and "Print" are separate keys with separate holders, and the match is on the
            ' whole string, so "PRINT" reaches m_recSelectPrint and never m_recSelectP.
            Case UCase("Print")
                ' check for already printed
                m_recSelectPrint.Clear()
            Case UCase("M")
                ' money line - goal page
                m_recSelectM.Clear()
            ' The leading underscore is part of the key, so callers must pass "_Other" with it,
            ' though its letters may be in any case.
            Case UCase("_Other")
                ' combobox data fill from other channels
                m_recSelect_Other.Clear()
            Case UCase("W")
                ' recur
                m_recSelectW.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case UCase("Sync")
                m_recSelectSync.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("X")
                m_recSelectX.Clear()
            ' Any other value lands here, including the blank string left by the previous call.
            ' For example, with m_strWhichRead = "Z" no case matches and m_recSelect is cleared.
            Case Else
                ' do all
                m_recSelect.Clear()
        End Select

        ' Either state sends the call to GetConnectionM before the query runs. An open connection
        ' is used as it is.
        If m_ConnectionM.State = System.Data.ConnectionState.Closed Or _
             m_ConnectionM.State = System.Data.ConnectionState.Broken Then
            GetConnectionM()
        End If
        ' One adapter is built per call from the current m_strSQL and reused by both retries
        ' below, so every attempt runs the same SQL text. It is kept in a form field, so it
        ' outlives this call.
        m_daDataAdapterM = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionM)
        Try
            ' This dispatch repeats the one above, and two more follow in the retries. A new key
            ' must be added to all four Select blocks with the same spelling. If the key is added
            ' to only the first, that holder is cleared, but this block fills m_recSelect through
            ' Case Else.
            Select Case UCase(m_strWhichRead)
                Case UCase("A")
                    ' hourly calendar
                    m_daDataAdapterM.Fill(m_recSelectA)
                Case UCase("Head")
                    ' left nav button list
                    m_daDataAdapterM.Fill(m_recSelectHead)
                Case UCase("LT")
                    ' left nav list of tasks
                    m_daDataAdapterM.Fill(m_recSelectLT)

                Case UCase("1")
                    ' send contact demographic
                    m_daDataAdapterM.Fill(m_recSelect1)
                Case UCase("2")
                    ' get contact list of call or email copy or task to this contact
                    m_daDataAdapterM.Fill(m_recSelect2)
                Case UCase("3")
                    ' default answers demographic
                    m_daDataAdapterM.Fill(m_recSelect3)
                Case UCase("4")
                    ' task association list
                    m_daDataAdapterM.Fill(m_recSelect4)
                Case UCase("5")
                    ' criteria met
                    m_daDataAdapterM.Fill(m_recSelect5)
                Case UCase("P")
                    ' check for already printed
                    m_daDataAdapterM.Fill(m_recSelectP)
                Case UCase("Print")
                    ' check for already printed
                    m_daDataAdapterM.Fill(m_recSelectPrint)
                Case UCase("M")
                    ' money line - goal page
                    m_daDataAdapterM.Fill(m_recSelectM)
                Case UCase("_Other")
                    ' combobox data fill from other channels
                    m_daDataAdapterM.Fill(m_recSelect_Other)
                Case UCase("W")
                    ' recur
                    m_daDataAdapterM.Fill(m_recSelectW)
                Case UCase("R")
                    m_daDataAdapterM.Fill(m_recSelectR)
                Case UCase("Sync")
                    m_daDataAdapterM.Fill(m_recSelectSync)
                Case UCase("U")
                    m_daDataAdapterM.Fill(m_recSelectU)
                Case UCase("X")
                    m_daDataAdapterM.Fill(m_recSelectX)
                Case Else
                    ' do all
                    m_daDataAdapterM.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' wait and try again
            Threading.Thread.Sleep(p_shoTimer * 2)
            ' The pause above lasts p_shoTimer * 2 milliseconds, for example 1000 ms when
            ' p_shoTimer is 500. The connection is then checked the same way as before the first
            ' attempt.
            If m_ConnectionM.State = System.Data.ConnectionState.Closed Or _
                m_ConnectionM.State = System.Data.ConnectionState.Broken Then
                GetConnectionM()
            End If

            ' Unlike the first attempt, each retry clears the holder just before Fill. Fill adds
            ' rows to whatever the holder already has, so rows loaded by a failed attempt before
            ' it stopped would otherwise be counted twice.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("A")
                        ' hourly calendar
                        m_recSelectA.Clear()
                        m_daDataAdapterM.Fill(m_recSelectA)
                    Case UCase("Head")
                        ' left nav button list
                        m_recSelectHead.Clear()
                        m_daDataAdapterM.Fill(m_recSelectHead)
                    Case UCase("LT")
                        ' left nav list of tasks
                        m_recSelectLT.Clear()
                        m_daDataAdapterM.Fill(m_recSelectLT)

                    Case UCase("1")
                        ' send contact demographic
                        m_recSelect1.Clear()
                        m_daDataAdapterM.Fill(m_recSelect1)
                    Case UCase("2")
                        ' get contact list of call or email copy or task to this contact
                        m_recSelect2.Clear()
                        m_daDataAdapterM.Fill(m_recSelect2)
                    Case UCase("3")
                        ' default answers demographic
                        m_recSelect3.Clear()
                        m_daDataAdapterM.Fill(m_recSelect3)
                    Case UCase("4")
                        ' task association list
                        m_recSelect4.Clear()
                        m_daDataAdapterM.Fill(m_recSelect4)
                    Case UCase("5")
                        ' criteria met
                        m_recSelect5.Clear()
                        m_daDataAdapterM.Fill(m_recSelect5)
                    Case UCase("P")
                        ' check for already printed
                        m_recSelectP.Clear()
                        m_daDataAdapterM.Fill(m_recSelectP)
                    Case UCase("Print")
                        ' check for already printed
                        m_recSelectPrint.Clear()
                        m_daDataAdapterM.Fill(m_recSelectPrint)
                    Case UCase("M")
                        ' money line - goal page
                        m_recSelectM.Clear()
                        m_daDataAdapterM.Fill(m_recSelectM)
                    Case UCase("_Other")
                        ' combobox data fill from other channels
                        m_recSelect_Other.Clear()
                        m_daDataAdapterM.Fill(m_recSelect_Other)
                    Case UCase("W")
                        ' recur
                        m_recSelectW.Clear()
                        m_daDataAdapterM.Fill(m_recSelectW)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapterM.Fill(m_recSelectR)
                    Case UCase("Sync")
                        m_recSelectSync.Clear()
                        m_daDataAdapterM.Fill(m_recSelectSync)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterM.Fill(m_recSelectU)
                    Case UCase("X")
                        m_recSelectX.Clear()
                        m_daDataAdapterM.Fill(m_recSelectX)
                    Case Else
                        ' do all
                        m_recSelect.Clear()
                        m_daDataAdapterM.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' wait and try again
                Threading.Thread.Sleep(p_shoTimer * 2)
                ' This is the third and last attempt, after a second pause of the same length.
                ' With p_shoTimer at 500, the method sleeps 2000 ms in all before giving up, plus
                ' the time taken by the three attempts.
                If m_ConnectionM.State = System.Data.ConnectionState.Closed Or _
                    m_ConnectionM.State = System.Data.ConnectionState.Broken Then
                    GetConnectionM()
                End If

                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("A")
                            ' hourly calendar
                            m_recSelectA.Clear()
                            m_daDataAdapterM.Fill(m_recSelectA)
                        Case UCase("Head")
                            ' left nav button list
                            m_recSelectHead.Clear()
                            m_daDataAdapterM.Fill(m_recSelectHead)
                        Case UCase("LT")
                            ' left nav list of tasks
                            m_recSelectLT.Clear()
                            m_daDataAdapterM.Fill(m_recSelectLT)

                        Case UCase("1")
                            ' send contact demographic
                            m_recSelect1.Clear()
                            m_daDataAdapterM.Fill(m_recSelect1)
                        Case UCase("2")
                            ' get contact list of call or email copy or task to this contact
                            m_recSelect2.Clear()
                            m_daDataAdapterM.Fill(m_recSelect2)
                        Case UCase("3")
                            ' default answers demographic
                            m_recSelect3.Clear()
                            m_daDataAdapterM.Fill(m_recSelect3)
                        Case UCase("4")
                            ' task association list
                            m_recSelect4.Clear()
                            m_daDataAdapterM.Fill(m_recSelect4)
                        Case UCase("5")
                            ' criteria met
                            m_recSelect5.Clear()
                            m_daDataAdapterM.Fill(m_recSelect5)
                        Case UCase("P")
                            ' check for already printed
                            m_recSelectP.Clear()
                            m_daDataAdapterM.Fill(m_recSelectP)
                        Case UCase("Print")
                            ' check for already printed
                            m_recSelectPrint.Clear()
                            m_daDataAdapterM.Fill(m_recSelectPrint)
                        Case UCase("M")
                            ' money line - goal page
                            m_recSelectM.Clear()
                            m_daDataAdapterM.Fill(m_recSelectM)
                        Case UCase("_Other")
                            ' combobox data fill from other channels
                            m_recSelect_Other.Clear()
                            m_daDataAdapterM.Fill(m_recSelect_Other)
                        Case UCase("W")
                            ' recur
                            m_recSelectW.Clear()
                            m_daDataAdapterM.Fill(m_recSelectW)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapterM.Fill(m_recSelectR)
                        Case UCase("Sync")
                            m_recSelectSync.Clear()
                            m_daDataAdapterM.Fill(m_recSelectSync)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterM.Fill(m_recSelectU)
                        Case UCase("X")
                            m_recSelectX.Clear()
                            m_daDataAdapterM.Fill(m_recSelectX)
                        Case Else
                            ' do all
                            m_recSelect.Clear()
                            m_daDataAdapterM.Fill(m_recSelect)
                    End Select
                Catch exMsg As Exception
                    ' Only the third failure reaches the user. The message shows m_strErrorLine,
                    ' the Err number, the exception's message, stack trace and source, and the SQL
                    ' text that failed. Nothing is rethrown, so the caller carries on with a
                    ' holder that was cleared and may be empty or only partly filled.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     " & _
                            "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                            exMsg.Message & "    " & exMsg.StackTrace & "    " & exMsg.Source & "    " & vbCrLf & _
                            "    m_strSQL = " & m_strSQL & _
                            "       Please contact support at support@helpdesk.example. " & _
                            "Send error message and what you were doing at the time of the error. " & _
                            "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Because the key is blanked, a later call whose caller does not set m_strWhichRead again
        ' reads into m_recSelect through Case Else.
        m_strWhichRead = ""
    End Sub

End Class
