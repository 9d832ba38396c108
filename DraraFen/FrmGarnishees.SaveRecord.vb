' Saves the garnishee shown on the form and holds the database code the form relies on. SaveRecord
' checks permission, lock and the required list name, then builds one INSERT or UPDATE from the
' text boxes and check boxes. Each statement goes to WriteData and WriteDataW through the shared
' fields m_strSQL and m_strErrorLine, and the record's DranoRenRI rows are then rebuilt with one
' row per online user. OnlineSQL rewrites bare TRUE and FALSE literals in m_strSQL as quoted
' strings, the GetConnection helpers reopen closed or broken connections with retries and a
' prompt, and CloseConnections closes those that are open or broken. The remaining handlers pick a
' database, split letter entries into name and path, and open letters or the garnishee's website
' through the shell.
Imports System.Data.OleDb
Imports Microsoft.Office

Partial Public Class FrmGarnishees
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Three guards run in order: edit permission, record lock, then a non-empty list name. Each
    ''' failure shows a message and returns before anything is written or any flag is changed.
    ''' </summary>
    Private Sub SaveRecord()

        ' The save is blocked only when both values are 0, so m_shoCanSave = 1 lets it through
        ' even without edit rights for the current database.
        If p_shoGarnisheesEdit(p_shoDataBase) = 0 And m_shoCanSave = 0 Then
            Dim strMsg As String
            strMsg = "You do not have permission to save this record!"
            MsgBox(strMsg, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' A record locked by someone else can't be saved, and m_strWhoOpened supplies the holder's
        ' name for the message.
        If m_shoIsLocked = 1 Then
            Dim strMsg As String
            strMsg = "This record is locked by: " + m_strWhoOpened + "   You will not be able to save any changes."
            MsgBox(strMsg, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Because of Trim, a name made only of spaces counts as empty.
        Dim strListName As String = Trim(txtListName.Text)

        If strListName = "" Then
            Dim strMsg As String
            strMsg = "You need to fill in the first field - what this garnishee will be known by."
            MsgBox(strMsg, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' This is cleared before the writes, so a permission override set earlier lasts for this
        ' one save only.
        m_shoCanSave = 0

        Dim strSQL As String
        ' An existing record is keyed by the id in the text box. The insert branch replaces this
        ' value with the new id, so the DranoRenRI rows below point at the inserted record.
        Dim strIDNumber As String = txtIdNumber.Text

        ' The insert tests for 1 and the update tests for 0. Any other value of m_shoIsNew skips
        ' both writes but still rebuilds the DranoRenRI rows.
        If m_shoIsNew = 1 Then
            ' This must run before the statement is built, because the VALUES list reads
            ' m_strNewIDNumber.
            NewIDNumber()

            strSQL = "INSERT INTO Garnishees ("
            strSQL = strSQL & "ListName, FullName, Contact, Address1, address2, phone1,"
            strSQL = strSQL & " phone2, cell, fax, website, email, notes,"
            strSQL = strSQL & " WhoOpened, Group1, Group2, Group3, Group4, Group5, Group6,"
            strSQL = strSQL & " UpLow, OnlineID, RecordStamp, IDNumber"
            strSQL = strSQL & ") VALUES ("
            ' Each text value is trimmed and has its single quotes doubled so it stays one SQL
            ' string literal; O'Neil is written as 'O''Neil'.
            strSQL = strSQL & "'" & Replace(Trim(txtListName.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtFullName.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtContact.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtAddress1.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtAddress2.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtPhone1.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtPhone2.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtCell.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtFax.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtWebSite.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtEmail.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtNotes.Text), "'", "''") & "',"
            ' WhoOpened is written empty here, and the update below does the same.
            strSQL = strSQL & " '',"
            ' Joining a Boolean to a string gives the bare word True or False, with no quotes.
            ' That is the kind of literal OnlineSQL looks for.
            strSQL = strSQL & " " & chkGroup1.Checked & ","
            strSQL = strSQL & " " & chkGroup2.Checked & ","
            strSQL = strSQL & " " & chkGroup3.Checked & ","
            strSQL = strSQL & " " & chkGroup4.Checked & ","
            strSQL = strSQL & " " & chkGroup5.Checked & ","
            strSQL = strSQL & " " & chkGroup6.Checked & ","
            strSQL = strSQL & " " & chkUpLow.Checked & ","
            strSQL = strSQL & " '" & p_strOnlineID(p_shoDataBase) & "'"
            ' The UTC time becomes text in the current culture's date format and is stored as a
            ' quoted literal.
            strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & ", '" & m_strNewIDNumber & "'"
            strSQL = strSQL & ");"

            strIDNumber = m_strNewIDNumber

            ' The current source line number is recorded beside the statement for each write.
            ' Without debug symbols, GetFileLineNumber returns 0.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ' m_strSQL is assigned again before the second writer, so WriteDataW receives the
            ' statement as built even if WriteData changed the field.
            m_strSQL = strSQL
            WriteDataW()
        End If

        If m_shoIsNew = 0 Then
            ' Every editable column is overwritten, including with empty values, so clearing a
            ' text box clears the stored field.
            strSQL = "UPDATE Garnishees SET "
            strSQL = strSQL & "ListName = '" & Replace(Trim(txtListName.Text), "'", "''") & "'"
            strSQL = strSQL & ", FullName = '" & Replace(Trim(txtFullName.Text), "'", "''") & "'"
            strSQL = strSQL & ", Contact = '" & Replace(Trim(txtContact.Text), "'", "''") & "'"
            strSQL = strSQL & ", Address1 = '" & Replace(Trim(txtAddress1.Text), "'", "''") & "'"
            strSQL = strSQL & ", Address2 = '" & Replace(Trim(txtAddress2.Text), "'", "''") & "'"
            strSQL = strSQL & ", Phone1 = '" & Replace(Trim(txtPhone1.Text), "'", "''") & "'"
            strSQL = strSQL & ", Phone2 = '" & Replace(Trim(txtPhone2.Text), "'", "''") & "'"
            strSQL = strSQL & ", Cell = '" & Replace(Trim(txtCell.Text), "'", "''") & "'"
            strSQL = strSQL & ", Fax = '" & Replace(Trim(txtFax.Text), "'", "''") & "'"
            strSQL = strSQL & ", Website = '" & Replace(Trim(txtWebSite.Text), "'", "''") & "'"
            strSQL = strSQL & ", Email = '" & Replace(Trim(txtEmail.Text), "'", "''") & "'"
            strSQL = strSQL & ", Notes = '" & Replace(Trim(txtNotes.Text), "'", "''") & "'"
            strSQL = strSQL & ", Group1 = " & chkGroup1.Checked
            strSQL = strSQL & ", Group2 = " & chkGroup2.Checked
            strSQL = strSQL & ", Group3 = " & chkGroup3.Checked
            strSQL = strSQL & ", Group4 = " & chkGroup4.Checked
            strSQL = strSQL & ", Group5 = " & chkGroup5.Checked
            strSQL = strSQL & ", Group6 = " & chkGroup6.Checked
            strSQL = strSQL & ", UpLow = " & chkUpLow.Checked
            strSQL = strSQL & ", WhoOpened = ''"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            ' The row must match on both id and OnlineID, so an id by itself never updates rows
            ' that belong to another OnlineID.
            strSQL = strSQL & " WHERE IdNumber = '" & Replace(strIDNumber, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
        End If

        Dim shoCount As Short
        Dim strWhichTable As String = "Garnishees"
        ' The id is quote-escaped once here and reused in the delete and in every insert below.
        Dim strRecordID As String = Replace(strIDNumber, "'", "''")

        ' Removes this record's untagged DranoRenRI rows for the current OnlineID and table. Rows
        ' with a non-empty Tagged value are kept and end up beside the new ones.
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        ' The DranoRenRI statements go through WriteData only, never WriteDataW.
        WriteData()

        ' Adds one row for each online user from 1 to p_shoOnlineUsers(p_shoDataBase); three users
        ' give three rows that differ only in WhoFor. With a count of 0 the loop does not run, and
        ' only tagged rows remain.
        For shoCount = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strRecordID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoCount) & "'"
            strSQL = strSQL & ", '" & strWhichTable & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        Next

        ' These flags are reset only after all writes. The record now counts as existing, so a
        ' later save updates it instead of inserting it again.
        m_shoIsNew = 0
        m_shoAddressChanged = 0
        m_shoIDFieldsChanged = 0
        cmdSave.Enabled = False
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Quotes bare TRUE and FALSE literals in m_strSQL in place. It returns at once if the current
    ''' database is flagged for local use.
    ''' </summary>
    Private Sub OnlineSQL()

        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        Dim lngLength As Long

        ' Each loop repeats until FindOutsideQuotes returns 0. The inserted quote stops the
        ' rewritten text from matching the same pattern again at that spot.
        Do
            ' The position is 1-based. For "a = TRUE" (8 characters) the match is at 3, so Left
            ' keeps 2 characters and Right keeps 8 - 3 - 5 = 0, giving "a = 'TRUE'". The number
            ' subtracted is the pattern length minus one: 5 here, 6 for the FALSE patterns and 7
            ' for "<> FALSE".
            lngLength = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngLength > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngLength - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLength - 5)
            End If
        Loop Until lngLength = 0

        Do
            lngLength = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngLength > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngLength - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLength - 5)
            End If
        Loop Until lngLength = 0

        Do
            lngLength = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngLength > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngLength - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLength - 6)
            End If
        Loop Until lngLength = 0

        Do
            lngLength = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngLength > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngLength - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLength - 6)
            End If
        Loop Until lngLength = 0

        Do
            lngLength = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngLength > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngLength - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLength - 7)
            End If
        Loop Until lngLength = 0

    End Sub

    ''' <summary>
    ''' Reopens m_Connection when needed. A broken connection is closed first, because only a closed
    ''' connection can be opened again.
    ''' </summary>
    Private Sub GetConnection()

        ' Any failure jumps to L0, where Resume runs the failed statement again.
        On Error GoTo L0

        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If

        Cursor.Current = Cursors.Default

        Exit Sub
