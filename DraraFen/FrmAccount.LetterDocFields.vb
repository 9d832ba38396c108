' Lets the user attach files to an account, and holds debtor text fields that are prepared for SQL
' text. Double-clicking an entry in lstDocList1 takes the ID after its last '#' and offers to save
' pending edits through SaveLetterPath1; ClearFields1 and PopulateFields1 then load that
' AttachedDocuments row into the letter controls. CmdNamePath1 picks a source file through
' GetOpenFileDialog, which remembers the last folder in p_strInitialDirectoryLetters.
' SaveLetterPath1 copies that file into the attached-documents folder under a new ID name and
' writes the AttachedDocuments row plus one DranoRenRI row per online user. Any text change on the
' name or path sets m_shoLetterChanged1, so loads and saves must clear it after their own text
' assignments; TxtGarnishDays_Leave derives an end date, and CheckDebtorPush doubles quotes in the
' debtor fields in place.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Debtor values, from here through m_strRemarks, are plain strings that CheckDebtorPush
    ''' rewrites in place with every single quote doubled; a value of Nothing stays Nothing because
    ''' InStr finds no quote in it.
    ''' </summary>
    Private m_strD_LAST_NAME As String
    Private m_strD_FIRST_NAME As String
    Private m_strD_MAILNAME As String
    Private m_strD_Name4Court As String
    Private m_strD_ADDRESS As String
    Private m_strD_CITY As String
    Private m_strD_State As String
    Private m_strD_Zip As String
    Private m_strLandlord As String
    Private m_strCountyResidence As String
    Private m_strD_PHONE1 As String
    Private m_strD_PHONE2 As String
    Private m_strD_SSN As String
    Private m_strD_EMAIL As String
    Private m_strD_DL As String
    Private m_strD_DL_STATE As String
    Private m_strAKA As String

    Private m_strD_SPOUSE_NAME As String
    Private m_strD_SPOUSE_SSN As String
    Private m_strD_SPOUSE_DL As String
    Private m_strD_SPOUSE_DL_STATE As String

    Private m_strRemarks As String

    ''' <summary>
    ''' 1 while the letter name or path has edits not yet saved, 0 otherwise; set by
    ''' TxtLetterName1_TextChanged and cleared by PopulateFields1, SaveLetterPath1 and the save
    ''' prompt on double-click.
    ''' </summary>
    Private m_shoLetterChanged1 As Short

    ''' <summary>
    ''' 0 until GetOpenFileDialog has run once; after that the dialog opens in
    ''' p_strInitialDirectoryLetters instead of the desktop.
    ''' </summary>
    Private m_shoCheckFirst As Short


    Private Sub LstDocList1_DoubleClick(sender As Object,
                                        e As EventArgs) _
                                        Handles lstDocList1.DoubleClick

        ' SelectedIndex is -1 when the double-click lands on no entry, and then nothing happens.
        If lstDocList1.SelectedIndex > -1 Then
            ' Save takes the opposite of the debtor-name combo's enabled state; the restricted and
            ' document-type boxes stay locked until a load or an edit re-enables them for users
            ' allowed to see restricted documents.
            cmdLetterSave1.Enabled = Not (CboDebtorName5.Enabled)
            chkRestrict1.Enabled = False

            ChkOJCDoc.Enabled = False
            ChkJDDoc.Enabled = False

            Dim l_strIDNumber As String
            l_strIDNumber = lstDocList1.Text
            ' Each pass drops everything up to and including the first '#', so the loop leaves the
            ' text after the last '#'. For "Lease #12 #A7" the first pass keeps "12 #A7" and the
            ' second keeps "A7". With no '#', InStr returns 0 and the single pass keeps the whole
            ' text.
            Do
                l_strIDNumber = Microsoft.VisualBasic.Strings.Right(l_strIDNumber,
                                                                    Len(l_strIDNumber) - InStr(l_strIDNumber, "#"))
            Loop Until InStr(l_strIDNumber, "#") = 0
            ' Clearing the selection lets the same entry be double-clicked again later.
            lstDocList1.SelectedIndex = -1
            ' Re-opening the entry already shown skips both the save prompt and the reload.
            If txtAttachedIDNumber1.Text = l_strIDNumber Then
                GoTo DoubleClickExit
            End If
            ' The flag is cleared before asking, so answering No drops the pending edits without a
            ' further prompt.
            If m_shoLetterChanged1 = 1 Then 'there are changes.
                m_shoLetterChanged1 = 0
                Dim l_intAnswer As MsgBoxResult
                l_intAnswer = MsgBox("Do you want to save changes to " & Trim(txtLetterName1.Text) & "?",
                                     MsgBoxStyle.Critical + MsgBoxStyle.YesNo,
                                     "Save Changes First?")
                If l_intAnswer = MsgBoxResult.Yes Then
                    lstDocList1.Enabled = False
                    ' SaveLetterPath1 can stop early with a message when the name or path is
                    ' empty; the list is rebuilt by PopulateDocList either way.
                    SaveLetterPath1()
                    m_shoLetterChanged1 = 0
                    PopulateDocList()

                    ' The list and the New button are usable only when p_strAttDocsPath for the
                    ' current database is non-empty.
                    If p_strAttDocsPath(p_shoDataBase) > "" Then
                        lstDocList1.Enabled = True
                        cmdNew1.Enabled = True
                    Else
                        lstDocList1.Enabled = False
                        cmdNew1.Enabled = False
                    End If
                End If
            End If

            ' Order matters: ClearFields1 and the text assignment below fire TextChanged, which
            ' sets the change flag and enables Save; PopulateFields1 runs last and clears both
            ' again.
            ClearFields1()
            txtAttachedIDNumber1.Text = Trim(l_strIDNumber)
            ' Lets the form process pending messages, such as repainting the cleared controls,
            ' before the database read.
            System.Windows.Forms.Application.DoEvents()
            PopulateFields1()
            cmdOpenLetter1.Enabled = True
            ' Delete stays disabled after a load.
            cmdDelete1.Enabled = False
            If p_strAttDocsPath(p_shoDataBase) > "" Then
                cmdNew1.Enabled = True
            Else
                cmdNew1.Enabled = False
            End If
        End If

