' Loads the result of the current online query into one of the form's record tables, chosen by the
' key in m_strWhichRead, from the database chosen by m_shoUseDatabase. A caller sets those two
' fields and then calls ReadOnline. ReadOnline clears the target table and falls back to
' p_shoDataBase when no database was chosen. It then lets OnlineSQL put the query in m_strSQL and
' builds m_daDataAdapterOnline on that server's connection. The fill is tried up to three times,
' with a wait of p_shoTimer * 2 milliseconds and a reconnect check before each retry, and a
' message box reports the third failure; both selector fields are then reset, so they apply to one
' call only.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop.Word
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Which database ReadOnline reads: None means the current one, p_shoDataBase.
    ''' </summary>
    Private Enum enumSetupDatabase As Short
        ''' <summary>
        ''' None has the value 0, which is also what m_shoUseDatabase holds after the reset at the
        ''' end of ReadOnline.
        ''' </summary>
        None
        ''' <summary>
        ''' Server1 to Server5 take the implicit values 1 to 5, so p_shoDataBase has to hold one of
        ''' those numbers for ReadOnline to pick a connection.
        ''' </summary>
        Server1
        Server2
        Server3
        Server4
        Server5
    End Enum

    ''' <summary>
    ''' Runs one read per call and returns nothing, so the caller reads the filled table afterwards.
    ''' The key, the database choice, m_strSQL and the adapter are form fields shared with OnlineSQL
    ''' and the GetConnectionDB methods, so two reads running at once would share all of them.
    ''' </summary>
    Private Sub ReadOnline()
        ' Both sides go through UCase, so the key matches without regard to case: "chkdata",
        ' "CHKDATA" and "ChkData" all pick m_recSelectChkData. The table is emptied first because
        ' a DataAdapter Fill adds rows to what is already there. If the table has no primary key,
        ' 10 rows left from the last read plus the same 10 read again would give 20.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("3")
                m_recSelect3.Clear()
            Case UCase("4")
                m_recSelect4.Clear()
            Case UCase("5")
                m_recSelect5.Clear()
            Case UCase("7")
                m_recSelect7.Clear()
            Case UCase("ChkData")
                m_recSelectChkData.Clear()
            Case UCase("C")
                m_recSelectC.Clear()
            Case UCase("Co")
                m_recSelectCo.Clear()
            Case UCase("D")
                m_recSelectD.Clear()
            Case UCase("Dups")
                m_recSelectDups.Clear()
            Case UCase("E")
                m_recSelectE.Clear()
            Case UCase("Gar")
                m_recSelectGar.Clear()
            Case UCase("Garn")
                m_recSelectGarn.Clear()
            Case UCase("IO")
                m_recSelectIO.Clear()
            Case UCase("MM")
                m_recSelectMM.Clear()
            Case UCase("MM1")
                m_recSelectMM1.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("User")
                m_recSelectUser.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case UCase("RD2")
                m_recSelectRD2.Clear()
            Case UCase("WFields")
                m_recSelectWFields.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("WO")
                m_recSelectWO.Clear()
            Case UCase("WM")
                m_recSelectWM.Clear()
            Case UCase("SyncCount")
                m_recSelectSyncCount.Clear()
            ' Any key not listed here, for example "6" or "X", uses the shared m_recSelect table,
            ' and the Fill selects below route it the same way.
            Case Else
                m_recSelect.Clear()
        End Select

        ' A nonzero value set by the caller wins for this call only; 0 means nothing was chosen,
        ' so the form-wide default applies.
        If m_shoUseDatabase = enumSetupDatabase.None Then
            ' p_shoDataBase is read again on every call that makes no explicit choice, so changing
            ' it moves all later default reads to another server.
            m_shoUseDatabase = p_shoDataBase
        End If

        'Setup online Filter SQl with where clause.
        OnlineSQL()

        ' Only the values 1 to 5 have a case here. The adapter is built after OnlineSQL has run,
        ' so it carries the query text produced for this read.
        Select Case m_shoUseDatabase
            Case enumSetupDatabase.Server1
                ' A connection goes to its GetConnectionDB method only when it is Closed or
                ' Broken; one that is Open, Connecting, Executing or Fetching is used as it is. Or
                ' evaluates both State reads, which gives the same result as OrElse for these
                ' plain property reads.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' The adapter takes the SQL string and the connection. Fill opens a closed
                ' connection itself and returns it to closed afterwards, while an already open
                ' connection stays open.
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            Case enumSetupDatabase.Server2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            Case enumSetupDatabase.Server3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case enumSetupDatabase.Server4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case enumSetupDatabase.Server5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
        End Select

        ' First attempt. Every key must appear, with the same table, in the clearing select above
        ' and in all three Fill selects. Otherwise a new key would be cleared in one place and
        ' filled into m_recSelect in another.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    ' Fill returns the number of rows added, which is not kept here, so a caller
                    ' that needs the count has to take it from the table.
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapterOnline.Fill(m_recSelect2)
                Case UCase("3")
                    m_daDataAdapterOnline.Fill(m_recSelect3)
                Case UCase("4")
                    m_daDataAdapterOnline.Fill(m_recSelect4)
                Case UCase("5")
                    m_daDataAdapterOnline.Fill(m_recSelect5)
                Case UCase("7")
                    m_daDataAdapterOnline.Fill(m_recSelect7)
                Case UCase("U")
                    m_daDataAdapterOnline.Fill(m_recSelectU)
                Case UCase("ChkData")
                    m_daDataAdapterOnline.Fill(m_recSelectChkData)
                Case UCase("C")
                    m_daDataAdapterOnline.Fill(m_recSelectC)
                Case UCase("Co")
                    m_daDataAdapterOnline.Fill(m_recSelectCo)
                Case UCase("D")
                    m_daDataAdapterOnline.Fill(m_recSelectD)
                Case UCase("Dups")
                    m_daDataAdapterOnline.Fill(m_recSelectDups)
                Case UCase("E")
                    m_daDataAdapterOnline.Fill(m_recSelectE)
                Case UCase("Gar")
                    m_daDataAdapterOnline.Fill(m_recSelectGar)
                Case UCase("Garn")
                    m_daDataAdapterOnline.Fill(m_recSelectGarn)
                Case UCase("IO")
                    m_daDataAdapterOnline.Fill(m_recSelectIO)
                Case UCase("MM")
                    m_daDataAdapterOnline.Fill(m_recSelectMM)
                Case UCase("MM1")
                    m_daDataAdapterOnline.Fill(m_recSelectMM1)
                Case UCase("User")
                    m_daDataAdapterOnline.Fill(m_recSelectUser)
                Case UCase("R")
                    m_daDataAdapterOnline.Fill(m_recSelectR)
                Case UCase("RD2")
                    m_daDataAdapterOnline.Fill(m_recSelectRD2)
                Case UCase("WFields")
                    m_daDataAdapterOnline.Fill(m_recSelectWFields)
                Case UCase("W")
                    m_daDataAdapterOnline.Fill(m_recSelectW)
                Case UCase("WO")
                    m_daDataAdapterOnline.Fill(m_recSelectWO)
                Case UCase("WM")
                    m_daDataAdapterOnline.Fill(m_recSelectWM)
                Case UCase("SyncCount")
                    m_daDataAdapterOnline.Fill(m_recSelectSyncCount)
                Case Else
                    ' Case Else fills m_recSelect, matching the Case Else that cleared it above.
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select

        Catch ex As Exception

            ' Waits before retrying, blocking the calling thread for p_shoTimer * 2 milliseconds;
            ' with p_shoTimer at 500 that is a 1000 ms pause. The reconnect check that follows
            ' repeats the one made before the adapter was built, in case the failure left the
            ' connection Closed or Broken.
            Threading.Thread.Sleep(p_shoTimer * 2)

            'reset connection
            Select Case m_shoUseDatabase
                Case enumSetupDatabase.Server1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                Case enumSetupDatabase.Server2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                Case enumSetupDatabase.Server3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                Case enumSetupDatabase.Server4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                Case enumSetupDatabase.Server5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
            End Select

            ' The retry runs the same adapter and the same m_strSQL, so only the connection state
            ' can differ from the first attempt. The table is cleared again before this Fill.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Clearing again drops any rows the failed attempt loaded before it threw,
                        ' so a partial first result is not mixed into the retry.
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect2)
                    Case UCase("3")
                        m_recSelect3.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect3)
                    Case UCase("4")
                        m_recSelect4.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect4)
                    Case UCase("5")
                        m_recSelect5.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect5)
                    Case UCase("7")
                        m_recSelect7.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect7)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectU)
                    Case UCase("ChkData")
                        m_recSelectChkData.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectChkData)
                    Case UCase("C")
                        m_recSelectC.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectC)
                    Case UCase("Co")
                        m_recSelectCo.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectCo)
                    Case UCase("D")
                        m_recSelectD.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectD)
                    Case UCase("Dups")
                        m_recSelectDups.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectDups)
                    Case UCase("E")
                        m_recSelectE.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectE)
                    Case UCase("Gar")
                        m_recSelectGar.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectGar)
                    Case UCase("Garn")
                        m_recSelectGarn.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectGarn)
                    Case UCase("IO")
                        m_recSelectIO.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectIO)
                    Case UCase("MM")
                        m_recSelectMM.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectMM)
                    Case UCase("MM1")
                        m_recSelectMM1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectMM1)
                    Case UCase("User")
                        m_recSelectUser.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectUser)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectR)
                    Case UCase("RD2")
                        m_recSelectRD2.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectRD2)
                    Case UCase("WFields")
                        m_recSelectWFields.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectWFields)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectW)
                    Case UCase("WO")
                        m_recSelectWO.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectWO)
                    Case UCase("WM")
                        m_recSelectWM.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectWM)
                    Case UCase("SyncCount")
                        m_recSelectSyncCount.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectSyncCount)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select


            Catch ex2 As Exception

                ' Second wait of the same length. With p_shoTimer at 500 the two waits add up to
                ' 2000 ms before the last attempt, not counting time spent in the failed Fills.
                Threading.Thread.Sleep(p_shoTimer * 2)

                'reset connection
                Select Case m_shoUseDatabase
                    ' Third copy of the same per-server check, so a change to how a server's
                    ' connection is picked must be made here, in the first retry block and in the
                    ' adapter setup.
                    Case enumSetupDatabase.Server1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case enumSetupDatabase.Server2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case enumSetupDatabase.Server3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case enumSetupDatabase.Server4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case enumSetupDatabase.Server5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select

                ' Third and last attempt, on the same adapter and query. There is no loop: the
                ' number of tries is fixed at three by this nesting.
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
                        Case UCase("4")
                            m_recSelect4.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect4)
                        Case UCase("5")
                            m_recSelect5.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect5)
                        Case UCase("7")
                            m_recSelect7.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect7)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectU)
                        Case UCase("ChkData")
                            m_recSelectChkData.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectChkData)
                        Case UCase("C")
                            m_recSelectC.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectC)
                        Case UCase("Co")
                            m_recSelectCo.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectCo)
                        Case UCase("D")
                            m_recSelectD.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectD)
                        Case UCase("Dups")
                            m_recSelectDups.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectDups)
                        Case UCase("E")
                            m_recSelectE.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectE)
                        Case UCase("Gar")
                            m_recSelectGar.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectGar)
                        Case UCase("Garn")
                            m_recSelectGarn.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectGarn)
                        Case UCase("IO")
                            m_recSelectIO.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectIO)
                        Case UCase("MM")
                            m_recSelectMM.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectMM)
                        Case UCase("MM1")
                            m_recSelectMM1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectMM1)
                        Case UCase("User")
                            m_recSelectUser.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectUser)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectR)
                        Case UCase("RD2")
                            m_recSelectRD2.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectRD2)
                        Case UCase("WFields")
                            m_recSelectWFields.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectWFields)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectW)
                        Case UCase("WO")
                            m_recSelectWO.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectWO)
                        Case UCase("WM")
                            m_recSelectWM.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectWM)
                        Case UCase("SyncCount")
                            m_recSelectSyncCount.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectSyncCount)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select

                Catch ex3 As Exception
                    ' The message carries the SQL, stack trace and source so support can see the
                    ' failing query. Err.Number reflects the exception caught here. After the
                    ' message the method continues to the reset below, and the target table keeps
                    ' only what the last failed attempt loaded: it is empty if that loaded nothing.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message _
                           & "    " & ex3.StackTrace & "    " & ex3.Source & "    " _
                           & vbCrLf & "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and " +
                           "restart DraraFen.", vbCritical)

                End Try

            End Try

        End Try

        ' Both selectors go back to their defaults whether the read worked or not, so each caller
        ' must set m_strWhichRead and m_shoUseDatabase again. A call that skips this reads into
        ' m_recSelect from p_shoDataBase.
        m_shoUseDatabase = enumSetupDatabase.None
        m_strWhichRead = ""

    End Sub

End Class
