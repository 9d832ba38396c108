' Fills one of many per-kind result fields from an OLE DB database picked by number. If a fill
' fails, it waits, reconnects and tries again, up to three attempts, and then shows a critical
' message box. A caller sets m_strWhichRead, and optionally m_shoUseDatabase, before calling
' ReadOnline. ReadOnline calls OnlineSQL and then builds the adapter from m_strSQL. At the end it
' resets both selectors, so every read must set them again. The other handlers save and reload
' garnishments, build time-based ID numbers, copy phone numbers to the clipboard and hide a panel.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop
Imports System.Threading
Imports System.Data.Common
Imports System.Data.SqlClient

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the target field by comparing the upper-cased m_strWhichRead against upper-cased keys,
    ''' so case does not matter: "head", "Head" and "HEAD" all reach m_recSelectHead. A key that
    ''' matches no case, including an empty string, falls to m_recSelect. The same key list appears
    ''' in each of the four Select blocks below, so a new kind must be added to all four to be
    ''' cleared and filled consistently.
    ''' </summary>
    Private Sub ReadOnline()
        Select Case UCase(m_strWhichRead)
            ' Clearing before the fill makes the read replace the field's contents rather than add
            ' new rows beside those from an earlier read.
            Case UCase("Lock") : m_recSelectLock.Clear()
            Case UCase("A") : m_recSelectA.Clear()
            Case UCase("Head") : m_recSelectHead.Clear()
            Case UCase("C") : m_recSelectC.Clear()
            Case UCase("D") : m_recSelectD.Clear()
            Case UCase("1") : m_recSelect1.Clear()
            Case UCase("2") : m_recSelect2.Clear()
            Case UCase("E") : m_recSelectE.Clear()
            Case UCase("Gar") : m_recSelectGar.Clear()
            Case UCase("R") : m_recSelectR.Clear()
            Case UCase("P") : m_recSelectP.Clear()
            Case UCase("Print") : m_recSelectPrint.Clear()
            Case UCase("U") : m_recSelectU.Clear()
            Case UCase("M") : m_recSelectM.Clear()
            Case UCase("NS") : m_recSelectNS.Clear()
            Case UCase("W") : m_recSelectW.Clear()
            Case UCase("W9") : m_recSelectW9.Clear()
            Case UCase("Z") : m_recSelectZ.Clear()
            Case UCase("Judge") : m_recSelectJudge.Clear()
            Case UCase("Contact") : m_recSelectContact.Clear()
            Case UCase("H") : m_recSelectH.Clear()
            Case UCase("Garn") : m_recSelectGarn.Clear()
            Case Else : m_recSelect.Clear()
        End Select
        ' A database number left at Nothing, which is the default value for a numeric field, falls
        ' back to p_shoDataBase, so callers only set m_shoUseDatabase when they need a database
        ' other than the usual one.
        If m_shoUseDatabase = Nothing Then m_shoUseDatabase = p_shoDataBase
        ' OnlineSQL runs here, after the database number is settled and before the adapter is
        ' built, because the adapter takes m_strSQL at construction and does not see later changes
        ' to it.
        OnlineSQL()
        ' Numbers 1 to 5 each map to their own connection field and reconnect routine; each branch
        ' has the same shape.
        Select Case m_shoUseDatabase
            Case 1
                ' Only a Closed or Broken connection is reopened; a connection in any other state
                ' is used as it is. Or evaluates both sides, which does no harm here because both
                ' sides only read State.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' A new adapter is built on every call so that it always carries the SQL just
                ' produced by OnlineSQL; the retries below reuse this same adapter.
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
        ' First attempt. The target was already cleared above, so this block does not clear it
        ' again.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("Lock") : m_daDataAdapterOnline.Fill(m_recSelectLock)
                Case UCase("A") : m_daDataAdapterOnline.Fill(m_recSelectA)
                Case UCase("Head") : m_daDataAdapterOnline.Fill(m_recSelectHead)
                Case UCase("C") : m_daDataAdapterOnline.Fill(m_recSelectC)
                Case UCase("D") : m_daDataAdapterOnline.Fill(m_recSelectD)
                Case UCase("1") : m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("2") : m_daDataAdapterOnline.Fill(m_recSelect2)
                Case UCase("E") : m_daDataAdapterOnline.Fill(m_recSelectE)
                Case UCase("Gar") : m_daDataAdapterOnline.Fill(m_recSelectGar)
                Case UCase("R") : m_daDataAdapterOnline.Fill(m_recSelectR)
                Case UCase("P") : m_daDataAdapterOnline.Fill(m_recSelectP)
                Case UCase("Print") : m_daDataAdapterOnline.Fill(m_recSelectPrint)
                Case UCase("U") : m_daDataAdapterOnline.Fill(m_recSelectU)
                Case UCase("NS") : m_daDataAdapterOnline.Fill(m_recSelectNS)
                Case UCase("M") : m_daDataAdapterOnline.Fill(m_recSelectM)
                Case UCase("W") : m_daDataAdapterOnline.Fill(m_recSelectW)
                Case UCase("W9") : m_daDataAdapterOnline.Fill(m_recSelectW9)
                Case UCase("Z") : m_daDataAdapterOnline.Fill(m_recSelectZ)
                Case UCase("Judge") : m_daDataAdapterOnline.Fill(m_recSelectJudge)
                Case UCase("Contact") : m_daDataAdapterOnline.Fill(m_recSelectContact)
                Case UCase("H") : m_daDataAdapterOnline.Fill(m_recSelectH)
                Case UCase("Garn") : m_daDataAdapterOnline.Fill(m_recSelectGarn)
                Case Else : m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch ex1 As Exception
            ' Thread.Sleep takes milliseconds, so the wait is twice p_shoTimer: with p_shoTimer at
            ' 500 the pause is 1000 ms before the connection is checked and reopened if it is
            ' Closed or Broken.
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
            ' Second attempt with the same adapter and SQL. Here the target is cleared again,
            ' because the failed fill may already have added some rows.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("Lock") : m_recSelectLock.Clear() : m_daDataAdapterOnline.Fill(m_recSelectLock)
                    Case UCase("A") : m_recSelectA.Clear() : m_daDataAdapterOnline.Fill(m_recSelectA)
                    Case UCase("Head") : m_recSelectHead.Clear() : m_daDataAdapterOnline.Fill(m_recSelectHead)
                    Case UCase("C") : m_recSelectC.Clear() : m_daDataAdapterOnline.Fill(m_recSelectC)
                    Case UCase("D") : m_recSelectD.Clear() : m_daDataAdapterOnline.Fill(m_recSelectD)
                    Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("2") : m_recSelect2.Clear() : m_daDataAdapterOnline.Fill(m_recSelect2)
                    Case UCase("E") : m_recSelectE.Clear() : m_daDataAdapterOnline.Fill(m_recSelectE)
                    Case UCase("Gar") : m_recSelectGar.Clear() : m_daDataAdapterOnline.Fill(m_recSelectGar)
                    Case UCase("R") : m_recSelectR.Clear() : m_daDataAdapterOnline.Fill(m_recSelectR)
                    Case UCase("P") : m_recSelectP.Clear() : m_daDataAdapterOnline.Fill(m_recSelectP)
                    Case UCase("Print") : m_recSelectPrint.Clear() : m_daDataAdapterOnline.Fill(m_recSelectPrint)
                    Case UCase("U") : m_recSelectU.Clear() : m_daDataAdapterOnline.Fill(m_recSelectU)
                    Case UCase("NS") : m_recSelectNS.Clear() : m_daDataAdapterOnline.Fill(m_recSelectNS)
                    Case UCase("M") : m_recSelectM.Clear() : m_daDataAdapterOnline.Fill(m_recSelectM)
                    Case UCase("W") : m_recSelectW.Clear() : m_daDataAdapterOnline.Fill(m_recSelectW)
                    Case UCase("W9") : m_recSelectW9.Clear() : m_daDataAdapterOnline.Fill(m_recSelectW9)
                    Case UCase("Z") : m_recSelectZ.Clear() : m_daDataAdapterOnline.Fill(m_recSelectZ)
                    Case UCase("Judge") : m_recSelectJudge.Clear() : m_daDataAdapterOnline.Fill(m_recSelectJudge)
                    Case UCase("Contact") : m_recSelectContact.Clear() : m_daDataAdapterOnline.Fill(m_recSelectContact)
                    Case UCase("H") : m_recSelectH.Clear() : m_daDataAdapterOnline.Fill(m_recSelectH)
                    Case UCase("Garn") : m_recSelectGarn.Clear() : m_daDataAdapterOnline.Fill(m_recSelectGarn)
                    Case Else : m_recSelect.Clear() : m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' Same pause and reconnect as before the second attempt, giving the database a
                ' further chance to recover before the last try.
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
                ' Third and last attempt. Its failure is not retried further.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("Lock") : m_recSelectLock.Clear() : m_daDataAdapterOnline.Fill(m_recSelectLock)
                        Case UCase("A") : m_recSelectA.Clear() : m_daDataAdapterOnline.Fill(m_recSelectA)
                        Case UCase("Head") : m_recSelectHead.Clear() : m_daDataAdapterOnline.Fill(m_recSelectHead)
                        Case UCase("C") : m_recSelectC.Clear() : m_daDataAdapterOnline.Fill(m_recSelectC)
                        Case UCase("D") : m_recSelectD.Clear() : m_daDataAdapterOnline.Fill(m_recSelectD)
                        Case UCase("1") : m_recSelect1.Clear() : m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("2") : m_recSelect2.Clear() : m_daDataAdapterOnline.Fill(m_recSelect2)
                        Case UCase("E") : m_recSelectE.Clear() : m_daDataAdapterOnline.Fill(m_recSelectE)
                        Case UCase("Gar") : m_recSelectGar.Clear() : m_daDataAdapterOnline.Fill(m_recSelectGar)
                        Case UCase("R") : m_recSelectR.Clear() : m_daDataAdapterOnline.Fill(m_recSelectR)
                        Case UCase("P") : m_recSelectP.Clear() : m_daDataAdapterOnline.Fill(m_recSelectP)
                        Case UCase("Print") : m_recSelectPrint.Clear() : m_daDataAdapterOnline.Fill(m_recSelectPrint)
                        Case UCase("U") : m_recSelectU.Clear() : m_daDataAdapterOnline.Fill(m_recSelectU)
                        Case UCase("NS") : m_recSelectNS.Clear() : m_daDataAdapterOnline.Fill(m_recSelectNS)
                        Case UCase("M") : m_recSelectM.Clear() : m_daDataAdapterOnline.Fill(m_recSelectM)
                        Case UCase("W") : m_recSelectW.Clear() : m_daDataAdapterOnline.Fill(m_recSelectW)
                        Case UCase("W9") : m_recSelectW9.Clear() : m_daDataAdapterOnline.Fill(m_recSelectW9)
                        Case UCase("Z") : m_recSelectZ.Clear() : m_daDataAdapterOnline.Fill(m_recSelectZ)
                        Case UCase("Judge") : m_recSelectJudge.Clear() : m_daDataAdapterOnline.Fill(m_recSelectJudge)
                        Case UCase("Contact") : m_recSelectContact.Clear() : m_daDataAdapterOnline.Fill(m_recSelectContact)
                        Case UCase("H") : m_recSelectH.Clear() : m_daDataAdapterOnline.Fill(m_recSelectH)
                        Case UCase("Garn") : m_recSelectGarn.Clear() : m_daDataAdapterOnline.Fill(m_recSelectGarn)
                        Case Else : m_recSelect.Clear() : m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' After three failures the user sees one message. It holds m_strErrorLine, the
                    ' runtime error number, the exception message, stack trace and source, and the
                    ' SQL that failed. Execution then continues past the Try blocks, leaving the
                    ' target empty or partly filled.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " &
          ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Both selectors are reset on success and on failure alike. A following call that sets
        ' neither reads p_shoDataBase into m_recSelect.
        m_shoUseDatabase = Nothing
        m_strWhichRead = ""
    End Sub
    ''' <summary>
    ''' Acts only when m_shoGarnishmentChanged is 1; otherwise the click does nothing. The save runs
    ''' first, then the inputs are cleared and disabled and the list is rebuilt from the saved data.
    ''' The flag is reset last, so a second click without further edits saves nothing.
    ''' </summary>
    Private Sub CmdSaveGarnishment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSaveGarnishment.Click
        If m_shoGarnishmentChanged = 1 Then
            SaveGarnishments()
            ClearGarnishment()
            DisableGarnishment()
            PopGarnishmentList()
            m_shoGarnishmentChanged = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Builds m_strNewIDNumber from the current UTC time to the second, followed by
    ''' p_strComputerNumber. Callers read the result from that field.
    ''' </summary>
    Private Sub NewIDNumber()
        Dim lngTemp As Long
        Dim dtmDate As Date
        Dim strTemp1 As String
        Dim strTemp2 As String
        Dim strPath As String
        strTemp1 = ""
        ' UTC gives computers in different time zones, or on either side of a daylight-saving
        ' change, one common clock for the time part of the ID.
        dtmDate = Now.ToUniversalTime
        ' InvariantCulture keeps the digits and their order fixed whatever the local settings. The
        ' result is 14 digits: year, month, day, hour, minute and second.
        strPath = dtmDate.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        ' Keeps each character that is not a space, colon or slash. With the digit-only format
        ' above, every character passes.
        For lngTemp = 1 To Len(strPath) Step 1
            strTemp2 = Mid(strPath, lngTemp, 1)
            If strTemp2 <> " " _
            And strTemp2 <> ":" _
            And strTemp2 <> "/" Then
                strTemp1 = strTemp1 & strTemp2
            End If
        Next lngTemp
        ' The appended computer number keeps apart two computers that create an ID in the same
        ' second. For example, a time part ending in 140509 with computer number 07 gives an ID
        ' ending in 14050907.
        m_strNewIDNumber = strTemp1 & p_strComputerNumber
        ' The pause is longer than one second, so the next call on this computer falls in a later
        ' second and cannot produce the same ID.
        Thread.Sleep(1100)
    End Sub
    Private Sub CmdDial11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDial11.Click
        ' SetText throws on an empty string, so an empty box copies nothing.
        If txtD_PHONE11.Text <> "" Then Clipboard.SetText(txtD_PHONE11.Text)
    End Sub
    ''' <summary>
    ''' Same empty check and clipboard copy as cmdDial11, here for the txtD_PHONE21 box.
    ''' </summary>
    Private Sub CmdDial21_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDial21.Click
        If txtD_PHONE21.Text <> "" Then Clipboard.SetText(txtD_PHONE21.Text)
    End Sub
    ''' <summary>
    ''' Same handling, here for the txtD_PHONE12 box.
    ''' </summary>
    Private Sub CmdDial12_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDial12.Click
        If txtD_PHONE12.Text <> "" Then Clipboard.SetText(txtD_PHONE12.Text)
    End Sub
    ''' <summary>
    ''' Same handling, here for the txtD_PHONE22 box.
    ''' </summary>
    Private Sub CmdDial22_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDial22.Click
        If txtD_PHONE22.Text <> "" Then Clipboard.SetText(txtD_PHONE22.Text)
    End Sub
    ''' <summary>
    ''' Clicking the link only hides Panel15; it does not change or save any data.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Panel15.Visible = False
    End Sub
End Class
