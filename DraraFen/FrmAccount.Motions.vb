' Manages the Motions tab of the account form: listing the account's motions, loading one into the
' edit fields, removing one and saving edits through SaveMotion. PopulateMotionList fills
' lstMotions with fixed-width lines that end in "#" plus the record ID, and both the double-click
' and Remove handlers recover that ID from the text after the last "#". Loading runs in a fixed
' order: PopulateMotionList, then ClearMotionFields, then PopulateMotionFields, which reads
' m_strMotionRecordID. m_shoMotionChanged is the shared unsaved-edits flag, and the load and clear
' routines zero it. Removal is a soft delete: NeedDelete is set, and one DranoRenRI row is queued
' for each online user.
Imports System.IO
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Math
Imports Microsoft.Office.Interop.Word

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 1 marks unsaved edits in the motion fields. ClearMotionFields, PopulateMotionFields and a
    ''' completed double-click load all reset it to 0, and SaveMotion leaves it at 1 when it refuses
    ''' to save.
    ''' </summary>
    Private m_shoMotionChanged As Short
    ''' <summary>
    ''' Record ID of the motion being loaded, taken from the text after the last "#" of the list
    ''' line. PopulateMotionFields queries by it.
    ''' </summary>
    Private m_strMotionRecordID As String
    ''' <summary>
    ''' List text of the last motion loaded by double-click, so double-clicking the same line again
    ''' loads nothing. CmdMotionSave_Click empties it so that line can be reloaded after a save.
    ''' </summary>
    Private m_strOldMotionName As String
    ''' <summary>
    ''' Set to 1 only for the duration of the SaveMotion call made from the double-click prompt.
    ''' </summary>
    Private m_shoNoRePop As Short

    '=== Motions
    Private Sub LstMotion_DoubleClick(sender As Object, e As EventArgs) Handles lstMotions.DoubleClick

        cmdMotionRemove.Enabled = False

        If lstMotions.SelectedIndex > -1 Then
            If m_shoMotionChanged = 1 Then
                ' Reset before asking, so a No answer discards the pending edits and the chosen
                ' motion loads over them.
                m_shoMotionChanged = 0
                If MsgBox("Do you want to save changes to " & lblMotionName.Text & "?", vbYesNo + vbCritical, "Save Changes First?") = vbYes Then
                    Cursor.Current = Cursors.WaitCursor
                    m_shoNoRePop = 1
                    ' SaveMotion clears the flag only once the motion is saved.
                    m_shoMotionChanged = 1
                    SaveMotion()
                    m_shoNoRePop = 0
                    ' Still 1 means SaveMotion refused, so the load is abandoned and the current
                    ' fields stay as they are.
                    If m_shoMotionChanged = 1 Then
                        MsgBox("The motion was not saved. You need to have a Motion / Action Type and a Debtor Name selected.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
            End If

            Dim strMotionName As String
            ' The text is read before the selection is cleared, because clearing it empties Text.
            strMotionName = lstMotions.Text
            lstMotions.SelectedIndex = -1

            ' Double-clicking the motion that is already loaded does nothing more.
            If m_strOldMotionName = strMotionName Then Exit Sub

            cmdMotionSave.Enabled = False
            cmdMotionRemove.Enabled = False
            DisableMotionFields()

            m_strMotionRecordID = strMotionName
            ' Each pass drops everything up to and including the first "#", so the loop stops with
            ' the text after the last "#". For example, "Active 3/2/2024 ... Smith ... #R7" gives
            ' "R7". With no "#", InStr is 0 and Right returns the whole string.
            Do
                m_strMotionRecordID = Strings.Right(m_strMotionRecordID, Len(m_strMotionRecordID) - InStr(m_strMotionRecordID, "#"))
            Loop Until (InStr(m_strMotionRecordID, "#") = 0)

            Cursor.Current = Cursors.WaitCursor

            m_strOldMotionName = strMotionName
            '** Populate the Motions List so that the first Motion appears in the Motion Name Box and all
            '** of the fields get populated
            PopulateMotionList()
            ' Clearing has to come after the list refresh and before the fields are filled.
            ' Clearing after PopulateMotionFields would wipe the loaded values.
            ClearMotionFields()
            PopulateMotionFields()

            ' Save and Remove stay disabled here, even though the inputs are enabled.
            EnableMotionFields()

            lstMotions.Enabled = True
            ' The text assignments made while populating do not count as user edits.
            m_shoMotionChanged = 0

        End If
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Soft-deletes the selected motion. Other buttons are locked while the writes run, and they
    ''' are re-enabled at the end even when no line is selected.
    ''' </summary>
    Private Sub CmdMotionRemove_Click(sender As Object, e As EventArgs) Handles cmdMotionRemove.Click

        Dim strSQL, strMessage, strJDName, strMotionID, strTitle As String
        Dim intButtonStyle As MsgBoxStyle
        Dim recReturn As MsgBoxResult
        Dim shoMotionNameUpdate As Short
        Dim shoOnlineUsers, shoCounter As Short

        If lstMotions.SelectedIndex > -1 Then
            DisableMotionFields()

            strMotionID = lstMotions.Text

            ' Same last-"#" extraction as the double-click handler.
            Do
                strMotionID = Strings.Right(strMotionID, Len(strMotionID) - InStr(strMotionID, "#"))
            Loop Until InStr(strMotionID, "#") = 0

            strJDName = lstMotions.Text
            ' Cutting Len(ID)+10 characters removes "#", the ID and 9 of the 200 padding spaces.
            ' Trim then removes the rest, so the prompt shows the whole visible line: status,
            ' date, short name and debtor name. For ID "R7", the line length minus 12 is kept.
            strJDName = Trim(Strings.Left(strJDName, Len(strJDName) - Len(strMotionID) - 10))

            strMessage = "Do you want to Remove " & strJDName & "?"
            ' vbDefaultButton2 makes No the default answer.
            intButtonStyle = vbYesNo + vbCritical + vbDefaultButton2
            strTitle = "REMOVE Motion?"
            recReturn = MsgBox(strMessage, intButtonStyle, strTitle)

            ' Undoes the DisableMotionFields call made above, which had also locked the list.
            If recReturn = vbNo Then
                EnableMotionFields()
                Cursor.Current = Cursors.Default
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            cmdMotionSave.Enabled = False
            cmdMotionRemove.Enabled = False
            cmdDelete1.Enabled = False
            CmdSave.Enabled = False
            CmdCancel.Enabled = False
            cmdViewUsers.Enabled = False
            cmdPopRestore.Enabled = False
            cmdCourtsSheriffs.Enabled = False
            cmdOtherAddresses.Enabled = False
            cmdRequestClose.Enabled = False

            ' If the removed motion is the one shown in the fields, they are cleared. If a
            ' different motion is loaded, its fields are re-enabled.
            If txtMotionRI.Text = strMotionID Then
                DisableMotionFields()
                ClearMotionFields()
                shoMotionNameUpdate = 1
            ElseIf txtMotionRI.Text > "" Then
                EnableMotionFields()
            End If

            Dim strTable As String

            ' Update main file
            strTable = "Motions"
            ' The row is kept and flagged rather than deleted. Both motion queries filter out
            ' NeedDelete = True. RecordStamp is the UTC time formatted as text in the current
            ' culture.
            strSQL = "UPDATE " & strTable & " SET NeedDelete = True"
            strSQL &= ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL &= " WHERE RecordID = '" & strMotionID & "'"
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' Records where in the source this write comes from. The connection routines show
            ' m_strErrorLine in their server-busy prompt.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()

            ' Clear from the DranoRenRI File
            strSQL = "DELETE FROM DranoRenRI"
            strSQL &= " WHERE RecordID = '" & strMotionID & "'"
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL &= " AND WhichTable = '" & strTable & "'"
            strSQL &= " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()

            '   Add this record to the DranoRenRI table
            shoOnlineUsers = p_shoOnlineUsers(p_shoDataBase)
            ' Users are indexed from 1. With 3 online users, 3 rows are inserted. With 0, none
            ' are.
            For shoCounter = 1 To shoOnlineUsers
                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strSQL &= ") VALUES ("
                strSQL &= "'" & strMotionID & "'"
                strSQL &= ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL &= ", '" & p_strOnlineUsers(p_shoDataBase, shoCounter) & "'"
                strSQL &= ", '" & strTable & "'"
                strSQL &= ");"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()
            Next

            ' Relisting drops the removed motion, because its NeedDelete flag is now set.
            PopulateMotionList()
            If shoMotionNameUpdate = 1 Then m_shoMotionChanged = 0

            lstMotions.Enabled = True

        End If

        ' CmdSave is re-enabled only when m_shoIsLockedJ is 0.
        cmdCourtsSheriffs.Enabled = True
        cmdOtherAddresses.Enabled = True
        cmdRequestClose.Enabled = True
        If m_shoIsLockedJ = 0 Then CmdSave.Enabled = True
        CmdCancel.Enabled = True
        cmdViewUsers.Enabled = True
        cmdPopRestore.Enabled = True
        Cursor.Current = Cursors.Default
    End Sub

    '=== MOTIONS
    Private Sub EnableMotionFields()
        lstMotions.Enabled = True
        cmdMotionSave.Enabled = False
        cmdMotionNew.Enabled = True
        cmdMotionRemove.Enabled = False
        txtMotionDate1.Enabled = True
        txtMotionDate2.Enabled = True
        txtMotionDate3.Enabled = True
        txtMotionDate4.Enabled = True
        txtMotionDate5.Enabled = True
        txtMotionStartDate.Enabled = True
        txtMotionNotes.Enabled = True
        cboMotionType.Enabled = True
        cboMotionJDNames.Enabled = True
        chkMotionActive.Enabled = True
        PickerMotion01.Enabled = True
        PickerMotion02.Enabled = True
        PickerMotion03.Enabled = True
        PickerMotion04.Enabled = True
        PickerMotion05.Enabled = True
        PickerMotion06.Enabled = True
    End Sub
    ''' <summary>
    ''' Also disables the list, so no double-click or Remove can start while a load or removal is
    ''' running.
    ''' </summary>
    Private Sub DisableMotionFields()
        lstMotions.Enabled = False
        cmdMotionSave.Enabled = False
        cmdMotionNew.Enabled = False
        cmdMotionRemove.Enabled = False
        txtMotionDate1.Enabled = False
        txtMotionDate2.Enabled = False
        txtMotionDate3.Enabled = False
        txtMotionDate4.Enabled = False
        txtMotionDate5.Enabled = False
        txtMotionStartDate.Enabled = False
        txtMotionNotes.Enabled = False
        cboMotionType.Enabled = False
        cboMotionJDNames.Enabled = False
        chkMotionActive.Enabled = False
        PickerMotion01.Enabled = False
        PickerMotion02.Enabled = False
        PickerMotion03.Enabled = False
        PickerMotion04.Enabled = False
        PickerMotion05.Enabled = False
        PickerMotion06.Enabled = False
    End Sub
    ''' <summary>
    ''' Empties every motion field and restores the default "Date 1".."Date 5" labels. It also
    ''' empties txtMotionRI, which Remove compares against, and zeroes the change flag.
    ''' </summary>
    Private Sub ClearMotionFields()

        lstMotions.Enabled = True
        cmdMotionSave.Enabled = False
        cmdMotionNew.Enabled = True
        cmdMotionRemove.Enabled = False
        txtMotionDate1.Text = ""
        txtMotionDate2.Text = ""
        txtMotionDate3.Text = ""
        txtMotionDate4.Text = ""
        txtMotionDate5.Text = ""
        lblLastWorkedDate.Text = ""
        txtMotionStartDate.Text = ""
        txtMotionNotes.Text = ""
        cboMotionType.Text = ""
        cboMotionJDNames.Text = ""
        chkMotionActive.Checked = False
        txtMotionRI.Text = ""
        txtMotionTypeRI.Text = ""
        txtMotionShortName.Text = ""
        lblMotionDate1.Text = "Date 1"
        lblMotionDate2.Text = "Date 2"
        lblMotionDate3.Text = "Date 3"
        lblMotionDate4.Text = "Date 4"
        lblMotionDate5.Text = "Date 5"
        lblMotionName.Text = ""
        lblMotionJDName.Text = ""

        m_shoMotionChanged = 0

    End Sub
    ''' <summary>
    ''' Builds one fixed-width line per motion. The status sits in columns 1-7, the start date is
    ''' padded to 18, and the short name to 40. Then come the debtor name, 200 spaces and "#ID". For
    ''' example, an active motion "Garn" for "Smith" gives "Active 3/2/2024   Garn" padded to 40,
    ''' then "Smith", the spaces and "#R7". Text longer than a column's width is cut.
    ''' </summary>
    Private Sub PopulateMotionList()

        Dim lngCounter As Long, strSQL As String
        Dim strRecordID As String, strMotionStartDate As String
        Dim strAA As String, strDD As String, strJDName As String, strMotionActive As String
        ' Becomes 1 if any listed motion is active, which drives the notice below.
        Dim shoActive As Short


        Cursor.Current = Cursors.WaitCursor

        lstMotions.Items.Clear()

        strSQL = "SELECT MotionShortName, RecordID, MotionStartDate, MotionActive, JDName FROM Motions"
        strSQL &= " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' Removed motions are excluded, and the list is ordered by start date.
        strSQL &= " ORDER BY MotionStartDate;"
        m_strSQL = strSQL

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' The rows are then read from m_recSelect1.
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngCounter = 0 To m_recSelect1.Rows.Count - 1
                ' A failing row, such as a start date CDate cannot parse, shows a message and is
                ' skipped. The rest are still listed, with one message per bad row.
                Try
                    strDD = Trim(m_recSelect1.Rows(lngCounter).Item("MotionShortName").ToString)
                    strRecordID = Trim(m_recSelect1.Rows(lngCounter).Item("RecordID").ToString)
                    strMotionStartDate = Trim(m_recSelect1.Rows(lngCounter).Item("MotionStartDate").ToString)
                    strJDName = Trim(m_recSelect1.Rows(lngCounter).Item("JDName").ToString)
                    ' ActiveDefendant Field
                    strAA = "      "
                    strMotionActive = Trim(m_recSelect1.Rows(lngCounter).Item("MotionActive").ToString)
                    ' Compares the Boolean's text with "true", ignoring case.
                    If UCase(strMotionActive) = UCase("true") Then
                        strAA = "Active"
                        shoActive = 1
                    End If
                    strAA = strAA & Space(10)
                    strAA = Strings.Left(strAA, 7)
                    ' MotionStartDate Field
                    If strMotionStartDate > "" Then strAA = strAA & CDate(strMotionStartDate)
                    strAA = strAA & Space(15)
                    strAA = Strings.Left(strAA, 18)
                    ' MotionShortName Field
                    strAA = strAA & strDD
                    strAA = strAA & Space(100)
                    strAA = Strings.Left(strAA, 40)
                    strAA = strAA & strJDName
                    strAA = strAA & Space(200)
                    strAA = strAA & "#" & strRecordID

                    lstMotions.Items.Add(strAA)
                Catch ex As Exception
                    MsgBox("There was an error populating the Motions list.")
                End Try
            Next lngCounter
        End If

        If shoActive = 1 Then
            lblActiveMotionNotice.Visible = True
            chkActiveMotion.Checked = True
            If m_shoOnShow = 0 Then m_shoJudgmentChanged = 1 ' do not want this initial change to register as a change
        Else
            lblActiveMotionNotice.Visible = False
            chkActiveMotion.Checked = False
        End If

        lstMotions.Enabled = True
        cmdMotionNew.Enabled = True
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Fills the fields for m_strMotionRecordID. Both queries reuse m_recSelect2, so the motion row
    ''' must be copied out before the MotionTypes read replaces it. If no row is found, the fields
    ''' stay as cleared and txtMotionRI stays empty.
    ''' </summary>
    Private Sub PopulateMotionFields()
        Dim strSQL As String
        Dim strMotionActive As String

        Cursor.Current = Cursors.WaitCursor

        strSQL = "SELECT Motions.* FROM Motions"
        strSQL &= " WHERE RecordID = '" & m_strMotionRecordID & "'"
        strSQL &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        m_strWhichRead = "2"
        ReadData()

        If m_recSelect2.Rows.Count > 0 Then
            lblMotionName.Text = Trim(m_recSelect2.Rows(0).Item("MotionName").ToString)
            lblMotionJDName.Text = Trim(m_recSelect2.Rows(0).Item("JDName").ToString)
            txtMotionShortName.Text = Trim(m_recSelect2.Rows(0).Item("MotionShortName").ToString)
            txtMotionTypeRI.Text = Trim(m_recSelect2.Rows(0).Item("MotionTypeRI").ToString)
            txtMotionDate1.Text = Trim(m_recSelect2.Rows(0).Item("MotionDate1").ToString)
            txtMotionDate2.Text = Trim(m_recSelect2.Rows(0).Item("MotionDate2").ToString)
            txtMotionDate3.Text = Trim(m_recSelect2.Rows(0).Item("MotionDate3").ToString)
            txtMotionDate4.Text = Trim(m_recSelect2.Rows(0).Item("MotionDate4").ToString)
            txtMotionDate5.Text = Trim(m_recSelect2.Rows(0).Item("MotionDate5").ToString)
            lblLastWorkedDate.Text = Trim(m_recSelect2.Rows(0).Item("LastWorkedDate").ToString)
            txtMotionStartDate.Text = Trim(m_recSelect2.Rows(0).Item("MotionStartDate").ToString)
            txtMotionNotes.Text = Trim(m_recSelect2.Rows(0).Item("MotionNotes").ToString)
            ' Reprocess Date Fields
            If txtMotionDate1.Text > "" Then txtMotionDate1.Text = CDate(txtMotionDate1.Text)
            If txtMotionDate2.Text > "" Then txtMotionDate2.Text = CDate(txtMotionDate2.Text)
            If txtMotionDate3.Text > "" Then txtMotionDate3.Text = CDate(txtMotionDate3.Text)
            If txtMotionDate4.Text > "" Then txtMotionDate4.Text = CDate(txtMotionDate4.Text)
            If txtMotionDate5.Text > "" Then txtMotionDate5.Text = CDate(txtMotionDate5.Text)
            If lblLastWorkedDate.Text > "" Then lblLastWorkedDate.Text = CDate(lblLastWorkedDate.Text)
            If txtMotionStartDate.Text > "" Then txtMotionStartDate.Text = CDate(txtMotionStartDate.Text)
            ' MotionActive Field
            chkMotionActive.Checked = False
            strMotionActive = Trim(m_recSelect2.Rows(0).Item("MotionActive").ToString)
            If UCase(strMotionActive) = UCase("true") Then chkMotionActive.Checked = True
            ' Set only when the motion row was found. Remove uses it to tell whether the loaded
            ' motion is the one being removed.
            txtMotionRI.Text = m_strMotionRecordID
        End If

        ' Labels come from the type's date names, and a blank name keeps the default label. The
        ' type's short name replaces the motion's own short name.
        If txtMotionTypeRI.Text > "" Then
            ' get the MotionTypes record
            strSQL = "SELECT MotionTypes.* FROM MotionTypes"
            strSQL &= " WHERE RecordID = '" & txtMotionTypeRI.Text & "'"
            strSQL &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            m_strWhichRead = "2"
            ReadData()

            If m_recSelect2.Rows.Count > 0 Then
                strMotionActive = Trim(m_recSelect2.Rows(0).Item("MotionDateName1").ToString)
                If strMotionActive > "" Then lblMotionDate1.Text = strMotionActive Else lblMotionDate1.Text = "Date 1"
                strMotionActive = Trim(m_recSelect2.Rows(0).Item("MotionDateName2").ToString)
                If strMotionActive > "" Then lblMotionDate2.Text = strMotionActive Else lblMotionDate2.Text = "Date 2"
                strMotionActive = Trim(m_recSelect2.Rows(0).Item("MotionDateName3").ToString)
                If strMotionActive > "" Then lblMotionDate3.Text = strMotionActive Else lblMotionDate3.Text = "Date 3"
                strMotionActive = Trim(m_recSelect2.Rows(0).Item("MotionDateName4").ToString)
                If strMotionActive > "" Then lblMotionDate4.Text = strMotionActive Else lblMotionDate4.Text = "Date 4"
                strMotionActive = Trim(m_recSelect2.Rows(0).Item("MotionDateName5").ToString)
                If strMotionActive > "" Then lblMotionDate5.Text = strMotionActive Else lblMotionDate5.Text = "Date 5"
                txtMotionShortName.Text = Trim(m_recSelect2.Rows(0).Item("MotionShortName").ToString)
            End If
        End If

        ' The text changes made while populating are not counted as edits.
        m_shoMotionChanged = 0
        cmdMotionSave.Enabled = False
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' The combo index is used as an index into lstMotionTypesRI, so the two lists must hold their
    ''' items in the same order. If no type row is found, the labels and short name are left
    ''' unchanged.
    ''' </summary>
    Private Sub CboMotionType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMotionType.SelectedIndexChanged

        If cboMotionType.SelectedIndex > -1 Then
            Dim shoSelectedIndex As Short, strSQL As String
            Dim strMotionActive As String

            shoSelectedIndex = cboMotionType.SelectedIndex
            lblMotionName.Text = Trim(cboMotionType.Text)

            txtMotionTypeRI.Text = lstMotionTypesRI.Items(shoSelectedIndex)

            If txtMotionTypeRI.Text > "" Then

                strSQL = "SELECT MotionTypes.* FROM MotionTypes"
                strSQL &= " WHERE RecordID = '" & txtMotionTypeRI.Text & "'"
                strSQL &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strSQL = strSQL

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                m_strWhichRead = "2"
                ReadData()

                If m_recSelect2.Rows.Count > 0 Then

                    txtMotionShortName.Text = Trim(m_recSelect2.Rows(0).Item("MotionShortName").ToString)

                    strMotionActive = Trim(m_recSelect2.Rows(0).Item("MotionDateName1").ToString)
                    If strMotionActive > "" Then lblMotionDate1.Text = strMotionActive Else lblMotionDate1.Text = "Date 1"
                    strMotionActive = Trim(m_recSelect2.Rows(0).Item("MotionDateName2").ToString)
                    If strMotionActive > "" Then lblMotionDate2.Text = strMotionActive Else lblMotionDate2.Text = "Date 2"
                    strMotionActive = Trim(m_recSelect2.Rows(0).Item("MotionDateName3").ToString)
                    If strMotionActive > "" Then lblMotionDate3.Text = strMotionActive Else lblMotionDate3.Text = "Date 3"
                    strMotionActive = Trim(m_recSelect2.Rows(0).Item("MotionDateName4").ToString)
                    If strMotionActive > "" Then lblMotionDate4.Text = strMotionActive Else lblMotionDate4.Text = "Date 4"
                    strMotionActive = Trim(m_recSelect2.Rows(0).Item("MotionDateName5").ToString)
                    If strMotionActive > "" Then lblMotionDate5.Text = strMotionActive Else lblMotionDate5.Text = "Date 5"

                End If
            End If
        End If
    End Sub
    Private Sub CmdMotionSave_Click(sender As Object, e As EventArgs) Handles cmdMotionSave.Click


        ' When nothing is chosen and the combo has exactly one item, that item is taken
        ' automatically. For example, an account with a single debtor name needs no selection.
        If lblMotionName.Text = "" And cboMotionType.Items.Count = 1 Then lblMotionName.Text = cboMotionType.Items.Item(0)
        If lblMotionJDName.Text = "" And cboMotionJDNames.Items.Count = 1 Then lblMotionJDName.Text = cboMotionJDNames.Items.Item(0)


        If Trim(lblMotionName.Text) = "" Then
            MsgBox("You need to have a Motion / Action Type selected", vbCritical)
            Exit Sub
        End If
        If Trim(lblMotionJDName.Text) = "" Then
            MsgBox("You need to have a Debtor Name selected", vbCritical)
            Exit Sub
        End If

        ' Stamped with today's date before SaveMotion runs.
        lblLastWorkedDate.Text = Today

        ' Emptied so that a later double-click on the same line reloads it instead of being
        ' ignored.
        m_strOldMotionName = ""

        SaveMotion()
        cmdMotionSave.Enabled = False
        ' After saving, the fields are cleared and locked, leaving only the list and New usable.
        ClearMotionFields()
        DisableMotionFields()
        cmdMotionNew.Enabled = True

        lstMotions.Enabled = True

    End Sub

End Class
