' Opens a sample of the chosen letter when one of the form's link labels is clicked. Each handler
' reads the path in its own paired text box and the choice in its matching combo box, and an empty
' path stops with a prompt before anything else happens. For an ordinary letter the path is cut
' down to its bare file name, its last four characters are dropped, and the rest becomes a .pdf
' name under a fixed web address; for the Mail Merge Document choice the path itself is opened.
' The handlers share no state beyond the controls they read, and any error from opening the target
' becomes a single message box.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Driven only by txtPathC11 and cboC11; the text box must already hold the path for the letter
    ''' picked in cboC11, since nothing here fills it in.
    ''' </summary>
    Private Sub LinkCboC11_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboC11.LinkClicked
        Dim P As String = txtPathC11.Text
        ' Empty text means no letter has been chosen; this exit comes before the wait cursor is
        ' set, so there is no cursor to restore on this path.
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        ' The reset to Cursors.Default sits after the Try block, so the wait cursor is cleared
        ' whether the launch succeeds or raises.
        Cursor.Current = Cursors.WaitCursor
        ' UCase on both sides makes the match case-insensitive, so "mail merge document" also
        ' skips the rewrite and opens the stored path directly.
        If UCase(cboC11.Text) <> UCase("Mail Merge Document") Then
            Do
                ' InStr gives the 1-based position of the first backslash and Right keeps what
                ' follows it. For "C:\Letters\Notice.doc" (21 characters) the first pass finds 3
                ' and keeps 18, "Letters\Notice.doc"; the second finds 8 and keeps 10,
                ' "Notice.doc"; no backslash remains, so the loop ends.
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            ' Exactly four characters are dropped, so "Notice.doc" (10) becomes "Notice" (6); this
            ' matches a dot plus a three-letter extension.
            P = Strings.Left(P, Len(P) - 4)
            ' The bare name becomes the PDF name at a fixed web address, so a sample opens only if
            ' a PDF with that exact name exists there.
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            ' Process.Start hands the string to the shell: a web address opens in the default
            ' browser, a local path in the program tied to its extension.
            Process.Start(P)
        Catch ex As Exception
            ' Every exception from the launch, whatever its cause, is reported with this same
            ' no-sample message.
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same steps as the C11 handler but bound to txtPathC12 and cboC12; a change to the
    ''' name-to-address rule has to be repeated in every copy to keep the links consistent.
    ''' </summary>
    Private Sub LinkCboC12_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboC12.LinkClicked
        Dim P As String = txtPathC12.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        If UCase(cboC12.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' First of the J handlers, reading txtPathJ1 and cboJ1; the Mail Merge check uses this row's
    ''' own combo box, so each row decides on its own whether its path is rewritten.
    ''' </summary>
    Private Sub LinkCboJ1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ1.LinkClicked
        Dim P As String = txtPathJ1.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        If UCase(cboJ1.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Bound to txtPathJ2 and cboJ2, with the same empty check, rewrite and launch as the other
    ''' rows.
    ''' </summary>
    Private Sub LinkCboJ2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ2.LinkClicked
        Dim P As String = txtPathJ2.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        If UCase(cboJ2.Text) <> UCase("Mail Merge Document") Then
            Do
                ' A path with only a drive, such as "D:\Warn.doc" (11 characters), needs one pass:
                ' InStr finds 3 and Right keeps 8, "Warn.doc". A path with no backslash skips the
                ' If and leaves the loop unchanged after one test.
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Bound to txtPathJ3 and cboJ3.
    ''' </summary>
    Private Sub LinkCboJ3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ3.LinkClicked
        Dim P As String = txtPathJ3.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        If UCase(cboJ3.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            ' Continuing the example above, "Warn.doc" loses four characters to leave "Warn", so
            ' the sample looked for is Warn.pdf.
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Bound to txtPathJ4 and cboJ4.
    ''' </summary>
    Private Sub LinkCboJ4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ4.LinkClicked
        Dim P As String = txtPathJ4.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        ' When cboJ4 reads Mail Merge Document, the whole stored path, drive and folders included,
        ' goes to Process.Start unchanged and opens the document itself rather than a web sample.
        If UCase(cboJ4.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Bound to txtPathJ5 and cboJ5; only the control names differ from the other handlers.
    ''' </summary>
    Private Sub LinkCboJ5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ5.LinkClicked
        Dim P As String = txtPathJ5.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        If UCase(cboJ5.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Bound to txtPathJ6 and cboJ6.
    ''' </summary>
    Private Sub LinkCboJ6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ6.LinkClicked
        Dim P As String = txtPathJ6.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        ' Set only after the empty check passes, and restored after the Try block on both the
        ' success and the failure path.
        Cursor.Current = Cursors.WaitCursor
        If UCase(cboJ6.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Bound to txtPathJ7 and cboJ7.
    ''' </summary>
    Private Sub LinkCboJ7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ7.LinkClicked
        Dim P As String = txtPathJ7.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        If UCase(cboJ7.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            ' The cut counts from the end of the bare name, so folder names never affect which
            ' characters are removed.
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Bound to txtPathJ8 and cboJ8.
    ''' </summary>
    Private Sub LinkCboJ8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ8.LinkClicked
        Dim P As String = txtPathJ8.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        If UCase(cboJ8.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            P = Strings.Left(P, Len(P) - 4)
            ' The resulting address is opened as given; whether the PDF exists is found out only
            ' when the browser requests it, not here.
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Bound to txtPathJ9 and cboJ9.
    ''' </summary>
    Private Sub LinkCboJ9_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ9.LinkClicked
        Dim P As String = txtPathJ9.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        ' The wait cursor is set only after a non-empty path has been confirmed.
        Cursor.Current = Cursors.WaitCursor
        If UCase(cboJ9.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Bound to txtPathJ10 and cboJ10.
    ''' </summary>
    Private Sub LinkCboJ10_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ10.LinkClicked
        Dim P As String = txtPathJ10.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        If UCase(cboJ10.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            ' A failed launch for this row shows the same no-sample message as the other rows, so
            ' the message does not identify which row failed.
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Bound to txtPathJ11 and cboJ11.
    ''' </summary>
    Private Sub LinkCboJ11_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ11.LinkClicked
        Dim P As String = txtPathJ11.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        ' The choice is read from cboJ11 at click time, so changing the combo box without updating
        ' txtPathJ11 pairs the new choice with the old path.
        If UCase(cboJ11.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Last of the handlers, bound to txtPathJ12 and cboJ12, with the same empty check,
    ''' name-to-address rewrite and launch as the rest.
    ''' </summary>
    Private Sub LinkCboJ12_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkCboJ12.LinkClicked
        Dim P As String = txtPathJ12.Text
        If P = "" Then
            MsgBox("You need to select a letter from the pulldown list!", vbOKOnly + vbInformation)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        If UCase(cboJ12.Text) <> UCase("Mail Merge Document") Then
            Do
                If InStr(P, "\") > 0 Then
                    P = Strings.Right(P, Len(P) - InStr(P, "\"))
                End If
            Loop Until InStr(P, "\") = 0
            P = Strings.Left(P, Len(P) - 4)
            P = "http://www.letters.example/SampleLetters/" & P & ".pdf"
        End If
        Try
            Process.Start(P)
        Catch ex As Exception
            MsgBox("There is no sample set up for this letter.", vbOKOnly + vbCritical)
        End Try
        ' Restores the normal cursor after either a successful launch or the error message.
        Cursor.Current = Cursors.Default
    End Sub

End Class
