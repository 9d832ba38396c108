' Eleven Click handlers, one per browse button numbered 10 through 20, each let the user pick a
' Word or OpenDocument file, put its full path in the matching txtJMailMergePath text box, and
' open it for mail merging. All of them share p_strInitialDirectoryLetters, so the folder of the
' last picked file becomes the starting folder for the next dialog opened from any of these
' buttons. After a pick, a reminder naming the handler's query is shown and then the file is
' started. Only if that start does not throw are m_strObjectName and m_strLetterName set and
' NeedEnvelope2J called. Cancelling clears the handler's text box instead.
Partial Public Class FrmLetters
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Handles button 10; the same steps repeat in every handler below, differing only in the query
	''' number and the text box written, so a change here has to be copied to the other ten.
	''' </summary>
	Private Sub CmdJBrowse10_Click(sender As Object, e As EventArgs) Handles cmdJBrowse10.Click

		' Used only inside the reminder message, so the query it names must match the one the
		' document is merged against.
		Dim strLetterName As String = "Get Judgment Mail Merge 10"
		Dim strFileName As String = ""
		' The dialog is one shared component, so every property is set again on each click;
		' clearing FileName stops a name picked on an earlier click from being preselected.
		With OpenFileDialog1
			.InitialDirectory = p_strInitialDirectoryLetters
			.Title = "Select a File"
			.FileName = ""
			.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
			.FilterIndex = 1
		End With
		' Any result other than Cancel is accepted; on Cancel strFileName stays empty and the Else
		' branch runs.
		If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
			strFileName = OpenFileDialog1.FileName
		End If
		' Comparing against the empty string is true for any non-empty path.
		If strFileName > "" Then
			Dim strPath As String = strFileName
			' Each pass drops everything up to and including the first backslash and trims the
			' rest, until no backslash remains, so strPath ends as the bare file name. For
			' C:\Letters\J10.docx (19 chars), InStr finds 3 and Right keeps 16 chars
			' "Letters\J10.docx"; then InStr finds 8, Right keeps 8 chars "J10.docx" and the loop
			' stops. A path with no backslash gives InStr 0, so Right keeps the whole string.
			Do
				strPath = Trim(Microsoft.VisualBasic.Right(strPath, Len(strPath) - InStr(strPath, "\")))
			Loop While InStr(strPath, "\")
			' Cuts the file name's length off the full path, keeping the folder with its trailing
			' backslash; in the example above, 19 - 8 = 11 chars gives C:\Letters\.
			p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strPath))
			txtJMailMergePath10.Text = strFileName
			' MsgBox is modal, so the document is only started after the user dismisses this
			' reminder.
			MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)
			' The assignments and NeedEnvelope2J come after Process.Start inside the Try, so if
			' starting the file throws they are skipped and both fields keep whatever an earlier
			' click stored; an exception from NeedEnvelope2J is also caught here and reported with
			' the same "unable to open" message.
			Try
				System.Diagnostics.Process.Start(strFileName)
				' sender is typed Object, so Name is resolved by late binding at run time and
				' yields the clicked button's name.
				m_strObjectName = sender.name
				' Stores only the file name the loop left, not the folder.
				m_strLetterName = strPath
				NeedEnvelope2J()
			Catch ex As Exception
				MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
			End Try
		Else
			' A path chosen earlier for this slot is wiped on cancel, not kept.
			txtJMailMergePath10.Text = ""
		End If

	End Sub

	''' <summary>
	''' Same flow as button 10, writing txtJMailMergePath11 and naming query 11 in the reminder.
	''' </summary>
	Private Sub CmdJBrowse11_Click(sender As Object, e As EventArgs) Handles cmdJBrowse11.Click

		Dim strLetterName As String = "Get Judgment Mail Merge 11"
		Dim strFileName As String = ""
		With OpenFileDialog1
			.InitialDirectory = p_strInitialDirectoryLetters
			.Title = "Select a File"
			.FileName = ""
			.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
			.FilterIndex = 1
		End With
		If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
			strFileName = OpenFileDialog1.FileName
		End If
		If strFileName > "" Then
			Dim strPath As String = strFileName
			Do
				strPath = Trim(Microsoft.VisualBasic.Right(strPath, Len(strPath) - InStr(strPath, "\")))
			Loop While InStr(strPath, "\")
			' Updates the shared starting folder, so buttons 10 through 20 all open where this
			' file was found.
			p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strPath))
			txtJMailMergePath11.Text = strFileName
			MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)
			Try
				System.Diagnostics.Process.Start(strFileName)
				m_strObjectName = sender.name
				m_strLetterName = strPath
				NeedEnvelope2J()
			Catch ex As Exception
				MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
			End Try
		Else
			' Cancelling wipes slot 11's path.
			txtJMailMergePath11.Text = ""
		End If

	End Sub

	''' <summary>
	''' Same flow as button 10, for slot 12.
	''' </summary>
	Private Sub CmdJBrowse12_Click(sender As Object, e As EventArgs) Handles cmdJBrowse12.Click

		Dim strLetterName As String = "Get Judgment Mail Merge 12"
		Dim strFileName As String = ""
		With OpenFileDialog1
			.InitialDirectory = p_strInitialDirectoryLetters
			.Title = "Select a File"
			.FileName = ""
			.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
			.FilterIndex = 1
		End With
		If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
			strFileName = OpenFileDialog1.FileName
		End If
		If strFileName > "" Then
			' strPath starts as the full path and is shortened in place by the loop.
			Dim strPath As String = strFileName
			Do
				strPath = Trim(Microsoft.VisualBasic.Right(strPath, Len(strPath) - InStr(strPath, "\")))
			Loop While InStr(strPath, "\")
			p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strPath))
			txtJMailMergePath12.Text = strFileName
			MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)
			Try
				System.Diagnostics.Process.Start(strFileName)
				' All eleven handlers write the same two fields, so each successful click
				' overwrites what the previous one stored.
				m_strObjectName = sender.name
				m_strLetterName = strPath
				NeedEnvelope2J()
			Catch ex As Exception
				MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
			End Try
		Else
			' Slot 12 is cleared when the dialog is cancelled.
			txtJMailMergePath12.Text = ""
		End If

	End Sub

	''' <summary>
	''' Same flow as button 10, for slot 13.
	''' </summary>
	Private Sub CmdJBrowse13_Click(sender As Object, e As EventArgs) Handles cmdJBrowse13.Click

		Dim strLetterName As String = "Get Judgment Mail Merge 13"
		Dim strFileName As String = ""
		With OpenFileDialog1
			.InitialDirectory = p_strInitialDirectoryLetters
			.Title = "Select a File"
			.FileName = ""
			.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
			.FilterIndex = 1
		End With
		If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
			strFileName = OpenFileDialog1.FileName
		End If
		' An empty name means the dialog was cancelled, since FileName was cleared before showing
		' it.
		If strFileName > "" Then
			Dim strPath As String = strFileName
			Do
				strPath = Trim(Microsoft.VisualBasic.Right(strPath, Len(strPath) - InStr(strPath, "\")))
			Loop While InStr(strPath, "\")
			p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strPath))
			txtJMailMergePath13.Text = strFileName
			MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)
			Try
				System.Diagnostics.Process.Start(strFileName)
				m_strObjectName = sender.name
				m_strLetterName = strPath
				NeedEnvelope2J()
			Catch ex As Exception
				' The failure message shows the full path, not the trimmed file name.
				MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
			End Try
		Else
			txtJMailMergePath13.Text = ""
		End If

	End Sub

	''' <summary>
	''' Same flow as button 10, for slot 14.
	''' </summary>
	Private Sub CmdJBrowse14_Click(sender As Object, e As EventArgs) Handles cmdJBrowse14.Click

		Dim strLetterName As String = "Get Judgment Mail Merge 14"
		Dim strFileName As String = ""
		With OpenFileDialog1
			.InitialDirectory = p_strInitialDirectoryLetters
			.Title = "Select a File"
			.FileName = ""
			.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
			.FilterIndex = 1
		End With
		If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
			strFileName = OpenFileDialog1.FileName
		End If
		If strFileName > "" Then
			Dim strPath As String = strFileName
			Do
				strPath = Trim(Microsoft.VisualBasic.Right(strPath, Len(strPath) - InStr(strPath, "\")))
			Loop While InStr(strPath, "\")
			' Only a successful pick moves the starting folder; cancelling leaves it where it was.
			p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strPath))
			txtJMailMergePath14.Text = strFileName
			MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)
			Try
				System.Diagnostics.Process.Start(strFileName)
				m_strObjectName = sender.name
				m_strLetterName = strPath
				' Called only after both fields hold this click's values.
				NeedEnvelope2J()
			Catch ex As Exception
				MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
			End Try
		Else
			txtJMailMergePath14.Text = ""
		End If

	End Sub

	''' <summary>
	''' Same flow as button 10, for slot 15.
	''' </summary>
	Private Sub CmdJBrowse15_Click(sender As Object, e As EventArgs) Handles cmdJBrowse15.Click

		Dim strLetterName As String = "Get Judgment Mail Merge 15"
		Dim strFileName As String = ""
		With OpenFileDialog1
			.InitialDirectory = p_strInitialDirectoryLetters
			.Title = "Select a File"
			.FileName = ""
			.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
			.FilterIndex = 1
		End With
		If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
			strFileName = OpenFileDialog1.FileName
		End If
		If strFileName > "" Then
			Dim strPath As String = strFileName
			Do
				strPath = Trim(Microsoft.VisualBasic.Right(strPath, Len(strPath) - InStr(strPath, "\")))
			Loop While InStr(strPath, "\")
			p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strPath))
			txtJMailMergePath15.Text = strFileName
			' The query number in this reminder comes from strLetterName, here 15.
			MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)
			Try
				System.Diagnostics.Process.Start(strFileName)
				m_strObjectName = sender.name
				m_strLetterName = strPath
				NeedEnvelope2J()
			Catch ex As Exception
				MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
			End Try
		Else
			txtJMailMergePath15.Text = ""
		End If

	End Sub

	''' <summary>
	''' Same flow as button 10, for slot 16.
	''' </summary>
	Private Sub CmdJBrowse16_Click(sender As Object, e As EventArgs) Handles cmdJBrowse16.Click

		Dim strLetterName As String = "Get Judgment Mail Merge 16"
		Dim strFileName As String = ""
		With OpenFileDialog1
			.InitialDirectory = p_strInitialDirectoryLetters
			.Title = "Select a File"
			.FileName = ""
			.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
			.FilterIndex = 1
		End With
		If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
			strFileName = OpenFileDialog1.FileName
		End If
		If strFileName > "" Then
			Dim strPath As String = strFileName
			Do
				strPath = Trim(Microsoft.VisualBasic.Right(strPath, Len(strPath) - InStr(strPath, "\")))
			Loop While InStr(strPath, "\")
			p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strPath))
			txtJMailMergePath16.Text = strFileName
			MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)
			Try
				' The path goes straight to Process.Start; any exception it raises lands in the
				' Catch below.
				System.Diagnostics.Process.Start(strFileName)
				m_strObjectName = sender.name
				m_strLetterName = strPath
				NeedEnvelope2J()
			Catch ex As Exception
				MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
			End Try
		Else
			txtJMailMergePath16.Text = ""
		End If

	End Sub

	''' <summary>
	''' Same flow as button 10, for slot 17.
	''' </summary>
	Private Sub CmdJBrowse17_Click(sender As Object, e As EventArgs) Handles cmdJBrowse17.Click

		Dim strLetterName As String = "Get Judgment Mail Merge 17"
		Dim strFileName As String = ""
		With OpenFileDialog1
			.InitialDirectory = p_strInitialDirectoryLetters
			.Title = "Select a File"
			.FileName = ""
			.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
			.FilterIndex = 1
		End With
		If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
			strFileName = OpenFileDialog1.FileName
		End If
		If strFileName > "" Then
			Dim strPath As String = strFileName
			Do
				strPath = Trim(Microsoft.VisualBasic.Right(strPath, Len(strPath) - InStr(strPath, "\")))
			Loop While InStr(strPath, "\")
			p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strPath))
			' The text box gets the full path while m_strLetterName below gets only the file name.
			txtJMailMergePath17.Text = strFileName
			MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)
			Try
				System.Diagnostics.Process.Start(strFileName)
				m_strObjectName = sender.name
				m_strLetterName = strPath
				NeedEnvelope2J()
			Catch ex As Exception
				MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
			End Try
		Else
			txtJMailMergePath17.Text = ""
		End If

	End Sub

	''' <summary>
	''' Same flow as button 10, for slot 18.
	''' </summary>
	Private Sub CmdJBrowse18_Click(sender As Object, e As EventArgs) Handles cmdJBrowse18.Click

		Dim strLetterName As String = "Get Judgment Mail Merge 18"
		Dim strFileName As String = ""
		With OpenFileDialog1
			.InitialDirectory = p_strInitialDirectoryLetters
			.Title = "Select a File"
			.FileName = ""
			.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
			.FilterIndex = 1
		End With
		If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
			strFileName = OpenFileDialog1.FileName
		End If
		If strFileName > "" Then
			Dim strPath As String = strFileName
			Do
				strPath = Trim(Microsoft.VisualBasic.Right(strPath, Len(strPath) - InStr(strPath, "\")))
			Loop While InStr(strPath, "\")
			' The folder keeps its trailing backslash, as in the button 10 example.
			p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strPath))
			txtJMailMergePath18.Text = strFileName
			MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)
			Try
				System.Diagnostics.Process.Start(strFileName)
				m_strObjectName = sender.name
				m_strLetterName = strPath
				NeedEnvelope2J()
			Catch ex As Exception
				MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
			End Try
		Else
			txtJMailMergePath18.Text = ""
		End If

	End Sub

	''' <summary>
	''' Same flow as button 10, for slot 19.
	''' </summary>
	Private Sub CmdJBrowse19_Click(sender As Object, e As EventArgs) Handles cmdJBrowse19.Click

		Dim strLetterName As String = "Get Judgment Mail Merge 19"
		Dim strFileName As String = ""
		With OpenFileDialog1
			.InitialDirectory = p_strInitialDirectoryLetters
			.Title = "Select a File"
			.FileName = ""
			.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
			.FilterIndex = 1
		End With
		If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
			strFileName = OpenFileDialog1.FileName
		End If
		If strFileName > "" Then
			Dim strPath As String = strFileName
			Do
				strPath = Trim(Microsoft.VisualBasic.Right(strPath, Len(strPath) - InStr(strPath, "\")))
			Loop While InStr(strPath, "\")
			p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strPath))
			txtJMailMergePath19.Text = strFileName
			MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)
			Try
				' If this throws, m_strObjectName, m_strLetterName and NeedEnvelope2J are all
				' skipped.
				System.Diagnostics.Process.Start(strFileName)
				m_strObjectName = sender.name
				m_strLetterName = strPath
				NeedEnvelope2J()
			Catch ex As Exception
				MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
			End Try
		Else
			txtJMailMergePath19.Text = ""
		End If

	End Sub

	''' <summary>
	''' Same flow as button 10, for the last slot, 20.
	''' </summary>
	Private Sub CmdJBrowse20_Click(sender As Object, e As EventArgs) Handles cmdJBrowse20.Click

		Dim strLetterName As String = "Get Judgment Mail Merge 20"
		Dim strFileName As String = ""
		With OpenFileDialog1
			.InitialDirectory = p_strInitialDirectoryLetters
			.Title = "Select a File"
			.FileName = ""
			.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
			.FilterIndex = 1
		End With
		If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
			strFileName = OpenFileDialog1.FileName
		End If
		' A non-empty name means a file was picked; the path is not checked for existence here.
		If strFileName > "" Then
			Dim strPath As String = strFileName
			Do
				strPath = Trim(Microsoft.VisualBasic.Right(strPath, Len(strPath) - InStr(strPath, "\")))
			Loop While InStr(strPath, "\")
			p_strInitialDirectoryLetters = Strings.Left(strFileName, Len(strFileName) - Len(strPath))
			txtJMailMergePath20.Text = strFileName
			MsgBox("Make sure to mail merge your word document to the '" & strLetterName & "' query in the Query2DB.mdb database located at: C:\DraraFen\ - Remember, this is the Query2DB database and not the normal QueryDB database!", vbInformation)
			Try
				System.Diagnostics.Process.Start(strFileName)
				' Records which button, here cmdJBrowse20, ran the last successful pick.
				m_strObjectName = sender.name
				m_strLetterName = strPath
				NeedEnvelope2J()
			Catch ex As Exception
				MsgBox("Unable to open mail merge document located at: " & strFileName, vbCritical)
			End Try
		Else
			' Cancelling clears slot 20, as in the other handlers.
			txtJMailMergePath20.Text = ""
		End If

	End Sub

End Class
