' Loads, lists and saves OtherAddresses records for this form, and keeps its database connections
' open. Each query is built as a string with single quotes in user text doubled, then passed
' through m_strSQL to ReadData, ReadOnline, WriteData, WriteDataW or WriteOnline, with
' m_strErrorLine set just before each call. PopulateFields reads one record by IdNumber and claims
' it through the WhoOpened column, setting m_shoIsLocked, which SaveRecord checks before writing.
' SaveRecord inserts or updates the row, then rebuilds the DranoRenRI rows for that record, one
' per online user. OnlineSQL quotes boolean literals in m_strSQL unless local online mode is on.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Partial Public Class FrmOtherAddresses
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the text boxes from the OtherAddresses row whose IdNumber matches txtIdNumber, then
    ''' checks and sets the WhoOpened lock, so txtIdNumber must hold the wanted ID before this is
    ''' called.
    ''' </summary>
    Private Sub PopulateFields()
        Dim strHoldData As String
        m_strSQL = "SELECT OtherAddresses.* FROM OtherAddresses"
        ' Doubling each single quote keeps an ID such as O'Neil inside the string literal instead
        ' of ending it early.
        m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(txtIdNumber.Text, "'", "''") & "'"
        ' Rows marked for deletion are skipped; a null NeedDelete counts as not deleted.
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        ' A StackFrame built with True gives the file line number of this very statement when
        ' debug symbols are present, and 0 when they are not.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' The results of this read are taken from m_recSelect1 below.
        m_strWhichRead = "1"
        ReadData()
        ' When no row matches, nothing below runs, so the boxes, the lock state and the change
        ' flags keep their earlier values.
        If m_recSelect1.Rows.Count > 0 Then
            strHoldData = Trim(m_recSelect1.Rows(0).Item("LastName").ToString)
            ' After Trim, any non-empty string compares greater than "", so only non-blank
            ' database values overwrite a box and a blank column leaves the box's current text as
            ' it was.
            If strHoldData > "" Then
                txtLastName.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("FirstName").ToString)
            If strHoldData > "" Then
                txtFirstName.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("MailName1").ToString)
            If strHoldData > "" Then
                txtMailName1.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("MailName2").ToString)
            If strHoldData > "" Then
                txtMailName2.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("Address1").ToString)
            If strHoldData > "" Then
                txtAddress1.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("Address2").ToString)
            If strHoldData > "" Then
                txtAddress2.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("City").ToString)
            If strHoldData > "" Then
                txtCity.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("State").ToString)
            If strHoldData > "" Then
                txtState.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("Zip").ToString)
            If strHoldData > "" Then
                txtZip.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("Phone1").ToString)
            If strHoldData > "" Then
                txtPhone1.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("Phone2").ToString)
            If strHoldData > "" Then
                txtPhone2.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("Cell").ToString)
            If strHoldData > "" Then
                txtCell.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("Fax").ToString)
            If strHoldData > "" Then
                txtFax.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("WebSite").ToString)
            If strHoldData > "" Then
                txtWebSite.Text = strHoldData
            End If
            ' The link is enabled when the box holds text but is never disabled here, so it stays
            ' enabled from an earlier record.
            If txtWebSite.Text > "" Then
                LinkLabel3.Enabled = True
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("Email").ToString)
            If strHoldData > "" Then
                txtEmail.Text = strHoldData
            End If
            If txtEmail.Text > "" Then
                LinkLabel1.Enabled = True
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("Other1").ToString)
            If strHoldData > "" Then
                txtOther1.Text = strHoldData
            End If
            strHoldData = Trim(m_recSelect1.Rows(0).Item("Other2").ToString)
            If strHoldData > "" Then
                txtOther2.Text = strHoldData
            End If
            ' This second read goes through ReadOnline and replaces m_recSelect1, which is why
            ' every field above is copied out before it.
            m_strSQL = "SELECT WhoOpened FROM OtherAddresses"
            m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(txtIdNumber.Text, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadOnline()
            m_strWhoOpened = ""
            If m_recSelect1.Rows.Count > 0 Then
                strHoldData = Trim(m_recSelect1.Rows(0).Item("WhoOpened").ToString)
                If strHoldData > "" Then
                    m_strWhoOpened = strHoldData
                End If
            End If
            ' Example: WhoOpened holds another user's ID, so a warning is shown and m_shoIsLocked
            ' becomes 1; if it is blank or equals this user's ID, the record stays unlocked.
            m_shoIsLocked = 0
            If m_strWhoOpened > "" Then
                If m_strWhoOpened <> p_strUserID(p_shoDataBase) Then
                    MsgBox("This record is locked by: " & m_strWhoOpened & "   You will not be able to save any changes.", MsgBoxStyle.Critical)
                    m_shoIsLocked = 1
                End If
            End If
            If m_shoIsLocked = 0 Then
                ' When p_shoMaster is 1 the lock column is cleared instead of being set to this
                ' user.
                If p_shoMaster = 1 Then
                    m_strSQL = "UPDATE OtherAddresses SET WhoOpened = ''"
                Else
                    m_strSQL = "UPDATE OtherAddresses SET WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
                End If
                ' This UPDATE matches on IdNumber and OnlineID only, with no NeedDelete condition.
                m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(txtIdNumber.Text, "'", "''") & "'"
                m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteOnline()
            End If
            ' Reset after the boxes are filled, so the loaded record starts out unchanged and Save
            ' stays disabled until something sets these again.
            m_shoAddressChanged = 0
            m_shoIDFieldsChanged = 0
            cmdSave.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Lists every non-deleted record for this OnlineID as a "Last, First" entry, with the ID kept
    ''' at the end after a '#' marker.
    ''' </summary>
    Private Sub PopulateNameList()
        Dim lngE As Long
        Dim strName As String
        Dim strPlusName As String
        Dim strIDNumber As String
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        lstOtherNames.Items.Clear()
        m_strSQL = "SELECT IDNumber, LastName, FirstName FROM OtherAddresses"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For lngE = 0 To (m_recSelect1.Rows.Count - 1)
                strIDNumber = Trim(m_recSelect1.Rows(lngE).Item("IDNumber").ToString)
                strPlusName = Trim(m_recSelect1.Rows(lngE).Item("LastName").ToString)
                strName = Trim(m_recSelect1.Rows(lngE).Item("FirstName").ToString)
                ' With a blank first name the entry is just the last name, with no trailing comma.
                If strName > "" Then
                    strPlusName = strPlusName & ", " & strName
                End If
                ' Example: last name Last, first name First and ID 42 give "Last, First", then 100
                ' spaces, then "#42", which pushes the ID past the visible width while keeping it
                ' in the item text.
                strPlusName = strPlusName & Space(100) & "#" & strIDNumber
                lstOtherNames.Items.Add(strPlusName)
            Next lngE
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Writes the form's fields as a new row or over the existing row, then replaces the untagged
    ''' DranoRenRI rows for this record with one row per online user.
    ''' </summary>
    Private Sub SaveRecord()
        Dim strSQL As String
        Dim shoE As Short
        Dim strWhichTable As String
        Dim strRecordID As String
        Dim strNewIDNumber As String
        ' The save is refused only when both the edit permission and m_shoCanSave are 0; either
        ' one being non-zero allows it.
        If p_shoOtherAddressesEdit(p_shoDataBase) = 0 And m_shoCanSave = 0 Then
            MsgBox("You do not have permission to save this record!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If m_shoIsLocked = 1 Then
            MsgBox("This record is locked by: " & m_strWhoOpened & "   You will not be able to save any changes.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' A blank last name ends the save silently, with no message.
        If Trim(txtLastName.Text) = "" Then
            Exit Sub
        End If
        ' Cleared here so that a non-zero m_shoCanSave lets only this one save through.
        m_shoCanSave = 0
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        strNewIDNumber = txtIdNumber.Text
        If m_shoIsNew = 1 Then
            ' NewIDNumber supplies m_strNewIDNumber, which the INSERT below uses as IDNumber.
            NewIDNumber()
            strSQL = "INSERT INTO OtherAddresses ("
            strSQL = strSQL & "lastname, firstname,"
            strSQL = strSQL & " mailname1, mailname2, address1, address2, city,"
            strSQL = strSQL & " state, zip, phone1, phone2, cell, fax, website, email,"
            strSQL = strSQL & " other1, other2, IDNumber, OnlineID)"
            strSQL = strSQL & " VALUES ("
            strSQL = strSQL & "'" & Replace(Trim(txtLastName.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtFirstName.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtMailName1.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtMailName2.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtAddress1.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtAddress2.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtCity.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtState.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtZip.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtPhone1.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtPhone2.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtCell.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtFax.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtWebSite.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtEmail.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtOther1.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & Replace(Trim(txtOther2.Text), "'", "''") & "',"
            strSQL = strSQL & " '" & m_strNewIDNumber & "',"
            strSQL = strSQL & " '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ' Each statement goes to both WriteData and WriteDataW, and m_strSQL is set again
            ' before the second call so it starts from the same text even if the first call
            ' rewrote m_strSQL, as OnlineSQL does.
            m_strSQL = strSQL
            WriteData()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
            strNewIDNumber = m_strNewIDNumber
        End If
        ' After an insert m_shoIsNew is still 1 until the end of this method, so a new record is
        ' inserted but not also updated in the same call.
        If m_shoIsNew = 0 Then
            strSQL = "UPDATE OtherAddresses SET "
            strSQL = strSQL & "LastName = '" & Replace(Trim(txtLastName.Text), "'", "''") & "'"
            strSQL = strSQL & ", FirstName = '" & Replace(Trim(txtFirstName.Text), "'", "''") & "'"
            strSQL = strSQL & ", MailName1 = '" & Replace(Trim(txtMailName1.Text), "'", "''") & "'"
            strSQL = strSQL & ", MailName2 = '" & Replace(Trim(txtMailName2.Text), "'", "''") & "'"
            strSQL = strSQL & ", Address1 = '" & Replace(Trim(txtAddress1.Text), "'", "''") & "'"
            strSQL = strSQL & ", Address2 = '" & Replace(Trim(txtAddress2.Text), "'", "''") & "'"
            strSQL = strSQL & ", City = '" & Replace(Trim(txtCity.Text), "'", "''") & "'"
            strSQL = strSQL & ", State = '" & Replace(Trim(txtState.Text), "'", "''") & "'"
            strSQL = strSQL & ", Zip = '" & Replace(Trim(txtZip.Text), "'", "''") & "'"
            strSQL = strSQL & ", Phone1 = '" & Replace(Trim(txtPhone1.Text), "'", "''") & "'"
            strSQL = strSQL & ", Phone2 = '" & Replace(Trim(txtPhone2.Text), "'", "''") & "'"
            strSQL = strSQL & ", Cell = '" & Replace(Trim(txtCell.Text), "'", "''") & "'"
            strSQL = strSQL & ", Fax = '" & Replace(Trim(txtFax.Text), "'", "''") & "'"
            strSQL = strSQL & ", Website = '" & Replace(Trim(txtWebSite.Text), "'", "''") & "'"
            strSQL = strSQL & ", Email = '" & Replace(Trim(txtEmail.Text), "'", "''") & "'"
            strSQL = strSQL & ", Other1 = '" & Replace(Trim(txtOther1.Text), "'", "''") & "'"
            strSQL = strSQL & ", Other2 = '" & Replace(Trim(txtOther2.Text), "'", "''") & "'"
            ' Only updates set RecordStamp; the value is the current UTC time turned into text by
            ' the default date-to-string conversion.
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL = strSQL & " WHERE idnumber = '" & Replace(Trim(txtIdNumber.Text), "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
        End If
        strWhichTable = "OtherAddresses"
        ' The record ID for the DranoRenRI rows is taken from txtIdNumber in both the insert and
        ' the update case.
        strRecordID = Replace(Trim(txtIdNumber.Text), "'", "''")
        ' Only rows with an empty or null Tagged value are removed; tagged rows for this record
        ' are kept.
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        ' Users are indexed from 1 to p_shoOnlineUsers for this database; a count of 0 adds no
        ' rows.
        For shoE = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strRecordID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoE) & "'"
            strSQL = strSQL & ", '" & strWhichTable & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        Next shoE
        ' Resetting these only after all writes marks the record as saved and existing, so the
        ' next save takes the UPDATE path.
        m_shoIsNew = 0
        m_shoAddressChanged = 0
        m_shoIDFieldsChanged = 0
        cmdSave.Enabled = False
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Rewrites the boolean literals TRUE and FALSE in m_strSQL as quoted text, and leaves m_strSQL
    ''' untouched when p_shoUseLocalOnline for m_shoUseDatabase is 1.
    ''' </summary>
    Private Sub OnlineSQL()
        Dim lngX As Long
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then
            Exit Sub
        End If
        Do
            ' Example: in "A = TRUE;" (9 characters) the match is at position 3; Left keeps 2
            ' characters "A ", and Right keeps 9 - 3 - 5 = 1 character ";", which skips the 6
            ' characters of "= TRUE" and gives "A = 'TRUE';". Each loop runs until
            ' FindOutsideQuotes returns 0.
            lngX = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngX > 0 Then
                m_strSQL = VB.Left(m_strSQL, lngX - 1) & "= 'TRUE'" & VB.Right(m_strSQL, Len(m_strSQL) - lngX - 5)
            End If
        Loop While lngX <> 0
        Do
            lngX = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngX > 0 Then
                m_strSQL = VB.Left(m_strSQL, lngX - 1) & ", 'TRUE'" & VB.Right(m_strSQL, Len(m_strSQL) - lngX - 5)
            End If
        Loop While lngX <> 0
        Do
            lngX = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngX > 0 Then
                ' "= FALSE" is one character longer than "= TRUE", hence 6 instead of 5 in the
                ' Right length.
                m_strSQL = VB.Left(m_strSQL, lngX - 1) & "= 'FALSE'" & VB.Right(m_strSQL, Len(m_strSQL) - lngX - 6)
            End If
        Loop While lngX <> 0
        Do
            lngX = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngX > 0 Then
                m_strSQL = VB.Left(m_strSQL, lngX - 1) & ", 'FALSE'" & VB.Right(m_strSQL, Len(m_strSQL) - lngX - 6)
            End If
        Loop While lngX <> 0
        Do
            ' "<> FALSE" needs its own loop because it does not contain "= FALSE"; its 8
            ' characters give the 7 in the Right length.
            lngX = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngX > 0 Then
                m_strSQL = VB.Left(m_strSQL, lngX - 1) & "<> 'FALSE'" & VB.Right(m_strSQL, Len(m_strSQL) - lngX - 7)
            End If
        Loop While lngX <> 0
    End Sub
    ''' <summary>
    ''' A click and a double click both do the same thing.
    ''' </summary>
    Private Sub LstLetters_Click(sender As Object, e As EventArgs) Handles lstLetters.Click
        ClickLetterCombo()
    End Sub
    Private Sub LstLetters_DoubleClick(sender As Object, e As EventArgs) Handles lstLetters.DoubleClick
        ClickLetterCombo()
    End Sub
    ''' <summary>
    ''' Splits the selected letter entry, written as "name#path", into the name and path labels, and
    ''' shows the open button only for paths that do not end in .rpt.
    ''' </summary>
    Private Sub ClickLetterCombo()
        Dim strE As String
        Dim strName As String
        ' Nothing is done when no entry is selected.
        If lstLetters.SelectedIndex <= -1 Then
            Exit Sub
        End If
        strE = lstLetters.Text
        ' Each pass drops everything up to and including the first '#', so the loop ends with the
        ' text after the last '#'; for "Welcome#C:\L\a.rpt", strE becomes "C:\L\a.rpt".
        Do
            strE = VB.Right(strE, Len(strE) - InStr(strE, "#"))
        Loop Until InStr(strE, "#") = 0
        ' The name is the text before the first '#', so the entry must contain one.
        strName = VB.Left(lstLetters.Text, InStr(lstLetters.Text, "#") - 1)
        lblLetterName.Text = Trim(strName)
        lblPathName.Text = Trim(strE)
        If VB.Right(lblPathName.Text, 4) = ".rpt" Then
            cmdOpenLetter3.Visible = False
        End If
        If VB.Right(lblPathName.Text, 4) <> ".rpt" Then
            cmdOpenLetter3.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Opens the selected letter's path with the program the system links to it, after running
    ''' RePopCompanyInfo once for the life of the form.
    ''' </summary>
    Private Sub CmdOpenLetter3_Click(sender As Object, e As EventArgs) Handles cmdOpenLetter3.Click
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        If m_shoRePopDone = 0 Then
            RePopCompanyInfo()
            m_shoRePopDone = 1
        End If
        Try
            ' Process.Start is passed the path text; any exception it raises is reported by the
            ' message below.
            System.Diagnostics.Process.Start(lblPathName.Text)
        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Makes sure m_Connection is open, retrying failed opens and finally letting the user choose
    ''' between retrying and closing the form.
    ''' </summary>
    Private Sub GetConnection()
        On Error GoTo ErrorHandler
        Dim shoTries As Short
        ' A broken connection must be closed before it can be opened again.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Exit Sub
