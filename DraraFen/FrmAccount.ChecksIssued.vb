' Event handlers on the account form that record and remove issued checks, fold pre-judgment
' interest into the judgment amount, swap paired phone fields, and rebuild the local CompanyInfo
' tables. Every database write puts its SQL text in m_strSQL and the current source line number in
' m_strErrorLine just before calling a parameterless writer such as WriteData, WriteDataW or
' WriteDataM. Saving or deleting a check also adds one DranoRenRI row per entry in
' p_strOnlineUsers for the current p_shoDataBase, keyed by the same RecordID and table name, and
' then reloads the list with PopulateChecksIssued.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports Word = Microsoft.Office.Interop.Word
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs a non-blank date and memo before anything is written; the new check row and its
    ''' DranoRenRI rows all share one RecordID.
    ''' </summary>
    Private Sub CmdSaveCheck_Click(sender As Object, e As EventArgs) Handles cmdSaveCheck.Click
        Dim strSQL As String
        Dim strOriginalString As String
        Dim strNewString As String
        Dim strUCheckMemo As String
        Dim strRecordID As String
        Dim shoPosition As Short
        Dim strNextChar As String
        Dim shoSyncCounter As Short
        Dim strTableName As String

        ' Each failed check puts focus back on the empty box and leaves without touching the
        ' database.
        If VB.Trim(txtCheckDate.Text) = "" Then
            MsgBox("You need to have a check date!", MsgBoxStyle.Critical)
            txtCheckDate.Focus()
            Exit Sub
        End If

        If VB.Trim(txtCheckMemo.Text) = "" Then
            MsgBox("You need to enter a discription for this check!", MsgBoxStyle.Critical)
            txtCheckMemo.Focus()
            Exit Sub
        End If

        strUCheckMemo = VB.Trim(txtCheckMemo.Text)
        strOriginalString = strUCheckMemo
        ' Doubles every single quote so the memo can sit inside a quoted SQL literal, e.g. Bob's
        ' fee becomes Bob''s fee; the loop walks 1-based Mid positions and copies each quote
        ' twice.
        If InStr(strOriginalString, "'") > 0 Then
            strNewString = ""
            For shoPosition = 1 To Len(strOriginalString)
                strNextChar = Mid(strOriginalString, shoPosition, 1)
                If strNextChar = "'" Then strNewString = strNewString & strNextChar
                strNewString = strNewString & strNextChar
            Next
            strUCheckMemo = strNewString
        End If

        ' NewIDNumber leaves its result in m_strNewIDNumber, so it must run before that field is
        ' read; the ID is reused below for every DranoRenRI row.
        NewIDNumber()
        strRecordID = m_strNewIDNumber

        strSQL = "INSERT INTO ChecksIssued (OnlineID, RecordID, RecordStamp, CheckMemo, AccountNumber, CheckDate"
        strSQL = strSQL & ") VALUES ("
        strSQL = strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & ", '" & strRecordID & "'"
        ' RecordStamp is the current UTC time, inserted as the default string form of the Date.
        strSQL = strSQL & ", '" & Now.ToUniversalTime() & "'"
        strSQL = strSQL & ", '" & strUCheckMemo & "'"
        strSQL = strSQL & ", '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & ", '" & Replace(txtCheckDate.Text, "'", "''") & "'"
        strSQL = strSQL & ");"
        ' GetFileLineNumber gives the line of this statement when symbol information is present
        ' and 0 otherwise; it and m_strSQL are set right before each write because WriteData takes
        ' no arguments.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()

        strTableName = "ChecksIssued"
        ' Runs once per online user, 1-based, for the current database index; with a count of 0 no
        ' DranoRenRI rows are added, though the check itself is already saved.
        For shoSyncCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strRecordID & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoSyncCounter), "'", "''") & "'"
            strSQL = strSQL & ", '" & strTableName & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        Next

        ' Inputs are cleared only after all writes, then the list is reloaded so the new check
        ' shows.
        txtCheckDate.Text = ""
        txtCheckMemo.Text = ""

        PopulateChecksIssued()

    End Sub
    Private Sub CmdDeleteCheck_Click(sender As Object, e As EventArgs) Handles cmdDeleteCheck.Click
        Dim strSQL As String
        Dim strTitle As String
        Dim strPrompt As String
        Dim strSyncSQL As String
        Dim shoAnswer As MsgBoxResult
        Dim strTableName As String
        Dim strActualLine As String
        Dim shoSyncCounter As Short

        ' With no selection, control jumps to EventExitSub, which re-enables the button and
        ' restores the cursor.
        If lstChecks.SelectedIndex <= -1 Then GoTo EventExitSub

        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' The RecordID is the text after the last "#" in the list line; each pass drops everything
        ' up to the next "#", e.g. "Rent #12#ABC" gives "12#ABC" then "ABC". With no "#" at all,
        ' InStr is 0 and the whole line is kept.
        strActualLine = lstChecks.Text
        Do
            strActualLine = VB.Right(strActualLine, Len(strActualLine) - VB.InStr(strActualLine, "#"))
        Loop Until VB.InStr(strActualLine, "#") = 0
        strPrompt = lstChecks.Text
        ' The prompt shows the line without the RecordID and the 10 characters just before it,
        ' trimmed.
        strPrompt = VB.Trim(VB.Left(strPrompt, Len(strPrompt) - Len(strActualLine) - 10))
        strPrompt = "Do you want to remove " & strPrompt & "?"
        strTitle = "REMOVE Document?"
        ' DefaultButton2 makes No the default, so pressing Enter does not remove the check.
        shoAnswer = MsgBox(strPrompt, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, strTitle)
        If shoAnswer = MsgBoxResult.No Then
            Windows.Forms.Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' Disabled while the writes run; re-enabled at EventExitSub.
        cmdDeleteCheck.Enabled = False
        strTableName = "ChecksIssued"
        strActualLine = Replace(strActualLine, "'", "''")

        ' A soft delete: the row stays, flagged NeedDelete and restamped, and only rows of this
        ' OnlineID match.
        strSQL = "UPDATE " & strTableName & " SET NeedDelete = True"
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
        strSQL = strSQL & " WHERE RecordID = '" & strActualLine & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        ' Removes this record's untagged DranoRenRI rows before re-adding one per user below; rows
        ' with a non-empty Tagged value are kept.
        strSyncSQL = "DELETE FROM DranoRenRI"
        strSyncSQL = strSyncSQL & " WHERE RecordID = '" & strActualLine & "'"
        strSyncSQL = strSyncSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSyncSQL = strSyncSQL & " AND WhichTable = '" & strTableName & "'"
        strSyncSQL = strSyncSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSyncSQL
        WriteData()

        For shoSyncCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSyncSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSyncSQL = strSyncSQL & ") VALUES ("
            strSyncSQL = strSyncSQL & "'" & strActualLine & "'"
            strSyncSQL = strSyncSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSyncSQL = strSyncSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoSyncCounter), "'", "''") & "'"
            strSyncSQL = strSyncSQL & ", '" & strTableName & "'"
            strSyncSQL = strSyncSQL & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSyncSQL
            WriteData()
        Next

        PopulateChecksIssued()

