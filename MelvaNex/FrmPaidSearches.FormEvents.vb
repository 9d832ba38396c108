' Runs a paid-search screen for whichever online database the user may export searches from. Load
' lists each permitted database with its slot index (1 to 5) appended, and closes the form if none
' qualify. Shown either reveals Panel1 so the user can pick among several databases, or sets
' p_shoDataBase and calls DoOnShow when only one is listed. DoOnShow locks the buttons, loads the
' locate list and the field-name table, then re-enables some buttons. Closing writes the screen
' state back to the ToApps and FromApps tables, closes connections and closes FrmStartUp.
Partial Public Class FrmPaidSearches
    Inherits System.Windows.Forms.Form

    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents cmdCloseNotes As System.Windows.Forms.Button
    Public WithEvents cmdSeeNotes As System.Windows.Forms.Button
    Public WithEvents cmdSeeWaterfall As System.Windows.Forms.Button
    Public WithEvents cmdCloseWaterfall As System.Windows.Forms.Button
    Public WithEvents cmdRemoveWaterfall As System.Windows.Forms.Button

    Private Sub FrmPaidSearches_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dim strSQL As String

        Me.Hide()
        Me.WindowState = CInt(Me.ShowInTaskbar = False)

        p_strFromScreen = "xml"

        strSQL = "UPDATE ToApps SET WhichScreen = '';"
        ' Reopens the write connection only when it is Closed or Broken, so an open connection is
        ' reused.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        ' m_strSQL and m_strErrorLine are set right before each WriteDataW call, so the statement
        ' and the source line it came from are in those fields when the call runs.
        m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        Call WriteDataW()

        strSQL = strSQL & ";"

        strSQL = "UPDATE FromApps SET"
        strSQL = strSQL & " pw_strFromScreen = '" & p_strFromScreen & "'"
        strSQL = strSQL & ", pw_shoNeedAccountCount = '" & Trim(CStr(p_shoNeedAccountCount)) & "'"
        ' Doubling single quotes keeps any apostrophe in the list text from ending the SQL string
        ' literal early.
        strSQL = strSQL & ", pw_strLastList = '" & Replace(p_strLastList, "'", "''") & "'"
        strSQL = strSQL & ", SendHome = '1'"
        strSQL = strSQL & ", InStats = False"
        strSQL = strSQL & ", NeedPermissions = '0'"
        strSQL = strSQL & ";"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        Call WriteDataW()

        ' Connections are closed only after both updates have been written.
        CloseConnections()

        FrmStartUp.Close()

    End Sub

    Private Sub FrmPaidSearches_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim shoCount As Short

        Me.SetResolution()
        Me.ResizePullDowns()

        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor

        ' Copies the five global p_shoUseLO slots (indexes 1 to 5) into the form's own m_shoUseLO.
        For shoCount = 1 To 5
            m_shoUseLO(shoCount) = p_shoUseLO(shoCount)
        Next

        For shoCount = 1 To 5
            ' A database is listed only when it has a non-empty online ID and its export flag
            ' equals 1.
            If p_strOnlineID(shoCount) > "" And p_shoExportSearchesGen(shoCount) = 1 Then
                ' The slot index becomes the item's last character, after 200 spaces of padding.
                ' For slot 3 the item is the name, 200 spaces, then "3". This holds only because
                ' slots run from 1 to 5, so each index is a single digit.
                lstDB.Items.Add(p_strOnlineName(shoCount) & Space(200) & Trim(CStr(shoCount)))
            End If
        Next

        ' With no permitted database, the user is warned and the form closes, which runs the
        ' FormClosed handler and its database writes.
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", MsgBoxStyle.Exclamation)
            Me.Close()
        End If

    End Sub

    Private Sub FrmPaidSearches_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        Me.WindowState = FormWindowState.Maximized

        Application.DoEvents()

        ' With two or more databases listed, Panel1 is shown so the user can pick one. Otherwise
        ' the single item's last character gives the slot, so "Name…3" sets p_shoDataBase to 3.
        If lstDB.Items.Count > 1 Then
            Panel1.BringToFront()
            Panel1.Visible = True
        Else
            p_shoDataBase = CShort(Val(Strings.Right(CStr(lstDB.Items(0)), 1)))
            Call DoOnShow()
        End If

    End Sub

    Private Sub DoOnShow()

        MsgBox("You should check your spreadsheets for accuracy. " &
           "Please let me know of any errors or issues that you find. At this time, I do not have an auto upload of " &
           "the results set up and do not have that as a high priority update at this time. You can always look at " &
           "your results and enter manually at this time. These should scrub debtors in accounts with active payment plans, " &
           "active garnishments, and corporations (any debtor record without a first name). – " &
           "Jordan Ellis", MsgBoxStyle.Critical)

        ' The chosen database's name is appended to the window title.
        Me.Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)

        Cursor.Current = Cursors.WaitCursor

        ' Every button is disabled while the locate list and the field table load.
        cmdExit.Enabled = False
        cmdDeleteLocate.Enabled = False
        cmdSaveLocate.Enabled = False
        cmdPopulateLocate.Enabled = False
        cmdNewLocate.Enabled = False
        cmdRename.Enabled = False
        cmdRemoveField.Enabled = False
        cmdFinalizeLocate.Enabled = False
        cmdSeeWaterfall.Enabled = False
        cmdSeeNotes.Enabled = False
        cmdCloseNotes.Enabled = False
        cmdCloseWaterfall.Enabled = False
        cmdRemoveWaterfall.Enabled = False

        Application.DoEvents()

        Call PopulatePOELocateList()

        ' Maps field slots to database column names. Slots 1 to 12 name columns, and slots 13 to
        ' 20 are left blank.
        m_strDBFieldName(1) = "FlowThrough"
        m_strDBFieldName(2) = "Full_Name"
        m_strDBFieldName(3) = "D_LAST_NAME"
        m_strDBFieldName(4) = "D_FIRST_NAME"
        m_strDBFieldName(5) = "D_ADDRESS"
        m_strDBFieldName(6) = "D_CITY"
        m_strDBFieldName(7) = "D_State"
        m_strDBFieldName(8) = "D_Zip"
        m_strDBFieldName(9) = "D_SSN"
        m_strDBFieldName(10) = "D_DOB"
        m_strDBFieldName(11) = "D_Phone1"
        m_strDBFieldName(12) = "D_Phone2"
        m_strDBFieldName(13) = ""
        m_strDBFieldName(14) = ""
        m_strDBFieldName(15) = ""
        m_strDBFieldName(16) = ""
        m_strDBFieldName(17) = ""
        m_strDBFieldName(18) = ""
        m_strDBFieldName(19) = ""
        m_strDBFieldName(20) = ""

        cmdExit.BackColor = p_clrBackColorDefault
        cmdDeleteLocate.BackColor = p_clrBackColorDefault
        cmdSaveLocate.BackColor = p_clrBackColorDefault
        cmdPopulateLocate.BackColor = p_clrBackColorDefault
        cmdNewLocate.BackColor = p_clrBackColorDefault
        cmdRename.BackColor = p_clrBackColorDefault
        cmdRemoveField.BackColor = p_clrBackColorDefault
        cmdFinalizeLocate.BackColor = p_clrBackColorDefault
        cmdSeeWaterfall.BackColor = p_clrBackColorDefault
        cmdSeeNotes.BackColor = p_clrBackColorDefault
        cmdCloseNotes.BackColor = p_clrBackColorDefault
        cmdCloseWaterfall.BackColor = p_clrBackColorDefault
        cmdRemoveWaterfall.BackColor = p_clrBackColorDefault

        cmdExit.ForeColor = p_clrFontColorDefault
        cmdDeleteLocate.ForeColor = p_clrFontColorDefault
        cmdSaveLocate.ForeColor = p_clrFontColorDefault
        cmdPopulateLocate.ForeColor = p_clrFontColorDefault
        cmdNewLocate.ForeColor = p_clrFontColorDefault
        cmdRename.ForeColor = p_clrFontColorDefault
        cmdRemoveField.ForeColor = p_clrFontColorDefault
        cmdFinalizeLocate.ForeColor = p_clrFontColorDefault
        cmdSeeWaterfall.ForeColor = p_clrFontColorDefault
        cmdSeeNotes.ForeColor = p_clrFontColorDefault
        cmdCloseNotes.ForeColor = p_clrFontColorDefault
        cmdCloseWaterfall.ForeColor = p_clrFontColorDefault
        cmdRemoveWaterfall.ForeColor = p_clrFontColorDefault

        ' Only six buttons are turned back on. Delete, save, populate, rename, remove field,
        ' finalize and remove waterfall stay disabled when this method ends.
        cmdExit.Enabled = True
        cmdNewLocate.Enabled = True
        cmdSeeWaterfall.Enabled = True
        cmdSeeNotes.Enabled = True
        cmdCloseNotes.Enabled = True
        cmdCloseWaterfall.Enabled = True

        Call CloseConnections()

        ' The locate-changed flag starts at 0 once loading is done.
        m_shoLocateChanged = 0

        Cursor.Current = Cursors.Default

    End Sub

End Class
