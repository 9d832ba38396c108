' Handles this form's email sending, its database connection upkeep and a few button and list
' handlers. CreatePDF exports the Crystal report at m_strPath to a PDF named after the current
' creditor, then mails it to m_strEmail through SMTP with the form's mail settings; on any failure
' it empties m_strEmail. The GetConnection family all follow one pattern: close a broken
' connection, open a closed one, retry silently, then ask the user whether to keep trying or close
' the form. CloseConnections undoes what they open, and the click handlers set shared m_sho flags
' before calling the print routines that run next.
Imports System.Data.OleDb
Imports System.Net.Mail
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs in two stages, export then send, and each stage has its own Try. Success leaves
    ''' m_strEmail unchanged, while a failure in either stage shows a message and sets m_strEmail to
    ''' empty, which is the only way this Sub reports failure.
    ''' </summary>
    Private Sub CreatePDF()
        Dim l_diskDestinationOptions As New DiskFileDestinationOptions
        Dim l_strDirectory As String
        Dim l_strSaveAs As String
        Dim l_dsDeleteme As New DataSet
        Dim myReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            myReport.FileName = m_strPath

            ' For a creditor of "Smith" the file is C:\DraraFen\Monthly\Smith.pdf. Characters of
            ' the creditor text that are not allowed in file names are replaced with underscores.
            l_strSaveAs = String.Join("_", (m_strCreditor & "").Split(System.IO.Path.GetInvalidFileNameChars())) & ".pdf"
            ' If m_strCreditor is Nothing, the & "" above turns it into an empty string, so the
            ' file is named just ".pdf".
            l_strDirectory = "C:\DraraFen\Monthly"

            l_diskDestinationOptions.DiskFileName = l_strDirectory & "\" & l_strSaveAs
            With myReport
                .ExportOptions.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportOptions.ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.[PortableDocFormat]
                .ExportOptions.DestinationOptions = l_diskDestinationOptions
                .Export()
            End With
        Catch ex As Exception
            ' Exit Sub is needed so that no send is attempted when the PDF was not written.
            MsgBox("There was an error creating the pdf statement for this email = " & m_strEmail & " - The statement will be printed instead!", MsgBoxStyle.Critical)
            m_strEmail = ""
            Exit Sub
        End Try


        Try
            ' New MailAddress throws on an empty or badly formed address, and the Catch below
            ' handles that like a failed send. Disposing the message at End Using also disposes
            ' its attachment, which releases the PDF file it opened.
            Using mMessage As New MailMessage(New MailAddress(m_strReplyTo), New MailAddress(m_strEmail))
                With mMessage
                    .Subject = Trim(txtSubject.Text)
                    .Body = Trim(txtMessage.Text)
                    .ReplyTo = New MailAddress(m_strReplyTo)
                    .From = New MailAddress(m_strReplyTo)
                    ' The body is sent as plain text, so line breaks typed in txtMessage are kept
                    ' when the message is displayed.
                    .IsBodyHtml = False
                    Dim attachment As System.Net.Mail.Attachment
                    ' Attaches the same path the export wrote to, built from the same two
                    ' variables.
                    attachment = New System.Net.Mail.Attachment(l_strDirectory & "\" & l_strSaveAs)
                    .Attachments.Add(attachment)
                End With
                Dim client As New SmtpClient
                With client
                    ' Setting UseDefaultCredentials replaces the Credentials property, so it must
                    ' be set before the NetworkCredential is assigned, or the login is lost.
                    .UseDefaultCredentials = False
                    .Credentials = New System.Net.NetworkCredential(m_strOutEmail, m_strEmailPassword)
                    .Host = m_strOutMail
                    ' No SSL option is set here, so the server at m_strOutMail and port
                    ' m_lngSMPTPort must accept the connection as configured.
                    .Port = m_lngSMPTPort
                    .Send(mMessage)
                End With
            End Using
        Catch ex As Exception
            MsgBox("There was a problem sending the email to: " & m_strEmail & " - the statement will be printed instead!", MsgBoxStyle.Critical)
            m_strEmail = ""
        End Try
    End Sub

    ''' <summary>
    ''' A general sender that does not use the form's mail fields. strTo and strCC go through Add,
    ''' which accepts a comma-separated list of addresses. strAttachments is a semicolon-separated
    ''' list of file paths, and an empty strSMTPServer builds the message but sends nothing and
    ''' shows nothing.
    ''' </summary>
    Public Sub SendMail(ByVal strFrom As String, ByVal strTo As String, ByVal strCC As String, ByVal strSubject As String, ByVal strBody As String, ByVal strAttachments As String, ByVal strSMTPServer As String)
        Try
            Dim oMail As MailMessage = New MailMessage
            With oMail
                .From = New MailAddress(strFrom)
                .To.Add(strTo)
                .Subject = strSubject
                .Body = strBody
                If Not String.IsNullOrEmpty(strCC) Then .CC.Add(strCC)
                'Add any attachments mentioned to be attached to email  
                If Not strAttachments.Equals(String.Empty) Then
                    Dim strAttachment As String
                    Dim arrayAttachments() As String

                    ' For example, "a.pdf; ;b.pdf" gives three parts. The blank middle part is
                    ' skipped, and the other two are trimmed and attached. A missing file throws
                    ' when its Attachment is created.
                    arrayAttachments = strAttachments.Split(";")
                    For Each strAttachment In arrayAttachments
                        If strAttachment.Trim <> "" Then .Attachments.Add(New Attachment(strAttachment.Trim))
                    Next
                End If
            End With
            If Not strSMTPServer.Equals(String.Empty) Then
                Dim oSMTP As New SmtpClient
                With oSMTP
                    .UseDefaultCredentials = False
                    .Credentials = New System.Net.NetworkCredential("mailLogin", "mailPassword")
                    'Specify SMTP server name here  
                    .Host = strSMTPServer
                    ' The port is fixed at 25 whatever server is given.
                    .Port = 25
                    .Send(oMail)
                End With
            End If
        Catch ex As Exception
            ' Errors are shown to the user. The caller gets no return value and no exception.
            MsgBox("There was a problem sending the email: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' The flags are set before PrintSummary runs so that they are in place when it reads them.
    ''' m_shoSendEmail = 1 marks this run as an email run, and CmdCancel_Click puts it back to 0.
    ''' </summary>
    Private Sub CmdSummaryEmail_Click(sender As System.Object, e As System.EventArgs) Handles cmdSummaryEmail.Click
        m_shoSendEmail = 1
        m_shoNeedC2 = 0
        PrintSummary()
    End Sub

    ''' <summary>
    ''' Undoes the state the summary email path leaves behind. It hides Panel1, re-enables the
    ''' controls and clears m_shoSendEmail.
    ''' </summary>
    Private Sub CmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Panel1.Visible = False
        cmdExit.Enabled = True
        cmdRefresh.Enabled = True
        cmdStatement.Enabled = True
        cmdPDFStatement.Enabled = True
        cmdSummary.Enabled = True
        cmdDebtorStatements.Enabled = True
        cmdGarnisheeStatements.Enabled = True
        txtStatementStart.Enabled = True
        txtStatementEnd.Enabled = True
        m_shoSendEmail = 0
        ' The mail button comes back only when all three mail settings are non-empty. In VB string
        ' comparison Nothing counts as "", so a setting that is Nothing also fails its > "" test.
        If m_strOutEmail > "" And m_strReplyTo > "" And m_strOutMail > "" Then
            cmdSummaryEmail.Enabled = True
        End If
        lstCreditorList.Enabled = True

    End Sub

    ''' <summary>
    ''' m_shoSendEmail is left as it was set, so PrintSummary1 continues the same run that opened
    ''' Panel1.
    ''' </summary>
    Private Sub CmdContinue_Click(sender As System.Object, e As System.EventArgs) Handles cmdContinue.Click
        Panel1.Visible = False
        PrintSummary1()
    End Sub

    ''' <summary>
    ''' Open is valid only from the Closed state, so a Broken connection is closed first. That lets
    ''' the second test reopen it in the same call, while an already open connection is left alone.
    ''' </summary>
    Private Sub GetConnection()
        On Error GoTo L0
        If m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection.State = ConnectionState.Closed Then m_Connection.Open()
        Cursor.Current = Cursors.Default
        Exit Sub
L0:
        Dim l_shoCount As Short
        ' A local declared with Dim and no initializer keeps its value for the whole call, so each
        ' jump back here adds one. The first nine failures Resume silently. From the tenth failure
        ' on, the count stays at 10 or above, so every further failure asks the user.
        l_shoCount += 1
        If l_shoCount < 10 Then
            ' Resume re-runs the statement that failed, which is the state check or the Open call.
            Resume
        Else
            Cursor.Current = Cursors.Default
            Dim l_strMessage As String
            Dim l_shoStyle As MsgBoxStyle
            Dim l_strTitle As String
            Dim l_shoResult As MsgBoxResult

            l_strMessage = "Your local server is busy. Do you want to try to reconnect?"
            l_shoStyle = CType(MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, MsgBoxStyle)
            l_strTitle = "Server Busy - Retry?"
            l_shoResult = MsgBox(l_strMessage, l_shoStyle, l_strTitle)

            ' Answering No sets the two shared flags before Me.Close, so they already hold their
            ' values while the form closes. The Sub then ends with no connection open.
            If l_shoResult = MsgBoxResult.No Then
                MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Exclamation)
                m_shoWhereToGo = 0
                m_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                ' Answering Yes shows the wait cursor and retries the same statement. A success
                ' path that reaches the Cursors.Default line restores the normal cursor.
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like GetConnection for m_ConnectionDB1, with an online-server message. On success it
    ''' does not reset the cursor, so a wait cursor set after a Yes answer stays until other code
    ''' changes it.
    ''' </summary>
    Private Sub GetConnectionDB1()
        On Error GoTo L0
        If m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB1.State = ConnectionState.Closed Then m_ConnectionDB1.Open()
        Exit Sub