EventExitSub:

        cmdDeleteCheck.Enabled = True
        Windows.Forms.Cursor.Current = Cursors.Default
        Exit Sub

    End Sub
    ''' <summary>
    ''' Moves pre-judgment interest into the amount only when both values are above zero; CDec
    ''' raises an error if either box holds text it cannot convert, such as an empty string.
    ''' </summary>
    Private Sub CmdCombine_Click(sender As Object, e As EventArgs) Handles cmdCombine.Click
        Dim curAmount As Decimal
        Dim curPreJudgementInterest As Decimal

        curAmount = CDec(txtAmount.Text)
        curPreJudgementInterest = CDec(txtPreJudgmentInterest.Text)

        ' Example: amount 1000 and interest 50 give txtAmount $1,050.00 and interest $0.00, with
        ' 1000 and 50 kept in the "original" labels.
        If curAmount > 0 And curPreJudgementInterest > 0 Then
            txtAmount.Text = VB.FormatCurrency((curAmount + curPreJudgementInterest),, TriState.UseDefault, TriState.UseDefault)
            txtPreJudgmentInterest.Text = "$0.00"
            lblOriginalAmount.Text = VB.FormatCurrency(curAmount,, TriState.UseDefault, TriState.UseDefault)
            lblOriginalPreInterest.Text = VB.FormatCurrency(curPreJudgementInterest,, TriState.UseDefault, TriState.UseDefault)
            ' Blank fee boxes become $0.00 so the CDec calls below have a value; txtOJCFees is
            ' then creditor fees plus attorney fees.
            If txtCreditorFees.Text = "" Then txtCreditorFees.Text = "$0.00"
            If txtAttorneyFees.Text = "" Then txtAttorneyFees.Text = "$0.00"
            txtOJCFees.Text = VB.FormatCurrency(CDec(txtCreditorFees.Text) + CDec(txtAttorneyFees.Text),, TriState.UseDefault, TriState.UseDefault)
            UpdatePayments()
            ' When m_shoOnShow is 1 the totals are still updated but the judgment is not flagged
            ' as changed.
            If m_shoOnShow = 1 Then Exit Sub
            m_shoJudgmentChanged = 1
        End If

    End Sub
    ''' <summary>
    ''' Exchanges the two phone boxes and their date boxes together, so each number keeps its own
    ''' date.
    ''' </summary>
    Private Sub CmdSwap1_Click(sender As Object, e As EventArgs) Handles CmdSwap1.Click
        Dim strTemp As String
        Dim strTemp2 As String

        strTemp = txtD_PHONE11.Text
        strTemp2 = txtD_PHONE21.Text
        txtD_PHONE11.Text = strTemp2
        txtD_PHONE21.Text = strTemp

        strTemp = txtPhone1Date1.Text
        strTemp2 = txtPhone2Date1.Text
        txtPhone1Date1.Text = strTemp2
        txtPhone2Date1.Text = strTemp
    End Sub
    ''' <summary>
    ''' Same exchange as CmdSwap1 for the second set of phone and date boxes.
    ''' </summary>
    Private Sub CmdSwap2_Click(sender As Object, e As EventArgs) Handles CmdSwap2.Click
        Dim strTemp As String
        Dim strTemp2 As String

        strTemp = txtD_PHONE12.Text
        strTemp2 = txtD_PHONE22.Text
        txtD_PHONE12.Text = strTemp2
        txtD_PHONE22.Text = strTemp

        strTemp = txtPhone1Date2.Text
        strTemp2 = txtPhone2Date2.Text
        txtPhone1Date2.Text = strTemp2
        txtPhone2Date2.Text = strTemp
    End Sub
    ''' <summary>
    ''' Empties CompanyInfo on the W and M connections, reads the column list from RPCompanyInfo,
    ''' reads this OnlineID's company row through ReadMain, and inserts that row into both local
    ''' tables. If no source row is found, both tables stay empty.
    ''' </summary>
    Private Sub RePopCompanyInfo()
        Dim shoFieldCounter As Short
        Dim lngCounter As Long
        Dim strOriginalString As String
        Dim strNewString As String
        Dim strNextChar As String
        Dim lngAddField As Long
        Dim shoAddField As Short
        Dim strSQL As String
        ' Indices run 1 to 60 with 0 unused, so at most 60 field definitions from RPCompanyInfo
        ' fit.
        Dim strFieldName(60) As String
        Dim strFieldType(60) As String
        Dim strFieldValues(60) As String

        'Delete Local
        strSQL = "DELETE CompanyInfo.* FROM CompanyInfo;"

        ' Each connection is reopened only when Closed or Broken, before every read or write that
        ' uses it.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()
        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
            GetConnectionM()
        End If
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataM()

        strSQL = "SELECT RPCompanyInfo.* FROM RPCompanyInfo;"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "W"
        ReadDataW()

        ' Field names and types are stored 1-based in read order, and that order sets the column
        ' order of the INSERT.
        shoFieldCounter = m_recSelectW.Rows.Count
        If m_recSelectW.Rows.Count > 0 Then
            For lngCounter = 0 To m_recSelectW.Rows.Count - 1
                strFieldName(lngCounter + 1) = VB.Trim(m_recSelectW.Rows(lngCounter)("FieldName").ToString())
                strFieldType(lngCounter + 1) = VB.Trim(m_recSelectW.Rows(lngCounter)("FieldType").ToString())
            Next
        End If

        ' RecordID > '' skips rows with an empty RecordID; only the first row returned is copied.
        strSQL = "SELECT CompanyInfo.* FROM CompanyInfo WHERE RecordID > ''"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "R"
        ReadMain()

        If m_recSelectR.Rows.Count > 0 Then
            ' Normalizes values: WHOOPENED is blanked, any bit value other than TRUE becomes
            ' False, and a blank or non-numeric money or numeric value becomes 0.
            For lngCounter = 1 To shoFieldCounter 'use real fields because all fields should be populated
                strFieldValues(lngCounter) = VB.Trim(m_recSelectR.Rows(0)(strFieldName(lngCounter)).ToString())
                If VB.UCase(strFieldName(lngCounter)) = "WHOOPENED" Then strFieldValues(lngCounter) = ""
                If strFieldType(lngCounter) = "bit" Then
                    If VB.UCase(strFieldValues(lngCounter)) <> "TRUE" Then strFieldValues(lngCounter) = "False"
                End If
                If strFieldType(lngCounter) = "money" Or strFieldType(lngCounter) = "numeric" Then
                    If strFieldValues(lngCounter) = "" Then strFieldValues(lngCounter) = "0"
                    If Not IsNumeric(strFieldValues(lngCounter)) Then strFieldValues(lngCounter) = "0"
                End If
            Next

            'To adjust for single quotes
            For lngCounter = 1 To shoFieldCounter
                ' Only text-like fields have quotes doubled, since numeric, bit, money and
                ' datetime values are not inserted as plain quoted text.
                If strFieldType(lngCounter) <> "numeric" And strFieldType(lngCounter) <> "bit" And strFieldType(lngCounter) <> "money" And strFieldType(lngCounter) <> "datetime" Then
                    strOriginalString = strFieldValues(lngCounter)
                    If InStr(strOriginalString, "'") > 0 Then
                        strNewString = ""
                        For lngAddField = 1 To Len(strOriginalString)
                            strNextChar = Mid(strOriginalString, lngAddField, 1)
                            If strNextChar = "'" Then strNewString = strNewString & strNextChar
                            strNewString = strNewString & strNextChar
                        Next
                        strFieldValues(lngCounter) = strNewString
                    End If
                End If
            Next

            strSQL = "INSERT INTO CompanyInfo (" & strFieldName(1)
            For lngCounter = 2 To shoFieldCounter
                strSQL = strSQL & ", " & strFieldName(lngCounter)
            Next
            strSQL = strSQL & ") VALUES ("
            shoAddField = 0
            ' The first value is built apart from the loop so no leading comma is written.
            ' Numeric, bit and money values go in unquoted, datetime is quoted after CDate or
            ' becomes NULL when IsDate fails, and every other type is quoted; e.g. money ""
            ' becomes 0 and datetime "n/a" becomes NULL.
            If strFieldType(1) = "numeric" Or strFieldType(1) = "bit" Or strFieldType(1) = "money" Then
                strSQL = strSQL & strFieldValues(1)
                shoAddField = 1
            End If
            If strFieldType(1) = "datetime" Then
                If IsDate(strFieldValues(1)) = False Then
                    strSQL = strSQL & "NULL"
                Else
                    strSQL = strSQL & "'" & CDate(strFieldValues(1)) & "'"
                End If
                shoAddField = 1
            End If
            If shoAddField = 0 Then
                strSQL = strSQL & "'" & strFieldValues(1) & "'"
            End If

            For lngCounter = 2 To shoFieldCounter
                shoAddField = 0
                If strFieldType(lngCounter) = "numeric" Or strFieldType(lngCounter) = "bit" Or strFieldType(lngCounter) = "money" Then
                    strSQL = strSQL & ", " & strFieldValues(lngCounter)
                    shoAddField = 1
                End If
                If strFieldType(lngCounter) = "datetime" Then
                    If IsDate(strFieldValues(lngCounter)) = False Then
                        strSQL = strSQL & ", NULL"
                    Else
                        strSQL = strSQL & ", '" & CDate(strFieldValues(lngCounter)) & "'"
                    End If
                    shoAddField = 1
                End If
                If shoAddField = 0 Then
                    strSQL = strSQL & ", '" & strFieldValues(lngCounter) & "'"
                End If
            Next

            strSQL = strSQL & ");"

            ' The same INSERT text is written first on the W connection and then on the M
            ' connection.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataM()

        End If

    End Sub
End Class
