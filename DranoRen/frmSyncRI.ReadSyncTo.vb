' Runs the query held in m_strSQL and loads its rows into one of many result tables, with the
' m_strWhichRead key picking the table. m_shoWhichOnline, m_strOnlineID and m_shoReviewsRemarks
' together pick which OLE DB connection the query runs on. A caller sets all of these fields first
' and then calls ReadSyncTo. The read is tried up to three times, with a pause between tries. At
' the end the key and m_shoReviewsRemarks are set back to their defaults, so each read has to set
' them again.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Data.OleDb


Partial Public Class frmSyncRI
	Inherits Form

#Region "General Declarations"

#Region "General Declarations - Read Data"

	''' <summary>
	''' The key is matched without regard to case because both sides go through UCase, so "garn" and
	''' "Garn" both become "GARN" and pick m_recSelectSyncGarn. Any key that matches none of the
	''' listed names, including an empty string, falls through to m_recSelectSync.
	''' </summary>
	Private Sub ReadSyncTo()
		' The target table is cleared before any connection work. Because of this, an early exit
		' leaves that table with no rows from an earlier read instead of stale ones.
		Select Case UCase(m_strWhichRead)
			Case UCase("A")
				m_recSelectA.Clear()
			Case UCase("SyncACD")
				m_recSelectSyncACD.Clear()
			Case UCase("C")
				m_recSelectSyncC.Clear()
			Case UCase("Count")
				m_recSelectCount.Clear()
			Case UCase("Count1")
				m_recSelectCount1.Clear()
			Case UCase("CP")
				m_recSelectSyncCP.Clear()
			Case UCase("D")
				m_recSelectSyncD.Clear()
			Case UCase("DI")
				m_recSelectSyncDI.Clear()
			Case UCase("EX")
				m_recSelectSyncEX.Clear()
			Case UCase("GARN")
				m_recSelectSyncGarn.Clear()
			Case UCase("J")
				m_recSelectSyncJ.Clear()
			Case UCase("Main")
				m_recSelectMain.Clear()
			Case UCase("NSL")
				m_recSelectSyncNSL.Clear()
			Case UCase("Online")
				m_recSelectOnline.Clear()
			Case UCase("P1")
				m_recSelectSyncP1.Clear()
			Case UCase("P2")
				m_recSelectSyncP2.Clear()
			Case UCase("POE")
				m_recSelectSyncPOE.Clear()
			Case UCase("W")
				m_recSelectW.Clear()
			Case UCase("X")
				m_recSelectX.Clear()
			' An empty m_strWhichRead, which is what the reset at the end of this method leaves
			' behind, lands here. A call made without setting the key therefore works on
			' m_recSelectSync.
			Case Else
				m_recSelectSync.Clear()
		End Select

		' Only the value 1 exits here, and the selected table stays empty. This exit comes before
		' the final reset, so m_strWhichRead and m_shoReviewsRemarks keep the values the caller
		' set.
		If p_shoNoConnection = 1 Then Exit Sub

		' DATABASE ONLINE ------------------------------------------------------------------------------------------------------------------
		If Not m_shoWhichOnline = 6 Then
			' A zero m_shoReviewsRemarks uses the plain connection, and any other value uses the H
			' connection. Every online slot below follows the same pairing.
			If m_shoReviewsRemarks = 0 Then
				' The connection is only re-created when it is Closed or Broken; in any other
				' state it is used as it is. A new adapter is built on every call and replaces the
				' one held in m_daDataAdapterSyncTo.
				If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
				m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_Connection)
			Else
				If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then GetConnectionH()
				m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
			End If
		Else
			' When m_shoWhichOnline is 6, the source is the online database whose ID matches
			' m_strOnlineID. If no ID in slots 1 to 5 matches, nothing is read and the table is not
			' refilled, as WriteSyncTo writes nothing for such an ID.
			Select Case m_strOnlineID
				' The slots are compared in order from 1 to 5. If two slots hold the same ID, the
				' lower slot wins. For example, with slots 2 and 4 both equal to m_strOnlineID,
				' DB2 is used.
				Case p_strOnlineID(1)
					If m_shoReviewsRemarks = 0 Then
						If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
						m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
					Else
						If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
						m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1H)
					End If
				Case p_strOnlineID(2)
					If m_shoReviewsRemarks = 0 Then
						If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
						m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
					Else
						If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
						m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2H)
					End If
				Case p_strOnlineID(3)
					If m_shoReviewsRemarks = 0 Then
						If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
						m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
					Else
						If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
						m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3H)
					End If
				Case p_strOnlineID(4)
					If m_shoReviewsRemarks = 0 Then
						If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
						m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
					Else
						If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
						m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4H)
					End If
				Case p_strOnlineID(5)
					If m_shoReviewsRemarks = 0 Then
						If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
						m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
					Else
						If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
						m_daDataAdapterSyncTo = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5H)
					End If
				' This exit comes before the final reset, so the two fields are reset here
				' directly.
				Case Else
					m_strWhichRead = ""
					m_shoReviewsRemarks = 0
					Exit Sub
			End Select
		End If

		' Fill adds rows to whatever the table already holds, so each branch clears the table
		' again right before filling it. Fill only runs when p_shoNoConnection is 0. A value such
		' as 2 gets past the check that exits on 1, but it still skips Fill and leaves the table
		' empty.
		Try
			Select Case UCase(m_strWhichRead)
				Case UCase("A")
					m_recSelectA.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectA)
				Case UCase("SyncACD")
					m_recSelectSyncACD.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncACD)
				Case UCase("C")
					m_recSelectSyncC.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncC)
				Case UCase("Count")
					m_recSelectCount.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount)
				Case UCase("Count1")
					m_recSelectCount1.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount1)
				Case UCase("CP")
					m_recSelectSyncCP.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncCP)
				Case UCase("D")
					m_recSelectSyncD.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncD)
				Case UCase("DI")
					m_recSelectSyncDI.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncDI)
				Case UCase("EX")
					m_recSelectSyncEX.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncEX)
				Case UCase("GARN")
					m_recSelectSyncGarn.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncGarn)
				Case UCase("J")
					m_recSelectSyncJ.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncJ)
				Case UCase("Main")
					m_recSelectMain.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMain)
				Case UCase("NSL")
					m_recSelectSyncNSL.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncNSL)
				Case UCase("Online")
					m_recSelectOnline.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectOnline)
				Case UCase("P1")
					m_recSelectSyncP1.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncP1)
				Case UCase("P2")
					m_recSelectSyncP2.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncP2)
				Case UCase("POE")
					m_recSelectSyncPOE.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncPOE)
				Case UCase("W")
					m_recSelectW.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectW)
				Case UCase("X")
					m_recSelectX.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectX)
				Case Else
					m_recSelectSync.Clear()
					If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSync)
			End Select

		Catch Ex As Exception
			' Thread.Sleep takes milliseconds, so a p_shoTimer of 500 pauses 1000 ms before the
			' first retry. The retry reuses the same adapter and SQL text; a Broken connection is
			' closed first, and Fill opens it again.
			Thread.Sleep(p_shoTimer * 2)
			' The second attempt repeats the same clear-then-fill branches. A failure here moves
			' on to the third and last attempt.
			Try
				' Only a Broken connection is closed. A connection still in another state is
				' handed to Fill unchanged.
				If m_daDataAdapterSyncTo.SelectCommand.Connection.State = ConnectionState.Broken Then m_daDataAdapterSyncTo.SelectCommand.Connection.Close()
				Select Case UCase(m_strWhichRead)
					Case UCase("A")
						m_recSelectA.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectA)
					Case UCase("SyncACD")
						m_recSelectSyncACD.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncACD)
					Case UCase("C")
						m_recSelectSyncC.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncC)
					Case UCase("Count")
						m_recSelectCount.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount)
					Case UCase("Count1")
						m_recSelectCount1.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount1)
					Case UCase("CP")
						m_recSelectSyncCP.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncCP)
					Case UCase("D")
						m_recSelectSyncD.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncD)
					Case UCase("DI")
						m_recSelectSyncDI.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncDI)
					Case UCase("EX")
						m_recSelectSyncEX.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncEX)
					Case UCase("GARN")
						m_recSelectSyncGarn.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncGarn)
					Case UCase("J")
						m_recSelectSyncJ.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncJ)
					Case UCase("Main")
						m_recSelectMain.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMain)
					Case UCase("NSL")
						m_recSelectSyncNSL.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncNSL)
					Case UCase("Online")
						m_recSelectOnline.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectOnline)
					Case UCase("P1")
						m_recSelectSyncP1.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncP1)
					Case UCase("P2")
						m_recSelectSyncP2.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncP2)
					Case UCase("POE")
						m_recSelectSyncPOE.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncPOE)
					Case UCase("W")
						m_recSelectW.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectW)
					Case UCase("X")
						m_recSelectX.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectX)
					Case Else
						m_recSelectSync.Clear()
						If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSync)
				End Select

			Catch ex2 As Exception
				' This pause equals the first one, so the waits before the third attempt add up to
				' p_shoTimer × 4 milliseconds. For example, a p_shoTimer of 500 gives 2000 ms of
				' sleeping in total.
				Thread.Sleep(p_shoTimer * 2)
				Try
					' The third attempt has the same shape as the second. Any exception from it is
					' the last one and goes to the handler below.
					If m_daDataAdapterSyncTo.SelectCommand.Connection.State = ConnectionState.Broken Then m_daDataAdapterSyncTo.SelectCommand.Connection.Close()
					Select Case UCase(m_strWhichRead)
						Case UCase("A")
							m_recSelectA.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectA)
						Case UCase("SyncACD")
							m_recSelectSyncACD.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncACD)
						Case UCase("C")
							m_recSelectSyncC.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncC)
						Case UCase("Count")
							m_recSelectCount.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount)
						Case UCase("Count1")
							m_recSelectCount1.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectCount1)
						Case UCase("CP")
							m_recSelectSyncCP.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncCP)
						Case UCase("D")
							m_recSelectSyncD.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncD)
						Case UCase("DI")
							m_recSelectSyncDI.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncDI)
						Case UCase("EX")
							m_recSelectSyncEX.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncEX)
						Case UCase("GARN")
							m_recSelectSyncGarn.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncGarn)
						Case UCase("J")
							m_recSelectSyncJ.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncJ)
						Case UCase("Main")
							m_recSelectMain.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectMain)
						Case UCase("NSL")
							m_recSelectSyncNSL.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncNSL)
						Case UCase("Online")
							m_recSelectOnline.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectOnline)
						Case UCase("P1")
							m_recSelectSyncP1.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncP1)
						Case UCase("P2")
							m_recSelectSyncP2.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncP2)
						Case UCase("POE")
							m_recSelectSyncPOE.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSyncPOE)
						Case UCase("W")
							m_recSelectW.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectW)
						Case UCase("X")
							m_recSelectX.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectX)
						Case Else
							m_recSelectSync.Clear()
							If p_shoNoConnection = 0 Then m_daDataAdapterSyncTo.Fill(m_recSelectSync)
					End Select

				Catch ex3 As Exception
					' A detailed message appears only when p_shoShowError is 1. Failures whose
					' text contains "deadlock" in any case are never shown. Either way, execution
					' continues to the reset below, and p_shoCloseSyncRI is set so that SyncRI
					' stops instead of taking the empty table for a missing record.
					If p_shoShowError = 1 Then
						' InStr returns 0 when the text is not found, so the message box appears
						' only when neither string contains the other's upper-cased form. The box
						' shows the form name, m_strErrorLine, the error number, the exception
						' message, the stack trace, the source and the SQL text.
						If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
							MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
						End If
					End If

					' The Exit Sub skips the reset at the end of the method, so the same defaults
					' are set here. Each attempt began by clearing the target table.
					m_strWhichRead = ""
					m_shoReviewsRemarks = 0
					p_shoCloseSyncRI = 1
					Exit Sub
				End Try
			End Try
		End Try

		' On success, m_strWhichRead is set back to empty, so a later call that does not set it
		' fills m_recSelectSync. m_shoReviewsRemarks is set back to 0, so the next read uses a
		' plain connection rather than an H connection unless the caller sets it again.
		m_strWhichRead = ""
		m_shoReviewsRemarks = 0
	End Sub

#End Region ' General Declarations - Read Data

#End Region ' General Declarations

End Class
