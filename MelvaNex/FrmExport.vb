' Builds a mail-merge data set for one creditor. Loading lists the database slots the user may
' open. Showing the form loads that slot's creditors into an active and an inactive combo. The
' list button shows the creditor's open judgment accounts. The merge button then collects
' judgment, payment, creditor and up to four debtors' details for each account and inserts one
' flat row per account into GetExport. Every read goes through ReadData and every write through
' WriteDataW, and both take their SQL, target table letter and error line from shared fields that
' the caller must set just before the call.
Imports System.Data.OleDb
Imports System.Threading

Public Class FrmExport
    ''' <summary>
    ''' Local database connection, built by concatenating three global strings. ReadData uses it for
    ''' every read whose slot has m_shoUseLO set to 1.
    ''' </summary>
    Private m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Private m_Connection5 As New OleDbConnection(p_strOnlinePath5)
    ''' <summary>
    ''' One connection per online slot, 1 to 5. ReadData picks one by the slot number, and the
    ''' matching GetConnectionDBn routine opens it.
    ''' </summary>
    Private m_ConnectionDB1 As New OleDbConnection(p_strOnlinePathDB1)
    Private m_ConnectionDB2 As New OleDbConnection(p_strOnlinePathDB2)
    Private m_ConnectionDB3 As New OleDbConnection(p_strOnlinePathDB3)
    Private m_ConnectionDB4 As New OleDbConnection(p_strOnlinePathDB4)
    Private m_ConnectionDB5 As New OleDbConnection(p_strOnlinePathDB5)
    ''' <summary>
    ''' Target of every write in this form: the ToApps and FromApps updates on close, and the
    ''' GetExport delete and inserts during a merge.
    ''' </summary>
    Private m_ConnectionW As New OleDbConnection(p_strOnlinePathW)

    Private m_command As New OleDbCommand("", m_Connection)
    Private m_commandDB1 As New OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As New OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As New OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As New OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As New OleDbCommand("", m_ConnectionDB5)
    ''' <summary>
    ''' The single command behind WriteDataW. Its CommandText is replaced on each call, so writes
    ''' run one at a time and in the order they are issued.
    ''' </summary>
    Private m_commandW As New OleDbCommand("", m_ConnectionW)

    ''' <summary>
    ''' Recreated on every ReadData call for the chosen connection and the current m_strSQL. The
    ''' retry paths reuse it so they run the same statement again.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' Result tables, each selected by the letter in m_strWhichRead: "1" for the judgment list, "C"
    ''' for creditors, "A" for judgment and payment rows, "D" for a debtor, "I" for the debtor
    ''' index, and anything else for m_recSelect. ReadData clears a table before filling it, so a
    ''' second read with the same letter discards the first result.
    ''' </summary>
    Private m_recSelect As New DataTable
    Private m_recSelect1 As New DataTable
    Private m_recSelectA As New DataTable
    Private m_recSelectC As New DataTable
    Private m_recSelectD As New DataTable
    Private m_recSelectI As New DataTable

    ''' <summary>
    ''' Input SQL for ReadData and WriteDataW. For online slots OnlineSQL rewrites it in place, so
    ''' after a read it can differ from the text the caller built.
    ''' </summary>
    Private m_strSQL As String
    ''' <summary>
    ''' Line number captured by each caller just before a read or write. It only appears in the
    ''' error box shown after the third failed attempt.
    ''' </summary>
    Private m_strErrorLine As String
    ''' <summary>
    ''' Per-slot flags copied from p_shoUseLO when the form loads, indexed 1 to 5. A value of 1
    ''' routes that slot's reads to the local connection instead of its online one.
    ''' </summary>
    Private m_shoUseLO(5) As Short
    ''' <summary>
    ''' Rows-affected count returned by the most recent ExecuteNonQuery in WriteDataW.
    ''' </summary>
    Private m_lngReturn As Long
    ''' <summary>
    ''' Letter choosing the result table for the next ReadData call. ReadData resets it to an empty
    ''' string, so every caller sets it again right before reading.
    ''' </summary>
    Private m_strWhichRead As String
    ''' <summary>
    ''' Optional slot override for one read. Zero means use p_shoDataBase, and ReadData sets it back
    ''' to zero when it finishes, so an override never carries into a later read.
    ''' </summary>
    Private m_shoUseDatabase As Short

    ''' <summary>
    ''' On close, hides the form, clears the screen marker in ToApps, and writes the caller-facing
    ''' state back to FromApps. It then closes every connection and closes FrmStartUp.
    ''' </summary>
    Private Sub FrmExport_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Hide()
        Me.WindowState = CType(Not Me.ShowInTaskbar, FormWindowState)

        p_strFromScreen = "export"
        Dim strSQL As String = "UPDATE ToApps SET WhichScreen = '';"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        ' GetFileLineNumber needs symbol information to report a real line; without it the value
        ' is 0, and only the error message would show that.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        strSQL &= ";"

        ' This UPDATE has no WHERE clause, so it sets these columns on every FromApps row.
        ' p_strLastList has its quotes doubled by QuoteText so an apostrophe cannot end the
        ' literal early.
        strSQL = "UPDATE FromApps SET"
        strSQL &= " pw_strFromScreen = '" & p_strFromScreen & "'"
        strSQL &= ", pw_shoNeedAccountCount = '" & Trim(CStr(p_shoNeedAccountCount)) & "'"
        strSQL &= ", pw_strLastList = '" & QuoteText(p_strLastList) & "'"
        strSQL &= ", SendHome = '1'"
        strSQL &= ", InStats = False"
        strSQL &= ", NeedPermissions = '0'"
        strSQL &= ";"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        ' All connections are closed before FrmStartUp is closed, so none are left open by this
        ' form.
        CloseConnections()
        FrmStartUp.Close()
    End Sub

    ''' <summary>
    ''' Scales the controls, then fills lstDB with one entry per slot that has an online ID. If no
    ''' slot qualifies, the user is told they lack permission and the form closes.
    ''' </summary>
    Private Sub FrmExport_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetResolution()
        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor

        ' Every export flag is forced to 1 here, so the test below depends only on whether the
        ' slot has a non-empty online ID.
        For Count = 1 To 5
            p_shoExportGen(Count) = 1
        Next Count
        For Count = 1 To 5
            m_shoUseLO(Count) = p_shoUseLO(Count)
        Next Count
        For Count = 1 To 5
            If p_strOnlineID(Count) > "" And p_shoExportGen(Count) = 1 Then
                ' Item text is the name, 200 spaces, and the slot number. Shown reads the slot
                ' back as the last character, so this relies on slot numbers being single digits
                ' (1 to 5). For example, "North" with slot 3 yields an item ending in "3".
                lstDB.Items.Add(p_strOnlineName(Count) & Space(200) & Trim(CStr(Count)))
            End If
        Next Count
        ' Closing from Load is a fallback for users with no usable slot.
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", MsgBoxStyle.Exclamation)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' With several slots, Panel1 is brought forward so the user can choose one. With exactly one,
    ''' that slot becomes p_shoDataBase straight away and the creditor lists load.
    ''' </summary>
    Private Sub FrmExport_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
        Application.DoEvents()
        If lstDB.Items.Count > 1 Then
            Panel1.BringToFront()
            Panel1.Visible = True
        Else
            ' Val of the last character recovers the slot number appended in Load.
            p_shoDataBase = CShort(Val(Microsoft.VisualBasic.Right(lstDB.Items.Item(0), 1)))
            DoOnShow()
        End If
    End Sub

    ''' <summary>
    ''' Loads the chosen slot's creditors and sorts them into the active or inactive combo. The
    ''' three command buttons stay disabled during the read, so no list or merge can start on a
    ''' half-filled combo.
    ''' </summary>
    Private Sub DoOnShow()
        Me.Text &= " - " & p_strOnlineName(p_shoDataBase)
        cmdExit.Enabled = False
        cmdPopList.Enabled = False
        cmdCreateMailMerge.Enabled = False

        cboActiveCreditor1.Items.Clear()
        cboInActiveCreditor1.Items.Clear()

        Dim strActive As String
        Dim strNumber As String
        Dim shoCount As Long
        Dim shoCount1 As Short

        ' Creditors flagged NeedDelete are left out, and a null flag counts as not flagged. For
        ' online slots, OnlineSQL may rewrite the FALSE literal into quoted text before the query
        ' runs.
        Dim strSQL As String = "SELECT DISTINCT C_CreditorsIDName, idnumber, active_creditor"
        strSQL &= " FROM Creditors"
        strSQL &= " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "C"
        ReadData()

        If m_recSelectC.Rows.Count > 0 Then
            For shoCount = 0 To m_recSelectC.Rows.Count - 1
                ' Rows may repeat per creditor name and number despite DISTINCT if active_creditor
                ' differs; each row still becomes its own combo item.
                strActive = Trim(m_recSelectC.Rows(shoCount).Item("C_CreditorsIDName").ToString)
                strNumber = Trim(m_recSelectC.Rows(shoCount).Item("idnumber").ToString)
                ' Item text is the name, 100 spaces, "#", then the creditor number. The combos'
                ' selection handler splits on the last "#" to recover both parts, so "Acme" with
                ' number 42 displays as "Acme" and stores "#42" far to the right.
                strActive &= Space(100) & "#" & strNumber
                ' Rows default to inactive (2). Only an active_creditor whose text upper-cases to
                ' "TRUE" makes a row active, so a Boolean True and the quoted 'TRUE' text both
                ' count, while null and False go to the inactive list.
                shoCount1 = 2
                strNumber = Trim(m_recSelectC.Rows(shoCount).Item("active_creditor").ToString)
                If UCase(strNumber) = "TRUE" Then shoCount1 = 1
                If shoCount1 = 1 Then cboActiveCreditor1.Items.Add(strActive)
                If shoCount1 = 2 Then cboInActiveCreditor1.Items.Add(strActive)
            Next shoCount
        End If

        cmdExit.BackColor = p_clrBackColorDefault
        cmdPopList.BackColor = p_clrBackColorDefault
        cmdCreateMailMerge.BackColor = p_clrBackColorDefault

        cmdExit.ForeColor = p_clrFontColorDefault
        cmdPopList.ForeColor = p_clrFontColorDefault
        cmdCreateMailMerge.ForeColor = p_clrFontColorDefault

        cmdExit.Enabled = True
        cmdPopList.Enabled = True
        cmdCreateMailMerge.Enabled = True

        ' Connections are closed after loading; later reads reopen them through the GetConnection
        ' routines.
        CloseConnections()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the local connection with unstructured error handling. A failing Open jumps to L0, and
    ''' Resume re-runs that same Open.
    ''' </summary>
    Private Sub GetConnection()
        Dim shoCount As Short
        On Error GoTo L0

        ' A Broken connection must be closed before Open can be called on it, since Open only
        ' works from the Closed state.
        If m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection.State = ConnectionState.Closed Then m_Connection.Open()
        Cursor.Current = Cursors.Default

        ' Jumps past the handler so a successful open never runs the retry code.
        GoTo PROCEED

L0:
        ' Once a close-out has been requested, the routine gives up silently and leaves the
        ' connection closed.
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        ' shoCount starts at 0 and rises on each failure, so the first nine failures retry at once
        ' and the tenth asks the user. Because the counter is never reset, each later failure
        ' after a Yes asks again.
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim strTitle As String
        Dim intReturn As MsgBoxResult
        Dim intStyle As MsgBoxStyle

        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        strTitle = "Server Busy - Retry?"
        intReturn = MsgBox(strMessage, intStyle, strTitle)

        ' Declining sets the global close-out flag, which makes every other retry loop here stop
        ' quietly, and then closes this form.
        If intReturn = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. " & _
                   "DraraFen will now close.", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            ' Resume jumps back to the statement that raised the error, so this retries the same
            ' Open.
            Resume
        End If

PROCEED:

    End Sub

    ''' <summary>
    ''' Same retry pattern as GetConnection for online slot 1: ten failed opens before the first
    ''' prompt, then one prompt per further failure.
    ''' </summary>
    Private Sub GetConnectionDB1()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB1.State = ConnectionState.Closed Then m_ConnectionDB1.Open()

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String
        Dim intReturn As MsgBoxResult
        Dim intStyle As MsgBoxStyle

        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        strTitle = "Server Busy - Retry?"
        intReturn = MsgBox(strMessage, intStyle, strTitle)

        If intReturn = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Slot 2 copy of the online retry routine.
    ''' </summary>
    Private Sub GetConnectionDB2()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB2.State = ConnectionState.Closed Then m_ConnectionDB2.Open()

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String
        Dim intReturn As MsgBoxResult
        Dim intStyle As MsgBoxStyle

        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        strTitle = "Server Busy - Retry?"
        intReturn = MsgBox(strMessage, intStyle, strTitle)

        If intReturn = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Slot 3 copy of the online retry routine.
    ''' </summary>
    Private Sub GetConnectionDB3()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB3.State = ConnectionState.Closed Then m_ConnectionDB3.Open()

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String
        Dim intReturn As MsgBoxResult
        Dim intStyle As MsgBoxStyle

        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        strTitle = "Server Busy - Retry?"
        intReturn = MsgBox(strMessage, intStyle, strTitle)

        If intReturn = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Slot 4 copy of the online retry routine.
    ''' </summary>
    Private Sub GetConnectionDB4()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB4.State = ConnectionState.Closed Then m_ConnectionDB4.Open()

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String
        Dim intReturn As MsgBoxResult
        Dim intStyle As MsgBoxStyle

        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        strTitle = "Server Busy - Retry?"
        intReturn = MsgBox(strMessage, intStyle, strTitle)

        If intReturn = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Slot 5 copy of the online retry routine.
    ''' </summary>
    Private Sub GetConnectionDB5()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionDB5.State = ConnectionState.Closed Then m_ConnectionDB5.Open()

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String = "Online server is busy. Do you want to try to reconnect?"
        Dim strTitle As String
        Dim intReturn As MsgBoxResult
        Dim intStyle As MsgBoxStyle

        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        strTitle = "Server Busy - Retry?"
        intReturn = MsgBox(strMessage, intStyle, strTitle)

        If intReturn = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Opens the write connection with the same retry pattern, but with a limit of 8: seven quick
    ''' retries, and the eighth failure prompts.
    ''' </summary>
    Private Sub GetConnectionW()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionW.State = ConnectionState.Closed Then m_ConnectionW.Open()
        Cursor.Current = Cursors.Default

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        If shoCount < 8 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim strTitle As String
        Dim intReturn As MsgBoxResult
        Dim intStyle As MsgBoxStyle

        intStyle = MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        strTitle = "Server Busy - Retry?"
        intReturn = MsgBox(strMessage, intStyle, strTitle)

        If intReturn = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database (DraraFenW.mdb). " & _
                   "DraraFen will now close.", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Closes each connection that is Open or Broken and leaves Closed ones untouched, so calling
    ''' it repeatedly has no further effect.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection5.State = ConnectionState.Open Or m_Connection5.State = ConnectionState.Broken Then m_Connection5.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
    End Sub

    ''' <summary>
    ''' Scales position, size and font of the form's direct children and of Panel1's and Panel2's
    ''' children by the global width and height factors. A factor of zero is treated as 1, and when
    ''' both factors are 1 nothing changes.
    ''' </summary>
    Private Sub SetResolution()
        Dim dblWidthPer As Double = p_dblWidthPer
        Dim dblHeightPer As Double = p_dblHeightPer

        If dblWidthPer = 0 Then dblWidthPer = 1
        If dblHeightPer = 0 Then dblHeightPer = 1
        If dblWidthPer = 1 And dblHeightPer = 1 Then Exit Sub

        Dim shoFontSize As Short
        Dim dblControlHeight As Double

        ' Me.Controls lists only direct children, which is why Panel1 and Panel2 contents get
        ' their own loops below.
        For Each objControl As Control In Me.Controls
            ' Panels and group boxes keep their font but are still moved and resized below.
            If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ' A ListBox's height is computed from its original size before the font change
                    ' and applied afterwards. The result is the scaled original plus one, not
                    ' whatever height the font change left behind.
                    dblControlHeight = (objControl.Size.Height * dblHeightPer) + 1
                End If
                ' CShort rounds to a whole point size, so fonts only take integer sizes. For
                ' example, 8.25 at a factor of 1.25 gives 10.3125, which becomes 10.
                shoFontSize = CShort(objControl.Font.Size * dblHeightPer)
                objControl.Font = New Font(objControl.Font.FontFamily, CSng(shoFontSize), objControl.Font.Style)
            End If
            ' Both coordinates scale independently. At factors 1.5 and 1.2, a control at (100, 50)
            ' moves to (150, 60).
            objControl.Location = New Point(CInt(objControl.Location.X * dblWidthPer), CInt(objControl.Location.Y * dblHeightPer))
            If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                objControl.Height = CInt(dblControlHeight)
                objControl.Width = CInt(objControl.Size.Width * dblWidthPer)
            Else
                objControl.Height = CInt(objControl.Size.Height * dblHeightPer)
                objControl.Width = CInt(objControl.Size.Width * dblWidthPer)
            End If
            Application.DoEvents()
        Next

        ' Same scaling for the controls inside Panel1, the slot chooser.
        For Each objControl As Control In Panel1.Controls
            If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    dblControlHeight = (objControl.Size.Height * dblHeightPer) + 1
                End If
                shoFontSize = CShort(objControl.Font.Size * dblHeightPer)
                objControl.Font = New Font(objControl.Font.FontFamily, CSng(shoFontSize), objControl.Font.Style)
            End If
            objControl.Location = New Point(CInt(objControl.Location.X * dblWidthPer), CInt(objControl.Location.Y * dblHeightPer))
            If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                objControl.Height = CInt(dblControlHeight)
                objControl.Width = CInt(objControl.Size.Width * dblWidthPer)
            Else
                objControl.Height = CInt(objControl.Size.Height * dblHeightPer)
                objControl.Width = CInt(objControl.Size.Width * dblWidthPer)
            End If
            Application.DoEvents()
        Next

        ' Same scaling for the controls inside Panel2, which holds the progress bar and label.
        For Each objControl As Control In Panel2.Controls
            If UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
                    UCase(objControl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    dblControlHeight = (objControl.Size.Height * dblHeightPer) + 1
                End If
                shoFontSize = CShort(objControl.Font.Size * dblHeightPer)
                objControl.Font = New Font(objControl.Font.FontFamily, CSng(shoFontSize), objControl.Font.Style)
            End If
            objControl.Location = New Point(CInt(objControl.Location.X * dblWidthPer), CInt(objControl.Location.Y * dblHeightPer))
            If UCase(objControl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                objControl.Height = CInt(dblControlHeight)
                objControl.Width = CInt(objControl.Size.Width * dblWidthPer)
            Else
                objControl.Height = CInt(objControl.Size.Height * dblHeightPer)
                objControl.Width = CInt(objControl.Size.Width * dblWidthPer)
            End If
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Runs m_strSQL on the write connection with up to three attempts. Between attempts it sleeps
    ''' p_shoTimer * 2 milliseconds and reopens the connection if needed. It never lets an exception
    ''' escape: the third failure shows an error box and returns.
    ''' </summary>
    Private Sub WriteDataW()
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_commandW.CommandText = m_strSQL

        Try
            m_lngReturn = m_commandW.ExecuteNonQuery()
        Catch excpError As Exception
            ' A close-out request stops retrying after the first failure, with no message.
            If p_shoCloseOut = 1 Then
                Exit Sub
            End If
            Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery()
            Catch excpError5 As Exception
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery()
                Catch excpError2 As Exception
                    ' The message includes the captured line number and the full SQL, so the
                    ' failing statement can be identified from the box alone.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excpError2.Message & _
                           "    " & excpError2.StackTrace & "    " & excpError2.Source & _
                           "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@vendor.example. " & _
                           "Send error message and what you were doing at the time of the error. " & _
                           "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' sender is late-bound, so any of the three buttons gets its default back colour restored when
    ''' the pointer leaves.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(sender As Object, e As EventArgs) Handles cmdExit.MouseLeave, cmdPopList.MouseLeave,
        cmdCreateMailMerge.MouseLeave

        Cursor.Current = Cursors.Default
        sender.BackColor = p_clrBackColorDefault
    End Sub

    ''' <summary>
    ''' Hover state: hand cursor and the move colour, undone by the MouseLeave handler.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(sender As Object, e As MouseEventArgs) Handles cmdExit.MouseMove, cmdPopList.MouseMove,
        cmdCreateMailMerge.MouseMove

        Cursor.Current = Cursors.Hand
        sender.backcolor = p_clrBackColorMove
    End Sub

    ''' <summary>
    ''' Runs m_strSQL into the DataTable named by m_strWhichRead on the local or online connection
    ''' for the slot. It makes up to three attempts, each pausing and reconnecting before the next.
    ''' On final failure it shows an error and leaves the table empty or partly filled, which
    ''' callers read as fewer rows.
    ''' </summary>
    Private Sub ReadData()
        ' Fill appends rows, so the target table is emptied first; otherwise rows from the
        ' previous read would remain.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("C")
                m_recSelectC.Clear()
            Case UCase("A")
                m_recSelectA.Clear()
            Case UCase("D")
                m_recSelectD.Clear()
            Case UCase("I")
                m_recSelectI.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' Zero means no override, so the read uses the currently selected slot.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' Boolean literals are rewritten before the adapter is built, so the online adapter
            ' receives the quoted form.
            OnlineSQL()
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("C")
                    m_daDataAdapter.Fill(m_recSelectC)
                Case UCase("A")
                    m_daDataAdapter.Fill(m_recSelectA)
                Case UCase("D")
                    m_daDataAdapter.Fill(m_recSelectD)
                Case UCase("I")
                    m_daDataAdapter.Fill(m_recSelectI)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch excpError As Exception
            ' The same adapter is reused after the pause, so the retry runs the identical
            ' statement once the connection has been reopened.
            Thread.Sleep(p_shoTimer * 2)
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                End Select
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Cleared again because a failed Fill may already have added some rows.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("C")
                        m_recSelectC.Clear()
                        m_daDataAdapter.Fill(m_recSelectC)
                    Case UCase("A")
                        m_recSelectA.Clear()
                        m_daDataAdapter.Fill(m_recSelectA)
                    Case UCase("D")
                        m_recSelectD.Clear()
                        m_daDataAdapter.Fill(m_recSelectD)
                    Case UCase("I")
                        m_recSelectI.Clear()
                        m_daDataAdapter.Fill(m_recSelectI)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch excpError5 As Exception
                Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    End Select
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("C")
                            m_recSelectC.Clear()
                            m_daDataAdapter.Fill(m_recSelectC)
                        Case UCase("A")
                            m_recSelectA.Clear()
                            m_daDataAdapter.Fill(m_recSelectA)
                        Case UCase("D")
                            m_recSelectD.Clear()
                            m_daDataAdapter.Fill(m_recSelectD)
                        Case UCase("I")
                            m_recSelectI.Clear()
                            m_daDataAdapter.Fill(m_recSelectI)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch excpError2 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excpError2.Message & _
                           "    " & excpError2.StackTrace & "    " & excpError2.Source & _
                           "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@vendor.example. " & _
                           "Send error message and what you were doing at the time of the error. " & _
                           "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Both selectors are reset so the next call uses the current slot and m_recSelect unless
        ' the caller sets them again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' For online slots whose p_shoUseLocalOnline flag is not 1, turns the bare boolean literals
    ''' TRUE and FALSE after "=", "," and "&lt;&gt;" into quoted text found by FindOutsideQuotes.
    ''' Each loop ends because the replacement no longer contains the searched text.
    ''' </summary>
    Private Sub OnlineSQL()
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub
        Dim lngFindText As Long
        Do
            lngFindText = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngFindText > 0 Then
                ' Splices around the match: Left keeps the text before it, and Right keeps what
                ' follows the six-character "= TRUE". For "x = TRUE;", a match at position 3 gives
                ' "x " + "= 'TRUE'" + the last 9 - 3 - 5 = 1 character ";", which is "x =
                ' 'TRUE';".
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngFindText - 1) & "= 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngFindText - 5)
            End If
        Loop Until lngFindText = 0
        Do
            lngFindText = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngFindText > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngFindText - 1) & ", 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngFindText - 5)
            End If
        Loop Until lngFindText = 0
        Do
            lngFindText = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngFindText > 0 Then
                ' "= FALSE" is seven characters, so the tail kept is Len minus the position minus
                ' 6.
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngFindText - 1) & "= 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngFindText - 6)
            End If
        Loop Until lngFindText = 0
        Do
            lngFindText = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngFindText > 0 Then
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngFindText - 1) & ", 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngFindText - 6)
            End If
        Loop Until lngFindText = 0
        Do
            lngFindText = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngFindText > 0 Then
                ' "<> FALSE" is eight characters, so the tail kept is Len minus the position minus
                ' 7.
                m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngFindText - 1) & "<> 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngFindText - 7)
            End If
        Loop Until lngFindText = 0
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so the value can sit inside a single-quoted SQL literal; "O'Neil"
    ''' becomes "O''Neil".
    ''' </summary>
    Private Function QuoteText(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Handles both creditor combos. Text after the last "#" becomes the creditor ID, and the
    ''' trimmed text before that "#" becomes the name, so a name that itself contains "#" still
    ''' splits correctly.
    ''' </summary>
    Private Sub CreditorCombos1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboInActiveCreditor1.SelectedIndexChanged,
        cboActiveCreditor1.SelectedIndexChanged

        Dim strText As String = sender.Text
        Do
            ' Each pass drops everything up to and including the first remaining "#". For "A#B"
            ' plus spaces plus "#42", the first pass leaves "B" plus spaces plus "#42" and the
            ' second leaves "42".
            strText = Microsoft.VisualBasic.Right(strText, Len(strText) - InStr(strText, "#"))
        Loop Until InStr(strText, "#") = 0
        lblCreditorID.Text = strText
        ' Drops the ID and its "#" from the end of the full text. Trim then removes the padding
        ' added when the combo was filled.
        lblCreditor.Text = Trim(Microsoft.VisualBasic.Left(sender.text, Len(sender.text) - Len(strText) - 1))
    End Sub

    ''' <summary>
    ''' Lists the selected creditor's open judgment accounts, grouped under a header for each
    ''' sub-status, and keeps their account numbers in lstAccountNumbers for the merge. With no
    ''' creditor chosen, both lists are cleared and the count shows 0.
    ''' </summary>
    Private Sub CmdPopList_Click(sender As Object, e As EventArgs) Handles cmdPopList.Click
        Dim m_strCreditorID As String = lblCreditorID.Text
        Dim m_strLastStatus As String = ""
        lstCreditorMainList.Items.Clear()
        lstAccountNumbers.Items.Clear()

        Dim m_shoTotalAccounts As Short

        If lblCreditorID.Text > "" Then
            Dim m_strHeader As String
            ' Padding of 150 spaces plus a fixed tag after "#". Spacer and header rows therefore
            ' end in text after a "#" just as account rows do, but that text is not an account
            ' number.
            Dim m_strSpace As String = Space(150) & "#gomerisagoodboy"

            Dim strSQL As String = "SELECT JD_Agreement_Name, AccountNumber, WhoAssigned, AccountSubStatus FROM Judgment"
            strSQL &= " WHERE CreditorID = '" & QuoteText(m_strCreditorID) & "'"
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            ' Only unsatisfied, non-solicitation judgments are listed, and a null flag counts as
            ' False.
            strSQL &= " AND (Satisfied = False OR Satisfied IS Null)"
            strSQL &= " AND (Solicitation = False OR Solicitation IS Null)"
            ' When ticked, accounts with active payments are excluded; the next line does the same
            ' for active executions.
            If chkActivePayments.Checked Then strSQL &= " AND (ActivePayments = False OR ActivePayments IS Null)"
            If chkActiveGarnishments.Checked Then strSQL &= " AND (Active_Execution = False OR Active_Execution IS Null)"
            strSQL &= " ORDER BY AccountSubStatus, JD_Agreement_Name;"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadData()

            Dim m_strSubStatus As String
            Dim m_strAccountNumber As String
            Dim m_strPayor As String
            Dim m_strWhoAssigned As String
            Dim m_lngCount As Long

            If m_recSelect1.Rows.Count > 0 Then
                For m_lngCount = 0 To m_recSelect1.Rows.Count - 1
                    m_strSubStatus = Trim(m_recSelect1.Rows(CInt(m_lngCount)).Item("AccountSubStatus").ToString)
                    ' Rows come sorted by sub-status, so each status gets one spacer and one
                    ' header when it first appears. Rows with an empty status at the start get no
                    ' header, because the tracking value also starts empty.
                    If m_strSubStatus <> m_strLastStatus Then
                        m_strHeader = "*** " & m_strSubStatus & " ***" & m_strSpace
                        lstCreditorMainList.Items.Add(m_strSpace)
                        lstCreditorMainList.Items.Add(m_strHeader)
                        m_strLastStatus = m_strSubStatus
                    End If
                    m_strAccountNumber = Trim(m_recSelect1.Rows(CInt(m_lngCount)).Item("AccountNumber").ToString)
                    m_strPayor = Trim(m_recSelect1.Rows(CInt(m_lngCount)).Item("JD_Agreement_Name").ToString)
                    m_strWhoAssigned = Trim(m_recSelect1.Rows(CInt(m_lngCount)).Item("WhoAssigned").ToString)
                    ' Builds fixed columns. The payor is padded or cut to 36 characters, followed
                    ' by 2 spaces and the assignee, and the whole is cut to 53 characters, which
                    ' caps the assignee at 15. For "Smith", "JD" and "A1", the row is "Smith", 31
                    ' spaces, 2 spaces, "JD", 3 spaces and "#A1", since Left never pads.
                    m_strHeader = m_strPayor & Space(36)
                    m_strHeader = Microsoft.VisualBasic.Left(m_strHeader, 36) & Space(2) & m_strWhoAssigned
                    m_strHeader = Microsoft.VisualBasic.Left(m_strHeader, 53) & Space(3) & "#"
                    m_strHeader &= m_strAccountNumber
                    lstCreditorMainList.Items.Add(m_strHeader)
                    ' Blank account numbers are shown but not queued for the merge, so the total
                    ' counted below can exceed the number of accounts the merge will process.
                    If m_strAccountNumber > "" Then lstAccountNumbers.Items.Add(m_strAccountNumber)
                    m_shoTotalAccounts += 1
                Next m_lngCount
            End If
        End If

        lblAccountCount.Text = "Number of Accounts: " & CStr(m_shoTotalAccounts)

    End Sub

    ''' <summary>
    ''' For each queued account, reads the Judgment, Payment1, DebtorIndex and Debtors rows, doubles
    ''' apostrophes in the text fields, and inserts one GetExport row that also carries the
    ''' creditor's address. Controls are locked while it runs and reset afterwards, so another
    ''' creditor must be listed before the next run.
    ''' </summary>
    Private Sub CmdCreateMailMerge_Click(sender As Object, e As EventArgs) Handles cmdCreateMailMerge.Click

        If lstAccountNumbers.Items.Count = 0 Then
            MsgBox("You have no accounts to merge!")
            Exit Sub
        End If

        ' These stay disabled until the loop ends, so the account list cannot change while it is
        ' being processed.
        cmdPopList.Enabled = False
        cmdCreateMailMerge.Enabled = False
        cboActiveCreditor1.Enabled = False
        cboInActiveCreditor1.Enabled = False
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = lstAccountNumbers.Items.Count
        ProgressBar1.Value = 0
        Panel2.Visible = True

        Dim lngCount As Long
        Dim lngCount1 As Long
        Dim strAccount As String
        Dim strSQL As String
        Dim strCreditor As String = ""
        Dim strAddress1 As String = ""
        Dim strAddress2 As String = ""
        Dim strCity As String = ""
        Dim strState As String = ""
        Dim strZip As String = ""
        Dim strPhone1 As String = ""
        Dim strPhone2 As String = ""
        Dim strCriteria(50) As String
        Dim shoCount As Short
        Dim dblKeyChar As Long
        Dim strKeyChar As String
        Dim strKey As String

        Dim strAccountNumber As String = ""
        Dim strCaseNumber As String = ""
        Dim strAwardDate As String = ""
        Dim strOriginalAmount As String = ""
        Dim strOriginalCosts As String = ""
        Dim strCurrentPrincipal As String = ""
        Dim strCurrentCosts As String = ""
        Dim strCurrentBalance As String = ""
        Dim strTotalPaid As String = ""
        Dim strLastPaymentDate As String = ""
        Dim strLastPayment As String = ""
        Dim strAPR As String = ""
        Dim strNotes As String = ""

        Dim decLastPayment As Decimal
        Dim decSavedPayments As Decimal
        Dim strLastPayment2 As String
        Dim strLastPayment3 As String
        Dim strLastPayment4 As String
        Dim strLastPayment5 As String
        Dim strSavedPayments As String
        Dim decPayment2 As Decimal
        Dim decPayment3 As Decimal
        Dim decPayment4 As Decimal
        Dim decPayment5 As Decimal
        Dim decTotalPaid As Decimal

        Dim strOJCFees As String
        Dim strCourtCosts As String
        Dim decOJCFees As Decimal
        Dim decCourtCosts As Decimal
        Dim decTotalCosts As Decimal

        Dim strCurrentOJCFees As String
        Dim strCurrentCourtCosts As String
        Dim decCurrentOJCFees As Decimal
        Dim decCurrentCourtCosts As Decimal
        Dim decCurrentTotalCosts As Decimal

        Dim strIdNumber As String
        Dim strDefaultName(4) As String
        Dim strDefaultFirstNames(4) As String
        Dim strDefaultAddress(4) As String
        Dim strDefaultCity(4) As String
        Dim strDefaultState(4) As String
        Dim strDefaultZip(4) As String
        Dim strDefaultSSN(4) As String
        Dim strDefaultDOB(4) As String
        Dim strDefaultPhone1(4) As String
        Dim strDefaultPhone2(4) As String
        Dim strDefaultNotes(4) As String

        ' Earlier export rows are deleted first so the table reflects this run; the final message
        ' warns that the next run replaces them.
        strSQL = "DELETE FROM GetExport WHERE AccountNumber > '';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        ' The creditor is read once, and its fields are reused in every account's row.
        strSQL = "SELECT Creditors.* FROM Creditors"
        strSQL &= " WHERE idnumber = '" & QuoteText(lblCreditorID.Text) & "'"
        strSQL &= " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "C"
        ReadData()

        If m_recSelectC.Rows.Count > 0 Then
            strCreditor = Trim(m_recSelectC.Rows(0).Item("C_CreditorsIDName").ToString)
            strAddress1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryAddress1").ToString)
            strAddress2 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryAddress2").ToString)
            strCity = Trim(m_recSelectC.Rows(0).Item("C_PrimaryCity").ToString)
            strState = Trim(m_recSelectC.Rows(0).Item("C_PrimaryState").ToString)
            strZip = Trim(m_recSelectC.Rows(0).Item("C_PrimaryZip").ToString)
            strPhone1 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryPhone1").ToString)
            strPhone2 = Trim(m_recSelectC.Rows(0).Item("C_PrimaryPhone2").ToString)
            strCriteria(1) = strCreditor
            strCriteria(2) = strAddress1
            strCriteria(3) = strAddress2
            strCriteria(4) = strCity
            strCriteria(5) = strState
            strCriteria(6) = strZip
            strCriteria(7) = strPhone1
            strCriteria(8) = strPhone2

            'put another single quote if there's one there (if not MS Word and Excel balk)
            For shoCount = 1 To 8
                ' Doubles each apostrophe one character at a time, giving the same result as
                ' QuoteText; "O'Neil" becomes "O''Neil".
                strKey = strCriteria(shoCount)
                If InStr(strKey, "'") > 0 Then
                    strKeyChar = ""
                    For dblKeyChar = 1 To Len(strKey)
                        Dim strInChar As String = Mid(strKey, CInt(dblKeyChar), 1)
                        If strInChar = "'" Then strKeyChar &= "'"
                        strKeyChar &= strInChar
                    Next dblKeyChar
                    strCriteria(shoCount) = strKeyChar
                End If
            Next shoCount
            ' The doubled values are copied back into the named variables the INSERT uses.
            strCreditor = strCriteria(1)
            strAddress1 = strCriteria(2)
            strAddress2 = strCriteria(3)
            strCity = strCriteria(4)
            strState = strCriteria(5)
            strZip = strCriteria(6)
            strPhone1 = strCriteria(7)
            strPhone2 = strCriteria(8)
        End If

        ' lngCount runs from 0, so the progress value and the label show lngCount + 1, ending
        ' exactly at Maximum.
        For lngCount = 0 To lstAccountNumbers.Items.Count - 1

            ProgressBar1.Value = CInt(lngCount) + 1
            Label48.Text = "Processing Account " & CStr(lngCount + 1) & " of " & CStr(lstAccountNumbers.Items.Count)
            ' Lets the progress bar and label repaint between accounts, since the loop runs on the
            ' UI thread.
            Application.DoEvents()

            strAccount = lstAccountNumbers.Items.Item(CInt(lngCount))
            strSQL = "SELECT Judgment.* FROM Judgment"
            strSQL &= " WHERE AccountNumber = '" & QuoteText(strAccount) & "'"
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "A"
            ReadData()

            ' Judgment fields are copied out now because the Payment1 read below refills the same
            ' "A" table.
            If m_recSelectA.Rows.Count > 0 Then
                strAccountNumber = Trim(m_recSelectA.Rows(0).Item("AccountNumber").ToString)
                strCaseNumber = Trim(m_recSelectA.Rows(0).Item("CaseNumber").ToString)
                strAwardDate = Trim(m_recSelectA.Rows(0).Item("AwardDate").ToString)
                If strAwardDate > "" Then
                    ' Converts to Date and back to String in the current culture. A stored
                    ' midnight time is dropped, because VB formats a midnight Date as date only.
                    strAwardDate = CDate(strAwardDate)
                End If
                strOriginalAmount = Trim(m_recSelectA.Rows(0).Item("Amount").ToString)
                strAPR = Trim(m_recSelectA.Rows(0).Item("APR").ToString)
                strNotes = Trim(m_recSelectA.Rows(0).Item("Remarks").ToString)
                strOJCFees = Trim(m_recSelectA.Rows(0).Item("CourtCost").ToString)
                strCourtCosts = Trim(m_recSelectA.Rows(0).Item("OJCFees").ToString)
                ' Val reads the leading number and returns 0 for empty text, so missing amounts
                ' add as zero. A stored 100 and 25.5 give "125.5" as the cost total.
                decOJCFees = CDec(Val(strOJCFees))
                decCourtCosts = CDec(Val(strCourtCosts))
                decTotalCosts = decOJCFees + decCourtCosts
                strOriginalCosts = CStr(decTotalCosts)
            End If

            ' Cleared for each account so that an account with no Payment1 row (one just imported
            ' has none) gets blank figures, not the previous account's.
            strCurrentPrincipal = ""
            strCurrentCosts = ""
            strCurrentBalance = ""
            strTotalPaid = ""
            strLastPaymentDate = ""
            strLastPayment = ""

            ' Reuses the "A" table, which replaces the judgment row read above.
            strSQL = "SELECT Payment1.* FROM Payment1"
            strSQL &= " WHERE AccountNumber = '" & QuoteText(strAccount) & "'"
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "A"
            ReadData()
            If m_recSelectA.Rows.Count > 0 Then
                strCurrentPrincipal = Trim(m_recSelectA.Rows(0).Item("CurrentPrincipal").ToString)
                strCurrentBalance = Trim(m_recSelectA.Rows(0).Item("CurrentBalance").ToString)
                strLastPaymentDate = Trim(m_recSelectA.Rows(0).Item("LastDate2").ToString)
                If strLastPaymentDate > "" Then
                    strLastPaymentDate = CDate(strLastPaymentDate)
                End If
                strLastPayment = Trim(m_recSelectA.Rows(0).Item("LastPayment2").ToString)
                strLastPayment2 = Trim(m_recSelectA.Rows(0).Item("LastPayment3").ToString)
                strLastPayment3 = Trim(m_recSelectA.Rows(0).Item("LastPayment4").ToString)
                strLastPayment4 = Trim(m_recSelectA.Rows(0).Item("LastPayment5").ToString)
                strSavedPayments = Trim(m_recSelectA.Rows(0).Item("SavedPayments").ToString)
                ' Total paid is the four recent payments plus the saved total. For example, 50,
                ' 50, 0, 0 and a saved 200 give "300".
                decLastPayment = CDec(Val(strLastPayment))
                decPayment2 = CDec(Val(strLastPayment2))
                decPayment3 = CDec(Val(strLastPayment3))
                decPayment4 = CDec(Val(strLastPayment4))
                decSavedPayments = CDec(Val(strSavedPayments))
                decTotalPaid = decLastPayment + decPayment2 + decPayment3 + decPayment4 + decSavedPayments
                strTotalPaid = CStr(decTotalPaid)
                strCurrentOJCFees = Trim(m_recSelectA.Rows(0).Item("CurrentOJCFees").ToString)
                strCurrentCourtCosts = Trim(m_recSelectA.Rows(0).Item("CurrentCourtCosts").ToString)
                decCurrentOJCFees = CDec(Val(strCurrentOJCFees))
                decCurrentCourtCosts = CDec(Val(strCurrentCourtCosts))
                ' Current costs add the current fee and current court-cost amounts the same way,
                ' with blanks counting as zero.
                decCurrentTotalCosts = decCurrentOJCFees + decCurrentCourtCosts
                strCurrentCosts = CStr(decCurrentTotalCosts)
            End If

            ' Blanks all four debtor slots for each account, so an account with fewer debtors does
            ' not inherit names from the previous one.
            For shoCount = 1 To 4
                strDefaultFirstNames(shoCount) = ""
                strDefaultName(shoCount) = ""
                strDefaultAddress(shoCount) = ""
                strDefaultCity(shoCount) = ""
                strDefaultState(shoCount) = ""
                strDefaultZip(shoCount) = ""
                strDefaultSSN(shoCount) = ""
                strDefaultDOB(shoCount) = ""
                strDefaultPhone1(shoCount) = ""
                strDefaultPhone2(shoCount) = ""
                strDefaultNotes(shoCount) = ""
            Next shoCount

            strSQL = "SELECT IdNumber FROM DebtorIndex"
            strSQL &= " WHERE AccountNumber = '" & QuoteText(strAccount) & "'"
            strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "I"
            ReadData()

            If m_recSelectI.Rows.Count > 0 Then
                ' At most four index rows are used; with six rows only indices 0 to 3 run, filling
                ' slots 1 to 4. A missing Debtors row leaves its slot blank.
                For lngCount1 = 0 To Math.Min(m_recSelectI.Rows.Count, 4) - 1
                    strIdNumber = Trim(m_recSelectI.Rows(CInt(lngCount1)).Item("IdNumber").ToString)
                    strSQL = "SELECT Debtors.* FROM Debtors"
                    strSQL &= " WHERE IdNumber = '" & QuoteText(strIdNumber) & "'"
                    strSQL &= " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "D"
                    ReadData()
                    If m_recSelectD.Rows.Count > 0 Then
                        strDefaultName(lngCount1 + 1) = Trim(m_recSelectD.Rows(0).Item("D_LAST_NAME").ToString)
                        strDefaultFirstNames(lngCount1 + 1) = Trim(m_recSelectD.Rows(0).Item("D_FIRST_NAME").ToString)
                        strDefaultAddress(lngCount1 + 1) = Trim(m_recSelectD.Rows(0).Item("D_ADDRESS").ToString)
                        strDefaultCity(lngCount1 + 1) = Trim(m_recSelectD.Rows(0).Item("D_CITY").ToString)
                        strDefaultState(lngCount1 + 1) = Trim(m_recSelectD.Rows(0).Item("D_State").ToString)
                        strDefaultZip(lngCount1 + 1) = Trim(m_recSelectD.Rows(0).Item("D_Zip").ToString)
                        strDefaultSSN(lngCount1 + 1) = Trim(m_recSelectD.Rows(0).Item("D_SSN").ToString)
                        strDefaultDOB(lngCount1 + 1) = Trim(m_recSelectD.Rows(0).Item("D_DOB").ToString)
                        strDefaultPhone1(lngCount1 + 1) = Trim(m_recSelectD.Rows(0).Item("D_Phone1").ToString)
                        strDefaultPhone2(lngCount1 + 1) = Trim(m_recSelectD.Rows(0).Item("D_Phone2").ToString)
                        strDefaultNotes(lngCount1 + 1) = Trim(m_recSelectD.Rows(0).Item("Remarks").ToString)
                    End If
                Next lngCount1
            End If

            ' Flattens the text fields into one array for quote doubling. Positions 1 to 5 hold
            ' the account fields, and 6 to 49 hold eleven debtor groups of four. Debtor n of group
            ' g sits at 5 + 4 * (g - 1) + n, so debtor 2's city is 17 + 2 = 19.
            strCriteria(1) = strAccountNumber
            strCriteria(2) = strCaseNumber
            strCriteria(3) = strAwardDate
            strCriteria(4) = strLastPaymentDate
            strCriteria(5) = strNotes
            For shoCount = 1 To 4
                strCriteria(5 + shoCount) = strDefaultFirstNames(shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strCriteria(9 + shoCount) = strDefaultName(shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strCriteria(13 + shoCount) = strDefaultAddress(shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strCriteria(17 + shoCount) = strDefaultCity(shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strCriteria(21 + shoCount) = strDefaultState(shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strCriteria(25 + shoCount) = strDefaultZip(shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strCriteria(29 + shoCount) = strDefaultSSN(shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strCriteria(33 + shoCount) = strDefaultDOB(shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strCriteria(37 + shoCount) = strDefaultPhone1(shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strCriteria(41 + shoCount) = strDefaultPhone2(shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strCriteria(45 + shoCount) = strDefaultNotes(shoCount)
            Next shoCount

            'put another single quote if there's one there (if not MS Word and Excel balk)
            For shoCount = 1 To 49
                ' All 49 positions go through the same doubling. The account fields therefore go
                ' into the INSERT unchanged, while the amounts, which skip this step, use
                ' QuoteText there instead.
                strKey = strCriteria(shoCount)
                If InStr(strKey, "'") > 0 Then
                    strKeyChar = ""
                    For dblKeyChar = 1 To Len(strKey)
                        Dim strInChar As String = Mid(strKey, CInt(dblKeyChar), 1)
                        If strInChar = "'" Then strKeyChar &= "'"
                        strKeyChar &= strInChar
                    Next dblKeyChar
                    strCriteria(shoCount) = strKeyChar
                End If
            Next shoCount

            ' The unpacking uses the same offsets as the packing above, so the two blocks must
            ' change together.
            strAccountNumber = strCriteria(1)
            strCaseNumber = strCriteria(2)
            strAwardDate = strCriteria(3)
            strLastPaymentDate = strCriteria(4)
            strNotes = strCriteria(5)
            For shoCount = 1 To 4
                strDefaultFirstNames(shoCount) = strCriteria(5 + shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strDefaultName(shoCount) = strCriteria(9 + shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strDefaultAddress(shoCount) = strCriteria(13 + shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strDefaultCity(shoCount) = strCriteria(17 + shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strDefaultState(shoCount) = strCriteria(21 + shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strDefaultZip(shoCount) = strCriteria(25 + shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strDefaultSSN(shoCount) = strCriteria(29 + shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strDefaultDOB(shoCount) = strCriteria(33 + shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strDefaultPhone1(shoCount) = strCriteria(37 + shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strDefaultPhone2(shoCount) = strCriteria(41 + shoCount)
            Next shoCount
            For shoCount = 1 To 4
                strDefaultNotes(shoCount) = strCriteria(45 + shoCount)
            Next shoCount

            ' Lists 21 account and creditor columns followed by 44 debtor columns. The values
            ' below must follow exactly this order.
            strSQL = "INSERT INTO GetExport (AccountNumber, CaseNumber, OriginalDateOwed,"
            strSQL &= " OriginalPrincipalOwed, OriginalCostOwed, CurrentPrincipalOwed,"
            strSQL &= " CurrentCostOwed, TotalBalanceOwed, TotalPaymentsMade,"
            strSQL &= " LastPaymentDate, LastPaymentAmount, APR,"
            strSQL &= " AccountNotes, CreditorName, CreditorAddress1, CreditorAddress2,"
            strSQL &= " CreditorCity, CreditorState, CreditorZip,"
            strSQL &= " CreditorPhone1, CreditorPhone2,"
            strSQL &= " Debtor1FirstName, Debtor2FirstName, Debtor3FirstName, Debtor4FirstName,"
            strSQL &= " Debtor1LastName, Debtor2LastName, Debtor3LastName, Debtor4LastName,"
            strSQL &= " Debtor1Address, Debtor2Address, Debtor3Address, Debtor4Address,"
            strSQL &= " Debtor1City, Debtor2City, Debtor3City, Debtor4City,"
            strSQL &= " Debtor1State, Debtor2State, Debtor3State, Debtor4State,"
            strSQL &= " Debtor1Zip, Debtor2Zip, Debtor3Zip, Debtor4Zip,"
            strSQL &= " Debtor1SSN, Debtor2SSN, Debtor3SSN, Debtor4SSN,"
            strSQL &= " Debtor1DOB, Debtor2DOB, Debtor3DOB, Debtor4DOB,"
            strSQL &= " Debtor1Phone1, Debtor2Phone1, Debtor3Phone1, Debtor4Phone1,"
            strSQL &= " Debtor1Phone2, Debtor2Phone2, Debtor3Phone2, Debtor4Phone2,"
            strSQL &= " Debtor1Notes, Debtor2Notes, Debtor3Notes, Debtor4Notes"
            strSQL &= ") VALUES ("

            ' Every value, including amounts and dates, is written as quoted text.
            strSQL &= "'" & strAccountNumber & "'"
            strSQL &= ", '" & strCaseNumber & "'"
            strSQL &= ", '" & strAwardDate & "'"
            strSQL &= ", '" & QuoteText(strOriginalAmount) & "'"
            strSQL &= ", '" & strOriginalCosts & "'"
            strSQL &= ", '" & QuoteText(strCurrentPrincipal) & "'"
            strSQL &= ", '" & strCurrentCosts & "'"
            strSQL &= ", '" & QuoteText(strCurrentBalance) & "'"
            strSQL &= ", '" & strTotalPaid & "'"
            strSQL &= ", '" & strLastPaymentDate & "'"
            strSQL &= ", '" & QuoteText(strLastPayment) & "'"
            strSQL &= ", '" & QuoteText(strAPR) & "'"
            strSQL &= ", '" & strNotes & "'"
            strSQL &= ", '" & strCreditor & "'"
            strSQL &= ", '" & strAddress1 & "'"
            strSQL &= ", '" & strAddress2 & "'"
            strSQL &= ", '" & strCity & "'"
            strSQL &= ", '" & strState & "'"
            strSQL &= ", '" & strZip & "'"
            strSQL &= ", '" & strPhone1 & "'"
            strSQL &= ", '" & strPhone2 & "'"

            ' Each loop emits Debtor1 to Debtor4 of one field, in the same group order as the
            ' column list, so the values pair with their columns.
            For shoCount = 1 To 4
                strSQL &= ", '" & strDefaultFirstNames(shoCount) & "'"
            Next shoCount
            For shoCount = 1 To 4
                strSQL &= ", '" & strDefaultName(shoCount) & "'"
            Next shoCount
            For shoCount = 1 To 4
                strSQL &= ", '" & strDefaultAddress(shoCount) & "'"
            Next shoCount
            For shoCount = 1 To 4
                strSQL &= ", '" & strDefaultCity(shoCount) & "'"
            Next shoCount
            For shoCount = 1 To 4
                strSQL &= ", '" & strDefaultState(shoCount) & "'"
            Next shoCount
            For shoCount = 1 To 4
                strSQL &= ", '" & strDefaultZip(shoCount) & "'"
            Next shoCount
            For shoCount = 1 To 4
                strSQL &= ", '" & strDefaultSSN(shoCount) & "'"
            Next shoCount
            For shoCount = 1 To 4
                strSQL &= ", '" & strDefaultDOB(shoCount) & "'"
            Next shoCount
            For shoCount = 1 To 4
                strSQL &= ", '" & strDefaultPhone1(shoCount) & "'"
            Next shoCount
            For shoCount = 1 To 4
                strSQL &= ", '" & strDefaultPhone2(shoCount) & "'"
            Next shoCount
            For shoCount = 1 To 4
                strSQL &= ", '" & strDefaultNotes(shoCount) & "'"
            Next shoCount
            strSQL &= ");"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' A failed insert shows WriteDataW's error box, and the loop then carries on with the
            ' next account.
            WriteDataW()

        Next lngCount

        ' Hides the progress panel and resets the lists, labels, filters and controls, so a new
        ' creditor must be listed before the merge button has accounts to work on.
        Panel2.Visible = False
        MsgBox("Processing is now done. Now create your spreadsheet or Word document and follow " &
               "the mail merge info listed above. You have to create and save your mail merge " &
               "document before you can use this screen for another creditor since it will overwrite " &
               "the data in the query.")
        lstCreditorMainList.Items.Clear()
        lstAccountNumbers.Items.Clear()
        lblCreditor.Text = ""
        lblCreditorID.Text = ""
        chkActivePayments.Checked = False
        chkActiveGarnishments.Checked = False
        cmdPopList.Enabled = True
        cmdCreateMailMerge.Enabled = True
        cboActiveCreditor1.Enabled = True
        cboInActiveCreditor1.Enabled = True

    End Sub

End Class
