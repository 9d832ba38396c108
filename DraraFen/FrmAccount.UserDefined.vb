Imports System
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office
Imports WORD = Microsoft.Office.Interop.Word
Imports System.EventArgs
Imports System.Data
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the expenses tab from the backup date chosen in the list, after the user confirms.
    ''' </summary>
    Private Sub LstExpenses_DoubleClick(sender As Object, e As EventArgs) Handles lstExpenses.DoubleClick
        'populates the fields for the expenses with current information on the system

        Dim strHistoryDate As String
        Dim strAnswer As String
        Dim strStyle As MsgBoxStyle
        Dim strTitle As String

        If lstExpenses.SelectedIndex > -1 Then
        Else
            Exit Sub
        End If

        ' The text must be read before the selection is cleared, because a ListBox with
        ' SelectedIndex -1 reports empty Text.
        strHistoryDate = lstExpenses.Text
        lstExpenses.SelectedIndex = -1
        strAnswer = "Do you want to populate the expense fields with the backup data from " + strHistoryDate + "?"
        strStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Change field values?"
        ' Any answer other than No continues, and the dialog offers only Yes and No.
        If MsgBox(strAnswer, strStyle, strTitle) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Reset before the check so a flag left over from an earlier restore cannot carry into
        ' this one.
        m_shoCurrentHistory = 0 'this sets the value to no
        ' " - Current" is exactly 10 characters, so Left(Len - 10) strips the suffix and leaves
        ' only the history date that the selected entry carries.
        If InStr(strHistoryDate, " - Current") > 0 Then
            'this is the current record as is
            strHistoryDate = Microsoft.VisualBasic.Left(strHistoryDate, Len(strHistoryDate) - 10)
            m_shoCurrentHistory = 1 'this sets the value to yes
        End If
        m_strHistoryDate = strHistoryDate
        PopulateExpenses()
        ' Tabs are chosen by index, so reordering tbcMain's pages changes which tab opens after a
        ' restore.
        tbcMain.SelectTab(6)

    End Sub
    ''' <summary>
    ''' Restores the user-defined fields tab from the backup date chosen in the list, after the user
    ''' confirms.
    ''' </summary>
    Private Sub LstDefinedFields_DoubleClick(sender As Object, e As EventArgs) Handles lstDefinedFields.DoubleClick
        'populates the fields for the defined fields tab with current information on the system

        Dim m_strHistoryDate As String
        Dim strAnswer As String
        Dim strStyle As MsgBoxStyle
        Dim strTitle As String

        If lstDefinedFields.SelectedIndex > -1 Then
        Else
            Exit Sub
        End If

        m_strHistoryDate = lstDefinedFields.Text
        lstDefinedFields.SelectedIndex = -1
        strAnswer = "Do you want to populate the User Defined fields with the backup data from " + m_strHistoryDate + "?"
        strStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Change field values?"
        If MsgBox(strAnswer, strStyle, strTitle) = MsgBoxResult.No Then
            Exit Sub
        End If
        m_shoCurrentHistory = 0 'this sets the value to no
        ' " - Current" is exactly 10 characters, so Left(Len - 10) strips the suffix and leaves
        ' only the history date that the selected entry carries.
        If InStr(m_strHistoryDate, " - Current") > 0 Then
            'this is the current record as is
            m_strHistoryDate = Microsoft.VisualBasic.Left(m_strHistoryDate, Len(m_strHistoryDate) - 10)
            m_shoCurrentHistory = 1 'this sets the value to yes
        End If
        ' The local m_strHistoryDate shadows the form field of the same name, so Me. is required
        ' here; without it the field stays unchanged and PopulateUserDefined loads the active
        ' record instead of the backup.
        Me.m_strHistoryDate = m_strHistoryDate
        ' This runs before PopulateUserDefined, which leaves the text boxes untouched when no row
        ' is found.
        ClearUserDefined()
        PopulateUserDefined()
        ' Index 9 is the user-defined fields tab; a tab reorder must update this.
        tbcMain.SelectTab(9)


    End Sub
    ''' <summary>
    ''' Loads the DefinedFields row for this account and online ID into the 30 user-defined text
    ''' boxes, from history when m_strHistoryDate is set and from the active table otherwise. If no
    ''' active row exists, a blank one is inserted and queued for every other online user.
    ''' </summary>
    Private Sub PopulateUserDefined()
        'populates the fields for the user defined tab

        Dim strSQL As String

        ' A non-empty m_strHistoryDate selects the history branch; every path ends by resetting
        ' it, so each history restore is used once.
        If m_strHistoryDate > "" Then
            'this is a historical record and is to be used to populate the screen
            strSQL = "SELECT DefinedFields.* FROM DefinedFields WHERE HistoryDate = ?"
            strSQL = strSQL + " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL = strSQL + " AND OnlineID = ? AND AccountNumber = ?;"
            ' A closed or broken history connection is reopened before the command is built on it.
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                Call GetConnectionH()
            End If
            Dim cmdSelect As New OleDbCommand(strSQL, m_ConnectionH)
            ' OleDb binds ? markers by position, not by name, so these parameters must stay in
            ' the same order as in the SQL. CDate throws if the stripped list text is not a valid
            ' date.
            cmdSelect.Parameters.Add("@HistoryDate", OleDbType.Date).Value = CDate(m_strHistoryDate)
            cmdSelect.Parameters.Add("@OnlineID", OleDbType.VarWChar).Value = p_strOnlineID(p_shoDataBase)
            cmdSelect.Parameters.Add("@AccountNumber", OleDbType.VarWChar).Value = m_strAccountNumber
            m_daDataAdapter = New OleDbDataAdapter(cmdSelect)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)
        Else
            'this is the active record to be populated - if present else create a blank record
            strSQL = "SELECT DefinedFields.* FROM DefinedFields " _
                    + " WHERE AccountNumber = '" + Replace(m_strAccountNumber, "'", "''") + "'"
            strSQL = strSQL + " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            Call ReadData()
        End If

        'populate the fields
        If m_recSelect1.Rows.Count > 0 Then
            txtUserDefined1.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF1").ToString)
            txtUserDefined2.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF2").ToString)
            txtUserDefined3.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF3").ToString)
            txtUserDefined4.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF4").ToString)
            txtUserDefined5.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF5").ToString)
            txtUserDefined6.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF6").ToString)
            txtUserDefined7.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF7").ToString)
            txtUserDefined8.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF8").ToString)
            txtUserDefined9.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF9").ToString)
            txtUserDefined10.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF10").ToString)
            txtUserDefined11.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF11").ToString)
            txtUserDefined12.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF12").ToString)
            txtUserDefined13.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF13").ToString)
            txtUserDefined14.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF14").ToString)
            txtUserDefined15.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF15").ToString)
            txtUserDefined16.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF16").ToString)
            txtUserDefined17.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF17").ToString)
            txtUserDefined18.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF18").ToString)
            txtUserDefined19.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF19").ToString)
            txtUserDefined20.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF20").ToString)
            txtUserDefined21.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF21").ToString)
            txtUserDefined22.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF22").ToString)
            txtUserDefined23.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF23").ToString)
            txtUserDefined24.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF24").ToString)
            txtUserDefined25.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF25").ToString)
            txtUserDefined26.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF26").ToString)
            txtUserDefined27.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF27").ToString)
            txtUserDefined28.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF28").ToString)
            txtUserDefined29.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF29").ToString)
            txtUserDefined30.Text = Trim(m_recSelect1.Rows(0).Item("UserDefinedDF30").ToString)
        Else
            ' In the history branch a missing row only warns the user; no blank record is created,
            ' so a restore can never add rows.
            If m_strHistoryDate > "" Then
                If m_shoCurrentHistory = 1 Then
                    ' With a " - Current" selection the row may not exist yet because sync writes
                    ' the history copy later; the user is told to retry from the restore tab.
                    MsgBox("You selected the current record for your restore. The record was not found. It is possible that the sync program has not " _
                           + "created the history record yet. Go back to the restore tab and try again!", vbCritical)
                Else


                    MsgBox("The record that you selected was not found. It is possible that the sync program has not " _
                           + "created the history record yet. Go back to the restore tab and try again!", vbCritical)

                End If
            Else
                ' No active row exists for this account, so a blank one is written with only the
                ' key fields and a UTC record stamp.
                strSQL = "INSERT INTO DefinedFields (AccountNumber, RecordStamp, OnlineID"
                strSQL = strSQL + ") VALUES ("
                strSQL = strSQL + "'" + Replace(m_strAccountNumber, "'", "''") + "'"
                strSQL = strSQL + ", '" + Now.ToUniversalTime + "'"
                strSQL = strSQL + ", '" + p_strOnlineID(p_shoDataBase) + "');"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                Call WriteData()

                Dim m_shoNewRecord As Short
                Dim m_strChangeTable, m_strRecordID As String

                m_strChangeTable = "DefinedFields"
                m_strRecordID = m_strAccountNumber
                ' Pending sync entries for this record and table are removed first so the inserts
                ' below do not duplicate them. Only untagged entries are removed; tagged ones are
                ' kept.
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL + " WHERE RecordID = '" + Replace(m_strRecordID, "'", "''") + "'"
                strSQL = strSQL + " AND OnlineID = '" + p_strOnlineID(p_shoDataBase) + "'"
                strSQL = strSQL + " AND WhichTable = '" + m_strChangeTable + "'"
                strSQL = strSQL + " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                Call WriteData()

                'now insert all the other foreign online users if any
                For m_shoNewRecord = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL + ") VALUES ("
                    strSQL = strSQL + "'" + Replace(m_strRecordID, "'", "''") + "'"
                    strSQL = strSQL + ", '" + p_strOnlineID(p_shoDataBase) + "'"
                    ' WhoFor names the receiving user, while OnlineID stays the sender's ID.
                    strSQL = strSQL + ", '" + p_strOnlineUsers(p_shoDataBase, m_shoNewRecord) + "'"
                    strSQL = strSQL + ", '" + m_strChangeTable + "'"
                    strSQL = strSQL + ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    Call WriteData()
                Next m_shoNewRecord
            End If
        End If
        ' Both flags are cleared so the next call, and any later save, works on the active record
        ' rather than the restored date.
        m_strHistoryDate = ""
        m_shoCurrentHistory = 0

    End Sub
    ''' <summary>
    ''' Restores the judgment tab from the backup date chosen in the list, after the user confirms.
    ''' </summary>
    Private Sub LstJudgment_DoubleClick(sender As Object, e As EventArgs) Handles lstJudgment.DoubleClick
        'populates the fields for the judgment tab with current information on the system

        Dim m_strHistoryDate As String
        Dim strAnswer As String
        Dim strStyle As MsgBoxStyle
        Dim strTitle As String

        If lstJudgment.SelectedIndex > -1 Then
        Else
            Exit Sub
        End If

        m_strHistoryDate = lstJudgment.Text
        lstJudgment.SelectedIndex = -1
        ' The restore only replaces the fields shown on screen. Payments kept in the separate
        ' table are not restored, so balances there may need recalculating afterwards.
        strAnswer = "Do you want to populate the Account fields with the backup data from " + m_strHistoryDate + "?" _
            + "  You will want to go to the 'View All Payments' after the restore if any dates (award date, interest date) or any starting dollar " _
            + "amounts (or interest rates) have changed in order to recalulate balance due - this is only if you have more than three payments on the account" _
            + " (only three payments are visible on the payment tab; above three payment they are stored in a separate database table and therefore the" _
            + " 'running' totals and payments will be effected by dates and amount being changed.)"
        strStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Change field values?"
        If MsgBox(strAnswer, strStyle, strTitle) = MsgBoxResult.No Then
            Exit Sub
        End If
        m_shoCurrentHistory = 0 'this sets the value to no
        If InStr(m_strHistoryDate, " - Current") > 0 Then
            'this is the current record as is
            m_strHistoryDate = Microsoft.VisualBasic.Left(m_strHistoryDate, Len(m_strHistoryDate) - 10)
            m_shoCurrentHistory = 1 'this sets the value to yes
        End If
        ' The local m_strHistoryDate shadows the form field of the same name, so Me. is required
        ' to hand the chosen date to PopulateJudgment.
        Me.m_strHistoryDate = m_strHistoryDate
        PopulateJudgment()
        ' Index 4 is the judgment tab; a tab reorder must update this.
        tbcMain.SelectTab(4)

    End Sub
    ''' <summary>
    ''' Restores the payments tab from the backup date chosen in the list, after the user confirms.
    ''' </summary>
    Private Sub LstPayment1_DoubleClick(sender As Object, e As EventArgs) Handles lstPayment1.DoubleClick
        'populates the fields for the payments tab with current information on the system

        Dim m_strHistoryDate As String
        Dim strAnswer As String
        Dim strStyle As MsgBoxStyle
        Dim strTitle As String

        If lstPayment1.SelectedIndex > -1 Then
        Else
            Exit Sub
        End If

        m_strHistoryDate = lstPayment1.Text
        lstPayment1.SelectedIndex = -1
        ' Payments kept in the separate table are left as they are, so restoring this tab can
        ' leave duplicate debtor payments, which the user must remove in View All Payments.
        strAnswer = "Do you want to populate the Payments Tab fields with the backup data from " + m_strHistoryDate + "?" _
            + "  If there are multiple debtor payments (more than the 3 visible on the screen), you will NEED to go to 'View All Payments' after you finish your restore. After 4 debtor payments, payments are stored in a separate database table that is not affected by this restore. Therefore, it is possible that double payments will exist (debtor payments – not creditor). These will be obvious in the ‘View All Payments’ screen and can be corrected there."
        strStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Change field values?"
        If MsgBox(strAnswer, strStyle, strTitle) = MsgBoxResult.No Then
            Exit Sub
        End If
        m_shoCurrentHistory = 0 'this sets the value to no
        If InStr(m_strHistoryDate, " - Current") > 0 Then
            'this is the current record as is
            m_strHistoryDate = Microsoft.VisualBasic.Left(m_strHistoryDate, Len(m_strHistoryDate) - 10)
            m_shoCurrentHistory = 1 'this sets the value to yes
        End If
        ' The local m_strHistoryDate shadows the form field of the same name, so Me. is required
        ' to hand the chosen date to PopulatePayment.
        Me.m_strHistoryDate = m_strHistoryDate
        PopulatePayment()
        ' Index 5 is the payments tab; a tab reorder must update this.
        tbcMain.SelectTab(5)

    End Sub
    ''' <summary>
    ''' Exports the report to a PDF in the monthly folder.
    ''' </summary>
    Private Sub CreatePDF()

        Dim crReport As New ReportDocument
        Dim myDiskFileDestinationOptions As New DiskFileDestinationOptions
        Dim ds As New DataSet
        Dim myFolder As String
        Dim myFile As String
        Dim strStatementMethod As String

        Try
            crReport.FileName = ""
            myFile = "" + ".pdf"
            myFolder = "C:\DraraFen\Monthly"
            myDiskFileDestinationOptions.DiskFileName = myFolder + "\" + myFile
            With crReport
                .ExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                .ExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat
                .ExportOptions.DestinationOptions = myDiskFileDestinationOptions
                .Export()
            End With
        Catch ErrorObject As Exception
            MsgBox("There was an error creating the pdf statement for this email = " + strStatementMethod + " - The statement will be printed instead!", vbCritical)
            strStatementMethod = ""
            Exit Sub
        End Try
    End Sub


    Private Sub PickerDefined1_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined1.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        ' A disabled text box means this field is not a date field, so the picker must not write
        ' into it.
        If txtUserDefined1.Enabled = False Then
            Exit Sub
        End If

        ' The picker value passes through text to a Date and back to text on assignment, so the
        ' box shows the current culture's date format.
        dtePassedDate = sender.Value.ToString
        ' While m_shoOnShow is nonzero, changes to the picker are ignored, so pickers set by code
        ' while the form is being filled do not overwrite the loaded text.
        If m_shoOnShow = 0 Then
            txtUserDefined1.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined2_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined2.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined2.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined2.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined3_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined3.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined3.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined3.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined4_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined4.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined4.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined4.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined5_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined5.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined5.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined5.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined6_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined6.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined6.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined6.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined7_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined7.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined7.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined7.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined8_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined8.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined8.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined8.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined9_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined9.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined9.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined9.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined10_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined10.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined10.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined10.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined11_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined11.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined11.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined11.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined12_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined12.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined12.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined12.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined13_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined13.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined13.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        ' Writes only when m_shoOnShow is zero, so pickers set by code during form display leave
        ' the loaded text alone.
        If m_shoOnShow = 0 Then
            txtUserDefined13.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined14_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined14.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined14.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined14.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined15_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined15.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined15.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined15.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined16_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined16.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined16.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined16.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined17_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined17.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined17.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined17.Text = dtePassedDate
        End If
    End Sub
    Private Sub PickerDefined18_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined18.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined18.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined18.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined19_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined19.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined19.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined19.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined20_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined20.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined20.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined20.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined21_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined21.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined21.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined21.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined22_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined22.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined22.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined22.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined23_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined23.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined23.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined23.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined24_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined24.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined24.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined24.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined25_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined25.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined25.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined25.Text = dtePassedDate
        End If

    End Sub
    Private Sub PickerDefined26_ValueChanged(sender As Object, e As EventArgs) Handles PickerDefined26.ValueChanged
        'this sub routine is run if and only if the 'enabled' property for the textbox field is true

        Dim dtePassedDate As Date

        If txtUserDefined26.Enabled = False Then
            Exit Sub
        End If

        dtePassedDate = sender.Value.ToString
        If m_shoOnShow = 0 Then
            txtUserDefined26.Text = dtePassedDate
        End If

    End Sub

End Class
