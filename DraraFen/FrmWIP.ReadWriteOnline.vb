' Reads and writes SQL through one of five numbered OleDb connections, and builds a local contact
' list from the entries listed on this form. ReadOnline and WriteOnline take the database number
' from m_shoUseDatabase, or from p_shoDataBase when it is zero. Each calls OnlineSQL, then runs
' m_strSQL up to three times, reopening a closed or broken connection and sleeping before each
' retry; after the third failure it shows an error box instead of throwing. The quick-collect
' button empties Contact1, looks up the account numbers for each listed entry, and inserts one
' Contact1 row per account through m_command7A. GetConnection7A keeps that local connection open.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Threading
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Security.Principal


Partial Public Class FrmWIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one of five DataTables with the result of m_strSQL. Callers set m_strSQL,
    ''' m_strErrorLine and optionally m_strWhichRead and m_shoUseDatabase before calling. The first
    ''' two selectors are consumed and reset at the end.
    ''' </summary>
    Private Sub ReadOnline()
        ' The target table is cleared first so Fill replaces rows left by an earlier read rather
        ' than appending to them. UCase on both sides makes a lower-case "u" select m_recSelectU
        ' as well.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()

            Case UCase("2")
                m_recSelect2.Clear()

            Case UCase("3")
                m_recSelect3.Clear()

            Case UCase("U")
                m_recSelectU.Clear()

            Case Else
                m_recSelect.Clear()

        End Select
        ' Zero means the caller did not choose a database, so the form-wide default p_shoDataBase
        ' is used.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If
        ' OnlineSQL runs before m_strSQL is handed to the adapter below.
        OnlineSQL()
        ' Only the values 1 to 5 build a new adapter. Each case reconnects only when its
        ' connection is Closed or Broken, so an already open connection is reused as is.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)

        End Select
        ' Fill writes into the same table that was cleared above, chosen by the same
        ' m_strWhichRead test.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapterOnline.Fill(m_recSelect2)

                Case UCase("3")
                    m_daDataAdapterOnline.Fill(m_recSelect3)

                Case UCase("U")
                    m_daDataAdapterOnline.Fill(m_recSelectU)

                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)

            End Select

        Catch ex As Exception
            ' Thread.Sleep takes milliseconds. For example, with p_shoTimer at 500 each retry
            ' waits 1000 ms, so two retries add up to 2000 ms before the error box.
            Thread.Sleep(p_shoTimer * 2)
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If

            End Select
            ' Second attempt, using the same adapter and SQL. The table is cleared again so rows a
            ' failed Fill may have added are not doubled.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect2)

                    Case UCase("3")
                        m_recSelect3.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect3)

                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectU)

                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)

                End Select

            Catch ex1 As Exception
                Thread.Sleep(p_shoTimer * 2)
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If

                End Select
                ' Third and last attempt. The connection was rechecked just above, after the
                ' second wait.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect2)

                        Case UCase("3")
                            m_recSelect3.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect3)

                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectU)

                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)

                    End Select

                Catch ex2 As Exception
                    ' The failure is reported, not rethrown. It includes the caller's
                    ' m_strErrorLine, the error details and the SQL text, and execution then falls
                    ' through to the resets below with the table possibly empty.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)

                End Try
            End Try

        End Try
        ' Both selectors are reset on every path, so the next read uses p_shoDataBase and
        ' m_recSelect unless the caller sets them again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on the command for the chosen database and stores the affected
    ''' row count in m_lngReturn. It follows the same default, OnlineSQL and three-attempt pattern
    ''' as ReadOnline, but does not touch m_strWhichRead.
    ''' </summary>
    Private Sub WriteOnline()
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If
        OnlineSQL()
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' Only CommandText is changed, so the command keeps its existing connection and
                ' other settings.
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' m_lngReturn receives the number of affected rows. If all three attempts
                    ' fail, it keeps whatever value it held before this call.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()

                Catch ex As Exception
                    ' The wait and reconnect mirror ReadOnline: p_shoTimer * 2 milliseconds, then
                    ' a reconnect only if the connection is Closed or Broken.
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()

                    Catch ex1 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()

                        Catch ex2 As Exception
                            ' After the third failure the SQL and error are shown to the user.
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            ' Exit Sub skips the reset at the end, so m_shoUseDatabase keeps the
                            ' number chosen for this failed call.
                            Exit Sub

                        End Try
                    End Try
                End Try
            ' Cases 2 to 5 repeat case 1, each with its own connection, command and reconnect
            ' routine.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery()

                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()

                    Catch ex1 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()

                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub

                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery()

                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()

                    Catch ex1 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()

                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub

                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery()

                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()

                    Catch ex1 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()

                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub

                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery()

                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()

                    Catch ex1 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()

                        Catch ex2 As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub

                        End Try
                    End Try
                End Try

        End Select
        ' Reached after a success, or when m_shoUseDatabase held a value outside 1 to 5 and
        ' nothing ran. The selector goes back to zero so the next call defaults again.
        m_shoUseDatabase = 0

    End Sub

    ''' <summary>
    ''' Sets m_shoCancel to 1 before closing, so the flag is already in place while the form closes.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        m_shoCancel = 1
        Me.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds the Contact1 table from the entries in lstEnlarge. Each entry string is parsed down
    ''' to an id number, which is looked up in debtorindex for the current database, and every
    ''' matching account number is inserted into Contact1. The form then closes with m_shoWhereToGo
    ''' set to 4.
    ''' </summary>
    Private Sub CmdPopQuickCollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPopQuickCollect.Click
        Dim l_strSQL As String
        Dim l_ACCOUNTNO As String
        Dim l_lngCounter As Long
        Dim l_intCounter As Short
        Dim l_strLine As String
        Dim l_intLines As Short
        Dim l_strTemp As String
        Dim l_strTemp1 As String

        ' An empty list stops the method before anything is deleted, so Contact1 keeps its current
        ' rows.
        If lstEnlarge.Items.Count = 0 Then
            MsgBox("You have no accounts on the list", MsgBoxStyle.Critical)
            Exit Sub

        End If
        ' The maximum is one more than the item count, so the bar stays short of full during the
        ' loop. For example, 4 items give a maximum of 5 and values 1 to 4.
        m_shoBarMax = lstEnlarge.Items.Count + 1
        ProgressBar1.Maximum = m_shoBarMax
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0
        ' DoEvents lets the progress panel paint before the long loop starts.
        Panel4.BringToFront()
        Panel4.Visible = True
        System.Windows.Forms.Application.DoEvents()

        ' DoEvents inside the loop processes clicks. Disabling these buttons stops a second click
        ' from starting another run or closing the form mid-way.
        Me.cmdNotEnlarged.Enabled = False
        Me.cmdClose.Enabled = False
        Me.cmdPopQuickCollect.Enabled = False

        ' Contact1 is emptied first, so afterwards it holds only the accounts found in this run.
        l_strSQL = "DELETE Contact1.* FROM Contact1;"
        If m_Connection7A.State = ConnectionState.Closed Or m_Connection7A.State = ConnectionState.Broken Then
            GetConnection7A()
            ' When the connection is still not open after GetConnection7A, for example because the
            ' user declined to retry, the method leaves before deleting anything.
            If m_Connection7A.State <> ConnectionState.Open Then Exit Sub
        End If
        m_command7A.CommandText = l_strSQL
        m_command7A.ExecuteNonQuery()
        For l_lngCounter = 0 To lstEnlarge.Items.Count - 1
            l_strLine = lstEnlarge.Items(l_lngCounter)

            m_shoStatusBar = m_shoStatusBar + 1
            ' Wrapping to zero keeps Value within the bar's Maximum.
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            ' The last character of the entry is read as a number by Val.
            l_intLines = Val(Microsoft.VisualBasic.Right(l_strLine, 1))
            ' The last six characters are dropped. The code then keeps as many right-hand
            ' characters as the position of the first "####". When "####" is absent, InStr gives 0
            ' and the result is an empty string.
            l_strTemp1 = Microsoft.VisualBasic.Left(l_strLine, Microsoft.VisualBasic.Len(l_strLine) - 6)
            l_strTemp1 = Microsoft.VisualBasic.Right(l_strTemp1, InStr(l_strTemp1, "####"))
            ' Each pass cuts everything up to and including the first "#", leaving only the text
            ' after the last "#". The body runs once even with no "#", and then InStr returns 0,
            ' so the whole string is kept.
            Do
                l_strTemp1 = Microsoft.VisualBasic.Right(l_strTemp1, Microsoft.VisualBasic.Len(l_strTemp1) - InStr(l_strTemp1, "#"))
            Loop Until InStr(l_strTemp1, "#") = 0
            ' The original entry is shortened by the length of that trailing piece plus ten more
            ' characters before the id is extracted.
            l_strLine = Microsoft.VisualBasic.Left(l_strLine, Microsoft.VisualBasic.Len(l_strLine) - Microsoft.VisualBasic.Len(l_strTemp1) - 10)
            ' The same cut is applied, with trimming, to keep the text after the last "#". For
            ' example, "Smith # 42" becomes "42", which is used as the idnumber.
            Do
                l_strLine = Trim(Microsoft.VisualBasic.Right(l_strLine, Microsoft.VisualBasic.Len(l_strLine) - InStr(l_strLine, "#")))
            Loop Until InStr(l_strLine, "#") = 0

            ' Single quotes are doubled so the id stays inside its string literal. Rows flagged
            ' NeedDelete are excluded, with a NULL flag treated like FALSE.
            l_strSQL = "SELECT AccountNumber FROM debtorindex WHERE idnumber = '" & Replace(l_strLine, "'", "''") & "'"
            l_strSQL = l_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            ' The lookup is limited to the OnlineID of the current database, p_shoDataBase.
            l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = l_strSQL
            ' Records the current source line number for the error box. StackFrame(True) yields 0
            ' when no debug symbols are available.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ' "3" makes the read land in m_recSelect3, which is what the code checks right after
            ' ReadData.
            m_strWhichRead = "3"
            ReadData()
            If m_recSelect3.Rows.Count > 0 Then
                ' One entry can match several accounts or none, and each match produces its own
                ' insert.
                For l_intCounter = 0 To m_recSelect3.Rows.Count - 1
                    l_ACCOUNTNO = Trim(m_recSelect3.Rows(l_intCounter).Item("AccountNumber").ToString)
                    l_strSQL = "INSERT INTO Contact1 ("
                    l_strSQL = l_strSQL & "ACCOUNTNO, strDatabase, OnlineID"
                    l_strSQL = l_strSQL & ") VALUES ("
                    l_strSQL = l_strSQL & "'" & Replace(l_ACCOUNTNO, "'", "''") & "'"
                    ' The database number is stored as text, next to the OnlineID it was looked up
                    ' under.
                    l_strSQL = l_strSQL & ", '" & Trim(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                    l_strSQL = l_strSQL & ");"

                    ' The connection is checked before every insert. Leaving here keeps the rows
                    ' inserted so far and skips the rest of the list.
                    If m_Connection7A.State = ConnectionState.Closed Or m_Connection7A.State = ConnectionState.Broken Then
                        GetConnection7A()
                        If m_Connection7A.State <> ConnectionState.Open Then Exit Sub
                    End If
                    m_command7A.CommandText = l_strSQL
                    m_command7A.ExecuteNonQuery()
                Next
            End If

        Next
        ' 4 marks a completed run. GetConnection7A sets 0 when the user gives up, so the two exits
        ' can be told apart.
        m_shoWhereToGo = 4
        Me.Close()

    End Sub

    ''' <summary>
    ''' Makes sure m_Connection7A is open. Failures are retried silently in batches, and between
    ''' batches the user is asked whether to continue. When the user answers No, it returns with the
    ''' connection not open and starts closing the form; callers test the State to detect this.
    ''' </summary>
    Private Sub GetConnection7A()

        Dim l_intResponse As Short

        ' Any failure in Close or Open jumps to ErrorMessage.
        On Error GoTo ErrorMessage
        ' A broken connection is closed first, because Open is only allowed on a closed
        ' connection.
        If m_Connection7A.State = ConnectionState.Broken Then
            m_Connection7A.Close()
        End If
        If m_Connection7A.State = ConnectionState.Closed Then
            m_Connection7A.Open()
        End If

        Exit Sub

ErrorMessage:
        ' l_intResponse starts at 0 and counts consecutive failures.
        l_intResponse = l_intResponse + 1

        ' The first nine failures rerun the failing statement at once through Resume, with no wait
        ' in between.
        If l_intResponse < 10 Then
            Resume

        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' The same variable now holds the answer, so the failure count is overwritten.
        l_intResponse = MsgBox("Local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?")
        ' Declining reports the failure, sets m_shoWhereToGo to 0 and closes the form. The
        ' connection stays unopened for the caller to detect.
        If l_intResponse = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            Me.Close()
            Exit Sub

        Else
            ' Yes returns 6 into l_intResponse, so counting resumes from there. The next failures
            ' count 7, 8 and 9 and retry silently, and the fourth failure after Yes shows the
            ' prompt again.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume

        End If

    End Sub

End Class
