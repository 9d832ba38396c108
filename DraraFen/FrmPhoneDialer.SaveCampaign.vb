' Copies each row of the Contact1 table, read through m_Connection6, back into the DEBTORS and
' Judgment tables. It adds tag rows in DranoRenRI for every online user and then empties Contact1.
' Every write follows the same order: set m_strErrorLine, put the statement in m_strSQL, then call
' the write routine, which takes the text from that shared field. OnlineSQL rewrites bare TRUE and
' FALSE literals in m_strSQL for databases not flagged as local-online. The connection helpers
' reopen a closed or broken connection, either retrying with a user prompt or recording the
' outcome in m_shoHasDialer. With Option Strict Off, dates and times are turned into text
' implicitly when they are joined into SQL.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Partial Public Class FrmPhoneDialer
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdPowerDialer As Button
    Public WithEvents cmdSave As Button
    Public WithEvents cmdManualDialer As Button

    ''' <summary>
    ''' The connection string is joined from the three global values when the form instance is
    ''' built. Changing those globals later does not change this connection.
    ''' </summary>
    Dim m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    ''' <summary>
    ''' Source of the Contact1 rows that SaveCampaign reads, and target of its final delete.
    ''' GetConnection6 reopens it and records the outcome in m_shoHasDialer.
    ''' </summary>
    Dim m_Connection6 As New OleDbConnection(p_strOnlinePath6)
    Dim m_Connection7 As New OleDbConnection(p_strOnlinePath7)
    ''' <summary>
    ''' Created with empty text. SaveCampaign sets CommandText just before each ExecuteNonQuery.
    ''' </summary>
    Dim m_command6 As New OleDbCommand("", m_Connection6)
    Dim m_command7 As New OleDbCommand("", m_Connection7)
    ''' <summary>
    ''' Shared by every read: ReadData and SaveCampaign each replace it with a new adapter, and
    ''' ReadData's retries reuse the one it just built.
    ''' </summary>
    Dim m_daDataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' Target table for ReadData when m_strWhichRead is "1", and the table SaveCampaign loads
    ''' Contact1 into. Each user clears it before filling, so it holds only the latest read.
    ''' </summary>
    Dim m_recSelect1 As New DataTable

    ''' <summary>
    ''' 1 when the last GetConnection6 call opened the connection, 0 when it threw. SaveCampaign
    ''' re-enables Save and Power Dialer only when it is 1.
    ''' </summary>
    Dim m_shoHasDialer As Short

    ''' <summary>
    ''' GetConnection and GetConnection7 set this to 0, together with m_shoSkipShutDown = 1, just
    ''' before closing the form when the user gives up reconnecting.
    ''' </summary>
    Dim m_shoWhereToGo As Short

    ''' <summary>
    ''' Statement text handed to ReadData and the write routines. OnlineSQL edits it in place, so it
    ''' must hold the final SQL before that call.
    ''' </summary>
    Dim m_strSQL As String

    Dim m_shoSkipShutDown As Short
    ''' <summary>
    ''' Filled before each write from the current stack frame's file position and printed in
    ''' ReadData's error message. It is 0 when no debug symbols are available.
    ''' </summary>
    Dim m_strErrorLine As String

    ''' <summary>
    ''' Database number for the next ReadData call. 0 means the default p_shoDataBase, and ReadData
    ''' resets it to 0 after every call. OnlineSQL also uses it to index p_shoUseLocalOnline.
    ''' </summary>
    Dim m_shoUseDatabase As Short
    ''' <summary>
    ''' 1 fills the Power Dialer's list, 0 builds the manual calling list.
    ''' </summary>
    Dim m_shoPowerDialer As Short
    Dim m_shoStatusBar As Short
    Dim m_shoBarMax As Short

    ''' <summary>
    ''' Works one Contact1 row at a time. For each row it writes DEBTORS, retags DEBTORS for online
    ''' users, writes Judgment, and retags Judgment. After all rows it deletes the Contact1 rows and
    ''' tells the user the data is saved.
    ''' </summary>
    Private Sub SaveCampaign()

        ' All three buttons stay disabled for the whole save. At the end Manual Dialer is always
        ' re-enabled, and the other two only when m_shoHasDialer is 1.
        cmdSave.Enabled = False
        cmdPowerDialer.Enabled = False
        cmdManualDialer.Enabled = False

        Dim l_strSQL As String
        l_strSQL = "SELECT Contact1.* FROM Contact1;"

        ' Only a closed or broken connection is reopened; an open one is used as it is.
        If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then
            GetConnection6()
        End If

        m_daDataAdapter = New OleDbDataAdapter(l_strSQL, m_Connection6)
        ' Fill adds to existing rows, so the table is cleared first to hold only this read.
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)

        ' With no rows the loop is skipped, but the Contact1 delete and the closing message still
        ' run.
        If m_recSelect1.Rows.Count > 0 Then
            Dim l_longCount As Long
            Dim l_longCount1 As Long
            Dim l_DebtID As String
            Dim l_JudgmentID As String
            Dim l_phone1 As String
            Dim l_phone2 As String
            Dim l_lastupdate As String
            Dim l_result_name As String
            Dim l_name As String
            Dim l_code_text As String
            Dim l_address As String
            Dim l_letter As String
            Dim l_alpha_name As String
            Dim l_old_text As String
            Dim l_alpha_text As String
            Dim l_blank_text As String
            Dim l_city As String
            Dim l_state_text As String
            Dim l_zip_text As String
            Dim l_note_text As String
            Dim l_call_code As String
            Dim l_lastresult As String
            Dim l_status_text As String
            Dim l_spouse As String
            Dim l_skip_address As String
            Dim l_ssi As String
            Dim l_dead_end As String
            Dim l_do_not_call As String
            Dim l_email As String

            For l_longCount = 0 To m_recSelect1.Rows.Count - 1
                l_DebtID = Trim(m_recSelect1.Rows(l_longCount)("ACCOUNTNO").ToString)
                l_alpha_text = Trim(m_recSelect1.Rows(l_longCount)("IDNumber").ToString)
                ' Today's date as text. It is written only to LastDate, and only for rows whose
                ' RecNum is "0".
                l_lastupdate = DateTime.Parse(CStr(Today))
                l_result_name = Trim(m_recSelect1.Rows(l_longCount)("LASTNAME").ToString)
                l_name = Trim(m_recSelect1.Rows(l_longCount)("FIRSTNAME").ToString)
                l_address = Trim(m_recSelect1.Rows(l_longCount)("ADDRESS1").ToString)
                l_city = Trim(m_recSelect1.Rows(l_longCount)("CITY").ToString)
                l_state_text = Trim(m_recSelect1.Rows(l_longCount)("STATE").ToString)
                l_zip_text = Trim(m_recSelect1.Rows(l_longCount)("ZIP").ToString)
                l_phone1 = Trim(m_recSelect1.Rows(l_longCount)("PHONE1").ToString)
                l_phone2 = Trim(m_recSelect1.Rows(l_longCount)("PHONE2").ToString)
                l_note_text = Trim(m_recSelect1.Rows(l_longCount)("NOTES").ToString)
                l_status_text = Trim(m_recSelect1.Rows(l_longCount)("User9").ToString)
                l_call_code = Trim(m_recSelect1.Rows(l_longCount)("User10").ToString)
                l_lastresult = Trim(m_recSelect1.Rows(l_longCount)("LastResult").ToString)
                l_alpha_name = Trim(m_recSelect1.Rows(l_longCount)("RecNum").ToString)
                l_spouse = Trim(m_recSelect1.Rows(l_longCount)("USER7").ToString)
                l_JudgmentID = Trim(m_recSelect1.Rows(l_longCount)("OnlineID").ToString)
                l_old_text = Trim(m_recSelect1.Rows(l_longCount)("strDatabase").ToString)
                l_email = Trim(m_recSelect1.Rows(l_longCount)("Email").ToString)

                ' Doubling single quotes lets the values sit inside quoted SQL literals. For
                ' example, AB'12 becomes AB''12.
                l_DebtID = l_DebtID.Replace("'", "''")
                l_alpha_text = l_alpha_text.Replace("'", "''")
                l_alpha_name = l_alpha_name.Replace("'", "''")
                l_JudgmentID = l_JudgmentID.Replace("'", "''")

                ' Reset on every row so that a flag from the previous contact does not carry over.
                l_do_not_call = ""
                l_skip_address = ""
                l_ssi = ""
                l_dead_end = ""

                ' Compared after Trim and uppercasing but before l_lastresult has its quotes
                ' doubled, so "Don't call" still matches "DON'T CALL". Each of the four groups
                ' maps several spellings to one flag.
                If UCase(l_lastresult) = "DON'T CALL" Then l_do_not_call = "1"
                If UCase(l_lastresult) = "DO NOT CALL" Then l_do_not_call = "1"
                If UCase(l_lastresult) = "NO CALL" Then l_do_not_call = "1"
                If UCase(l_lastresult) = "NO CALLS" Then l_do_not_call = "1"

                If UCase(l_lastresult) = "SKIP ADDRESS" Then l_skip_address = "1"
                If UCase(l_lastresult) = "SKIP" Then l_skip_address = "1"

                If UCase(l_lastresult) = "SSI / WELFARE" Then l_ssi = "1"
                If UCase(l_lastresult) = "SSI" Then l_ssi = "1"
                If UCase(l_lastresult) = "WELFARE" Then l_ssi = "1"

                If UCase(l_lastresult) = "DEBT IS DEAD END" Then l_dead_end = "1"
                If UCase(l_lastresult) = "DEADEND" Then l_dead_end = "1"
                If UCase(l_lastresult) = "DEAD END" Then l_dead_end = "1"

                ' Copies the text character by character and writes an extra quote before each
                ' quote, the same result as Replace. For example, O'Neil becomes O''Neil. Text
                ' with no quote is left untouched.
                l_code_text = l_result_name
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_result_name = l_blank_text
                End If

                l_code_text = l_name
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_name = l_blank_text
                End If

                l_code_text = l_address
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_address = l_blank_text
                End If

                l_code_text = l_city
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_city = l_blank_text
                End If

                l_code_text = l_state_text
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_state_text = l_blank_text
                End If

                l_code_text = l_zip_text
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_zip_text = l_blank_text
                End If

                l_code_text = l_phone1
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_phone1 = l_blank_text
                End If

                l_code_text = l_phone1
                ' Runs after quote doubling, and any value of exactly ten characters is split
                ' 3-3-4. For example, 5551234567 becomes 555-123-4567. Any other length is kept as
                ' it is.
                If Len(l_code_text) = 10 Then
                    l_phone1 = Microsoft.VisualBasic.Left(l_code_text, 3)
                    l_blank_text = Mid(l_code_text, 4, 3)
                    l_phone1 = l_phone1 & "-" & l_blank_text & "-"
                    l_blank_text = Microsoft.VisualBasic.Right(l_code_text, 4)
                    l_phone1 = l_phone1 & l_blank_text
                End If

                l_code_text = l_phone2
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_phone2 = l_blank_text
                End If

                l_code_text = l_phone2
                If Len(l_code_text) = 10 Then
                    l_phone2 = Microsoft.VisualBasic.Left(l_code_text, 3)
                    l_blank_text = Mid(l_code_text, 4, 3)
                    l_phone2 = l_phone2 & "-" & l_blank_text & "-"
                    l_blank_text = Microsoft.VisualBasic.Right(l_code_text, 4)
                    l_phone2 = l_phone2 & l_blank_text
                End If

                l_code_text = l_note_text
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_note_text = l_blank_text
                End If

                l_code_text = l_status_text
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_status_text = l_blank_text
                End If

                l_code_text = l_call_code
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_call_code = l_blank_text
                End If

                l_code_text = l_lastresult
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_lastresult = l_blank_text
                End If

                l_code_text = l_spouse
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_spouse = l_blank_text
                End If

                l_code_text = l_email
                If InStr(l_code_text, "'") > 0 Then
                    l_blank_text = ""
                    For l_longcount1 = 1 To Len(l_code_text)
                        l_letter = Mid(l_code_text, l_longcount1, 1)
                        If l_letter = "'" Then l_blank_text = l_blank_text & "'"
                        l_blank_text = l_blank_text & l_letter
                    Next l_longcount1
                    l_email = l_blank_text
                End If

                ' Every text column is overwritten from the contact row, even when the value is
                ' empty.
                l_strSQL = "UPDATE DEBTORS SET"
                l_strSQL = l_strSQL & " D_LAST_NAME = '" & l_result_name & "'"
                l_strSQL = l_strSQL & ", D_FIRST_NAME = '" & l_name & "'"
                l_strSQL = l_strSQL & ", D_ADDRESS = '" & l_address & "'"
                l_strSQL = l_strSQL & ", D_CITY = '" & l_city & "'"
                l_strSQL = l_strSQL & ", D_State = '" & l_state_text & "'"
                l_strSQL = l_strSQL & ", D_Zip = '" & l_zip_text & "'"
                l_strSQL = l_strSQL & ", D_Phone1 = '" & l_phone1 & "'"
                l_strSQL = l_strSQL & ", D_Phone2 = '" & l_phone2 & "'"
                l_strSQL = l_strSQL & ", User9 = '" & l_status_text & "'"
                l_strSQL = l_strSQL & ", User10 = '" & l_call_code & "'"
                l_strSQL = l_strSQL & ", RecNum = '" & l_alpha_name & "'"
                l_strSQL = l_strSQL & ", D_SPOUSE_NAME = '" & l_spouse & "'"
                ' RecNum was quote-doubled above, but "0" has no quote, so the comparison is
                ' unaffected.
                If l_alpha_name = "0" Then l_strSQL = l_strSQL & ", LastDate = '" & l_lastupdate & "'"
                ' Always written, as '1' for a do-not-call result or as an empty string otherwise.
                l_strSQL = l_strSQL & ", DoNotCall = '" & l_do_not_call & "'"
                l_strSQL = l_strSQL & ", D_Email = '" & l_email & "'"

                ' Once a result has set any of the four flags, LastResult is stored empty.
                ' VerifiedAddress, SSI and Dead_End are added only when their flag is set, so
                ' otherwise those columns keep their stored values.
                If l_do_not_call = "1" Then l_lastresult = ""

                If l_skip_address = "1" Then
                    l_strSQL = l_strSQL & ", VerifiedAddress = FALSE"
                    l_lastresult = ""
                End If

                If l_ssi = "1" Then
                    l_strSQL = l_strSQL & ", SSI = TRUE"
                    l_lastresult = ""
                End If

                If l_dead_end = "1" Then
                    l_strSQL = l_strSQL & ", Dead_End = TRUE"
                    l_lastresult = ""
                End If

                l_strSQL = l_strSQL & ", LastResult = '" & l_lastresult & "'"

                l_strSQL = l_strSQL & ", WhoOpened = ''"

                ' The UTC time is turned into text in the current culture's date format.
                l_strSQL = l_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"

                ' Only rows matching both the contact's IDNumber and its OnlineID are updated. If
                ' none match, nothing changes and no error is raised here.
                l_strSQL = l_strSQL & " WHERE IDNumber = '" & l_alpha_text & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & l_JudgmentID & "';"

                ' Set again before each write so that an error message names the statement that
                ' was running.
                m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                ' The same statement goes first to WriteDataW and then to WriteData. m_strSQL is
                ' reassigned before the second call in case the first one changed it.
                WriteDataW()

                m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteData()

                ' *****************************************************************************
                ' Tag all online users but this one. Remember to insert before every update!
                ' *****************************************************************************
                Dim l_strWhichTable As String
                Dim l_strRecordID As String

                l_strWhichTable = "DEBTORS"
                l_strRecordID = l_alpha_text

                ' Removes this database's untagged DranoRenRI rows for the record before adding
                ' new ones, so repeated saves do not pile up pending rows. Rows whose Tagged has a
                ' value are kept.
                l_strSQL = "DELETE FROM DranoRenRI"
                l_strSQL = l_strSQL & " WHERE RecordID = '" & l_strRecordID & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                l_strSQL = l_strSQL & " AND WhichTable = '" & l_strWhichTable & "'"
                l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteData()

                Dim l_shoCounter As Short
                ' Adds one row for every user index from 1 to p_shoOnlineUsers(p_shoDataBase). A
                ' count of 0 leaves only the delete.
                For l_shoCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                    l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    l_strSQL = l_strSQL & ") VALUES ("
                    l_strSQL = l_strSQL & "'" & l_strRecordID & "'"
                    l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCounter) & "'"
                    l_strSQL = l_strSQL & ", '" & l_strWhichTable & "'"
                    l_strSQL = l_strSQL & ");"
                    m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteData()
                Next l_shoCounter
                ' *****************************************************************************
                ' Tag all online users but this one. Remember to insert before every update!
                ' *****************************************************************************

                If p_shoReviewMarkSpot = 1 Then p_shoReviewMarkSpot = 1

                ' Only Remarks and RecordStamp change in Judgment, both taken from the same
                ' contact row.
                l_strSQL = "UPDATE Judgment SET"

                l_strSQL = l_strSQL & " Remarks = '" & l_note_text & "'"

                l_strSQL = l_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"

                ' Matched by the contact's ACCOUNTNO and OnlineID, both quote-doubled earlier.
                l_strSQL = l_strSQL & " WHERE AccountNumber = '" & l_DebtID & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & l_JudgmentID & "';"

                m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteDataW()

                m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteData()

                ' *****************************************************************************
                ' Tag all online users but this one. Remember to insert before every update!
                ' *****************************************************************************

                l_strWhichTable = "Judgment"
                ' For Judgment the tag rows are keyed by the account number rather than the
                ' IDNumber used for DEBTORS.
                l_strRecordID = l_DebtID

                l_strSQL = "DELETE FROM DranoRenRI"
                l_strSQL = l_strSQL & " WHERE RecordID = '" & l_strRecordID & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                l_strSQL = l_strSQL & " AND WhichTable = '" & l_strWhichTable & "'"
                l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                WriteData()

                For l_shoCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
                    l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    l_strSQL = l_strSQL & ") VALUES ("
                    l_strSQL = l_strSQL & "'" & l_strRecordID & "'"
                    l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCounter) & "'"
                    l_strSQL = l_strSQL & ", '" & l_strWhichTable & "'"
                    l_strSQL = l_strSQL & ");"
                    m_strErrorLine = (New StackTrace(New StackFrame(True))).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteData()
                Next l_shoCounter
                ' *****************************************************************************
                ' Tag all online users but this one. Remember to insert before every update!
                ' *****************************************************************************
            Next l_longCount
        End If

        ' ACCOUNTNO > '' matches every non-empty account number. Rows whose ACCOUNTNO is empty or
        ' null stay in Contact1. This delete runs even when no rows were read.
        l_strSQL = "DELETE FROM Contact1 WHERE ACCOUNTNO > '';"
        If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then
            GetConnection6()
        End If
        ' Runs directly through m_command6 rather than through WriteData, so this statement gets
        ' neither the retries nor the error message those routines may give.
        m_command6.CommandText = l_strSQL
        m_command6.ExecuteNonQuery()

        ' m_shoHasDialer holds the result of the last GetConnection6 call, which runs only when
        ' the connection was found closed or broken.
        If m_shoHasDialer = 1 Then
            cmdSave.Enabled = True
            cmdPowerDialer.Enabled = True
        End If

        cmdManualDialer.Enabled = True

        MsgBox("Data has been saved.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)

    End Sub

    ''' <summary>
    ''' Leaves m_strSQL alone when p_shoUseLocalOnline for m_shoUseDatabase is 1. Otherwise it
    ''' quotes the bare literals in five patterns: = TRUE, , TRUE, = FALSE, , FALSE and &lt;&gt;
    ''' FALSE. ReadData calls it before building an adapter for an online database.
    ''' </summary>
    Private Sub OnlineSQL()

        '***********************************************************************
        '   PURPOSE:  ADJUST SQL FOR ONLINE AS NEEDED
        '***********************************************************************

        Dim l_longLocator As Long

        '******************************************************************************
        ''CHANGE FALSE TO 'FALSE', TRUE TO 'TRUE'
        '******************************************************************************
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        ' Each loop replaces one match per pass and searches again until FindOutsideQuotes returns
        ' 0. The replacement no longer contains the search text, so each loop ends. For example,
        ' SET SSI = TRUE, X = TRUE becomes SET SSI = 'TRUE', X = 'TRUE' after two passes.
        Do
            l_longLocator = FindOutsideQuotes(m_strSQL, "= TRUE")
            ' "= TRUE" is six characters, so the kept tail starts after position locator + 5. For
            ' example, with a length of 20 and a match at 10, Left keeps 9 characters and Right
            ' keeps 5.
            If l_longLocator > 0 Then m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, l_longLocator - 1) & "= 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - l_longLocator - 5)
        Loop Until l_longLocator = 0

        Do
            l_longLocator = FindOutsideQuotes(m_strSQL, ", TRUE")
            If l_longLocator > 0 Then m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, l_longLocator - 1) & ", 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - l_longLocator - 5)
        Loop Until l_longLocator = 0

        Do
            l_longLocator = FindOutsideQuotes(m_strSQL, "= FALSE")
            ' "= FALSE" is one character longer than "= TRUE", so the tail count subtracts 6.
            If l_longLocator > 0 Then m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, l_longLocator - 1) & "= 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - l_longLocator - 6)
        Loop Until l_longLocator = 0

        Do
            l_longLocator = FindOutsideQuotes(m_strSQL, ", FALSE")
            If l_longLocator > 0 Then m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, l_longLocator - 1) & ", 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - l_longLocator - 6)
        Loop Until l_longLocator = 0

        Do
            ' "<> FALSE" is eight characters, so the tail count subtracts 7.
            l_longLocator = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If l_longLocator > 0 Then m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, l_longLocator - 1) & "<> 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - l_longLocator - 7)
        Loop Until l_longLocator = 0

    End Sub


    ''' <summary>
    ''' Reopens m_Connection only when it is broken or closed, so calling it on an open connection
    ''' does nothing.
    ''' </summary>
    Private Sub GetConnection()

        On Error GoTo PROC_GetConnection_Error
        Dim l_errorcounter As Short

