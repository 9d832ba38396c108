' Lets the user pick a saved locate from a list and load its settings, field mapping and waterfall
' entries from the POELocates and Waterfall tables, then edit the mapping. Each read sets m_strSQL
' and m_strWhichRead, then calls ReadData, and takes its rows from m_recSelect2. The 1-based
' arrays m_strAvailableName, m_strMyFieldName and m_strMyOrder (slots 1 to 20) are shared state
' behind the two field list boxes. The list boxes skip blank slots, so a list position must be
' turned into an array slot through AvailableSlot. m_shoLocateChanged marks unsaved edits and
' triggers a save prompt before another locate is loaded or a new one is started.
Partial Public Class FrmPaidSearches
    Inherits System.Windows.Forms.Form

    Private Sub GetConnectionX()

        '       Connect to database
        On Error GoTo Err_Open
        ' Static keeps the count across Resume; it is reset once Open succeeds.
        Static shoAttempts As Short
        ' A broken connection is closed first so the next check sees it as Closed and reopens it.
        ' A connection that is already open is left as it is.
        If m_ConnectionX.State = ConnectionState.Broken Then
            m_ConnectionX.Close()
        End If
        If m_ConnectionX.State = ConnectionState.Closed Then m_ConnectionX.Open()

        Cursor.Current = Cursors.Default
        shoAttempts = 0
        Exit Sub

