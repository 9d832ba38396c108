' Handles the to-do form's shown and closed events. On showing, it maximizes the form, remembers
' the printer and either shows a database-choice panel or picks the only database and calls
' DoOnShow. On closing, it may log an exit row through m_strSQL and WriteOnline, then resets
' shared flags, closes connections and shows the menu.
Imports System.Diagnostics
Imports Microsoft.Office.Interop

Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    Private Sub FrmToDoList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The exit row is written only when both m_shoSkipClose and p_shoMaster are zero.
        If m_shoSkipClose = 0 Then
            If p_shoMaster = 0 Then
                Dim strSQL As String, datDeleteDate As Date, datNow As Date
                Dim shoPlus As Short = 0
                datNow = Now.ToUniversalTime
                ' Adds one hour to UTC while local time is in daylight saving, so 14:00 UTC
                ' becomes 15:00.
                If Now.IsDaylightSavingTime = True Then shoPlus = 1
                datNow = DateAdd(DateInterval.Hour, shoPlus, datNow)
                datDeleteDate = DateAdd(DateInterval.Day, p_shoDeleteDays, datNow)
                strSQL = "INSERT INTO DBHistory (AccountNumber,"
                strSQL = strSQL & " UserName, DateIn, DeleteDate, OnlineID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'*** To Do Screen - Out'"
                strSQL = strSQL & ", '" & p_strUserID(p_shoDataBase) & "'"
                strSQL = strSQL & ", '" & datNow & "'"
                strSQL = strSQL & ", '" & datDeleteDate & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & ");"
                ' Stores the number of this source line in m_strErrorLine before the write.
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteOnline()
            End If
        End If
        p_shoOpenfrmToDoList = 0
        p_strFromScreen = "todolist"
        p_strLastToDo = ""
        CloseConnections()
        FrmMenu.Show()
    End Sub

    Private Sub FrmToDoList_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ResizePullDowns()
        Me.WindowState = FormWindowState.Maximized
        System.Windows.Forms.Application.DoEvents()
        m_strOldPrinter = Me.PrintDialog1.PrinterSettings.PrinterName
        ' With several listed databases, Panel1 lets the user choose one.
        If lstDB.Items.Count > 1 Then
            Panel1.BringToFront()
            Panel1.Visible = True
        Else
            ' The last character of the single entry is the index, so "DB 2" gives 2.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(lstDB.Items(0), 1))
            If p_strCompanyID = p_strBrisanixID Then
                Label18.Visible = True
                Label26.Visible = True
            End If
            DoOnShow()
        End If
    End Sub
End Class
