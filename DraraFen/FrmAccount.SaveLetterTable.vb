' Saves an account's letter data and then queues each affected LetterTable and DebtorLetters
' record in DranoRenRI, one row per online user. Each statement is built as text in m_strSQL, with
' m_strErrorLine set just before it, and then run by WriteData; reads set m_strWhichRead to "2"
' and take their rows from m_recSelect2. If none of the judgment, collection or solicitation
' options is chosen, all the account's active LetterTable rows are marked deleted and the method
' stops there. Otherwise, solicitation letters are marked deleted unless solicitation is chosen.
' The remaining letter fields are then updated, and every active record is queued again.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These six values go verbatim into quoted SQL literals below, whereas text taken straight
    ''' from controls is passed through Replace to double any single quote first.
    ''' </summary>
    Private m_strTxtJCAgreementName1 As String
    Private m_strTxtJDAgreementName1 As String
    Private m_strTxtCourt1 As String
    Private m_strTxtCourtAddress1 As String
    Private m_strTxtCounty1 As String
    Private m_strTxtState1 As String

    Private Sub SaveLetterTable()

        ' Both ways out of this method, the early Exit Sub and the normal end, put the default
        ' cursor back.
        Cursor.Current = Cursors.WaitCursor

        ' When none of the three letter options is checked, the account gets no letters: each
        ' active LetterTable row is marked deleted and queued, and nothing else is saved.
        If Not rdoJudgment.Checked And
            Not RdoCollection.Checked And
            Not rdoSolicitation.Checked Then

            ' Rows already flagged NeedDelete are skipped, and a NULL flag counts as not deleted.
            m_strSQL = "SELECT RecordID FROM LetterTable" &
                        " WHERE AccountNumber = '" & m_strAccountNumber & "'" &
                        " AND (NeedDelete = FALSE OR NeedDelete IS NULL)" &
                        " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' StackFrame(True) asks for file and line information for this statement, so
            ' m_strErrorLine records where the next read or write was issued; without symbol
            ' information GetFileLineNumber returns 0.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "2"
            ReadData()

            Dim strRecordID As String

            Dim shoCount As Short
            Dim shoUser As Short
            Dim strWhichTable As String

            If m_recSelect2.Rows.Count > 0 Then
                ' The Short counter limits this loop to 32767 rows; a larger result would overflow
                ' it.
                For shoCount = 0 To m_recSelect2.Rows.Count - 1
                    strRecordID = Trim(m_recSelect2.Rows(shoCount).Item("RecordID").ToString())
                    ' Rows are flagged rather than removed, and RecordStamp is set to the current
                    ' UTC time.
                    m_strSQL = "UPDATE LetterTable SET NeedDelete = True" &
                                ", RecordStamp = '" & Now.ToUniversalTime & "'" &
                                " WHERE RecordID = '" & strRecordID & "'" &
                                " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteData()

                    strWhichTable = "LetterTable"
                    ' Only untagged DranoRenRI rows for this record are removed, so a tagged row
                    ' stays and the inserts below can add a second row for the same user.
                    m_strSQL = "DELETE FROM DranoRenRI" &
                                " WHERE RecordID = '" & strRecordID & "'" &
                                " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'" &
                                " AND WhichTable = '" & strWhichTable & "'" &
                                " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteData()
                    ' Users are indexed from 1 to p_shoOnlineUsers; with a count of 0 the old rows
                    ' are still deleted and none are added. For example, 2 records and 3 users
                    ' give 2 × (1 update + 1 delete + 3 inserts) = 10 writes.
                    For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable" &
                                    ") VALUES (" &
                                    "'" & strRecordID & "'" &
                                    ", '" & p_strOnlineID(p_shoDataBase) & "'" &
                                    ", '" & p_strOnlineUsers(p_shoDataBase, shoUser) & "'" &
                                    ", '" & strWhichTable & "'" &
                                    ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        WriteData()
                    Next shoUser
                Next shoCount
            End If

            Cursor.Current = Cursors.Default
            ' Leaving here skips every save below, so with no option chosen the mailing and case
            ' fields are left as they were.
            Exit Sub

        End If

        'Letter Table for Solicition letters
        If Not rdoSolicitation.Checked Then

            ' Reached only when judgment or collection is checked; letters whose IDNumber is
            ' exactly 'solicitation1' are marked deleted and queued, in LetterTable first and then
            ' in DebtorLetters.
            m_strSQL = "SELECT RecordID FROM LetterTable" &
                        " WHERE AccountNumber = '" & m_strAccountNumber & "'" &
                        " AND IDNumber = 'solicitation1'" &
                        " AND (NeedDelete = FALSE OR NeedDelete IS NULL)" &
                        " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "2"
            ReadData()

            Dim strRecordID As String

            Dim shoCount As Short
            Dim shoUser As Short
            Dim strWhichTable As String

            If m_recSelect2.Rows.Count > 0 Then
                For shoCount = 0 To m_recSelect2.Rows.Count - 1
                    strRecordID = Trim(m_recSelect2.Rows(shoCount).Item("RecordID").ToString())
                    m_strSQL = "UPDATE LetterTable SET NeedDelete = True" &
                                ", RecordStamp = '" & Now.ToUniversalTime & "'" &
                                " WHERE RecordID = '" & strRecordID & "'" &
                                " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteData()

                    strWhichTable = "LetterTable"
                    m_strSQL = "DELETE FROM DranoRenRI" &
                                " WHERE RecordID = '" & strRecordID & "'" &
                                " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'" &
                                " AND WhichTable = '" & strWhichTable & "'" &
                                " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteData()
                    For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable" &
                                    ") VALUES (" &
                                    "'" & strRecordID & "'" &
                                    ", '" & p_strOnlineID(p_shoDataBase) & "'" &
                                    ", '" & p_strOnlineUsers(p_shoDataBase, shoUser) & "'" &
                                    ", '" & strWhichTable & "'" &
                                    ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        WriteData()
                    Next shoUser
                Next shoCount
            End If

            'Debtor Letters for Solicitation letters
            m_strSQL = "SELECT RecordID FROM DebtorLetters" &
                        " WHERE AccountNumber = '" & m_strAccountNumber & "'" &
                        " AND IDNumber = 'solicitation1'" &
                        " AND (NeedDelete = FALSE OR NeedDelete IS NULL)" &
                        " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "2"
            ReadData()


            ' The counter and record variables declared for the LetterTable pass above are reused;
            ' the same flag, delete and insert sequence is applied with WhichTable set to
            ' DebtorLetters.
            If m_recSelect2.Rows.Count > 0 Then
                For shoCount = 0 To m_recSelect2.Rows.Count - 1
                    strRecordID = Trim(m_recSelect2.Rows(shoCount).Item("RecordID").ToString())
                    m_strSQL = "UPDATE DebtorLetters SET NeedDelete = True" &
                                ", RecordStamp = '" & Now.ToUniversalTime & "'" &
                                " WHERE RecordID = '" & strRecordID & "'" &
                                " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteData()

                    strWhichTable = "DebtorLetters"
                    m_strSQL = "DELETE FROM DranoRenRI" &
                                " WHERE RecordID = '" & strRecordID & "'" &
                                " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'" &
                                " AND WhichTable = '" & strWhichTable & "'" &
                                " AND (Tagged = '' OR Tagged IS NULL);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteData()
                    For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable" &
                                    ") VALUES (" &
                                    "'" & strRecordID & "'" &
                                    ", '" & p_strOnlineID(p_shoDataBase) & "'" &
                                    ", '" & p_strOnlineUsers(p_shoDataBase, shoUser) & "'" &
                                    ", '" & strWhichTable & "'" &
                                    ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        WriteData()
                    Next shoUser
                Next shoCount
            End If

        End If

        'Letter Table Save for Primary Creditor
        m_strSQL = "UPDATE LetterTable SET" &
                    " MailingName = '" & m_strTxtC_PrimaryMailname11 & "'" &
                    ", MailingName2 = '" & m_strTxtC_PrimaryMailname21 & "'" &
                    ", Address = '" & m_strTxtC_PrimaryAddress11 & "'" &
                    ", Address2 = '" & m_strTxtC_PrimaryAddress21 & "'" &
                    ", City = '" & m_strTxtC_PrimaryCity & "'" &
                    ", State = '" & m_strTxtC_PrimaryState & "'" &
                    ", Zip = '" & m_strTxtC_PrimaryZip & "'" &
                    ", RecordStamp = '" & Now.ToUniversalTime & "'" &
                    " WHERE AccountNumber = '" & m_strAccountNumber & "'" &
                    " AND Type = 'S'" &
                    " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Only LetterTable rows of Type 'S' for this account take the primary creditor's mailing
        ' name and address.
        WriteData()

        'Letter Table Save for other letters
        m_strSQL = "UPDATE LetterTable SET" &
                    " CaseNumber = '" & Replace(txtCaseNumber.Text, "'", "''") & "'" &
                    ", CreditorName = '" & m_strTxtC_CreditorsIDName1 & "'" &
                    ", JCAgreementName = '" & m_strTxtJCAgreementName1 & "'" &
                    ", DebtorName = '" & m_strTxtJDAgreementName1 & "'" &
                    ", AwardAmount = " & CDec(txtAmount.Text) &
                    ", AwardDate = '" & Replace(txtAwardDate.Text, "'", "''") & "'" &
                    ", Court = '" & m_strTxtCourt1 & "'" &
                    ", CourtAddress = '" & m_strTxtCourtAddress1 & "'" &
                    ", County = '" & m_strTxtCounty1 & "'" &
                    ", CourtState = '" & m_strTxtState1 & "'" &
                    ", APR = " & Val(txtAPR1.Text) &
                    ", BalanceDue = " & CDec(lblBalance.Text) &
                    ", RecordStamp = '" & Now.ToUniversalTime & "'" &
                    " WHERE AccountNumber = '" & m_strAccountNumber & "'" &
                    " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' The case fields go to every LetterTable row for the account, with no NeedDelete filter,
        ' so rows flagged above are updated too. CDec needs txtAmount and lblBalance to hold
        ' convertible numbers or the statement is never built, while Val yields 0 for an APR that
        ' does not start with a number.
        WriteData()

        'Letter Table Save for other letters
        m_strSQL = "SELECT RecordID FROM LetterTable" &
                    " WHERE AccountNumber = '" & m_strAccountNumber & "'" &
                    " AND (NeedDelete = FALSE OR NeedDelete IS NULL)" &
                    " And OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "2"
        ReadData()

        ' New names are used because VB does not allow a variable declared inside the If blocks
        ' above to share its name with a local of the enclosing procedure.
        Dim strRecID As String

        Dim shoCnt As Short
        Dim shoUs As Short
        Dim strWhichTbl As String

        ' Every LetterTable row that is still active is queued again after the updates, with no
        ' flag change. Rows flagged earlier in this run are no longer selected; they were already
        ' queued when they were flagged.
        If m_recSelect2.Rows.Count > 0 Then
            For shoCnt = 0 To m_recSelect2.Rows.Count - 1
                strRecID = Trim(m_recSelect2.Rows(shoCnt).Item("RecordID").ToString())

                strWhichTbl = "LetterTable"
                ' As above, tagged queue rows for the record are kept and only untagged ones are
                ' replaced.
                m_strSQL = "DELETE FROM DranoRenRI" &
                            " WHERE RecordID = '" & strRecID & "'" &
                            " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'" &
                            " AND WhichTable = '" & strWhichTbl & "'" &
                            " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                WriteData()
                For shoUs = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable" &
                                ") VALUES (" &
                                "'" & strRecID & "'" &
                                ", '" & p_strOnlineID(p_shoDataBase) & "'" &
                                ", '" & p_strOnlineUsers(p_shoDataBase, shoUs) & "'" &
                                ", '" & strWhichTbl & "'" &
                                ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteData()
                Next shoUs
            Next shoCnt
        End If

        'Debtor Letter Table
        m_strSQL = "UPDATE DebtorLetters SET" &
                    " JCAgreementName = '" & m_strTxtJCAgreementName1 & "'" &
                    ", JDAgreementName = '" & m_strTxtJDAgreementName1 & "'"
        ' The two tests are exact opposites on the text "$0.00", so LastDate2 is always set
        ' exactly once. A non-zero first payment takes txtDate1; otherwise txtDate2 is used. Text
        ' such as "0" or "$0" counts as non-zero because only the exact string matches.
        If txtPayment1.Text <> "$0.00" Then
            ' A string compared as greater than "" is simply non-empty, so an empty date box
            ' writes NULL. For example, payment "$0.00" with txtDate2 empty gives LastDate2 =
            ' NULL.
            If txtDate1.Text > "" Then
                m_strSQL = m_strSQL & ", LastDate2 = '" & Replace(txtDate1.Text, "'", "''") & "'"
            Else
                m_strSQL = m_strSQL & ", LastDate2 = NULL"
            End If
        End If
        If txtPayment1.Text = "$0.00" Then
            If txtDate2.Text > "" Then
                m_strSQL = m_strSQL & ", LastDate2 = '" & Replace(txtDate2.Text, "'", "''") & "'"
            Else
                m_strSQL = m_strSQL & ", LastDate2 = NULL"
            End If
        End If
        ' The WHERE clause is added last, after the optional LastDate2 part, so it applies to
        ' every DebtorLetters row for the account and online ID.
        m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'" &
                    " WHERE AccountNumber = '" & m_strAccountNumber & "'" &
                    " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        WriteData()

        'Debtor Letters for other letters
        m_strSQL = "SELECT RecordID FROM DebtorLetters" &
                    " WHERE AccountNumber = '" & m_strAccountNumber & "'" &
                    " AND (NeedDelete = FALSE OR NeedDelete IS NULL)" &
                    " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "2"
        ReadData()


        ' DebtorLetters rows that are still active are queued again just as LetterTable rows were,
        ' with WhichTable set to DebtorLetters.
        If m_recSelect2.Rows.Count > 0 Then
            For shoCnt = 0 To m_recSelect2.Rows.Count - 1
                strRecID = Trim(m_recSelect2.Rows(shoCnt).Item("RecordID").ToString())

                strWhichTbl = "DebtorLetters"
                m_strSQL = "DELETE FROM DranoRenRI" &
                            " WHERE RecordID = '" & strRecID & "'" &
                            " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'" &
                            " AND WhichTable = '" & strWhichTbl & "'" &
                            " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                WriteData()
                For shoUs = 1 To p_shoOnlineUsers(p_shoDataBase)
                    m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable" &
                                ") VALUES (" &
                                "'" & strRecID & "'" &
                                ", '" & p_strOnlineID(p_shoDataBase) & "'" &
                                ", '" & p_strOnlineUsers(p_shoDataBase, shoUs) & "'" &
                                ", '" & strWhichTbl & "'" &
                                ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    WriteData()
                Next shoUs
            Next shoCnt
        End If

        ' Reached only when a letter option is checked; the early exit resets the cursor itself.
        Cursor.Current = Cursors.Default

    End Sub

End Class
