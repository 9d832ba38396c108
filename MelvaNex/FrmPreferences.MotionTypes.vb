' Maintains the motion-type records for the current database through the list and text boxes on
' this preferences form. PopulateMotionTypesList fills the list with each name followed by a
' hidden "#RecordID" tag. The selection handler recovers that ID into m_strMotionRecordID, which
' PopulateMotionTypesFields uses to load one record into the boxes. Edits to any box set
' m_shoMotionTypesChanged. SaveMotionTypes then inserts or updates the row, rebuilds its
' DranoRenRI rows and refreshes the list. Every query goes through the shared m_strSQL and
' m_strErrorLine fields, and reads also set m_strWhichRead, before ReadData or WriteData runs.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

#Region "Motion Types"
    ''' <summary>
    ''' Writes the current box contents as one MotionTypes row. It inserts when txtMotionTypesRI is
    ''' empty and updates the matching row otherwise.
    ''' </summary>
    Private Sub SaveMotionTypes()
        Dim strSQL As String
        Dim strName As String
        Dim strShortName As String
        Dim strElement As String = ""
        Dim shoCount As Short
        ' Element 0 is unused: 1 to 5 hold the date names, 6 the motion name and 7 the short name,
        ' matching the column order of the INSERT below.
        Dim strValue(7) As String
        Dim shoCount2 As Short
        Dim shoCount3 As Short
        Dim strTable As String
        Dim shoOnlineCount As Short

        Cursor.Current = Cursors.WaitCursor

        strValue(1) = Trim(txtMotionDateName1.Text)
        strValue(2) = Trim(txtMotionDateName2.Text)
        strValue(3) = Trim(txtMotionDateName3.Text)
        strValue(4) = Trim(txtMotionDateName4.Text)
        strValue(5) = Trim(txtMotionDateName5.Text)
        strValue(6) = Trim(txtMotionName.Text)
        strValue(7) = Trim(txtMotionShortName.Text)

        ' An empty short name falls back to the full name, and the result is cut to 20 characters,
        ' so a 25-character name keeps only its first 20.
        If strValue(7) = "" Then
            strValue(7) = strValue(6)
        End If
        If Len(strValue(7)) > 20 Then
            strValue(7) = Microsoft.VisualBasic.Left(strValue(7), 20)
        End If

        ' Doubles every single quote so each value can sit inside a quoted SQL literal; for
        ' example, O'Brien becomes O''Brien.
        For shoCount2 = 1 To 7
            strName = strValue(shoCount2)
            If InStr(strName, "'") > 0 Then
                strElement = ""
                For shoCount = 1 To Len(strName)
                    strShortName = Mid(strName, shoCount, 1)
                    If strShortName = "'" Then
                        strElement = strElement + "'"
                    End If
                    strElement = strElement + strShortName
                Next
                strValue(shoCount2) = strElement
            End If
        Next shoCount2

        ' NewIDNumber runs on both paths, but only the insert branch reads m_strNewIDNumber.
        NewIDNumber()
        If txtMotionTypesRI.Text = "" Then
            strSQL = "INSERT INTO MotionTypes (OnlineID, RecordID, RecordStamp,"
            strSQL = strSQL & " MotionDateName1, MotionDateName2, MotionDateName3, MotionDateName4, MotionDateName5, MotionName, MotionShortName"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & m_strNewIDNumber & "'"
            ' The UTC timestamp is turned into text by the default date-to-string conversion, so
            ' its format follows the current culture.
            strSQL = strSQL & ", '" & Now.ToUniversalTime() & "'"
            For shoCount2 = 1 To 7
                strSQL = strSQL & ", '" & strValue(shoCount2) & "'"
            Next shoCount2
            strSQL = strSQL & ");"

            ' Records the current source line number for error reporting; GetFileLineNumber
            ' returns 0 when no debug symbols are available.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()

            ' Storing the new ID makes the next save an UPDATE rather than a second INSERT. The
            ' DranoRenRI statements below also depend on it.
            txtMotionTypesRI.Text = m_strNewIDNumber
        Else
            strSQL = "UPDATE MotionTypes SET RecordStamp = '" & Now.ToUniversalTime() & "'"
            strSQL = strSQL & ", MotionDateName1 = '" & strValue(1) & "'"
            strSQL = strSQL & ", MotionDateName2 = '" & strValue(2) & "'"
            strSQL = strSQL & ", MotionDateName3 = '" & strValue(3) & "'"
            strSQL = strSQL & ", MotionDateName4 = '" & strValue(4) & "'"
            strSQL = strSQL & ", MotionDateName5 = '" & strValue(5) & "'"
            strSQL = strSQL & ", MotionName = '" & strValue(6) & "'"
            strSQL = strSQL & ", MotionShortName = '" & strValue(7) & "'"
            ' Matching on both RecordID and OnlineID confines the update to the current database's
            ' copy of the record.
            strSQL = strSQL & " WHERE RecordID = '" & txtMotionTypesRI.Text & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        End If

        strTable = "MotionTypes"
        ' Removes only the untagged DranoRenRI rows for this record and table, so tagged rows
        ' survive the rebuild that follows.
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & txtMotionTypesRI.Text & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()

        ' Adds one DranoRenRI row per online user of the current database; with 3 users, this loop
        ' issues 3 INSERTs.
        shoOnlineCount = p_shoOnlineUsers(p_shoDataBase)
        For shoCount3 = 1 To shoOnlineCount
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & txtMotionTypesRI.Text & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCount3) & "'"
            strSQL = strSQL & ", '" & strTable & "'"
            strSQL = strSQL & ");"

            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        Next shoCount3

        ' Rebuilds the list so a new or renamed motion type appears at once.
        PopulateMotionTypesList()

        Cursor.Current = Cursors.Default
        m_shoMotionTypesChanged = 0

    End Sub

    ''' <summary>
    ''' One handler serves all seven boxes. Programmatic text changes also raise it, which is why
    ''' PopulateMotionTypesFields resets the flag and button afterwards.
    ''' </summary>
    Private Sub txtMotionName_TextChanged(sender As Object, e As EventArgs) Handles txtMotionName.TextChanged, txtMotionDateName1.TextChanged, txtMotionDateName5.TextChanged, txtMotionDateName4.TextChanged, txtMotionDateName3.TextChanged, txtMotionDateName2.TextChanged, txtMotionShortName.TextChanged
        m_shoMotionTypesChanged = 1
        cmdSaveMotionTypes.Enabled = True
    End Sub

    Private Sub PopulateMotionTypesList()
        Dim strSQL As String
        Dim shoCount As Long
        Dim strName As String
        Dim strShortName As String
        Dim strRecordID As String

        Cursor.Current = Cursors.WaitCursor

        lstMotionTypes.Items.Clear()

        strSQL = "SELECT MotionTypes.* FROM MotionTypes"
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Selects the first read slot; the rows are then taken from m_recSelect1.
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then

            For shoCount = 0 To CLng(m_recSelect1.Rows.Count - 1)
                Try
                    strShortName = Trim(m_recSelect1.Rows(shoCount).Item("MotionName").ToString)
                    strRecordID = Trim(m_recSelect1.Rows(shoCount).Item("RecordID").ToString)
                    ' The 250 spaces push the ID past the visible width of the list, and the "#"
                    ' lets the selection handler split it off. For example, "Summary" with ID "R7"
                    ' becomes "Summary", then 250 spaces, then "#R7".
                    strName = strShortName & Space(250) & "#" & strRecordID
                    lstMotionTypes.Items.Add(strName)
                Catch ex As Exception
                    MsgBox("There was an error populating the Motion Types list.")
                End Try
            Next
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the record named by m_strMotionRecordID into the boxes. When no row matches, the boxes
    ''' keep their current text.
    ''' </summary>
    Private Sub PopulateMotionTypesFields()
        Dim strSQL As String

        Cursor.Current = Cursors.WaitCursor

        strSQL = "SELECT MotionTypes.* FROM MotionTypes"
        strSQL = strSQL & " WHERE RecordID = '" & m_strMotionRecordID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "2"
        ReadData()

        If m_recSelect2.Rows.Count > 0 Then
            txtMotionName.Text = Trim(m_recSelect2.Rows(0).Item("MotionName").ToString)
            txtMotionShortName.Text = Trim(m_recSelect2.Rows(0).Item("MotionShortName").ToString)
            txtMotionDateName1.Text = Trim(m_recSelect2.Rows(0).Item("MotionDateName1").ToString)
            txtMotionDateName2.Text = Trim(m_recSelect2.Rows(0).Item("MotionDateName2").ToString)
            txtMotionDateName3.Text = Trim(m_recSelect2.Rows(0).Item("MotionDateName3").ToString)
            txtMotionDateName4.Text = Trim(m_recSelect2.Rows(0).Item("MotionDateName4").ToString)
            txtMotionDateName5.Text = Trim(m_recSelect2.Rows(0).Item("MotionDateName5").ToString)
            txtMotionTypesRI.Text = m_strMotionRecordID
        End If

        ' Reset after the assignments above, because each of them raises TextChanged and would
        ' otherwise leave the form marked as changed.
        m_shoMotionTypesChanged = 0
        cmdSaveMotionTypes.Enabled = False

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub lstMotionTypes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstMotionTypes.SelectedIndexChanged

        If lstMotionTypes.SelectedIndex > -1 Then
            Dim strWork As String
            Dim strWorkName As String
            strWorkName = lstMotionTypes.Text
            strWork = lstMotionTypes.Text
            ' Each pass drops everything up to and including the first "#". The loop therefore
            ' ends with the text after the last "#", so a name that itself contains "#" still
            ' yields the ID.
            Do
                strWork = Microsoft.VisualBasic.Right(strWork, Len(strWork) - InStr(strWork, "#"))
            Loop While InStr(strWork, "#") <> 0
            strWorkName = Microsoft.VisualBasic.Left(strWorkName, Len(strWorkName) - Len(strWork) - 10)
            ' Only the ID is stored here; PopulateMotionTypesFields reads it to load the record.
            m_strMotionRecordID = strWork
        End If
    End Sub

    Private Sub cmdNewMotionTypes_Click(sender As Object, e As EventArgs) Handles cmdNewMotionTypes.Click
        Dim strMessage As String
        Dim shoStyle As MsgBoxStyle
        Dim strTitle As String
        Dim shoResponse As MsgBoxResult

        ' SAVE IF NEEDED
        If m_shoMotionTypesChanged = 1 Then
            strMessage = "Do you want to save your changes?"
            ' Yes/No buttons with the critical icon; any answer other than Yes discards the
            ' pending edits.
            shoStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
            strTitle = "Save Motion Type?"
            shoResponse = MsgBox(strMessage, shoStyle, strTitle)

            If shoResponse = MsgBoxResult.Yes Then ' YES
                SaveMotionTypes()
            End If
        End If

        ClearMotionTypesFields()
        ' Emptying the selected ID means no earlier selection stays current while the new record
        ' is entered.
        m_strMotionRecordID = ""

        EnableMotionTypesFields()
        txtMotionName.Focus()

    End Sub

#End Region

End Class
