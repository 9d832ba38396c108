' Handles the to-do list form's buttons: saving the user's list settings on exit, opening the
' various follow-up lists, and preparing and printing letters and mailing labels. Each database
' step follows the same pattern: build the SQL text, store it in m_strSQL together with a source
' line number in m_strErrorLine, then call one of the Write or Read helpers. A connection-specific
' helper is used for each store: WriteOnline, WriteData, WriteDataM, WriteDataW or ReadData.
' Before writing, the M and W connections are reopened whenever they are closed or broken. State
' is shared through form fields: m_shoLetter tells PrintLetters which paper type was chosen, and
' the p_ arrays, indexed by p_shoDataBase, hold the current user, online ID, permissions and saved
' defaults.
Imports System.Data.OleDb

Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    Private Sub CmdContractsOut_Click(sender As Object, e As EventArgs) _
    Handles cmdContractsOut.Click
        CheckContractsOut()
    End Sub

    ''' <summary>
    ''' Saves the form's checkbox settings to the Users row for the current user and online ID,
    ''' optionally stamps address verification dates on debtors, then closes the form. Every path
    ''' ends in Me.Close, so settings are written whether or not anything else changed.
    ''' </summary>
    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Dim strLine As String
        Dim shoChange As Short
        Dim strSeeType As String = "7"

        Cursor.Current = Cursors.WaitCursor

        If chkDefault.Checked = True Then
            If p_shoToDoDefault(p_shoDataBase, 3) = 0 Then shoChange = 1
        End If

        If chkDefault.Checked = False Then
            If p_shoToDoDefault(p_shoDataBase, 3) = 1 Then shoChange = 1
        End If

        If chkDefault.Checked = True Then
            p_shoToDoDefault(p_shoDataBase, 3) = 1
        Else
            p_shoToDoDefault(p_shoDataBase, 3) = 0
        End If

        ' Concatenating a Boolean turns it into the text True or False, so each Skip column
        ' receives that literal in the SQL.
        strLine = "UPDATE Users SET Skip1 = " & chkSkip1.Checked
        strLine = strLine & ", Skip2 = " & chkSkip2.Checked
        strLine = strLine & ", Skip3 = " & chkSkip3.Checked
        strLine = strLine & ", Skip4 = " & chkSkip4.Checked
        strLine = strLine & ", Skip5 = " & chkSkip5.Checked
        strLine = strLine & ", Skip6 = " & chkSkip6.Checked
        strLine = strLine & ", Skip7 = " & chkSkip7.Checked
        strLine = strLine & ", Skip8 = " & chkSkip8.Checked
        strLine = strLine & ", Skip9 = " & chkSkip9.Checked
        strLine = strLine & ", Skip10 = " & chkSkip10.Checked
        strLine = strLine & ", Skip11 = " & chkSkip11.Checked

        ' Maps the three See checkboxes to a code from "1" to "7", with each of the seven
        ' non-empty combinations getting its own code. For example, Judgments and Solicitations
        ' checked with Collections unchecked gives "3". If no box is checked, none of the tests
        ' match and the initial "7" remains, the same code as all three checked.
        If chkSeeJudgments.Checked = True And chkSeeCollections.Checked = False _
        And chkSeeSolicitations.Checked = False Then strSeeType = "1"
        If chkSeeJudgments.Checked = True And chkSeeCollections.Checked = True _
        And chkSeeSolicitations.Checked = False Then strSeeType = "2"
        If chkSeeJudgments.Checked = True And chkSeeCollections.Checked = False _
        And chkSeeSolicitations.Checked = True Then strSeeType = "3"
        If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = True _
        And chkSeeSolicitations.Checked = False Then strSeeType = "4"
        If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = True _
        And chkSeeSolicitations.Checked = True Then strSeeType = "5"
        If chkSeeJudgments.Checked = False And chkSeeCollections.Checked = False _
        And chkSeeSolicitations.Checked = True Then strSeeType = "6"
        If chkSeeJudgments.Checked = True And chkSeeCollections.Checked = True _
        And chkSeeSolicitations.Checked = True Then strSeeType = "7"
        strLine = strLine & ", SeeType3 = '" & strSeeType & "'"

        ' Keeps the in-memory copy in step with what is written to SeeType3, so later code sees
        ' the new value without re-reading Users.
        p_strSeeType(p_shoDataBase, 3) = strSeeType

        If shoChange = 1 Then
            strLine = strLine & ", ToDoDefault3 = " & chkDefault.Checked
        End If

        ' The UTC time is converted to text using the current culture's date format before being
        ' quoted into the SQL.
        strLine = strLine & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        ' The user name and online ID pass through SqlText, which doubles their apostrophes, so
        ' names such as O'Brien stay inside the quoted literal.
        strLine = strLine & " WHERE UserName = '" & SqlText(p_strUserID(p_shoDataBase)) & "'"
        strLine = strLine & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"

        ' Records the line number of this statement for the Write helpers. GetFileLineNumber
        ' returns 0 when no debugging symbols are available.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strLine
        WriteOnline()

        ' When this option is set on exit, today's date is stamped as both the verified date and
        ' the address date on debtors flagged NeedVerify. Debtors with an active execution and
        ' deleted index rows are excluded.
        If chkVerifyLeave.Checked = True Then
            Dim strDate As String
            Dim shoPartner As Short

            ' Assigning Today to a String produces the short date in the current culture, and that
            ' text is what goes into the quoted date values.
            strDate = Today
            shoPartner = 1

            ' Non-admin users (shoPartner = 1) only update debtors whose judgment is assigned to
            ' them. Admins update every matching debtor under the online ID.
            If chkAdmin.Checked = True Then shoPartner = 0

            ' The first two branches build the same statement, using nested INNER JOINs written
            ' before SET. The final branch uses the UPDATE ... SET ... FROM ... JOIN form for a
            ' store that needs that syntax. Any change to the filter must be made in all three
            ' copies.
            If m_shoUseLO(p_shoDataBase) = 1 Then

                strLine = "UPDATE Debtors INNER JOIN"
                strLine = strLine & " (DebtorIndex INNER JOIN Judgment ON"
                strLine = strLine & " (Judgment.OnlineID = DebtorIndex.OnlineID)"
                strLine = strLine & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber))"
                strLine = strLine & " ON (Debtors.OnlineID = DebtorIndex.OnlineID)"
                strLine = strLine & " AND (Debtors.IDNumber = DebtorIndex.IDNumber)"
                strLine = strLine & " SET Debtors.Address_Verified_Date = '" & strDate & "',"
                strLine = strLine & " Debtors.Address_Date = '" & strDate & "'"
                strLine = strLine & " WHERE Debtors.NeedVerify = True"
                strLine = strLine & " AND Debtors.Active_Execution = False"
                strLine = strLine & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                If shoPartner = 1 Then
                    strLine = strLine & " AND Judgment.WhoAssigned = '" _
                    & SqlText(p_strUserID(p_shoDataBase)) & "'"
                End If
                strLine = strLine & " AND Debtors.OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) _
                & "';"
            Else
                If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                    strLine = "UPDATE Debtors INNER JOIN"
                    strLine = strLine & " (DebtorIndex INNER JOIN Judgment ON"
                    strLine = strLine & " (Judgment.OnlineID = DebtorIndex.OnlineID)"
                    strLine = strLine & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber))"
                    strLine = strLine & " ON (Debtors.OnlineID = DebtorIndex.OnlineID)"
                    strLine = strLine & " AND (Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strLine = strLine & " SET Debtors.Address_Verified_Date = '" & strDate & "',"
                    strLine = strLine & " Debtors.Address_Date = '" & strDate & "'"
                    strLine = strLine & " WHERE Debtors.NeedVerify = True"
                    strLine = strLine & " AND Debtors.Active_Execution = False"
                    strLine = strLine & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    If shoPartner = 1 Then
                        strLine = strLine & " AND Judgment.WhoAssigned = '" _
                        & SqlText(p_strUserID(p_shoDataBase)) & "'"
                    End If
                    strLine = strLine & " AND Debtors.OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) _
                    & "';"
                Else
                    strLine = "UPDATE Debtors "
                    strLine = strLine & " SET Debtors.Address_Verified_Date = '" & strDate & "',"
                    strLine = strLine & " Debtors.Address_Date = '" & strDate & "'"
                    strLine = strLine & " FROM Debtors"
                    strLine = strLine & " JOIN DebtorIndex ON ((Debtors.OnlineID = DebtorIndex.OnlineID)"
                    strLine = strLine & " AND (Debtors.IDNumber = DebtorIndex.IDNumber))"
                    strLine = strLine & " JOIN Judgment ON ((DebtorIndex.OnlineID = Judgment.OnlineID)"
                    strLine = strLine & " AND (DebtorIndex.AccountNumber = Judgment.AccountNumber))"
                    strLine = strLine & " WHERE Debtors.NeedVerify = True"
                    strLine = strLine & " AND Debtors.Active_Execution = False"
                    strLine = strLine & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    If shoPartner = 1 Then
                        strLine = strLine & " AND Judgment.WhoAssigned = '" _
                        & SqlText(p_strUserID(p_shoDataBase)) & "'"
                    End If
                    strLine = strLine & " AND Debtors.OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) _
                    & "';"
                End If
            End If

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strLine
            ' Unlike the Users update above, which goes through WriteOnline, this statement is
            ' sent through WriteData.
            WriteData()

        End If

        ' The cursor is restored before closing; it was set to the wait cursor at the start of the
        ' handler.
        Cursor.Current = Cursors.Default

        Me.Close()

    End Sub

    Private Sub CmdExpiringAgreements_Click(sender As Object, e As EventArgs) _
    Handles cmdExpiringAgreements.Click
        ExpiringAgreements()
    End Sub

    Private Sub CmdExpiringSOL_Click(sender As Object, e As EventArgs) _
    Handles cmdExpiringSOL.Click
        ExpiringSOL()
    End Sub

    Private Sub CmdGarnishments_Click(sender As Object, e As EventArgs) _
    Handles cmdGarnishments.Click
        GetGarnishment()
    End Sub

    ''' <summary>
    ''' Only switches which list is visible and sets the header. It does not query anything, so
    ''' lstReview shows whatever it already contains.
    ''' </summary>
    Private Sub CmdGetReview_Click(sender As Object, e As EventArgs) Handles cmdGetReview.Click
        HideListBoxes()

        lblHeader.Text = "Reviews Due"

        lblReviewHead.Visible = True

        lstReview.Visible = True
    End Sub

    Private Sub CmdLatePayments_Click(sender As Object, e As EventArgs) _
    Handles cmdLatePayments.Click
        LatePayments()
    End Sub

    Private Sub CmdAllPayments_Click(sender As Object, e As EventArgs) _
    Handles cmdAllPayments.Click
        AllPayments()
    End Sub

    ''' <summary>
    ''' Buttons are disabled while LetterTable is rebuilt and the label document is opened. The Try
    ''' catches any failure to launch the document, so EnableButtons is always reached.
    ''' </summary>
    Private Sub CmdPrintL_Click(sender As Object, e As EventArgs) Handles cmdPrintL.Click
        DisableButtons()

        PopulateLetterTable()

        Try
            System.Diagnostics.Process.Start("C:\DraraFen\Forms\Labels_Scheduled Mailings.doc")
        Catch ex As Exception
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)
        End Try

        EnableButtons()
    End Sub

    ''' <summary>
    ''' Rebuilds LetterTable with the mailing address of each due, undeleted letter, then loads the
    ''' Main letter header. Non-admin users only get letters for judgments assigned to them.
    ''' </summary>
    Private Sub PopulateLetterTable()
        Dim strSQL As String
        Dim shoPartner As Short
        Dim lngX As Long
        Dim lngZ As Long
        Dim strOut As String
        Dim strLookChar As String
        Dim strOutChar As String
        Dim strMailingName As String
        Dim strMailingName2 As String
        Dim stgAddress As String
        Dim stgAddress2 As String
        Dim stgCity As String
        Dim stgState As String
        Dim stgZip As String

        ' Clears every row of LetterTable through the M connection, reopening that connection
        ' first if it is closed or broken.
        strSQL = "DELETE LetterTable.* FROM LetterTable;"

        If m_ConnectionM.State = ConnectionState.Closed Or _
        m_ConnectionM.State = ConnectionState.Broken Then
            GetConnectionM()
        End If

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataM()

        shoPartner = 1

        If chkAdmin.Checked = True Then shoPartner = 0

        ' Selects letters whose PrintDate is on or before their TodayDate, joined to Judgment on
        ' both account number and online ID. ReadData uses m_strWhichRead "LT" to place the rows
        ' in m_recSelectLT.
        strSQL = "SELECT LetterTable.*"
        strSQL = strSQL & " FROM LetterTable INNER JOIN Judgment ON"
        strSQL = strSQL & " (LetterTable.AccountNumber = Judgment.AccountNumber)"
        strSQL = strSQL & " AND (Judgment.OnlineID = LetterTable.OnlineID)"
        strSQL = strSQL & " WHERE LetterTable.PrintDate <= LetterTable.TodayDate"
        strSQL = strSQL & " AND (LetterTable.NeedDelete = FALSE OR LetterTable.NeedDelete IS NULL)"

        If shoPartner = 1 Then _
        strSQL = strSQL & " AND Judgment.WhoAssigned = '" & SqlText(p_strUserID(p_shoDataBase)) & "'"

        strSQL = strSQL & " AND LetterTable.OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"

        m_strSQL = strSQL

        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "LT"
        ReadData()

        If m_recSelectLT.Rows.Count > 0 Then

            For lngX = 0 To m_recSelectLT.Rows.Count - 1

                ' Each field is converted with ToString and then trimmed, so a DBNull value
                ' becomes an empty string rather than failing.
                strMailingName = Trim(m_recSelectLT.Rows(lngX).Item("MailingName").ToString)
                strMailingName2 = Trim(m_recSelectLT.Rows(lngX).Item("MailingName2").ToString)
                stgAddress = Trim(m_recSelectLT.Rows(lngX).Item("Address").ToString)
                stgAddress2 = Trim(m_recSelectLT.Rows(lngX).Item("Address2").ToString)
                stgCity = Trim(m_recSelectLT.Rows(lngX).Item("City").ToString)
                stgState = Trim(m_recSelectLT.Rows(lngX).Item("State").ToString)
                stgZip = Trim(m_recSelectLT.Rows(lngX).Item("Zip").ToString)

                ' Rebuilds the text one character at a time (Mid is 1-based), writing every
                ' apostrophe twice; for example, O'Neil becomes O''Neil. The result matches what
                ' SqlText returns. Each of the seven address fields below repeats this same loop,
                ' and strings without an apostrophe are left untouched.
                strOut = strMailingName
                If InStr(strOut, "'") > 0 Then
                    strOutChar = ""
                    For lngZ = 1 To Len(strOut)
                        strLookChar = Mid(strOut, lngZ, 1)
                        If strLookChar = "'" Then strOutChar = strOutChar & "'"
                        strOutChar = strOutChar & strLookChar
                    Next lngZ
                    strMailingName = strOutChar
                End If

                strOut = strMailingName2
                If InStr(strOut, "'") > 0 Then
                    strOutChar = ""
                    For lngZ = 1 To Len(strOut)
                        strLookChar = Mid(strOut, lngZ, 1)
                        If strLookChar = "'" Then strOutChar = strOutChar & "'"
                        strOutChar = strOutChar & strLookChar
                    Next lngZ
                    strMailingName2 = strOutChar
                End If

                strOut = stgAddress
                If InStr(strOut, "'") > 0 Then
                    strOutChar = ""
                    For lngZ = 1 To Len(strOut)
                        strLookChar = Mid(strOut, lngZ, 1)
                        If strLookChar = "'" Then strOutChar = strOutChar & "'"
                        strOutChar = strOutChar & strLookChar
                    Next lngZ
                    stgAddress = strOutChar
                End If

                strOut = stgAddress2
                If InStr(strOut, "'") > 0 Then
                    strOutChar = ""
                    For lngZ = 1 To Len(strOut)
                        strLookChar = Mid(strOut, lngZ, 1)
                        If strLookChar = "'" Then strOutChar = strOutChar & "'"
                        strOutChar = strOutChar & strLookChar
                    Next lngZ
                    stgAddress2 = strOutChar
                End If

                strOut = stgCity
                If InStr(strOut, "'") > 0 Then
                    strOutChar = ""
                    For lngZ = 1 To Len(strOut)
                        strLookChar = Mid(strOut, lngZ, 1)
                        If strLookChar = "'" Then strOutChar = strOutChar & "'"
                        strOutChar = strOutChar & strLookChar
                    Next lngZ
                    stgCity = strOutChar
                End If

                strOut = stgState
                If InStr(strOut, "'") > 0 Then
                    strOutChar = ""
                    For lngZ = 1 To Len(strOut)
                        strLookChar = Mid(strOut, lngZ, 1)
                        If strLookChar = "'" Then strOutChar = strOutChar & "'"
                        strOutChar = strOutChar & strLookChar
                    Next lngZ
                    stgState = strOutChar
                End If

                strOut = stgZip
                If InStr(strOut, "'") > 0 Then
                    strOutChar = ""
                    For lngZ = 1 To Len(strOut)
                        strLookChar = Mid(strOut, lngZ, 1)
                        If strLookChar = "'" Then strOutChar = strOutChar & "'"
                        strOutChar = strOutChar & strLookChar
                    Next lngZ
                    stgZip = strOutChar
                End If

                ' Only the address fields and OnlineID are inserted; other LetterTable columns are
                ' left to their defaults. The quoted values rely on the apostrophe doubling done
                ' above.
                strSQL = "INSERT INTO LetterTable("
                strSQL = strSQL & "MailingName, MailingName2, Address,"
                strSQL = strSQL & " Address2, City, State, Zip, OnlineID"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & strMailingName & "'"
                strSQL = strSQL & ", '" & strMailingName2 & "'"
                strSQL = strSQL & ", '" & stgAddress & "'"
                strSQL = strSQL & ", '" & stgAddress2 & "'"
                strSQL = strSQL & ", '" & stgCity & "'"
                strSQL = strSQL & ", '" & stgState & "'"
                strSQL = strSQL & ", '" & stgZip & "'"
                strSQL = strSQL & ", '" & SqlText(p_strOnlineID(p_shoDataBase)) & "');"

                ' Checked on every row because the insert loop can run long enough for the M
                ' connection to drop between writes.
                If m_ConnectionM.State = ConnectionState.Closed Or _
                m_ConnectionM.State = ConnectionState.Broken Then
                    GetConnectionM()
                End If

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataM()

            Next lngX

        End If

        ' GetLetterHeader reads m_strHeaderName, so the name must be set before the call.
        m_strHeaderName = "Main"
        GetLetterHeader()

    End Sub

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal by doubling each apostrophe, e.g.
    ''' O'Brien becomes O''Brien. Nothing becomes an empty string, so callers always get a string
    ''' they can concatenate.
    ''' </summary>
    Private Function SqlText(ByVal strValue As String) As String
        If strValue Is Nothing Then Return ""
        Return strValue.Replace("'", "''")
    End Function

    Private Sub CmdPossGarnishments_Click(sender As Object, e As EventArgs) _
    Handles cmdPossGarnishments.Click
        PossGarnishment()
    End Sub

    Private Sub CmdPrintRegularPaper_Click(sender As Object, e As EventArgs) _
    Handles cmdPrintRegularPaper.Click
        Dim strMessage As String
        Dim MsgBoxResult As MsgBoxResult

        ' A stored permission of 0 blocks printing outright, before the letter count or the
        ' printer prompt is checked.
        If p_shoToDoPrintLetters(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to print!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The label holds the count of letters waiting for this paper type. "0" or an empty label
        ' means there is nothing to print.
        If lblRegularPaper.Text = "0" Or lblRegularPaper.Text = "" Then
            MsgBox("You do not have any Regular Paper letters to print!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        strMessage = "Make sure your printer is turned on and that you" _
        & " have regular paper in the printer."

        MsgBoxResult = MsgBox(strMessage, MsgBoxStyle.OkCancel, "Check Printer")

        If MsgBoxResult = MsgBoxResult.Cancel Then Exit Sub

        ' PrintLetters reads m_shoLetter to decide which letters to print: 1 for regular paper, 2
        ' for perforated and 3 for other paper. It must therefore be set before the call.
        m_shoLetter = 1
        PrintLetters()
    End Sub

    Private Sub CmdPrintPerforatedPaper_Click(sender As Object, e As EventArgs) _
    Handles cmdPrintPerforatedPaper.Click
        Dim strMessage As String
        Dim MsgBoxResult As MsgBoxResult

        If p_shoToDoPrintLetters(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to print!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If lblPerforatedPaper.Text = "0" Or lblPerforatedPaper.Text = "" Then
            MsgBox("You do not have any Perforated Paper letters to print!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        strMessage = "Make sure your printer is turned on and that you" _
        & " have perforated paper in the printer."

        MsgBoxResult = MsgBox(strMessage, MsgBoxStyle.OkCancel, "Check Printer")

        If MsgBoxResult = MsgBoxResult.Cancel Then Exit Sub

        ' Perforated paper is letter type 2 for PrintLetters.
        m_shoLetter = 2
        PrintLetters()
    End Sub

    Private Sub CmdPrintOtherPaper_Click(sender As Object, e As EventArgs) _
    Handles cmdPrintOtherPaper.Click
        Dim strMessage As String
        Dim MsgBoxResult As MsgBoxResult
        Dim strSQL As String
        Dim lngX As Long
        Dim strNumber As String

        If p_shoToDoPrintLetters(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to print!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If lblOtherPaper.Text = "0" Or lblOtherPaper.Text = "" Then
            MsgBox("You do not have any Other Paper letters to print!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        strMessage = "Make sure your printer is turned on and that you" _
        & " have 'other' paper in the printer (or these could be" _
        & " your mail merge documents)."

        MsgBoxResult = MsgBox(strMessage, MsgBoxStyle.OkCancel, "Check Printer")

        If MsgBoxResult = MsgBoxResult.Cancel Then Exit Sub

        ' Set before the table clearing below so that PrintLetters sees type 3 when it runs at the
        ' end.
        m_shoLetter = 3

        'Empty Mail Merge Letters Correspond Tables
        For lngX = 1 To 12
            ' Builds a two-digit suffix: 5 becomes "05" and then stays "05", while 12 becomes
            ' "012" and Right keeps "12".
            strNumber = "0" & Trim(lngX)
            strNumber = Microsoft.VisualBasic.Right(strNumber, 2)
            strSQL = "DELETE LetterC" & strNumber & ".* FROM LetterC" & strNumber & ";"
            If m_ConnectionW.State = ConnectionState.Closed Or _
            m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()

            strSQL = "DELETE LetterJ" & strNumber & ".* FROM LetterJ" & strNumber & ";"
            If m_ConnectionW.State = ConnectionState.Closed Or _
            m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()

            ' LetterS tables are only cleared for numbers 02 to 11, so LetterS01 and LetterS12 are
            ' never touched.
            If lngX > 1 And lngX < 12 Then
                strSQL = "DELETE LetterS" & strNumber & ".* FROM LetterS" & strNumber & ";"
                If m_ConnectionW.State = ConnectionState.Closed Or _
                m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataW()
            End If

        Next lngX

        ' The MailMergeLetterC and MailMergeLetterJ tables run from 01 to 25, a wider range than
        ' the 12 Letter tables above.
        For lngX = 1 To 25
            strNumber = "0" & Trim(lngX)
            strNumber = Microsoft.VisualBasic.Right(strNumber, 2)
            strSQL = "DELETE MailMergeLetterC" & strNumber & ".* FROM MailMergeLetterC" & strNumber & ";"
            If m_ConnectionW.State = ConnectionState.Closed Or _
            m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()

            strSQL = "DELETE MailMergeLetterJ" & strNumber & ".* FROM MailMergeLetterJ" & strNumber & ";"
            If m_ConnectionW.State = ConnectionState.Closed Or _
            m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()

        Next lngX

        ' DebtorLetters is emptied last, after all numbered tables, just before PrintLetters runs
        ' with m_shoLetter = 3.
        strSQL = "DELETE DebtorLetters.* FROM DebtorLetters;"
        If m_ConnectionW.State = ConnectionState.Closed Or _
        m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        PrintLetters()
    End Sub

End Class
