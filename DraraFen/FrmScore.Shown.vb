' Runs once when the score form is first shown. It fills the form-level arrays m_dteDate,
' m_shoPoints and m_shoDollars, indexed from 1, which the rest of the form reads. It then copies
' this person's unflagged Score rows into the numbered case controls. Every query follows one
' pattern: the SQL goes into m_strSQL, m_strErrorLine records the source line, and then ReadData
' or WriteData runs, with read results taken from m_recSelect1. Each loaded row is then flagged
' NeedDelete and its DranoRenRI entries are rebuilt, and CloseConnections ends the pass. The
' GetConnection methods open one of four connections, retrying silently before asking the user.
Imports System.Data.OleDb
Imports Word = Microsoft.Office.Interop.Word
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Partial Public Class FrmScore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the 15 age boundaries and the 7-column points and dollar tables, loads up to 25 past
    ''' cases newest first, then flags every loaded Score row NeedDelete and queues one DranoRenRI
    ''' entry per online user.
    ''' </summary>
    Private Sub FrmScore_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim shoCounter As Short
        Dim dteDate As Date
        Dim strSQL As String
        Dim intRow As Long
        Dim strNewCaseNumber As String
        Dim strNewCaseDate As String
        Dim strNewCaseType As String
        Dim strNewDrug As String
        Dim strNewPaid As String
        Dim strRecordID As String

        ' Appends the online name for the current database to the caption. p_shoDataBase selects
        ' the slot of every p_ array used in this method.
        Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)
        WindowState = FormWindowState.Maximized
        ' DoEvents lets the maximized form repaint before the database work below holds the UI
        ' thread.
        Application.DoEvents()

        ' Today carries no time part, so every boundary below falls at midnight.
        dteDate = Today
        Application.DoEvents()

        ' Slot n holds the date exactly n years before today, so slot 1 is one year back and slot
        ' 15 is fifteen years back. AddYears moves a February 29 to February 28 when the target
        ' year is not a leap year.
        For shoCounter = 1 To 15
            m_dteDate(shoCounter) = dteDate.AddYears(-shoCounter)
        Next shoCounter

        ' m_shoPoints is indexed (row 1-15, column 1-7), and its rows line up with the 15 date
        ' slots above. Column 1 falls by one per row from 10 to 1 at row 10 and stays at 1 through
        ' row 15.
        m_shoPoints(1, 1) = 10
        m_shoPoints(2, 1) = 9
        m_shoPoints(3, 1) = 8
        m_shoPoints(4, 1) = 7
        m_shoPoints(5, 1) = 6
        m_shoPoints(6, 1) = 5
        m_shoPoints(7, 1) = 4
        m_shoPoints(8, 1) = 3
        m_shoPoints(9, 1) = 2
        m_shoPoints(10, 1) = 1
        m_shoPoints(11, 1) = 1
        m_shoPoints(12, 1) = 1
        m_shoPoints(13, 1) = 1
        m_shoPoints(14, 1) = 1
        m_shoPoints(15, 1) = 1

        ' Column 2 starts at four times column 1 and falls by 4 per row to 4 at row 10, then holds
        ' at 1 like column 1.
        m_shoPoints(1, 2) = 40
        m_shoPoints(2, 2) = 36
        m_shoPoints(3, 2) = 32
        m_shoPoints(4, 2) = 28
        m_shoPoints(5, 2) = 24
        m_shoPoints(6, 2) = 20
        m_shoPoints(7, 2) = 16
        m_shoPoints(8, 2) = 12
        m_shoPoints(9, 2) = 8
        m_shoPoints(10, 2) = 4
        m_shoPoints(11, 2) = 1
        m_shoPoints(12, 2) = 1
        m_shoPoints(13, 2) = 1
        m_shoPoints(14, 2) = 1
        m_shoPoints(15, 2) = 1

        ' Column 3 falls by 8 per row from 80 to 40 at row 6, then by 4 per row, ending at 4 on
        ' row 15.
        m_shoPoints(1, 3) = 80
        m_shoPoints(2, 3) = 72
        m_shoPoints(3, 3) = 64
        m_shoPoints(4, 3) = 56
        m_shoPoints(5, 3) = 48
        m_shoPoints(6, 3) = 40
        m_shoPoints(7, 3) = 36
        m_shoPoints(8, 3) = 32
        m_shoPoints(9, 3) = 28
        m_shoPoints(10, 3) = 24
        m_shoPoints(11, 3) = 20
        m_shoPoints(12, 3) = 16
        m_shoPoints(13, 3) = 12
        m_shoPoints(14, 3) = 8
        m_shoPoints(15, 3) = 4

        ' Column 4 is one and a half times column 3 on every row, e.g. row 7 is 54 against 36 and
        ' row 15 is 6 against 4.
        m_shoPoints(1, 4) = 120
        m_shoPoints(2, 4) = 108
        m_shoPoints(3, 4) = 96
        m_shoPoints(4, 4) = 84
        m_shoPoints(5, 4) = 72
        m_shoPoints(6, 4) = 60
        m_shoPoints(7, 4) = 54
        m_shoPoints(8, 4) = 48
        m_shoPoints(9, 4) = 42
        m_shoPoints(10, 4) = 36
        m_shoPoints(11, 4) = 30
        m_shoPoints(12, 4) = 24
        m_shoPoints(13, 4) = 18
        m_shoPoints(14, 4) = 12
        m_shoPoints(15, 4) = 6

        ' Column 5 is exactly twice column 3 on every row, e.g. row 7 is 72 against 36.
        m_shoPoints(1, 5) = 160
        m_shoPoints(2, 5) = 144
        m_shoPoints(3, 5) = 128
        m_shoPoints(4, 5) = 112
        m_shoPoints(5, 5) = 96
        m_shoPoints(6, 5) = 80
        m_shoPoints(7, 5) = 72
        m_shoPoints(8, 5) = 64
        m_shoPoints(9, 5) = 56
        m_shoPoints(10, 5) = 48
        m_shoPoints(11, 5) = 40
        m_shoPoints(12, 5) = 32
        m_shoPoints(13, 5) = 24
        m_shoPoints(14, 5) = 16
        m_shoPoints(15, 5) = 8

        ' Column 6 falls evenly by 10 per row, from 200 on row 1 to 60 on row 15, and never
        ' reaches the floor of 1 used in columns 1 and 2.
        m_shoPoints(1, 6) = 200
        m_shoPoints(2, 6) = 190
        m_shoPoints(3, 6) = 180
        m_shoPoints(4, 6) = 170
        m_shoPoints(5, 6) = 160
        m_shoPoints(6, 6) = 150
        m_shoPoints(7, 6) = 140
        m_shoPoints(8, 6) = 130
        m_shoPoints(9, 6) = 120
        m_shoPoints(10, 6) = 110
        m_shoPoints(11, 6) = 100
        m_shoPoints(12, 6) = 90
        m_shoPoints(13, 6) = 80
        m_shoPoints(14, 6) = 70
        m_shoPoints(15, 6) = 60

        ' Column 7 falls evenly by 5 per row, from 75 on row 1 to 5 on row 15.
        m_shoPoints(1, 7) = 75
        m_shoPoints(2, 7) = 70
        m_shoPoints(3, 7) = 65
        m_shoPoints(4, 7) = 60
        m_shoPoints(5, 7) = 55
        m_shoPoints(6, 7) = 50
        m_shoPoints(7, 7) = 45
        m_shoPoints(8, 7) = 40
        m_shoPoints(9, 7) = 35
        m_shoPoints(10, 7) = 30
        m_shoPoints(11, 7) = 25
        m_shoPoints(12, 7) = 20
        m_shoPoints(13, 7) = 15
        m_shoPoints(14, 7) = 10
        m_shoPoints(15, 7) = 5

        ' Dollar columns 1 to 5 are the same on all 15 rows and equal row 1 of the matching points
        ' column (10, 40, 80, 120, 160). Column 6 copies points column 6 row by row, so row 3 gets
        ' 180 and row 15 gets 60.
        For shoCounter = 1 To 15
            m_shoDollars(shoCounter, 1) = 10
            m_shoDollars(shoCounter, 2) = 40
            m_shoDollars(shoCounter, 3) = 80
            m_shoDollars(shoCounter, 4) = 120
            m_shoDollars(shoCounter, 5) = 160
            m_shoDollars(shoCounter, 6) = m_shoPoints(shoCounter, 6)
        Next shoCounter

        ' Selects this person's Score rows for the label's online ID that are not yet flagged. A
        ' null NeedDelete counts as unflagged. CaseDate DESC puts the newest case in control slot
        ' 1.
        strSQL = "SELECT Score.* FROM Score"
        ' Doubling each single quote keeps label text inside the SQL string literal, e.g. ab'c is
        ' sent as ab''c.
        strSQL = strSQL & " WHERE IdNumber = '" & Replace(lblIDNumber.Text, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & Replace(lblOnlineID.Text, "'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " ORDER BY CaseDate DESC;"
        ' ReadData and WriteData take their statement from m_strSQL, so it has to be set before
        ' each call.
        m_strSQL = strSQL

        ' Stores the current source line number for error reporting. GetFileLineNumber returns 0
        ' when no debug symbols are available.
        m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ' After this call the rows are read from m_recSelect1, matching the "1" set just above.
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            ' Every returned row goes through the loop, but only the first 25 have controls. Later
            ' rows match no Case and are still flagged below.
            For intRow = 0 To m_recSelect1.Rows.Count - 1
                strNewCaseNumber = Trim(m_recSelect1.Rows(intRow).Item("CaseNumber").ToString)
                strNewCaseDate = Trim(m_recSelect1.Rows(intRow).Item("CaseDate").ToString)
                strNewCaseType = Trim(m_recSelect1.Rows(intRow).Item("CaseType").ToString)
                ' ToString of a Boolean field gives True or False, and a null field gives an empty
                ' string. Trim and UCase make the comparison below case-insensitive.
                strNewDrug = Trim(m_recSelect1.Rows(intRow).Item("Drugs").ToString)
                strNewPaid = Trim(m_recSelect1.Rows(intRow).Item("Paid").ToString)
                strRecordID = Trim(m_recSelect1.Rows(intRow).Item("RecordID").ToString)
                ' Rows are zero-based and control sets are one-based, so row 0 fills
                ' txtCaseNumber1, txtDate1, cboType1, chkDrugs1 and chkPaid1.
                Select Case intRow + 1
                    Case 1
                        txtCaseNumber1.Text = strNewCaseNumber
                        txtDate1.Text = strNewCaseDate
                        cboType1.Text = strNewCaseType
                        ' Boxes are only ever set to checked here. A False or null value leaves
                        ' the box in whatever state it already had.
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs1.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid1.Checked = True
                        End If
                    Case 2
                        txtCaseNumber2.Text = strNewCaseNumber
                        txtDate2.Text = strNewCaseDate
                        cboType2.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs2.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid2.Checked = True
                        End If
                    Case 3
                        txtCaseNumber3.Text = strNewCaseNumber
                        txtDate3.Text = strNewCaseDate
                        cboType3.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs3.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid3.Checked = True
                        End If
                    Case 4
                        txtCaseNumber4.Text = strNewCaseNumber
                        txtDate4.Text = strNewCaseDate
                        cboType4.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs4.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid4.Checked = True
                        End If
                    Case 5
                        txtCaseNumber5.Text = strNewCaseNumber
                        txtDate5.Text = strNewCaseDate
                        cboType5.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs5.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid5.Checked = True
                        End If
                    Case 6
                        txtCaseNumber6.Text = strNewCaseNumber
                        txtDate6.Text = strNewCaseDate
                        cboType6.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs6.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid6.Checked = True
                        End If
                    Case 7
                        txtCaseNumber7.Text = strNewCaseNumber
                        txtDate7.Text = strNewCaseDate
                        cboType7.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs7.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid7.Checked = True
                        End If
                    Case 8
                        txtCaseNumber8.Text = strNewCaseNumber
                        txtDate8.Text = strNewCaseDate
                        cboType8.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs8.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid8.Checked = True
                        End If
                    Case 9
                        txtCaseNumber9.Text = strNewCaseNumber
                        txtDate9.Text = strNewCaseDate
                        cboType9.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs9.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid9.Checked = True
                        End If
                    Case 10
                        txtCaseNumber10.Text = strNewCaseNumber
                        txtDate10.Text = strNewCaseDate
                        cboType10.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs10.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid10.Checked = True
                        End If
                    Case 11
                        txtCaseNumber11.Text = strNewCaseNumber
                        txtDate11.Text = strNewCaseDate
                        cboType11.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs11.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid11.Checked = True
                        End If
                    Case 12
                        txtCaseNumber12.Text = strNewCaseNumber
                        txtDate12.Text = strNewCaseDate
                        cboType12.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs12.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid12.Checked = True
                        End If
                    Case 13
                        txtCaseNumber13.Text = strNewCaseNumber
                        txtDate13.Text = strNewCaseDate
                        cboType13.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs13.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid13.Checked = True
                        End If
                    Case 14
                        txtCaseNumber14.Text = strNewCaseNumber
                        txtDate14.Text = strNewCaseDate
                        cboType14.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs14.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid14.Checked = True
                        End If
                    Case 15
                        txtCaseNumber15.Text = strNewCaseNumber
                        txtDate15.Text = strNewCaseDate
                        cboType15.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs15.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid15.Checked = True
                        End If
                    Case 16
                        txtCaseNumber16.Text = strNewCaseNumber
                        txtDate16.Text = strNewCaseDate
                        cboType16.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs16.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid16.Checked = True
                        End If
                    Case 17
                        txtCaseNumber17.Text = strNewCaseNumber
                        txtDate17.Text = strNewCaseDate
                        cboType17.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs17.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid17.Checked = True
                        End If
                    Case 18
                        txtCaseNumber18.Text = strNewCaseNumber
                        txtDate18.Text = strNewCaseDate
                        cboType18.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs18.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid18.Checked = True
                        End If
                    Case 19
                        txtCaseNumber19.Text = strNewCaseNumber
                        txtDate19.Text = strNewCaseDate
                        cboType19.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs19.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid19.Checked = True
                        End If
                    Case 20
                        txtCaseNumber20.Text = strNewCaseNumber
                        txtDate20.Text = strNewCaseDate
                        cboType20.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs20.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid20.Checked = True
                        End If
                    Case 21
                        txtCaseNumber21.Text = strNewCaseNumber
                        txtDate21.Text = strNewCaseDate
                        cboType21.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs21.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid21.Checked = True
                        End If
                    Case 22
                        txtCaseNumber22.Text = strNewCaseNumber
                        txtDate22.Text = strNewCaseDate
                        cboType22.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs22.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid22.Checked = True
                        End If
                    Case 23
                        txtCaseNumber23.Text = strNewCaseNumber
                        txtDate23.Text = strNewCaseDate
                        cboType23.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs23.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid23.Checked = True
                        End If
                    Case 24
                        txtCaseNumber24.Text = strNewCaseNumber
                        txtDate24.Text = strNewCaseDate
                        cboType24.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs24.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid24.Checked = True
                        End If
                    ' Slot 25 is the last control set, and every slot from 1 to 25 repeats the
                    ' same five assignments.
                    Case 25
                        txtCaseNumber25.Text = strNewCaseNumber
                        txtDate25.Text = strNewCaseDate
                        cboType25.Text = strNewCaseType
                        If UCase(strNewDrug) = "TRUE" Then
                            chkDrugs25.Checked = True
                        End If
                        If UCase(strNewPaid) = "TRUE" Then
                            chkPaid25.Checked = True
                        End If
                End Select
                ' Any non-empty RecordID compares greater than the empty string, so this branch
                ' runs whenever the row carries an ID.
                If strRecordID > "" Then
                    ' Flags only this row, matched by RecordID and the label's online ID. The
                    ' select above then excludes it from later loads.
                    strSQL = "UPDATE Score SET NeedDelete = True"
                    strSQL = strSQL & " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(lblOnlineID.Text, "'", "''") & "';"
                    m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                    Dim strTable As String
                    strTable = "Score"
                    ' Removes this record's untagged DranoRenRI entries for the Score table before
                    ' they are re-added. Entries with a non-empty Tagged value are kept. The
                    ' online ID here comes from p_strOnlineID for the current database, not from
                    ' the label.
                    strSQL = "DELETE FROM DranoRenRI"
                    strSQL = strSQL & " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                    ' strTable always holds the fixed text Score, so it is placed in the SQL
                    ' without quote doubling.
                    strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()

                    Dim shoCounter2 As Short
                    ' Inserts one row per user in slot p_shoDataBase, for users 1 to
                    ' p_shoOnlineUsers. A count of 0 skips the loop. With 3 users, one record
                    ' yields 3 rows that differ only in WhoFor.
                    For shoCounter2 = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & Replace(strRecordID, "'", "''") & "'"
                        strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                        strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoCounter2), "'", "''") & "'"
                        strSQL = strSQL & ", '" & strTable & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()
                    Next
                Else
                    ' With no RecordID the row cannot be singled out, so every Score row for this
                    ' IdNumber and online ID is flagged, including rows already flagged. No
                    ' DranoRenRI rows are written in this branch.
                    strSQL = "UPDATE Score SET NeedDelete = True"
                    strSQL = strSQL & " WHERE IdNumber = '" & Replace(lblIDNumber.Text, "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(lblOnlineID.Text, "'", "''") & "';"
                    m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                End If
            Next
        End If

        ' Reached whether or not any rows were found, after all reads and writes have run.
        CloseConnections()

    End Sub
    ''' <summary>
    ''' Opens m_Connection when it is closed. A Broken connection is closed first so that it can be
    ''' reopened, and an open connection is left as is. On success the cursor is reset to the
    ''' default.
    ''' </summary>
    Private Sub GetConnection()

        Dim strMessage As String
        Dim strTitle As String
        Dim enmStyle As MsgBoxStyle
        Dim enmResponse As MsgBoxResult
        Dim shoError As Short

        ' Any error jumps to ErrorPart, where a bare Resume runs the failing statement again.
        On Error GoTo ErrorPart

        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub

