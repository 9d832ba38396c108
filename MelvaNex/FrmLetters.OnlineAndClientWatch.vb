' Runs the form's SQL against one of five numbered database connections and keeps the related
' letter-setup controls in step. WriteOnline runs a non-query and ReadOnline fills one of three
' result targets. Both call OnlineSQL before m_strSQL is used, retry a failed call up to three
' times with a reconnect in between, and reset their selectors when they finish. A caller chooses
' the database by setting m_shoUseDatabase first; 0 means the default in p_shoDataBase.
' NewIDNumber builds a time-based ID, and the remaining handlers show or hide panels, pick a
' letter file, save and close, or start a new record.
Imports Microsoft
Imports System.IO
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmLetters

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adapter created fresh by each ReadOnline call for the chosen connection and m_strSQL. Its
    ''' retries reuse this same instance rather than building a new one.
    ''' </summary>
    Private m_daDataAdapterOnline As System.Data.OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Runs m_strSQL as a non-query and stores the affected-row count in m_lngReturn. Each case
    ''' makes up to three attempts, waiting p_shoTimer * 2 milliseconds before each retry. For
    ''' example, p_shoTimer = 500 gives two 1000 ms waits before the error box. A database number
    ''' outside 1 to 5 matches no case, so nothing runs and m_lngReturn keeps its old value.
    ''' </summary>
    Private Sub WriteOnline()


        ' Zero means no database was chosen for this call, so the default from p_shoDataBase is
        ' used.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' OnlineSQL runs after the database number is settled and before m_strSQL is copied into
        ' the command.
        OnlineSQL()
        Select Case m_shoUseDatabase
            Case 1
                ' The connection is only reopened when Closed or Broken; an open or busy
                ' connection is used as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                ' CommandText is set once here, so all three attempts send the same SQL text.
                m_commandDB1.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch myException As Exception
                    ' Pauses before reconnecting so a dropped link has time to recover before the
                    ' second attempt.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch myException2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch myException3 As Exception
                            ' Third failure: shows the exception details, the error-line marker
                            ' and the SQL text in one critical message box.
                            MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + myException3.Message + "    " + myException3.StackTrace + "    " + myException3.Source + "    " + vbCrLf + "    m_strSQL = " + m_strSQL + "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            ' Leaving here skips the reset below, so m_shoUseDatabase still holds
                            ' this database number on the next call.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Cases 2 to 5 repeat the case 1 pattern, each with its own numbered connection,
            ' command and reconnect routine.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                m_commandDB2.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch myException As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch myException2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch myException3 As Exception
                            MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + myException3.Message + "    " + myException3.StackTrace + "    " + myException3.Source + "    " + vbCrLf + "    m_strSQL = " + m_strSQL + "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                m_commandDB3.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch myException As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch myException2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch myException3 As Exception
                            MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + myException3.Message + "    " + myException3.StackTrace + "    " + myException3.Source + "    " + vbCrLf + "    m_strSQL = " + m_strSQL + "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                m_commandDB4.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch myException As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch myException2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch myException3 As Exception
                            MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + myException3.Message + "    " + myException3.StackTrace + "    " + myException3.Source + "    " + vbCrLf + "    m_strSQL = " + m_strSQL + "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                m_commandDB5.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch myException As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch myException2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch myException3 As Exception
                            MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + myException3.Message + "    " + myException3.StackTrace + "    " + myException3.Source + "    " + vbCrLf + "    m_strSQL = " + m_strSQL + "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select

        ' Reset after a completed write, so the next call goes to the default database unless the
        ' caller sets a number again.
        m_shoUseDatabase = 0

    End Sub 'WRITE
    ''' <summary>
    ''' Fills a result target from m_strWhichRead, compared case-insensitively. "1" fills
    ''' m_recSelect1 and "RI" (or "ri") fills m_recSelectRI. Any other value, including empty, fills
    ''' m_recSelect. It uses the same three-attempt, reconnect-and-wait pattern as WriteOnline.
    ''' </summary>
    Private Sub ReadOnline()


        ' The target is cleared first so Fill does not add rows to those left by an earlier read.
        ' If all attempts fail, the target is left empty.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("RI")
                m_recSelectRI.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' As in WriteOnline, zero falls back to the default database, and OnlineSQL runs before
        ' m_strSQL is read.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        OnlineSQL()
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                ' Each case binds a new adapter to m_strSQL and to that case's connection.
                m_daDataAdapterOnline = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                m_daDataAdapterOnline = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                m_daDataAdapterOnline = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                m_daDataAdapterOnline = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                m_daDataAdapterOnline = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
        End Select
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("RI")
                    m_daDataAdapterOnline.Fill(m_recSelectRI)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch myException As Exception
            ' Only the connection that was selected for this read is checked and reopened before
            ' retrying.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
            End Select
            ' The target is not cleared again between attempts, so a retry fills whatever the
            ' failed attempt left behind.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("RI")
                        m_daDataAdapterOnline.Fill(m_recSelectRI)
                    Case Else
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch myException2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                End Select
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("RI")
                            m_daDataAdapterOnline.Fill(m_recSelectRI)
                        Case Else
                            m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select
                Catch myException3 As Exception
                    ' Unlike WriteOnline, there is no early exit after this message, so the resets
                    ' below run even when the read failed.
                    MsgBox("DraraFen - " + Me.Name + " - Error Line Number: " + m_strErrorLine + "     Run Time Error Number: " + Trim(Str(Err.Number)) + "    " + myException3.Message + "    " + myException3.StackTrace + "    " + myException3.Source + "    " + vbCrLf + "    m_strSQL = " + m_strSQL + "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Both selectors are reset, so the next read uses the default database and fills
        ' m_recSelect unless the caller sets them again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""


    End Sub
    ''' <summary>
    ''' Builds m_strNewIDNumber from the current UTC time as 14 digits, in the order year, month,
    ''' day, hour, minute, second. The value of p_strComputerNumber is appended after the digits.
    ''' </summary>
    Private Sub NewIDNumber()

        Dim l_strFixTimeStamp As String
        Dim l_lngcntr As Long
        Dim l_strLetter As String

        l_strFixTimeStamp = ""

        ' Using UTC keeps the stamp independent of the local time zone and of daylight-saving
        ' changes.
        Dim dtTemp As DateTime = DateAndTime.Now.ToUniversalTime
        Dim l_strTempTime As String = dtTemp.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        ' The yyyyMMddHHmmss format never produces spaces, colons or slashes, so this loop copies
        ' the digits through unchanged.
        For l_lngcntr = 1 To Len(l_strTempTime)
            l_strLetter = Mid(l_strTempTime, l_lngcntr, 1)
            If l_strLetter <> " " And l_strLetter <> ":" And l_strLetter <> "/" Then l_strFixTimeStamp = l_strFixTimeStamp + l_strLetter
        Next l_lngcntr
        m_strNewIDNumber = l_strFixTimeStamp + p_strComputerNumber
        ' Waiting 1.1 seconds means the next call on this thread gets a later seconds value, so
        ' two IDs from the same computer cannot match. This also blocks the form for that time.
        System.Threading.Thread.Sleep(1100)


    End Sub
    ''' <summary>
    ''' Checks and formats a currency text box when it loses focus; sender is accessed late-bound.
    ''' Blank or whitespace-only input is trimmed to empty and accepted.
    ''' </summary>
    Private Sub AutoAmounts_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

        If Trim(sender.text) = "" Then
            sender.text = Trim(sender.text)
            Exit Sub
        End If

        ' FormatCurrency uses the current culture, so "1234.5" becomes "$1,234.50" under US
        ' settings. IsNumeric accepts that formatted text, so leaving the box again keeps the same
        ' value.
        If IsNumeric(sender.Text) Then
            sender.text = FormatCurrency(sender.text)
        Else
            MsgBox(sender.Text & " is not a valid currency")
            ' Bad input is cleared and focus is sent back so the user must correct the entry.
            sender.text = ""
            sender.Focus()
        End If


    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Only shows a fixed explanation; it changes no settings.
        MsgBox("Auto expenses for garnishments are not available since expenses are not updated unless you go into an account – therefore, expenses can’t be calculated for your garnishment documents at print time with the auto expense feature. Also, it is a necessary evil to audit your expenses when creating a new garnishment.")
    End Sub
    ''' <summary>
    ''' Each link handler here hides its matching client-watch panel; the matching button below
    ''' shows it again.
    ''' </summary>
    Private Sub lnkClientWatchC1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkClientWatchC1.LinkClicked
        pnlClientWatchC1.Visible = False
    End Sub
    Private Sub lnkClientWatchC2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkClientWatchC2.LinkClicked
        pnlClientWatchC2.Visible = False
    End Sub
    Private Sub lnkClientWatchC3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkClientWatchC3.LinkClicked
        pnlClientWatchC3.Visible = False
    End Sub
    Private Sub lnkClientWatchJ1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkClientWatchJ1.LinkClicked
        pnlClientWatchJ1.Visible = False
    End Sub
    Private Sub lnkClientWatchJ2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkClientWatchJ2.LinkClicked
        pnlClientWatchJ2.Visible = False
    End Sub
    Private Sub lnkClientWatchJ3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkClientWatchJ3.LinkClicked
        pnlClientWatchJ3.Visible = False
    End Sub
    Private Sub CmdClientWatchC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClientWatchC1.Click
        ' BringToFront puts the panel above any overlapping controls before it is shown.
        pnlClientWatchC1.BringToFront()
        pnlClientWatchC1.Visible = True
    End Sub
    Private Sub CmdClientWatchC2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClientWatchC2.Click
        pnlClientWatchC2.BringToFront()
        pnlClientWatchC2.Visible = True
    End Sub
    Private Sub CmdClientWatchC3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClientWatchC3.Click
        pnlClientWatchC3.BringToFront()
        pnlClientWatchC3.Visible = True
    End Sub
    Private Sub CmdClientWatchJ1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClientWatchJ1.Click
        pnlClientWatchJ1.BringToFront()
        pnlClientWatchJ1.Visible = True
    End Sub
    Private Sub CmdClientWatchJ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClientWatchJ2.Click
        pnlClientWatchJ2.BringToFront()
        pnlClientWatchJ2.Visible = True
    End Sub
    Private Sub CmdClientWatchJ3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClientWatchJ3.Click
        pnlClientWatchJ3.BringToFront()
        pnlClientWatchJ3.Visible = True
    End Sub
    ''' <summary>
    ''' Closes without calling SaveAll, so unsaved edits are dropped.
    ''' </summary>
    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saves everything and then closes the form, showing a wait cursor while SaveAll runs.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click

        Cursor.Current = Cursors.WaitCursor

        SaveAll()

        Me.Close()

    End Sub
    ''' <summary>
    ''' Lets the user pick a letter file and shows its path in the label. Cancel, or an empty name,
    ''' changes nothing.
    ''' </summary>
    Private Sub CmdNamePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNamePath.Click

        Dim l_strPath As String = ""

        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then l_strPath = OpenFileDialog1.FileName
        If l_strPath > "" Then
            lblLetterPath.Text = l_strPath

            ' The extension check ignores case. A ".RPT" file unchecks and hides the three address
            ' checkboxes; any other file shows them.
            If UCase(VB.Right(l_strPath, 4)) <> ".RPT" Then
                chkCourtSheriff.Visible = True
                chkOtherAddress.Visible = True
                chkGarnishees.Visible = True
            Else
                chkCourtSheriff.Checked = False
                chkOtherAddress.Checked = False
                chkGarnishees.Checked = False
                chkCourtSheriff.Visible = False
                chkOtherAddress.Visible = False
                chkGarnishees.Visible = False
            End If

            Dim l_strTempPath As String = l_strPath
            ' Each pass removes everything up to and including the first backslash, until only the
            ' file name is left. For "C:\Docs\Letters\a.doc" the passes give "Docs\Letters\a.doc",
            ' then "Letters\a.doc", then "a.doc". A path with no backslash is kept whole after one
            ' pass.
            Do
                l_strTempPath = Trim(VB.Right(l_strTempPath, Len(l_strTempPath) - InStr(l_strTempPath, "\")))
            Loop Until InStr(l_strTempPath, "\") = 0

            ' Keeps the directory part including its trailing backslash: 21 − 5 = 16 characters
            ' gives "C:\Docs\Letters\". A bare file name gives an empty string here.
            p_strInitialDirectoryLetters = VB.Left(l_strPath, Len(l_strPath) - Len(l_strTempPath))
        End If

    End Sub
    ''' <summary>
    ''' Starts a new letter record. If there are unsaved changes, the user is first asked whether to
    ''' save them; answering No discards them.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        Dim l_strMessage, l_strTempTitle, l_strOldName As String
        Dim l_enmStyle As MsgBoxStyle
        Dim l_enmResponse As MsgBoxResult

        cmdNew.Enabled = False

        If m_shoLetterChanged = 1 Then
            ' The change flag is cleared and Save is disabled before the prompt, so the question
            ' is asked only once.
            m_shoLetterChanged = 0
            cmdLetterSave.Enabled = False
            l_strOldName = Trim(txtLetterName.Text)
            l_strMessage = "Do you want to save changes to " & l_strOldName & "?"
            l_enmStyle = MsgBoxStyle.YesNo
            l_strTempTitle = "Save Name?"
            l_enmResponse = MsgBox(l_strMessage, l_enmStyle, l_strTempTitle)
            ' After saving, the name list is reloaded and re-enabled. The m_shoIsNew = 0 set here
            ' is replaced by 1 just below.
            If l_enmResponse = MsgBoxResult.Yes Then
                SaveRecord()
                m_shoLetterChanged = 0
                PopulateNameList()
                cmdNew.Enabled = False
                lstNameList.Enabled = True
                m_shoIsNew = 0
            End If
        End If

        ' New-record mode is always entered after the prompt, whatever the answer. Fields are
        ' cleared, then enabled, and the change flag is reset so clearing them does not count as
        ' an edit.
        m_shoIsNew = 1
        ClearFields()
        EnableFields()
        m_shoLetterChanged = 0
        txtLetterName.Focus()

    End Sub

End Class
