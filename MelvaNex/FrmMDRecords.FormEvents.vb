' Drives a record-editing form for the MarylandDataClient table. On Shown it decides from the
' company ID whether the user may open the form and which table to use; on close it releases
' connections and either returns to the menu or shuts the start-up form. Double-clicking an entry
' in any of the four lists pulls a record key from the entry text, offers to save pending edits,
' then clears, enables and refills the text boxes from the database. SaveRecord and PopulateFields
' share m_strDatabase, m_ConnectionMD and the m_shoFieldsChanged flag, and PopulateFields reads
' its key from txtAutoNumber, so that box must be set before it runs.
Imports System.Data.OleDb

Partial Public Class FrmMDRecords
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can attach to it; lstMain is one of four
    ''' lists that share the double-click handler.
    ''' </summary>
    Public WithEvents lstMain As System.Windows.Forms.ListBox
    Public WithEvents cmdExit As System.Windows.Forms.Button

    ''' <summary>
    ''' Shows the wait cursor while SetResolution runs, and DoEvents lets pending painting finish
    ''' before the form is shown.
    ''' </summary>
    Private Sub frmRPMDRecords_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        SetResolution()

        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Runs once the form is first displayed: it maximizes the form, picks m_shoDatabase and
    ''' m_strDatabase from the company ID, then either closes the form or styles the buttons.
    ''' </summary>
    Private Sub frmRPMDRecords_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized

        m_shoDatabase = 0
        m_strDatabase = ""
        If p_strCompanyID = p_strBrisanixID Then m_strDatabase = "MarylandDataClient"

        m_shoDatabase = 0
        If p_strCompanyID = p_strBrisanixID Then
            ' p_strOnlineID(3) > "" is a string comparison that is true for any non-empty value,
            ' so an empty slot leaves m_shoDatabase at 0.
            If m_strDatabase = "MarylandDataClient" And p_strOnlineID(3) > "" Then
                m_shoDatabase = 2
            End If
        End If

        ' For the p_strHankID company the table name is still empty at this point; it is filled in
        ' further down, after the access check.
        If p_strCompanyID = p_strHankID Then m_shoDatabase = 1

        ' Only the Brisanix company with slot 3 of p_strOnlineID filled in (2) or the Hank company
        ' (1) gets past here. Closing from Shown still raises FormClosed, which reopens the menu
        ' or closes the start-up form.
        If m_shoDatabase = 0 Then
            Me.Close()
            Exit Sub
        End If

        If p_strCompanyID = p_strBrisanixID Then
            'do not change
        ElseIf p_strCompanyID = p_strHankID Then
            ' cmdGarrinix is made visible only on this branch; for the p_strBrisanixID company its
            ' visibility is not changed here.
            m_strDatabase = "MarylandDataClient"
            cmdGarrinix.Visible = True
        End If

        ' Last guard before use: without a table name, the SQL built in SaveRecord and
        ' PopulateFields would have no table, so the form closes instead.
        If m_strDatabase = "" Then
            MsgBox("There is an issue as to which database you are trying to get into! Bye Bye!", MsgBoxStyle.Critical)
            Me.Close()
            Exit Sub
        End If

        ' The hover handlers set BackColor back to p_clrBackColorDefault on MouseLeave, so this
        ' starting color must match it for buttons to return to their original look.
        cmdExit.BackColor = p_clrBackColorDefault
        cmdSkip.BackColor = p_clrBackColorDefault
        cmdStats.BackColor = p_clrBackColorDefault
        cmdHide.BackColor = p_clrBackColorDefault
        cmdFind.BackColor = p_clrBackColorDefault
        cmdSave.BackColor = p_clrBackColorDefault
        cmdDelete.BackColor = p_clrBackColorDefault
        cmdMain.BackColor = p_clrBackColorDefault
        cmdMain1.BackColor = p_clrBackColorDefault
        cmdMain2.BackColor = p_clrBackColorDefault
        cmdProcess.BackColor = p_clrBackColorDefault
        cmdGarrinix.BackColor = p_clrBackColorDefault
        cmdProcessSkip.BackColor = p_clrBackColorDefault
        cmdProcessDelete.BackColor = p_clrBackColorDefault
        cmdProcDone.BackColor = p_clrBackColorDefault
        cmdCorporate.BackColor = p_clrBackColorDefault
        cmdProcessCorporation.BackColor = p_clrBackColorDefault

        cmdProcessSkip.ForeColor = p_clrFontColorDefault
        cmdProcessDelete.ForeColor = p_clrFontColorDefault
        cmdExit.ForeColor = p_clrFontColorDefault
        cmdSkip.ForeColor = p_clrFontColorDefault
        cmdStats.ForeColor = p_clrFontColorDefault
        cmdHide.ForeColor = p_clrFontColorDefault
        cmdFind.ForeColor = p_clrFontColorDefault
        cmdSave.ForeColor = p_clrFontColorDefault
        cmdDelete.ForeColor = p_clrFontColorDefault
        cmdMain.ForeColor = p_clrFontColorDefault
        cmdMain1.ForeColor = p_clrFontColorDefault
        cmdMain2.ForeColor = p_clrFontColorDefault
        cmdProcess.ForeColor = p_clrFontColorDefault
        cmdGarrinix.ForeColor = p_clrFontColorDefault
        cmdProcDone.ForeColor = p_clrFontColorDefault
        cmdCorporate.ForeColor = p_clrFontColorDefault
        cmdProcessCorporation.ForeColor = p_clrFontColorDefault
    End Sub
    ''' <summary>
    ''' Connections are released before either navigation step; p_shoCloseOut = 1 closes FrmStartUp,
    ''' and any other value shows FrmMDMenu again.
    ''' </summary>
    Private Sub frmRPMDRecords_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseConnections()
        If p_shoCloseOut = 1 Then
            FrmStartUp.Close()
        Else
            FrmMDMenu.Show()
        End If
    End Sub
    ''' <summary>
    ''' Sender is typed Object, so Sender.BackColor is resolved late-bound at run time; this needs
    ''' Option Strict Off and a sender with a BackColor property, which the listed buttons have.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdHide.MouseLeave, cmdFind.MouseLeave, _
            cmdStats.MouseLeave, cmdGarrinix.MouseLeave, _
            cmdCorporate.MouseLeave, cmdProcessCorporation.MouseLeave, cmdProcDone.MouseLeave, _
            cmdProcessSkip.MouseLeave, cmdProcessDelete.MouseLeave, cmdProcess.MouseLeave, cmdMain.MouseLeave, _
            cmdDelete.MouseLeave, cmdSave.MouseLeave, cmdMain1.MouseLeave, cmdMain2.MouseLeave, cmdSkip.MouseLeave, _
            cmdSearch.MouseLeave, cmdExit.MouseLeave

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Sender.BackColor = p_clrBackColorDefault
    End Sub
    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer is over a button, so the hand cursor and
    ''' highlight are reapplied on each move until MouseLeave restores them.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdFind.MouseMove, cmdHide.MouseMove, _
            cmdCorporate.MouseMove, cmdProcessCorporation.MouseMove, cmdProcDone.MouseMove, _
            cmdProcessSkip.MouseMove, cmdProcessDelete.MouseMove, cmdProcess.MouseMove, cmdStats.MouseMove, _
            cmdDelete.MouseMove, cmdSave.MouseMove, cmdMain2.MouseMove, cmdMain1.MouseMove, cmdMain.MouseMove, cmdGarrinix.MouseMove, cmdSkip.MouseMove, _
            cmdSearch.MouseMove, cmdExit.MouseMove

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Hand
        Sender.backcolor = p_clrBackColorMove
    End Sub
    ''' <summary>
    ''' A single click only arms the record buttons; the record itself is loaded by the double-click
    ''' handler, which switches these same buttons off again.
    ''' </summary>
    Private Sub lstMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMain.Click

        If lstMain.SelectedIndex > -1 Then
            cmdDelete.Enabled = True
            cmdSkip.Enabled = True
            cmdCorporate.Enabled = True
            cmdMain.Enabled = False
            cmdMain1.Enabled = False
            cmdMain2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Selecting in lstCorporation allows only cmdMain2 and turns off the buttons that
    ''' lstMain_Click turns on, so clicking one list undoes the other's button state.
    ''' </summary>
    Private Sub lstCorporation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCorporation.Click

        If lstCorporation.SelectedIndex > -1 Then
            cmdMain2.Enabled = True
            cmdDelete.Enabled = False
            cmdSkip.Enabled = False
            cmdCorporate.Enabled = False
            cmdMain1.Enabled = False
            cmdMain.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shared by lstDelete, lstCorporation, lstSkip and lstMain; sender is used late-bound, so
    ''' SelectedIndex, text and Enabled are read from whichever list raised the event.
    ''' </summary>
    Private Sub lstMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDelete.DoubleClick, lstCorporation.DoubleClick, lstSkip.DoubleClick, lstMain.DoubleClick

        Dim strAutoNumber As String = ""

        If sender.SelectedIndex > -1 Then
            strAutoNumber = sender.text

            ' Strips everything up to and including each '#' in turn, keeping the text after the
            ' last one as the key: "A#B#77" becomes "B#77", then "77". An entry with no '#' keeps
            ' its whole text, because InStr returns 0 and Right then takes the full length; the
            ' body always runs once before the test.
            Do
                strAutoNumber = Microsoft.VisualBasic.Right(strAutoNumber, Microsoft.VisualBasic.Len(strAutoNumber) - InStr(strAutoNumber, "#"))
            Loop Until InStr(strAutoNumber, "#") = 0

            ' Double-clicking the record already shown does nothing; leaving here also skips the
            ' button reset and cursor restore at the end.
            If txtAutoNumber.Text = strAutoNumber Then Exit Sub

            ' The flag is cleared before the question is asked, so answering No drops the pending
            ' edits: the boxes are cleared and reloaded below either way.
            If m_shoFieldsChanged = 1 Then
                m_shoFieldsChanged = 0
                cmdSave.Enabled = False
                Dim strFirmName As String = Trim(txtJCName.Text)
                Dim strMessage As String = "Do you want to save changes to " & strFirmName & "?"
                Dim strTitle As String = "Save Changes First?"
                Dim response As Microsoft.VisualBasic.MsgBoxResult = MsgBox(strMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, strTitle)
                If response = MsgBoxResult.Yes Then
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    ' The list is disabled during the save so it takes no further clicks; once
                    ' both lstDelete and lstSkip are empty, PopulateMenu is called.
                    sender.Enabled = False
                    SaveRecord()
                    If lstDelete.Items.Count = 0 And lstSkip.Items.Count = 0 Then PopulateMenu()
                    sender.Enabled = True
                End If
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' ClearFields also empties txtAutoNumber, so the new key is written after it and
            ' before PopulateFields, which reads its key from that box.
            ClearFields()
            txtAutoNumber.Text = strAutoNumber
            EnableFields()
            PopulateFields()
        End If

        ' Runs after a load and also when the sender had no selection, leaving the record buttons
        ' off until a list is single-clicked again.
        cmdDelete.Enabled = False
        cmdSkip.Enabled = False
        cmdCorporate.Enabled = False
        cmdMain.Enabled = False
        cmdMain1.Enabled = False
        cmdMain2.Enabled = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Writes the text boxes back to the row whose AutoNumber equals txtAutoNumber, and does
    ''' nothing when no record is loaded. Every value goes into one UPDATE built by concatenation,
    ''' each as a quoted string literal after its single quotes are doubled.
    ''' </summary>
    Private Sub SaveRecord()
        If txtAutoNumber.Text = "" Then Exit Sub

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim strUpdate As String = ""
        ' Indexes 1 to 20 hold the values in the same order as the SET list below; index 0 is not
        ' used.
        Dim strData(20) As String
        Dim X As Long = 0
        Dim l As Long = 0
        Dim strFieldName As String = ""
        Dim strTemp As String = ""
        Dim strChar As String = ""

        strData(1) = Trim((txtCaseNumber.Text))
        strData(2) = Trim((txtJCName.Text))
        strData(3) = Trim((txtJCNameLine2Notes.Text))
        strData(4) = Trim((txtJCAddress.Text))
        strData(5) = Trim((txtJCCity.Text))
        strData(6) = Trim((txtJCState.Text))
        strData(7) = Trim((txtJCZip.Text))
        strData(8) = Trim((txtJCPhone.Text))
        strData(9) = Trim((txtJDName.Text))
        strData(10) = Trim((txtJDNameLine2Notes.Text))
        strData(11) = Trim((txtJDAddress.Text))
        strData(12) = Trim((txtJDCity.Text))
        strData(13) = Trim((txtJDState.Text))
        strData(14) = Trim((txtJDZip.Text))
        strData(15) = Trim((txtJDPhone.Text))
        strData(16) = Trim((txtAwardDate.Text))
        strData(17) = Trim((txtAwardAmount.Text))
        strData(18) = Trim((txtLienDate.Text))
        strData(19) = Trim((txtRenewalDate.Text))
        strData(20) = Trim((txtRenewalLienDate.Text))

        ' Doubling keeps each value inside its SQL string literal: it's becomes it''s, which the
        ' database reads back as it's.
        For l = 1 To 20
            strFieldName = strData(l)
            If InStr(strFieldName, "'") > 0 Then
                strTemp = ""
                For X = 1 To Len(strFieldName) 'Replaces linking single quote with two single quotes
                    strChar = Mid(strFieldName, X, 1)
                    If strChar = "'" Then strTemp = strTemp & "'"
                    strTemp = strTemp & strChar
                Next X
                strData(l) = strTemp
            End If
        Next l

        Dim strCaseNumber As String = (strData(1))
        Dim strJCName As String = (strData(2))
        Dim strJCNameLine2Notes As String = (strData(3))
        Dim strJCAddress As String = (strData(4))
        Dim strJCCity As String = (strData(5))
        Dim strJCState As String = (strData(6))
        Dim strJCZip As String = (strData(7))
        Dim strJCPhone As String = (strData(8))
        Dim strJDName As String = (strData(9))
        Dim strJDNameLine2Notes As String = (strData(10))
        Dim strJDAddress As String = (strData(11))
        Dim strJDCity As String = (strData(12))
        Dim strJDState As String = (strData(13))
        Dim strJDZip As String = (strData(14))
        Dim strJDPhone As String = (strData(15))
        Dim strAwardDate As String = (strData(16))
        Dim strAwardAmount As String = (strData(17))
        Dim strLienDate As String = (strData(18))
        Dim strRenewalDate As String = (strData(19))
        Dim strRenewalLienDate As String = (strData(20))

        ' AwardAmount is written as the box shows it, which after PopulateFields is
        ' currency-formatted text; txtJCIdNumber and txtJDIdNumber are loaded but are not part of
        ' this statement.
        strUpdate = "UPDATE " & m_strDatabase & " SET"
        strUpdate = strUpdate & " CaseNumber = '" & strCaseNumber & "'"
        strUpdate = strUpdate & ", JCName = '" & strJCName & "'"
        strUpdate = strUpdate & ", JCNameLine2Notes = '" & strJCNameLine2Notes & "'"
        strUpdate = strUpdate & ", JCAddress = '" & strJCAddress & "'"
        strUpdate = strUpdate & ", JCCity = '" & strJCCity & "'"
        strUpdate = strUpdate & ", JCState = '" & strJCState & "'"
        strUpdate = strUpdate & ", JCZip = '" & strJCZip & "'"
        strUpdate = strUpdate & ", JCPhone = '" & strJCPhone & "'"
        strUpdate = strUpdate & ", JDName = '" & strJDName & "'"
        strUpdate = strUpdate & ", JDNameLine2Notes = '" & strJDNameLine2Notes & "'"
        strUpdate = strUpdate & ", JDAddress = '" & strJDAddress & "'"
        strUpdate = strUpdate & ", JDCity = '" & strJDCity & "'"
        strUpdate = strUpdate & ", JDState = '" & strJDState & "'"
        strUpdate = strUpdate & ", JDZip = '" & strJDZip & "'"
        strUpdate = strUpdate & ", JDPhone = '" & strJDPhone & "'"
        strUpdate = strUpdate & ", AwardDate = '" & strAwardDate & "'"
        strUpdate = strUpdate & ", AwardAmount = '" & strAwardAmount & "'"
        strUpdate = strUpdate & ", LienDate = '" & strLienDate & "'"
        strUpdate = strUpdate & ", RenewalDate = '" & strRenewalDate & "'"
        strUpdate = strUpdate & ", RenewalLienDate = '" & strRenewalLienDate & "'"
        ' The key is compared as quoted text, with its quotes doubled in the same way as the data
        ' values.
        strUpdate = strUpdate & " WHERE AutoNumber = '" & Replace(txtAutoNumber.Text, "'", "''") & "';"

        ' Reopens the shared connection before the write when it is closed or broken.
        If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then GetConnectionMD()

        ' StackFrame(True) requests file information; GetFileLineNumber gives 0 when no debug
        ' symbols are available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()  'Returns the line in code that is running
        ' WriteDataMD takes no arguments, so the statement is placed in m_strSQL just before the
        ' call.
        m_strSQL = strUpdate
        WriteDataMD()

        ' Clearing the flag after the write keeps the next double-click from asking to save the
        ' same edits again.
        m_shoFieldsChanged = 0
        cmdSave.Enabled = False

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Blanks every record box, the two IdNumber boxes included, then marks the form unchanged and
    ''' disables cmdSave; DoEvents lets the cleared boxes repaint before the database read that
    ''' follows in the double-click handler.
    ''' </summary>
    Private Sub ClearFields()
        txtAutoNumber.Text = ""
        txtCaseNumber.Text = ""
        txtJCName.Text = ""
        txtJCNameLine2Notes.Text = ""
        txtJCAddress.Text = ""
        txtJCCity.Text = ""
        txtJCState.Text = ""
        txtJCZip.Text = ""
        txtJCPhone.Text = ""
        txtJDName.Text = ""
        txtJDNameLine2Notes.Text = ""
        txtJDAddress.Text = ""
        txtJDCity.Text = ""
        txtJDState.Text = ""
        txtJDZip.Text = ""
        txtJDPhone.Text = ""
        txtAwardDate.Text = ""
        txtAwardAmount.Text = ""
        txtLienDate.Text = ""
        txtRenewalDate.Text = ""
        txtRenewalLienDate.Text = ""

        txtJCIdNumber.Text = ""
        txtJDIdNumber.Text = ""

        m_shoFieldsChanged = 0
        cmdSave.Enabled = False
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Locks the same set of boxes that ClearFields empties, txtAutoNumber included, and lets the
    ''' change repaint.
    ''' </summary>
    Private Sub DisableFields()


        txtAutoNumber.Enabled = False
        txtCaseNumber.Enabled = False
        txtJCName.Enabled = False
        txtJCNameLine2Notes.Enabled = False
        txtJCAddress.Enabled = False
        txtJCCity.Enabled = False
        txtJCState.Enabled = False
        txtJCZip.Enabled = False
        txtJCPhone.Enabled = False
        txtJDName.Enabled = False
        txtJDNameLine2Notes.Enabled = False
        txtJDAddress.Enabled = False
        txtJDCity.Enabled = False
        txtJDState.Enabled = False
        txtJDZip.Enabled = False
        txtJDPhone.Enabled = False
        txtAwardDate.Enabled = False
        txtAwardAmount.Enabled = False
        txtLienDate.Enabled = False
        txtRenewalDate.Enabled = False
        txtRenewalLienDate.Enabled = False

        txtJCIdNumber.Enabled = False
        txtJDIdNumber.Enabled = False
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Counterpart of DisableFields; the double-click handler calls it after ClearFields so the
    ''' newly loaded record can be edited.
    ''' </summary>
    Private Sub EnableFields()


        txtAutoNumber.Enabled = True
        txtCaseNumber.Enabled = True
        txtJCName.Enabled = True
        txtJCNameLine2Notes.Enabled = True
        txtJCAddress.Enabled = True
        txtJCCity.Enabled = True
        txtJCState.Enabled = True
        txtJCZip.Enabled = True
        txtJCPhone.Enabled = True
        txtJDName.Enabled = True
        txtJDNameLine2Notes.Enabled = True
        txtJDAddress.Enabled = True
        txtJDCity.Enabled = True
        txtJDState.Enabled = True
        txtJDZip.Enabled = True
        txtJDPhone.Enabled = True
        txtAwardDate.Enabled = True
        txtAwardAmount.Enabled = True
        txtLienDate.Enabled = True
        txtRenewalDate.Enabled = True
        txtRenewalLienDate.Enabled = True
        txtJCIdNumber.Enabled = True
        txtJDIdNumber.Enabled = True
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Loads the row whose AutoNumber matches txtAutoNumber into the boxes, reusing the shared
    ''' adapter field and the m_recSelect2 table. OleDb binds the ? placeholder by position, so the
    ''' name given to AddWithValue has no effect on the match.
    ''' </summary>
    Private Sub PopulateFields()
        Dim strSQL As String = ""

        strSQL = "SELECT " + m_strDatabase + ".* FROM " & m_strDatabase

        strSQL = strSQL + " WHERE AutoNumber = ?;"

        If m_ConnectionMD.State = ConnectionState.Closed Or m_ConnectionMD.State = ConnectionState.Broken Then GetConnectionMD()
        ' If the connection is still not open after one reconnect attempt, the boxes stay as they
        ' were (blank when called from the double-click handler) and the change flag is not reset.
        If m_ConnectionMD.State <> ConnectionState.Open Then Exit Sub

        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionMD)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@AutoNumber", txtAutoNumber.Text)

        ' Fill adds rows to an existing table, so clearing it first keeps the previous record's
        ' row from being read as Rows(0).
        m_recSelect2.Clear()
        m_daDataAdapter.Fill(m_recSelect2)

        ' Only the first matching row is shown; with no match the boxes keep their cleared values.
        If m_recSelect2.Rows.Count > 0 Then
            txtAutoNumber.Text = Trim(m_recSelect2.Rows(0).Item("AutoNumber").ToString) 'AutoNumber
            txtCaseNumber.Text = Trim(m_recSelect2.Rows(0).Item("CaseNumber").ToString) 'CaseNumber
            txtJCName.Text = Trim(m_recSelect2.Rows(0).Item("JCName").ToString) 'JCName
            txtJCNameLine2Notes.Text = Trim(m_recSelect2.Rows(0).Item("JCNameLine2Notes").ToString) 'JCNameLine2Notes
            txtJCAddress.Text = Trim(m_recSelect2.Rows(0).Item("JCAddress").ToString) 'JCAddress
            txtJCCity.Text = Trim(m_recSelect2.Rows(0).Item("JCCity").ToString) 'JCCity
            txtJCState.Text = Trim(m_recSelect2.Rows(0).Item("JCState").ToString) 'JCState
            txtJCZip.Text = Trim(m_recSelect2.Rows(0).Item("JCZip").ToString) 'JCZip
            txtJCPhone.Text = Trim(m_recSelect2.Rows(0).Item("JCPhone").ToString) 'JCPhone
            txtJDName.Text = Trim(m_recSelect2.Rows(0).Item("JDName").ToString) 'JDName
            txtJDNameLine2Notes.Text = Trim(m_recSelect2.Rows(0).Item("JDNameLine2Notes").ToString) 'JDNameLine2Notes
            txtJDAddress.Text = Trim(m_recSelect2.Rows(0).Item("JDAddress").ToString) 'JDAddress
            txtJDCity.Text = Trim(m_recSelect2.Rows(0).Item("JDCity").ToString) 'JDCity
            txtJDState.Text = Trim(m_recSelect2.Rows(0).Item("JDState").ToString) 'JDState
            txtJDZip.Text = Trim(m_recSelect2.Rows(0).Item("JDZip").ToString) 'JDZip
            txtJDPhone.Text = Trim(m_recSelect2.Rows(0).Item("JDPhone").ToString) 'JDPhone
            txtAwardDate.Text = Trim(m_recSelect2.Rows(0).Item("AwardDate").ToString) 'AwardDate
            ' Redisplays the stored value in the current culture's date format; an empty column is
            ' left empty, otherwise it must hold a date for CDate to succeed.
            If txtAwardDate.Text <> "" Then txtAwardDate.Text = CStr(CDate(txtAwardDate.Text))
            txtAwardAmount.Text = Trim(m_recSelect2.Rows(0).Item("AwardAmount").ToString) 'AwardAmount
            ' An empty amount is shown as zero. FormatCurrency then applies the current culture's
            ' currency format, so 1234.5 shows as $1,234.50 under en-US, and non-numeric text
            ' makes it throw.
            If txtAwardAmount.Text = "" Then txtAwardAmount.Text = "0"
            txtAwardAmount.Text = FormatCurrency(txtAwardAmount.Text)
            txtLienDate.Text = Trim(m_recSelect2.Rows(0).Item("LienDate").ToString) 'LienDate
            txtRenewalDate.Text = Trim(m_recSelect2.Rows(0).Item("RenewalDate").ToString) 'RenewalDate
            txtRenewalLienDate.Text = Trim(m_recSelect2.Rows(0).Item("RenewalLienDate").ToString) 'RenewalLienDate
            txtJCIdNumber.Text = Trim(m_recSelect2.Rows(0).Item("JCIdNumber").ToString) 'JCIdNumber
            txtJDIdNumber.Text = Trim(m_recSelect2.Rows(0).Item("JDIdNumber").ToString) 'JDIdNumber
        End If

        ' Runs after all boxes are filled, so the loaded values count as unchanged and cmdSave
        ' starts disabled.
        m_shoFieldsChanged = 0
        cmdSave.Enabled = False
    End Sub
End Class
