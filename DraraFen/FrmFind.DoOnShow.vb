' Prepares the search form when it is shown and turns a chosen result back into an ID and a
' destination. DoOnShow fills the assignee list from the current database's Users rows and shows
' the assignment filters when that database's find setting asks for it. It enables the search
' buttons only after that, and they hand off to Search and SearchPhone. Double-clicking a result
' parses its text into p_shoDataBase, p_strFindIDNumber and m_shoWhereToGo, then closes the form.
Option Strict Off
Option Explicit On

Imports System.math
Imports VB = Microsoft.VisualBasic

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmFind
    Inherits System.Windows.Forms.Form

    Private Sub DoOnShow()

        'Sets the Caption
        Text = Text & " - " & p_strOnlineName(p_shoDataBase)

        ' Maximizer form to full screen.
        WindowState = FormWindowState.Maximized
        ' Lets the maximized form repaint before the user query runs.
        System.Windows.Forms.Application.DoEvents()

        'Disables happenings for search.
        cmdExit.Enabled = False
        cmdFind.Enabled = False
        cmdFindPhone.Enabled = False

        m_strSQL = "SELECT UserName From Users"
        ' Single quotes in the online ID are doubled so the value stays inside the SQL string
        ' literal; a NULL WipeRow counts as not wiped.
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"

        ' Data variables needed for ReadOnline function
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "U"

        ' With m_strWhichRead set to "U", the rows are then read from m_recSelectU.
        ReadOnline()

        If m_recSelectU.Rows.Count > 0 Then
            Dim LongCounter As Long
            Dim strText As String
            For LongCounter = 0 To m_recSelectU.Rows.Count - 1
                strText = Trim(m_recSelectU.Rows(LongCounter)("UserName").ToString())
                strText = " " & strText
                lstWhoAssigned.Items.Add(strText)
            Next LongCounter
        End If

        ' The blank separator and fixed entries are added even when no user names were found.
        lstWhoAssigned.Items.Add("")
        lstWhoAssigned.Items.Add("Holding C")
        lstWhoAssigned.Items.Add("Holding J")
        lstWhoAssigned.Items.Add("Limbo")
        lstWhoAssigned.Items.Add("Closed")

        lstWhoAssigned.Text = ""

        ' Filter controls stay hidden unless the find setting is 1; default and admin are
        ' pre-checked only when to-do default slot 4 is also 1.
        If p_shoFindSelect(p_shoDataBase) = 1 Then
            If p_shoToDoDefault(p_shoDataBase, 4) = 1 Then
                chkDefault.Checked = True
                chkAdmin.Checked = True
            End If

            lstWhoAssigned.Visible = True
            Label15.Visible = True
            chkAdmin.Visible = True
            chkDefault.Visible = True
            cmdReset.Visible = True

        End If

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        cmdExit.BackColor = p_clrBackColorDefault
        cmdFind.BackColor = p_clrBackColorDefault
        cmdFindPhone.BackColor = p_clrBackColorDefault

        cmdExit.ForeColor = p_clrFontColorDefault
        cmdFind.ForeColor = p_clrFontColorDefault
        cmdFindPhone.ForeColor = p_clrFontColorDefault

        'Enables happenings after search.
        cmdExit.Enabled = True
        cmdFind.Enabled = True
        cmdFindPhone.Enabled = True

        'Reenables Command Buttons
        lstWhoAssigned.Enabled = True
        chkDefault.Enabled = True
        chkAdmin.Enabled = True
        chkSeeIndy.Enabled = True
        cmdReset.Enabled = True

        CloseConnections()

    End Sub

    Private Sub CmdExit_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub CmdFind_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdFind.Click

        Search()

    End Sub

    Private Sub CmdFindPhone_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdFindPhone.Click

        SearchPhone()

    End Sub

    Private Sub LstResults_DoubleClick(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles lstResults.DoubleClick

        If lstResults.SelectedIndex > -1 Then
            p_strFindIDNumber = lstResults.Text
            ' The last character becomes the database index, then eight characters are cut from
            ' the end. Example: a row "K##42######9" followed by eight characters ending in 2
            ' gives p_shoDataBase 2 and text "K##42######9".
            p_shoDataBase = Val(VB.Right(p_strFindIDNumber, 1))
            p_strFindIDNumber = VB.Left(p_strFindIDNumber, Len(p_strFindIDNumber) - 8)

            Dim strSubId As String = p_strFindIDNumber
            ' strSubId keeps only the text after the last '#' ("9"). Its length, plus six for the
            ' '#' run, is then cut from the end, giving "K##42".
            strSubId = Strings.Right(p_strFindIDNumber, Len(p_strFindIDNumber) - InStr(p_strFindIDNumber, "######"))

            Do
                strSubId = Strings.Right(strSubId, Len(strSubId) - InStr(strSubId, "#"))
            Loop Until InStr(strSubId, "#") = 0

            p_strFindIDNumber = VB.Left(p_strFindIDNumber, Len(p_strFindIDNumber) - Len(strSubId) - 6)

            ' Runs are tested longest first because a longer run contains every shorter one. Each
            ' matching block strips everything up to the last '#', so later tests find none and
            ' m_shoWhereToGo keeps the longest run. "K##42" matches only "##", giving 2 and ID
            ' "42".
            If InStr(p_strFindIDNumber, "#####") > 0 Then

                m_shoWhereToGo = 5

                Do
                    p_strFindIDNumber = VB.Right(p_strFindIDNumber, Len(p_strFindIDNumber) - InStr(p_strFindIDNumber, "#"))
                Loop Until InStr(p_strFindIDNumber, "#") = 0

            End If

            If InStr(p_strFindIDNumber, "####") > 0 Then

                m_shoWhereToGo = 4

                Do
                    p_strFindIDNumber = VB.Right(p_strFindIDNumber, Len(p_strFindIDNumber) - InStr(p_strFindIDNumber, "#"))
                Loop Until InStr(p_strFindIDNumber, "#") = 0
            End If

            If InStr(p_strFindIDNumber, "###") > 0 Then

                m_shoWhereToGo = 3

                Do
                    p_strFindIDNumber = VB.Right(p_strFindIDNumber, Len(p_strFindIDNumber) - InStr(p_strFindIDNumber, "#"))
                Loop Until InStr(p_strFindIDNumber, "#") = 0

            End If

            If InStr(p_strFindIDNumber, "##") > 0 Then
                m_shoWhereToGo = 2
                Do
                    p_strFindIDNumber = VB.Right(p_strFindIDNumber, Len(p_strFindIDNumber) - InStr(p_strFindIDNumber, "#"))
                Loop Until InStr(p_strFindIDNumber, "#") = 0
            End If

            If InStr(p_strFindIDNumber, "#") > 0 Then
                m_shoWhereToGo = 1
                Do
                    p_strFindIDNumber = VB.Right(p_strFindIDNumber, Len(p_strFindIDNumber) - InStr(p_strFindIDNumber, "#"))
                Loop Until InStr(p_strFindIDNumber, "#") = 0

            End If

            Me.Close()

        End If

    End Sub

    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseLeave, cmdFind.MouseLeave, cmdFindPhone.MouseLeave
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' Sender is late-bound under Option Strict Off, so one handler restores the colour that
        ' MouseMove set on any of the three buttons.
        Sender.BackColor = p_clrBackColorDefault
    End Sub

    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdExit.MouseMove, cmdFind.MouseMove, cmdFindPhone.MouseMove
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Hand
        Sender.backcolor = p_clrBackColorMove
    End Sub

End Class