L0:
        ' shoTrys is declared at procedure level, so it keeps counting across Resume. The first
        ' nine failures retry silently and the tenth asks the user. The count is never reset, so
        ' after a Yes every later failure asks again at once.
        Dim shoTrys As Short
        shoTrys += 1
        If shoTrys < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMsg As String : Dim vbButton As MsgBoxStyle : Dim strTitle As String : Dim response As MsgBoxResult
        strMsg = "Your local server is busy. Do you want to try to reconnect?"
        vbButton = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        response = MsgBox(strMsg, vbButton, strTitle)
        ' No shows a closing message and closes the form. Yes restores the wait cursor and retries
        ' the same statement.
        If response = MsgBoxResult.No Then
            Dim strMsg2 As String : Dim vbButton2 As MsgBoxStyle
            strMsg2 = "You have failed to connect to your local database. DraraFen will now close."
            vbButton2 = MsgBoxStyle.Critical
            response = MsgBox(strMsg2, vbButton2)
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Follows the same pattern as GetConnection, for m_ConnectionDB1. It does not reset the cursor
    ''' on success, and on No it closes the form without setting m_shoSkipShutDown.
    ''' </summary>
    Private Sub GetConnectionDB1()

        On Error GoTo L0

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If

        Exit Sub
L0:
        Dim shoTrys As Short
        shoTrys += 1
        If shoTrys < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMsg As String : Dim vbButton As MsgBoxStyle : Dim strTitle As String : Dim response As MsgBoxResult
        strMsg = "Online server is busy. Do you want to try to reconnect?"
        vbButton = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        response = MsgBox(strMsg, vbButton, strTitle)
        If response = MsgBoxResult.No Then
            Dim strMsg2 As String : Dim vbButton2 As MsgBoxStyle
            strMsg2 = "You need an internet connection to run DraraFen"
            vbButton2 = MsgBoxStyle.Critical
            response = MsgBox(strMsg2, vbButton2)
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Matches the DB1 helper for m_ConnectionDB2, except that it sets m_shoSkipShutDown before
    ''' closing.
    ''' </summary>
    Private Sub GetConnectionDB2()

        On Error GoTo L0

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If

        Exit Sub
