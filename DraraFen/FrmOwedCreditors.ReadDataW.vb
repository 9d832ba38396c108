' Runs SQL for the creditors form and handles several of its buttons, links and input boxes.
' ReadDataW loads the current m_strSQL over m_ConnectionW into one of many result fields, chosen
' by m_strWhichRead. WriteMain runs m_strSQL as a command on m_Connection. Both methods make up to
' three attempts, wait p_shoTimer * 2 milliseconds between them, and reopen the connection if it
' is closed or broken. After the third failure they show a critical message box instead of
' throwing. Callers must set m_strSQL, and for reads m_strWhichRead, before the call. The event
' handlers set flags before closing the form, reset the payment panel, and check dates and amounts
' as the user leaves a box.
Imports System.Data.OleDb
Imports System.Threading
Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    Private Sub ReadDataW()
        'Try to fetch a sql query into a recordset. If the database is busy,
        'sleep x seconds and try again.
        Select Case UCase(m_strWhichRead)
            ' The target table is emptied before the first attempt and again before each
            ' retry.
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
            Case UCase("P")
                m_recSelectP.Clear()
            Case UCase("Pay")
                m_recSelectPay.Clear()
            Case UCase("Print")
                m_recSelectPrint.Clear()
            Case UCase("Printo")
                m_recSelectPrintO.Clear()
            Case UCase("Judge")
                m_recSelectJudge.Clear()
            Case UCase("C")
                m_recSelectC.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case UCase("_Other")
                m_recSelect_Other.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' Reconnecting only when the connection is Closed or Broken leaves an open connection in
        ' place, so repeated reads reuse it.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' A single adapter is built from the SQL text and connection as they are now, and the same
        ' adapter is used for all three attempts.
        m_daDataAdapterW = New OleDbDataAdapter(m_strSQL, m_ConnectionW)
        Try
            ' This is the same selector mapping as the Clear block above. The tables must stay in
            ' step: a selector added to one block but not the other would clear one target and
            ' fill another.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterW.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapterW.Fill(m_recSelect2)
                Case UCase("A")
                    m_daDataAdapterW.Fill(m_recSelectA)
                Case UCase("D")
                    m_daDataAdapterW.Fill(m_recSelectD)
                Case UCase("DI")
                    m_daDataAdapterW.Fill(m_recSelectDI)
                Case UCase("G")
                    m_daDataAdapterW.Fill(m_recSelectG)
                Case UCase("Gar")
                    m_daDataAdapterW.Fill(m_recSelectGar)
                Case UCase("Head")
                    m_daDataAdapterW.Fill(m_recSelectHead)
                Case UCase("p")
                    m_daDataAdapterW.Fill(m_recSelectP)
                Case UCase("Pay")
                    m_daDataAdapterW.Fill(m_recSelectPay)
                Case UCase("Print")
                    m_daDataAdapterW.Fill(m_recSelectPrint)
                Case UCase("Printo")
                    m_daDataAdapterW.Fill(m_recSelectPrintO)
                Case UCase("Judge")
                    m_daDataAdapterW.Fill(m_recSelectJudge)
                Case UCase("C")
                    m_daDataAdapterW.Fill(m_recSelectC)
                Case UCase("_Other")
                    m_daDataAdapterW.Fill(m_recSelect_Other)
                Case UCase("W")
                    m_daDataAdapterW.Fill(m_recSelectW)
                Case Else
                    m_daDataAdapterW.Fill(m_recSelect)
            End Select

        Catch exErr As Exception
            ' Thread.Sleep takes milliseconds. If p_shoTimer is 500, each wait lasts 1000 ms, so
            ' two failed attempts add about 2 seconds before the final one.
            Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            ' Each retry clears its target again before filling. Fill appends rows, so rows left
            ' by a failed attempt would otherwise be duplicated.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterW.Fill(m_recSelect2)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapterW.Fill(m_recSelectA)
                    Case UCase("D")
                        m_recSelectD.Clear()
                        m_daDataAdapterW.Fill(m_recSelectD)
                    Case UCase("DI")
                        m_recSelectDI.Clear()
                        m_daDataAdapterW.Fill(m_recSelectDI)
                    Case UCase("G")
                        m_recSelectG.Clear()
                        m_daDataAdapterW.Fill(m_recSelectG)
                    Case UCase("Gar")
                        m_recSelectGar.Clear()
                        m_daDataAdapterW.Fill(m_recSelectGar)
                    Case UCase("Head")
                        m_recSelectHead.Clear()
                        m_daDataAdapterW.Fill(m_recSelectHead)
                    Case UCase("p")
                        m_recSelectP.Clear()
                        m_daDataAdapterW.Fill(m_recSelectP)
                    Case UCase("Pay")
                        m_recSelectPay.Clear()
                        m_daDataAdapterW.Fill(m_recSelectPay)
                    Case UCase("Print")
                        m_recSelectPrint.Clear()
                        m_daDataAdapterW.Fill(m_recSelectPrint)
                    Case UCase("Printo")
                        m_recSelectPrintO.Clear()
                        m_daDataAdapterW.Fill(m_recSelectPrintO)
                    Case UCase("Judge")
                        m_recSelectJudge.Clear()
                        m_daDataAdapterW.Fill(m_recSelectJudge)
                    Case UCase("C")
                        m_recSelectC.Clear()
                        m_daDataAdapterW.Fill(m_recSelectC)
                    Case UCase("_Other")
                        m_recSelect_Other.Clear()
                        m_daDataAdapterW.Fill(m_recSelect_Other)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapterW.Fill(m_recSelectW)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterW.Fill(m_recSelect)
                End Select
            Catch exErr2 As Exception
                ' This is the second wait before the third and last attempt. It follows the same
                ' reconnect rule as the first retry.
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If

                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterW.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapterW.Fill(m_recSelect2)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapterW.Fill(m_recSelectA)
                        Case UCase("D")
                            m_recSelectD.Clear()
                            m_daDataAdapterW.Fill(m_recSelectD)
                        Case UCase("DI")
                            m_recSelectDI.Clear()
                            m_daDataAdapterW.Fill(m_recSelectDI)
                        Case UCase("G")
                            m_recSelectG.Clear()
                            m_daDataAdapterW.Fill(m_recSelectG)
                        Case UCase("Gar")
                            m_recSelectGar.Clear()
                            m_daDataAdapterW.Fill(m_recSelectGar)
                        Case UCase("Head")
                            m_recSelectHead.Clear()
                            m_daDataAdapterW.Fill(m_recSelectHead)
                        Case UCase("p")
                            m_recSelectP.Clear()
                            m_daDataAdapterW.Fill(m_recSelectP)
                        Case UCase("Pay")
                            m_recSelectPay.Clear()
                            m_daDataAdapterW.Fill(m_recSelectPay)
                        Case UCase("Print")
                            m_recSelectPrint.Clear()
                            m_daDataAdapterW.Fill(m_recSelectPrint)
                        Case UCase("Printo")
                            m_recSelectPrintO.Clear()
                            m_daDataAdapterW.Fill(m_recSelectPrintO)
                        Case UCase("Judge")
                            m_recSelectJudge.Clear()
                            m_daDataAdapterW.Fill(m_recSelectJudge)
                        Case UCase("C")
                            m_recSelectC.Clear()
                            m_daDataAdapterW.Fill(m_recSelectC)
                        Case UCase("_Other")
                            m_recSelect_Other.Clear()
                            m_daDataAdapterW.Fill(m_recSelect_Other)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapterW.Fill(m_recSelectW)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterW.Fill(m_recSelect)
                    End Select
                Catch excInner As Exception
                    ' After three failures the error is only reported to the user. Control then
                    ' continues to the reset below, so the target may be empty or hold partial
                    ' rows.
                    MsgBox("DraraFen - " & Name & _
                       " - Error Line Number: " & m_strErrorLine & _
                       "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excInner.Message & "    " & excInner.StackTrace & "    " & excInner.Source & "    " & vbCrLf & _
                        "    m_strSQL = " & m_strSQL & "       Please contact support at support@collectsuite.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", _
                        MsgBoxStyle.Critical)
                Finally

                End Try
            Finally

            End Try
        Finally

        End Try
        ' The selector is cleared after every call, whether it succeeded or not. A later call that
        ' does not set m_strWhichRead again fills m_recSelect through Case Else.
        m_strWhichRead = ""
    End Sub 'ReadDataW

    ''' <summary>
    ''' Runs m_strSQL as a non-query through m_command and stores the ExecuteNonQuery result (rows
    ''' affected) in m_lngReturn. The retry pattern matches ReadDataW.
    ''' </summary>
    Private Sub WriteMain()
        'Try to execute a sql command. If the database is busy,
        'sleep x seconds and try again.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        ' The command text is set once before the attempts, so every retry sends the same
        ' statement.
        m_command.CommandText = m_strSQL

        Try
            m_lngReturn = m_command.ExecuteNonQuery()

        Catch exErr As Exception
            ' The retry waits and reconnects before running the same command again. If the first
            ' attempt changed data before it failed, the statement runs a second time.
            Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            Try
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch excErr2 As Exception
                Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If

                Try
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch excInnerErr As Exception

                    ' When the third attempt fails, m_lngReturn is not assigned, so it keeps
                    ' whatever value it held before this call. Callers that check it cannot tell
                    ' this failure from a stale count.
                    MsgBox("DraraFen - " & Name & _
                       " - Error Line Number: " & m_strErrorLine & _
                       "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excInnerErr.Message & "    " & excInnerErr.StackTrace & "    " & excInnerErr.Source & "    " & vbCrLf & _
                        "    m_strSQL = " & m_strSQL & "       Please contact support at support@collectsuite.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", _
                        MsgBoxStyle.Critical)
                    Exit Sub
                Finally

                End Try
            Finally

            End Try
        Finally

        End Try
    End Sub

    Private Sub CmdPDFStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPDFStatement.Click
        ' Both flags are set before PrintJob is called, so anything that reads them while PrintJob
        ' runs sees 1.
        m_shoPDFPrint = 1
        m_shoNeedC2 = 1
        PrintJob()
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' The cancel flag is set before Close, so code that runs while or after the form closes
        ' can tell a cancel from other exits.
        m_shoCancel = 1
        Me.Close()
    End Sub

    Private Sub CmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Reloads the creditor list from scratch.
        PopulateCreditorList()
    End Sub

    ''' <summary>
    ''' One handler serves both radio buttons, so it runs for the button being unchecked and for the
    ''' one being checked. Both calls read only rdoAlphbyDate.Checked and reach the same result.
    ''' Switching to date order sets 1 twice; any other state sets 2.
    ''' </summary>
    Private Sub RdoAlphbyDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoAlphbyName.CheckedChanged, rdoAlphbyDate.CheckedChanged
        'What if click on the other radio button?  This should be ok also.
        If rdoAlphbyDate.Checked Then
            p_shoOweCreditorSortBy = 1
        Else
            p_shoOweCreditorSortBy = 2
        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ClosePayPanel()
    End Sub

    ''' <summary>
    ''' Returns the form from payment entry to list browsing. It empties the payment inputs and sets
    ''' the four info labels back to their bare captions. It then hides the panel, unlocks the list
    ''' and restores the pickers and buttons.
    ''' </summary>
    Private Sub ClosePayPanel()

        txtOJCDate.Text = ""
        txtOJCPayment.Text = ""
        txtPaymentMemo.Text = ""
        txtCreditorID.Text = ""
        Label20.Text = "Account Number:  "
        Label21.Text = "Creditor:  "
        Label22.Text = "Debtor:  "
        Label23.Text = "Amount Owed Creditor:  "

        ' The list is enabled again only once the panel is hidden, so the user cannot pick another
        ' creditor while a payment is being entered.
        Panel5.Visible = False
        lstCreditorList.Enabled = True

        ResetPickers()

        EnableButtons()
    End Sub

    Private Sub CmdGoToAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoToAccount.Click
        ' The destination flag is set before Close, so whatever handles the closing can see which
        ' exit was chosen.
        m_shoWhereToGo = 1
        Me.Close()
    End Sub

    Private Sub TxtOJCDate_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOJCDate.Leave
        Dim shoPastDate As Short
        Dim dtmFirst As Date
        Dim dtmSecond As Date


        ' A blank box is allowed, so the user can leave the field without filling it in.
        If sender.Text = "" Then
            Exit Sub
        End If

        ' The accepted window runs from 300 days before today to 90 days after. The ends are
        ' compared strictly, so a date exactly 300 days back or 90 days ahead is accepted. With
        ' today as day 0, day -301 and day 91 are rejected.
        shoPastDate = -300
        dtmFirst = DateAdd(DateInterval.Day, shoPastDate, Today)
        dtmSecond = DateAdd(DateInterval.Day, 90, Today)

        If IsDate((sender.Text)) Then
            ' Round-tripping through CDate rewrites the text in the current culture's date format.
            ' The range checks below then read the normalised value.
            sender.text = CDate(sender.text)
            If CDate(sender.text) < dtmFirst Then
                MsgBox("You entered a date (" & sender.text & ") older than " & dtmFirst & "! If you really need to use this date, you can enter the payment in the Account Screen.", MsgBoxStyle.Critical)
                ' An out-of-range date is kept in the box. Only focus returns, and the message
                ' points to the Account Screen for such dates.
                sender.focus()
            End If

            If CDate(sender.text) > dtmSecond Then
                MsgBox("You entered a date (" & sender.text & ") greater than " & dtmSecond & "! If you really need to use this date, you can enter the payment in the Account Screen.", MsgBoxStyle.Critical)
                sender.focus()
            End If
        Else
            MsgBox(sender.Text & " is not a valid date.", MsgBoxStyle.OkOnly)
            ' An unreadable date is cleared, so no invalid text stays in the box.
            sender.text = ""
            sender.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checks a payment amount when the user leaves the box. A blank box is allowed.
    ''' </summary>
    Private Sub TxtOJCPayment_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOJCPayment.Leave
        If sender.Text = "" Then
            Exit Sub
        End If
        If IsNumeric(sender.Text) Then
            ' A numeric entry is rewritten in the current culture's currency format with two
            ' decimals. For example, under an en-US culture 12.5 becomes $12.50.
            sender.text = FormatCurrency(sender.text)
        Else
            MsgBox(sender.Text & " is not a valid currency amount.", MsgBoxStyle.OkOnly)
            ' A non-numeric entry is cleared and focus returns, so the box holds either nothing or
            ' a formatted amount.
            sender.text = ""
            sender.Focus()
        End If
    End Sub


End Class
