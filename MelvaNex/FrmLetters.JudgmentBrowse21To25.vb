' Lets the user pick a mail-merge document (.doc, .docx or .odt) for judgment letter slots 21
' through 25, shows its path in the slot's text box, reminds which query it must be merged to, and
' opens it with its associated application. Each pick saves its folder in
' MelvaNexModule.p_strInitialDirectoryLetters, so the next dialog in any slot starts there. Fifty
' collection and judgment link labels show the same reminder, with the query name taken from the
' link's own name. A pair of check boxes records envelope choices for one letter into an array
' pair chosen by m_strNeedEnvelope and indexed by m_shoLetterNumber. WriteDataW runs the SQL in
' m_strSQL on m_commandW and retries when it fails.
Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index into the envelope arrays written by chkCreditor_CheckedChanged; it must lie within the
    ''' bounds of whichever array pair m_strNeedEnvelope selects, or the assignment throws.
    ''' </summary>
    Private m_shoLetterNumber As Short
    ''' <summary>
    ''' Selects the envelope array pair that chkCreditor_CheckedChanged writes: "1C", "2C", "1J",
    ''' "2J" or "1S"; any other value, including Nothing, means the check boxes store nothing.
    ''' </summary>
    Private m_strNeedEnvelope As String

    ''' <summary>
    ''' Row count from the last successful ExecuteNonQuery in WriteDataW; when every attempt fails
    ''' it keeps its previous value, so it cannot tell a failed write from an earlier success.
    ''' </summary>
    Private m_lngReturn As Long

    ''' <summary>
    ''' Handles slot 21; the dialog starts in the shared letters folder and shows only the three
    ''' word-processor extensions.
    ''' </summary>
    Private Sub CmdJBrowse21_Click(sender As Object, e As EventArgs) Handles cmdJBrowse21.Click
        Dim strQueryName As String = "Get Judgment Mail Merge 21"
        Dim strFileName As String = ""
        OpenFileDialog1.InitialDirectory = MelvaNexModule.p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        ' Only a non-Cancel result copies the chosen path; on Cancel strFileName stays empty and
        ' the Else branch clears the path box.
        If Not OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then strFileName = OpenFileDialog1.FileName
        ' For strings, > "" is true for any non-empty value, so this only tests that a file was
        ' chosen.
        If strFileName > "" Then
            Dim strLetter As String = strFileName
            ' Each pass removes everything up to and including the first backslash, until none is
            ' left; "D:\Letters\J21.docx" becomes "Letters\J21.docx" and then "J21.docx".
            Do
                strLetter = Trim(Strings.Right(strLetter, Len(strLetter) - InStr(strLetter, "\")))
            Loop While InStr(strLetter, "\") <> 0
            ' Removing the file name's length from the end of the full path keeps the folder with
            ' its trailing backslash, e.g. "D:\Letters\", which becomes the starting folder for
            ' the next dialog in any slot.
            MelvaNexModule.p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strLetter))
            txtJMailMergePath21.Text = strFileName
            ' The reminder box is modal, so the user must dismiss it before the document is
            ' opened.
            MsgBox("Make sure to mail merge your word document to the '" & strQueryName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                ' Opens the document with the application the shell associates with its extension;
                ' if this throws, the two fields below are not updated, NeedEnvelope2J is not
                ' called, and only the error box appears.
                Process.Start(strFileName)
                ' Late-bound read of the clicked button's Name, e.g. "cmdJBrowse21"; it and the
                ' bare file name are stored just before NeedEnvelope2J runs.
                m_strObjectName = CStr(sender.name)
                m_strLetterName = strLetter
                NeedEnvelope2J()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
            End Try
        Else
            txtJMailMergePath21.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same steps as CmdJBrowse21_Click for slot 22, filling txtJMailMergePath22 and naming query
    ''' 22 in the reminder.
    ''' </summary>
    Private Sub CmdJBrowse22_Click(sender As Object, e As EventArgs) Handles cmdJBrowse22.Click
        Dim strQueryName As String = "Get Judgment Mail Merge 22"
        Dim strFileName As String = ""
        OpenFileDialog1.InitialDirectory = MelvaNexModule.p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        If Not OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then strFileName = OpenFileDialog1.FileName
        If strFileName > "" Then
            Dim strLetter As String = strFileName
            Do
                strLetter = Trim(Strings.Right(strLetter, Len(strLetter) - InStr(strLetter, "\")))
            Loop While InStr(strLetter, "\") <> 0
            MelvaNexModule.p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strLetter))
            txtJMailMergePath22.Text = strFileName
            MsgBox("Make sure to mail merge your word document to the '" & strQueryName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(strFileName)
                m_strObjectName = CStr(sender.name)
                m_strLetterName = strLetter
                NeedEnvelope2J()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
            End Try
        Else
            txtJMailMergePath22.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same steps for slot 23, filling txtJMailMergePath23 and naming query 23.
    ''' </summary>
    Private Sub CmdJBrowse23_Click(sender As Object, e As EventArgs) Handles cmdJBrowse23.Click
        Dim strQueryName As String = "Get Judgment Mail Merge 23"
        Dim strFileName As String = ""
        OpenFileDialog1.InitialDirectory = MelvaNexModule.p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        If Not OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then strFileName = OpenFileDialog1.FileName
        If strFileName > "" Then
            Dim strLetter As String = strFileName
            Do
                strLetter = Trim(Strings.Right(strLetter, Len(strLetter) - InStr(strLetter, "\")))
            Loop While InStr(strLetter, "\") <> 0
            MelvaNexModule.p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strLetter))
            txtJMailMergePath23.Text = strFileName
            MsgBox("Make sure to mail merge your word document to the '" & strQueryName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(strFileName)
                m_strObjectName = CStr(sender.name)
                m_strLetterName = strLetter
                NeedEnvelope2J()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
            End Try
        Else
            txtJMailMergePath23.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same steps for slot 24, filling txtJMailMergePath24 and naming query 24.
    ''' </summary>
    Private Sub CmdJBrowse24_Click(sender As Object, e As EventArgs) Handles cmdJBrowse24.Click
        Dim strQueryName As String = "Get Judgment Mail Merge 24"
        Dim strFileName As String = ""
        OpenFileDialog1.InitialDirectory = MelvaNexModule.p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        If Not OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then strFileName = OpenFileDialog1.FileName
        If strFileName > "" Then
            Dim strLetter As String = strFileName
            Do
                strLetter = Trim(Strings.Right(strLetter, Len(strLetter) - InStr(strLetter, "\")))
            Loop While InStr(strLetter, "\") <> 0
            MelvaNexModule.p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strLetter))
            txtJMailMergePath24.Text = strFileName
            MsgBox("Make sure to mail merge your word document to the '" & strQueryName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(strFileName)
                m_strObjectName = CStr(sender.name)
                m_strLetterName = strLetter
                NeedEnvelope2J()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
            End Try
        Else
            txtJMailMergePath24.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same steps for slot 25, filling txtJMailMergePath25 and naming query 25.
    ''' </summary>
    Private Sub CmdJBrowse25_Click(sender As Object, e As EventArgs) Handles cmdJBrowse25.Click
        Dim strQueryName As String = "Get Judgment Mail Merge 25"
        Dim strFileName As String = ""
        OpenFileDialog1.InitialDirectory = MelvaNexModule.p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        If Not OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then strFileName = OpenFileDialog1.FileName
        If strFileName > "" Then
            Dim strLetter As String = strFileName
            Do
                strLetter = Trim(Strings.Right(strLetter, Len(strLetter) - InStr(strLetter, "\")))
            Loop While InStr(strLetter, "\") <> 0
            MelvaNexModule.p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strLetter))
            txtJMailMergePath25.Text = strFileName
            MsgBox("Make sure to mail merge your word document to the '" & strQueryName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", MsgBoxStyle.Information)
            Try
                Process.Start(strFileName)
                m_strObjectName = CStr(sender.name)
                m_strLetterName = strLetter
                NeedEnvelope2J()
            Catch ex As Exception
                MsgBox("Unable to open mail merge document located at: " & strFileName, MsgBoxStyle.Critical)
            End Try
        Else
            txtJMailMergePath25.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all fifty collection and judgment merge links; it only shows the merge
    ''' reminder and does not open or change anything.
    ''' </summary>
    Private Sub lnkCMergeLink01_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkCMergeLink13.LinkClicked, lnkCMergeLink14.LinkClicked, lnkCMergeLink12.LinkClicked, lnkCMergeLink11.LinkClicked, lnkCMergeLink10.LinkClicked, lnkCMergeLink09.LinkClicked, lnkCMergeLink08.LinkClicked, lnkCMergeLink07.LinkClicked, lnkCMergeLink06.LinkClicked, lnkCMergeLink05.LinkClicked, lnkCMergeLink04.LinkClicked, lnkCMergeLink03.LinkClicked, lnkCMergeLink02.LinkClicked, lnkCMergeLink01.LinkClicked, lnkCMergeLink25.LinkClicked, lnkCMergeLink24.LinkClicked, lnkCMergeLink23.LinkClicked, lnkCMergeLink22.LinkClicked, lnkCMergeLink21.LinkClicked, lnkCMergeLink20.LinkClicked, lnkCMergeLink19.LinkClicked, lnkCMergeLink18.LinkClicked, lnkCMergeLink17.LinkClicked, lnkCMergeLink16.LinkClicked, lnkCMergeLink15.LinkClicked, lnkJMergeLink13.LinkClicked, lnkJMergeLink14.LinkClicked, lnkJMergeLink12.LinkClicked, lnkJMergeLink11.LinkClicked, lnkJMergeLink10.LinkClicked, lnkJMergeLink09.LinkClicked, lnkJMergeLink08.LinkClicked, lnkJMergeLink07.LinkClicked, lnkJMergeLink06.LinkClicked, lnkJMergeLink05.LinkClicked, lnkJMergeLink04.LinkClicked, lnkJMergeLink03.LinkClicked, lnkJMergeLink02.LinkClicked, lnkJMergeLink01.LinkClicked, lnkJMergeLink25.LinkClicked, lnkJMergeLink24.LinkClicked, lnkJMergeLink23.LinkClicked, lnkJMergeLink22.LinkClicked, lnkJMergeLink21.LinkClicked, lnkJMergeLink20.LinkClicked, lnkJMergeLink19.LinkClicked, lnkJMergeLink18.LinkClicked, lnkJMergeLink17.LinkClicked, lnkJMergeLink16.LinkClicked, lnkJMergeLink15.LinkClicked
        Dim strLinkName As String = CStr(sender.name)
        ' The last two characters of the link name give the slot number with its leading zero
        ' kept: "lnkJMergeLink07" gives "07" and the query "Get Judgment Mail Merge 07".
        Dim strQueryName As String = Strings.Right(strLinkName, 2)
        ' The prefix test ignores case; any name that does not start with "lnkC" is treated as a
        ' judgment link.
        If UCase(Strings.Left(strLinkName, 4)) = UCase("lnkC") Then
            strQueryName = "Get Collection Mail Merge " & strQueryName
        Else
            strQueryName = "Get Judgment Mail Merge " & strQueryName
        End If
        MsgBox("Make sure to mail merge your word document to the '" & strQueryName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remeber this is the Query2DB database and not the regular QueryDB database!", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Hides Panel67; nothing here shows it again.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Panel67.Visible = False
    End Sub

    ''' <summary>
    ''' Stores the creditor and debtor check states for letter m_shoLetterNumber into the array pair
    ''' that m_strNeedEnvelope selects.
    ''' </summary>
    Private Sub chkCreditor_CheckedChanged(sender As Object, e As EventArgs) Handles chkDebtor.CheckedChanged, chkCreditor.CheckedChanged
        ' The box that raised the event clears the other when it is checked; both boxes may
        ' end unchecked.
        If sender Is chkCreditor AndAlso chkCreditor.Checked Then chkDebtor.Checked = False
        If sender Is chkDebtor AndAlso chkDebtor.Checked Then chkCreditor.Checked = False
        ' When code unchecks the other box, this handler runs again with that box as sender; the
        ' nested run writes the arrays first, and then this run writes the same final states
        ' again.
        If m_strNeedEnvelope = "1C" Then
            m_blnNeedEnvelope1CJC(m_shoLetterNumber) = chkCreditor.Checked
            m_blnNeedEnvelope1CJD(m_shoLetterNumber) = chkDebtor.Checked
        End If
        If m_strNeedEnvelope = "2C" Then
            m_blnNeedEnvelope2CJC(m_shoLetterNumber) = chkCreditor.Checked
            m_blnNeedEnvelope2CJD(m_shoLetterNumber) = chkDebtor.Checked
        End If
        If m_strNeedEnvelope = "1J" Then
            m_blnNeedEnvelope1JJC(m_shoLetterNumber) = chkCreditor.Checked
            m_blnNeedEnvelope1JJD(m_shoLetterNumber) = chkDebtor.Checked
        End If
        If m_strNeedEnvelope = "2J" Then
            m_blnNeedEnvelope2JJC(m_shoLetterNumber) = chkCreditor.Checked
            m_blnNeedEnvelope2JJD(m_shoLetterNumber) = chkDebtor.Checked
        End If
        ' The "1S" set has only a creditor array, so the debtor box's state is not stored for it.
        If m_strNeedEnvelope = "1S" Then m_blnNeedEnvelope1SJC(m_shoLetterNumber) = chkCreditor.Checked
    End Sub

    ''' <summary>
    ''' Runs the statement in m_strSQL through m_commandW, so m_strSQL must be set before the call;
    ''' it makes up to three attempts and calls GetConnectionW before each one whenever the
    ''' connection is closed or broken.
    ''' </summary>
    Private Sub WriteDataW()
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_commandW.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery()
        Catch ex As Exception
            ' When p_shoCloseOut is 1, the first failure returns at once, with no retry and no
            ' message.
            If MelvaNexModule.p_shoCloseOut = 1 Then
                Exit Sub
            End If
            ' Waits twice p_shoTimer milliseconds before each retry; with p_shoTimer = 500 each
            ' wait is 1000 ms, so the worst case pauses about 2 seconds before the error box
            ' appears.
            System.Threading.Thread.Sleep(MelvaNexModule.p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery()
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(MelvaNexModule.p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery()
                Catch ex3 As Exception
                    ' After the third failure the box shows the error message, stack trace, source
                    ' and SQL text; the method then returns without raising, so the caller
                    ' continues as though the write had run.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try
    End Sub
End Class