' Resume runs the failing statement again; errors 1 to 9 retry silently, and from the 10th one on
' the user is asked.
ErrorHandler:
        shoTries += 1
        If shoTries < 10 Then
            Resume
        Else
            System.Windows.Forms.Cursor.Current = Cursors.Default
            If MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = vbNo Then
                MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
                m_shoSkipShutDown = 1
                Me.Close()
            Else
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same open-and-retry steps for m_ConnectionDB1, except that a no answer closes the form
    ''' without setting m_shoSkipShutDown and the cursor is not reset after a successful open.
    ''' </summary>
    Private Sub GetConnectionDB1()
        On Error GoTo ErrorHandler
        Dim shoTries As Short
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If
        Exit Sub
ErrorHandler:
        shoTries += 1
        If shoTries < 10 Then
            Resume
        Else
            System.Windows.Forms.Cursor.Current = Cursors.Default
            If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = vbNo Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
                Me.Close()
            Else
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same open-and-retry steps for m_ConnectionDB2, setting m_shoSkipShutDown before closing the
    ''' form on a no answer.
    ''' </summary>
    Private Sub GetConnectionDB2()
        On Error GoTo ErrorHandler
        Dim shoTries As Short
        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If
        Exit Sub
ErrorHandler:
        shoTries += 1
        If shoTries < 10 Then
            Resume
        Else
            System.Windows.Forms.Cursor.Current = Cursors.Default
            If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = vbNo Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
                m_shoSkipShutDown = 1
                Me.Close()
            Else
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same open-and-retry steps for m_ConnectionDB3, with the same close behaviour as
    ''' GetConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB3()
        On Error GoTo ErrorHandler
        Dim shoTries As Short
        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If
        Exit Sub
ErrorHandler:
        shoTries += 1
        If shoTries < 10 Then
            Resume
        Else
            System.Windows.Forms.Cursor.Current = Cursors.Default
            If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = vbNo Then
                MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
                m_shoSkipShutDown = 1
                Me.Close()
            Else
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Resume
            End If
        End If
    End Sub
End Class
