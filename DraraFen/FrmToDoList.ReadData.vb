' Loads the result of the query held in m_strSQL into one of the form's many result tables, chosen
' by the text in m_strWhichRead. The source comes from m_shoUseDatabase, or from p_shoDataBase
' when that is zero. m_shoUseLO decides whether that number means the local connection or one of
' five online connections, each reopened on demand through its own Get routine. A failed fill is
' retried twice after a pause, reopening the connection first, and a third failure is shown in a
' message box. Callers set m_strSQL, m_strWhichRead and optionally m_shoUseDatabase before each
' call, because the method resets the last two when it ends.
Imports System.Threading
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Security.Cryptography
Imports IWshRuntimeLibrary
Imports System.Drawing.Printing


Partial Public Class FrmToDoList
    Inherits Form

#Region "Main Data Declarations"

#End Region
    ''' <summary>
    ''' Works as a one-shot request: it reads its inputs from form fields rather than parameters and
    ''' returns nothing, so a caller finds the rows by reading the table that matches the selector
    ''' it set. Matching ignores case because both the selector and each literal pass through UCase;
    ''' for example "head" and "HEAD" both reach m_recSelectHead. A selector that matches none of
    ''' the listed values, including the empty string left by the previous call, sends the rows to
    ''' m_recSelect.
    ''' </summary>
    Private Sub ReadData()
        ' Empties the target before the first fill, since Fill adds rows to whatever the table
        ' already holds and a repeated read would otherwise stack old and new results together.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("6")
                m_recSelect6.Clear()
            Case UCase("A")
                m_recSelectA.Clear()
            Case UCase("Head")
                m_recSelectHead.Clear()
            Case UCase("LT")
                m_recSelectLT.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("3")
                m_recSelect3.Clear()
            Case UCase("4")
                m_recSelect4.Clear()
            Case UCase("5")
                m_recSelect5.Clear()
            Case UCase("P")
                m_recSelectP.Clear()
            Case UCase("Print")
                m_recSelectPrint.Clear()
            Case UCase("M")
                m_recSelectM.Clear()
            Case UCase("_Other")
                m_recSelect_Other.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case UCase("Sync")
                m_recSelectSync.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("X")
                m_recSelectX.Clear()
            Case UCase("7")
                m_recSelect7.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' Zero means the caller chose no source for this call, so the default p_shoDataBase is
        ' used; the reset at the end puts it back to zero so a choice never carries over to the
        ' next read.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' m_shoUseLO is indexed by the chosen source number; an entry of 1 routes the read through
        ' the single local connection, and any other value routes it through the numbered online
        ' connection. For example with m_shoUseDatabase = 3 and m_shoUseLO(3) = 0, the read goes
        ' to m_ConnectionDB3 and Label26 shows Online DB3.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then '' Use Local database
            ' Label26 tells the user which source the latest read used.
            Label26.Text = "Local"
            ' A connection is reopened only when it is Closed or Broken; one in any other state is
            ' reused as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            ' The adapter takes m_strSQL as its select text when it is constructed, so the query
            ' must be set before this point, and the retries below run this same captured query.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs before any online adapter is built, so whatever m_strSQL holds when
            ' it returns is the query sent to the online source; the local branch skips it and
            ' uses m_strSQL as the caller set it.
            Call OnlineSQL()
            ' The five online sources map one to one onto m_ConnectionDB1 to m_ConnectionDB5, each
            ' checked and reopened through its own Get routine in the same way as the local one.
            Select Case m_shoUseDatabase
                Case 1
                    Label26.Text = "Online DB1"
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    Label26.Text = "Online DB2"
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    Label26.Text = "Online DB3"
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    Label26.Text = "Online DB4"
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    Label26.Text = "Online DB5"
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If

        ' The table is cleared above, and again before each retry. Each retry calls Fill again on
        ' the same table with the adapter built above.
        Try
            ' First attempt, using the same selector-to-table mapping as the clearing step; a new
            ' selector has to be added here, to the clearing list and to both retry blocks, or
            ' some of its steps act on m_recSelect instead.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("6")
                    m_daDataAdapter.Fill(m_recSelect6)
                Case UCase("A")
                    m_daDataAdapter.Fill(m_recSelectA)
                Case UCase("Head")
                    m_daDataAdapter.Fill(m_recSelectHead)
                Case UCase("LT")
                    m_daDataAdapter.Fill(m_recSelectLT)
                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)
                Case UCase("3")
                    m_daDataAdapter.Fill(m_recSelect3)
                Case UCase("4")
                    m_daDataAdapter.Fill(m_recSelect4)
                Case UCase("5")
                    m_daDataAdapter.Fill(m_recSelect5)
                Case UCase("P")
                    m_daDataAdapter.Fill(m_recSelectP)
                Case UCase("Print")
                    m_daDataAdapter.Fill(m_recSelectPrint)
                Case UCase("M")
                    m_daDataAdapter.Fill(m_recSelectM)
                Case UCase("_Other")
                    m_daDataAdapter.Fill(m_recSelect_Other)
                Case UCase("W")
                    m_daDataAdapter.Fill(m_recSelectW)
                Case UCase("R")
                    m_daDataAdapter.Fill(m_recSelectR)
                Case UCase("Sync")
                    m_daDataAdapter.Fill(m_recSelectSync)
                Case UCase("U")
                    m_daDataAdapter.Fill(m_recSelectU)
                Case UCase("X")
                    m_daDataAdapter.Fill(m_recSelectX)
                Case UCase("7")
                    m_daDataAdapter.Fill(m_recSelect7)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so the pause is twice p_shoTimer; with p_shoTimer =
            ' 500 the calling thread is blocked for one second before the retry.
            Thread.Sleep(p_shoTimer * 2)
            ' Repeats the connection check for the same source the failed attempt used;
            ' m_shoUseDatabase has not changed since, so a retry never switches to a different
            ' database.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then '' Use Local database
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

            ' Second attempt, made with the adapter built before the first one, so it sends the
            ' same SQL through the same connection object.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("6")
                        m_recSelect6.Clear()
                        m_daDataAdapter.Fill(m_recSelect6)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapter.Fill(m_recSelectA)
                    Case UCase("Head")
                        m_recSelectHead.Clear()
                        m_daDataAdapter.Fill(m_recSelectHead)
                    Case UCase("LT")
                        m_recSelectLT.Clear()
                        m_daDataAdapter.Fill(m_recSelectLT)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)
                    Case UCase("3")
                        m_recSelect3.Clear()
                        m_daDataAdapter.Fill(m_recSelect3)
                    Case UCase("4")
                        m_recSelect4.Clear()
                        m_daDataAdapter.Fill(m_recSelect4)
                    Case UCase("5")
                        m_recSelect5.Clear()
                        m_daDataAdapter.Fill(m_recSelect5)
                    Case UCase("P")
                        m_recSelectP.Clear()
                        m_daDataAdapter.Fill(m_recSelectP)
                    Case UCase("Print")
                        m_recSelectPrint.Clear()
                        m_daDataAdapter.Fill(m_recSelectPrint)
                    Case UCase("M")
                        m_recSelectM.Clear()
                        m_daDataAdapter.Fill(m_recSelectM)
                    Case UCase("_Other")
                        m_recSelect_Other.Clear()
                        m_daDataAdapter.Fill(m_recSelect_Other)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapter.Fill(m_recSelectW)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapter.Fill(m_recSelectR)
                    Case UCase("Sync")
                        m_recSelectSync.Clear()
                        m_daDataAdapter.Fill(m_recSelectSync)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapter.Fill(m_recSelectU)
                    Case UCase("X")
                        m_recSelectX.Clear()
                        m_daDataAdapter.Fill(m_recSelectX)
                    Case UCase("7")
                        m_recSelect7.Clear()
                        m_daDataAdapter.Fill(m_recSelect7)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' A second failure waits the same length again, so a read that fails all three
                ' times spends four times p_shoTimer milliseconds asleep before reporting, two
                ' seconds when p_shoTimer is 500.
                Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then '' Use Local database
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

                ' Third and final attempt; no retry follows it, and only its exception reaches the
                ' user because the first two are caught without being reported.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("6")
                            m_recSelect6.Clear()
                            m_daDataAdapter.Fill(m_recSelect6)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapter.Fill(m_recSelectA)
                        Case UCase("Head")
                            m_recSelectHead.Clear()
                            m_daDataAdapter.Fill(m_recSelectHead)
                        Case UCase("LT")
                            m_recSelectLT.Clear()
                            m_daDataAdapter.Fill(m_recSelectLT)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)
                        Case UCase("3")
                            m_recSelect3.Clear()
                            m_daDataAdapter.Fill(m_recSelect3)
                        Case UCase("4")
                            m_recSelect4.Clear()
                            m_daDataAdapter.Fill(m_recSelect4)
                        Case UCase("5")
                            m_recSelect5.Clear()
                            m_daDataAdapter.Fill(m_recSelect5)
                        Case UCase("P")
                            m_recSelectP.Clear()
                            m_daDataAdapter.Fill(m_recSelectP)
                        Case UCase("Print")
                            m_recSelectPrint.Clear()
                            m_daDataAdapter.Fill(m_recSelectPrint)
                        Case UCase("M")
                            m_recSelectM.Clear()
                            m_daDataAdapter.Fill(m_recSelectM)
                        Case UCase("_Other")
                            m_recSelect_Other.Clear()
                            m_daDataAdapter.Fill(m_recSelect_Other)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapter.Fill(m_recSelectW)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapter.Fill(m_recSelectR)
                        Case UCase("Sync")
                            m_recSelectSync.Clear()
                            m_daDataAdapter.Fill(m_recSelectSync)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapter.Fill(m_recSelectU)
                        Case UCase("X")
                            m_recSelectX.Clear()
                            m_daDataAdapter.Fill(m_recSelectX)
                        Case UCase("7")
                            m_recSelect7.Clear()
                            m_daDataAdapter.Fill(m_recSelect7)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' The message carries only the last exception together with m_strErrorLine,
                    ' the VB Err number and the SQL text. Once the box is closed the method
                    ' continues to the reset below and returns normally, so the caller gets no
                    ' signal from the call itself and finds the target table empty or holding only
                    ' the rows added before the failure.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Clearing both inputs keeps each call self-contained: the next caller must set the
        ' selector again or its rows go to m_recSelect, and must set a source again or the default
        ' p_shoDataBase is used. The reset also runs after a reported failure, since the final
        ' Catch does not leave the method.
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub

End Class
