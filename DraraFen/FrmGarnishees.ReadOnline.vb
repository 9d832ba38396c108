' Loads the results of a SQL query into one of several in-memory tables through one of three
' connection paths: a "W" connection, a main connection, or one of five numbered database
' connections chosen for each call. The routines take their inputs from shared fields. m_strSQL
' holds the query text, and m_strWhichRead picks the target table: "1", "R", "W", or anything else
' for the default m_recSelect. Each routine makes up to three Fill attempts, pausing and reopening
' a closed or broken connection between them, and shows a critical message box if the third
' attempt fails. Afterwards each routine resets its selector fields, so callers must set them
' again before every call.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Threading
Imports Microsoft.Office.Interop
Imports System.Math


Partial Public Class FrmGarnishees
   Inherits Form

#Region "Database Variables"
#Region "Database Connections"
#End Region
#Region "Data Adapters"
   ''' <summary>
   ''' Adapter used by ReadOnline; it is rebuilt on each call whose m_shoUseDatabase is 1 to 5, so
   ''' it carries that call's m_strSQL and connection.
   ''' </summary>
   Private m_daDataAdapterOnline As OleDb.OleDbDataAdapter
   ''' <summary>
   ''' Adapter used by ReadDataW; each call replaces it before use, built from the current m_strSQL
   ''' and m_ConnectionW.
   ''' </summary>
   Private m_daDataAdapterW As OleDb.OleDbDataAdapter