DoubleClickExit:

    End Sub

    Private Sub CmdNamePath1_Click(sender As Object,
                                   e As EventArgs) _
                                   Handles CmdNamePath1.Click

        Dim l_strPathName As String
        ' The Using block disposes the dialog on both paths, including the Exit Sub on cancel.
        Using dlgFile As OpenFileDialog = GetOpenFileDialog()
            If dlgFile.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                'file picked.
                lblLetterPath1.Text = dlgFile.FileName
                l_strPathName = lblLetterPath1.Text
                Dim l_strLetterPath As String = l_strPathName
                ' Strips through each backslash to leave the bare file name; Left then takes the
                ' rest as the folder with its trailing backslash. For C:\Docs\Lease.pdf (length
                ' 17) the name is Lease.pdf (length 9), so the folder is the first 8 characters,
                ' C:\Docs\, where the next dialog opens.
                Do
                    l_strLetterPath = Trim(Microsoft.VisualBasic.Strings.Right(l_strLetterPath,
                                                                               Len(l_strLetterPath) - InStr(l_strLetterPath, "\")))
                Loop Until InStr(l_strLetterPath, "\") = 0
                p_strInitialDirectoryLetters = Microsoft.VisualBasic.Strings.Left(l_strPathName,
                                                  Len(l_strPathName) - Len(l_strLetterPath))
            Else
                Exit Sub
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Builds a new dialog that the caller must dispose; it accepts only one existing file and
    ''' starts on the first filter entry, all files.
    ''' </summary>
    Private Function GetOpenFileDialog() As OpenFileDialog
        Dim dlgFile As New OpenFileDialog()
        With dlgFile
            .CheckPathExists = True
            .CheckFileExists = True
            .Filter = "All files (*.*)|*.*|PDF Files (*.pdf)|*.pdf|DOC Files (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt|Text Files (*.text)|*.txt|Image Files (*.bmp;*.jpg;*.jpeg;*.gif)|*.bmp;*.jpg;*.jpeg;*.gif|PNG Files (*.png)|*.png|Excel Files (*.xls;*.xlsx)|*.xls;*.xlsx"
            .Multiselect = False
            .AddExtension = True
            .ValidateNames = True
            ' The first use starts on the desktop and seeds p_strInitialDirectoryLetters with it;
            ' every later use starts in whatever folder CmdNamePath1 last stored there.
            If m_shoCheckFirst = 0 Then
                .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                m_shoCheckFirst = 1
                p_strInitialDirectoryLetters = .InitialDirectory
            Else
                .InitialDirectory = p_strInitialDirectoryLetters
            End If
        End With
        Return dlgFile
    End Function

    ''' <summary>
    ''' Locks together the two inputs that define a letter, its display name and the button that
    ''' picks its source file; EnableFields1 unlocks the same pair.
    ''' </summary>
    Private Sub DisableFields1()
        txtLetterName1.Enabled = False
        CmdNamePath1.Enabled = False
    End Sub

    Private Sub EnableFields1()

        CmdNamePath1.Enabled = True
        txtLetterName1.Enabled = True

    End Sub

    ''' <summary>
    ''' Empties the letter controls; because the name and path changes fire TextChanged, a caller
    ''' that needs the change flag cleared must reset it afterwards, as PopulateFields1 does.
    ''' </summary>
    Private Sub ClearFields1()
        lblLetterPath1.Text = ""
        txtLetterName1.Text = ""

        txtAttachedIDNumber1.Text = ""
        lblOnlineDocName1.Text = ""
        cmdOpenLetter1.Enabled = False
    End Sub

    Private Sub PopulateFields1()
        Dim l_strTempLetterPath As String
        Cursor.Current = Cursors.WaitCursor

        ' Panel4 is shown over the form while the row is read, and hidden again before the
        ' controls are re-enabled.
        Panel4.BringToFront()
        Panel4.Visible = True
        m_strSQL = "SELECT AttachedDocuments.*" &
                " FROM AttachedDocuments"
        ' The ID is matched against OnlineDocName with its quotes doubled; rows with NeedDelete
        ' true are skipped, and only rows with the current database's OnlineID match.
        m_strSQL = m_strSQL & " WHERE OnlineDocName = '" & Replace(txtAttachedIDNumber1.Text, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' Captures the source line number of this statement into m_strErrorLine before the read;
        ' the number is 0 when no debug symbols are available.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        ' Only the first row of m_recSelect1 is used after ReadData; an empty DocName keeps the
        ' name box as ClearFields1 left it.
        l_strTempLetterPath = Trim(m_recSelect1.Rows(0).Item("DocName").ToString)
        If l_strTempLetterPath > "" Then
            txtLetterName1.Text = l_strTempLetterPath
        End If
        Dim l_strOnlineDocName As String
        l_strOnlineDocName = Trim(m_recSelect1.Rows(0).Item("OnlineDocName").ToString)
        lblOnlineDocName1.Text = l_strOnlineDocName

        chkRestrict1.Checked = False
        ' RestrictedDoc is compared as text, so a stored value whose string form is "True" in any
        ' letter case ticks the box; anything else, null included, leaves it clear.
        l_strTempLetterPath = Trim(m_recSelect1.Rows(0).Item("RestrictedDoc").ToString)
        If UCase(l_strTempLetterPath) = "TRUE" Then
            chkRestrict1.Checked = True
        End If

        ' These resets come after the text assignments above, so the flag and Save button set by
        ' the TextChanged handler are cleared; the path label is left empty, so a save needs a
        ' file picked first.
        lblLetterPath1.Text = ""
        m_shoLetterChanged1 = 0
        cmdLetterSave1.Enabled = False


        Panel4.Visible = False
        ' Only users with p_shoAccViewRestDocs = 1 for the current database get the restricted and
        ' document-type controls back; for others these controls are left as they are.
        If p_shoAccViewRestDocs(p_shoDataBase) = 1 Then
            CboDebtorName5.Enabled = True
            chkRestrict1.Enabled = True

            ChkOJCDoc.Enabled = True
            ChkJDDoc.Enabled = True

        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Copies the picked file into the attached-documents folder under a new ID name, and after a
    ''' successful copy records it in AttachedDocuments and adds one DranoRenRI row per online user.
    ''' Needs both a name and a picked path.
    ''' </summary>
    Private Sub SaveLetterPath1()

        If Trim(txtLetterName1.Text) = "" Or lblLetterPath1.Text = "" Then
            MsgBox("You need a letter name and a letter path!",
                   MsgBoxStyle.Critical,)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim l_strSQL As String = ""
        Dim l_strWork As String
        Dim l_strOldText As String
        Dim l_strNewText As String
        Dim l_lngCount As Long

        ' One timestamp for AddedOn; RecordStamp below takes a separate UTC reading.
        Dim l_datNow As Date = Now

        l_strWork = Trim(txtLetterName1.Text)

        ' Doubles each single quote so the name can sit inside the SQL literal below, e.g. O'Neil
        ' becomes O''Neil. The text box keeps the name as typed.
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            l_strWork = l_strNewText
        End If

        Dim l_strNewPath As String
        Dim l_strOldPath As String


        'need to create a new name for the letter.!

        NewIDNumber()
        ' Position of the last dot minus one, so Right keeps the dot and the extension. For
        ' C:\a\Lease.pdf (length 14, last dot at 11), the place is 10 and the ending is ".pdf".
        ' With no dot in the file name itself, the ending is empty.
        Dim l_intPlace As Short = InStrRev(lblLetterPath1.Text, ".") - 1
        ' Backslashes and forward slashes both count as separators here. A dot left of the last
        ' separator belongs to a folder: for C:\v1.2\Lease the last dot is at 5, giving 4, which
        ' is below the separator at 8, so the place becomes the full length 13 and the ending is
        ' empty.
        If l_intPlace < InStrRev(Replace(lblLetterPath1.Text, "/", "\"), "\") Then l_intPlace = Len(lblLetterPath1.Text)
        Dim l_strNewEnd As String
        l_strNewEnd = Microsoft.VisualBasic.Strings.Right(lblLetterPath1.Text,
                                             Len(lblLetterPath1.Text) - l_intPlace)
        l_strOldPath = lblLetterPath1.Text
        ' The stored file takes its name from m_strNewIDNumber, read right after the NewIDNumber
        ' call, plus the original ending; a new ID of A7 with ".pdf" gives A7.pdf in the
        ' p_strAttDocsPath folder of the current database.
        l_strNewPath = p_strAttDocsPath(p_shoDataBase) & "\" & m_strNewIDNumber & l_strNewEnd

        ' The label shows the new name before the copy is tried, so it holds that name even when
        ' the copy fails.
        lblOnlineDocName1.Text = m_strNewIDNumber & l_strNewEnd

        Dim l_shoCopyOK As Short = 0

        ' The copy never overwrites: an existing target is skipped and counts as a failure. Only
        ' IOException is caught; other exception types from the copy are not handled in this
        ' method.
        If System.IO.File.Exists(l_strOldPath) Then
            If Not (System.IO.File.Exists(l_strNewPath)) Then
                Try
                    System.IO.File.Copy(l_strOldPath, l_strNewPath)
                    l_shoCopyOK = 1
                Catch ex As System.IO.IOException
                    l_shoCopyOK = 0
                End Try
            End If
        End If


        ' The database rows are written only after the copy succeeded, so no row is added for a
        ' copy that failed.
        If l_shoCopyOK = 1 Then
            l_strSQL = "INSERT INTO AttachedDocuments"
            l_strSQL = l_strSQL & " (DocName, OnlineDocName, AddedOn, OnlineID,"
            l_strSQL = l_strSQL & " AccountNumber, RecordStamp, RecordID, RestrictedDoc"
            l_strSQL = l_strSQL & ") VALUES ("
            ' l_strWork has its quotes doubled; the IDs and dates go in as they are, the dates in
            ' the current culture's string form, and RestrictedDoc as the text True or False from
            ' the checkbox.
            l_strSQL = l_strSQL & "'" & l_strWork & "'"
            l_strSQL = l_strSQL & ", '" & m_strNewIDNumber & l_strNewEnd & "'"
            l_strSQL = l_strSQL & ", '" & l_datNow & "'"
            l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            l_strSQL = l_strSQL & ", '" & m_strAccountNumber & "'"
            l_strSQL = l_strSQL & ", '" & Now.ToUniversalTime & "'"
            l_strSQL = l_strSQL & ", '" & m_strNewIDNumber & "'"
            l_strSQL = l_strSQL & ", " & chkRestrict1.Checked
            l_strSQL = l_strSQL & ");"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = l_strSQL
            WriteData()

            ' DranoRenRI rows point back at the new AttachedDocuments row by its RecordID and
            ' table name.
            Dim l_strTableName, l_strRecordID As String
            l_strTableName = "AttachedDocuments"
            l_strRecordID = m_strNewIDNumber

            ' Removes untagged rows for this record before the per-user inserts, so repeated runs
            ' for the same record don't pile up untagged duplicates; tagged rows are kept.
            l_strSQL = "DELETE FROM DranoRenRI"
            l_strSQL = l_strSQL & " WHERE RecordID = '" & l_strRecordID & "'"
            l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            l_strSQL = l_strSQL & " AND WhichTable = '" & l_strTableName & "'"
            l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = l_strSQL
            WriteData()

            Dim l_shoCount As Short
            ' One row per online user, indexes 1 through p_shoOnlineUsers for the current
            ' database; with a count of 0 nothing is inserted.
            For l_shoCount = 1 To p_shoOnlineUsers(p_shoDataBase)
                l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                l_strSQL = l_strSQL & ") VALUES ("
                l_strSQL = l_strSQL & "'" & l_strRecordID & "'"
                l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCount) & "'"
                l_strSQL = l_strSQL & ", '" & l_strTableName & "'"
                l_strSQL = l_strSQL & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = l_strSQL
                WriteData()
            Next l_shoCount


        End If

        ' Shown when the source file is missing, the target name is already taken, or the copy fails.
        If l_shoCopyOK = 0 Then
            MsgBox("Unable to save document: " & l_strOldPath & ". Make sure the document is not open and try again.")
        End If


        ' Runs whether or not the copy happened.
        m_shoLetterChanged1 = 0
        cmdLetterSave1.Enabled = False

        ' The restricted and document-type boxes stay locked until the next edit or load enables
        ' them again.
        chkRestrict1.Enabled = False
        ChkOJCDoc.Enabled = False

        ChkJDDoc.Enabled = False
        CboDebtorName5.Enabled = False
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Handles both the name box and the path label, so any change to either, typed or set in code,
    ''' marks the letter as changed and enables Save.
    ''' </summary>
    Private Sub TxtLetterName1_TextChanged(sender As Object,
                                           e As EventArgs) _
                                           Handles txtLetterName1.TextChanged,
                                           lblLetterPath1.TextChanged

        cmdLetterSave1.Enabled = True
        ' Only users allowed to view restricted documents get the restricted and document-type
        ' boxes back.
        If p_shoAccViewRestDocs(p_shoDataBase) = 1 Then
            CboDebtorName5.Enabled = True
            chkRestrict1.Enabled = True

            ChkOJCDoc.Enabled = True
            ChkJDDoc.Enabled = True
        End If

        m_shoLetterChanged1 = 1
    End Sub
    ''' <summary>
    ''' Fills the end date as the start date plus the garnish day count whenever the day box loses
    ''' focus and both inputs are non-empty.
    ''' </summary>
    Private Sub TxtGarnishDays_Leave(sender As Object, e As EventArgs) _
    Handles txtGarnishDays.Leave

        If txtStartDate.Text > "" And txtGarnishDays.Text > "" Then
            Try
            Dim l_shoGarnishDays As Short
            ' Val reads the leading number, so "30 days" gives 30 and text with no number gives 0;
            ' the Double result is rounded into a Short, and counts beyond its range raise
            ' OverflowException, caught below.
            l_shoGarnishDays = Val(txtGarnishDays.Text)
            Dim l_datStartGarnish, l_datEndGarnish As Date
            ' The start date is parsed in the current culture; a negative day count moves the end
            ' date back.
            l_datStartGarnish = CType(txtStartDate.Text, Date)
            l_datEndGarnish = DateAdd(DateInterval.Day, l_shoGarnishDays, l_datStartGarnish)
            ' The end date is written in the default string form of a Date.
            txtEndDate.Text = l_datEndGarnish
            Catch ex As InvalidCastException
                ' Text that is not a date leaves the end date as it is.
            Catch ex As OverflowException
                ' A day count out of range leaves the end date as it is.
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Prepares the debtor fields for SQL text: fills the court name from the mailing name when
    ''' blank, then doubles every single quote in each field in place. Because the fields are
    ''' rewritten, a second call doubles them again, turning O''Neil into O''''Neil.
    ''' </summary>
    Private Sub CheckDebtorPush()
        ' Trim treats Nothing as empty, so a Nothing court name also takes the mailing name. This
        ' runs before the mailing name's quotes are doubled, and the copy is doubled on its own
        ' further down, so both end up the same.
        If Trim(m_strD_Name4Court) = "" Then
            m_strD_Name4Court = Trim(m_strD_MAILNAME)
        End If

        Dim l_strWork As String = m_strD_LAST_NAME
        Dim l_lngCount As Long
        Dim l_strOldText As String
        Dim l_strNewText As String

        ' The same scan as in SaveLetterPath1: each quote is written twice as the characters are
        ' copied over one by one, so O'Neil becomes O''Neil, and a field with no quote is left
        ' untouched. Each block below repeats this for one field.
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_LAST_NAME = l_strNewText
        End If

        l_strWork = m_strD_FIRST_NAME
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_FIRST_NAME = l_strNewText
        End If

        l_strWork = m_strD_MAILNAME
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_MAILNAME = l_strNewText
        End If

        l_strWork = m_strD_Name4Court
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_Name4Court = l_strNewText
        End If


        l_strWork = m_strD_ADDRESS
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_ADDRESS = l_strNewText
        End If

        l_strWork = m_strD_CITY
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_CITY = l_strNewText
        End If

        l_strWork = m_strD_State
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_State = l_strNewText
        End If

        l_strWork = m_strD_Zip
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_Zip = l_strNewText
        End If

        l_strWork = m_strLandlord
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strLandlord = l_strNewText
        End If

        l_strWork = m_strCountyResidence
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strCountyResidence = l_strNewText
        End If
        l_strWork = m_strD_PHONE1
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_PHONE1 = l_strNewText
        End If

        l_strWork = m_strD_PHONE2
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_PHONE2 = l_strNewText
        End If

        l_strWork = m_strD_SSN
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_SSN = l_strNewText
        End If

        l_strWork = m_strD_EMAIL
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_EMAIL = l_strNewText
        End If

        l_strWork = m_strD_DL
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_DL = l_strNewText
        End If

        l_strWork = m_strD_DL_STATE
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_DL_STATE = l_strNewText
        End If

        l_strWork = m_strAKA
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strAKA = l_strNewText
        End If

        l_strWork = m_strD_SPOUSE_NAME
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_SPOUSE_NAME = l_strNewText
        End If

        l_strWork = m_strD_SPOUSE_SSN
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_SPOUSE_SSN = l_strNewText
        End If

        l_strWork = m_strD_SPOUSE_DL
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_SPOUSE_DL = l_strNewText
        End If

        l_strWork = m_strD_SPOUSE_DL_STATE
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strD_SPOUSE_DL_STATE = l_strNewText
        End If


        ' Remarks are handled last, in the same way.
        l_strWork = m_strRemarks
        If InStr(l_strWork, "'") > 0 Then
            l_strNewText = ""
            For l_lngCount = 1 To Len(l_strWork)
                l_strOldText = Mid(l_strWork, l_lngCount, 1)
                If l_strOldText = "'" Then
                    l_strNewText = l_strNewText & "'"
                End If
                l_strNewText = l_strNewText & l_strOldText
            Next l_lngCount
            m_strRemarks = l_strNewText
        End If

    End Sub

End Class
