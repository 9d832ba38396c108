Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    Public WithEvents lblCompanyName As System.Windows.Forms.Label
    Public WithEvents LblCompanyID As System.Windows.Forms.Label
    Public WithEvents lstAccounts As System.Windows.Forms.ListBox
    Public WithEvents LstMain As System.Windows.Forms.ListBox

#Region "Form Load Event"
    ' ***********************************************************************************
    '   Description:    Run when the form loads
    '   Parameters:     sender - Object that initiated this event (i.e. the form)
    '                   e - Information about any parameters that were passed with this event
    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resizing runs before DoEvents, so the repaint that DoEvents lets through shows the
        ' fitted layout.
        SetResolution() ' Set form resolution

        'Check if test DB then set seeline to 1 to show datagrid lines' 06/22/12
        If p_strCompanyID = p_strBrisanixID Or p_strCompanyID = p_strBrisanixTestIDHank Or p_strCompanyID = p_strBrisanixTestIDBrisanix Then p_shoBrisanixSeeLine = 1

        ' DoEvents handles queued window messages before Load returns, so the form can paint. It
        ' also lets queued clicks and keystrokes run their handlers now, while the form is still
        ' loading.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Sets up the sign-in once the form is on screen: the internet check, the Path settings
    ''' (computer number, Disable Local), this company's database slots from its RPSUsers row and
    ''' OnlineDBInfo (as DranoRen reads them at its start), the master list for the vendor's own
    ''' company, and the schema upgrades. Only then can a user name be typed.
    ''' </summary>
    Private Sub FrmLogin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim strSQL As String
        Dim lngSlot As Long
        Dim strOnlineDB As String
        Dim shoOthers As Short = 0
        Dim lblCompany() As Label = {Nothing, LblCompany1, LblCompany2, LblCompany3, LblCompany4, LblCompany5}

        ProgressBar1.Maximum = m_shoBarMax
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        m_shoStatusBar = 0
        Panel3.Visible = True
        Application.DoEvents()
        CheckInternet4()
        ' CheckInternet4 has closed the form when no site answered.
        If p_shoHasInternet4 = 0 Then Exit Sub

        UpdatePath()
        strSQL = "SELECT ComputerNumber, DisableLocal FROM Path;"
        If m_Connection3.State = ConnectionState.Closed Or m_Connection3.State = ConnectionState.Broken Then GetConnection3()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection3)
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)
        If m_recSelect1.Rows.Count > 0 Then
            p_strComputerNumber = Trim(m_recSelect1.Rows(0).Item("ComputerNumber").ToString)
            ChkDisableLocal.Checked = (UCase(Trim(m_recSelect1.Rows(0).Item("DisableLocal").ToString)) = "TRUE")
        End If

        ' Slot 1 is the company itself; slots 2 to 5 are the online databases it shares.
        strSQL = "SELECT RPSUsers.* FROM RPSUsers WHERE CompanyID = ?;"
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", p_strCompanyID)
        m_recSelectRPS.Clear()
        m_daDataAdapter.Fill(m_recSelectRPS)
        p_strOnlineID(1) = p_strCompanyID
        p_strOnlineID(6) = p_strCompanyID
        For lngSlot = 1 To 5
            p_shoUseLocalOnline(lngSlot) = 0
            If m_recSelectRPS.Rows.Count > 0 Then
                If lngSlot > 1 Then p_strOnlineID(lngSlot) = Trim(m_recSelectRPS.Rows(0).Item("OnlineID" & Trim(lngSlot)).ToString)
                p_strOnlineName(lngSlot) = Trim(m_recSelectRPS.Rows(0).Item("OnlineName" & Trim(lngSlot)).ToString)
                p_strOnlinePathDB(lngSlot) = Trim(m_recSelectRPS.Rows(0).Item("ConnectString" & Trim(lngSlot)).ToString)
                strOnlineDB = Trim(m_recSelectRPS.Rows(0).Item("RPdb" & Trim(lngSlot)).ToString)
                If strOnlineDB > "" Then
                    strSQL = "SELECT DBConnection, DBConnectionH FROM OnlineDBInfo WHERE OnlineDBName = ?;"
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
                    m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineDBName", strOnlineDB)
                    m_recSelectR.Clear()
                    m_daDataAdapter.Fill(m_recSelectR)
                    If m_recSelectR.Rows.Count > 0 Then
                        p_strOnlinePathDB(lngSlot) = Trim(m_recSelectR.Rows(0).Item("DBConnection").ToString)
                        p_strOnlinePathH(lngSlot) = Trim(m_recSelectR.Rows(0).Item("DBConnectionH").ToString)
                    End If
                End If
                ' A connection under \RPDB\ is a local one: no timeouts, and OnlineSQL leaves its SQL as written.
                If InStr(UCase(p_strOnlinePathDB(lngSlot)), "\RPDB\") > 0 Then
                    p_shoUseLocalOnline(lngSlot) = 1
                ElseIf InStr(UCase(p_strOnlinePathDB(lngSlot)), "CONNECTIONTIMEOUT") = 0 And p_strOnlinePathDB(lngSlot) > "" Then
                    p_strOnlinePathDB(lngSlot) = p_strOnlinePathDB(lngSlot) & " ConnectionTimeout = 90; CommandTimeout = 90;"
                End If
            End If
            If p_strOnlineName(lngSlot) > "" Then lblCompany(lngSlot).Text = p_strOnlineName(lngSlot)
            If lngSlot > 1 And p_strOnlineID(lngSlot) > "" Then
                shoOthers = 1
                lblCompany(lngSlot).Visible = True
                Controls("LblUserName" & Trim(lngSlot)).Visible = True
                Controls("LblPassword" & Trim(lngSlot)).Visible = True
                Controls("TxtUserName" & Trim(lngSlot)).Visible = True
                Controls("TxtPassword" & Trim(lngSlot)).Visible = True
            End If
        Next lngSlot
        Label1.Visible = (shoOthers = 1)
        ChkDisableLocal.Visible = (shoOthers = 1)

        ' The vendor's own company may sign in to any customer's database in slot 5 (master login).
        If p_strCompanyID = p_strBrisanixID Then
            ChkMaster.Visible = True
            txtMasterID.Visible = True
            LblCompany5.Visible = True
            LblUserName5.Visible = True
            LblPassword5.Visible = True
            TxtUserName5.Visible = True
            TxtPassword5.Visible = True
            PopulateList()
        End If

        UpdateMainData()
        RemoveNeedDelete()

        Panel3.Visible = False
        Cursor.Current = Cursors.Default
        TxtUserName1.Enabled = Not ChkDisableLocal.Checked
        TxtPassword1.Enabled = Not ChkDisableLocal.Checked
        cmdOk.Enabled = True
        CmdCancel.Enabled = True
        TxtUserName1.Focus()
    End Sub
#End Region


End Class