L0:
        Dim l_shoCount As Short
        l_shoCount += 1
        If l_shoCount < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            Dim l_strMessage As String
            Dim l_lngStyle As MsgBoxStyle
            Dim l_strTitle As String
            Dim l_shoResult As MsgBoxResult

            l_strMessage = "Online server is busy. Do you want to try to reconnect?"
            l_lngStyle = CType(MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, MsgBoxStyle)
            l_strTitle = "Server Busy - Retry?"
            l_shoResult = MsgBox(l_strMessage, l_lngStyle, l_strTitle)

            If l_shoResult = MsgBoxResult.No Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Exclamation)
                m_shoWhereToGo = 0
                m_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same retry pattern as GetConnectionDB1, applied to m_ConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB2()
        On Error GoTo L0
        If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB2.State = ConnectionState.Closed Then m_ConnectionDB2.Open()
        Exit Sub
L0:
        Dim l_shoCount As Short
        l_shoCount += 1
        If l_shoCount < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            Dim l_strMessage As String
            Dim l_lngStyle As MsgBoxStyle
            Dim l_strTitle As String
            Dim l_shoResult As MsgBoxResult

            l_strMessage = "Online server is busy. Do you want to try to reconnect?"
            l_lngStyle = CType(MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, MsgBoxStyle)
            l_strTitle = "Server Busy - Retry?"
            l_shoResult = MsgBox(l_strMessage, l_lngStyle, l_strTitle)

            If l_shoResult = MsgBoxResult.No Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Exclamation)
                m_shoWhereToGo = 0
                m_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same retry pattern as GetConnectionDB1, applied to m_ConnectionDB3.
    ''' </summary>
    Private Sub GetConnectionDB3()
        On Error GoTo L0
        If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB3.State = ConnectionState.Closed Then m_ConnectionDB3.Open()
        Exit Sub
L0:
        Dim l_shoCount As Short
        l_shoCount += 1
        If l_shoCount < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            Dim l_strMessage As String
            Dim l_lngStyle As MsgBoxStyle
            Dim l_strTitle As String
            Dim l_shoResult As MsgBoxResult

            l_strMessage = "Online server is busy. Do you want to try to reconnect?"
            l_lngStyle = CType(MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, MsgBoxStyle)
            l_strTitle = "Server Busy - Retry?"
            l_shoResult = MsgBox(l_strMessage, l_lngStyle, l_strTitle)

            If l_shoResult = MsgBoxResult.No Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Exclamation)
                m_shoWhereToGo = 0
                m_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same retry pattern as GetConnectionDB1, applied to m_ConnectionDB4.
    ''' </summary>
    Private Sub GetConnectionDB4()
        On Error GoTo L0
        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB4.State = ConnectionState.Closed Then m_ConnectionDB4.Open()
        Exit Sub
