' Handles events on the account form's court lookup, note entry, garnishment list and debtor
' snapshot controls. Picking a court list entry fills the county, court address, prefix, postfix,
' court types and full state name from the Courts_Sheriffs and States tables. Each submit button
' prepends a stamped note to its remark box. The garnishment list, add and delete handlers switch
' records through ClearGarnishment, PopulateGarnishment, EnableGarnishment and SaveGarnishments,
' with the m_sho...Changed flags marking unsaved edits and m_shoOnShow deciding whether checkbox
' changes count as edits. Queries go to ReadData, WriteData and WriteDataM through the shared
' m_strSQL and m_strErrorLine fields.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Partial Public Class FrmAccount
    Inherits Form

    ''' <summary>
    ''' Looks up the chosen court list entry and copies its details into the court fields. strState
    ''' starts empty, so the States lookup further down runs only when a Courts_Sheriffs row
    ''' supplied a state.
    ''' </summary>
    Private Sub CboCounty_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCounty.SelectedIndexChanged
        Dim lngPos As Long
        Dim strSQL As String
        Dim strWork1 As String
        Dim strWork As String
        Dim strWorkZ As String
        Dim strState As String
        strState = ""
        Dim strCity As String
        Dim strAddress2 As String
        Dim strAddress3 As String
        Dim strZip As String
        Dim strPrefix As String
        Dim strPostfix As String
        Dim strType_1 As String
        Dim strType_2 As String
        Dim strType_3 As String
        Dim cmdState As OleDbCommand
        strWork1 = sender.text
        strWork = strWork1
        ' Doubles every apostrophe so the name can sit inside a quoted SQL literal. For example,
        ' O'Brien County becomes O''Brien County. Names without an apostrophe skip the loop.
        If InStr(strWork, "'") > 0 Then
            strWork = ""
            For lngPos = 1 To Len(strWork1)
                Select Case Mid(strWork1, lngPos, 1)
                    Case "'"
                        strWork = strWork & "'"
                End Select
                strWork = strWork & Mid(strWork1, lngPos, 1)
            Next lngPos
            strWork1 = strWork
        End If
        strSQL = "SELECT Courts_Sheriffs.* FROM Courts_Sheriffs"
        strSQL = strSQL & " WHERE ListName = '" & strWork1 & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        ' ReadData takes no arguments, so the query, the calling line number and the "Garn"
        ' selector are handed over in shared fields. The rows are then read from m_recSelectGarn.
        ' GetFileLineNumber gives 0 when no debug symbols are present.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString()
        m_strWhichRead = "Garn"
        ReadData()
        ' When no row matches, every court field keeps its old value, including the cboCourt
        ' items.
        If m_recSelectGarn.Rows.Count > 0 Then
            txtCounty.Text = Trim(m_recSelectGarn.Rows(0).Item("County").ToString)
            strAddress2 = Trim(m_recSelectGarn.Rows(0).Item("CourtAddress1").ToString)
            strAddress3 = Trim(m_recSelectGarn.Rows(0).Item("CourtAddress2").ToString)
            strCity = Trim(m_recSelectGarn.Rows(0).Item("CourtCity").ToString)
            strState = Trim(m_recSelectGarn.Rows(0).Item("State").ToString)
            strZip = Trim(m_recSelectGarn.Rows(0).Item("CourtZip").ToString)
            strPrefix = Trim(m_recSelectGarn.Rows(0).Item("Prefix").ToString)
            strPostfix = Trim(m_recSelectGarn.Rows(0).Item("Postfix").ToString)
            strType_1 = Trim(m_recSelectGarn.Rows(0).Item("CourtType1").ToString)
            strType_2 = Trim(m_recSelectGarn.Rows(0).Item("CourtType2").ToString)
            strType_3 = Trim(m_recSelectGarn.Rows(0).Item("CourtType3").ToString)
            ' The second address line is joined only when the first one is also present. Example:
            ' "12 Main St", "Suite 4", "Springfield", "IL", "62701" gives "12 Main St, Suite 4,
            ' Springfield, IL  62701", with two spaces before the zip.
            If strAddress3 > "" Then
                If strAddress2 > "" Then
                    strAddress2 = strAddress2 & ", " & strAddress3
                End If
            End If
            strAddress2 = strAddress2 & ", " & strCity & ", "
            strAddress2 = strAddress2 & strState & "  " & strZip
            txtCourtAddress.Text = strAddress2
            txtCourtAddress.Text = Trim(txtCourtAddress.Text)
            ' The joined address is cut to 80 characters and trimmed again, so a cut that ends on
            ' a space leaves no trailing blank.
            If Len(txtCourtAddress.Text) > 80 Then
                txtCourtAddress.Text = Trim(Strings.Left(txtCourtAddress.Text, 80))
            End If
            ' A blank prefix or postfix leaves whatever the text box already held, rather than
            ' clearing it.
            If strPrefix > "" Then
                txtCountyPrefix.Text = strPrefix
            End If
            If strPostfix > "" Then
                txtCountyPostfix.Text = strPostfix
            End If
            ' Rebuilds the court choices from the row, so the list holds between zero and three
            ' types and drops any left over from the previous county.
            cboCourt.Items.Clear()
            If strType_1 > "" Then
                cboCourt.Items.Add(strType_1)
            End If
            If strType_2 > "" Then
                cboCourt.Items.Add(strType_2)
            End If
            If strType_3 > "" Then
                cboCourt.Items.Add(strType_3)
            End If
        End If
        ' Turns the state abbreviation from the court row into its full name. This query is
        ' parameterised, so the abbreviation needs no quote doubling.
        If strState > "" Then
            strSQL = "SELECT StateName FROM States"
            strSQL = strSQL & " WHERE StateAbbreviation = ?;"
            If m_ConnectionZ.State = ConnectionState.Closed Or m_ConnectionZ.State = ConnectionState.Broken Then
                GetConnectionZ()
                ' Answering No to the reconnect prompt closes the form and leaves the connection shut.
                If m_ConnectionZ.State <> ConnectionState.Open Then Exit Sub
            End If
            cmdState = New OleDbCommand(strSQL, m_ConnectionZ)
            cmdState.Parameters.AddWithValue("StateAbbreviation", strState)
            m_daDataAdapter = New OleDbDataAdapter(cmdState)
            ' The shared table is cleared first so that Fill does not add these rows to rows left
            ' by an earlier lookup.
            m_recSelectZ.Clear()
            m_daDataAdapter.Fill(m_recSelectZ)
            If m_recSelectZ.Rows.Count > 0 Then
                strWorkZ = Trim(m_recSelectZ.Rows(0).Item("StateName").ToString)
                ' txtState is overwritten only when a non-blank name is found, so an unknown
                ' abbreviation leaves the previous state text.
                If strWorkZ > "" Then
                    txtState.Text = strWorkZ
                End If
            End If
        End If
        ' Clearing the selection means choosing the same entry again still counts as a change and
        ' repeats the lookup.
        sender.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Adds the text in txtNewNotes to the top of txtMemo as a dated entry, so the newest note is
    ''' always first. Whitespace-only input does nothing.
    ''' </summary>
    Private Sub CmdSubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        Dim strWork1 As String
        Dim strWork As String
        Dim lngDX As Long
        'add existing remarks
        'if no notes, return
        If Trim(txtNewNotes.Text) = "" Then
            Exit Sub
        End If
        ' Builds the 60-dash rule that separates one entry from the older text below it.
        strWork1 = ""
        For lngDX = 1 To 60
            strWork1 = strWork1 & "-"
        Next lngDX
        strWork = Trim(txtMemo.Text)
        ' Each entry is laid out as date, a space, time, two spaces and the user ID with a colon,
        ' then the note, then the dash line. Example: memo "old" becomes "<date> <time>  <user>:",
        ' then the note, then 60 dashes, then "old", each on its own line.
        txtMemo.Text = Today() & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbCrLf
        txtMemo.Text = txtMemo.Text & Trim(txtNewNotes.Text) & vbCrLf & strWork1 & vbCrLf
        txtMemo.Text = txtMemo.Text & strWork
        ' When the box is ticked, the same stamped entry is also prepended to txtClientNotes.
        ' strWork is reused to hold that box's old text.
        If chkSaveClientNote.Checked Then
            strWork = Trim(txtClientNotes.Text)
            txtClientNotes.Text = Today() & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbCrLf
            txtClientNotes.Text = txtClientNotes.Text & Trim(txtNewNotes.Text) & vbCrLf & strWork1 & vbCrLf
            txtClientNotes.Text = txtClientNotes.Text & strWork
        End If
        ' Clearing the input stops a second click from posting the same note twice.
        txtNewNotes.Text = ""
    End Sub
    ''' <summary>
    ''' Same stamped prepend as CmdSubmit_Click, but from txtNewNotes1 into txtDebtorRemarks1, with
    ''' no client-note copy.
    ''' </summary>
    Private Sub CmdSubmit1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSubmit1.Click
        Dim strWork1 As String
        Dim strWork As String
        Dim lngDX As Long
        'add existing remarks
        'if no notes, return
        If Trim(txtNewNotes1.Text) = "" Then
            Exit Sub
        End If
        strWork1 = ""
        For lngDX = 1 To 60
            strWork1 = strWork1 & "-"
        Next lngDX
        strWork = Trim(txtDebtorRemarks1.Text)
        txtDebtorRemarks1.Text = Today() & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbCrLf
        txtDebtorRemarks1.Text = txtDebtorRemarks1.Text & Trim(txtNewNotes1.Text) & vbCrLf & strWork1 & vbCrLf
        txtDebtorRemarks1.Text = txtDebtorRemarks1.Text & strWork
        txtNewNotes1.Text = ""
    End Sub
    ''' <summary>
    ''' Same stamped prepend, from txtNewNotes2 into txtDebtorRemarks2.
    ''' </summary>
    Private Sub CmdSubmit2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSubmit2.Click
        Dim strWork1 As String
        Dim strWork As String
        Dim lngDX As Long
        'add existing remarks
        'if no notes, return
        If Trim(txtNewNotes2.Text) = "" Then
            Exit Sub
        End If
        strWork1 = ""
        For lngDX = 1 To 60
            strWork1 = strWork1 & "-"
        Next lngDX
        strWork = Trim(txtDebtorRemarks2.Text)
        txtDebtorRemarks2.Text = Today() & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbCrLf
        txtDebtorRemarks2.Text = txtDebtorRemarks2.Text & Trim(txtNewNotes2.Text) & vbCrLf & strWork1 & vbCrLf
        txtDebtorRemarks2.Text = txtDebtorRemarks2.Text & strWork
        txtNewNotes2.Text = ""
    End Sub
    ''' <summary>
    ''' Same stamped prepend, from TxtNewNotesG into TxtGarnNotes, the garnishment's own notes.
    ''' </summary>
    Private Sub CmdSubmitG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSubmitG.Click
        Dim strWork1 As String
        Dim strWork As String
        Dim lngDX As Long
        'add existing remarks
        'if no notes, return
        If Trim(TxtNewNotesG.Text) = "" Then
            Exit Sub
        End If
        strWork1 = ""
        For lngDX = 1 To 60
            strWork1 = strWork1 & "-"
        Next lngDX
        strWork = Trim(TxtGarnNotes.Text)
        TxtGarnNotes.Text = Today() & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbCrLf
        TxtGarnNotes.Text = TxtGarnNotes.Text & Trim(TxtNewNotesG.Text) & vbCrLf & strWork1 & vbCrLf
        TxtGarnNotes.Text = TxtGarnNotes.Text & strWork
        TxtNewNotesG.Text = ""
    End Sub
    ''' <summary>
    ''' Double-clicking the panel or its label hides the panel. Nothing here shows it again.
    ''' </summary>
    Private Sub PanelC1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles pnlC1.DoubleClick, lblCreditor1.DoubleClick
        pnlC1.Visible = False
    End Sub
    Private Sub PanelD1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles pnlD1.DoubleClick, lblDebtor1.DoubleClick
        pnlD1.Visible = False
    End Sub
    Private Sub Paneld2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles PnlD2.DoubleClick, lblDebtor2.DoubleClick
        PnlD2.Visible = False
    End Sub
    ''' <summary>
    ''' The two garnishment-marked boxes mirror each other. Setting the twin to the same value
    ''' raises no further CheckedChanged, so the pair does not loop. A change counts as an unsaved
    ''' garnishment edit only while m_shoOnShow is 0.
    ''' </summary>
    Private Sub ChkGarnishmentMarkedPrint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles chkGarnishmentMarkedPrint.CheckedChanged
        chkGarnishmentMarked.Checked = chkGarnishmentMarkedPrint.Checked
        If m_shoOnShow = 0 Then
            m_shoGarnishmentChanged = 1
        End If
    End Sub
    Private Sub ChkGarnishmentMarked_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles chkGarnishmentMarked.CheckedChanged
        chkGarnishmentMarkedPrint.Checked = chkGarnishmentMarked.Checked
        If m_shoOnShow = 0 Then
            m_shoGarnishmentChanged = 1
        End If
    End Sub

    ''' <summary>
    ''' Keeps chkMarked and chkMarkedPrint in step. Outside the m_shoOnShow = 1 state, a change
    ''' flags the judgment and the review remarks as changed. A debtor is flagged only when its ID
    ''' box is filled, so an empty debtor slot is not saved.
    ''' </summary>
    Private Sub ChkMarkedPrint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMarkedPrint.CheckedChanged
        chkMarked.Checked = chkMarkedPrint.Checked
        If m_shoOnShow = 1 Then
            Exit Sub
        End If
        m_shoJudgmentChanged = 1
        If txtIdNumber1.Text > "" Then
            m_shoDebtor1Changed = 1
        End If
        If txtIdNumber2.Text > "" Then
            m_shoDebtor2Changed = 1
        End If
        m_shoReviewsRemarksChanged = 1
    End Sub
    ''' <summary>
    ''' Mirror of ChkMarkedPrint_CheckedChanged with the roles of the two boxes swapped, setting the
    ''' same flags.
    ''' </summary>
    Private Sub ChkMarked_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMarked.CheckedChanged
        chkMarkedPrint.Checked = chkMarked.Checked
        If m_shoOnShow = 1 Then
            Exit Sub
        End If
        m_shoJudgmentChanged = 1
        If txtIdNumber1.Text > "" Then
            m_shoDebtor1Changed = 1
        End If
        If txtIdNumber2.Text > "" Then
            m_shoDebtor2Changed = 1
        End If
        m_shoReviewsRemarksChanged = 1
    End Sub
    ''' <summary>
    ''' Opens the garnishment whose ID follows the last "#" in the chosen list line.
    ''' </summary>
    Private Sub LstGarnishmentList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles lstGarnishmentList.DoubleClick
        Dim strID As String
        Dim strAnswer As String
        Dim strTitle As String
        Dim intReply As MsgBoxResult
        strID = sender.Text
        ' Each pass drops everything up to and including the first "#". Example: "Smith #12 #345"
        ' becomes "12 #345" and then "345". Text with no "#" is kept whole.
        Do
            strID = Strings.Right(strID, Len(strID) - InStr(strID, "#"))
        Loop While InStr(strID, "#") <> 0
        ' Double-clicking the garnishment already shown does nothing, so unsaved edits are neither
        ' prompted for nor lost.
        If strID = txtGarnishmentID.Text Then
            Exit Sub
        End If
        If m_shoGarnishmentChanged = 1 Then
            strAnswer = "Do you want to Save changes to this garnishment?"
            strTitle = "Save Garnishment?"
            ' The combined style flags give Yes, No and Cancel replies. Cancel keeps the current
            ' garnishment. Yes saves it before switching. Any other reply drops the edits.
            intReply = MsgBox(strAnswer, MsgBoxStyle.OkCancel Or
                              MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.AbortRetryIgnore,
                              strTitle)
            If intReply = vbCancel Then
                Exit Sub
            ElseIf intReply = vbYes Then
                SaveGarnishments()
            End If
        End If
        ' The form must be cleared before the new ID is written, because PopulateGarnishment works
        ' from txtGarnishmentID.
        ClearGarnishment()
        txtGarnishmentID.Text = Trim(strID)
        PopulateGarnishment()
        EnableGarnishment()
    End Sub
    ''' <summary>
    ''' Starts a blank garnishment after offering to save the current one, using the same prompt and
    ''' replies as the list double-click.
    ''' </summary>
    Private Sub CmdAddGarnishment_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles CmdAddGarnishment.Click
        Dim strAnswer As String
        Dim strTitle As String
        Dim intReply As MsgBoxResult
        Cursor.Current = Cursors.WaitCursor
        If m_shoGarnishmentChanged = 1 Then
            strAnswer = "Do you want to Save changes to this garnishment?"
            strTitle = "Save Garnishment?"
            intReply = MsgBox(strAnswer, MsgBoxStyle.OkCancel Or
                              MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.AbortRetryIgnore,
                              strTitle)
            If intReply = vbCancel Then
                Exit Sub
            ElseIf intReply = vbYes Then
                SaveGarnishments()
            End If
        End If
        m_shoNewGarnishment = 1
        ClearGarnishment()
        ' A new garnishment defaults to active unless the user has already ticked the active or
        ' the search box.
        If chkActiveGarnishment.Checked = False And chkGarnDoSearch.Checked = False Then
            chkActiveGarnishment.Checked = True
        End If
        ' The changed flag is reset after ClearGarnishment and the default checkbox, so an
        ' untouched new record does not trigger a save prompt.
        m_shoGarnishmentChanged = 0
        EnableGarnishment()
        cmdSaveGarnishment.Enabled = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Deletes the shown garnishment after a Yes confirmation. Whatever the answer, and even with
    ''' no ID, the form is then disabled and cleared, and the list is rebuilt.
    ''' </summary>
    Private Sub CmdDeleteGarn_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles CmdDeleteGarn.Click
        Dim shoL As Short
        Dim shoOnLineUsers As Short
        Dim strWhichTable As String
        Dim strReplyID As String
        Dim strSQL As String
        Dim strAnswer As String
        Dim strTitle As String
        Dim intReply As MsgBoxResult
        Cursor.Current = Cursors.WaitCursor
        If txtGarnishmentID.Text > "" Then
            strAnswer = "Do you want to Delete this garnishment?"
            strTitle = "Delete Garnishment?"
            intReply = MsgBox(strAnswer, MsgBoxStyle.YesNo Or
                              MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2,
                              strTitle)
            If intReply = vbYes Then
                ' The row is deleted through the M connection, which is reopened first if closed
                ' or broken. The ID has its apostrophes doubled for the SQL literal.
                strSQL = "DELETE FROM Garnishments"
                strSQL = strSQL & " WHERE IdNumber = '" & Replace(txtGarnishmentID.Text, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                    GetConnectionM()
                End If
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString()
                m_strSQL = strSQL
                WriteDataM()
                ' On the store used by WriteData the row is flagged with NeedDelete rather than
                ' removed. The court lookup above likewise skips rows with that flag.
                strSQL = "UPDATE Garnishments SET NeedDelete = True"
                strSQL = strSQL & " WHERE IdNumber = '" & Replace(txtGarnishmentID.Text, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString()
                m_strSQL = strSQL
                WriteData()
                strWhichTable = "Garnishments"
                strReplyID = Replace(txtGarnishmentID.Text, "'", "''")
                ' Removes only untagged DranoRenRI rows for this record, keeping the tagged ones,
                ' before adding the fresh rows below.
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strReplyID & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString()
                m_strSQL = strSQL
                WriteData()
                ' Inserts one DranoRenRI row per configured online user for this record and table.
                ' A count of zero inserts none.
                shoOnLineUsers = p_shoOnlineUsers(p_shoDataBase)
                For shoL = 1 To shoOnLineUsers
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strReplyID & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoL) & "'"
                    strSQL = strSQL & ", '" & strWhichTable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString()
                    m_strSQL = strSQL
                    WriteData()
                Next shoL
            End If
        End If
        DisableGarnishment()
        ClearGarnishment()
        m_shoGarnishmentChanged = 0
        PopGarnishmentList()
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Runs when any of the three fee boxes loses focus. Blank boxes are first set to "$0.00" so
    ''' every part of the sum has a value.
    ''' </summary>
    Private Sub CreditorFees_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAttorneyFees.Leave, txtCreditorFees.Leave, txtPreJudgmentInterest.Leave
        Dim decAmount(3) As Decimal
        m_shoGotError = 0
        If txtCreditorFees.Text = "" Then
            txtCreditorFees.Text = "$0.00"
        End If
        If txtAttorneyFees.Text = "" Then
            txtAttorneyFees.Text = "$0.00"
        End If
        If txtPreJudgmentInterest.Text = "" Then
            txtPreJudgmentInterest.Text = "$0.00"
        End If
        ' Only the box being left is checked for a number. When it passes, the three fees are
        ' summed into txtOJCFees and UpdatePayments is called. Example: 100 + 250.50 + 12.25 gives
        ' "$362.75".
        If IsNumeric(sender.Text) Then
            decAmount(1) = txtCreditorFees.Text
            decAmount(2) = txtAttorneyFees.Text
            decAmount(3) = txtPreJudgmentInterest.Text
            decAmount(1) = decAmount(1) + decAmount(2) + decAmount(3)
            txtOJCFees.Text = FormatCurrency(decAmount(1))
            sender.text = FormatCurrency(sender.text)
            UpdatePayments()
        Else
            MsgBox(sender.Text & " is not a valid currency")
            m_shoGotError = 1
            sender.text = ""
            sender.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Copies a debtor's details into the first garnishment debtor slot. Index 0 takes debtor 1.
    ''' Any other index, -1 included, takes debtor 2.
    ''' </summary>
    Private Sub CboDebtorName1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDebtorName1.SelectedIndexChanged
        Dim strSnapAddress As String
        Dim intX As Short = Me.cboDebtorName1.SelectedIndex
        Select Case intX
            Case 0
                ' Nothing is copied when the source debtor has no street address, so the slot
                ' keeps its previous values.
                If Trim(txtD_ADDRESS1.Text) > "" Then
                    strSnapAddress = Trim(txtD_ADDRESS1.Text)
                    strSnapAddress = strSnapAddress & ", " & Trim(txtD_CITY1.Text)
                    strSnapAddress = strSnapAddress & ", " & Trim(txtD_State1.Text)
                    strSnapAddress = strSnapAddress & " " & Trim(txtD_Zip1.Text)
                    ' The combined "street, city, state zip" text is cut to 60 characters.
                    If Len(strSnapAddress) > 60 Then
                        strSnapAddress = Strings.Left(strSnapAddress, 60)
                    End If
                    txtDebtorAddress1.Text = strSnapAddress
                    txtDebtorSSN1.Text = Trim(txtD_SSN1.Text)
                    txtLast4SSN1.Text = ""
                    ' The last four characters are kept only when the SSN is longer than 3
                    ' characters. Example: "123-45-6789" gives "6789", while "12" leaves the box
                    ' blank.
                    If Len(txtDebtorSSN1.Text) > 3 Then
                        txtLast4SSN1.Text = Strings.Right(txtDebtorSSN1.Text, 4)
                    End If
                    txtDOB1.Text = txtD_DOB1.Text
                    txtDebtorID1.Text = txtIdNumber1.Text
                End If
            Case Else
                If Trim(txtD_ADDRESS2.Text) > "" Then
                    strSnapAddress = Trim(txtD_ADDRESS2.Text)
                    strSnapAddress = strSnapAddress & ", " & Trim(txtD_CITY2.Text)
                    strSnapAddress = strSnapAddress & ", " & Trim(txtD_State2.Text)
                    strSnapAddress = strSnapAddress & " " & Trim(txtD_Zip2.Text)
                    If Len(strSnapAddress) > 60 Then
                        strSnapAddress = Strings.Left(strSnapAddress, 60)
                    End If
                    txtDebtorAddress1.Text = strSnapAddress
                    txtDebtorSSN1.Text = Trim(txtD_SSN2.Text)
                    txtLast4SSN1.Text = ""
                    If Len(txtDebtorSSN1.Text) > 3 Then
                        txtLast4SSN1.Text = Strings.Right(txtDebtorSSN1.Text, 4)
                    End If
                    txtDOB1.Text = txtD_DOB2.Text
                    txtDebtorID1.Text = txtIdNumber2.Text
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same copy as CboDebtorName1_SelectedIndexChanged, with the same index rule and 60-character
    ''' cut, but filling the second garnishment debtor slot.
    ''' </summary>
    Private Sub CboDebtorName2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDebtorName2.SelectedIndexChanged
        Dim strSnapAddress As String
        Dim intX As Short = Me.cboDebtorName2.SelectedIndex
        Select Case intX
            Case 0
                If Trim(txtD_ADDRESS1.Text) > "" Then
                    strSnapAddress = Trim(txtD_ADDRESS1.Text)
                    strSnapAddress = strSnapAddress & ", " & Trim(txtD_CITY1.Text)
                    strSnapAddress = strSnapAddress & ", " & Trim(txtD_State1.Text)
                    strSnapAddress = strSnapAddress & " " & Trim(txtD_Zip1.Text)
                    If Len(strSnapAddress) > 60 Then
                        strSnapAddress = Strings.Left(strSnapAddress, 60)
                    End If
                    txtDebtorAddress2.Text = strSnapAddress
                    txtDebtorSSN2.Text = Trim(txtD_SSN1.Text)
                    txtLast4SSN2.Text = ""
                    If Len(txtDebtorSSN2.Text) > 3 Then
                        txtLast4SSN2.Text = Strings.Right(txtDebtorSSN2.Text, 4)
                    End If
                    txtDOB2.Text = txtD_DOB1.Text
                    txtDebtorID2.Text = txtIdNumber1.Text
                End If
            Case Else
                If Trim(txtD_ADDRESS2.Text) > "" Then
                    strSnapAddress = Trim(txtD_ADDRESS2.Text)
                    strSnapAddress = strSnapAddress & ", " & Trim(txtD_CITY2.Text)
                    strSnapAddress = strSnapAddress & ", " & Trim(txtD_State2.Text)
                    strSnapAddress = strSnapAddress & " " & Trim(txtD_Zip2.Text)
                    If Len(strSnapAddress) > 60 Then
                        strSnapAddress = Strings.Left(strSnapAddress, 60)
                    End If
                    txtDebtorAddress2.Text = strSnapAddress
                    txtDebtorSSN2.Text = Trim(txtD_SSN2.Text)
                    txtLast4SSN2.Text = ""
                    If Len(txtDebtorSSN2.Text) > 3 Then
                        txtLast4SSN2.Text = Strings.Right(txtDebtorSSN2.Text, 4)
                    End If
                    txtDOB2.Text = txtD_DOB2.Text
                    txtDebtorID2.Text = txtIdNumber2.Text
                End If
        End Select
    End Sub
End Class
