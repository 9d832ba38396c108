' Fills one of the form's record tables from a database query, choosing the target table by a key
' string and the connection by a database number. If the fill throws, it waits, reopens the
' connection and tries again, for up to three attempts in all. Callers set m_strSQL,
' m_strWhichRead and, optionally, m_shoUseDatabase before calling ReadData. The method reads those
' fields, runs the query through m_daDataAdapter and then resets the key and the database number,
' so a later call that does not set them reads into m_recSelect from the default database. The
' same key-to-table mapping is repeated for clearing and for each fill attempt, and any key not
' listed falls back to m_recSelect.
Imports System.Threading.Thread
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop
Imports System.Security.Cryptography

Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

#Region "Variables"


#End Region


    ''' <summary>
    ''' Takes no arguments, since the query text, the target key and the database number all come
    ''' from form fields set beforehand. On success the rows sit in the chosen table. If all three
    ''' attempts fail, it only shows a message box, so the caller gets an empty or partly filled
    ''' table instead of an exception.
    ''' </summary>
    Private Sub ReadData()

        'read current data set with where criteria
        Select Case UCase(m_strWhichRead)
            ' Both sides go through UCase, so the key match ignores case: "gar", "GAR" and "Gar"
            ' all select m_recSelectGar. Clearing first matters because Fill adds rows to what the
            ' table already holds, so a repeat read would otherwise keep old rows next to the new
            ' ones.
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("A")
                m_recSelectA.Clear()
            Case UCase("D")
                m_recSelectD.Clear()
            Case UCase("DI")
                m_recSelectDI.Clear()
            Case UCase("G")
                m_recSelectG.Clear()
            Case UCase("Gar")
                m_recSelectGar.Clear()
            Case UCase("Head")
                m_recSelectHead.Clear()
            Case UCase("OC")
                m_recSelectOC.Clear()
            Case UCase("P") 'lawyer data table
                m_recSelectP.Clear()
            Case UCase("Pay")
                m_recSelectPay.Clear()
            Case UCase("Print")
                m_recSelectPrint.Clear()
            Case UCase("Judge")
                m_recSelectJudge.Clear()
            Case UCase("C")
                m_recSelectC.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("_Other")
                m_recSelect_Other.Clear()
            ' Any key not listed, including an empty key left by the reset at the end, clears the
            ' general m_recSelect table instead.
            Case Else
                'any errors
                m_recSelect.Clear()
        End Select
        ' Zero means no database was picked for this read, so the program-wide default
        ' p_shoDataBase is used. For example, with m_shoUseDatabase at 0 and p_shoDataBase at 3,
        ' the rest of the method works against database 3.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If
        ' m_shoUseLO is indexed by the database number, and a 1 there sends the query through the
        ' single m_Connection instead of a numbered one. A connection is reopened only when it is
        ' Closed or Broken, so one in any other state is used as it is.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            ' A new adapter is built from m_strSQL on every read, so the query text must be set
            ' before this point.
            m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs only on the numbered-connection path, and before the adapter is built
            ' from m_strSQL.
            OnlineSQL()
            ' Each of the numbers 1 to 5 has its own connection field and its own opener, and
            ' every case follows the same steps: check the state, reopen if needed, then bind the
            ' adapter to that connection.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If
        ' First of up to three fill attempts. The target table was already cleared at the top, so
        ' this attempt does not clear it again.
        Try
            ' The key mapping here must match the clearing block above, since a key that clears
            ' one table but fills another would leave stale rows. Lower-case literals such as "oc"
            ' and "p" still match because UCase is applied to them as well.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)
                Case UCase("A")
                    m_daDataAdapter.Fill(m_recSelectA)
                Case UCase("D")
                    m_daDataAdapter.Fill(m_recSelectD)
                Case UCase("DI")
                    m_daDataAdapter.Fill(m_recSelectDI)
                Case UCase("G")
                    m_daDataAdapter.Fill(m_recSelectG)
                Case UCase("Gar")
                    m_daDataAdapter.Fill(m_recSelectGar)
                Case UCase("Head")
                    m_daDataAdapter.Fill(m_recSelectHead)
                Case UCase("oc")
                    m_daDataAdapter.Fill(m_recSelectOC)
                Case UCase("p") 'lawyer data table
                    m_daDataAdapter.Fill(m_recSelectP)
                Case UCase("Pay")
                    m_daDataAdapter.Fill(m_recSelectPay)
                Case UCase("Print")
                    m_daDataAdapter.Fill(m_recSelectPrint)
                Case UCase("Judge")
                    m_daDataAdapter.Fill(m_recSelectJudge)
                Case UCase("C")
                    m_daDataAdapter.Fill(m_recSelectC)
                Case UCase("_Other")
                    m_daDataAdapter.Fill(m_recSelect_Other)
                Case UCase("W")
                    m_daDataAdapter.Fill(m_recSelectW)
                Case Else
                    'any errors
                    m_daDataAdapter.Fill(m_recSelect)
            End Select

        Catch ex As Exception
            'wait 2 second then try again
            Sleep(p_shoTimer * 2)


            'may have lost connection
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                ' After the first failure the thread sleeps for twice p_shoTimer milliseconds
                ' (Sleep is reachable unqualified through the System.Threading.Thread import), so
                ' a p_shoTimer of 1000 gives the two-second wait the comment names. Then only the
                ' connection this read uses is checked and reopened if it is Closed or Broken. The
                ' adapter is not rebuilt.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
            Else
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
            End If


            ' Second attempt. Unlike the first, each case clears its table right before filling,
            ' because the failed Fill may already have added some rows.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapter.Fill(m_recSelectA)
                    Case UCase("D")
                        m_recSelectD.Clear()
                        m_daDataAdapter.Fill(m_recSelectD)
                    Case UCase("DI")
                        m_recSelectDI.Clear()
                        m_daDataAdapter.Fill(m_recSelectDI)
                    Case UCase("G")
                        m_recSelectG.Clear()
                        m_daDataAdapter.Fill(m_recSelectG)
                    Case UCase("Gar")
                        m_recSelectGar.Clear()
                        m_daDataAdapter.Fill(m_recSelectGar)
                    Case UCase("Head")
                        m_recSelectHead.Clear()
                        m_daDataAdapter.Fill(m_recSelectHead)
                    Case UCase("oc")
                        m_recSelectOC.Clear()
                        m_daDataAdapter.Fill(m_recSelectOC)
                    Case UCase("p") 'lawyer data table
                        m_recSelectP.Clear()
                        m_daDataAdapter.Fill(m_recSelectP)
                    Case UCase("Pay")
                        m_recSelectPay.Clear()
                        m_daDataAdapter.Fill(m_recSelectPay)
                    Case UCase("Print")
                        m_recSelectPrint.Clear()
                        m_daDataAdapter.Fill(m_recSelectPrint)
                    Case UCase("Judge")
                        m_recSelectJudge.Clear()
                        m_daDataAdapter.Fill(m_recSelectJudge)
                    Case UCase("C")
                        m_recSelectC.Clear()
                        m_daDataAdapter.Fill(m_recSelectC)
                    Case UCase("_Other")
                        m_recSelect_Other.Clear()
                        m_daDataAdapter.Fill(m_recSelect_Other)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapter.Fill(m_recSelectW)
                    Case Else
                        'any errors
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                'wait 2 second then try again
                Sleep(p_shoTimer * 2)


                'may have lost connection
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    ' Second wait and reconnect, the same as the first. It runs only when the
                    ' second attempt also threw.
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                Else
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
                End If


                ' Third and last attempt, again clearing before filling. Nothing retries after
                ' this one.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapter.Fill(m_recSelectA)
                        Case UCase("D")
                            m_recSelectD.Clear()
                            m_daDataAdapter.Fill(m_recSelectD)
                        Case UCase("DI")
                            m_recSelectDI.Clear()
                            m_daDataAdapter.Fill(m_recSelectDI)
                        Case UCase("G")
                            m_recSelectG.Clear()
                            m_daDataAdapter.Fill(m_recSelectG)
                        Case UCase("Gar")
                            m_recSelectGar.Clear()
                            m_daDataAdapter.Fill(m_recSelectGar)
                        Case UCase("Head")
                            m_recSelectHead.Clear()
                            m_daDataAdapter.Fill(m_recSelectHead)
                        Case UCase("oc")
                            m_recSelectOC.Clear()
                            m_daDataAdapter.Fill(m_recSelectOC)
                        Case UCase("p") 'lawyer data table
                            m_recSelectP.Clear()
                            m_daDataAdapter.Fill(m_recSelectP)
                        Case UCase("Pay")
                            m_recSelectPay.Clear()
                            m_daDataAdapter.Fill(m_recSelectPay)
                        Case UCase("Print")
                            m_recSelectPrint.Clear()
                            m_daDataAdapter.Fill(m_recSelectPrint)
                        Case UCase("Judge")
                            m_recSelectJudge.Clear()
                            m_daDataAdapter.Fill(m_recSelectJudge)
                        Case UCase("C")
                            m_recSelectC.Clear()
                            m_daDataAdapter.Fill(m_recSelectC)
                        Case UCase("_Other")
                            m_recSelect_Other.Clear()
                            m_daDataAdapter.Fill(m_recSelect_Other)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapter.Fill(m_recSelectW)
                        Case Else
                            'any errors
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' When all three attempts fail, the message shows the form name,
                    ' m_strErrorLine, Err.Number, the exception text, stack trace and source, and
                    ' the SQL that failed. The method then goes on to the reset below and does not
                    ' rethrow.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try

        End Try
        ' The reset runs after every outcome, success or failure, so the database choice and table
        ' key do not carry into the next read. An unset number then falls back to p_shoDataBase
        ' and an unset key to m_recSelect.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub

End Class
