' Sets up the maintenance form when it opens and picks the next form when it closes. When shown,
' the form maximizes. If more than one database is listed, it shows a selection panel; otherwise
' it picks the only database and runs DoOnShow. DoOnShow sets checkboxes from per-database
' settings, fills the assignee list from the Users table, writes a one-time entry record to
' DBHistory and restyles the buttons. The shared fields m_strSQL, m_strWhichRead and
' m_strErrorLine are set before each ReadOnline or WriteOnline call. On close, m_shoCancel and
' m_shoWhereToGo decide which form opens next, and p_strFromScreen records where the user came
' from.
Partial Public Class FrmMaintenance
    Inherits System.Windows.Forms.Form

    Private Sub FrmMaintenance_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the shared open flag first, so it is reset whichever branch below runs.
        p_shoOpenfrmMaintenance = 0

        Call CloseConnections()

        ' A cancel returns straight to the menu and leaves p_strFromScreen unchanged.
        If m_shoCancel = 1 Then
            FrmMenu.Show()
        Else

            ' Set before any destination form is shown, so that form can read which screen it came
            ' from.
            p_strFromScreen = "maintenance"

            ' A value of 2 opens the debtor form, 3 or 4 opens the account form, and any other
            ' value, including 0, opens the menu.
            If m_shoWhereToGo = 2 Then
                Call CloseConnections()
                FrmDebtor.Show()
            Else

                If m_shoWhereToGo = 3 Or m_shoWhereToGo = 4 Then
                    If m_shoWhereToGo = 4 Then
                        ' Value 4 still opens the account form but overrides the origin to
                        ' "collectionmenu".
                        p_strFromScreen = "collectionmenu"
                    End If

                    ' If showing the account form throws, the handler assumes the report runtime
                    ' is missing. It starts a download and tries to show the form again once the
                    ' user confirms.
                    Try
                        Call CloseConnections()

                        FrmAccount.Show()

                    Catch excep As Exception
                        MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. If you get this error more than once, please contact:  support@softwarevendor.example", MsgBoxStyle.Information)

                        Try
                            ' Process.Start with a web address opens it in the default browser.
                            Process.Start("http://www.softwarevendor.example/downloads/CRRuntime_12_3_mlb.msi")

                            MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)

                            Call CloseConnections()

                            FrmAccount.Show()

                        Catch excep2 As Exception
                            ' If the download cannot be started, connections are closed,
                            ' FrmShutDown is closed and the method exits without showing another
                            ' form.
                            MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.softwarevendor.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)

                            Call CloseConnections()

                            FrmShutDown.Close()

                            Exit Sub

                        End Try

                    End Try

                Else

                    Call CloseConnections()
                    FrmMenu.Show()

                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Shown fires after the form is first displayed; DoEvents lets the maximized form repaint
    ''' before any database work starts.
    ''' </summary>
    Private Sub FrmMaintenance_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
        Application.DoEvents()

        ' With several databases, DoOnShow is not called here and the user must choose on Panel1.
        If Me.lstDB.Items.Count > 1 Then
            Me.Panel1.BringToFront()
            Me.Panel1.Visible = True
        Else
            ' Only the last character of the single item is read as the database index, so "Office
            ' 2" gives Val("2") = 2 and the index is limited to one digit.
            p_shoDataBase = Val(Strings.Right(Me.lstDB.Items(0), 1))
            Call DoOnShow()
        End If
    End Sub
    ''' <summary>
    ''' Depends on p_shoDataBase being set already, since it indexes every per-database array below.
    ''' </summary>
    Private Sub DoOnShow()
        Dim x As Long
        Dim strUserName As String
        Dim dtmDeleteDate As Date
        Dim dtmNow As Date

        ' Appends the online name to the existing title, so each call adds another suffix.
        Me.Text = Me.Text + " - " + p_strOnlineName(p_shoDataBase)

        Cursor.Current = Cursors.WaitCursor

        ' When the maintenance-select setting is 1, the assignee list and the admin/default
        ' checkboxes are shown; both checkboxes start ticked only if the to-do default is also 1.
        If p_shoMaintenanceSelect(p_shoDataBase) = 1 Then

            If p_shoToDoDefault(p_shoDataBase, 1) = 1 Then
                Me.chkDefault.Checked = True
                Me.chkAdmin.Checked = True
            End If

            Me.lstWhoAssigned.Visible = True
            Me.Label15.Visible = True
            Me.chkAdmin.Visible = True
            Me.chkDefault.Visible = True
        End If

        ' An empty or non-numeric setting gives Val = 0 and is written back to the shared array as
        ' "7".
        If p_strSeeType(p_shoDataBase, 1) = "" Or Val(p_strSeeType(p_shoDataBase, 1)) = 0 Then
            p_strSeeType(p_shoDataBase, 1) = "7"
        End If

        ' Codes 1 to 7 each select one combination of the three checkboxes: 1 J, 2 J+C, 3 J+S, 4
        ' C, 5 C+S, 6 S, 7 all. Any other nonzero code matches no branch and leaves the checkboxes
        ' unchanged.
        If p_strSeeType(p_shoDataBase, 1) = "1" Then
            Me.chkSeeJudgments.Checked = True
            Me.chkSeeCollections.Checked = False
            Me.chkSeeSolicitations.Checked = False
        End If

        If p_strSeeType(p_shoDataBase, 1) = "2" Then
            Me.chkSeeJudgments.Checked = True
            Me.chkSeeCollections.Checked = True
            Me.chkSeeSolicitations.Checked = False
        End If

        If p_strSeeType(p_shoDataBase, 1) = "3" Then
            Me.chkSeeJudgments.Checked = True
            Me.chkSeeCollections.Checked = False
            Me.chkSeeSolicitations.Checked = True
        End If

        If p_strSeeType(p_shoDataBase, 1) = "4" Then
            Me.chkSeeJudgments.Checked = False
            Me.chkSeeCollections.Checked = True
            Me.chkSeeSolicitations.Checked = False
        End If

        If p_strSeeType(p_shoDataBase, 1) = "5" Then
            Me.chkSeeJudgments.Checked = False
            Me.chkSeeCollections.Checked = True
            Me.chkSeeSolicitations.Checked = True
        End If

        If p_strSeeType(p_shoDataBase, 1) = "6" Then
            Me.chkSeeJudgments.Checked = False
            Me.chkSeeCollections.Checked = False
            Me.chkSeeSolicitations.Checked = True
        End If

        If p_strSeeType(p_shoDataBase, 1) = "7" Then
            Me.chkSeeJudgments.Checked = True
            Me.chkSeeCollections.Checked = True
            Me.chkSeeSolicitations.Checked = True
        End If

        Application.DoEvents()

        m_strSQL = "SELECT UserName From Users"
        ' Single quotes are doubled so the value stays inside the SQL literal, for example O'Neil
        ' becomes O''Neil.
        m_strSQL = m_strSQL + " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"

        ' Stores the current source line number in m_strErrorLine before the database call.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' After ReadOnline runs with this "U" setting, the loop reads its rows from m_recSelectU.
        m_strWhichRead = "U"

        Call ReadOnline()

        If m_recSelectU.Rows.Count > 0 Then
            For x = 0 To m_recSelectU.Rows.Count - 1
                strUserName = Trim(m_recSelectU.Rows(x).Item("UserName").ToString)

                ' A leading space is added to every user name, so only the blank and fixed entries
                ' below lack it.
                strUserName = " " & strUserName

                Me.lstWhoAssigned.Items.Add(strUserName)
            Next
        End If

        ' A blank separator and four fixed status entries always follow the user names, even when
        ' no users are returned.
        Me.lstWhoAssigned.Items.Add("")

        Me.lstWhoAssigned.Items.Add("Holding C")
        Me.lstWhoAssigned.Items.Add("Holding J")
        Me.lstWhoAssigned.Items.Add("Limbo")
        Me.lstWhoAssigned.Items.Add("Closed")

        Me.lstWhoAssigned.Text = ""
        Call PopulateLists()

        ' p_shoMaintenanceScreenIn allows only one entry record per session. It is set to 1 even
        ' when p_shoMaster skips the insert.
        If p_shoMaintenanceScreenIn = 0 Then
            If p_shoMaster = 0 Then

                ' The timestamp is UTC plus one hour during local daylight saving time, so 14:00
                ' UTC is stored as 15:00.
                dtmNow = Now.ToUniversalTime

                Dim tempDateTime As Date = Now
                Dim shoHour As Short = 0
                If tempDateTime.IsDaylightSavingTime = True Then shoHour = 1


                dtmNow = DateAdd(DateInterval.Hour, shoHour, dtmNow)


                ' With p_shoDeleteDays = 30, DeleteDate is 30 days after the adjusted timestamp.
                dtmDeleteDate = DateAdd(DateInterval.Day, p_shoDeleteDays, dtmNow)

                m_strSQL = "INSERT INTO DBHistory (AccountNumber,"
                m_strSQL = m_strSQL & " UserName, DateIn, DeleteDate, OnlineID"
                m_strSQL = m_strSQL & ") VALUES ("

                m_strSQL = m_strSQL & "'" & "*** Maintenance Screen - In" & "'"
                m_strSQL = m_strSQL & ", '" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
                ' CStr formats the dates using the current culture, so the stored text follows the
                ' machine's regional settings.
                m_strSQL = m_strSQL & ", '" & CStr(dtmNow) & "'"
                m_strSQL = m_strSQL & ", '" & CStr(dtmDeleteDate) & "'"
                m_strSQL = m_strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                m_strSQL = m_strSQL & ");"

                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Call WriteOnline()

            End If

            p_shoMaintenanceScreenIn = 1

        End If

        ' Connections are closed only after both the user read and the history write have
        ' finished.
        Call CloseConnections()

        ' Controls are enabled only after loading completes, so the user cannot act on a
        ' half-filled list.
        Me.cmdReset.Enabled = True

        Me.GroupBox3.Enabled = True
        Me.lstWhoAssigned.Enabled = True
        Me.chkDefault.Enabled = True
        Me.chkAdmin.Enabled = True
        Me.chkSeeIndy.Enabled = True

        Cursor.Current = Cursors.Default

        ' Every button takes the shared default back and font colors.
        Me.cmdReset.BackColor = p_clrBackColorDefault
        Me.cmdClose.BackColor = p_clrBackColorDefault
        Me.cmdNotEnlarged.BackColor = p_clrBackColorDefault
        Me.cmdPopQuickCollect.BackColor = p_clrBackColorDefault

        Me.cmdEnlarge1.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge2.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge3.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge4.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge5.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge6.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge7.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge8.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge9.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge10.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge11.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge12.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge13.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge14.BackColor = p_clrBackColorDefault
        Me.cmdEnlarge15.BackColor = p_clrBackColorDefault

        Me.cmdNotEnlarged.BackColor = p_clrBackColorDefault

        Me.cmdReset.ForeColor = p_clrFontColorDefault
        Me.cmdClose.ForeColor = p_clrFontColorDefault
        Me.cmdPopQuickCollect.ForeColor = p_clrFontColorDefault
        Me.cmdNotEnlarged.ForeColor = p_clrFontColorDefault

        Me.cmdEnlarge1.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge2.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge3.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge4.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge5.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge6.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge7.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge8.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge9.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge10.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge11.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge12.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge13.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge14.ForeColor = p_clrFontColorDefault
        Me.cmdEnlarge15.ForeColor = p_clrFontColorDefault
        Me.cmdNotEnlarged.ForeColor = p_clrFontColorDefault

    End Sub 'DoOnShow
End Class
