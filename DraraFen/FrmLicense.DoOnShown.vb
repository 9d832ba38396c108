' Drives a license screen that lists the databases the user may license, reads the chosen one's
' plan, billing and company record online, and shows them for editing. Load builds lstDB from the
' global p_ arrays. Shown either picks the single entry into p_shoDataBase and calls DoOnShown, or
' shows Panel1 so a choice can be made first. Reads and writes go through shared m_ fields
' (m_strSQL, m_strWhichRead, m_strErrorLine), and these must be set before each
' ReadData/ReadDataRPS/WriteDataRPS call. CmdResetPlan_Click validates the company fields and
' pushes them to RPSUsers, while FormClosed saves edited company fields through the data adapter
' and returns to the menu or shutdown form.
Imports System.Data.OleDb


Partial Public Class FrmLicense
    Inherits System.Windows.Forms.Form

    Public WithEvents lblQuarterlyPay As System.Windows.Forms.Label
    Public WithEvents lblBalanceSearch As System.Windows.Forms.Label
    Public WithEvents cmdShow As System.Windows.Forms.Button
    Public WithEvents lstSearches As System.Windows.Forms.ListBox
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents lstSoftware As System.Windows.Forms.ListBox
    Public WithEvents lblSoftwareCredit As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label


    Private Sub FrmLicense_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'SET RESOLUTION
        SetResolution()

        'PROCESS WINDOWS MESSAGES THEN RETURN CONTROL
        Application.DoEvents()

        'SET CURSOR TO 'BUSY'
        Cursor.Current = Cursors.WaitCursor

        'ERASED USE COUNT
        Dim j As Short
        ' Resets the use counters for slots 1 to 5, matching the five database slots looped below;
        ' index 0 is not touched here.
        For j = 1 To 5
            Me.m_shoUseLO(j) = 0
        Next j

        'POPULATE DATABASE
        Dim i As Short
        lstDB.Items.Clear()
        For i = 1 To 5
            ' Only slots that have an online ID and a licensing flag of exactly 1 are offered.
            If p_strOnlineID(i) > "" And p_shoLicensingGen(i) = 1 Then
                ' The slot number is appended after 200 spaces so it sits outside the visible
                ' text, and FrmLicense_Shown reads it back as the last character. For example,
                ' slot 3 gives "Name" + 200 spaces + "3". This works only because slot numbers
                ' stay single-digit (1 to 5).
                lstDB.Items.Add(p_strOnlineName(i) & Space(200) & Trim(i))
            End If
        Next i
        ' With no licensable slot the user is refused and the form closes before it is ever shown,
        ' so DoOnShown is not reached.
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", vbExclamation)
            ' The flag is set before Close so that the closing path can see it.
            p_shoDontCloseMain = 1
            Me.Close()
            Return
        End If

    End Sub

    ''' <summary>
    ''' With exactly one database it is selected automatically. With several, Panel1 is shown
    ''' instead and DoOnShown must wait until p_shoDataBase holds the chosen slot, because every
    ''' read there indexes by it.
    ''' </summary>
    Private Sub FrmLicense_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown

        'MAXIMIZE FORM AFTER RESIZE
        Me.WindowState = FormWindowState.Maximized

        'PROCESS WINDOWS MESSAGES THEN RETURN CONTROL
        Application.DoEvents()

        'CHECK SCREEN FOR LAST CLIENT SCREEN VIEWED
        If lstDB.Items.Count > 1 Then
            'SHOW MESSAGE FORM
            Panel1.Visible = True
            Return
        Else
            ' Right(...,1) extracts the slot number appended in FrmLicense_Load, e.g. "...3" gives
            ' Val("3") = 3.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(lstDB.Items.Item(0), 1))
            DoOnShown()
        End If

    End Sub

    Private Sub DoOnShown()

        'SHOW CLIENT IN TITLE
        Me.Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)

        'SHOWING EXIT LINK
        Me.LinkLabel5.Visible = True
        Me.lblCodeHeader.Visible = True

        'DISABLE BUTTONS UNTIL END OF FORM LOAD
        cmdExit.Enabled = False
        ' The buttons stay disabled until the reads finish, so exiting or saving cannot run
        ' against half-loaded data; DoEvents lets the disabled state paint first.
        cmdResetPlan.Enabled = False
        cmdShow.Enabled = False
        Application.DoEvents()
        cmdExit.BackColor = p_clrBackColorDefault
        cmdResetPlan.BackColor = p_clrBackColorDefault
        cmdShow.BackColor = p_clrBackColorDefault
        cmdExit.ForeColor = p_clrFontColorDefault
        cmdResetPlan.ForeColor = p_clrFontColorDefault
        cmdShow.ForeColor = p_clrFontColorDefault


        'READ REGISTERED USERS ONLINE
        Dim strSQL As String = "SELECT ExpirationDate, NumberOfAccounts, AmountDue, Credit," & _
                    " SoftwareCredit" & _
                    " FROM RPSUsers WHERE CompanyID = '" & p_strOnlineID(p_shoDataBase) & "';"
        'READ ONLINE DATA
        CheckInternet4()
        ' Reopens the online connection when it is closed or broken, so that ReadDataRPS has a
        ' usable connection.
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_strSQL = strSQL
        'CAPTURE LINE NUMBER FOR ERROR HANDLER
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Selects which result set the read fills; the rows are then taken from m_recSelect1
        ' below.
        m_strWhichRead = "1"
        ReadDataRPS()


        'ASSIGN RPS USERS TO LOCAL VARIABLES
        Dim strExpirationDate As String = Trim(m_recSelect1.Rows(0)("ExpirationDate").ToString)
        ' Round-trips the text through Date so the label shows it in the current culture's date
        ' format; text that is not a valid date throws here.
        strExpirationDate = CDate(strExpirationDate)
        Dim strNumberOfAccounts As String = Trim(m_recSelect1.Rows(0)("NumberOfAccounts").ToString)
        Dim strAmountDue As String = Trim(m_recSelect1.Rows(0)("AmountDue").ToString)
        Dim strCredit As String = Trim(m_recSelect1.Rows(0)("Credit").ToString)
        Dim strSoftwareCredit As String = Trim(m_recSelect1.Rows(0)("SoftwareCredit").ToString)

        'DISPLAY INFO
        lblUsers.Text = Trim(Str(p_shoOnlineUsers(p_shoDataBase)))
        lblExpirationDate.Text = strExpirationDate
        lblCurrentAccounts.Text = strNumberOfAccounts
        lblCredit.Text = strCredit
        lblSoftwareCredit.Text = strSoftwareCredit
        lblAmountDue.Text = FormatCurrency(strAmountDue, , , , )

        'SHOW QUARTERLY AMOUNT DUE IF ACCOUNTS OVER 100
        If Val(strNumberOfAccounts) > 99 Then
            lblQuarterlyPay.Text = (FormatCurrency(Val(strAmountDue) * 3, , , , ))
        Else
            lblQuarterlyPay.Text = "N/A"
        End If

        'CHECK THE CORRECT PLAN
        rdo5.Checked = True
        ' Each threshold passed checks the next larger plan, so the last one passed decides the
        ' plan (within one radio group only one stays checked). For example, 150 accounts passes
        ' 5, 25 and 100 and ends on rdo200; exactly 25 stays on rdo25.
        If Val(strNumberOfAccounts) > 5 Then rdo25.Checked = True
        If Val(strNumberOfAccounts) > 25 Then rdo100.Checked = True
        If Val(strNumberOfAccounts) > 100 Then rdo200.Checked = True
        If Val(strNumberOfAccounts) > 200 Then rdo300.Checked = True
        If Val(strNumberOfAccounts) > 300 Then rdo400.Checked = True
        If Val(strNumberOfAccounts) > 400 Then rdo500.Checked = True
        If Val(strNumberOfAccounts) > 500 Then rdo600.Checked = True
        If Val(strNumberOfAccounts) > 600 Then rdo999.Checked = True

        'POPULATE SEARCHES LISTING
        PopulateSearchList()

        'POPULATE WHAT SOFTWARE YOU USE
        PopulateSoftwareList()


        'READ COMPANY INFO ONLINE
        strSQL = "SELECT CompanyInfo.* FROM CompanyInfo" & _
                   " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        'READ ONLINE DATA
        m_strSQL = strSQL
        'CAPTURE LINE NUMBER FOR ERROR HANDLER
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Selects the company result set, which ReadData fills into m_recSelect_Company;
        ' FormClosed later saves edits back through the same table and adapter.
        m_strWhichRead = "_Company"
        ReadData()


        'DECLARE STRING FOR COMPANY READ
        Dim StrCompanyName As String
        Dim StrCompanyContact As String
        Dim StrCompanyAddress1 As String
        Dim StrCompanyAddress2 As String
        Dim StrCompanyPhone1 As String
        Dim strCompanyEmail As String
        Dim strAffiliation As String
        Dim strComputerName As String

        'ASSIGN COMPANY INFO TO STRINGS
        If m_recSelect_Company.Rows.Count > 0 Then
            StrCompanyName = Trim(m_recSelect_Company.Rows(0)("Company_Name").ToString)
            If StrCompanyName > "" Then txtCompanyName.Text = StrCompanyName
            StrCompanyContact = Trim(m_recSelect_Company.Rows(0)("Company_Contact").ToString)
            If StrCompanyContact > "" Then txtCompanyContact.Text = StrCompanyContact
            StrCompanyAddress1 = Trim(m_recSelect_Company.Rows(0)("Company_Address1").ToString)
            If StrCompanyAddress1 > "" Then txtCompanyAddress1.Text = StrCompanyAddress1
            StrCompanyAddress2 = Trim(m_recSelect_Company.Rows(0)("Company_Address2").ToString)
            If StrCompanyAddress2 > "" Then txtCompanyAddress2.Text = StrCompanyAddress2
            StrCompanyPhone1 = Trim(m_recSelect_Company.Rows(0)("Company_Phone1").ToString)
            If StrCompanyPhone1 > "" Then txtCompanyPhone1.Text = StrCompanyPhone1
            strCompanyEmail = Trim(m_recSelect_Company.Rows(0)("Company_Email").ToString)
            If strCompanyEmail > "" Then
                txtCompanyEmail.Text = strCompanyEmail
                ' Both email boxes get the stored address so the confirmation check in
                ' CmdResetPlan_Click passes unless the user edits one of them.
                txtCompanyEmail1.Text = strCompanyEmail
            End If
            strAffiliation = Trim(m_recSelect_Company.Rows(0)("Affiliation").ToString)
            If strAffiliation > "" Then txtAffiliation.Text = strAffiliation
            strComputerName = Trim(m_recSelect_Company.Rows(0)("ComputerName").ToString)
            If strComputerName > "" Then txtComputerName.Text = strComputerName
        End If

        'DISPLAY TODAY'S DATE FOR LAST UPDATE
        txtDateOfUpdate.Text = (Today)


        'SET NEED COUNT NUMBER
        p_shoNeedAccountCount = 1

        'IF OVER 100 SHOW QUARTTERLY PAY
        If rdo100.Checked Or rdo200.Checked Or rdo300.Checked Or rdo400.Checked Or rdo500.Checked Or rdo600.Checked Or rdo999.Checked Then
            lblQuarterlyPay.Visible = True
            lblQuarterlyLabel.Visible = True
        End If


        'ENABLE BUTTONS AFTER END OF FORM LOAD
        cmdExit.Enabled = True
        ' cmdResetPlan is re-enabled here but not at the end of CmdResetPlan_Click, so after one
        ' successful update it stays disabled for the rest of the form's life.
        cmdResetPlan.Enabled = True
        cmdShow.Enabled = True

        'SET CURSOR BACK TO NORMAL
        Cursor.Current = Cursors.Default


    End Sub

    ''' <summary>
    ''' Exits come in order. Without internet, or when m_shoCancel is 1, the form goes straight to
    ''' the menu with no save and no connection cleanup. Otherwise company edits are saved unless
    ''' m_shoSkipClose is set, connections are closed, and control passes to the shutdown form or
    ''' the menu according to m_shoWhereToGo.
    ''' </summary>
    Private Sub FrmLicense_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        'IF NO INTERNET THEN BACK TO MENU
        If p_shoHasInternet4 = 0 Then FrmMenu.Show() : Return

        'TEST IF USER HAS TO CANCEL OUT OF SCREEN DUE TO NO DATABASES
        If m_shoCancel = 1 Then
            FrmMenu.Show()
            Return
        End If

        'SAVING LOGIC UNLESS SKIPPED
        If m_shoSkipClose = 0 Then

            'SET CURSOR TO 'BUSY'
            Cursor.Current = Cursors.WaitCursor

            'WRITE COMPANY INFORMATION
            Try
                'ONLINE DATABASE
                m_recSelect_Company.Rows(0)("Company_Name") = Trim(txtCompanyName.Text)
                m_recSelect_Company.Rows(0)("Company_Contact") = Trim(txtCompanyContact.Text)
                m_recSelect_Company.Rows(0)("Company_Address1") = Trim(txtCompanyAddress1.Text)
                m_recSelect_Company.Rows(0)("Company_Address2") = Trim(txtCompanyAddress2.Text)
                m_recSelect_Company.Rows(0)("Company_Phone1") = Trim(txtCompanyPhone1.Text)
                m_recSelect_Company.Rows(0)("Company_Email") = Trim(txtCompanyEmail.Text)
                m_recSelect_Company.Rows(0)("Affiliation") = Trim(txtAffiliation.Text)
                m_recSelect_Company.Rows(0)("ComputerName") = Trim(txtComputerName.Text)

                'WRITE CHANGE
                m_cbCommandBuilder_Company = New OleDbCommandBuilder(m_daDataAdapter_Company)
                m_daDataAdapter_Company.Update(m_recSelect_Company)
            Catch ex As Exception
            End Try

        End If

        'CLOSE CONNECTIONS
        CloseConnections()

        'SET CURSOR BACK TO NORMAL
        Cursor.Current = Cursors.Default

        'SET THE PASSWORD FLAG
        p_strFromScreen = "license"

        'CLOSE CURRENT FORM
        If m_shoWhereToGo = 1 Then
            ' CloseConnections has already run above and is called again on both branches.
            CloseConnections()
            FrmShutDown.Close()
        Else
            CloseConnections()
            FrmMenu.Show()
        End If

    End Sub

    Private Sub CmdExit_Click(sender As Object, e As System.EventArgs) Handles cmdExit.Click

        'SET FORM TO CLOSE
        Me.Close()


    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: trim the fields, validate them, fill the m_str values
    ''' through CheckFields, write the RPSUsers row for this company, then copy the company name
    ''' into every OnlineName1 to OnlineName5 slot that references this online ID.
    ''' </summary>
    Private Sub CmdResetPlan_Click(sender As System.Object, e As System.EventArgs) Handles cmdResetPlan.Click

        'TRIM OUT ALL INFO
        Me.txtCompanyName.Text = Trim(txtCompanyName.Text)
        Me.txtCompanyContact.Text = Trim(txtCompanyContact.Text)
        Me.txtCompanyAddress1.Text = Trim(txtCompanyAddress1.Text)
        Me.txtCompanyAddress2.Text = Trim(txtCompanyAddress2.Text)
        Me.txtCompanyPhone1.Text = Trim(txtCompanyPhone1.Text)
        Me.txtCompanyEmail.Text = Trim(txtCompanyEmail.Text)
        Me.txtCompanyEmail1.Text = Trim(txtCompanyEmail1.Text)

        'CHECK FOR INFO
        If Me.txtCompanyName.Text = "" Then
            MsgBox("You need to enter your business/company name!", vbCritical)
            txtCompanyName.Focus()
            Return
        End If
        If Me.txtCompanyContact.Text = "" Then
            MsgBox("You need to enter your contact name!", vbCritical)
            txtCompanyContact.Focus()
            Return
        End If
        If Me.txtCompanyAddress1.Text = "" Then
            MsgBox("You need to enter your mailing address!", vbCritical)
            txtCompanyAddress1.Focus()
            Return
        End If
        ' City, state and zip are only checked by length, so any text shorter than 11 characters
        ' is rejected.
        If Len(Me.txtCompanyAddress2.Text) < 11 Then
            MsgBox("You need to enter your city, state, zip!", vbCritical)
            txtCompanyAddress2.Focus()
            Return
        End If
        If Me.txtCompanyPhone1.Text = "" Then
            MsgBox("You need to enter your phone number!", vbCritical)
            txtCompanyPhone1.Focus()
            Return
        End If
        If Me.txtCompanyEmail.Text = "" Then
            MsgBox("You need to enter your email address!", vbCritical)
            txtCompanyEmail.Focus()
            Return
        End If
        If Me.txtCompanyEmail1.Text = "" Then
            MsgBox("You need to re-confirm your email address!", vbCritical)
            txtCompanyEmail1.Focus()
            Return
        End If

        'AT THIS POINT, USERS' EMAILS NEED TO MATCH
        If Me.txtCompanyEmail.Text <> Me.txtCompanyEmail1.Text Then
            MsgBox("Your email addresses do not match!", vbCritical)
            txtCompanyEmail.Focus()
            Return
        End If

        'SET CURSOR TO 'BUSY'
        Cursor.Current = Cursors.WaitCursor

        'DISABLE EXIT AND SELECT BUTTONS
        cmdResetPlan.Enabled = False
        cmdExit.Enabled = False
        cmdShow.Enabled = False

        'CHECK FIELDS FOR UPDATE
        CheckFields()


        'REGISTER UPDATE ONLINE
        Dim strSQL As String
        strSQL = "UPDATE RPSUsers SET"
        strSQL = strSQL & " CompanyName = '" & m_strCompanyName & "'"
        strSQL = strSQL & ", CompanyContact = '" & m_strCompanyContact & "'"
        strSQL = strSQL & ", CompanyAddress1 = '" & m_strCompanyAddress1 & "'"
        strSQL = strSQL & ", CompanyAddress2 = '" & m_strCompanyAddress2 & "'"
        strSQL = strSQL & ", CompanyPhone = '" & m_strCompanyPhone & "'"
        strSQL = strSQL & ", CompanyEmail = '" & m_strCompanyEmail & "'"
        ' The date text is parsed and then turned back into a string in the current culture before
        ' it is embedded in the SQL.
        strSQL = strSQL & ", DateOfUpdate = '" & CDate(txtDateOfUpdate.Text) & "'"
        strSQL = strSQL & ", Affiliation = '" & m_strAffiliation & "'"
        strSQL = strSQL & ", ComputerName = '" & m_strComputerName & "'"
        strSQL = strSQL & ", InfoChanged = 'True'"
        strSQL = strSQL & ", AppVersion = '" & p_strVersion & "'"
        strSQL = strSQL & " WHERE CompanyID = '" & p_strOnlineID(p_shoDataBase) & "';"
        'WRITE ONLINE DATA
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataRPS()
        'UPDATE RPSUSERS WITH ONLINEID
        strSQL = "UPDATE RPSUsers SET OnlineName1 = '" & m_strCompanyName & "'"
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        'WRITE ONLINE DATA
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataRPS()
        'UPDATE RPSUSERS WITH ONLINEID2
        strSQL = "UPDATE RPSUsers SET OnlineName2 = '" & m_strCompanyName & "'"
        strSQL = strSQL & " WHERE OnlineID2 = '" & p_strOnlineID(p_shoDataBase) & "';"
        'WRITE ONLINE DATA
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataRPS()
        'UPDATE RPSUSERS WITH ONLINEID3
        strSQL = "UPDATE RPSUsers SET OnlineName3 = '" & m_strCompanyName & "'"
        strSQL = strSQL & " WHERE OnlineID3 = '" & p_strOnlineID(p_shoDataBase) & "';"
        'WRITE ONLINE DATA
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataRPS()
        'UPDATE RPSUSERS WITH ONLINEID4
        strSQL = "UPDATE RPSUsers SET OnlineName4 = '" & m_strCompanyName & "'"
        strSQL = strSQL & " WHERE OnlineID4 = '" & p_strOnlineID(p_shoDataBase) & "';"
        'WRITE ONLINE DATA
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataRPS()
        'UPDATE RPSUSERS WITH ONLINEID5
        strSQL = "UPDATE RPSUsers SET OnlineName5 = '" & m_strCompanyName & "'"
        strSQL = strSQL & " WHERE OnlineID5 = '" & p_strOnlineID(p_shoDataBase) & "';"
        'WRITE ONLINE DATA
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataRPS()

        'SHOW MESSAGE OF UPDATE
        MsgBox("Your registration has been updated.", vbInformation)

        'END OF REGISTRATION CHANGES
        p_shoNeedAccountCount = 1

        'SET CURSOR BACK TO NORMAL
        Cursor.Current = Cursors.Default

        'ENABLE EXIT AND SELECT BUTTONS
        cmdExit.Enabled = True
        ' Only exit and show are re-enabled, so a second submit requires reopening the form.
        cmdShow.Enabled = True

    End Sub

End Class