L0:
        Dim l_shoCount As Short
        l_shoCount += 1
        If l_shoCount < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            Dim l_strMessage As String
            Dim l_lngStyle As MsgBoxStyle
            Dim l_strTitle As String
            Dim l_shoResult As MsgBoxResult

            l_strMessage = "Online server is busy. Do you want to try to reconnect?"
            l_lngStyle = CType(MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, MsgBoxStyle)
            l_strTitle = "Server Busy - Retry?"
            l_shoResult = MsgBox(l_strMessage, l_lngStyle, l_strTitle)

            If l_shoResult = MsgBoxResult.No Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Exclamation)
                m_shoWhereToGo = 0
                m_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same retry pattern as GetConnectionDB1, applied to m_ConnectionDB5.
    ''' </summary>
    Private Sub GetConnectionDB5()
        On Error GoTo L0
        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionDB5.State = ConnectionState.Closed Then m_ConnectionDB5.Open()
        Exit Sub
L0:
        Dim l_shoCount As Short
        l_shoCount += 1
        If l_shoCount < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            Dim l_strMessage As String
            Dim l_lngStyle As MsgBoxStyle
            Dim l_strTitle As String
            Dim l_shoResult As MsgBoxResult

            l_strMessage = "Online server is busy. Do you want to try to reconnect?"
            l_lngStyle = CType(MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, MsgBoxStyle)
            l_strTitle = "Server Busy - Retry?"
            l_shoResult = MsgBox(l_strMessage, l_lngStyle, l_strTitle)

            If l_shoResult = MsgBoxResult.No Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Exclamation)
                m_shoWhereToGo = 0
                m_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as GetConnection for m_ConnectionM. The (M) in its messages tells the user
    ''' which local connection failed.
    ''' </summary>
    Private Sub GetConnectionM()
        On Error GoTo L0
        If m_ConnectionM.State = ConnectionState.Broken Then m_ConnectionM.Close()
        If m_ConnectionM.State = ConnectionState.Closed Then m_ConnectionM.Open()
        Cursor.Current = Cursors.Default
        Exit Sub
L0:
        Dim l_shoCount As Short
        l_shoCount += 1
        If l_shoCount < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            Dim l_strMessage As String
            Dim l_shoStyle As MsgBoxStyle
            Dim l_strTitle As String
            Dim l_shoResult As MsgBoxResult

            l_strMessage = "Your local server is busy (M). Do you want to try to reconnect?"
            l_shoStyle = CType(MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, MsgBoxStyle)
            l_strTitle = "Server Busy - Retry?"
            l_shoResult = MsgBox(l_strMessage, l_shoStyle, l_strTitle)

            If l_shoResult = MsgBoxResult.No Then
                MsgBox("You have failed to connect to your local database (M). DraraFen will now close.", MsgBoxStyle.Exclamation)
                m_shoWhereToGo = 0
                m_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as GetConnection for m_ConnectionW, with (W) in its messages.
    ''' </summary>
    Private Sub GetConnectionW()
        On Error GoTo L0
        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionW.State = ConnectionState.Closed Then m_ConnectionW.Open()
        Cursor.Current = Cursors.Default
        Exit Sub