L0:
        Dim shoTrys As Short
        shoTrys += 1
        If shoTrys < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMsg As String : Dim vbButton As MsgBoxStyle : Dim strTitle As String : Dim response As MsgBoxResult
        strMsg = "Online server is busy. Do you want to try to reconnect?"
        vbButton = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        response = MsgBox(strMsg, vbButton, strTitle)
        If response = MsgBoxResult.No Then
            Dim strMsg2 As String : Dim vbButton2 As MsgBoxStyle
            strMsg2 = "You need an internet connection to run DraraFen"
            vbButton2 = MsgBoxStyle.Critical
            response = MsgBox(strMsg2, vbButton2)
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same retry and prompt pattern as the DB2 helper, applied to m_ConnectionDB3.
    ''' </summary>
    Private Sub GetConnectionDB3()

        On Error GoTo L0

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If

        Exit Sub
L0:
        Dim shoTrys As Short
        shoTrys += 1
        If shoTrys < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMsg As String : Dim vbButton As MsgBoxStyle : Dim strTitle As String : Dim response As MsgBoxResult
        strMsg = "Online server is busy. Do you want to try to reconnect?"
        vbButton = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        response = MsgBox(strMsg, vbButton, strTitle)
        If response = MsgBoxResult.No Then
            Dim strMsg2 As String : Dim vbButton2 As MsgBoxStyle
            strMsg2 = "You need an internet connection to run DraraFen"
            vbButton2 = MsgBoxStyle.Critical
            response = MsgBox(strMsg2, vbButton2)
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same retry and prompt pattern as the DB2 helper, applied to m_ConnectionDB4.
    ''' </summary>
    Private Sub GetConnectionDB4()

        On Error GoTo L0

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If

        Exit Sub
