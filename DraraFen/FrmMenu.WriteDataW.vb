' Database helpers for the menu form. WriteDataW runs a statement on the W connection, WriteOnline
' runs one on one of five numbered online databases, and ReadDataW fills one of several form-level
' tables chosen by a key. CmdUsers_Click uses these shared fields to list users from every
' configured online slot. Callers put the SQL in m_strSQL, and for reads a table key in
' m_strWhichRead, before calling. The affected-row count comes back in m_lngReturn. Each helper
' tries up to three times, reconnecting and pausing between tries, and on a third failure shows a
' critical message box instead of raising, so the caller carries on.
#Region "Option Statements"
Option Explicit On
#End Region

#Region "Imports Statements"
#End Region

#Region "FrmMenu Class"
Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

#Region "Private Declarations"

#End Region

#Region "Form Objects And Controls"

#End Region

#Region "UDF"

    ''' <summary>
    ''' Executes m_strSQL as a non-query on m_ConnectionW and stores the affected-row count in
    ''' m_lngReturn. Set m_strSQL, and m_strErrorLine for the error text, before calling.
    ''' </summary>
    Private Sub WriteDataW()

        ' Reopens the connection first if it is closed or broken, so the first try does not fail
        ' only because the link dropped since the last call.
        If m_ConnectionW.State = ConnectionState.Closed _
        Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' The command object is reused from call to call, so only its text changes here.
        m_commandW.CommandText = m_strSQL

        Try
            m_lngReturn = m_commandW.ExecuteNonQuery
        Catch ex As Exception
            ' Pauses p_shoTimer * 2 milliseconds before the next try. For example, p_shoTimer =
            ' 250 gives a 500 ms wait.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            ' Reconnects only when the state shows the link is down. Other failures are simply
            ' retried on the same connection.
            If m_ConnectionW.State = ConnectionState.Closed _
            Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed _
                Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery
                Catch ex3 As Exception
                    ' When m_shoNoShowSQL is 0 the statement text is included in the message. Any
                    ' other value leaves it out.
                    If m_shoNoShowSQL = 0 Then
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                                "    " & vbCrLf & "    " & "m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing" & _
                                " at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Else
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & _
                                "    " & vbCrLf & "   " & "    " & "Please contact support at support@helpdesk.example. Send error message and what you were doing" & _
                                " at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    End If
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query against one of five online databases, picked by
    ''' m_shoUseDatabase, and sets m_lngReturn to the affected rows, or to 0 after three failed
    ''' tries.
    ''' </summary>
    Private Sub WriteOnline()

        ' A value of 0 means no database was chosen for this call, so the current default
        ' p_shoDataBase is used. A caller can set m_shoUseDatabase beforehand to target another
        ' slot just once.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' OnlineSQL runs after the slot is settled and before m_strSQL is copied into a command,
        ' so the statement that runs is whatever m_strSQL holds when it returns.
        OnlineSQL()

        ' Values outside 1 to 5 match no case, so nothing is executed and only the reset at the
        ' end takes place.
        Select Case m_shoUseDatabase

            Case 1

                ' Each slot has its own connection and command pair, kept open between calls and
                ' reopened here only when closed or broken.
                If m_ConnectionDB1.State = ConnectionState.Closed _
                Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQL

                Try
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception
                    ' Same retry pattern as WriteDataW: wait p_shoTimer * 2 ms, reconnect if
                    ' needed, try again, up to three tries in all.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed _
                    Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed _
                        Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex3 As Exception
                            ' Zeroing m_lngReturn lets a caller tell a failed write apart from the
                            ' count left by an earlier successful one.
                            m_lngReturn = 0
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                    "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & _
                                    "m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing" & _
                                    " at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Slot 2 repeats the slot 1 logic on its own connection and command. Changes to the
            ' retry or message logic must be made in all five cases.
            Case 2

                If m_ConnectionDB2.State = ConnectionState.Closed _
                Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL

                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed _
                    Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed _
                        Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex3 As Exception
                            m_lngReturn = 0
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                   "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & _
                                   "m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing" & _
                                   " at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Slot 3, same handling as slot 1.
            Case 3

                If m_ConnectionDB3.State = ConnectionState.Closed _
                Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL

                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed _
                    Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed _
                        Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex3 As Exception
                            m_lngReturn = 0
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                        "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & _
                        "m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing" & _
                        " at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Slot 4, same handling as slot 1.
            Case 4

                If m_ConnectionDB4.State = ConnectionState.Closed _
                Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL

                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed _
                    Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed _
                        Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex3 As Exception
                            m_lngReturn = 0
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                        "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & _
                        "m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing" & _
                        " at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try

            ' Slot 5, same handling as slot 1.
            Case 5

                If m_ConnectionDB5.State = ConnectionState.Closed _
                Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL

                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed _
                    Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed _
                        Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex3 As Exception
                            m_lngReturn = 0
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                        "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & _
                        "m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing" & _
                        " at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            m_shoUseDatabase = 0
                            Exit Sub
                        End Try
                    End Try
                End Try

        End Select
        ' The Exit Sub branches above reset m_shoUseDatabase themselves before returning, so after
        ' a final failure too the next call falls back to p_shoDataBase.
        m_shoUseDatabase = 0
    End Sub

    ''' <summary>
    ''' Fills one form-level table with the rows of m_strSQL, read over m_ConnectionW.
    ''' m_strWhichRead picks the table, and the comparison ignores case, so "u1" and "U1" both
    ''' select m_recSelectU1.
    ''' </summary>
    Private Sub ReadDataW()

        ' The target table is cleared first because the adapter's Fill adds rows to what is
        ' already there. Without the clear, a repeated query would stack old and new rows.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("3")
                m_recSelect3.Clear()
            Case UCase("A")
                m_recSelectA.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("_Other")
                m_recSelect_Other.Clear()
            Case UCase("U1")
                m_recSelectU1.Clear()
            Case UCase("Users")
                m_recSelectUsers.Clear()
            ' Any other key, including an empty one, falls through to the general table
            ' m_recSelect.
            Case Else
                m_recSelect.Clear()
        End Select

        ' Reconnects before the adapter is built, so the adapter is created on an open or freshly
        ' opened connection.
        If m_ConnectionW.State = ConnectionState.Closed _
        Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' A new adapter is made for each call, so it always carries the current m_strSQL.
        m_daDataAdapterW = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionW)

        ' This selection must list the same keys as the clearing block above. A key added in one
        ' place but not the other would clear one table and fill another.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterW.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapterW.Fill(m_recSelect2)
                Case UCase("3")
                    m_daDataAdapterW.Fill(m_recSelect3)
                Case UCase("A")
                    m_daDataAdapterW.Fill(m_recSelectA)
                Case UCase("W")
                    m_daDataAdapterW.Fill(m_recSelectW)
                Case UCase("_Other")
                    m_daDataAdapterW.Fill(m_recSelect_Other)
                Case UCase("U")
                    m_daDataAdapterW.Fill(m_recSelectU)
                Case UCase("U1")
                    m_daDataAdapterW.Fill(m_recSelectU1)
                Case UCase("Users")
                    m_daDataAdapterW.Fill(m_recSelectUsers)
                Case Else
                    m_daDataAdapterW.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' On failure, waits p_shoTimer * 2 ms and reconnects if the link is down, the same as
            ' the write helpers.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed _
         Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Each retry clears the table again, so rows added by a failed part-way
                        ' fill are not kept alongside the new result.
                        m_recSelect1.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterW.Fill(m_recSelect2)
                    Case UCase("3")
                        m_recSelect3.Clear()
                        m_daDataAdapterW.Fill(m_recSelect3)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapterW.Fill(m_recSelectA)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterW.Fill(m_recSelectW)
                    Case UCase("_Other")
                        m_recSelect_Other.Clear()
                        m_daDataAdapterW.Fill(m_recSelect_Other)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterW.Fill(m_recSelectU)
                    Case UCase("U1")
                        m_recSelectU1.Clear()
                        m_daDataAdapterW.Fill(m_recSelectU1)
                    Case UCase("Users")
                        m_recSelectUsers.Clear()
                        m_daDataAdapterW.Fill(m_recSelectUsers)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterW.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' Second retry, the third and last try, with the same pause and reconnect.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed _
                Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterW.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapterW.Fill(m_recSelect2)
                        Case UCase("3")
                            m_recSelect3.Clear()
                            m_daDataAdapterW.Fill(m_recSelect3)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapterW.Fill(m_recSelectA)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterW.Fill(m_recSelectW)
                        Case UCase("_Other")
                            m_recSelect_Other.Clear()
                            m_daDataAdapterW.Fill(m_recSelect_Other)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterW.Fill(m_recSelectU)
                        Case UCase("U1")
                            m_recSelectU1.Clear()
                            m_daDataAdapterW.Fill(m_recSelectU1)
                        Case UCase("Users")
                            m_recSelectUsers.Clear()
                            m_daDataAdapterW.Fill(m_recSelectUsers)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterW.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' After three failures the table is left empty or partly filled and a message
                    ' is shown. No exception reaches the caller.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    " & _
                "m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing" & _
                " at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' The key is reset after every read. A caller that does not set it again reads into
        ' m_recSelect next time.
        m_strWhichRead = ""

    End Sub

    ''' <summary>
    ''' Lists users from every online slot 1 to 5 that has an ID, grouped under the slot's name,
    ''' then shows the users list panel.
    ''' </summary>
    Private Sub CmdUsers_Click(sender As Object, e As EventArgs) Handles cmdUsers.Click

        ' FirstTime starts at 0, and after the first non-empty group it is 1. From then on a blank
        ' line separates each further group from the one before.
        Dim FirstTime As Short
        ' The loop uses p_shoDataBase as its counter, so the value in use before the click is
        ' saved here and restored once the loop ends.
        Dim shoDataBaseBefore As Short = p_shoDataBase
        lstUsers.Items.Clear()
        p_shoDataBase = 1
        While p_shoDataBase <= 5
            ' Only slots with an online ID set are queried.
            If p_strOnlineID(p_shoDataBase) > "" Then
                Dim strSQL As String = "SELECT UserName, LoggedIn From Users"
                ' Single quotes in the ID are doubled so it stays one SQL literal. For example,
                ' ab'c becomes 'ab''c'.
                strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                ' Rows with WipeRow set to True are left out. Rows where it is False or NULL are
                ' listed.
                strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL)"
                strSQL = strSQL & " ORDER BY UserName;"
                m_strSQL = strSQL
                ' Records the source line number of this frame for the error message built inside
                ' the read helpers.
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' Key "U" in the read helpers selects m_recSelectU, which is the table counted and
                ' read just below.
                m_strWhichRead = "U"
                ReadOnline()
                ' A slot that returns no rows adds nothing to the list, not even its heading.
                If m_recSelectU.Rows.Count > 0 Then
                    If FirstTime = 1 Then
                        lstUsers.Items.Add("")
                    End If
                    ' Group heading built from the slot's display name in p_strOnlineName.
                    lstUsers.Items.Add("*** " & p_strOnlineName(p_shoDataBase) & " ***")
                    lstUsers.Items.Add("")
                    Dim m_lngCount As Long
                    Dim strName As String
                    Dim strLoggedIn As String
                    For m_lngCount = 0 To m_recSelectU.Rows.Count - 1
                        strName = Trim(m_recSelectU.Rows(m_lngCount).Item("UserName").ToString)
                        strLoggedIn = Trim(m_recSelectU.Rows(m_lngCount).Item("LoggedIn").ToString)
                        ' Padding to 25 characters and then cutting to 25 lines up the LoggedIn
                        ' column. For example, "Ann" becomes "Ann" plus 22 spaces, followed by the
                        ' LoggedIn value. Longer names are cut to their first 25 characters.
                        strName = strName & Space(25)
                        strName = Microsoft.VisualBasic.Left(strName, 25) & strLoggedIn
                        ' Each entry ends with 100 spaces, then "#", then the slot's online ID, so
                        ' the text of every list item carries the slot it came from.
                        strName = strName & Space(100) & "#" & p_strOnlineID(p_shoDataBase)
                        lstUsers.Items.Add(strName)
                    Next
                    ' Set only after a group has been added, so empty slots do not trigger a
                    ' separator line.
                    FirstTime = 1
                End If
            End If
            ' The loop walks p_shoDataBase through the slots; the database that was in use before
            ' the click is put back once it ends.
            p_shoDataBase = p_shoDataBase + 1
        End While
        ' Restores the default database that the loop used as its counter.
        p_shoDataBase = shoDataBaseBefore

        ' The heading tells the user that double-clicking an entry opens its history.
        Label402.Text = "Users Logged In (Double Click for History)"
        lstUsers.Visible = True
        ' The other lists share this panel, so they are hidden and the panel is brought to the
        ' front to show only the users list.
        lstDebtorMainList.Visible = False
        lstCreditorMainList.Visible = False
        LstImportExport.Visible = False
        PnlWhichOne.BringToFront()
        PnlWhichOne.Visible = True
    End Sub

#End Region

End Class
#End Region