ErrorPart:
        ' shoError is local, so each call counts from zero. Within a call, the first nine failures
        ' retry silently, and every failure from the tenth on asks the user.
        shoError += 1

        If shoError < 10 Then
            ' The retry is immediate, with no delay between attempts.
            Resume
        End If

        Cursor.Current = Cursors.Default
        strMessage = "Your local server is busy. Do you want to try to reconnect?"
        enmStyle = MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton1
        strTitle = "Server Busy - Retry?"
        enmResponse = MsgBox(strMessage, enmStyle, strTitle)
        ' Answering No shows a final message, sets m_shoSkipShutDown to 1 and closes the form.
        ' Control then returns to the caller with the connection still not open.
        If enmResponse = MsgBoxResult.No Then
            strMessage = "You have failed to connect to your local database. DraraFen will now close."
            MsgBox(strMessage, MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        ' Answering Yes shows the wait cursor and retries the failed Close or Open. Any further
        ' failure asks again.
        Cursor.Current = Cursors.WaitCursor
        Resume

    End Sub
    ''' <summary>
    ''' Applies the same open-or-reopen and retry logic to m_ConnectionDB1, with online-server
    ''' wording. It does not reset the cursor on success.
    ''' </summary>
    Private Sub GetConnectionDB1()

        Dim strMessage As String
        Dim strTitle As String
        Dim enmStyle As MsgBoxStyle
        Dim enmResponse As MsgBoxResult
        Dim shoError As Short

        ' Any error while closing or opening m_ConnectionDB1 jumps to ErrorPart, where a bare
        ' Resume repeats that statement.
        On Error GoTo ErrorPart

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If
        Exit Sub

ErrorPart:
        ' The local counter gives nine silent retries per call before the user is asked.
        shoError += 1

        If shoError < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        strMessage = "Online server is busy. Do you want to try to reconnect?"
        enmStyle = MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton1
        strTitle = "Server Busy - Retry?"
        enmResponse = MsgBox(strMessage, enmStyle, strTitle)
        ' On No, this variant closes the form without changing m_shoSkipShutDown, unlike
        ' GetConnection, GetConnectionDB2 and GetConnectionDB3.
        If enmResponse = MsgBoxResult.No Then
            strMessage = "You need an internet connection to run DraraFen"
            MsgBox(strMessage, MsgBoxStyle.Critical)
            Me.Close()
            Exit Sub
        End If
        ' Yes retries the failed statement. Since the counter is already past nine, every later
        ' failure in this call prompts again.
        Cursor.Current = Cursors.WaitCursor
        Resume

    End Sub
    ''' <summary>
    ''' Applies the same retry pattern to m_ConnectionDB2. A Broken state is closed before
    ''' reopening, and an open connection is left alone.
    ''' </summary>
    Private Sub GetConnectionDB2()

        Dim strMessage As String
        Dim strTitle As String
        Dim enmStyle As MsgBoxStyle
        Dim enmResponse As MsgBoxResult
        Dim shoError As Short

        On Error GoTo ErrorPart

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If
        Exit Sub

ErrorPart:
        ' The counter starts at zero for each call, so nine silent retries come before the first
        ' prompt.
        shoError += 1

        If shoError < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        strMessage = "Online server is busy. Do you want to try to reconnect?"
        enmStyle = MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton1
        strTitle = "Server Busy - Retry?"
        enmResponse = MsgBox(strMessage, enmStyle, strTitle)
        ' On No, this variant sets m_shoSkipShutDown to 1 before closing the form, as
        ' GetConnection does.
        If enmResponse = MsgBoxResult.No Then
            strMessage = "You need an internet connection to run DraraFen"
            MsgBox(strMessage, MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Resume

    End Sub
    ''' <summary>
    ''' Applies the same retry pattern to m_ConnectionDB3, with the same prompts and the same
    ''' handling of the No answer as GetConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB3()

        Dim strMessage As String
        Dim strTitle As String
        Dim enmStyle As MsgBoxStyle
        Dim enmResponse As MsgBoxResult
        Dim shoError As Short

        On Error GoTo ErrorPart

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If
        Exit Sub

ErrorPart:
        ' Nine silent retries come per call. From the tenth failure on, each error shows the
        ' reconnect prompt.
        shoError += 1

        If shoError < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        strMessage = "Online server is busy. Do you want to try to reconnect?"
        enmStyle = MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton1
        strTitle = "Server Busy - Retry?"
        enmResponse = MsgBox(strMessage, enmStyle, strTitle)
        ' On No, this variant sets m_shoSkipShutDown to 1 and closes the form, then returns to the
        ' caller.
        If enmResponse = MsgBoxResult.No Then
            strMessage = "You need an internet connection to run DraraFen"
            MsgBox(strMessage, MsgBoxStyle.Critical)
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If
        ' Yes restores the wait cursor and repeats the statement that failed.
        Cursor.Current = Cursors.WaitCursor
        Resume

    End Sub
End Class