L0:
        Dim shoTrys As Short
        shoTrys += 1
        If shoTrys < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMsg As String : Dim vbButton As MsgBoxStyle : Dim strTitle As String : Dim response As MsgBoxResult
        strMsg = "Online server is busy. Do you want to try to reconnect?"
        vbButton = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        response = MsgBox(strMsg, vbButton, strTitle)
        If response = MsgBoxResult.No Then
            Dim strMsg2 As String : Dim vbButton2 As MsgBoxStyle
            strMsg2 = "You need an internet connection to run DraraFen"
            vbButton2 = MsgBoxStyle.Critical
            response = MsgBox(strMsg2, vbButton2)
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same retry and prompt pattern as the DB2 helper, applied to m_ConnectionDB5.
    ''' </summary>
    Private Sub GetConnectionDB5()

        On Error GoTo L0

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If

        Exit Sub
L0:
        Dim shoTrys As Short
        shoTrys += 1
        If shoTrys < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMsg As String : Dim vbButton As MsgBoxStyle : Dim strTitle As String : Dim response As MsgBoxResult
        strMsg = "Online server is busy. Do you want to try to reconnect?"
        vbButton = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        response = MsgBox(strMsg, vbButton, strTitle)
        If response = MsgBoxResult.No Then
            Dim strMsg2 As String : Dim vbButton2 As MsgBoxStyle
            strMsg2 = "You need an internet connection to run DraraFen"
            vbButton2 = MsgBoxStyle.Critical
            response = MsgBox(strMsg2, vbButton2)
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Local variant for m_ConnectionM. Like GetConnection it resets the cursor on success, and its
    ''' messages carry (M) to tell this connection apart.
    ''' </summary>
    Private Sub GetConnectionM()

        On Error GoTo L0

        If m_ConnectionM.State = ConnectionState.Broken Then
            m_ConnectionM.Close()
        End If

        If m_ConnectionM.State = ConnectionState.Closed Then
            m_ConnectionM.Open()
        End If

        Cursor.Current = Cursors.Default

        Exit Sub
L0:
        Dim shoTrys As Short
        shoTrys += 1
        If shoTrys < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMsg As String : Dim vbButton As MsgBoxStyle : Dim strTitle As String : Dim response As MsgBoxResult
        strMsg = "Your local server is busy (M). Do you want to try to reconnect?"
        vbButton = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        response = MsgBox(strMsg, vbButton, strTitle)
        If response = MsgBoxResult.No Then
            Dim strMsg2 As String : Dim vbButton2 As MsgBoxStyle
            strMsg2 = "You have failed to connect to your local database (M). DraraFen will now close."
            vbButton2 = MsgBoxStyle.Critical
            response = MsgBox(strMsg2, vbButton2)
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Local variant for m_ConnectionW. Its messages carry (W), and it resets the cursor on
    ''' success.
    ''' </summary>
    Private Sub GetConnectionW()

        On Error GoTo L0

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        Cursor.Current = Cursors.Default

        Exit Sub
L0:
        Dim shoTrys As Short
        shoTrys += 1
        If shoTrys < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMsg As String : Dim vbButton As MsgBoxStyle : Dim strTitle As String : Dim response As MsgBoxResult
        strMsg = "Your local server is busy (W). Do you want to try to reconnect?"
        vbButton = MsgBoxStyle.YesNo + MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"
        response = MsgBox(strMsg, vbButton, strTitle)
        If response = MsgBoxResult.No Then
            Dim strMsg2 As String : Dim vbButton2 As MsgBoxStyle
            strMsg2 = "You have failed to connect to your local database (W). DraraFen will now close."
            vbButton2 = MsgBoxStyle.Critical
            response = MsgBox(strMsg2, vbButton2)
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Closes each of the eight connections that is Open or Broken. A connection in any other
    ''' state, such as Closed or Connecting, is left as it is.
    ''' </summary>
    Private Sub CloseConnections()

        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_ConnectionM.State = ConnectionState.Open Or m_ConnectionM.State = ConnectionState.Broken Then
            m_ConnectionM.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

    End Sub

    ''' <summary>
    ''' Only raises the flag. Nothing here stops the timer or clears m_shoTimerDelay, so the code
    ''' waiting on it must reset it.
    ''' </summary>
    Private Sub TimerDelay_Tick(sender As Object, e As EventArgs) Handles TimerDelay.Tick

        m_shoTimerDelay = 1

    End Sub

    Private Sub LstDB_DoubleClick(sender As Object, e As EventArgs) Handles lstDB.DoubleClick

        ' sender is typed as Object, so SelectedIndex and Text are resolved by late binding.
        If sender.SelectedIndex > -1 Then
            ' The database number is the entry's last character: "Database 3" gives 3, and an
            ' entry ending in a non-digit gives 0 through Val. Only one digit is read, so numbers
            ' above 9 can't be chosen this way.
            p_shoDataBase = Val(Strings.Right(sender.Text, 1))

            Panel1.Visible = False

            ' Lets the hidden panel repaint before DoOnShow starts.
            Application.DoEvents()

            DoOnShow()

        End If

    End Sub

    ''' <summary>
    ''' Splits a letter entry of the form name#...#path. With "Intro # a # b.rpt", the name is the
    ''' text before the first '#' and the path is the text after the last one; after trimming they
    ''' are "Intro" and "b.rpt".
    ''' </summary>
    Private Sub ClickLetterCombo()

        If lstLetters.SelectedIndex > -1 Then

            Dim strTmp1 As String = lstLetters.Text : Dim strTmp2 As String

            ' Each pass drops everything up to and including the next '#' until none remain.
            Do
                strTmp1 = Strings.Right(strTmp1, Len(strTmp1) - InStr(strTmp1, "#"))
            Loop Until InStr(strTmp1, "#") = 0

            ' The entry needs at least one '#'. Without one, InStr returns 0, Left is asked for -1
            ' characters, and an exception is raised.
            strTmp2 = Strings.Left(lstLetters.Text, InStr(lstLetters.Text, "#") - 1)

            lblLetterName.Text = Trim(strTmp2)
            lblPathName.Text = Trim(strTmp1)

            ' This test is case-sensitive, so a path ending in ".RPT" still shows the open button.
            If Strings.Right(lblPathName.Text, 4) = ".rpt" Then
                cmdOpenLetter3.Visible = False
            End If

            If Strings.Right(lblPathName.Text, 4) <> ".rpt" Then
                cmdOpenLetter3.Visible = True
            End If

        End If

    End Sub

    Private Sub LstLetters_Click(sender As Object, e As EventArgs) Handles lstLetters.Click

        ' Single and double clicks both just refresh the labels from the current selection.
        ClickLetterCombo()

    End Sub

    Private Sub LstLetters_DoubleClick(sender As Object, e As EventArgs) Handles lstLetters.DoubleClick

        ClickLetterCombo()

    End Sub

    Private Sub CmdOpenLetter3_Click(sender As Object, e As EventArgs) Handles cmdOpenLetter3.Click

        Cursor.Current = Cursors.WaitCursor

        ' RePopCompanyInfo runs only while m_shoRePopDone is 0, which means on the first click
        ' unless the flag is cleared elsewhere.
        If m_shoRePopDone = 0 Then
            RePopCompanyInfo()
            m_shoRePopDone = 1
        End If

        Try
            ' Process.Start passes the path to the shell, which opens it with the program
            ' registered for that file type. A failure is shown in a message box instead of being
            ' raised.
            Process.Start(lblPathName.Text)
        Catch ex As Exception
            Dim strMsg As String : Dim vbButton As MsgBoxStyle
            strMsg = "Unable to open link that was clicked."
            vbButton = MsgBoxStyle.Critical
            MsgBox(strMsg, vbButton)
        End Try

    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        Dim strWebAddress As String : Dim strTmp1 As String
        strWebAddress = Trim(txtWebSite.Text)
        strTmp1 = UCase(strWebAddress)

        If InStr(strTmp1, "HTTP://") = 0 And InStr(strTmp1, "HTTPS://") = 0 Then
            strWebAddress = "http://" & strWebAddress
        End If

        Cursor.Current = Cursors.WaitCursor

        Try
            ' The link is marked visited before the launch, so it shows as visited even if the
            ' site fails to open.
            LinkLabel3.LinkVisited = True
            Process.Start(strWebAddress)
        Catch ex As Exception
            Dim strMsg As String : Dim vbButton As MsgBoxStyle
            strMsg = "Unable to open the website " & strWebAddress
            vbButton = MsgBoxStyle.Critical
            MsgBox(strMsg, vbButton)
        End Try

        Cursor.Current = Cursors.Default

    End Sub

End Class
