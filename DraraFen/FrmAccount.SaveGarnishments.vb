' Saves the garnishment currently shown on the account form. SaveGarnishments makes sure the
' garnishment has an ID and may create its row first. It folds any new note into the running notes
' text, then builds one UPDATE from the form's controls and the m_strTxt* fields and sends it
' through both WriteDataM and WriteData. It then rewrites the DranoRenRI rows for the record, one
' per online user, and refreshes the list. Each statement is passed to the Read/Write calls
' through the shared m_strSQL field, with m_strErrorLine set just before.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

#Region "Module Variables"
    ''' <summary>
    ''' When 1, the next save inserts a bare garnishment row through WriteData before the UPDATE; it
    ''' is reset to 0 as soon as it is used, so the insert happens once.
    ''' </summary>
    Private m_shoNewGarnishment As Short
#End Region

#Region "Saving"
    Private Sub SaveGarnishments()
        ' A locked account saves nothing; the method returns before the wait cursor is set.
        If m_shoIsLockedJ = 1 Then Exit Sub

        Dim strSQL, datestamp, strGarnishmentID As String
        Dim shoOnlineUser As Short
        Cursor.Current = Cursors.WaitCursor
        strSQL = ""
        Dim Now As DateTime = Date.Now
        datestamp = Trim(Now)
        Dim I As Short
        Dim strDashes As String = ""
        ' A blank ID gets a new one from NewIDNumber, and it is put in the text box so every
        ' statement below keys on the same ID.
        If txtGarnishmentID.Text = "" Then
            Call NewIDNumber()
            txtGarnishmentID.Text = m_strNewIDNumber
        End If
        ' When Marked is checked, the code makes sure a row with this account, ID and OnlineID
        ' exists in the store read through ReadDataM. The UPDATE further down only changes rows
        ' that match, so without a row it would affect nothing there.
        If chkGarnishmentMarked.Checked = True Then
            strSQL = "SELECT Marked FROM garnishments WHERE AccountNumber = '" & m_strAccountNumber & "'"
            strSQL = strSQL & " AND IdNumber = '" & Replace(txtGarnishmentID.Text, "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' The M connection is reopened only when it is Closed or Broken.
            If (m_ConnectionM.State = ConnectionState.Closed) Or (m_ConnectionM.State = ConnectionState.Broken) Then
                Call GetConnectionM()
            End If
            m_strSQL = strSQL
            ' Records the current source line number, taken from debug symbols, in m_strErrorLine
            ' before each database call.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ' "M" makes ReadDataM fill m_recSelectM, which the row count below checks.
            m_strWhichRead = "M"
            Call ReadDataM()
            If m_recSelectM.Rows.Count = 0 Then
                strSQL = "INSERT INTO garnishments (AccountNumber, IdNumber, OnlineID) VALUES"
                strSQL = strSQL & " ('" & m_strAccountNumber & "'"
                strSQL = strSQL & ", '" & Replace(txtGarnishmentID.Text, "'", "''") & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                If (m_ConnectionM.State = ConnectionState.Closed) Or (m_ConnectionM.State = ConnectionState.Broken) Then
                    Call GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                Call WriteDataM()
            End If
        End If
        ' This insert goes through WriteData, not WriteDataM, and has no connection check.
        If m_shoNewGarnishment = 1 Then
            m_shoNewGarnishment = 0
            strSQL = "INSERT INTO garnishments (AccountNumber, IdNumber, OnlineID) VALUES"
            strSQL = strSQL & " ('" & m_strAccountNumber & "'"
            strSQL = strSQL & ", '" & Replace(txtGarnishmentID.Text, "'", "''") & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            Call WriteData()
        End If
        ' The string comparison is true for any non-blank new note.
        If TxtNewNotesG.Text.Trim() > "" Then
            ' Builds a separator of 60 dashes.
            For I = 1 To 60
                strDashes = strDashes & "-"
            Next I
            Dim strTemp As String = Trim(TxtGarnNotes.Text)
            ' The new entry goes on top. The result is a header with date, time and user ID, then
            ' the note, then the dashes, then the older notes. With old notes "A" and new note
            ' "B", the box becomes header, "B", dashes, "A".
            TxtGarnNotes.Text = Today & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbCrLf
            TxtGarnNotes.Text = TxtGarnNotes.Text & Trim(TxtNewNotesG.Text) &
                vbCrLf & strDashes & vbCrLf
            TxtGarnNotes.Text = TxtGarnNotes.Text & strTemp
            TxtNewNotesG.Text = ""
        End If
        ' This call sits after the notes box is rebuilt and before the UPDATE, which reads the
        ' m_strTxt* fields rather than the text boxes.
        Call CheckGarnishments()
        strSQL = "UPDATE garnishments SET"
        strSQL = strSQL & " CaseNumber = '" & Replace(txtCaseNumber.Text, "'", "''") & "'"
        ' A Boolean concatenated into the string appears as True or False and is written as an
        ' unquoted literal; the other check boxes below work the same way.
        strSQL = strSQL & ", Marked = " & chkGarnishmentMarked.Checked
        strSQL = strSQL & ", DebtorName1 = '" & m_strTxtDebtorName1 & "'"
        strSQL = strSQL & ", DebtorName2 = '" & m_strTxtDebtorName2 & "'"
        strSQL = strSQL & ", DebtorName3 = '" & m_strTxtDebtorName3 & "'"
        strSQL = strSQL & ", DebtorName4 = '" & m_strTxtDebtorName4 & "'"
        strSQL = strSQL & ", DebtorAddress1 = '" & m_strTxtDebtorAddress1 & "'"
        strSQL = strSQL & ", DebtorAddress2 = '" & m_strTxtDebtorAddress2 & "'"
        strSQL = strSQL & ", DebtorAddress3 = '" & m_strTxtDebtorAddress3 & "'"
        strSQL = strSQL & ", DebtorAddress4 = '" & m_strTxtDebtorAddress4 & "'"
        strSQL = strSQL & ", DebtorSSN1 = '" & m_strTxtDebtorSSN1 & "'"
        strSQL = strSQL & ", DebtorSSN2 = '" & m_strTxtDebtorSSN2 & "'"
        strSQL = strSQL & ", DebtorSSN3 = '" & m_strTxtDebtorSSN3 & "'"
        strSQL = strSQL & ", DebtorSSN4 = '" & m_strTxtDebtorSSN4 & "'"
        strSQL = strSQL & ", Last4SSN1 = '" & m_strTxtLast4SSN1 & "'"
        strSQL = strSQL & ", Last4SSN2 = '" & m_strTxtLast4SSN2 & "'"
        strSQL = strSQL & ", Last4SSN3 = '" & m_strTxtLast4SSN3 & "'"
        strSQL = strSQL & ", Last4SSN4 = '" & m_strTxtLast4SSN4 & "'"
        strSQL = strSQL & ", DOB1 = '" & Replace(txtDOB1.Text, "'", "''") & "'"
        strSQL = strSQL & ", DOB2 = '" & Replace(txtDOB2.Text, "'", "''") & "'"
        strSQL = strSQL & ", DOB3 = '" & Replace(txtDOB3.Text, "'", "''") & "'"
        strSQL = strSQL & ", DOB4 = '" & Replace(txtDOB4.Text, "'", "''") & "'"
        strSQL = strSQL & ", GarnisheeName = '" & m_strTxtGarnisheeName & "'"
        strSQL = strSQL & ", GarnisheeContact = '" & m_strTxtGarnisheeContact & "'"
        strSQL = strSQL & ", GarnisheeAddress1 = '" & m_strTxtGarnisheeAddress1 & "'"
        strSQL = strSQL & ", GarnisheeAddress2 = '" & m_strTxtGarnisheeAddress2 & "'"
        strSQL = strSQL & ", GarnisheePhone = '" & m_strTxtGarnisheePhone & "'"
        strSQL = strSQL & ", GarnishmentCounty = '" & m_strTxtGarnishmentCounty & "'"
        strSQL = strSQL & ", DebtorID1 = '" & Replace(txtDebtorID1.Text, "'", "''") & "'"
        strSQL = strSQL & ", DebtorID2 = '" & Replace(txtDebtorID2.Text, "'", "''") & "'"
        strSQL = strSQL & ", DebtorID3 = '" & Replace(txtDebtorID3.Text, "'", "''") & "'"
        strSQL = strSQL & ", DebtorID4 = '" & Replace(txtDebtorID4.Text, "'", "''") & "'"
        ' Only the checked radio button adds a Type clause; with none checked, Type is left as it
        ' is.
        If rdoWage.Checked = True Then
            strSQL = strSQL & ", Type = 'Wage'"
        End If
        If rdoBank.Checked = True Then
            strSQL = strSQL & ", Type = 'Bank'"
        End If
        If rdoOther.Checked = True Then
            strSQL = strSQL & ", Type = 'Other'"
        End If
        strSQL = strSQL & ", GarnishmentDescription = '" & m_strTxtGarnishmentDescription & "'"
        strSQL = strSQL & ", GarnNotes = '" & m_strTxtGarnNotes & "'"
        ' Empty date boxes write NULL; filled ones are written as quoted text, exactly as typed.
        If txtAttorneyDate.Text > "" Then
            strSQL = strSQL & ", AttorneyDate = '" & Replace(txtAttorneyDate.Text, "'", "''") & "'"
        Else
            strSQL = strSQL & ", AttorneyDate = NULL"
        End If
        If txtStartDate.Text > "" Then
            strSQL = strSQL & ", StartDate = '" & Replace(txtStartDate.Text, "'", "''") & "'"
        Else
            strSQL = strSQL & ", StartDate = NULL"
        End If
        If txtEndDate.Text > "" Then
            strSQL = strSQL & ", EndDate = '" & Replace(txtEndDate.Text, "'", "''") & "'"
        Else
            strSQL = strSQL & ", EndDate = NULL"
        End If
        If txtServeDate.Text > "" Then
            strSQL = strSQL & ", ServeDate = '" & Replace(txtServeDate.Text, "'", "''") & "'"
        Else
            strSQL = strSQL & ", ServeDate = NULL"
        End If
        If txtLastContact.Text > "" Then
            strSQL = strSQL & ", LastContact = '" & Replace(txtLastContact.Text, "'", "''") & "'"
        Else
            strSQL = strSQL & ", LastContact = NULL"
        End If
        strSQL = strSQL & ", GarnishmentNote = '" & m_strTxtGarnishmentNote & "'"
        strSQL = strSQL & ", GarnOther1 = '" & m_strTxtGarnOther1 & "'"
        strSQL = strSQL & ", GarnOther2 = '" & m_strTxtGarnOther2 & "'"
        strSQL = strSQL & ", GarnOther3 = '" & m_strTxtGarnOther3 & "'"
        strSQL = strSQL & ", GarnOther4 = '" & m_strTxtGarnOther4 & "'"
        strSQL = strSQL & ", GarnOther5 = '" & m_strTxtGarnOther5 & "'"
        strSQL = strSQL & ", GarnOther6 = '" & m_strTxtGarnOther6 & "'"
        strSQL = strSQL & ", GarnOther7 = '" & m_strTxtGarnOther7 & "'"
        strSQL = strSQL & ", GarnOther8 = '" & m_strTxtGarnOther8 & "'"
        strSQL = strSQL & ", GarnisheeIdNumber = '" & Replace(txtGarnisheeID.Text, "'", "''") & "'"
        strSQL = strSQL & ", ActiveGarnishment = " & chkActiveGarnishment.Checked
        strSQL = strSQL & ", AnswerReceived = " & chkAnswerReceived.Checked
        strSQL = strSQL & ", GarnDoSearch = " & chkGarnDoSearch.Checked
        strSQL = strSQL & ", ShowCause = " & chkShowCause.Checked
        ' The stamp is the UTC time, turned into text by the current culture's date format.
        strSQL = strSQL & ", RecordStamp = '" & Date.Now.ToUniversalTime & "'"
        ' The UPDATE uses the same account, ID and OnlineID triple as the inserts above.
        strSQL = strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
        strSQL = strSQL & " AND IdNumber = '" & Replace(txtGarnishmentID.Text, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        If (m_ConnectionM.State = ConnectionState.Closed) Or (m_ConnectionM.State = ConnectionState.Broken) Then
            Call GetConnectionM()
        End If
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        ' The same UPDATE is sent to both stores, first through WriteDataM and then through
        ' WriteData; m_strErrorLine and m_strSQL are set again before each call.
        Call WriteDataM()
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        Call WriteData()
        Dim strWhichTable As String = "garnishments"
        strGarnishmentID = Replace(txtGarnishmentID.Text, "'", "''")
        ' Untagged DranoRenRI rows for this garnishment are deleted and then recreated below;
        ' tagged rows stay.
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & strGarnishmentID & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        Call WriteData()
        ' One row per online user, from index 1 to p_shoOnlineUsers; with zero users the loop body
        ' never runs.
        For shoOnlineUser = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strGarnishmentID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoOnlineUser) & "'"
            strSQL = strSQL & ", '" & strWhichTable & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            Call WriteData()
        Next shoOnlineUser
        ' Save stays disabled until a later edit re-enables it; PopGarnishmentList then refreshes
        ' the list shown.
        cmdSaveGarnishment.Enabled = False
        Call PopGarnishmentList()
        Cursor.Current = Cursors.Default
    End Sub

#End Region

End Class