L0:
        Dim l_shoCount As Short
        l_shoCount += 1
        If l_shoCount < 10 Then
            Resume
        Else
            Cursor.Current = Cursors.Default
            Dim l_strMessage As String
            Dim l_shoStyle As MsgBoxStyle
            Dim l_strTitle As String
            Dim l_shoResult As MsgBoxResult

            l_strMessage = "Your local server is busy (W). Do you want to try to reconnect?"
            l_shoStyle = CType(MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, MsgBoxStyle)
            l_strTitle = "Server Busy - Retry?"
            l_shoResult = MsgBox(l_strMessage, l_shoStyle, l_strTitle)

            If l_shoResult = MsgBoxResult.No Then
                MsgBox("You have failed to connect to your local database (W). DraraFen will now close.", MsgBoxStyle.Exclamation)
                m_shoWhereToGo = 0
                m_shoSkipShutDown = 1
                Me.Close()
            Else
                Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes only connections that are Open or Broken. One that is Closed, or still in another
    ''' state such as Connecting or Executing, is left as it is. There is no error handling, so a
    ''' Close that throws stops the remaining closes.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_ConnectionM.State = ConnectionState.Open Or m_ConnectionM.State = ConnectionState.Broken Then m_ConnectionM.Close()

        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()

        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
    End Sub

    Private Sub CmdReset_Click(sender As System.Object, e As System.EventArgs)
        PopulateCreditorList()
    End Sub

    Private Sub LstDB_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lstDB.DoubleClick
        ' sender is typed Object, so SelectedIndex and Text are resolved late at run time. An
        ' index of -1 means no item is selected, so the double-click does nothing.
        If sender.SelectedIndex > -1 Then
            ' Takes the last character of the item text as the database number. For example,
            ' "Database 3" gives 3, while text ending in a non-digit gives 0 from Val.
            p_shoDataBase = Val(Strings.Right(sender.Text, 1))

            Panel3.Visible = False
            ' DoEvents lets the panel disappear on screen before DoOnShow starts its work.
            Application.DoEvents()
            DoOnShow()
        End If

    End Sub

    Private Sub CmdGarnisheeStatements_Click(sender As System.Object, e As System.EventArgs) Handles cmdGarnisheeStatements.Click
        ' m_shoWhichStatement is set before PrintStatements runs so that it is in place when
        ' PrintStatements reads it. The value 1 is the one this garnishee button uses.
        m_shoWhichStatement = 1
        PrintStatements()
    End Sub
End Class
