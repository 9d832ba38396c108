' Opens a sample PDF of a chosen letter from a web site, and closes the form's database
' connections. Each link handler reduces a selected report path to its bare file name, rewrites it
' into a sample name, appends it to a fixed web folder and hands the address to the shell, turning
' failures into message boxes. The two combo boxes feed the J13 and C13 link handlers by writing a
' report path into a textbox, so a selection has to come before the link click. CloseConnections
' stands apart and acts only on connections that are open or broken.
Imports System.Data.OleDb

Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The selected list entry is taken as a report path; an empty selection shows a prompt and
        ' leaves before the cursor is changed.
        Dim strLetterName As String = lstMrpt.Text


        If strLetterName = "" Then
            Dim msg As String
            msg = "You need to select a document or letter from list at left!"    ' Define message.
            Dim style = MsgBoxStyle.Information    ' Define buttons.

            ' Display message.
            Dim response = MsgBox(msg, style)
            Exit Sub

        Else
            Cursor.Current = Cursors.WaitCursor
            ' Each pass cuts the text through the first backslash, so the loop ends with what
            ' follows the last one, e.g. "C:\A\B\LetterX.rpt" becomes "LetterX.rpt".
            Do Until InStr(strLetterName, "\") = 0
                If InStr(strLetterName, "\") > 0 Then
                    strLetterName = Microsoft.VisualBasic.Right(strLetterName, Len(strLetterName) - InStr(strLetterName, "\"))
                End If
            Loop

            ' Drops the last four characters, assuming a dot plus three-letter extension:
            ' "LetterX.rpt" becomes "LetterX".
            strLetterName = Microsoft.VisualBasic.Left(strLetterName, Len(strLetterName) - 4)

            Dim strTempFileName As String
            ' Removes the H of the first "JH". For "AbcJHLetter", InStr gives 4, the kept prefix
            ' is "AbcJ", and Right takes 11 - 4 - 1 = 6 characters, giving "AbcJLetter". Only the
            ' first occurrence changes.
            If InStr(strLetterName, "JH") > 0 Then
                strTempFileName = Microsoft.VisualBasic.Left(strLetterName, InStr(strLetterName, "JH"))
                strLetterName = strTempFileName & Microsoft.VisualBasic.Right(strLetterName, Len(strLetterName) - Len(strTempFileName) - 1)
            End If

            ' This block and the next two replace the first "2JC", "3JC" or "4JC" with "1JC", so
            ' those variants share the 1JC sample. For "X2JCLetter" the prefix becomes "X1JC"
            ' (length 4) and Right keeps 10 - 4 = 6 characters, giving "X1JCLetter".
            If InStr(strLetterName, "2JC") > 0 Then
                strTempFileName = Microsoft.VisualBasic.Left(strLetterName, InStr(strLetterName, "2JC") - 1) + "1JC"
                strLetterName = strTempFileName & Microsoft.VisualBasic.Right(strLetterName, Len(strLetterName) - Len(strTempFileName))
            End If

            If InStr(strLetterName, "3JC") > 0 Then
                strTempFileName = Microsoft.VisualBasic.Left(strLetterName, InStr(strLetterName, "3JC") - 1) + "1JC"
                strLetterName = strTempFileName & Microsoft.VisualBasic.Right(strLetterName, Len(strLetterName) - Len(strTempFileName))
            End If

            If InStr(strLetterName, "4JC") > 0 Then
                strTempFileName = Microsoft.VisualBasic.Left(strLetterName, InStr(strLetterName, "4JC") - 1) + "1JC"
                strLetterName = strTempFileName & Microsoft.VisualBasic.Right(strLetterName, Len(strLetterName) - Len(strTempFileName))
            End If

            ' The reduced name goes into the fixed sample folder address with a .pdf extension.
            strLetterName = "http://www.sampleletters.example/SampleLetters/" & strLetterName & ".pdf"
            Try
                ' Starting a web address lets the shell open it in the default browser; any
                ' exception is shown as a missing sample rather than rethrown.
                System.Diagnostics.Process.Start(strLetterName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this document or letter.", MsgBoxStyle.Critical)
            End Try
        End If

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' One handler serves three links, each opening the same custom header page; a failure shows
    ''' the page address in an error box.
    ''' </summary>
    Private Sub linkLetter_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLetter2.LinkClicked, linkLetter3.LinkClicked, linkLetter4.LinkClicked
        Cursor.Current = Cursors.WaitCursor
        Try
            System.Diagnostics.Process.Start("http://www.sampleletters.example/customheader.html")
        Catch ex As Exception
            MsgBox("Unable to open the website http://www.sampleletters.example/customheader.html", MsgBoxStyle.Critical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Closes each of the form's eight connections whose state is Open or Broken; checking State
    ''' first leaves connections that are already closed alone.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open _
        Or m_Connection.State = ConnectionState.Broken Then

            m_Connection.Close()

        End If

        If m_Connection4.State = ConnectionState.Open _
        Or m_Connection4.State = ConnectionState.Broken Then

            m_Connection4.Close()

        End If

        If m_ConnectionDB1.State = ConnectionState.Open _
        Or m_ConnectionDB1.State = ConnectionState.Broken Then

            m_ConnectionDB1.Close()

        End If

        If m_ConnectionDB2.State = ConnectionState.Open _
        Or m_ConnectionDB2.State = ConnectionState.Broken Then

            m_ConnectionDB2.Close()

        End If
        If m_ConnectionDB3.State = ConnectionState.Open _
        Or m_ConnectionDB3.State = ConnectionState.Broken Then

            m_ConnectionDB3.Close()

        End If

        If m_ConnectionDB4.State = ConnectionState.Open _
        Or m_ConnectionDB4.State = ConnectionState.Broken Then

            m_ConnectionDB4.Close()

        End If
        If m_ConnectionDB5.State = ConnectionState.Open _
        Or m_ConnectionDB5.State = ConnectionState.Broken Then

            m_ConnectionDB5.Close()

        End If
        If m_ConnectionW.State = ConnectionState.Open _
        Or m_ConnectionW.State = ConnectionState.Broken Then

            m_ConnectionW.Close()

        End If

    End Sub


    Private Sub LinkCboJ13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboJ13.LinkClicked
        ' Follows the same path-to-address steps as the list handler but without the JH and JC
        ' rewrites; the path comes from txtPathJ13, which cboJ13_SelectedIndexChanged fills.
        Dim strLetterName As String = txtPathJ13.Text
        If strLetterName = "" Then
            Dim msg As String
            msg = "You need to select a letter from the pulldown list!"    ' Define message.
            Dim style = MsgBoxStyle.Information    ' Define buttons.

            ' Display message.
            Dim response = MsgBox(msg, style)
            Exit Sub

        Else

            Cursor.Current = Cursors.WaitCursor
            Do Until InStr(strLetterName, "\") = 0
                If InStr(strLetterName, "\") > 0 Then
                    strLetterName = Microsoft.VisualBasic.Right(strLetterName, Len(strLetterName) - InStr(strLetterName, "\"))
                End If
            Loop

            strLetterName = Microsoft.VisualBasic.Left(strLetterName, Len(strLetterName) - 4)

            strLetterName = "http://www.sampleletters.example/SampleLetters/" & strLetterName & ".pdf"
            Try
                System.Diagnostics.Process.Start(strLetterName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub LinkCboC13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkCboC13.LinkClicked
        ' Mirrors LinkCboJ13_LinkClicked for txtPathC13, which cboC13_SelectedIndexChanged fills.
        Dim strLetterName As String = txtPathC13.Text
        If strLetterName = "" Then
            Dim msg As String
            msg = "You need to select a letter from the pulldown list!"    ' Define message.
            Dim style = MsgBoxStyle.Information    ' Define buttons.

            ' Display message.
            Dim response = MsgBox(msg, style)
            Exit Sub

        Else

            Cursor.Current = Cursors.WaitCursor
            Do Until InStr(strLetterName, "\") = 0
                If InStr(strLetterName, "\") > 0 Then
                    strLetterName = Microsoft.VisualBasic.Right(strLetterName, Len(strLetterName) - InStr(strLetterName, "\"))
                End If
            Loop

            strLetterName = Microsoft.VisualBasic.Left(strLetterName, Len(strLetterName) - 4)

            strLetterName = "http://www.sampleletters.example/SampleLetters/" & strLetterName & ".pdf"
            Try
                System.Diagnostics.Process.Start(strLetterName)
            Catch ex As Exception
                MsgBox("There is no sample set up for this letter.", MsgBoxStyle.Critical)
            End Try

        End If

        Cursor.Current = Cursors.Default

    End Sub


    Private Sub cboJ13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJ13.SelectedIndexChanged
        ' While m_shoFirstThrough is zero, selection changes leave the textbox untouched.
        If m_shoFirstThrough = 0 Then Exit Sub
        ' sender is typed Object, so Text and SelectedIndex are resolved by late binding at run
        ' time.
        Dim strJTitle As String = sender.Text
        If strJTitle = "" Then
            txtPathJ13.Text = ""
            Exit Sub
        End If

        ' Maps the 1-based item position to a report path. Item 3 maps to an empty string, which
        ' clears the textbox so the link shows its prompt. Positions past 5 keep the item's own
        ' text as the path.
        Select Case sender.SelectedIndex + 1
            Case 1
                strJTitle = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeduction1.rpt"
            Case 2
                strJTitle = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeductionH1.rpt"
            Case 3
                strJTitle = ""
            Case 4
                strJTitle = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeduction2.rpt"
            Case 5
                strJTitle = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeductionH2.rpt"
        End Select

        ' Trim removes leading and trailing spaces only.
        txtPathJ13.Text = Trim(strJTitle)

    End Sub

    Private Sub cboC13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboC13.SelectedIndexChanged
        ' Uses the same position-to-path mapping as cboJ13_SelectedIndexChanged but writes to
        ' txtPathC13.
        If m_shoFirstThrough = 0 Then Exit Sub
        Dim strCTitle As String = sender.Text
        If strCTitle = "" Then
            txtPathC13.Text = ""
            Exit Sub
        End If
        Select Case sender.SelectedIndex + 1
            Case 1
                strCTitle = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeduction1.rpt"
            Case 2
                strCTitle = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeductionH1.rpt"
            Case 3
                strCTitle = ""
            Case 4
                strCTitle = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeduction2.rpt"
            Case 5
                strCTitle = "C:\DraraFen\Letters\Scheduled Letters\SrptPayrollDeductionH2.rpt"
        End Select
        txtPathC13.Text = Trim(strCTitle)
    End Sub

End Class
