Imports VB = Microsoft.VisualBasic
Partial Public Class FrmDebtor
    Inherits System.Windows.Forms.Form

    Private Sub FrmDebtor_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseConnections()
        If p_strFromScreen = "todolistdebtor" Then m_shoWhereToGo = 3
        If p_strFromScreen = "todolistpossgarnishments" Then m_shoWhereToGo = 3
        If p_strFromScreen = "todolistverifyaddresses" Then m_shoWhereToGo = 3
        If p_strFromScreen = "todolistcontractsout" Then m_shoWhereToGo = 3     'SEND PEOPLE TO TO-DO LIST
        If VB.InStr(p_strLastCameFrom, "todolist") > 0 And p_strFromScreen = "debtform" Then
            m_shoWhereToGo = 3
            p_strLastCameFrom = ""
        End If
        ' TESTED AFTER THE TO-DO CHECKS, SO MAINTENANCE (4) WINS IF BOTH MATCH.
        If p_strFromScreen = "maintenance" Then m_shoWhereToGo = 4
        If p_strLastCameFrom = "maintenance" And p_strFromScreen = "debtform" Then
            m_shoWhereToGo = 4
            p_strLastCameFrom = ""
        End If
        ' SET ONLY AFTER EVERY CHECK ABOVE HAS READ p_strFromScreen, SINCE THIS OVERWRITES IT.
        p_strFromScreen = "debtor"
        ' CAME FROM MAIN SENDS THE USER TO THE MENU (0), OVERRIDING THE TO-DO AND MAINTENANCE
        ' CHOICES ABOVE. ONLY THE ACCOUNT SCREEN (2) IS KEPT.
        If p_shoCameFromMain = 1 And m_shoWhereToGo <> 2 Then m_shoWhereToGo = 0
        ' 1 = WIP, 2 = ACCOUNT, 3 = TO-DO LIST, 4 = MAINTENANCE, ANY OTHER VALUE = MAIN MENU.
        If m_shoWhereToGo = 1 Then
            CloseConnections()
            FrmWIP.Show()
        ElseIf m_shoWhereToGo = 2 Then 'GO TO ACCT/ASSIGN SCREEN
            ' ANY FAILURE TO OPEN THE ACCOUNT SCREEN IS HANDLED AS A MISSING CRYSTAL REPORTS
            ' RUNTIME.
            Try
                CloseConnections()
                FrmAccount.Show()
            Catch excep As Exception
                MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. " &
                       "If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. " &
                       "If you get this error more than once, please contact:  support@softwarevendor.example", MsgBoxStyle.Information)
                Try
                    System.Diagnostics.Process.Start("http://www.softwarevendor.example/downloads/CRRuntime_12_3_mlb.msi")
                    ' THIS BOX WAITS FOR OK, SO THE SCREEN IS OPENED AGAIN ONLY AFTER THE USER
                    ' SAYS THE INSTALL IS DONE.
                    MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)
                    CloseConnections()
                    FrmAccount.Show()
                Catch excep2 As Exception
                    MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.softwarevendor.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)
                    CloseConnections()
                    FrmShutDown.Close()
                    Exit Sub
                End Try
            End Try
        ElseIf m_shoWhereToGo = 3 Then
            Cursor.Current = Cursors.WaitCursor
            FrmToDoList.txtPopChange.Text = ""
            Try
                CloseConnections()
                FrmToDoList.Show()
            Catch excep As Exception
                MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. " &
                       "If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. " &
                       "If you get this error more than once, please contact:  support@softwarevendor.example", MsgBoxStyle.Information)
                Try
                    System.Diagnostics.Process.Start("http://www.softwarevendor.example/downloads/CRRuntime_12_3_mlb.msi")
                    MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)
                    CloseConnections()
                    FrmToDoList.Show()
                Catch excep2 As Exception
                    MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.softwarevendor.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)
                    CloseConnections()
                    FrmShutDown.Close()
                    Exit Sub
                End Try
            End Try
            Cursor.Current = Cursors.Default
        ElseIf m_shoWhereToGo = 4 Then
            CloseConnections()
            FrmMaintenance.Show()
        Else
            CloseConnections()
            FrmMenu.Show()
        End If
    End Sub
    Private Sub FrmDebtor_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        SetResolution()
        System.Windows.Forms.Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor

        ' COPIED AT LOAD, SO THIS FORM KEEPS ITS DEBTOR EVEN IF THE SHARED SEARCH ID CHANGES
        ' LATER.
        m_strDebtorID = p_strFindIDNumber

    End Sub

End Class