GetID:

        ' A broken connection is closed first so that the next line sees Closed and opens it.
        If m_Connection.State = ConnectionState.Broken Then m_Connection.Close()

        If m_Connection.State = ConnectionState.Closed Then m_Connection.Open()

        ' Only this helper restores the default cursor on success. GetConnection6 sets the wait
        ' cursor instead, and GetConnection7 leaves the cursor unchanged.
        Cursor.Current = Cursors.Default
        Exit Sub
PROC_GetConnection_Error:
        ' The counter is never reset. Failures 1 to 9 retry the failing Close or Open at once with
        ' no pause, and from the 10th failure on, every failure asks the user.
        l_errorcounter = l_errorcounter + 1
        If l_errorcounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim l_response As MsgBoxResult

        ' Only No gives up. Yes and Cancel both fall through to the retry below.
        l_response = MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "Server Busy - Retry?")
        ' Sets the two shutdown fields, closes the form and leaves with the connection still not
        ' open.
        If l_response = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        ' Resume runs the statement that failed again, so the retry starts at that Close or Open.
        Resume

    End Sub

    ''' <summary>
    ''' Any exception while opening is caught and recorded as m_shoHasDialer = 0 instead of being
    ''' raised, so callers must check that field to learn whether the connection opened.
    ''' </summary>
    Private Sub GetConnection6()

        Try
            If m_Connection6.State = ConnectionState.Broken Then m_Connection6.Close()

            If m_Connection6.State = ConnectionState.Closed Then m_Connection6.Open()

            m_shoHasDialer = 1

        Catch excep As Exception
            m_shoHasDialer = 0
        End Try

        ' Sets the wait cursor whether or not the open succeeded.
        Cursor.Current = Cursors.WaitCursor

    End Sub

    ''' <summary>
    ''' Same retry and prompt scheme as GetConnection, but for m_Connection7.
    ''' </summary>
    Private Sub GetConnection7()

        On Error GoTo PROC_GetConnection_Error
        Dim l_errorcounter As Short

GetID:

        If m_Connection7.State = ConnectionState.Broken Then m_Connection7.Close()

        If m_Connection7.State = ConnectionState.Closed Then m_Connection7.Open()

        ' Unlike GetConnection, success here leaves the cursor as it was.
        Exit Sub
PROC_GetConnection_Error:
        l_errorcounter = l_errorcounter + 1
        If l_errorcounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim l_response As MsgBoxResult

        l_response = MsgBox("Local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "Server Busy - Retry?")
        If l_response = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        Resume

    End Sub
End Class