Err_Open:
        ' Once the form is closing out, an error ends the sub with no retry and no prompt.
        If p_shoCloseOut = 1 Then Exit Sub
        shoAttempts = shoAttempts + 1
        ' Resume runs the failing Open again, so failures 1 to 7 retry silently and the eighth
        ' failure reaches the prompt.
        If shoAttempts < 8 Then Resume
        Cursor.Current = Cursors.Default
        ' Choosing Yes does not reset shoAttempts, so after a retry every further failure asks
        ' again at once instead of retrying silently.
        If MsgBox("Your local server is busy. Do you want to try to reconnect?", vbYesNo + vbCritical, "Server Busy - Retry?") = vbNo Then
            MsgBox("You have failed to connect to your local database (ExportLocate.mdb). DraraFen will now close.", vbCritical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' A single click only enables Delete; loading a locate needs a double-click.
    ''' </summary>
    Private Sub LstPOELocateList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPOELocateList.Click
        cmdDeleteLocate.Enabled = True
    End Sub

    Private Sub LstPOELocateList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPOELocateList.DoubleClick

        Dim intIndexSelected As String
        Dim intAnswer As Short

        If lstPOELocateList.SelectedIndex > -1 Then
            ' The flag is cleared before the prompt, so answering No drops the pending edits.
            ' m_shoNoRePop is 1 only while SaveLocate runs.
            If m_shoLocateChanged = 1 Then
                m_shoLocateChanged = 0
                Dim strLocateName = Trim(txtLocateName.Text)
                intAnswer = MsgBox("Do you want to save changes to " & strLocateName & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Save Changes First?")
                If intAnswer = vbYes Then
                    Cursor.Current = Cursors.WaitCursor
                    m_shoNoRePop = 1
                    SaveLocate()
                    m_shoNoRePop = 0
                End If
            End If
            ' The text is read before the selection is cleared, because clearing the selection
            ' empties Text. Double-clicking the locate that is already loaded exits here, after
            ' any save, without reloading.
            intIndexSelected = lstPOELocateList.Text
            lstPOELocateList.SelectedIndex = -1
            If m_strOldLocateName = intIndexSelected Then Exit Sub
            cmdSaveLocate.Enabled = False
            cmdDeleteLocate.Enabled = False
            DisableLocateFields()
            m_strRecordID = intIndexSelected
            ' Keeps only the text after the last "#", e.g. "Smith#POE#A17" becomes "POE#A17" and
            ' then "A17". With no "#", InStr gives 0, Right keeps the whole string and the loop
            ' ends after one pass.
            Do
                m_strRecordID = Strings.Right(m_strRecordID, Len(m_strRecordID) - InStr(m_strRecordID, "#"))
            Loop While InStr(m_strRecordID, "#") <> 0
            Cursor.Current = Cursors.WaitCursor
            m_strOldLocateName = intIndexSelected

            '   Load Locates Available
            PopulatePOELocateList()
            ' The order matters: the list is reloaded, then the fields are cleared, then the
            ' arrays and field lists are filled for m_strRecordID, then the controls and waterfall
            ' are loaded, and only then is editing enabled.
            ClearLocateFields()
            PopulateFieldList()
            PopulateLocateFields()
            EnableLocateFields()
            lstPOELocateList.Enabled = True
            m_shoLocateChanged = 0
        End If
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateFieldList()

        '   Load Available Fields List Box
        lstAvailableName.Items.Clear()
        lstMyFieldName.Items.Clear()
        ' Reads the POELocates row for the current record ID and online ID, skipping rows marked
        ' for deletion. Single quotes are doubled so the values stay inside the SQL string
        ' literals. Only row 0 is used.
        m_strSQL = "SELECT POELocates.* FROM POELocates" &
                   " WHERE RecordID = '" & Replace(m_strRecordID, "'", "''") & "'" &
                   " AND (NeedDelete = FALSE OR NeedDelete IS NULL)" &
                   " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        ' Stores the current source line number, taken from debug symbols, in m_strErrorLine
        ' before the read.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "2"
        ReadData()

        ' With no matching row, the arrays keep their earlier values while both list boxes stay
        ' empty.
        If m_recSelect2.Rows.Count > 0 Then
            Dim shoIndex1 As Short
            For shoIndex1 = 1 To 20
                Dim strHold As String
                ' Builds a two-digit column suffix: slot 7 gives "07", and slot 12 gives "012",
                ' which Right cuts to "12". This matches columns such as AvailableName01 through
                ' AvailableName20.
                strHold = "0" & Trim(CStr(shoIndex1))
                strHold = Strings.Right(strHold, 2)
                m_strAvailableName(shoIndex1) = Trim(m_recSelect2.Rows(0).Item("AvailableName" & strHold).ToString)
                ' Blank slots 13 to 20 get placeholder names, e.g. slot 15 becomes
                ' Unused_BlankField_3, the same names CmdNewLocate assigns. Blank slots 1 to 12
                ' stay blank and are left out of the list.
                If shoIndex1 > 12 And m_strAvailableName(shoIndex1) = "" Then
                    m_strAvailableName(shoIndex1) = "Unused_BlankField_" & Trim(CStr(shoIndex1 - 12))
                End If
                m_strMyFieldName(shoIndex1) = Trim(m_recSelect2.Rows(0).Item("MyFieldName" & strHold).ToString)
                ' Only non-empty names are listed, so once a slot is blank, list positions no
                ' longer match slot numbers.
                If m_strAvailableName(shoIndex1) > "" Then
                    lstAvailableName.Items.Add(m_strAvailableName(shoIndex1))
                End If
                If m_strMyFieldName(shoIndex1) > "" Then
                    lstMyFieldName.Items.Add(m_strMyFieldName(shoIndex1))
                End If
                ' MyOrder is kept only in the array; no list shows it.
                m_strMyOrder(shoIndex1) = Trim(m_recSelect2.Rows(0).Item("MyOrder" & strHold).ToString)
            Next shoIndex1
        End If

    End Sub

    Private Sub PopulateLocateFields()

        '    Load Locate Fields
        Cursor.Current = Cursors.WaitCursor
        ' Runs the same POELocates query again to fill the text boxes and option controls from row
        ' 0.
        m_strSQL = "SELECT POELocates.* FROM POELocates" &
                   " WHERE RecordID = '" & Replace(m_strRecordID, "'", "''") & "'" &
                   " AND (NeedDelete = FALSE OR NeedDelete IS NULL)" &
                   " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "2"
        ReadData()
        If m_recSelect2.Rows.Count > 0 Then
            txtLocateName.Text = Trim(m_recSelect2.Rows(0).Item("LocateName").ToString)
            txtNumberofdays.Text = Trim(m_recSelect2.Rows(0).Item("NumberofDays").ToString)
            txtNumberOnList.Text = Trim(m_recSelect2.Rows(0).Item("NumberOnList").ToString)
            txtMinNumber.Text = Trim(m_recSelect2.Rows(0).Item("MinNumber").ToString)
            txtExtraNumber.Text = Trim(m_recSelect2.Rows(0).Item("ExtraNumber").ToString)
            txtExtraName.Text = Trim(m_recSelect2.Rows(0).Item("ExtraName").ToString)
            txtDaysOnList.Text = Trim(m_recSelect2.Rows(0).Item("DaysOnList").ToString)
            txtRemarks.Text = Trim(m_recSelect2.Rows(0).Item("Remarks").ToString)
            txtBalanceDue.Text = Trim(m_recSelect2.Rows(0).Item("BalanceDue").ToString)
            ' A missing balance is shown as "$0.00" rather than left empty.
            If txtBalanceDue.Text = "" Then txtBalanceDue.Text = "$0.00"
            ' Every check and radio box is reset first so values from the previously loaded locate
            ' do not carry over. A box is then checked only when its column text reads "True" in
            ' any case, so a null column (which gives "") leaves it unchecked.
            chkNoUsePaidList.Checked = False
            chkNoUseOnOther.Checked = False
            chkNeedAddress.Checked = False
            chkNeedSSN.Checked = False
            rdoTypePOE.Checked = False
            rdoTypeBank.Checked = False
            rdoTypeSkip.Checked = False
            chkDoCollection.Checked = False
            chkDoJudgment.Checked = False
            Dim strString1 As String
            strString1 = Trim(m_recSelect2.Rows(0).Item("NoUsePaidList").ToString)
            If UCase(strString1) = UCase("True") Then chkNoUsePaidList.Checked = True
            strString1 = Trim(m_recSelect2.Rows(0).Item("NoUseOnOther").ToString)
            If UCase(strString1) = UCase("True") Then chkNoUseOnOther.Checked = True
            strString1 = Trim(m_recSelect2.Rows(0).Item("NeedAddress").ToString)
            If UCase(strString1) = UCase("True") Then chkNeedAddress.Checked = True
            strString1 = Trim(m_recSelect2.Rows(0).Item("NeedSSN").ToString)
            If UCase(strString1) = UCase("True") Then chkNeedSSN.Checked = True
            strString1 = Trim(m_recSelect2.Rows(0).Item("TypePOE").ToString)
            If UCase(strString1) = UCase("True") Then rdoTypePOE.Checked = True
            strString1 = Trim(m_recSelect2.Rows(0).Item("TypeBank").ToString)
            If UCase(strString1) = UCase("True") Then rdoTypeBank.Checked = True
            strString1 = Trim(m_recSelect2.Rows(0).Item("TypeSkip").ToString)
            If UCase(strString1) = UCase("True") Then rdoTypeSkip.Checked = True
            strString1 = Trim(m_recSelect2.Rows(0).Item("DoCollection").ToString)
            If UCase(strString1) = UCase("True") Then chkDoCollection.Checked = True
            strString1 = Trim(m_recSelect2.Rows(0).Item("DoJudgment").ToString)
            If UCase(strString1) = UCase("True") Then chkDoJudgment.Checked = True
        End If

        '   Process the WaterFall
        PopulateWaterfall()
        ' Cleared after the controls and waterfall are filled, so a fresh load is not treated as
        ' an unsaved change.
        m_shoLocateChanged = 0
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateWaterfall()

        '   Load Prior Locates
        lstWaterfallNames.Items.Clear()
        lstWaterfallIDs.Items.Clear()
        ' Lists the Waterfall entries whose POELocatesRI is the current record, with no ORDER BY,
        ' so they appear in the order the rows are returned.
        m_strSQL = "SELECT WaterfallPOELocatesRI, WaterfallLocateName FROM Waterfall" &
                   " WHERE POELocatesRI = '" & Replace(m_strRecordID, "'", "''") & "'" &
                   " AND (NeedDelete = FALSE OR NeedDelete IS NULL)" &
                   " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "2"
        ReadData()
        If m_recSelect2.Rows.Count > 0 Then
            Dim shoLoop As Short
            Dim strHold As String
            ' IDs and names are added in step, so position i in lstWaterfallIDs belongs to
            ' position i in lstWaterfallNames.
            For shoLoop = 0 To m_recSelect2.Rows.Count - 1
                strHold = Trim(m_recSelect2.Rows(shoLoop).Item("WaterfallPOELocatesRI").ToString)
                lstWaterfallIDs.Items.Add(strHold)
                strHold = Trim(m_recSelect2.Rows(shoLoop).Item("WaterfallLocateName").ToString)
                lstWaterfallNames.Items.Add(strHold)
            Next shoLoop
        End If

    End Sub

    Private Sub CmdNewLocate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewLocate.Click

        Dim intAnswer As Short
        Dim shoIndex1 As Short
        ' Edits are offered for saving only when the changed flag is set.
        If m_shoLocateChanged = 1 Then
            intAnswer = MsgBox("Do you want to save your changes?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Save Locate?")
            If intAnswer = vbYes Then SaveLocate()
        End If
        ClearLocateFields()
        ' Slots 1 to 12 get the standard field names and slots 13 to 20 get the placeholders, so
        ' every slot is filled and list position n is slot n+1.
        m_strAvailableName(1) = "FlowThrough"
        m_strAvailableName(2) = "Full_Name"
        m_strAvailableName(3) = "Last_Name"
        m_strAvailableName(4) = "First_Middle_Name"
        m_strAvailableName(5) = "Address"
        m_strAvailableName(6) = "City"
        m_strAvailableName(7) = "State"
        m_strAvailableName(8) = "Zip_Code"
        m_strAvailableName(9) = "SSN"
        m_strAvailableName(10) = "DOB"
        m_strAvailableName(11) = "Phone_1"
        m_strAvailableName(12) = "Phone_2"
        m_strAvailableName(13) = "Unused_BlankField_1"
        m_strAvailableName(14) = "Unused_BlankField_2"
        m_strAvailableName(15) = "Unused_BlankField_3"
        m_strAvailableName(16) = "Unused_BlankField_4"
        m_strAvailableName(17) = "Unused_BlankField_5"
        m_strAvailableName(18) = "Unused_BlankField_6"
        m_strAvailableName(19) = "Unused_BlankField_7"
        m_strAvailableName(20) = "Unused_BlankField_8"
        ' An empty record ID detaches the form from the locate that was loaded before.
        m_strRecordID = ""
        For shoIndex1 = 1 To 20
            m_strMyFieldName(shoIndex1) = ""
            m_strMyOrder(shoIndex1) = ""
            If m_strAvailableName(shoIndex1) > "" Then
                lstAvailableName.Items.Add(m_strAvailableName(shoIndex1))
            End If
        Next shoIndex1
        EnableLocateFields()
        txtLocateName.Focus()

    End Sub

    Private Sub LstAvailable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstAvailableName.Click

        ' Remembers the clicked entry's array slot so CmdRename knows which slot to rename.
        txtRename.Text = lstAvailableName.Text
        ' Stored 1-based to match the arrays.
        m_shoAvailableIndex = AvailableSlot()
        cmdRename.Enabled = True

    End Sub

    Private Function AvailableSlot() As Short

        ' Blank slots are skipped in the list, so the selected list position is counted against
        ' the non-blank slots to find the 1-based array slot; 0 when nothing is selected.
        Dim shoSlot As Short
        Dim shoSeen As Short = -1
        ' Example: if slot 3 is blank, list position 2 counts slots 1, 2 and 4 and returns 4. With
        ' no selection the index is -1, which never matches, so the result is 0.
        For shoSlot = 1 To 20
            If m_strAvailableName(shoSlot) > "" Then
                shoSeen = shoSeen + 1
                If shoSeen = lstAvailableName.SelectedIndex Then Return shoSlot
            End If
        Next shoSlot
        Return 0

    End Function

    Private Sub LstAvailable_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstAvailableName.DoubleClick

        Dim shoIndex As Short
        Dim shoOpen As Short
        shoOpen = 1
        Dim strHold As String
        If lstAvailableName.SelectedIndex > -1 Then
            strHold = lstAvailableName.Text
            ' A field already in the mapped list is not added again. Save is still enabled and the
            ' changed flag still set, even for a duplicate.
            If lstMyFieldName.Items.Count > 0 Then
                For shoIndex = 0 To lstMyFieldName.Items.Count - 1
                    If strHold = lstMyFieldName.Items.Item(shoIndex) Then
                        shoOpen = 0
                    End If
                Next shoIndex
            End If
            If shoOpen = 1 Then
                ' New mappings fill the next slot after the existing ones, e.g. with two mapped
                ' fields, double-clicking City (available slot 6) writes slot 3 with MyOrder "6".
                shoIndex = lstMyFieldName.Items.Count + 1
                lstMyFieldName.Items.Add(strHold)
                m_strMyFieldName(shoIndex) = strHold
                ' The selection in lstAvailableName is still the double-clicked entry, so
                ' AvailableSlot returns that entry's slot number.
                m_strMyOrder(shoIndex) = CStr(AvailableSlot())
            End If
            cmdSaveLocate.Enabled = True
            m_shoLocateChanged = 1
        End If

    End Sub

    Private Sub CmdRename_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRename.Click

        If Trim(txtRename.Text) = "" Then Exit Sub
        Dim shoIndex As Short
        Dim shoIndex2 As Short
        Dim strString1 As String
        Dim shoAsc As Short
        Dim shoDoNot As Short
        Dim strOldName As String
        strString1 = Trim(txtRename.Text)
        ' Each character is upper-cased and must be A-Z (65 to 90), 0-9 (48 to 57) or underscore
        ' (95). For example, "Zip Code" is rejected because of the space (32).
        For shoIndex = 1 To Len(strString1)
            Dim strString2 = UCase(Mid(strString1, shoIndex, 1))
            shoAsc = Asc(strString2)
            If shoAsc < 65 Or shoAsc > 90 Then
                If (shoAsc < 48 Or shoAsc > 57) And shoAsc <> 95 Then shoDoNot = 1
            End If
        Next shoIndex
        If shoDoNot = 1 Then
            MsgBox("You can only use upper and lower case letters A-Z or numbers 0-9. No spaces or characters (other than underscore _).", MsgBoxStyle.Critical)
            txtRename.Focus()
            Exit Sub
        End If

        '   Load Available Fields List Box
        strOldName = m_strAvailableName(m_shoAvailableIndex)
        m_strAvailableName(m_shoAvailableIndex) = Trim(txtRename.Text)
        For shoIndex2 = 1 To 20
            If m_strMyFieldName(shoIndex2) = strOldName Then
                m_strMyFieldName(shoIndex2) = Trim(txtRename.Text)
            End If
        Next shoIndex2
        txtRename.Text = ""

        '       Fill Available Fields listbox
        lstAvailableName.Items.Clear()
        lstMyFieldName.Items.Clear()
        For shoIndex2 = 1 To 20
            If m_strAvailableName(shoIndex2) > "" Then
                lstAvailableName.Items.Add(m_strAvailableName(shoIndex2))
            End If
            If m_strMyFieldName(shoIndex2) > "" Then
                lstMyFieldName.Items.Add(m_strMyFieldName(shoIndex2))
            End If
        Next shoIndex2
        m_shoLocateChanged = 1

    End Sub

End Class
