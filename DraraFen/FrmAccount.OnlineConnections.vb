' Keeps the form's ten database connections open on demand and opens two related forms. Each
' GetConnection routine closes its connection if it is Broken and opens it if it is Closed. On an
' error it silently retries up to nine times in a row, then asks the user whether to keep
' retrying. Declining sets m_shoWhereToGo and one skip flag and closes the form. Each routine
' keeps its own static failure count, so one connection's failures never count toward another's.
' The two button handlers set p_shoGarnisheesFrom1, call CloseConnections and show another form,
' and the picker handler copies a date into the payment start box.
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Gets m_ConnectionDB1 out of the Closed or Broken state before a caller uses it. If the user
    ''' declines to retry, the sub still returns normally to its caller after Me.Close(), and the
    ''' connection stays unopened.
    ''' </summary>
    Private Sub GetConnectionDB1()
        ' An error in either Close or Open jumps to LocalError. A bare Resume there re-runs the
        ' statement that failed, not the one after it.
        On Error GoTo LocalError
        ' Static, and reset after each successful open. The first 9 failures in a row are
        ' retried silently. From the 10th on, every failure goes straight to the prompt.
        Static intCounter As Short
        ' A Broken connection has to be closed before it can be reopened. Closing it here makes
        ' the next check see Closed, so it is reopened in the same pass.
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        ' Only a Closed connection is opened, because calling Open on one that is already Open or
        ' Connecting would itself raise an error.
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If
        ' A success clears the streak, so a later run of failures gets nine more silent retries.
        intCounter = 0
        Exit Sub

LocalError:
        ' For example, failures 1 through 9 raise intCounter to 9 and each retries at once with no
        ' delay. The 10th failure makes it 10 and falls through to the prompt.
        intCounter = intCounter + 1
        If intCounter < 10 Then
            Resume
        End If

        ' The pointer is reset before the modal dialog and set back to waiting only when the user
        ' chooses to retry.
        Cursor.Current = Cursors.Default
        ' m_strErrorLine is shown as it stands; this routine never assigns it.
        If MsgBox("Online server is busy " & "(" & "DB1" & " - " & m_strErrorLine & ")" & ". Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            ' Both values are set before Me.Close(), so they are already in place if the form's
            ' closing handlers read them.
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            ' Yes retries at once, but intCounter stays at 10 or more, so every further failure
            ' prompts again until an open succeeds.
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same routine for m_ConnectionDB2, with its own static counter.
    ''' </summary>
    Private Sub GetConnectionDB2()
        On Error GoTo LocalError
        Static intCounter As Short
        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If
        intCounter = 0
        Exit Sub

