' Runs the form's SQL reads and writes over OleDb connections, and every one follows the same
' pattern. It does nothing when p_shoNoConnection is 1 and reopens a closed or broken connection.
' It then tries the operation up to three times, pausing p_shoTimer * 2 milliseconds between
' tries, and on the third failure it may show the error and then closes the form. Reads fill the
' shared m_recSelectW table from m_strSQL or m_strSQLTick, and writes run m_strSQL and leave the
' affected-row count in m_lngReturn. Only10Main rewrites m_strSQL before each read or write it
' makes, trimming the rows tagged with m_strSyncID to seven or deleting duplicate keys.
Imports System.Data.OleDb

Partial Public Class frmSyncOther
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills m_recSelectW with the rows of m_strSQL over m_ConnectionW. The table is cleared before
    ''' the early exit, so with p_shoNoConnection = 1 the caller sees zero rows rather than the
    ''' previous result.
    ''' </summary>
    Private Sub ReadW()
        m_recSelectW.Clear()
        If p_shoNoConnection = 1 Then Exit Sub
        ' Only Closed and Broken trigger GetConnectionW; a connection in any other state is used
        ' as it is.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        ' A new adapter is built on every call so it carries the current m_strSQL text.
        m_daDataAdapterW = New OleDbDataAdapter(m_strSQL, m_ConnectionW)
        Try
            ' Cleared again before each Fill so rows from an earlier attempt are not added a
            ' second time.
            m_recSelectW.Clear()
            If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
        Catch ex As Exception
            ' The retries reuse the same adapter and connection without reopening it. With
            ' p_shoTimer = 500 each pause is 1000 ms, so two failures cost about two seconds
            ' before the last try.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectW.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
                Catch ex3 As Exception
                    ' The message appears only when p_shoShowError is 1, but Me.Close runs in
                    ' either case, and control still returns to the caller afterwards.
                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", vbCritical)
                    Me.Close()
                End Try
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Works like ReadW but runs m_strSQLTick through its own adapter. It fills the same
    ''' m_recSelectW table, so whichever of the two ran last owns its contents.
    ''' </summary>
    Private Sub ReadWTick()
        m_recSelectW.Clear()
        If p_shoNoConnection = 1 Then Exit Sub
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_daDataAdapterWTick = New OleDbDataAdapter(m_strSQLTick, m_ConnectionW)
        Try
            m_recSelectW.Clear()
            If p_shoNoConnection = 0 Then m_daDataAdapterWTick.Fill(m_recSelectW)
        Catch ex As Exception
            ' Same three-try pattern as ReadW, again without reopening the connection between
            ' tries.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectW.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterWTick.Fill(m_recSelectW)
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterWTick.Fill(m_recSelectW)
                Catch ex3 As Exception
                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", vbCritical)
                    Me.Close()
                End Try
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Executes m_strSQL as a non-query on m_command and stores the affected-row count in
    ''' m_lngReturn, for example 0 for a DELETE whose AutoNumber no longer exists. When
    ''' p_shoNoConnection is 1, m_lngReturn keeps its old value.
    ''' </summary>
    Private Sub WriteMain()
        If p_shoNoConnection = 1 Then Exit Sub
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()

        m_command.CommandText = m_strSQL
        Try
            If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
        Catch ex As Exception
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            ' Unlike the reads, each retry first reopens m_Connection if the failure left it
            ' closed or broken.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            Try
                If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
            Catch ex1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
                Catch ex3 As Exception
                    ' Errors whose message contains either lock-conflict phrase, compared in upper
                    ' case, are never shown. The form still closes, because Me.Close sits outside
                    ' both conditions.
                    If p_shoShowError = 1 Then If InStr(UCase(ex3.Message), UCase("could not update; currently locked")) = 0 And InStr(UCase(ex3.Message), UCase("same data at the same time")) = 0 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "    WriteMain sub     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", vbCritical)
                    Me.Close()
                End Try
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Runs the statement built by OnlineSQL against one of five databases, each with its own
    ''' connection and command. m_shoWhichOnline picks the database when it is positive; otherwise
    ''' database 1 is used, so 0 or -1 give 1 and 3 gives 3.
    ''' </summary>
    Private Sub WriteOnline()
        If p_shoNoConnection = 1 Then Exit Sub
        Dim shoDB As Short
        shoDB = 1
        If m_shoWhichOnline > 0 Then shoDB = m_shoWhichOnline
        ' Set before OnlineSQL is called, so any use of m_shoUseDatabase inside that call sees the
        ' chosen index.
        m_shoUseDatabase = shoDB

        ' m_strSQL as this call leaves it is what the chosen branch executes.
        OnlineSQL()

        ' Values above 5, such as 6, match no Case, so nothing is executed and m_lngReturn is
        ' unchanged, though OnlineSQL has already run.
        Select Case shoDB
            Case 1
                ' Each branch repeats the WriteMain pattern for its own connection: reopen if
                ' closed or broken, up to three tries with pauses, then the optional message and
                ' the form close. Unlike WriteMain, lock-conflict messages are not filtered here.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                m_commandDB1.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", vbCritical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                m_commandDB2.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", vbCritical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                m_commandDB3.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", vbCritical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                m_commandDB4.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", vbCritical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                m_commandDB5.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", vbCritical)
                            Me.Close()
                        End Try
                    End Try
                End Try
        End Select

    End Sub
    Private Sub Only10Main()
        Dim i As Long

        ' Declared with upper bound 7, so it has eight slots; only indexes 0 to 6 are filled and
        ' used.
        Dim strArray(7) As String
        Dim c As Long
        Dim d As Long
        Dim shoWhichNumber As Short

        ' Reset on entry so a 1 from an earlier call never carries over; only the
        ' duplicate-deletion path sets it back to 1.
        m_shoReDo = 0

        Dim UseField As String
        If m_strWhichType = "A" Then
            UseField = "AccountNumber"
        Else
            UseField = "IdNumber"
        End If


        ' The distinct keys are later read from m_recSelectCount. For any other type
        ' shoWhichNumber stays 0, which turns off the duplicate check below.
        If m_strWhichType = "A" Or m_strWhichType = "I" Then
            m_strSQL = "SELECT DISTINCT " & UseField & " FROM " & m_strWhichSync
            m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "';"
            ReadMainCount()
            shoWhichNumber = 1
        End If

        ' The AutoNumber list in m_recSelectMain follows the order the provider returns rows, as
        ' the query has no ORDER BY, and that order decides which rows keep their tag below.
        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "';"
        ReadMain()
        ' With seven or fewer tagged rows nothing is changed.
        If m_recSelectMain.Rows.Count > 7 Then
            If shoWhichNumber = 1 Then
                ' More tagged rows than distinct keys means some key repeats. Example: 40 rows
                ' over 25 keys passes both tests (40 > 25 and 40 > 30), while 28 rows over 20 keys
                ' fails the 30-row floor and falls through to the seven-row trim.
                If m_recSelectMain.Rows.Count > m_recSelectCount.Rows.Count And m_recSelectMain.Rows.Count > 30 Then
                    Dim dblDel As String
                    For c = 0 To m_recSelectCount.Rows.Count - 1
                        ' Progress text; c is zero-based, so with 25 keys it runs from "0 of 25"
                        ' to "24 of 25".
                        p_strLabel1 = "In Only10Main - First Loop: " & c & " of " & m_recSelectCount.Rows.Count
                        Dim strWhich As String = Trim(m_recSelectCount.Rows(c).Item(UseField).ToString)
                        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
                        m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
                        ' Doubling single quotes keeps a key such as 12'B inside the string
                        ' literal as 12''B.
                        m_strSQL = m_strSQL & " AND " & UseField & " = '" & Replace(strWhich, "'", "''") & "';"
                        ReadMainCount1()
                        If m_recSelectCount1.Rows.Count > 1 Then
                            ' Starting at 1 keeps the first row returned for each key and deletes
                            ' the rest, so a key with three tagged rows loses its second and
                            ' third.
                            For d = 1 To m_recSelectCount1.Rows.Count - 1
                                p_strLabel5 = "In Only10Main - Second Loop: " & d & " of " & m_recSelectCount1.Rows.Count
                                dblDel = Trim(m_recSelectCount1.Rows(d).Item("AutoNumber").ToString)
                                ' AutoNumber is numeric, so it is appended without quotes.
                                m_strSQL = "DELETE FROM " & m_strWhichSync & " WHERE AutoNumber = " & Trim(dblDel) & ";"
                                WriteMain()
                            Next d
                        End If
                    Next c
                    ' Clears the tag on every row still carrying m_strSyncID, including the rows
                    ' kept by the deletion loop, so nothing stays tagged on this path.
                    m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                    m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "';"
                    WriteMain()
                    m_shoReDo = 1
                    Exit Sub
                End If
            End If
            ' The Do loop runs its body before testing and fills indexes 0 to 6; the earlier check
            ' for more than seven rows ensures those rows exist.
            i = 0
            Do
                strArray(i) = Trim(m_recSelectMain.Rows(i).Item("AutoNumber").ToString)
                i = i + 1
            Loop Until i > 6

            ' Untags every row with this sync ID except the seven kept, so 12 tagged rows leave 7
            ' tagged and untag 5. The Tagged test sits inside the parentheses, so rows tagged for
            ' other syncs are untouched.
            m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = '' WHERE"
            m_strSQL = m_strSQL & " (AutoNumber <> " & strArray(0)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & strArray(1)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & strArray(2)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & strArray(3)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & strArray(4)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & strArray(5)
            m_strSQL = m_strSQL & " AND AutoNumber <> " & strArray(6)
            m_strSQL = m_strSQL & " AND Tagged = '" & m_strSyncID & "');"
            WriteMain()
            Exit Sub

        End If

    End Sub
End Class
