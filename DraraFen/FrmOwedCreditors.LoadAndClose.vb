' Handles the opening and closing of the owed-creditors form. On load it copies five per-database
' flags and fills lstDB with each database whose online ID is set and whose owed-creditor flag is
' 1; if none qualify, it warns the user and closes at once. On close it returns straight to the
' menu when m_shoCancel is 1. Otherwise it loads the letter header, optionally saves the
' stop-notice month, closes connections and shows the account or menu form according to
' m_shoWhereToGo.
Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    Public WithEvents Label95 As System.Windows.Forms.Label
    Public WithEvents cmdGoToAccount As System.Windows.Forms.Button
    Public WithEvents cmdSaveCreditorsPaid As System.Windows.Forms.Button
    Public WithEvents Label333 As System.Windows.Forms.Label
    Public WithEvents Label323 As System.Windows.Forms.Label
    Public WithEvents cmdCalculate As System.Windows.Forms.Button

    Private Sub FrmOwedCreditors_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim l_strSQL As String
        Dim strMonth As String

        If m_shoCancel = 1 Then
            FrmMenu.Show()
            Exit Sub
        End If

        m_strHeaderName = "'rpsresetmain'"

        GetLetterHeader()

        If m_shoSkipShutDown = 0 Then
            If chkNotice.Checked = True Then
                strMonth = CStr(Today)
                ' Takes the month from the start of the date string: text beginning "3/" becomes
                ' "3", while text beginning "12" stays "12".
                strMonth = Microsoft.VisualBasic.Left(strMonth, 2)
                If Microsoft.VisualBasic.Right(strMonth, 1) = "/" Then
                    strMonth = Microsoft.VisualBasic.Left(strMonth, 1)
                End If
                ' The column name ends in the current database number, for example
                ' MonthStopNotice2 when p_shoDataBase is 2.
                l_strSQL = "UPDATE ProgramSettings SET " & "MonthStopNotice" & Trim(CStr(p_shoDataBase)) & " = '" & Trim(strMonth) & "';"
                ' Records this line's number in m_strErrorLine next to m_strSQL before WriteMain
                ' is called.
                m_strErrorLine = CStr(New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = l_strSQL
                WriteMain()
                p_shoShowNotice(p_shoDataBase) = 0
            End If
        End If

        Call CloseConnections()

        p_strFromScreen = "owedcreditors"

        If m_shoWhereToGo = 1 Then ' going to Account #1
            Call CloseConnections()
            FrmAccount.Show()
        Else
            Call CloseConnections()
            FrmMenu.Show()
        End If

    End Sub

    Private Sub FrmOwedCreditors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim l_shoLoop As Short

        SetResolution()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        For l_shoLoop = 1 To 5 'flag for operation only
            m_shoUseLO(l_shoLoop) = p_shoUseLO(l_shoLoop)
        Next l_shoLoop

        lstDB.Items.Clear()
        For l_shoLoop = 1 To 5 'flag for operation only
            If p_strOnlineID(l_shoLoop) > "" And p_shoOwedCreditorGen(l_shoLoop) = 1 Then
                ' The database number follows 200 spaces, so the list shows the name and the
                ' number sits at the item's end.
                lstDB.Items.Add(p_strOnlineName(l_shoLoop) + Space(200) + Trim(CStr(l_shoLoop)))
            End If

        Next l_shoLoop

        'if no one has permission to enter this screen
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            p_shoDontCloseMain = 1
            Me.Close()
        End If
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Zero sends FormClosed to the menu rather than the account form.
        m_shoWhereToGo = 0
        Me.Close()
    End Sub

End Class
