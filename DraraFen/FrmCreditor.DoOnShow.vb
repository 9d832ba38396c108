' Opens the creditor form and fills it when it is shown. Load records which of the five online
' databases the user may add leads to, as rows in lstDB. Shown then closes the form when there is
' no such database, shows Panel1 when there are several, or takes the only one and calls DoOnShow.
' DoOnShow, for an existing ID, lists that creditor's judgments grouped by sub-status, copies its
' Creditors row into the controls, and checks and claims the WhoOpened lock; for a new record it
' sets lead defaults instead. Every query passes its SQL through m_strSQL and its rows back
' through m_recSelect1, so each result must be read before the next query overwrites it.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Partial Public Class FrmCreditor
    Inherits System.Windows.Forms.Form

    Public WithEvents Label273 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs before Shown and fills lstDB, which Shown counts and parses; each entry is the database
    ''' name, 200 spaces, then the slot index, so the index is always the entry's last character.
    ''' </summary>
    Private Sub FrmCreditor_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        SetResolution()
        System.Windows.Forms.Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor
        ' Slots are numbered 1 to 5, so both arrays must accept index 5.
        For intI As Short = 1 To 5
            m_shoUseLO(intI) = p_shoUseLO(intI)
        Next intI
        If p_strFindIDNumber = "" Then
            For intI As Short = 1 To 5
                ' A slot is offered only when its online ID is non-empty and its add-account
                ' permission is exactly 1.
                If p_strOnlineID(intI) > "" And p_shoMenuAddAcc(intI) = 1 Then
                    ' Trim(intI) turns the Short into text; because the index is always a single
                    ' digit from 1 to 5, Shown can recover it with Right(..., 1).
                    lstDB.Items.Add(p_strOnlineName(intI) & Space(200) & Trim(intI))
                End If
            Next
        Else
            Cursor.Current = Cursors.WaitCursor
        End If
    End Sub

    ''' <summary>
    ''' lstDB is inspected only when no existing record is being opened; with an ID set, DoOnShow
    ''' runs straight away using the database already chosen.
    ''' </summary>
    Private Sub FrmCreditor_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        WindowState = FormWindowState.Maximized
        System.Windows.Forms.Application.DoEvents()
        If p_strFindIDNumber = "" Then
            If lstDB.Items.Count = 0 Then
                MsgBox("You do not have permission to add client leads!", MsgBoxStyle.Critical, Nothing)
                m_shoWhereToGo = 0
                m_shoSkipClose = 1
                Me.Close()
                Exit Sub
            ElseIf lstDB.Items.Count > 1 Then
                ' With several permitted databases it returns without calling DoOnShow, leaving
                ' the choice to Panel1.
                Panel1.Visible = True
                Exit Sub
            Else
                ' The slot is taken from the entry's last character, e.g. "Office A" followed by
                ' 200 spaces and "2" gives Val("2") = 2.
                p_shoDataBase = Val(Microsoft.VisualBasic.Right(lstDB.Items(0), 1))
            End If
        End If
        DoOnShow()
    End Sub

    ''' <summary>
    ''' Runs once p_shoDataBase is known, and every query below filters on that slot's online ID.
    ''' The judgment query decides chkIsLead, and the later steps read it, so the order of the
    ''' blocks matters.
    ''' </summary>
    Private Sub DoOnShow()
        Dim strJdAgreementName As String
        Dim strAccountNumber As String
        Dim strWhoAssigned As String
        Dim strBlankLine As String = ""
        Dim lngX As Long
        Dim strSQL As String
        ' Users without view-info permission lose Save, and the hidden button is tested again
        ' below to limit the judgment list to their own assignments.
        If p_shoAccViewJCInfo(p_shoDataBase) = 0 Then cmdSave.Visible = False
        ' m_shoOnShow is held at 1 while the controls are filled, and the existing-record branch
        ' sets it back to 0.
        m_shoOnShow = 1
        Me.Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)
        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor
        Dim strMessage As String = ""
        Dim strValue As String
        Dim strDate As String
        Dim strLastSubStatus As String
        m_shoWhereToGo = 0
        If InStr(p_strFromScreen, "todolist") > 0 Then p_strLastCameFrom = p_strFromScreen
        ' Coming from "find" is rewritten as coming from "main", with p_shoCameFromMain raised.
        If p_strFromScreen = "find" Then
            p_strFromScreen = "main"
            p_shoCameFromMain = 1
        End If
        If p_strFindIDNumber > "" Then
            ' strDate starts with 150 spaces before a fixed marker. It is added alone as a
            ' separator row and appended to each sub-status heading, so those rows carry the
            ' marker and account rows do not.
            strDate = Space(150) + "#gomerisagoodboy"
            strSQL = "SELECT JD_Agreement_Name, AccountNumber, WhoAssigned, AccountSubStatus FROM Judgment"
            ' Single quotes are doubled so that values sit inside SQL string literals, e.g.
            ' O'Brien becomes O''Brien.
            strSQL = strSQL + " WHERE CreditorID = '" & Replace(p_strFindIDNumber, "'", "''") & "'"
            strSQL = strSQL + " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            ' Save is hidden only for users without view-info permission, so those users see just
            ' the judgments assigned to their own user ID.
            If cmdSave.Visible = False Then strSQL = strSQL + " AND WhoAssigned = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
            ' Sorting by AccountSubStatus first puts equal sub-statuses next to each other, which
            ' the heading logic in the loop depends on.
            strSQL = strSQL + " ORDER BY AccountSubStatus, JD_Agreement_Name;"
            m_strSQL = strSQL
            ' StackFrame(True) asks for file information, so this records the current source line
            ' number; GetFileLineNumber returns 0 when no symbol information is available.
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            Call ReadData()
            ' The record starts as a lead with GroupBox1 disabled; any judgment row turns it into
            ' a client and enables the group.
            chkIsLead.Checked = True
            GroupBox1.Enabled = False
            If m_recSelect1.Rows.Count > 0 Then
                chkIsLead.Checked = False
                GroupBox1.Enabled = True
                Application.DoEvents()
                For lngX = 0 To m_recSelect1.Rows.Count - 1
                    strLastSubStatus = Trim((m_recSelect1.Rows(lngX).Item("AccountSubStatus")).ToString)
                    ' strBlankLine holds the previous sub-status and starts as "". A separator and
                    ' heading are added only when the value changes, so with rows "", "Open",
                    ' "Open", "Paid" the first row gets no heading and headings appear before the
                    ' first "Open" and before "Paid".
                    If strLastSubStatus <> strBlankLine Then
                        strMessage = "*** " & strLastSubStatus & " ***" & strDate
                        lstCreditorMainList.Items.Add(strDate)
                        lstCreditorMainList.Items.Add(strMessage)
                        strBlankLine = strLastSubStatus
                    End If
                    strAccountNumber = Trim((m_recSelect1.Rows(lngX).Item("AccountNumber")).ToString)
                    strJdAgreementName = Trim((m_recSelect1.Rows(lngX).Item("JD_Agreement_Name")).ToString)
                    strWhoAssigned = Trim((m_recSelect1.Rows(lngX).Item("WhoAssigned")).ToString)
                    ' The name is padded with 26 spaces and then cut to 26 characters, so a long
                    ' name is truncated and a short one padded, giving fixed-width columns.
                    strMessage = strJdAgreementName & Space(26)
                    ' Cutting to 43 gives WhoAssigned columns 29 to 43, after the 26 name columns
                    ' and 2 spaces.
                    strMessage = Microsoft.VisualBasic.Left(strMessage, 26) & Space(2) & strWhoAssigned & Space(15)
                    ' Three spaces then put "#" at column 47, and the account number follows from
                    ' column 48.
                    strMessage = Microsoft.VisualBasic.Left(strMessage, 43) & Space(3) & "#"
                    strMessage = strMessage & strAccountNumber
                    lstCreditorMainList.Items.Add(strMessage)
                Next lngX
            End If
            ' Detail fields are loaded only with view-info permission 1; without it the controls
            ' keep their design-time contents.
            If p_shoAccViewJCInfo(p_shoDataBase) = 1 Then
                strSQL = "SELECT Creditors.* FROM Creditors WHERE IDNumber = '" & Replace(p_strFindIDNumber, "'", "''") & "'"
                ' Rows flagged NeedDelete are skipped, and NULL counts as not flagged.
                strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                Call ReadData()
                ' Only the first matching row is used. Text fields overwrite a control only when
                ' non-empty, so an empty column leaves the control as it was.
                If m_recSelect1.Rows.Count > 0 Then
                    strValue = Trim((m_recSelect1.Rows(0).Item("IdNumber")).ToString)
                    If strValue > "" Then txtIDNumber.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("Active_Creditor")).ToString)
                    ' Bit columns are compared as text: a Boolean gives "True", which becomes
                    ' "TRUE" after UCase, while DBNull gives "" and leaves the box unchecked.
                    If UCase(strValue) = "TRUE" Then chkActiveCreditor.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("NoUpdates")).ToString)
                    If UCase(strValue) = "TRUE" Then rdoNoUpdates.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("MonthlyUpdates")).ToString)
                    If UCase(strValue) = "TRUE" Then rdoMonthlyUpdates.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("QuarterlyUpdates")).ToString)
                    If UCase(strValue) = "TRUE" Then rdoQuarterlyUpdates.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("BiAnnualUpdates")).ToString)
                    If UCase(strValue) = "TRUE" Then rdoBiAnnualUpdates.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("AnnualUpdates")).ToString)
                    If UCase(strValue) = "TRUE" Then rdoAnnualUpdates.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("Marked")).ToString)
                    If UCase(strValue) = "TRUE" Then chkMarked.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("Other")).ToString)
                    If strValue > "" Then txtCreditorOther.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("Location")).ToString)
                    If strValue > "" Then txtLocation.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("EstValue")).ToString)
                    If strValue > "" Then txtEstValue.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("LastContactC")).ToString)
                    If strValue > "" Then txtLastContact.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("NextContact")).ToString)
                    If strValue > "" Then txtNextContact.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("DebtType")).ToString)
                    If strValue > "" Then txtDebtType.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("Website")).ToString)
                    If strValue > "" Then txtWebsite.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("WorkAddress")).ToString)
                    If strValue > "" Then txtWorkAddress.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("State")).ToString)
                    If strValue > "" Then txtState.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("Source")).ToString)
                    If strValue > "" Then txtSource.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("RecoveryFee")).ToString)
                    If strValue > "" Then txtRecoveryFee.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("Notes")).ToString)
                    ' Which notes box gets the text depends on chkIsLead, which the judgment query
                    ' above has already set.
                    If strValue > "" Then
                        If chkIsLead.Checked Then
                            txtNotes1.Text = strValue
                        Else
                            txtNotes.Text = strValue
                        End If
                    End If
                    ' For a lead the alternate notes box is shown, the list header is retitled
                    ' "Notes" and three labels are hidden.
                    If chkIsLead.Checked Then
                        txtNotes1.Visible = True
                        txtNotes.Visible = False
                        lblDebtorFormListHeader.Text = "Notes"
                        Label3.Visible = False
                        Label1.Visible = False
                        Label2.Visible = False
                    End If
                    strValue = Trim((m_recSelect1.Rows(0).Item("AltEmail")).ToString)
                    If strValue > "" Then txtAltEmail.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("Desc1")).ToString)
                    If strValue > "" Then txtDesc1.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("Desc2")).ToString)
                    If strValue > "" Then txtDesc2.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("Desc3")).ToString)
                    If strValue > "" Then txtDesc3.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("Desc4")).ToString)
                    If strValue > "" Then txtDesc4.Text = strValue
                    ' These boxes are cleared first, so each ends up checked only when its column
                    ' reads TRUE.
                    chkDone1.Checked = False
                    chkDone2.Checked = False
                    chkDone3.Checked = False
                    chkDone4.Checked = False
                    chkUpLow.Checked = False
                    strValue = Trim((m_recSelect1.Rows(0).Item("Done1")).ToString)
                    If UCase(strValue) = "TRUE" Then chkDone1.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("Done2")).ToString)
                    If UCase(strValue) = "TRUE" Then chkDone2.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("Done3")).ToString)
                    If UCase(strValue) = "TRUE" Then chkDone3.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("Done4")).ToString)
                    If UCase(strValue) = "TRUE" Then chkDone4.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("UpLow")).ToString)
                    If UCase(strValue) = "TRUE" Then chkUpLow.Checked = True
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_CreditorsIDName")).ToString)
                    ' The name is also copied to txtOriginalIDName, keeping the loaded value
                    ' beside the editable one.
                    If strValue > "" Then
                        txtC_CreditorsIDName.Text = strValue
                        txtOriginalIDName.Text = strValue
                    End If
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryLastName")).ToString)
                    If strValue > "" Then txtC_PrimaryLastName.Text = strValue
                    ' Unlike the text box, this field is assigned even when the value is empty, so
                    ' it always holds the stored last name; the first name below works the same
                    ' way.
                    m_strCreditorLastNameChanged = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryFirstName")).ToString)
                    If strValue > "" Then txtC_PrimaryFirstName.Text = strValue
                    m_strCreditorFirstNameChanged = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryMailname")).ToString)
                    If strValue > "" Then txtC_PrimaryMailname.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryMailname2")).ToString)
                    If strValue > "" Then txtC_PrimaryMailname2.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryEmail")).ToString)
                    If strValue > "" Then txtC_PrimaryEmail.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryPhone1")).ToString)
                    If strValue > "" Then txtC_PrimaryPhone1.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryPhone2")).ToString)
                    If strValue > "" Then txtC_PrimaryPhone2.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryAddress1")).ToString)
                    If strValue > "" Then txtC_PrimaryAddress1.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryAddress2")).ToString)
                    If strValue > "" Then txtC_PrimaryAddress2.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryCity")).ToString)
                    If strValue > "" Then txtC_PrimaryCity.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryState")).ToString)
                    If strValue > "" Then txtC_PrimaryState.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryZip")).ToString)
                    If strValue > "" Then txtC_PrimaryZip.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimarySSN")).ToString)
                    If strValue > "" Then txtC_PrimarySSN.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("C_PrimaryDOB")).ToString)
                    ' CDate parses the text under the current culture and the resulting Date is
                    ' turned back into text for the box; a value it cannot parse raises
                    ' InvalidCastException.
                    If strValue > "" Then txtC_PrimaryDOB.Text = CDate(strValue)
                    strValue = Trim((m_recSelect1.Rows(0).Item("UserName")).ToString)
                    If strValue > "" Then txtUserName.Text = strValue
                    strValue = Trim((m_recSelect1.Rows(0).Item("CPassword")).ToString)
                    If strValue > "" Then txtCPassword.Text = strValue

                End If
                ' The lock owner is read through ReadOnline, not ReadData, and this query has no
                ' NeedDelete filter, so a row flagged for deletion can still report an owner.
                strSQL = "SELECT WhoOpened FROM Creditors WHERE IDNumber = '" & Replace(p_strFindIDNumber, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                Call ReadOnline()
                ' Cleared first, so when no row is found the record counts as unlocked.
                m_strWhoOpened = ""
                If m_recSelect1.Rows.Count > 0 Then
                    m_strWhoOpened = Trim((m_recSelect1.Rows(0).Item("WhoOpened")).ToString)
                End If
                m_shoIsLocked = 0
                ' A record is locked only when another user ID is stored; the same user reopening
                ' it is not blocked.
                If m_strWhoOpened > "" Then
                    If m_strWhoOpened <> p_strUserID(p_shoDataBase) Then
                        MsgBox("This record is locked by: " & m_strWhoOpened & "   You will not be able to save any changes.", MsgBoxStyle.Critical)
                        m_shoIsLocked = 1
                    End If
                End If
                ' When unlocked, the current user claims the record by writing their ID into
                ' WhoOpened, but a master user writes an empty string, which leaves the record
                ' unclaimed.
                If m_shoIsLocked = 0 Then
                    If p_shoMaster = 1 Then
                        strSQL = "UPDATE Creditors SET WhoOpened = ''"
                    Else
                        strSQL = "UPDATE Creditors SET WhoOpened = '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                    End If
                    strSQL = strSQL & " WHERE IdNumber = '" & Replace(p_strFindIDNumber, "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteOnline()
                End If
            End If
            ' The change flag is cleared after the controls are filled, so the form opens with
            ' nothing marked as changed, and m_shoOnShow drops back to 0.
            m_shoCreditorChanged = 0
            m_shoOnShow = 0
            ' Delete is offered only for a lead, and only to users whose delete permission is 1.
            If chkIsLead.Checked = True And p_shoAccDeleteAcc(p_shoDataBase) = 1 Then cmdDelete.Visible = True
        End If
        ' With no ID the form opens as a new lead with the no-updates option selected and the
        ' client group disabled.
        If p_strFindIDNumber = "" Then
            m_shoIsNew = 1
            GroupBox1.Enabled = False
            chkIsLead.Checked = True
            rdoNoUpdates.Checked = True
            lblDebtorMainHeader.Text = "Client Leads Screen"
        End If
        ' This covers existing records that had no judgments, which stay leads.
        If chkIsLead.Checked = True Then lblDebtorMainHeader.Text = "Client Leads Screen"
        ' Only clients show the company user, read from PreferencesOther for the current online
        ' database.
        If chkIsLead.Checked = False Then
            strSQL = "SELECT CompanyUser FROM PreferencesOther"
            strSQL = strSQL + " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            m_strSQL = strSQL
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            Call ReadData()
            If m_recSelect1.Rows.Count > 0 Then
                txtCompanyUser.Text = Trim((m_recSelect1.Rows(0).Item("CompanyUser")).ToString)
            End If
        End If
        ' The wait cursor is cleared and the four buttons take the shared default colours.
        Cursor.Current = Cursors.Default
        cmdCancel.BackColor = p_clrBackColorDefault
        cmdSave.BackColor = p_clrBackColorDefault
        cmdDelete.BackColor = p_clrBackColorDefault
        cmdSpellCheck.BackColor = p_clrBackColorDefault
        cmdCancel.ForeColor = p_clrFontColorDefault
        cmdSave.ForeColor = p_clrFontColorDefault
        cmdDelete.ForeColor = p_clrFontColorDefault
        cmdSpellCheck.ForeColor = p_clrFontColorDefault
        ' EnableFields runs once every control has its value, and CloseConnections comes last,
        ' after the final query.
        Call EnableFields()
        CloseConnections()
    End Sub

End Class
