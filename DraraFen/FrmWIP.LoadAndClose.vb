' Sets up and tears down the WIP screen. On load it copies five per-database flags and lists the
' permitted databases, closing at once if none qualify. When shown it either offers a picker panel
' or goes straight on with the only database. On close it clears the open flag, closes connections
' and opens the next form chosen by the cancel and destination fields.
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmWIP
	Inherits System.Windows.Forms.Form

    Public WithEvents cmdCreateSpreadsheet As System.Windows.Forms.Button
    Public WithEvents cmdPopQuickCollect As System.Windows.Forms.Button

	Private Sub FrmWIP_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Cleared first so shared code sees the screen as closed before the next form opens.
        p_shoOpenfrmWIP = 0
        CloseConnections()
        ' Cancel returns to the menu; otherwise m_shoWhereToGo picks the form: 2 debtor, 3 or 4
        ' account (4 also marks the caller as the collection menu), anything else the menu.
        If m_shoCancel = 1 Then
            FrmMenu.Show()
        Else
            p_strFromScreen = "wip"
            If m_shoWhereToGo = 2 Then
                CloseConnections()
                FrmDebtor.Show()
            ElseIf m_shoWhereToGo = 3 Or m_shoWhereToGo = 4 Then
                If m_shoWhereToGo = 4 Then
                    p_strFromScreen = "collectionmenu"
                End If
                ' If the account form fails to open, the user is sent to a runtime download and
                ' the open is retried; a second failure closes the shutdown form and exits.
                Try
                    CloseConnections()
                    FrmAccount.Show()
                Catch ex As Exception
                    MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. If you get this error more than once, please contact:  support@vendor.example", MsgBoxStyle.Information)
                    Try
                        Process.Start("http://www.vendor.example/downloads/CRRuntime_12_3_mlb.msi")
                        MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)
                        CloseConnections()
                        FrmAccount.Show()
                    Catch exx As Exception
                        MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.vendor.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)
                        CloseConnections()
                        FrmShutDown.Close()
                        Exit Sub
                    End Try
                End Try
            Else
                CloseConnections()
                FrmMenu.Show()
            End If
        End If
	End Sub

	Private Sub FrmWIP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim I As Short
        p_shoOpenfrmWIP = 1

        SetResolution()

        System.Windows.Forms.Application.DoEvents()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Indexes 1 to 5 are used, so both arrays must reach index 5.
        For I = 1 To 5
            m_shoUseLO(I) = p_shoUseLO(I)
        Next


        For I = 1 To 5
            ' Item text is the name, 200 spaces, then the index, pushing the index out of view
            ' while keeping it readable from the item.
            If p_strOnlineID(I) > "" And p_shoSearchesGen(I) = 1 Then
                lstDB.Items.Add(p_strOnlineName(I) & Space(200) & Trim(I))
            End If
        Next I
        ' An empty list sets p_shoDontCloseMain before closing.
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", MsgBoxStyle.Exclamation)
            p_shoDontCloseMain = 1
            Close()
        End If

    End Sub

    Private Sub FrmWIP_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
        System.Windows.Forms.Application.DoEvents()
        If Me.lstDB.Items.Count > 1 Then
            Me.Panel1.BringToFront()
            Me.Panel1.Visible = True
        Else
            ' Reads the last character as the database number, e.g. "Sales" + spaces + "3" gives
            ' 3; this holds because indexes stop at 5.
            p_shoDataBase = Val(VB.Right(Me.lstDB.Items.Item(0), 1))
            DoOnShow()
        End If
    End Sub
End Class
