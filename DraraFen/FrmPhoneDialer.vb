' Rebuilds the dialing list in the Contact1 table from the Debtors, DebtorIndex, Judgment and
' Payment1 tables, then hands control to either the power dialer or the manual dialer.
' PopulateContact1DB runs its steps in a fixed order: it may offer to save the previous campaign,
' may reset older accounts so they can be called again, empties Contact1, selects the eligible
' accounts using the form's filters, and then fills Contact1 with either bare account keys or full
' contact and money details. Most SQL text goes through m_strSQL to ReadData, WriteData or
' WriteOnline, and results come back in m_recSelect1 or m_recSelectAccounts. Contact1 itself is
' written directly through m_command6 or m_command7. The value of m_shoPowerDialer decides the
' connection and the level of detail at every step, and the form's buttons stay disabled until the
' closing block.
Imports System.Data.OleDb
Imports System.Windows
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Partial Public Class FrmPhoneDialer
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Takes no arguments and reads all of its input from form controls and module fields.
    ''' p_shoDataBase is the index into the per-database arrays such as p_strUserID, p_strOnlineID
    ''' and p_shoOnlineUsers. When m_shoPowerDialer is 0, Contact1 on connection 7 ends up with one
    ''' key row per new account. When it is 1, Contact1 on connection 6 ends up with one detailed
    ''' row per debtor linked to each selected account. Nothing in the method catches exceptions, so
    ''' a failing query or conversion stops it partway through.
    ''' </summary>
    Private Sub PopulateContact1DB()
        Dim strLastPop As String = ""
        Dim strWhoOpened As String, strMessage As String, strTitle As String
        Dim msgStyle As MsgBoxStyle
        Dim msgResponse As MsgBoxResult
        Dim strSQL As String
        Dim lngRow As Long, lngRecord As Long, lngIndex As Long, lngAccountCount As Long
        Dim decAmount As Decimal
        Dim strFees As String, strTemp As String, strClean As String, strValue As String, strIDNumber As String
        Dim lngDays As Long
        Dim dteLastPop As Date
        Dim blnJudgment As Boolean
        Dim strLastName As String, strFirstName As String, strAddress As String, strCity As String, strState As String, strZip As String, strPhone1 As String, strPhone2 As String, strEmail As String, strRemarks As String, strUser9 As String, strUser10 As String, strLastResult As String, strRecNum As String
        Dim strPrincipal As String, strInterest As String, strRecoveryFees As String, strOJCFees As String, strCourtCosts As String, strBalance As String, strAccountNumber As String, strCreditor As String, strAwardDate As String, strSOLDate As String, strSpouse As String, strContact As String
        Dim shoSkip As Short
        Dim strWhoAssigned As String, strPrevPop As String, strAgreementName As String, strSettlement As String
        Dim decSettlement As Decimal
        Dim strOnlineID As String, strDatabase As String
        Dim shoFound As Short
        Dim dteNewDate As Date
        Dim shoDays As Short, shoMyAccounts As Short, shoUser As Short
        Dim strTable As String, strRecordID As String
        Dim shoMax As Short

        ' shoMax is the point at which the progress counter wraps back to zero during the clearing
        ' step. It is never below 1200, so a small or unset m_shoBarMax still leaves room; for
        ' example, an m_shoBarMax of 300 gives 1200. The selection loops below overwrite it with
        ' their row count.
        shoMax = m_shoBarMax
        If (shoMax < 1200) Then shoMax = 1200

        ' The buttons are disabled so the user cannot start another dial, save, reset or exit
        ' while the list is being rebuilt. DoEvents further down lets clicks through, so this is
        ' what blocks re-entry. The buttons are turned back on only in the closing block, so an
        ' exception on the way leaves them disabled.
        cmdPowerDialer.Enabled = False
        cmdSave.Enabled = False
        cmdManualDialer.Enabled = False
        cmdExit.Enabled = False
        cmdResetList.Enabled = False

        ' A filter checkbox is cleared whenever its input is blank, so the WHERE clauses further
        ' down never filter on an empty value. The year filter also needs at least four trimmed
        ' characters because it uses the last four; for example, a two-character entry unchecks
        ' it.
        If lblCreditor.Text = "" Then chkCreditor.Checked = False
        If Trim(txtState.Text) = "" Then chkState.Checked = False
        If Trim(txtYear.Text) = "" Then chkYear.Checked = False
        If Len(Trim(txtYear.Text)) < 4 Then chkYear.Checked = False
        If Trim(txtValueHigh.Text) = "" Then chkAmountHigh.Checked = False
        If Trim(txtValueLow.Text) = "" Then chkAmountLow.Checked = False
        If lblLastResults.Text = "" Then chkLastResults.Checked = False

        ' This runs only in power dialer mode. Contact1 on connection 6 may still hold the
        ' previous campaign's rows, and a non-blank LastPop in the first row is read as that
        ' campaign's date.
        If m_shoPowerDialer = 1 Then
            strSQL = "SELECT LastPop FROM Contact1;"
            ' The connection is reopened through GetConnection6 if it is closed or broken. The
            ' same check comes before every direct use of connection 6 or 7 in this method.
            If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then
                GetConnection6()
            End If
            m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, m_Connection6)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)

            If m_recSelect1.Rows.Count > 0 Then            ' CHECK RECORDS COUNT
                ' Only the first row's LastPop is used. CDate throws if that text is not a date.
                strPrevPop = Trim(m_recSelect1.Rows(0)("LastPop").ToString)
                If strPrevPop > "" Then
                    dteLastPop = CDate(strPrevPop)
                    ' lngDays is the number of whole days from LastPop to today; for example, a
                    ' LastPop ten days ago gives 10.
                    lngDays = DateDiff(DateInterval.Day, dteLastPop, Today)
                    strMessage = "Your last campaign was " & lngDays & " days ago. Do you want to save the results of the campaign? Be advised that you could be overwriting information in your database with outdated information depending on how many days it has been since this campaign."
                    ' DefaultButton2 makes No the default answer, so pressing Enter does not save.
                    ' The prompt comes before the DELETE of Contact1 further down, which removes
                    ' the previous campaign's rows whatever the answer.
                    msgStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
                    strTitle = "Save Results of Last Campaign?"
                    msgResponse = MsgBox(strMessage, msgStyle, strTitle)

                    If msgResponse = MsgBoxResult.Yes Then
                        SaveCampaign()
                    End If
                End If
            End If
        End If

        ' The reset step gives RecNum '1' back to debtors last worked on or before a cutoff date.
        ' The cutoff is today minus the days in txtDays, read with Val into a Short and negated;
        ' for example, "30" gives a cutoff thirty days ago. Blank or non-numeric text gives 0,
        ' which makes the cutoff today, and a value outside the Short range throws an
        ' OverflowException.
        If rdoResetAll.Checked = True Then
            shoDays = Val(txtDays.Text)
            shoDays = -shoDays
            dteNewDate = Today.AddDays(shoDays)
            ' shoMyAccounts = 1 limits the work to judgments whose WhoAssigned is the current
            ' user. A p_shoPhoneDialerSelect of 1 widens it to every judgment under the OnlineID,
            ' but checking rdoMyAccounts always narrows it again. The same three lines are
            ' repeated before the selection step.
            shoMyAccounts = 1
            If p_shoPhoneDialerSelect(p_shoDataBase) = 1 Then shoMyAccounts = 0
            If rdoMyAccounts.Checked = True Then shoMyAccounts = 1

            ' Writes the cutoff into Judgment.NewDate for every judgment in scope, with the date
            ' turned into text by the default conversion. The first two selection branches below
            ' compare Debtors.LastDate with this stored column, so this update has to run before
            ' them.
            strSQL = "UPDATE Judgment SET NewDate = '" & dteNewDate & "'"
            If shoMyAccounts = 1 Then strSQL = strSQL & " WHERE WhoAssigned = '" & p_strUserID(p_shoDataBase) & "'"
            If shoMyAccounts = 1 Then strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';" Else strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            ' m_strErrorLine receives this statement's position in the source, taken from a
            ' StackFrame built with file information, and m_strSQL holds the statement. WriteData
            ' and ReadData take both values from these fields, so each call below sets them first.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()

            shoMyAccounts = 1
            If p_shoPhoneDialerSelect(p_shoDataBase) = 1 Then shoMyAccounts = 0
            If rdoMyAccounts.Checked = True Then shoMyAccounts = 1

            ' Each of the three branches picks debtors that are not flagged for deletion, have a
            ' RecNum of '0', blank or null, and have a LastDate no later than the cutoff. When
            ' m_shoUseLO is 1 or p_shoUseLocalOnline is 1, the cutoff is the Judgment.NewDate
            ' column written above.
            If m_shoUseLO(p_shoDataBase) = 1 Then
                strSQL = "SELECT Debtors.IDNumber"
                strSQL = strSQL & " FROM ((Debtors"
                strSQL = strSQL & " INNER JOIN DebtorIndex ON Debtors.OnlineID = DebtorIndex.OnlineID AND Debtors.IDNumber = DebtorIndex.IDNumber)"
                strSQL = strSQL & " INNER JOIN Judgment ON DebtorIndex.OnlineID = Judgment.OnlineID AND DebtorIndex.AccountNumber = Judgment.AccountNumber)"
                strSQL = strSQL & " WHERE Debtors.LastDate <= Judgment.NewDate"
                ' RecNum '0' is the value the main selection leaves out, since it accepts only
                ' '1', blank or null. Setting RecNum to '1' below therefore puts the debtor back
                ' on the dial list.
                strSQL = strSQL & " AND (Debtors.RecNum = '0' OR Debtors.RecNum = '' OR Debtors.RecNum IS NULL)"
                strSQL = strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                strSQL = strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                If shoMyAccounts = 1 Then strSQL = strSQL & " AND judgment.WhoAssigned = '" & p_strUserID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ' The read tagged "1" is taken back from m_recSelect1, which the loop below walks.
                ' No matching rows means no updates.
                ReadData()

                If m_recSelect1.Rows.Count > 0 Then            ' CHECK RECORDS COUNT
                    For lngRow = 0 To m_recSelect1.Rows.Count - 1
                        ' Quotes in the ID are doubled once here. strRecordID inherits that
                        ' doubled form, and it is only ever placed inside quoted literals.
                        strIDNumber = Replace(Trim(m_recSelect1.Rows(lngRow)("IDNumber").ToString), "'", "''")

                        ' Marks the debtor as callable again and sets RecordStamp to the current
                        ' UTC time as text.
                        strSQL = "UPDATE Debtors SET RECNUM = '1'"
                        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                        strSQL = strSQL & " WHERE IdNumber = '" & strIDNumber & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()

                        strTable = "Debtors"
                        strRecordID = strIDNumber
                        ' For each reset debtor, the untagged DranoRenRI rows for that record are
                        ' deleted, and then one row is inserted for each online user. With three
                        ' online users, that is one delete and three inserts per debtor. Rows with
                        ' a non-blank Tagged value are kept.
                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        WriteData()

                        ' p_strOnlineUsers is read at positions 1 through p_shoOnlineUsers for the
                        ' current database. A count of 0 skips the loop, and no rows are inserted.
                        For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strRecordID & "'"
                            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUser) & "'"
                            strSQL = strSQL & ", '" & strTable & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteData()
                        Next shoUser
                    Next lngRow
                End If
            Else
                ' This branch repeats the statements of the m_shoUseLO branch exactly. It applies
                ' when only p_shoUseLocalOnline is 1.
                If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                    strSQL = "SELECT Debtors.IDNumber"
                    strSQL = strSQL & " FROM ((Debtors"
                    strSQL = strSQL & " INNER JOIN DebtorIndex ON Debtors.OnlineID = DebtorIndex.OnlineID AND Debtors.IDNumber = DebtorIndex.IDNumber)"
                    strSQL = strSQL & " INNER JOIN Judgment ON DebtorIndex.OnlineID = Judgment.OnlineID AND DebtorIndex.AccountNumber = Judgment.AccountNumber)"
                    strSQL = strSQL & " WHERE Debtors.LastDate <= Judgment.NewDate"
                    strSQL = strSQL & " AND (Debtors.RecNum = '0' OR Debtors.RecNum = '' OR Debtors.RecNum IS NULL)"
                    strSQL = strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strSQL = strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoMyAccounts = 1 Then strSQL = strSQL & " AND judgment.WhoAssigned = '" & p_strUserID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "1"
                    ReadData()

                    If m_recSelect1.Rows.Count > 0 Then            ' CHECK RECORDS COUNT
                        For lngRow = 0 To m_recSelect1.Rows.Count - 1
                            strIDNumber = Replace(Trim(m_recSelect1.Rows(lngRow)("IDNumber").ToString), "'", "''")
                            strSQL = "UPDATE Debtors SET RECNUM = '1'"
                            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                            strSQL = strSQL & " WHERE IdNumber = '" & strIDNumber & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteData()

                            strTable = "Debtors"
                            strRecordID = strIDNumber
                            strSQL = "DELETE FROM DranoRenRI"
                            strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteData()

                            For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
                                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strRecordID & "'"
                                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUser) & "'"
                                strSQL = strSQL & ", '" & strTable & "'"
                                strSQL = strSQL & ");"
                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                WriteData()
                            Next shoUser
                        Next lngRow
                    End If

                Else
                    ' In this branch the cutoff is placed in the SQL as a literal, so the
                    ' Judgment.NewDate written above is not read here. The joins use the same keys
                    ' as the other two branches, in a different order.
                    strSQL = "SELECT Debtors.IDNumber"
                    strSQL = strSQL & " FROM (Debtors INNER JOIN DebtorIndex ON"
                    strSQL = strSQL & " Debtors.IDNumber = DebtorIndex.IDNumber"
                    strSQL = strSQL & " AND Debtors.OnlineID = DebtorIndex.OnlineID)"
                    strSQL = strSQL & " INNER JOIN Judgment ON"
                    strSQL = strSQL & " DebtorIndex.AccountNumber = Judgment.AccountNumber"
                    strSQL = strSQL & " AND DebtorIndex.OnlineID = Judgment.OnlineID"
                    ' dteNewDate is turned into text by the default date conversion, so whether
                    ' rows match depends on how the database parses that text.
                    strSQL = strSQL & " WHERE Debtors.LastDate <= '" & dteNewDate & "'"
                    strSQL = strSQL & " AND (Debtors.RecNum = '0' OR Debtors.RecNum = '' OR Debtors.RecNum IS NULL)"
                    strSQL = strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strSQL = strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    If shoMyAccounts = 1 Then strSQL = strSQL & " AND Judgment.WhoAssigned = '" & p_strUserID(p_shoDataBase) & "'"
                    strSQL = strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "1"
                    ReadData()

                    If m_recSelect1.Rows.Count > 0 Then            ' CHECK RECORDS COUNT
                        For lngRow = 0 To m_recSelect1.Rows.Count - 1
                            strIDNumber = Replace(Trim(m_recSelect1.Rows(lngRow)("IDNumber").ToString), "'", "''")
                            strSQL = "UPDATE Debtors SET RECNUM = '1'"
                            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                            strSQL = strSQL & " WHERE IdNumber = '" & strIDNumber & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteData()

                            strTable = "Debtors"
                            strRecordID = strIDNumber
                            strSQL = "DELETE FROM DranoRenRI"
                            strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteData()

                            For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
                                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & strRecordID & "'"
                                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUser) & "'"
                                strSQL = strSQL & ", '" & strTable & "'"
                                strSQL = strSQL & ");"
                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                WriteData()
                            Next shoUser
                        Next lngRow
                    End If
                End If
            End If
        End If

        ' Contact1 is emptied in whichever store the mode uses: connection 6 when m_shoPowerDialer
        ' is 1, connection 7 when it is 0. Any other value leaves Contact1 untouched.
        strSQL = "DELETE Contact1.* FROM Contact1;"
        If m_shoPowerDialer = 1 Then
            If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then
                GetConnection6()
            End If
            m_command6.CommandText = strSQL
            m_command6.ExecuteNonQuery()
        End If
        If m_shoPowerDialer = 0 Then
            If m_Connection7.State = ConnectionState.Closed Or m_Connection7.State = ConnectionState.Broken Then
                GetConnection7()
            End If
            m_command7.CommandText = strSQL
            m_command7.ExecuteNonQuery()
        End If

        ' Advances the shared counter m_shoStatusBar by one and wraps it to 0 once it passes
        ' shoMax. DoEvents lets the form repaint during the long queries; the disabled buttons
        ' stop it from starting this work again.
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > shoMax Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        System.Windows.Forms.Application.DoEvents()

        ' The current user's ID is captured once here and later written into Debtors.WhoOpened for
        ' each contact added in power dialer mode.
        strWhoOpened = p_strUserID(p_shoDataBase)

        shoMyAccounts = 1
        If p_shoPhoneDialerSelect(p_shoDataBase) = 1 Then shoMyAccounts = 0
        If rdoMyAccounts.Checked = True Then shoMyAccounts = 1

        ' The main selection returns one row per distinct account and OnlineID. Because of the
        ' inner join to Payment1, an account without a Payment1 row never appears. A debtor needs
        ' at least one phone, no delete flag, and a DoNotCall of '0' or null. The judgment's
        ' WhoOpened must be the current user, blank or null.
        strSQL = "SELECT DISTINCT Judgment.AccountNumber, Judgment.OnlineID"
        strSQL = strSQL & " FROM ((Debtors"
        strSQL = strSQL & " INNER JOIN DebtorIndex ON Debtors.OnlineID = DebtorIndex.OnlineID AND Debtors.IDNumber = DebtorIndex.IDNumber)"
        strSQL = strSQL & " INNER JOIN Judgment ON DebtorIndex.OnlineID = Judgment.OnlineID AND DebtorIndex.AccountNumber = Judgment.AccountNumber)"
        strSQL = strSQL & " INNER JOIN Payment1 ON DebtorIndex.OnlineID = Payment1.OnlineID AND DebtorIndex.AccountNumber = Payment1.AccountNumber"
        strSQL = strSQL & " WHERE (Debtors.D_Phone1 > '' OR Debtors.D_Phone2 > '')"
        strSQL = strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
        strSQL = strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
        strSQL = strSQL & " AND (Debtors.DoNotCall = '0' OR Debtors.DoNotCall IS NULL)"
        strSQL = strSQL & " AND (Judgment.WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
        strSQL = strSQL & " OR Judgment.WhoOpened IS NULL"
        strSQL = strSQL & " OR Judgment.WhoOpened = '')"

        ' The optional filters follow. State is an exact match. For the year filter, the last four
        ' characters of txtYear must end the AwardDate text, matched with LIKE and a leading
        ' wildcard. Quotes in typed values are doubled before they are concatenated.
        If chkState.Checked = True Then strSQL = strSQL & " AND Debtors.D_State = '" & Replace(txtState.Text, "'", "''") & "'"          '02/15/12
        If chkYear.Checked = True Then strSQL = strSQL & " AND Judgment.AwardDate LIKE '%" & Replace(Microsoft.VisualBasic.Right(txtYear.Text, 4), "'", "''") & "'"         '02/15/12
        ' Str(Val(...)) produces a number with a '.' decimal point whatever the culture. Val stops
        ' at the first character it cannot read, so "1,500" becomes 1 and the clause reads "> 1".
        ' chkAmountHigh keeps balances strictly above txtValueHigh, and chkAmountLow keeps
        ' balances strictly below txtValueLow. With 500 and 2000 both set, only balances between
        ' them pass.
        If chkAmountHigh.Checked = True Then strSQL = strSQL & " AND Payment1.CurrentBalance > " & Str(Val(txtValueHigh.Text))    '02/15/12
        If chkAmountLow.Checked = True Then strSQL = strSQL & " AND Payment1.CurrentBalance < " & Str(Val(txtValueLow.Text))     '02/15/12
        If chkLastResults.Checked = True Then strSQL = strSQL & " AND Debtors.LastResult = '" & Replace(lblLastResults.Text, "'", "''") & "'" '02/15/12
        ' The creditor filter takes its value from txtIdNumber. lblCreditor only decides, at the
        ' top of the method, whether the box may stay checked.
        If chkCreditor.Checked = True Then strSQL = strSQL & " AND Judgment.CreditorID = '" & Replace(txtIdNumber.Text, "'", "''") & "'"
        ' Only RecNum '1', blank or null is eligible, so a '0' stays off the list until a reset.
        ' The judgment must be a Judgment or Collection that is not satisfied, closed, purged,
        ' pending bankruptcy, under active execution or on active payments, and its substatus must
        ' not be 'Pending Judgment-C'.
        strSQL = strSQL & " AND (Debtors.RecNum = '1' OR Debtors.RecNum = '' OR Debtors.RecNum IS NULL)"
        strSQL = strSQL & " AND (Judgment.Active_Execution = False OR Judgment.Active_Execution IS NULL)"
        strSQL = strSQL & " AND (Judgment.ActivePayments = False OR Judgment.ActivePayments IS NULL)"
        strSQL = strSQL & " AND (Judgment.Judgment = True OR Judgment.Collection = True)"
        strSQL = strSQL & " AND (Judgment.Satisfied = False OR Judgment.Satisfied IS NULL)"
        strSQL = strSQL & " AND (Judgment.Closed = False OR Judgment.Closed IS NULL)"
        strSQL = strSQL & " AND (Judgment.PendingBK = False OR Judgment.PendingBK IS NULL)"
        strSQL = strSQL & " AND (Judgment.accountsubstatus <> 'Pending Judgment-C' OR Judgment.accountsubstatus IS NULL)"
        strSQL = strSQL & " AND (Judgment.Purged = False OR Judgment.Purged IS NULL)"
        If shoMyAccounts = 1 Then strSQL = strSQL & " AND Judgment.WhoAssigned = '" & p_strUserID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND Judgment.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Accounts"
        ReadData()

        ' lngAccountCount starts at zero and counts the rows returned, not the rows inserted. A
        ' run where every account is already in lstAccounts therefore still counts as having
        ' accounts and skips the warning at the end.
        lngAccountCount = lngAccountCount + m_recSelectAccounts.Rows.Count
        If m_recSelectAccounts.Rows.Count > 0 Then            ' CHECK RECORDS COUNT
            ' In manual mode the progress bar's maximum is the row count. The counter therefore
            ' runs from 1 to that count, and the wrap test never fires here.
            If m_shoPowerDialer = 0 Then
                m_shoStatusBar = 0
                ProgressBar1.Minimum = 0
                shoMax = m_recSelectAccounts.Rows.Count
                ProgressBar1.Maximum = shoMax
                For lngRow = 0 To m_recSelectAccounts.Rows.Count - 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > shoMax Then m_shoStatusBar = 0
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    strAccountNumber = Trim(m_recSelectAccounts.Rows(lngRow)("AccountNumber").ToString)
                    strOnlineID = Trim(m_recSelectAccounts.Rows(lngRow)("OnlineID").ToString)
                    strDatabase = Trim(CStr(p_shoDataBase))

                    shoFound = 0
                    ' The key joins the account number, OnlineID and database index with '#'; for
                    ' example, account A1, OnlineID X and database 2 give "A1#X#2". lstAccounts is
                    ' not cleared in this method, so accounts listed in an earlier run of the form
                    ' are skipped. The scan compares every item, even after a match.
                    strValue = strAccountNumber & "#" & strOnlineID & "#" & strDatabase
                    If lstAccounts.Items.Count > 0 Then
                        For lngIndex = 0 To lstAccounts.Items.Count - 1
                            If strValue = lstAccounts.Items(lngIndex) Then shoFound = 1
                        Next lngIndex
                    End If

                    If shoFound = 0 Then
                        ' Blank account numbers are neither listed nor inserted. Only the three
                        ' key columns go into Contact1 on connection 7, with quotes doubled.
                        If strAccountNumber > "" Then
                            lstAccounts.Items.Add(strValue)

                            strSQL = "INSERT INTO Contact1 ("
                            strSQL = strSQL & "ACCOUNTNO, strDatabase, OnlineID"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & Replace(strAccountNumber, "'", "''") & "', "
                            strSQL = strSQL & "'" & Replace(strDatabase, "'", "''") & "', "
                            strSQL = strSQL & "'" & Replace(strOnlineID, "'", "''") & "'"
                            strSQL = strSQL & ");"

                            If m_Connection7.State = ConnectionState.Closed Or m_Connection7.State = ConnectionState.Broken Then
                                GetConnection7()
                            End If
                            m_command7.CommandText = strSQL
                            m_command7.ExecuteNonQuery()
                        End If
                    End If
                Next lngRow
            End If

            ' In power dialer mode, each selected account is looked up again to get every debtor
            ' linked through DebtorIndex, along with its payment and judgment data. Each returned
            ' row becomes its own Contact1 row, so an account with two debtors yields two rows.
            If m_shoPowerDialer = 1 Then
                m_shoStatusBar = 0
                ProgressBar1.Minimum = 0
                shoMax = m_recSelectAccounts.Rows.Count
                ProgressBar1.Maximum = shoMax
                For lngRow = 0 To m_recSelectAccounts.Rows.Count - 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > shoMax Then m_shoStatusBar = 0
                    ProgressBar1.Value = m_shoStatusBar
                    System.Windows.Forms.Application.DoEvents()
                    strAccountNumber = Trim(m_recSelectAccounts.Rows(lngRow)("AccountNumber").ToString)
                    strOnlineID = Trim(m_recSelectAccounts.Rows(lngRow)("OnlineID").ToString)
                    strDatabase = Trim(CStr(p_shoDataBase))

                    strSQL = "SELECT Debtors.IdNumber, Debtors.D_LAST_NAME,"
                    strSQL = strSQL & " Debtors.D_FIRST_NAME, Debtors.D_ADDRESS, Debtors.D_CITY,"
                    strSQL = strSQL & " Debtors.D_State, Debtors.D_Zip, Debtors.D_Phone1,"
                    strSQL = strSQL & " Debtors.D_Phone2, Debtors.D_EMAIL,"
                    strSQL = strSQL & " Debtors.User9, Debtors.User10,"
                    strSQL = strSQL & " Debtors.LastResult, Debtors.RecNum, Debtors.LastDate,"
                    strSQL = strSQL & " Debtors.D_SPOUSE_NAME, Debtors.DoNotCall, Debtors.WhoOpened,"
                    strSQL = strSQL & " Payment1.CurrentPrincipal,"
                    strSQL = strSQL & " Payment1.CurrentRecoveryFees, Payment1.CurrentOJCFees,"
                    strSQL = strSQL & " Payment1.CurrentCourtCosts, Payment1.CurrentBalance,"
                    If p_shoReviewMarkSpot = 1 Then p_shoReviewMarkSpot = 1
                    strSQL = strSQL & " Judgment.Settlement, Judgment.Remarks,"
                    strSQL = strSQL & " Judgment.CreditorsIDName, Judgment.AwardDate,"
                    strSQL = strSQL & " Judgment.SOLStartDate, Judgment.WhoAssigned, Judgment.Judgment,"
                    strSQL = strSQL & " Judgment.JC_Agreement_Name, Payment1.CurrentBalance"
                    strSQL = strSQL & " FROM ((DebtorIndex INNER JOIN Debtors ON"
                    strSQL = strSQL & " DebtorIndex.IDNumber = Debtors.IDNumber"
                    strSQL = strSQL & " AND DebtorIndex.OnlineID = Debtors.OnlineID)"
                    strSQL = strSQL & " INNER JOIN Payment1 ON"
                    strSQL = strSQL & " DebtorIndex.AccountNumber = Payment1.AccountNumber"
                    strSQL = strSQL & " AND DebtorIndex.OnlineID = Payment1.OnlineID)"
                    strSQL = strSQL & " INNER JOIN Judgment ON"
                    strSQL = strSQL & " DebtorIndex.AccountNumber = Judgment.AccountNumber"
                    strSQL = strSQL & " AND DebtorIndex.OnlineID = Judgment.OnlineID"
                    ' The lookup uses the account's own number and OnlineID from the selection
                    ' row. Only the delete flags are checked again; the status filters were
                    ' already applied in the main selection.
                    strSQL = strSQL & " WHERE (DebtorIndex.AccountNumber = '" & Replace(strAccountNumber, "'", "''") & "'"
                    strSQL = strSQL & " AND (DebtorIndex.NeedDelete = FALSE OR DebtorIndex.NeedDelete IS NULL)"
                    strSQL = strSQL & " AND (Debtors.NeedDelete = FALSE OR Debtors.NeedDelete IS NULL)"
                    strSQL = strSQL & " AND Judgment.OnlineID = '" & Replace(strOnlineID, "'", "''") & "'"
                    strSQL = strSQL & ")"

                    m_strSQL = strSQL
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "1"
                    ReadData()

                    If m_recSelect1.Rows.Count > 0 Then            ' CHECK RECORDS COUNT
                        For lngRecord = 0 To m_recSelect1.Rows.Count - 1
                            ' Every value is read as trimmed text. A database null comes through
                            ' ToString as an empty string, and the defaults below rely on that.
                            strIDNumber = Trim(m_recSelect1.Rows(lngRecord)("IDNumber").ToString)
                            strWhoAssigned = Trim(m_recSelect1.Rows(lngRecord)("WhoAssigned").ToString)
                            strLastName = Trim(m_recSelect1.Rows(lngRecord)("D_LAST_NAME").ToString)
                            strFirstName = Trim(m_recSelect1.Rows(lngRecord)("D_FIRST_NAME").ToString)
                            strAddress = Trim(m_recSelect1.Rows(lngRecord)("D_ADDRESS").ToString)
                            strCity = Trim(m_recSelect1.Rows(lngRecord)("D_CITY").ToString)
                            strState = Trim(m_recSelect1.Rows(lngRecord)("D_State").ToString)
                            strZip = Trim(m_recSelect1.Rows(lngRecord)("D_Zip").ToString)
                            strPhone1 = Trim(m_recSelect1.Rows(lngRecord)("D_Phone1").ToString)
                            strPhone2 = Trim(m_recSelect1.Rows(lngRecord)("D_Phone2").ToString)
                            strEmail = Trim(m_recSelect1.Rows(lngRecord)("D_EMAIL").ToString)
                            If p_shoReviewMarkSpot = 1 Then p_shoReviewMarkSpot = 1
                            strRemarks = Trim(m_recSelect1.Rows(lngRecord)("Remarks").ToString)
                            strSettlement = Trim(m_recSelect1.Rows(lngRecord)("Settlement").ToString)
                            strUser9 = Trim(m_recSelect1.Rows(lngRecord)("User9").ToString)
                            strUser10 = Trim(m_recSelect1.Rows(lngRecord)("User10").ToString)
                            strLastResult = Trim(m_recSelect1.Rows(lngRecord)("LastResult").ToString)
                            strRecNum = Trim(m_recSelect1.Rows(lngRecord)("RecNum").ToString)
                            strSpouse = Trim(m_recSelect1.Rows(lngRecord)("D_SPOUSE_NAME").ToString)
                            strPrincipal = Trim(m_recSelect1.Rows(lngRecord)("CurrentPrincipal").ToString)
                            strRecoveryFees = Trim(m_recSelect1.Rows(lngRecord)("CurrentRecoveryFees").ToString)
                            strOJCFees = Trim(m_recSelect1.Rows(lngRecord)("CurrentOJCFees").ToString)
                            strCourtCosts = Trim(m_recSelect1.Rows(lngRecord)("CurrentCourtCosts").ToString)
                            strBalance = Trim(m_recSelect1.Rows(lngRecord)("CurrentBalance").ToString)
                            strCreditor = Trim(m_recSelect1.Rows(lngRecord)("CreditorsIDName").ToString)
                            strAgreementName = Trim(m_recSelect1.Rows(lngRecord)("JC_Agreement_Name").ToString)

                            ' blnJudgment becomes True only when the column's text reads "TRUE",
                            ' ignoring case. For a debtor whose ID starts with "RPS", the
                            ' agreement name replaces the creditor name in COMPANY.
                            blnJudgment = False
                            strTemp = Trim(m_recSelect1.Rows(lngRecord)("Judgment").ToString)
                            If UCase(strTemp) = "TRUE" Then blnJudgment = True
                            If Trim(Microsoft.VisualBasic.Left(strIDNumber, 3)) = "RPS" Then strCreditor = strAgreementName
                            ' Empty money fields default to "$0.00", so that CDec below always has
                            ' text to convert.
                            If strPrincipal = "" Then strPrincipal = "$0.00"
                            If strRecoveryFees = "" Then strRecoveryFees = "$0.00"
                            If strOJCFees = "" Then strOJCFees = "$0.00"
                            If strCourtCosts = "" Then strCourtCosts = "$0.00"
                            If strBalance = "" Then strBalance = "$0.00"

                            strAwardDate = Trim(m_recSelect1.Rows(lngRecord)("AwardDate").ToString)
                            strSOLDate = Trim(m_recSelect1.Rows(lngRecord)("SOLStartDate").ToString)
                            If strSOLDate = "" Then strSOLDate = strAwardDate

                            ' Fees are recovery fees plus OJC fees plus court costs, and interest
                            ' is the balance minus fees minus principal. For example, a balance of
                            ' 1500, principal of 1000, recovery fees of 200, OJC fees of 50 and
                            ' court costs of 100 give fees of 350 and interest of 150. strFees is
                            ' formatted first and then converted back with CDec.
                            decAmount = CDec(strRecoveryFees) + CDec(strOJCFees) + CDec(strCourtCosts)
                            strFees = FormatCurrency(decAmount)
                            decAmount = CDec(strBalance) - CDec(strFees) - CDec(strPrincipal)

                            ' From here on, principal, interest and balance are currency-formatted
                            ' text. The settlement step converts strBalance back to a number.
                            strPrincipal = FormatCurrency(strPrincipal)
                            strInterest = FormatCurrency(decAmount)
                            strBalance = FormatCurrency(strBalance)

                            ' Settlement is read as a percentage of the balance, and blank means
                            ' 100. For example, "80" on a balance of $1,500.00 gives $1,200.00. An
                            ' exact "1" skips the calculation and becomes $1.00, not one percent.
                            ' The check that follows compares against the raw "1", so a calculated
                            ' amount is never changed by it.
                            If strSettlement <> "1" Then
                                If strSettlement = "" Then strSettlement = "100"
                                decSettlement = CDec(strSettlement)
                                decSettlement = CDec(strBalance) * (decSettlement / 100)
                                strSettlement = FormatCurrency(decSettlement)
                            End If
                            If strSettlement = "1" Then strSettlement = "$1.00"

                            ' A date longer than ten characters keeps only the text before its
                            ' first space, which drops a time part. Text of that length with no
                            ' space becomes empty, because InStr returns 0. The SOL date was
                            ' copied from the untrimmed award date earlier, so it is trimmed
                            ' separately and refilled if it is still empty.
                            If Len(strAwardDate) > 10 Then strAwardDate = Trim(Microsoft.VisualBasic.Left(strAwardDate, InStr(strAwardDate, " ")))
                            If strSOLDate = "" Then strSOLDate = strAwardDate
                            If Len(strSOLDate) > 10 Then strSOLDate = Trim(Microsoft.VisualBasic.Left(strSOLDate, InStr(strSOLDate, " ")))

                            ' A blank RecNum is stored as "1".
                            If strRecNum = "" Then strRecNum = "1"

                            ' Each text field gets every single quote doubled so it can sit inside
                            ' a quoted SQL literal; for example, O'Neil becomes O''Neil. Fields
                            ' without a quote are left as they are. Fields handled by these loops
                            ' are inserted as they stand, without another Replace.
                            strTemp = strLastName
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strLastName = strClean
                            End If
                            strTemp = strFirstName
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strFirstName = strClean
                            End If
                            strTemp = strAddress
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strAddress = strClean
                            End If
                            strTemp = strCity
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strCity = strClean
                            End If
                            strTemp = strState
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strState = strClean
                            End If
                            strTemp = strZip
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strZip = strClean
                            End If
                            ' The first phone gets its quotes doubled and then has hyphens, spaces
                            ' and parentheses removed; for example, "(12) 34-56" becomes "123456".
                            ' Other characters, such as dots, are kept.
                            strTemp = strPhone1
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strPhone1 = strClean
                            End If
                            strTemp = strPhone1
                            If InStr(strTemp, "-") > 0 Or InStr(strTemp, " ") > 0 Or InStr(strTemp, "(") > 0 Or InStr(strTemp, ")") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    shoSkip = 0
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "-" Then shoSkip = 1
                                    If strValue = " " Then shoSkip = 1
                                    If strValue = "(" Then shoSkip = 1
                                    If strValue = ")" Then shoSkip = 1
                                    If shoSkip = 0 Then strClean = strClean & strValue
                                Next lngIndex
                                strPhone1 = strClean
                            End If
                            ' The second phone gets the same two passes as the first: quotes are
                            ' doubled, then hyphens, spaces and parentheses are removed.
                            strTemp = strPhone2
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strPhone2 = strClean
                            End If
                            strTemp = strPhone2
                            If InStr(strTemp, "-") > 0 Or InStr(strTemp, " ") > 0 Or InStr(strTemp, "(") > 0 Or InStr(strTemp, ")") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    shoSkip = 0
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "-" Then shoSkip = 1
                                    If strValue = " " Then shoSkip = 1
                                    If strValue = "(" Then shoSkip = 1
                                    If strValue = ")" Then shoSkip = 1
                                    If shoSkip = 0 Then strClean = strClean & strValue
                                Next lngIndex
                                strPhone2 = strClean
                            End If
                            strTemp = strEmail
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strEmail = strClean
                            End If
                            strTemp = strRemarks
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strRemarks = strClean
                            End If
                            strTemp = strUser9
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strUser9 = strClean
                            End If
                            strTemp = strUser10
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strUser10 = strClean
                            End If
                            strTemp = strLastResult
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strLastResult = strClean
                            End If
                            strTemp = strCreditor
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strCreditor = strClean
                            End If
                            strTemp = strSpouse
                            If InStr(strTemp, "'") > 0 Then
                                strClean = ""
                                For lngIndex = 1 To Len(strTemp)
                                    strValue = Mid(strTemp, lngIndex, 1)
                                    If strValue = "'" Then strClean = strClean & "'"
                                    strClean = strClean & strValue
                                Next lngIndex
                                strSpouse = strClean
                            End If


                            ' The column list and the value list line up by position. COMPANY gets
                            ' the creditor and NOTES the remarks. USER1 through USER8 get
                            ' principal, interest, fees, balance, award date, SOL date, spouse and
                            ' settlement, followed by USER9 and USER10. A new column needs its
                            ' value added at the same position.
                            strSQL = "INSERT INTO Contact1 ("
                            strSQL = strSQL & "ACCOUNTNO, COMPANY, FIRSTNAME, LASTNAME,"
                            strSQL = strSQL & " CONTACT, PHONE1, ADDRESS1, CITY, STATE, ZIP,"
                            strSQL = strSQL & " NOTES, USER1, USER2, USER3, USER4, USER5,"
                            strSQL = strSQL & " USER6, USER7, USER8, USER9, USER10, PHONE2,"
                            strSQL = strSQL & " LASTRESULT, RECNUM, IdNumber, Email, LastPop"
                            If m_shoPowerDialer = 0 Then strSQL = strSQL & ", IsJudgment, AccountRemarks, ClientNotes"
                            strSQL = strSQL & ", strDatabase, OnlineID"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & Replace(strAccountNumber, "'", "''") & "', "
                            strSQL = strSQL & "'" & strCreditor & "', "
                            strSQL = strSQL & "'" & strFirstName & "', "
                            strSQL = strSQL & "'" & strLastName & "',"

                            ' CONTACT is limited to 50 characters of the name as typed; the
                            ' quotes are doubled again after the cut, so none is split.
                            strContact = strFirstName & " " & strLastName
                            If Len(strContact) > 50 Then strContact = Replace(Microsoft.VisualBasic.Left(Replace(strContact, "''", "'"), 50), "'", "''")
                            strSQL = strSQL & "'" & strContact & "', "

                            strSQL = strSQL & "'" & strPhone1 & "', "
                            strSQL = strSQL & "'" & strAddress & "', "
                            strSQL = strSQL & "'" & strCity & "', "
                            strSQL = strSQL & "'" & strState & "', "
                            strSQL = strSQL & "'" & strZip & "', "
                            If p_shoReviewMarkSpot = 1 Then p_shoReviewMarkSpot = 1
                            strSQL = strSQL & "'" & strRemarks & "', "
                            strSQL = strSQL & "'" & strPrincipal & "', "
                            strSQL = strSQL & "'" & strInterest & "', "
                            strSQL = strSQL & "'" & strFees & "', "
                            strSQL = strSQL & "'" & strBalance & "', "
                            strSQL = strSQL & "'" & Replace(strAwardDate, "'", "''") & "', "
                            strSQL = strSQL & "'" & Replace(strSOLDate, "'", "''") & "', "
                            strSQL = strSQL & "'" & strSpouse & "', "
                            strSQL = strSQL & "'" & strSettlement & "', "
                            strSQL = strSQL & "'" & strUser9 & "', "
                            strSQL = strSQL & "'" & strUser10 & "', "
                            strSQL = strSQL & "'" & strPhone2 & "', "
                            strSQL = strSQL & "'" & strLastResult & "', "
                            strSQL = strSQL & "'" & Replace(strRecNum, "'", "''") & "', "
                            strSQL = strSQL & "'" & Replace(strIDNumber, "'", "''") & "', "
                            strSQL = strSQL & "'" & strEmail & "', "
                            ' strLastPop is never assigned in this method, so LastPop is stored
                            ' blank. The prompt at the top of the method fires only when LastPop
                            ' holds a value, so rows written here do not trigger it by themselves.
                            strSQL = strSQL & "'" & strLastPop & "', "
                            strSQL = strSQL & "'" & Replace(strDatabase, "'", "''") & "', "
                            strSQL = strSQL & "'" & Replace(strOnlineID, "'", "''") & "'"
                            strSQL = strSQL & ");"

                            ' The insert goes straight through m_command6 on connection 6, not
                            ' through WriteData.
                            If m_Connection6.State = ConnectionState.Closed Or m_Connection6.State = ConnectionState.Broken Then
                                GetConnection6()
                            End If
                            m_command6.CommandText = strSQL
                            m_command6.ExecuteNonQuery()


                            ' After each contact row is written, that debtor's Debtors.WhoOpened
                            ' is set to blank when p_shoMaster is 1, and to the current user's ID
                            ' otherwise. The update is sent through WriteOnline, not WriteData.
                            If p_shoMaster = 1 Then
                                strSQL = "UPDATE Debtors SET WhoOpened = ''"
                            Else
                                strSQL = "UPDATE Debtors SET WhoOpened = '" & strWhoOpened & "'"
                            End If
                            strSQL = strSQL & " WHERE IdNumber = '" & Replace(strIDNumber, "'", "''") & "'"
                            strSQL = strSQL & " AND OnlineID = '" & Replace(strOnlineID, "'", "''") & "';"

                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            WriteOnline()

                            If p_shoReviewMarkSpot = 1 Then p_shoReviewMarkSpot = 1
                            strSQL = "SELECT Remarks FROM ReviewsRemarks"
                            strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strSQL = strSQL & " AND OnlineID = '" & Replace(strOnlineID, "'", "''") & "';"
                            m_strSQL = strSQL
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strWhichRead = "1"
                        Next lngRecord
                    End If
                Next lngRow
            End If
        End If

        ' When no accounts matched, the method shows a warning, turns the buttons back on (the
        ' power dialer and save buttons only when m_shoHasDialer is 1), hides Panel3 and returns
        ' early.
        If lngAccountCount = 0 Then
            MsgBox("You do not have any accounts to call for the criteria you selected! You may want to 'reset' your accounts in the event that they all have been called!", MsgBoxStyle.Critical)
            If m_shoHasDialer = 1 Then
                cmdPowerDialer.Enabled = True
                cmdSave.Enabled = True
            End If
            cmdManualDialer.Enabled = True
            cmdExit.Enabled = True
            cmdResetList.Enabled = True

            Panel3.Visible = False
            Return
        End If
        ' After a successful run, the manual dialer is always enabled. In power dialer mode the
        ' other buttons come back, and the MsgBox blocks this method until the user clicks OK. In
        ' mode 0, m_shoWhereToGo is set to 1 and the form closes, so the remaining buttons stay
        ' disabled.
        cmdManualDialer.Enabled = True
        If m_shoPowerDialer = 1 Then
            cmdPowerDialer.Enabled = True
            cmdSave.Enabled = True
            cmdExit.Enabled = True
            cmdResetList.Enabled = True
            MsgBox("Start your Power Dialer now! Do not click OK until you are done with your power dialer campaign.      YOU MUST SAVE THE RESULTS FROM YOUR CAMPAIGN!")
        ElseIf m_shoPowerDialer = 0 Then
            m_shoWhereToGo = 1
            Me.Close()
        End If
    End Sub

End Class
