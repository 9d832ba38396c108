' Runs the query held in m_strSQL against one of five OLE DB connections and loads its rows into a
' shared result field: m_recSelectCount for ReadOnlineCount and m_recSelectCount1 for
' ReadOnlineCount1. Each method picks the connection from m_shoWhichOnline, falling back to the
' first connection. It reopens that connection through the matching GetConnectionDB routine when
' it is closed or broken, then builds a fresh adapter for the query. A failed fill is retried at
' most twice, each time after a pause of p_shoTimer * 2 milliseconds and another connection check;
' a third failure can show a message, and it closes the form. Callers set m_strSQL and
' m_shoWhichOnline first and read the result field afterwards.
Imports System.Data.OleDb
Partial Public Class frmSyncOther
    Inherits System.Windows.Forms.Form

    '*****************************************************************************************************************************************************
    'This will Read the number of accounts in the ODBC file and return it as m_recSelectCount.
    '******************************************************************************************************************************************************
    Private Sub ReadOnlineCount()
        ' Cleared before anything else, so every early way out leaves an empty result rather than
        ' rows from the previous query. That covers the p_shoNoConnection = 1 exit and a
        ' connection number that matches no case below.
        m_recSelectCount.Clear()
        ' Only a value of exactly 1 leaves here. Any other nonzero value, for example 2, passes
        ' this test but still blocks every Fill below, so the result stays empty even though the
        ' connection check and adapter creation still run.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        ' Zero or negative m_shoWhichOnline falls back to connection 1, so -3 gives 1 and 4 gives
        ' 4. A value above 5 matches no case below, so nothing is queried and the result stays as
        ' cleared at the start.
        Dim shoWhichOnline As Short = 1
        If m_shoWhichOnline > 0 Then shoWhichOnline = m_shoWhichOnline
        Select Case shoWhichOnline
            Case 1
                ' Only the Closed and Broken states trigger a reconnect. A connection in any other
                ' state is handed to the adapter as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If

                ' A new adapter is built on every call, so it carries the current m_strSQL and the
                ' chosen connection. The same adapter object then serves all three attempts below.
                m_daDataAdapterCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                m_recSelectCount.Clear()
                Try
                    ' Fill adds rows to whatever the target already holds, which is why each
                    ' attempt is preceded by a Clear. The p_shoNoConnection test is repeated
                    ' inside every attempt, so a nonzero flag turns each attempt into a step that
                    ' loads nothing.
                    If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                Catch ex As Exception
                    ' Sleep counts milliseconds, so p_shoTimer = 500 gives a 1000 ms pause before
                    ' the second attempt, and p_shoTimer = 0 gives no real pause. A negative
                    ' p_shoTimer makes Sleep throw from inside this Catch, and that exception
                    ' leaves the method without any retry.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    ' Checked again because the failed Fill may have left the connection Closed or
                    ' Broken. The retry reuses the adapter built before the first attempt rather
                    ' than building a new one.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        ' Discards any rows a partly completed first attempt managed to add, so
                        ' the retry's rows are not appended on top of them.
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                    Catch exData As System.Exception
                        ' Second pause, the same length as the first. With p_shoTimer = 500, a
                        ' call that fails all three times waits about 2000 ms in total, plus the
                        ' time taken by the three Fill calls.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            ' Third and last attempt. Its Catch shows the message and closes the
                            ' form instead of trying again.
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                        Catch exData1 As System.Exception
                            ' Shown only when p_shoShowError is 1; otherwise the failure is silent
                            ' apart from the form closing. The details come from the third attempt
                            ' only, and the two earlier exceptions are dropped. m_strErrorLine and
                            ' m_strSQL are reported as they were last set by the caller.
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exData1.Message & "    " & exData1.StackTrace & "    " & exData1.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
                            ' Close runs whether or not the message was shown. The method then
                            ' returns normally, so the caller carries on with the result as
                            ' cleared before the third attempt plus anything that attempt added
                            ' before it failed.
                            Me.Close() ' close the form withour error because of not openong the database so it will close the form.
                        End Try
                    End Try
                End Try
            ' Same three-attempt sequence as connection 1, but bound to m_ConnectionDB2 and
            ' GetConnectionDB2 throughout. A change to the retry pattern has to be made in each of
            ' the five branches and in both methods.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If

                ' The adapter field is overwritten, so after the call m_daDataAdapterCount refers
                ' to whichever connection this call used.
                m_daDataAdapterCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                Catch ex As Exception
                    ' Same pause rule as in the connection 1 branch: p_shoTimer * 2 milliseconds
                    ' before the second attempt.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                    Catch exData As System.Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                        Catch exData1 As System.Exception
                            ' The text shows the raw m_shoWhichOnline field, not the local
                            ' shoWhichOnline. Both are 2 in this branch, but in the connection 1
                            ' branch a field value of 0 or -4 is printed as it is.
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exData1.Message & "    " & exData1.StackTrace & "    " & exData1.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
                            ' As in the connection 1 branch, the form closes after the third
                            ' failure even when p_shoShowError is not 1, and the method returns
                            ' normally.
                            Me.Close() ' close the form withour error because of not openong the database so it will close the form.
                        End Try
                    End Try
                End Try
            ' Branch for m_ConnectionDB3, reconnected through GetConnectionDB3. It follows the
            ' same clear, fill, pause and reconnect steps as the branches above.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If

                m_daDataAdapterCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                Catch ex As Exception
                    ' First retry pause for connection 3, again p_shoTimer * 2 milliseconds.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                    Catch exData As System.Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                        Catch exData1 As System.Exception
                            ' Same report as the other branches. Only p_shoShowError = 1 shows it,
                            ' while the Close that follows runs in every case.
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exData1.Message & "    " & exData1.StackTrace & "    " & exData1.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
                            Me.Close() ' close the form withour error because of not openong the database so it will close the form.
                        End Try
                    End Try
                End Try
            ' Branch for m_ConnectionDB4. A failure here reconnects only connection 4 and leaves
            ' the other four connections as they were.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If

                m_daDataAdapterCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                Catch ex As Exception
                    ' Pause before the second attempt on connection 4. The length depends only on
                    ' p_shoTimer, not on which attempt or connection failed.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                    Catch exData As System.Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                        Catch exData1 As System.Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exData1.Message & "    " & exData1.StackTrace & "    " & exData1.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
                            Me.Close() ' close the form withour error because of not openong the database so it will close the form.
                        End Try
                    End Try
                End Try
            ' Branch for m_ConnectionDB5, the highest connection number this method handles. A
            ' value of 6 or more skips every case.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If

                m_daDataAdapterCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                Catch ex As Exception
                    ' Pause before the second attempt on connection 5, the same p_shoTimer * 2
                    ' milliseconds.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                    Catch exData As System.Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterCount.Fill(m_recSelectCount)
                        Catch exData1 As System.Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exData1.Message & "    " & exData1.StackTrace & "    " & exData1.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
                            ' After the third failure on connection 5 the form closes, like in
                            ' every other branch.
                            Me.Close() ' close the form withour error because of not openong the database so it will close the form.
                        End Try
                    End Try
                End Try
        End Select
    End Sub
    '*****************************************************************************************************************************************************
    'This will Read the number of accounts in the ODBC file and return it as m_recSelectCount1.
    '******************************************************************************************************************************************************
    Private Sub ReadOnlineCount1()
        ' Same steps as ReadOnlineCount, but it writes into m_recSelectCount1 through its own
        ' adapter field, m_daDataAdapterCount1. A result already loaded into m_recSelectCount is
        ' left untouched.
        m_recSelectCount1.Clear()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        ' Same fallback as the first method: zero or negative gives connection 1, and above 5
        ' gives no query at all.
        Dim shoWhichOnline As Short = 1
        If m_shoWhichOnline > 0 Then shoWhichOnline = m_shoWhichOnline
        Select Case shoWhichOnline
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If

                ' Only the adapter and result fields differ from the first method. Because both
                ' methods read m_strSQL, loading two different queries means setting m_strSQL
                ' again between the ReadOnlineCount and ReadOnlineCount1 calls.
                m_daDataAdapterCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                m_recSelectCount1.Clear()
                Try
                    ' The first attempt fills m_recSelectCount1. Nothing in this method reads or
                    ' clears m_recSelectCount.
                    If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                Catch ex As Exception
                    ' Same p_shoTimer * 2 millisecond pause as the first method, so both methods
                    ' fail after the same total wait.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        ' Cleared so the rows of a partly failed first attempt do not stay in
                        ' front of the retry's rows.
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                    Catch exData As System.Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            ' Cleared once more before the third and final attempt.
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                        Catch exData1 As System.Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exData1.Message & "    " & exData1.StackTrace & "    " & exData1.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
                            ' Close follows the last failure whether or not the message appeared.
                            ' The caller then sees m_recSelectCount1 as cleared before that
                            ' attempt.
                            Me.Close() ' close the form withour error because of not openong the database so it will close the form.
                        End Try
                    End Try
                End Try
            ' Branch for connection 2, filling m_recSelectCount1 through m_daDataAdapterCount1
            ' with the same three-attempt pattern.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If

                m_daDataAdapterCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                    Catch exData As System.Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                        Catch exData1 As System.Exception
                            ' Same text as the first method's report. Nothing in it says which of
                            ' the two result fields was being filled.
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exData1.Message & "    " & exData1.StackTrace & "    " & exData1.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
                            Me.Close() ' close the form withour error because of not openong the database so it will close the form.
                        End Try
                    End Try
                End Try
            ' Branch for connection 3 in the second result field.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If

                m_daDataAdapterCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                Catch ex As Exception
                    ' Pause before the second attempt on connection 3, p_shoTimer * 2
                    ' milliseconds.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                    Catch exData As System.Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                        Catch exData1 As System.Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exData1.Message & "    " & exData1.StackTrace & "    " & exData1.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
                            Me.Close() ' close the form withour error because of not openong the database so it will close the form.
                        End Try
                    End Try
                End Try
            ' Branch for connection 4. As elsewhere, a Closed or Broken connection is reopened
            ' before the adapter is built.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If

                m_daDataAdapterCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                    Catch exData As System.Exception
                        ' Second pause on connection 4. Together with the first pause this gives
                        ' p_shoTimer * 4 milliseconds of waiting across the three attempts.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                        Catch exData1 As System.Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exData1.Message & "    " & exData1.StackTrace & "    " & exData1.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
                            Me.Close() ' close the form withour error because of not openong the database so it will close the form.
                        End Try
                    End Try
                End Try
            ' Branch for connection 5, the last one handled. Larger values leave m_recSelectCount1
            ' empty without any query.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If

                m_daDataAdapterCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                Catch ex As Exception
                    ' Pause before the second attempt on connection 5.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                    Catch exData As System.Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterCount1.Fill(m_recSelectCount1)
                        Catch exData1 As System.Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exData1.Message & "    " & exData1.StackTrace & "    " & exData1.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@syncvendor.example.", MsgBoxStyle.Critical)
                            ' The form closes after the third failure on connection 5, as in every
                            ' branch of both methods.
                            Me.Close() ' close the form withour error because of not openong the database so it will close the form.
                        End Try
                    End Try
                End Try
        End Select
    End Sub
End Class
