' Saves the first judgment creditor shown on the account form to several data stores. It first
' builds four-character codes from the last and first names. When the creditor ID box is empty, it
' creates a creditor record and one sync marker per online user. It then stamps history rows with
' a single UTC time, and the later UPDATE statements find those rows by that exact time, so the
' insert loop must run before the update loop. Every statement passes through the shared m_strSQL
' buffer, the same SET clause is written to each store, and the sync markers are rebuilt last.
Imports System.Data.OleDb

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A value of 1 triggers the Marked-row check in SaveCreditor1 just as a checked
    ''' chkCreditorMarked1 does.
    ''' </summary>
    Private m_shoIsMarked As Short
    ''' <summary>
    ''' Receives the trimmed text of the UTC save time at the start of each SaveCreditor1 call.
    ''' </summary>
    Private m_strCreditor1RestoreID As String

    ''' <summary>
    ''' One-shot flag: when it is 1, SaveCreditor1 runs the lead query and resets it to 0, so the
    ''' query runs once each time the flag is raised.
    ''' </summary>
    Private m_shoNeedLeadCheck As Short

    ''' <summary>
    ''' Reads the creditor fields from the form and from the m_strTxt* fields; each statement in
    ''' m_strSQL must be fully built right before its write call, since the next statement
    ''' overwrites it.
    ''' </summary>
    Private Sub SaveCreditor1()

        ' Only a lock value of exactly 1 aborts here, before the cursor changes; any other nonzero
        ' value continues but still skips the writes guarded by m_shoIsLockedC1 = 0 further down.
        If m_shoIsLockedC1 = 1 Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        Dim strSqlStorageLast As String = ""
        Dim strSqlStorageFirst As String = ""

        Dim strSqlWorkBuffer As String = ""
        Dim strSqlStorage As String = ""

        Dim lngPass As Long
        Dim lngCharCount As Long
        Dim dtmTheDate As Date
        Dim strExcludeCharacter As String
        Dim strCurrentCharacter As String
        Dim strNextCharacter As String
        Dim shoPosition As Short

        Dim shoIsLead As Boolean = False

        ' The timestamp is taken once and reused for every HistoryDate below; the UPDATE passes
        ' match rows by this exact value, so it must not be re-read partway through the save.
        dtmTheDate = Date.UtcNow
        ' Trim on a Date converts it to text with the current culture's format, so this string
        ' follows the machine's date settings.
        m_strCreditor1RestoreID = Trim(dtmTheDate)

        'we will count the loops so that we know when to quit...
        For lngPass = 1 To 2 'first name and last name...

            ' The exclude character starts empty on each pass, so the second letter is never
            ' compared with the first; for LLOYD the second L still yields 4, giving L430.
            strExcludeCharacter = ""

            If lngPass = 1 Then
                strSqlStorage = UCase(Trim(txtC_PrimaryLastName1.Text))
            End If
            If lngPass = 2 Then
                strSqlStorage = UCase(Trim(txtC_PrimaryFirstName1.Text))
            End If

            'First we must isolate the first character of the name...
            'the first letter of the name is taken as is...
            strNextCharacter = Microsoft.VisualBasic.Left(strSqlStorage, 1)

            ' Len serves only the length check here; the For loop below reuses lngCharCount as its
            ' counter.
            lngCharCount = Len(strSqlStorage)

            'skip to the second character if there is one...
            If lngCharCount > 1 Then
                For lngCharCount = 2 To Len(strSqlStorage)

                    'now, lets isolate the individual characters...
                    strCurrentCharacter = Mid(strSqlStorage, lngCharCount, 1)

                    'now, lets see if the 'exclude' character is equal to the 'current' character...
                    If strCurrentCharacter <> strExcludeCharacter Then
                        'all of the characters in the if's below...take as the next #...
                        If strCurrentCharacter = "B" Or strCurrentCharacter = "P" Or strCurrentCharacter = "F" Or strCurrentCharacter = "V" Then
                            ' Letters in no group (vowels, H, W, Y, non-letters) add nothing. A
                            ' repeated letter adds its digit only once, but a vowel between
                            ' repeats resets this: ABBA gives A1 and ABAB gives A11.
                            strNextCharacter = strNextCharacter & "1"
                        End If
                        If strCurrentCharacter = "C" Or strCurrentCharacter = "S" Or strCurrentCharacter = "G" Or strCurrentCharacter = "J" Then
                            strNextCharacter = strNextCharacter & "2"
                        End If
                        If strCurrentCharacter = "K" Or strCurrentCharacter = "Q" Or strCurrentCharacter = "X" Or strCurrentCharacter = "Z" Then
                            strNextCharacter = strNextCharacter & "2"
                        End If
                        If strCurrentCharacter = "D" Or strCurrentCharacter = "T" Then
                            strNextCharacter = strNextCharacter & "3"
                        End If
                        If strCurrentCharacter = "L" Then
                            strNextCharacter = strNextCharacter & "4"
                        End If
                        If strCurrentCharacter = "M" Or strCurrentCharacter = "N" Then
                            strNextCharacter = strNextCharacter & "5"
                        End If
                        If strCurrentCharacter = "R" Then
                            strNextCharacter = strNextCharacter & "6"
                        End If
                    End If

                    ' Updated for every character, matched or not, so only immediately repeated
                    ' characters are skipped.
                    strExcludeCharacter = strCurrentCharacter

                Next
            End If

            'the plus zero's will pad out the string if there is only one character in the names...

            strNextCharacter = strNextCharacter & "0000"
            ' Padding and then truncating fixes the code at four characters: SMITH gives S53,
            ' padded to S530000 and cut to S530, and an empty name gives 0000.
            strNextCharacter = Microsoft.VisualBasic.Left(strNextCharacter, 4)

            If lngPass = 1 Then
                strSqlStorageLast = strNextCharacter
            End If
            If lngPass = 2 Then
                strSqlStorageFirst = strNextCharacter
            End If

        Next

        'first lets take the account number variable and store it in the creditor id variable...
        m_strCreditor1ID = txtJudgmentCreditor1ID.Text

        If m_strCreditor1ID = "" Then
            ' The new ID is taken from m_strNewIDNumber after NewIDNumber runs.
            NewIDNumber()
            m_strCreditor1ID = m_strNewIDNumber
            m_strSQL = ""
            ' The same ID fills idnumber, CreditorID and CreditorID2, and RecordStamp is the UTC
            ' time converted to text with the current culture.
            m_strSQL = m_strSQL & "INSERT INTO creditors (idnumber, CreditorID, CreditorID2, RecordStamp, OnlineID"
            m_strSQL = m_strSQL & ") VALUES ("

            m_strSQL = m_strSQL & "'" & Replace(m_strCreditor1ID, "'", "''") & "'"
            m_strSQL = m_strSQL & ", '" & Replace(m_strCreditor1ID, "'", "''") & "'"
            m_strSQL = m_strSQL & ", '" & Replace(m_strCreditor1ID, "'", "''") & "'"
            m_strSQL = m_strSQL & ", '" & Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"

            m_strSQL = m_strSQL & ");"

            ' GetFileLineNumber gives the line of this statement when debug symbols are available
            ' and 0 otherwise; the value is stored in m_strErrorLine just before each write or
            ' read.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
            WriteData()

            ' The code below re-reads txtJudgmentCreditor1ID, so without this write-back every
            ' later statement would use an empty ID.
            txtJudgmentCreditor1ID.Text = m_strCreditor1ID
            txtCreditorID1.Text = m_strCreditor1ID
            'Call to insert the muting sync record
            'will call it inside the sub for creditor1

            Dim strWhichTable As String
            Dim RecID As String
            Dim WhoFor As Short

            strWhichTable = "Creditors"
            ' Quotes are doubled once here, so RecID goes straight into the SQL below with no
            ' further Replace.
            RecID = Replace(m_strCreditor1ID, "'", "''")
            WhoFor = 0
            m_strSQL = ""
            ' Clears only untagged DranoRenRI rows for this record, so rows with a Tagged value
            ' survive, and one fresh row per online user is added next.
            m_strSQL = m_strSQL & "DELETE FROM DranoRenRI"
            m_strSQL = m_strSQL & " WHERE RecordID = '" & RecID & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
            m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
            WriteData()
            ' Runs from index 1 to the user count; with a count of 0 no rows are inserted.
            For i As Short = 1 To p_shoOnlineUsers(p_shoDataBase)
                m_strSQL = ""
                m_strSQL = m_strSQL & "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                m_strSQL = m_strSQL & ") VALUES ("

                m_strSQL = m_strSQL & "'" & RecID & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, i) & "'"
                m_strSQL = m_strSQL & ", '" & strWhichTable & "'"

                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                WriteData()
            Next
        End If

        'if the name in the txtBox changed, update the table...
        'creditor table...
        'general info page...
        m_strCreditor1ID = txtJudgmentCreditor1ID.Text
        ' The creditor is always set active on save, and this value feeds Active_Creditor in every
        ' UPDATE below.
        chkActiveCreditor1.Checked = True


        ' Pass 1 stamps the main row's HistoryDate, pass 2 creates a local history row, and pass 3
        ' creates CreditorsH rows per online user; the HistoryDate filters in the update loop find
        ' these rows.
        For lngPass = 1 To 3

            Select Case lngPass
                Case Is = 1

                    m_strSQL = ""
                    m_strSQL = m_strSQL & "UPDATE Creditors SET HistoryDate = '" & dtmTheDate & "'"
                    m_strSQL = m_strSQL & " WHERE IDNumber = '" & Replace(m_strCreditor1ID, "'", "''") & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                    WriteData()
                Case Is = 2
                    m_strSQL = ""
                    m_strSQL = m_strSQL & "INSERT INTO Creditors ("
                    m_strSQL = m_strSQL & "IDNumber, HistoryDate, OnlineID"
                    m_strSQL = m_strSQL & ") VALUES ("

                    m_strSQL = m_strSQL & "'" & Replace(m_strCreditor1ID, "'", "''") & "'"
                    m_strSQL = m_strSQL & ", '" & dtmTheDate & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"

                    m_strSQL = m_strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                    WriteLocalHistory()
                Case Is = 3
                    For i As Short = 1 To p_shoOnlineUsers(p_shoDataBase)
                        m_strSQL = ""
                        m_strSQL = m_strSQL & "INSERT INTO CreditorsH ("
                        m_strSQL = m_strSQL & "IDNumber, HistoryDate, OnlineID, WhoFor"
                        m_strSQL = m_strSQL & ") VALUES ("

                        m_strSQL = m_strSQL & "'" & Replace(m_strCreditor1ID, "'", "''") & "'"
                        m_strSQL = m_strSQL & ", '" & dtmTheDate & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, i) & "'"

                        m_strSQL = m_strSQL & ");"
                        ' The row addressed to p_strCompanyID is built but not written, and while
                        ' p_shoStopWriteH is nonzero no CreditorsH row is written at all.
                        If p_strOnlineUsers(p_shoDataBase, i) = p_strCompanyID Then

                        Else
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                            If p_shoStopWriteH = 0 Then
                                WriteMain()
                            End If
                        End If
                    Next
            End Select
        Next


        'lets check to see if the name was changed..
        If Trim(txtC_PrimaryMailname11.Text) = "" Then
            ' An empty mail name is rebuilt as first name, a space only when the first name is
            ' non-empty, then last name: Ann and Lee give Ann Lee, and an empty first name gives
            ' just Lee.
            txtC_PrimaryMailname11.Text = Trim(txtC_PrimaryFirstName1.Text)
            If txtC_PrimaryMailname11.Text > "" Then
                txtC_PrimaryMailname11.Text = txtC_PrimaryMailname11.Text & " "
            End If
            txtC_PrimaryMailname11.Text = txtC_PrimaryMailname11.Text & Trim(txtC_PrimaryLastName1.Text)
        End If

        ' Ensures a Creditors row exists in the M store, so the pass-4 UPDATE, which has no
        ' HistoryDate filter, has a row to change.
        If chkCreditorMarked1.Checked = True Or m_shoIsMarked = 1 Then
            m_strSQL = ""
            m_strSQL = "SELECT Marked FROM Creditors WHERE idnumber = '" & Replace(m_strCreditor1ID, "'", "''") & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' The connection is reopened only when it is closed or broken; in any other state it
            ' is used as is.
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
            m_strWhichRead = "M"
            ReadDataM()
            ' Zero rows in m_recSelectM means the M store has no row for this creditor, so a
            ' skeleton row with only the ID and online ID is inserted.
            If m_recSelectM.Rows.Count = 0 Then
                m_strSQL = "INSERT INTO Creditors (idnumber, OnlineID) VALUES"
                m_strSQL = m_strSQL & " ('" & Replace(m_strCreditor1ID, "'", "''") & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                    GetConnectionM()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                WriteDataM()
            End If
        End If

        'since the judgment creditor was changed, there is a chance that the leads were previously marked...
        'so, lets get the account numbers associated with this creditor to see if there is more than one.
        If m_shoNeedLeadCheck = 1 Then
            ' Reset before querying, so the check runs once per raise of the flag.
            m_shoNeedLeadCheck = 0
            m_strSQL = ""
            m_strSQL = "SELECT AccountNumber FROM Judgment"
            m_strSQL = m_strSQL & " WHERE CreditorID = '" & Replace(m_strCreditor1ID, "'", "''") & "'"
            ' Because the current account is excluded, an empty result means no other account uses
            ' this creditor, and only then is it flagged as a lead; otherwise, or when the flag is
            ' off, False is still written.
            m_strSQL = m_strSQL & " AND AccountNumber <> '" & m_strAccountNumber & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
            m_strWhichRead = "A"
            ReadData()
            If m_recSelectA.Rows.Count = 0 Then
                shoIsLead = True
            End If
        End If

        ' All four passes share one SET clause. They differ only in table, the Ready4Sync flag,
        ' the date filter and the write target: pass 1 main data, pass 2 local history, pass 3
        ' CreditorsH through WriteMain, pass 4 both the M and W stores.
        For lngPass = 1 To 4

            Select Case lngPass
                Case Is = 1
                    m_strSQL = ""
                    m_strSQL = "UPDATE Creditors SET"
                Case Is = 2
                    m_strSQL = ""
                    m_strSQL = "UPDATE Creditors SET"

                Case Is = 3
                    m_strSQL = ""
                    m_strSQL = "UPDATE CreditorsH SET"
                Case Is = 4
                    m_strSQL = ""
                    m_strSQL = "UPDATE Creditors SET"
            End Select


            ' Booleans concatenate as True or False, so these columns receive those literal words
            ' in the SQL text.
            m_strSQL = m_strSQL & " Active_Creditor = " & chkActiveCreditor1.Checked

            m_strSQL = m_strSQL & ", IsLead = " & shoIsLead

            m_strSQL = m_strSQL & ", NoUpdates = " & rdoNoUpdates1.Checked
            m_strSQL = m_strSQL & ", MonthlyUpdates = " & rdoMonthlyUpdates1.Checked
            m_strSQL = m_strSQL & ", QuarterlyUpdates = " & rdoQuarterlyUpdates1.Checked
            m_strSQL = m_strSQL & ", BiAnnualUpdates = " & rdoBiAnnualUpdates1.Checked
            m_strSQL = m_strSQL & ", AnnualUpdates = " & rdoAnnualUpdates1.Checked
            m_strSQL = m_strSQL & ", Marked = " & chkCreditorMarked1.Checked

            ' Name, address and contact values come from the m_strTxt* fields rather than the text
            ' boxes, so those fields must hold current values before this method runs.
            m_strSQL = m_strSQL & ", C_CreditorsIDName = '" & m_strTxtC_CreditorsIDName1 & "'"

            m_strSQL = m_strSQL & ", C_PrimaryLastName = '" & m_strTxtC_PrimaryLastName & "'"
            m_strSQL = m_strSQL & ", C_PrimaryFirstName = '" & m_strTxtC_PrimaryFirstName & "'"
            m_strSQL = m_strSQL & ", C_PrimaryMailname = '" & m_strTxtC_PrimaryMailname11 & "'"
            m_strSQL = m_strSQL & ", C_PrimaryMailname2 = '" & m_strTxtC_PrimaryMailname21 & "'"
            m_strSQL = m_strSQL & ", C_PrimaryEmail = '" & m_strTxtC_PrimaryEmail & "'"
            m_strSQL = m_strSQL & ", C_PrimaryPhone1 = '" & m_strTxtC_PrimaryPhone11 & "'"
            m_strSQL = m_strSQL & ", C_PrimaryPhone2 = '" & m_strTxtC_PrimaryPhone21 & "'"
            m_strSQL = m_strSQL & ", C_PrimaryAddress1 = '" & m_strTxtC_PrimaryAddress11 & "'"
            m_strSQL = m_strSQL & ", C_PrimaryAddress2 = '" & m_strTxtC_PrimaryAddress21 & "'"
            m_strSQL = m_strSQL & ", C_PrimaryCity = '" & m_strTxtC_PrimaryCity & "'"
            m_strSQL = m_strSQL & ", C_PrimaryState = '" & m_strTxtC_PrimaryState & "'"
            m_strSQL = m_strSQL & ", C_PrimaryZip = '" & m_strTxtC_PrimaryZip & "'"
            m_strSQL = m_strSQL & ", C_PrimarySSN = '" & m_strTxtC_PrimarySSN & "'"
            m_strSQL = m_strSQL & ", C_PrimaryDOB = '" & Replace(txtC_PrimaryDOB1.Text, "'", "''") & "'"


            m_strSQL = m_strSQL & ", Other = '" & m_strTxtCreditorOther & "'"



            ' The name codes computed at the top are written here, so both passes of that loop
            ' must finish first.
            m_strSQL = m_strSQL & ", SoundExLast = '" & strSqlStorageLast & "'"
            m_strSQL = m_strSQL & ", SoundExFirst = '" & strSqlStorageFirst & "'"
            m_strSQL = m_strSQL & ", username = '" & Replace(TxtUserName.Text, "'", "''") & "'"
            m_strSQL = m_strSQL & ", cpassword = '" & Replace(txtCPassword.Text, "'", "''") & "'"
            m_strSQL = m_strSQL & ", UpLow = " & chkUpLowC1.Checked
            m_strSQL = m_strSQL & ", WhoOpened = ''"
            m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"

            If lngPass = 3 Then
                ' Only the CreditorsH update flags rows for sync.
                m_strSQL = m_strSQL & ", Ready4Sync = True"
            End If

            m_strSQL = m_strSQL & " WHERE idnumber = '" & Replace(m_strCreditor1ID, "'", "''") & "'"

            ' Pass 1 uses #-delimited dates when m_shoUseLO or p_shoUseLocalOnline is 1 and a
            ' quoted string otherwise. Passes 2 and 3 always use #, and pass 4 adds no date
            ' filter, so it updates every row with this ID and online ID.
            Select Case lngPass
                Case Is = 1
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        m_strSQL = m_strSQL & " AND HistoryDate = #" & dtmTheDate & "#"
                    Else
                        If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                            m_strSQL = m_strSQL & " AND HistoryDate = #" & dtmTheDate & "#"
                        Else
                            m_strSQL = m_strSQL & " AND HistoryDate = '" & dtmTheDate & "'"
                        End If
                    End If
                Case Is = 2
                    m_strSQL = m_strSQL & " AND HistoryDate = #" & dtmTheDate & "#"
                Case Is = 3
                    m_strSQL = m_strSQL & " AND HistoryDate = #" & dtmTheDate & "#"
                Case Is = 4
            End Select

            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            ' With any nonzero lock value the statements are still built, but none is written.
            If m_shoIsLockedC1 = 0 Then

                Select Case lngPass
                    Case Is = 1

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                        WriteData()
                    Case Is = 2
                        If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                            GetConnectionH()
                        End If
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                        WriteLocalHistory()
                    Case Is = 3
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                        WriteMain()
                    Case Is = 4
                        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                            GetConnectionM()
                        End If
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                        ' The identical pass-4 statement goes to the M store and then the W store,
                        ' each connection reopened first if needed.
                        WriteDataM()
                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                        WriteDataW()
                End Select

            End If

        Next


        ' Sync markers are rebuilt after the field updates, as in the new-creditor branch, leaving
        ' one fresh marker per online user for this creditor.
        If m_shoIsLockedC1 = 0 Then
            Dim strWhichTable As String
            Dim RecID As String
            Dim WhoFor As Short

            strWhichTable = "Creditors"
            RecID = Replace(m_strCreditor1ID, "'", "''")
            WhoFor = 0
            m_strSQL = ""
            m_strSQL = m_strSQL & "DELETE FROM DranoRenRI"
            m_strSQL = m_strSQL & " WHERE RecordID = '" & RecID & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
            m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
            WriteData()
            For i As Short = 1 To p_shoOnlineUsers(p_shoDataBase)
                m_strSQL = ""
                m_strSQL = m_strSQL & "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                m_strSQL = m_strSQL & ") VALUES ("

                m_strSQL = m_strSQL & "'" & RecID & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, i) & "'"
                m_strSQL = m_strSQL & ", '" & strWhichTable & "'"

                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString
                WriteData()
            Next
        End If


        ' Reached only on the normal path; the early exit at the top leaves before the wait cursor
        ' is set.
        Cursor.Current = Cursors.Default

    End Sub

End Class