#End Region
#Region "Data Tables"
#End Region
#Region "Database SQL Statements"
#End Region
#End Region


   ''' <summary>
   ''' Fills the table picked by m_strWhichRead with the result of m_strSQL over m_ConnectionW. The
   ''' selector is upper-cased before matching, so "r" and "R" both fill m_recSelectR, and any value
   ''' other than "1", "R" or "W" fills m_recSelect.
   ''' </summary>
   Private Sub ReadDataW()

      ' The target table is emptied before the first attempt, and again before each retry, so
      ' rows left from an earlier read or a failed attempt are not kept.
      Select Case UCase(m_strWhichRead)
         Case UCase("1")
            m_recSelect1.Clear()
         Case UCase("R")
            m_recSelectR.Clear()
         Case UCase("W")
            m_recSelectW.Clear()
         Case Else
            m_recSelect.Clear()
      End Select

      ' Or evaluates both sides here. The connection is only reopened when it is Closed or Broken,
      ' so an open connection is reused as it is.
      If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
         GetConnectionW()
      End If

      ' The adapter is built once and reused by both retries, so every attempt runs the same SQL
      ' text against the connection reference captured here.
      m_daDataAdapterW = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionW)
      Try
         Select Case UCase(m_strWhichRead)
            Case UCase("1")
               m_daDataAdapterW.Fill(m_recSelect1)
            Case UCase("R")
               m_daDataAdapterW.Fill(m_recSelectR)
            Case UCase("W")
               m_daDataAdapterW.Fill(m_recSelectW)
            Case Else
               m_daDataAdapterW.Fill(m_recSelect)
         End Select
      Catch ex As Exception
         ' The pause is twice p_shoTimer in milliseconds; for example, 500 gives a 1000 ms wait.
         ' It blocks the calling thread for that whole time.
         Thread.Sleep(p_shoTimer * 2)
         If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
         End If
         Try
            Select Case UCase(m_strWhichRead)
               Case UCase("1")
                  m_recSelect1.Clear()
                  m_daDataAdapterW.Fill(m_recSelect1)
               Case UCase("R")
                  m_recSelectR.Clear()
                  m_daDataAdapterW.Fill(m_recSelectR)
               Case UCase("W")
                  m_recSelectW.Clear()
                  m_daDataAdapterW.Fill(m_recSelectW)
               Case Else
                  m_recSelect.Clear()
                  m_daDataAdapterW.Fill(m_recSelect)
            End Select
         Catch exD As Exception
            ' Third and last attempt, made after the same pause and reconnect check as the second.
            Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
               GetConnectionW()
            End If
            Try
               Select Case UCase(m_strWhichRead)
                  Case UCase("1")
                     m_recSelect1.Clear()
                     m_daDataAdapterW.Fill(m_recSelect1)
                  Case UCase("R")
                     m_recSelectR.Clear()
                     m_daDataAdapterW.Fill(m_recSelectR)
                  Case UCase("W")
                     m_recSelectW.Clear()
                     m_daDataAdapterW.Fill(m_recSelectW)
                  Case Else
                     m_recSelect.Clear()
                     m_daDataAdapterW.Fill(m_recSelect)
               End Select
            Catch exDB As Exception
               ' After three failures the error is only displayed, not rethrown. The caller
               ' therefore carries on with whatever the last Fill left in the table. The message
               ' includes m_strErrorLine and the SQL text so the failing call can be located.
               MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + exDB.Message + "    " + exDB.StackTrace + "    " + exDB.Source + "    " + vbCrLf + "    m_strSQL = " + m_strSQL + "       Please contact support at support@softwarevendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
            End Try
         End Try
      End Try

      ' This reset runs on the success and failure paths alike, so a later call that does not set
      ' m_strWhichRead fills the default m_recSelect.
      m_strWhichRead = ""

   End Sub

   ''' <summary>
   ''' Performs the same three-attempt read as ReadDataW, but over m_Connection and m_daDataAdapter.
   ''' It has no "W" branch: a "W" selector falls to Case Else and fills m_recSelect, while
   ''' m_recSelectW is left untouched.
   ''' </summary>
   Private Sub ReadMain()

      ' The target table is emptied before the first attempt, so rows from an earlier read are not
      ' kept alongside the new result.
      Select Case UCase(m_strWhichRead)
         Case UCase("1")
            m_recSelect1.Clear()
         Case UCase("R")
            m_recSelectR.Clear()
         Case Else
            m_recSelect.Clear()
      End Select

      ' Reconnects only when the shared main connection is Closed or Broken; any other state is
      ' left as it is.
      If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
         GetConnection()
      End If

      ' One adapter serves all three attempts, so the retries repeat the same m_strSQL.
      m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
      Try
         Select Case UCase(m_strWhichRead)
            Case UCase("1")
               m_daDataAdapter.Fill(m_recSelect1)
            Case UCase("R")
               m_daDataAdapter.Fill(m_recSelectR)
            Case Else
               m_daDataAdapter.Fill(m_recSelect)
         End Select
      Catch ex As Exception
         ' Waits twice p_shoTimer milliseconds before retrying, giving a dropped connection time
         ' to recover before GetConnection is tried.
         Thread.Sleep(p_shoTimer * 2)
         If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
         End If
         Try
            Select Case UCase(m_strWhichRead)
               Case UCase("1")
                  m_recSelect1.Clear()
                  m_daDataAdapter.Fill(m_recSelect1)
               Case UCase("R")
                  m_recSelectR.Clear()
                  m_daDataAdapter.Fill(m_recSelectR)
               Case Else
                  m_recSelect.Clear()
                  m_daDataAdapter.Fill(m_recSelect)
            End Select
         Catch exD As Exception
            ' Third attempt, made after a second pause and reconnect check.
            Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
               GetConnection()
            End If
            Try
               Select Case UCase(m_strWhichRead)
                  Case UCase("1")
                     m_recSelect1.Clear()
                     m_daDataAdapter.Fill(m_recSelect1)
                  Case UCase("R")
                     m_recSelectR.Clear()
                     m_daDataAdapter.Fill(m_recSelectR)
                  Case Else
                     m_recSelect.Clear()
                     m_daDataAdapter.Fill(m_recSelect)
               End Select
            Catch exDB As Exception
               ' Final failure is reported and swallowed; no exception reaches the caller.
               MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + exDB.Message + "    " + exDB.StackTrace + "    " + exDB.Source + "    " + vbCrLf + "    m_strSQL = " + m_strSQL + "       Please contact support at support@softwarevendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
            End Try
         End Try
      End Try

      ' Clears the selector so the next call defaults to m_recSelect unless the caller sets it
      ' again.
      m_strWhichRead = ""

   End Sub

   ''' <summary>
   ''' Reads m_strSQL from one of five numbered databases into the table picked by m_strWhichRead,
   ''' using the same three-attempt pattern. m_shoUseDatabase chooses the database for this call
   ''' only.
   ''' </summary>
   Private Sub ReadOnline()

      ' Zero means no override was given, so the default p_shoDataBase is used. For example, 0
      ' with p_shoDataBase = 2 reads through m_ConnectionDB2, while a caller that set 3 beforehand
      ' reads through m_ConnectionDB3.
      If m_shoUseDatabase = 0 Then
         m_shoUseDatabase = p_shoDataBase
      End If

      ' OnlineSQL runs before any adapter is built, so the adapter receives whatever m_strSQL
      ' holds once that call returns.
      OnlineSQL()

      ' Only values 1 to 5 build a new adapter. Any other value leaves m_daDataAdapterOnline as
      ' the previous call left it, and the Fill below uses that adapter.
      Select Case m_shoUseDatabase
         Case 1
            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
               GetConnectionDB1()
            End If

            m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
         Case 2
            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
               GetConnectionDB2()
            End If

            m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
         Case 3
            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
               GetConnectionDB3()
            End If

            m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
         Case 4
            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
               GetConnectionDB4()
            End If

            m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
         Case 5
            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
               GetConnectionDB5()
            End If

            m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
      End Select

      ' Each attempt here clears its table just before filling, so rows from a failed attempt
      ' are dropped.
      Try
         Select Case UCase(m_strWhichRead)
            Case UCase("1")
               m_recSelect1.Clear()
               m_daDataAdapterOnline.Fill(m_recSelect1)
            Case UCase("R")
               m_recSelectR.Clear()
               m_daDataAdapterOnline.Fill(m_recSelectR)
            Case UCase("W")
               m_recSelectW.Clear()
               m_daDataAdapterOnline.Fill(m_recSelectW)
            Case Else
               m_recSelect.Clear()
               m_daDataAdapterOnline.Fill(m_recSelect)
         End Select
      Catch ex As Exception
         ' Between attempts, only the connection for the chosen database is checked and reopened
         ' if it is Closed or Broken. The adapter is not rebuilt, so the retries reuse its SQL and
         ' connection reference.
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
         Try
            Select Case UCase(m_strWhichRead)
               Case UCase("1")
                  m_recSelect1.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelect1)
               Case UCase("R")
                  m_recSelectR.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectR)
               Case UCase("W")
                  m_recSelectW.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectW)
               Case Else
                  m_recSelect.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
         Catch ex2 As Exception
            ' Second pause of twice p_shoTimer milliseconds before the last attempt.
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
            ' Third and last attempt; a failure here goes to the message box rather than to the
            ' caller.
            Try
               Select Case UCase(m_strWhichRead)
                  Case UCase("1")
                     m_recSelect1.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelect1)
                  Case UCase("R")
                     m_recSelectR.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectR)
                  Case UCase("W")
                     m_recSelectW.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectW)
                  Case Else
                     m_recSelect.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelect)
               End Select
            Catch exOnline As Exception
               ' The message names the form, m_strErrorLine and the SQL text. The exception is not
               ' rethrown, so execution continues to the resets below.
               MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + exOnline.Message + "    " + exOnline.StackTrace + "    " + exOnline.Source + "    " + vbCrLf + "    m_strSQL = " + m_strSQL + "       Please contact support at support@softwarevendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
            End Try
         End Try
      End Try

      ' Both selectors are reset on every path, so the next call falls back to p_shoDataBase and
      ' the default table unless the caller sets them again.
      m_shoUseDatabase = 0
      m_strWhichRead = ""

   End Sub
End Class