LocalError:
        intCounter = intCounter + 1
        If intCounter < 10 Then
            ' If the failing statement was the Close of a Broken connection, this retries Close
            ' rather than Open.
            Resume
        End If

        Cursor.Current = Cursors.Default
        If MsgBox("Online server is busy " & "(" & "DB2" & " - " & m_strErrorLine & ")" & ". Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            ' Unlike DB1, declining here sets m_shoSkipUpdate rather than p_shoSkipShutDown; DB3,
            ' DB4 and DB5 do the same.
            m_shoSkipUpdate = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same open-and-retry routine for m_ConnectionDB3, with an independent failure count.
    ''' </summary>
    Private Sub GetConnectionDB3()
        On Error GoTo LocalError
        Static intCounter As Short
        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If
        intCounter = 0
        Exit Sub

LocalError:
        intCounter = intCounter + 1
        If intCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        If MsgBox("Online server is busy " & "(" & "DB3" & " - " & m_strErrorLine & ")" & ". Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipUpdate = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same open-and-retry routine for m_ConnectionDB4.
    ''' </summary>
    Private Sub GetConnectionDB4()
        On Error GoTo LocalError
        Static intCounter As Short
        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If
        intCounter = 0
        Exit Sub

LocalError:
        intCounter = intCounter + 1
        If intCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        If MsgBox("Online server is busy " & "(" & "DB4" & " - " & m_strErrorLine & ")" & ". Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipUpdate = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same open-and-retry routine for m_ConnectionDB5, which sets m_shoSkipUpdate when the user
    ''' declines.
    ''' </summary>
    Private Sub GetConnectionDB5()
        On Error GoTo LocalError
        Static intCounter As Short
        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If
        intCounter = 0
        Exit Sub

LocalError:
        intCounter = intCounter + 1
        If intCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        If MsgBox("Online server is busy " & "(" & "DB5" & " - " & m_strErrorLine & ")" & ". Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipUpdate = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same routine for m_ConnectionHDB1. Declining sets p_shoSkipShutDown, as in DB1, and HDB2
    ''' through HDB5 follow the same rule.
    ''' </summary>
    Private Sub GetConnectionHDB1()
        On Error GoTo LocalError
        Static intCounter As Short
        If m_ConnectionHDB1.State = ConnectionState.Broken Then
            m_ConnectionHDB1.Close()
        End If
        If m_ConnectionHDB1.State = ConnectionState.Closed Then
            m_ConnectionHDB1.Open()
        End If
        intCounter = 0
        Exit Sub

LocalError:
        intCounter = intCounter + 1
        If intCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        If MsgBox("Online server is busy " & "(" & "HDB1" & " - " & m_strErrorLine & ")" & ". Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same open-and-retry routine for m_ConnectionHDB2.
    ''' </summary>
    Private Sub GetConnectionHDB2()
        On Error GoTo LocalError
        Static intCounter As Short
        If m_ConnectionHDB2.State = ConnectionState.Broken Then
            m_ConnectionHDB2.Close()
        End If
        If m_ConnectionHDB2.State = ConnectionState.Closed Then
            m_ConnectionHDB2.Open()
        End If
        intCounter = 0
        Exit Sub

LocalError:
        intCounter = intCounter + 1
        If intCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        If MsgBox("Online server is busy " & "(" & "HDB2" & " - " & m_strErrorLine & ")" & ". Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same open-and-retry routine for m_ConnectionHDB3.
    ''' </summary>
    Private Sub GetConnectionHDB3()
        On Error GoTo LocalError
        Static intCounter As Short
        If m_ConnectionHDB3.State = ConnectionState.Broken Then
            m_ConnectionHDB3.Close()
        End If
        If m_ConnectionHDB3.State = ConnectionState.Closed Then
            m_ConnectionHDB3.Open()
        End If
        intCounter = 0
        Exit Sub

LocalError:
        intCounter = intCounter + 1
        If intCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        If MsgBox("Online server is busy " & "(" & "HDB3" & " - " & m_strErrorLine & ")" & ". Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same open-and-retry routine for m_ConnectionHDB4.
    ''' </summary>
    Private Sub GetConnectionHDB4()
        On Error GoTo LocalError
        Static intCounter As Short
        If m_ConnectionHDB4.State = ConnectionState.Broken Then
            m_ConnectionHDB4.Close()
        End If
        If m_ConnectionHDB4.State = ConnectionState.Closed Then
            m_ConnectionHDB4.Open()
        End If
        intCounter = 0
        Exit Sub

LocalError:
        intCounter = intCounter + 1
        If intCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        If MsgBox("Online server is busy " & "(" & "HDB4" & " - " & m_strErrorLine & ")" & ". Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same open-and-retry routine for m_ConnectionHDB5, with its own counter.
    ''' </summary>
    Private Sub GetConnectionHDB5()
        On Error GoTo LocalError
        Static intCounter As Short
        If m_ConnectionHDB5.State = ConnectionState.Broken Then
            m_ConnectionHDB5.Close()
        End If
        If m_ConnectionHDB5.State = ConnectionState.Closed Then
            m_ConnectionHDB5.Open()
        End If
        intCounter = 0
        Exit Sub

LocalError:
        intCounter = intCounter + 1
        If intCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        If MsgBox("Online server is busy " & "(" & "HDB5" & " - " & m_strErrorLine & ")" & ". Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
''' <summary>
''' The flag is set to 1 before CloseConnections runs and before FrmCourtSheriff appears. Show is
''' modeless, so this handler returns at once and this form stays open.
''' </summary>
Private Sub CmdCourtsSheriffs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCourtsSheriffs.Click
        p_shoGarnisheesFrom1 = 1
        Call CloseConnections()
        FrmCourtSheriff.Show()
    End Sub
    ''' <summary>
    ''' Same sequence as the courts button, setting the same flag to 1 but showing
    ''' FrmOtherAddresses.
    ''' </summary>
    Private Sub CmdOtherAddresses_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOtherAddresses.Click
        p_shoGarnisheesFrom1 = 1
        Call CloseConnections()
        FrmOtherAddresses.Show()
    End Sub
''' <summary>
''' Copies the picker's date into txtPaymentStartDate, but only while that box is enabled and
''' m_shoOnShow is 0. In every other case the text is left unchanged.
''' </summary>
Private Sub PickerLettersS_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PickerLettersS.ValueChanged
        Dim DateP As Date
        If txtPaymentStartDate.Enabled Then
            ' eventSender is typed Object, so .Value is late-bound. The value is turned into a
            ' string and parsed back into a Date.
            DateP = CDate(eventSender.Value.ToString())
            If m_shoOnShow = 0 Then
                ' CStr formats the date in the current culture's short date form and adds the time
                ' only when it is not midnight.
                txtPaymentStartDate.Text = CStr(DateP)
            End If
        End If
    End Sub
End Class
