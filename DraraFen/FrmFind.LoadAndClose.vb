' Lets the user pick which database to search, then routes to the next screen when the form
' closes. Load copies the five per-database flags into m_shoUseLO and fills lstDB with each
' database the user may search. If none qualify, Load closes the form at once. Shown then either
' reveals Panel3 so the user can choose among several databases, or selects the only one and calls
' DoOnShow. On close, the admin checkbox can be saved as a user default, and m_shoWhereToGo picks
' the form to show next.
Imports System.Data.OleDb
Imports DraraFen.RecoveryModule
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.Cursors
Imports System.IO
Imports CrystalDecisions

Partial Public Class FrmFind
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents Label48 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents lstResults As System.Windows.Forms.ListBox
    Public WithEvents cmdFind As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents cmdFindPhone As System.Windows.Forms.Button
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents lblMatches As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents cmdReset As System.Windows.Forms.Button

    Private Sub FrmFind_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' A cancel returns straight to the menu, skipping both the default save and
        ' CloseConnections.
        If m_shoCancel = 1 Then
            FrmMenu.Show()
            Exit Sub
        End If

        ' Only when chkDefault is visible is the admin checkbox stored in slot 4 of the current
        ' database's defaults and written to the Users table.
        If chkDefault.Visible = True Then 'ChangeToDO>DEFAULT
            If chkAdmin.Checked = True Then
                p_shoToDoDefault(p_shoDataBase, 4) = 1
            Else : p_shoToDoDefault(p_shoDataBase, 4) = 0
            End If
            ' Concatenating the Boolean puts its text form, "True" or "False", into the SQL.
            m_strSQL = "UPDATE Users SET ToDoDefault4 = " & chkAdmin.Checked
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            ' Single quotes are doubled so a value such as a'b becomes a''b and does not end the
            ' SQL string early.
            m_strSQL = m_strSQL & " WHERE UserName = '" & Replace(p_strUserID(p_shoDataBase), "'", "''")
            m_strSQL = m_strSQL & "' AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            ' Records this frame's line number in m_strErrorLine just before WriteOnline runs.
            ' Without debug symbols the line number comes back as 0.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            WriteOnline()
        End If

        CloseConnections()
        p_strFromScreen = "find"

        ' Codes 5, 4, 3, 2 and 1 show the other-addresses, court-sheriff, account, creditor and
        ' debtor forms, and any other value shows the menu.
        If m_shoWhereToGo = 5 Then
            CloseConnections()
            FrmOtherAddresses.Show()
        ElseIf m_shoWhereToGo = 4 Then
            CloseConnections()
            FrmCourtSheriff.Show()
        ElseIf m_shoWhereToGo = 3 Then
            ' If showing FrmAccount throws, the user is sent to install the report runtime, and
            ' the show is retried once after they confirm the install.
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
                Catch ex2 As Exception
                    MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.vendor.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)
                    CloseConnections()
                    FrmShutDown.Close()
                    Exit Sub
                End Try
            End Try
        ElseIf m_shoWhereToGo = 2 Then
            CloseConnections()
            FrmCreditor.Show()
        ElseIf m_shoWhereToGo = 1 Then
            CloseConnections()
            FrmDebtor.Show()
        Else
            CloseConnections()
            FrmMenu.Show()
        End If
    End Sub
    Private Sub FrmFind_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetResolution() '6.80
        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor
        ' Only slots 1 to 5 are copied, which matches the loops below.
        For I As Short = 1 To 5
            m_shoUseLO(I) = p_shoUseLO(I)
        Next I
        lstDB.Items.Clear()
        For I As Short = 1 To 5 'GetGenDB
            ' A database is listed only when it has an online ID and its find flag is 1.
            If p_strOnlineID(I) > "" And p_shoFindGen(I) = 1 Then
                ' The name is followed by 200 spaces and then the slot number, so the number is
                ' pushed out of view but stays as the last character. For slot 3 the item ends in
                ' "   3".
                lstDB.Items.Add(p_strOnlineName(I) & Space(200) & Trim(I))
            End If
        Next I
        ' With no permitted database, p_shoDontCloseMain is set to 1 before closing.
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", MsgBoxStyle.Exclamation)
            p_shoDontCloseMain = 1
            Me.Close()
        End If
    End Sub
    Private Sub FrmFind_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
        Application.DoEvents()
        If lstDB.Items.Count > 1 Then
            Panel3.BringToFront()
            Panel3.Visible = True
        Else
            ' The slot is read from the item's last character, which works because slots run from
            ' 1 to 5. DoOnShow runs here only when there is a single database.
            p_shoDataBase = Val(Strings.Right(lstDB.Items(0), 1)) '6.96 Switch to other DB
            DoOnShow()
        End If
    End Sub
End Class
