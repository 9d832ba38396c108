' Refills one of the form's result holders from the database chosen by m_shoUseDatabase, using the
' SQL that OnlineSQL leaves in m_strSQL. The caller picks the target through m_strWhichRead, which
' is matched without regard to case; an unmatched value, including an empty string, lands in
' m_recSelect. The target is cleared, its connection is reopened if closed or broken, and an
' OleDbDataAdapter fills it. On failure the code waits, rechecks the connection and tries twice
' more before showing a critical message. Both selector fields are reset at the end, so each call
' must set them afresh.
Imports System.Data.OleDb
Imports System.Threading


Partial Public Class FrmToDoList
   Inherits System.Windows.Forms.Form

#Region "Constants and Variables"


#End Region


#Region "ReadOnline"
   ''' <summary>
   ''' Takes no arguments. Its inputs are m_strWhichRead, m_shoUseDatabase and p_shoDataBase, and
   ''' its result is the refilled holder. Errors are never rethrown: after three failed attempts the
   ''' user sees a message box and the method still returns normally.
   ''' </summary>
   Private Sub ReadOnline()

      ' Clearing first makes the later Fill give a fresh result, since Fill adds rows to whatever
      ' is already there. Example: m_strWhichRead = "lt" upper-cases to "LT" and clears
      ' m_recSelectLT.
      Select Case UCase(m_strWhichRead)
         Case UCase("A")
            m_recSelectA.Clear()
         Case UCase("Head")
            m_recSelectHead.Clear()
         Case UCase("LT")
            m_recSelectLT.Clear()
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
         Case UCase("P")
            m_recSelectP.Clear()
         Case UCase("Print")
            m_recSelectPrint.Clear()
         Case UCase("U")
            m_recSelectU.Clear()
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
         Case UCase("X")
            m_recSelectX.Clear()
         ' Any other value, such as an empty string, uses m_recSelect; the same fallback appears
         ' in every later Select.
         Case Else
            m_recSelect.Clear()
      End Select


      ' Zero means no database was chosen for this call, so the default is used. Example:
      ' m_shoUseDatabase = 0 and p_shoDataBase = 3 reads through m_ConnectionDB3.
      If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
      ' Must run before the adapter is created, because the adapter is built from whatever
      ' m_strSQL holds after this call.
      OnlineSQL()

      ' Only values 1 to 5 build a new adapter; any other value leaves m_daDataAdapterOnline as it
      ' was from an earlier call.
      Select Case m_shoUseDatabase
         Case 1
            ' A connection is reopened only when Closed or Broken; other states such as Open,
            ' Connecting or Executing are left untouched.
            If m_ConnectionDB1.State = ConnectionState.Closed Or
                  m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
            ' Creating the adapter neither opens the connection nor runs the query; the SQL runs
            ' only when Fill is called below.
            m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
         Case 2
            If m_ConnectionDB2.State = ConnectionState.Closed Or
                  m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
            m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
         Case 3
            If m_ConnectionDB3.State = ConnectionState.Closed Or
                  m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
            m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
         Case 4
            If m_ConnectionDB4.State = ConnectionState.Closed Or
                  m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
            m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
         Case 5
            If m_ConnectionDB5.State = ConnectionState.Closed Or
                  m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
            m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
      End Select

      ' Up to three Fill attempts are nested here, each inside the Catch of the one before.
      Try
         ' The same case-insensitive match as above picks the holder, so the target cleared
         ' earlier is the one filled.
         Select Case UCase(m_strWhichRead)
            Case UCase("A")
               m_daDataAdapterOnline.Fill(m_recSelectA)
            Case UCase("Head")
               m_daDataAdapterOnline.Fill(m_recSelectHead)
            Case UCase("LT")
               m_daDataAdapterOnline.Fill(m_recSelectLT)
            Case UCase("1")
               m_daDataAdapterOnline.Fill(m_recSelect1)
            Case UCase("2")
               m_daDataAdapterOnline.Fill(m_recSelect2)
            Case UCase("3")
               m_daDataAdapterOnline.Fill(m_recSelect3)
            Case UCase("4")
               m_daDataAdapterOnline.Fill(m_recSelect4)
            Case UCase("5")
               m_daDataAdapterOnline.Fill(m_recSelect5)
            Case UCase("P")
               m_daDataAdapterOnline.Fill(m_recSelectP)
            Case UCase("Print")
               m_daDataAdapterOnline.Fill(m_recSelectPrint)
            Case UCase("U")
               m_daDataAdapterOnline.Fill(m_recSelectU)
            Case UCase("_Other")
               m_daDataAdapterOnline.Fill(m_recSelect_Other)
            Case UCase("M")
               m_daDataAdapterOnline.Fill(m_recSelectM)
            Case UCase("W")
               m_daDataAdapterOnline.Fill(m_recSelectW)
            Case UCase("R")
               m_daDataAdapterOnline.Fill(m_recSelectR)
            Case UCase("Sync")
               m_daDataAdapterOnline.Fill(m_recSelectSync)
            Case UCase("X")
               m_daDataAdapterOnline.Fill(m_recSelectX)
            Case Else
               m_daDataAdapterOnline.Fill(m_recSelect)
         End Select
      Catch ex As Exception
         ' Thread.Sleep takes milliseconds, so with p_shoTimer = 500 the pause is 1000 ms before
         ' the retry; it blocks whichever thread called this method.
         Thread.Sleep(p_shoTimer * 2)

         ' A failed Fill may have left the connection closed or broken, so it is checked again.
         ' The adapter built above is reused, not rebuilt.
         Select Case m_shoUseDatabase
            Case 1
               If m_ConnectionDB1.State = ConnectionState.Closed Or
                  m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
            Case 2
               If m_ConnectionDB2.State = ConnectionState.Closed Or
                  m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
            Case 3
               If m_ConnectionDB3.State = ConnectionState.Closed Or
                  m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
            Case 4
               If m_ConnectionDB4.State = ConnectionState.Closed Or
                  m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
            Case 5
               If m_ConnectionDB5.State = ConnectionState.Closed Or
                  m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
         End Select


         Try
            ' Each target is cleared again before refilling, because the failed attempt may
            ' already have added some rows.
            Select Case UCase(m_strWhichRead)
               Case UCase("A")
                  m_recSelectA.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectA)
               Case UCase("Head")
                  m_recSelectHead.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectHead)
               Case UCase("LT")
                  m_recSelectLT.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectLT)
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
               Case UCase("P")
                  m_recSelectP.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectP)
               Case UCase("Print")
                  m_recSelectPrint.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectPrint)
               Case UCase("U")
                  m_recSelectU.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectU)
               Case UCase("_Other")
                  m_recSelect_Other.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelect_Other)
               Case UCase("M")
                  m_recSelectM.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectM)
               Case UCase("W")
                  m_recSelectW.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectW)
               Case UCase("R")
                  m_recSelectR.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectR)
               Case UCase("Sync")
                  m_recSelectSync.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectSync)
               Case UCase("X")
                  m_recSelectX.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelectX)
               Case Else
                  m_recSelect.Clear()
                  m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
         Catch ex2 As Exception
            ' Second failure: the same pause and connection check as before, then a third and last
            ' attempt.
            Thread.Sleep(p_shoTimer * 2)
            Select Case m_shoUseDatabase
               Case 1
                  If m_ConnectionDB1.State = ConnectionState.Closed Or
                 m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
               Case 2
                  If m_ConnectionDB2.State = ConnectionState.Closed Or
                 m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
               Case 3
                  If m_ConnectionDB3.State = ConnectionState.Closed Or
                 m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
               Case 4
                  If m_ConnectionDB4.State = ConnectionState.Closed Or
                 m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
               Case 5
                  If m_ConnectionDB5.State = ConnectionState.Closed Or
                 m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
            End Select
            Try
               Select Case UCase(m_strWhichRead)
                  Case UCase("A")
                     m_recSelectA.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectA)
                  Case UCase("Head")
                     m_recSelectHead.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectHead)
                  Case UCase("LT")
                     m_recSelectLT.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectLT)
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
                  Case UCase("P")
                     m_recSelectP.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectP)
                  Case UCase("Print")
                     m_recSelectPrint.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectPrint)
                  Case UCase("U")
                     m_recSelectU.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectU)
                  Case UCase("_Other")
                     m_recSelect_Other.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelect_Other)
                  Case UCase("M")
                     m_recSelectM.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectM)
                  Case UCase("W")
                     m_recSelectW.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectW)
                  Case UCase("R")
                     m_recSelectR.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectR)
                  Case UCase("Sync")
                     m_recSelectSync.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectSync)
                  Case UCase("X")
                     m_recSelectX.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelectX)
                  Case Else
                     m_recSelect.Clear()
                     m_daDataAdapterOnline.Fill(m_recSelect)
               End Select
            Catch ex3 As Exception
               ' After the third failure the error is reported, not rethrown. The message joins
               ' m_strErrorLine, Err.Number, the exception's message, stack trace and source, and
               ' the SQL text so the failing query can be seen. The target may stay empty or
               ' partly filled.
               MsgBox("DraraFen - " & Name & " - " & "Error Line Number: " & m_strErrorLine & Space(5) _
                      & "Run Time Error Number: " & Trim(Str(Err.Number)) _
                      & Space(4) & ex3.Message & Space(4) & ex3.StackTrace & Space(4) & ex3.Source & Space(4) _
                      & vbNewLine & "    m_strSQL = " & m_strSQL & Space(7) _
                      & "Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical, Nothing)
            End Try
         End Try
      End Try

      ' Resetting to 0 makes the next call fall back to p_shoDataBase unless the caller chooses a
      ' database again.
      m_shoUseDatabase = 0

      ' Clearing the selector means a following call that sets no new m_strWhichRead fills
      ' m_recSelect.
      m_strWhichRead = ""

   End Sub
#End Region

End Class
