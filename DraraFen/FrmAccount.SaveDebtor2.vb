' Saves the second debtor shown on the account form by building SQL text and sending it, one
' statement at a time, through shared helpers. ReadData, ReadDataM, WriteData, WriteDataM,
' WriteDataW, WriteLocalHistory and WriteMain take their statement from m_strSQL, and
' m_strErrorLine is set next to it before each call; query results come back in m_recSelect,
' m_recSelect1, m_recSelect2 or m_recSelectM. The save first makes sure the keyed rows exist, then
' stamps a history date, then runs updates that match on that stamp. For each changed record, it
' also rewrites one DranoRenRI row per online user. EscapeSqlText doubles single quotes in text
' taken straight from controls.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.Security.Cryptography
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

     ''' <summary>
     ''' Writes the second debtor's fields to several stores in a fixed order. When m_shoDebtor2New
     ''' is not 1, m_strDebtor2ID must already hold the debtor's id, because every update after the
     ''' new-debtor block is keyed on it. The m_strTxt fields are placed into the SQL exactly as
     ''' they are held, so they must already be in their final form before this runs.
     ''' </summary>
     Private Sub SaveDebtor2()
        ' A locked second debtor returns at once, before the cursor changes or anything is
        ' written. m_shoDebtor2Changed is left as it was.
        If m_shoIsLockedD2 = 1 Then Exit Sub

        Dim DName1, Soundex, Soundex1, Soundex2 As String
        Dim ComChar As String
        Dim LastCh As String
        Dim c As Long
        Dim strDate5, strVacateDocketDate As String
        Dim lngNum As Long
        Dim strNext5Date, strNext6Date, strNext7Date, strNext8Date, strNext9Date As String
        Dim strNext10Date, strNext11Date As String
        Dim strNext12Date, strNext13Date, strNext14Date, strNext15Date, strNext16Date, strNext17Date As String
        Dim strRecordID, strWhichTable As String
        Dim strMailDate As String
        Dim k, intOnlineUsers As Short
        Dim m_dtmReportDate As Date
        Dim strName, strName1 As String
        Dim strSql As String

        Cursor.Current = Cursors.WaitCursor
        ' Soundex and Soundex2 start empty, and the loop below always sets both. DName1 is
        ' reloaded on each pass.
        DName1 = ""
        Soundex = ""
        Soundex2 = ""
        ' The report date is taken once and reused. Case 1 of the history loop writes it as
        ' HistoryDate, and the update loops later match rows on the same value. Reading the clock
        ' a second time could produce a value that matches no row.
        m_dtmReportDate = DateTime.UtcNow
        strRecordID = ""
        ' The restore id is the text form of that same UTC timestamp, formatted by CStr under the
        ' current culture.
        m_strDebtor2RestoreID = Trim(CStr(m_dtmReportDate))

        ' Looks up this debtor's Name4Court row for the current account and online id. Rows
        ' flagged NeedDelete = True are ignored, while False or NULL both count as live.
        strSql = "SELECT RecordID FROM Name4Court WHERE IDNumber = '" & EscapeSqlText(txtIdNumber2.Text) & "'"
        strSql += " AND (NeedDelete = False OR NeedDelete IS NULL)"
        strSql = strSql & " AND AccountNumber = '" & m_strAccountNumber & "' AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSql
        ' Records the source line number of this statement before the call, next to the SQL in
        ' m_strSQL. The number is 0 when line information is not available at run time.
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        ' With m_strWhichRead set to "1", the result of this read is examined in m_recSelect1.
        m_strWhichRead = "1"
        ReadData()
        ' When no live row exists, NewIDNumber supplies a fresh id in m_strNewIDNumber and a row
        ' is inserted with it. Otherwise the existing RecordID is reused. Either way strRecordID
        ' must be set here, because the Name4Court update and its DranoRenRI refresh further down
        ' key on it.
        If m_recSelect1.Rows.Count = 0 Then
            NewIDNumber()
            strRecordID = m_strNewIDNumber
            strSql = "INSERT INTO Name4Court (IdNumber, RecordID, AccountNumber, RecordStamp, OnlineID)"
            strSql = strSql & " VALUES ("
            strSql = strSql & "'" & EscapeSqlText(txtIdNumber2.Text) & "'"
            strSql = strSql & ", '" & strRecordID & "'"
            strSql = strSql & ", '" & m_strAccountNumber & "'"
            ' The UTC time is turned into text by string concatenation, so its format follows the
            ' current culture.
            strSql = strSql & ", '" & Now.ToUniversalTime & "'"
            strSql = strSql & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSql = strSql & ");"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSql
            WriteData()
        Else
            strRecordID = Trim(m_recSelect1.Rows(0).Item("RecordID").ToString)
        End If

        ' Makes sure a DebtorsOther row exists for this id. The large UPDATE DebtorsOther further
        ' down changes nothing when no row matches.
        strSql = "SELECT AutoNumber FROM DebtorsOther WHERE IDNumber = '" & EscapeSqlText(txtIdNumber2.Text) & "'"
        strSql += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSql
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        ReadData()
        If m_recSelect.Rows.Count = 0 Then
            strSql = "INSERT INTO DebtorsOther (IdNumber, OnlineID) VALUES ('" & EscapeSqlText(txtIdNumber2.Text) & "', '"
            strSql = strSql & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSql
            WriteData()
        End If

        ' New-debtor path. The flag is cleared first, so a later save of the same debtor takes the
        ' update-only route.
        If m_shoDebtor2New = 1 Then
            m_shoDebtor2New = 0
            strSql = "INSERT INTO debtors (idnumber, OnlineID) VALUES ('" & EscapeSqlText(txtIdNumber2.Text) & "', '"
            strSql = strSql & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSql
            WriteData()
            ' From here on every statement keys on m_strDebtor2ID rather than on the textbox. This
            ' assignment is what ties a newly entered debtor to those later statements.
            m_strDebtor2ID = txtIdNumber2.Text

            ' A second NewIDNumber call replaces m_strNewIDNumber, giving the debtorindex row its
            ' own RecordID, separate from the Name4Court one.
            NewIDNumber()
            strSql = "INSERT INTO debtorindex (AccountNumber, IDNumber, RecordStamp, RecordID, OnlineID) VALUES ('"
            strSql = strSql & m_strAccountNumber & "', '" & EscapeSqlText(m_strDebtor2ID) & "'"
            strSql = strSql & ", '" & Now.ToUniversalTime & "'"
            strSql = strSql & ", '" & m_strNewIDNumber & "'"
            strSql = strSql & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSql
            WriteData()

            strWhichTable = "Debtorindex"

            ' Clears untagged DranoRenRI entries for the new debtorindex record. Entries with a
            ' non-empty Tagged value are kept.
            strSql = "DELETE FROM DranoRenRI"
            strSql = strSql & " WHERE RecordID = '" & m_strNewIDNumber & "'"
            strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSql = strSql & " AND WhichTable = '" & strWhichTable & "'"
            strSql = strSql & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSql
            WriteData()

            ' Adds one DranoRenRI row per online user, numbered from 1 to the count. With 3 users,
            ' 3 rows are written, each with a different WhoFor; with 0 users the loop does not
            ' run.
            intOnlineUsers = p_shoOnlineUsers(p_shoDataBase)
            For k = 1 To intOnlineUsers
                strSql = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strSql = strSql & ") VALUES ("
                strSql = strSql & "'" & m_strNewIDNumber & "'"
                strSql = strSql & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strSql = strSql & ", '" & p_strOnlineUsers(p_shoDataBase, k) & "'"
                strSql = strSql & ", '" & strWhichTable & "'"
                strSql = strSql & ");"
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSql
                WriteData()
            Next

            ' Builds the list text as "Last, First", then 100 spaces, then "#" and the id. For
            ' example, last name Doe, first name Jane and id 123 gives "Doe, Jane" + 100 spaces +
            ' "#123". An empty first name leaves only "Doe" before the padding.
            strName = Trim(txtD_LAST_NAME2.Text)
            strName1 = Trim(txtD_FIRST_NAME2.Text)
            ' Comparing with "" using > is true for any non-empty string, so the comma is added
            ' only when a first name exists.
            If strName1 > "" Then strName = strName & ", " & strName1
            strName = strName & Space(100) & "#" & m_strDebtor2ID
            lstDebtorList.Items.Add(strName)
            cboActiveDebtor.Items.Add(strName)
            ' The motion combo gets a plain "First Last" form with no id suffix. Trim removes the
            ' lone space when one of the two parts is empty.
            cboMotionJDNames.Items.Add(Trim(txtD_FIRST_NAME2.Text & " " & txtD_LAST_NAME2.Text))

            PopulateDebtorPayCombos()

        End If

        ' Computes a four-character sound code: pass 1 uses the last name and pass 2 the first
        ' name, both upper-cased and trimmed. The first letter is kept, and each later letter B P
        ' F V adds 1; C S G J K Q X Z add 2; D T add 3; L adds 4; M N add 5; R adds 6. Other
        ' letters add nothing. For example, SMITH gives S, then M=5, T=3, so "S53", which is
        ' padded and cut to "S530".
        For c = 1 To 2
            ComChar = ""

            If c = 1 Then DName1 = UCase(Trim(txtD_LAST_NAME2.Text))
            If c = 2 Then DName1 = UCase(Trim(txtD_FIRST_NAME2.Text))
            Soundex1 = Microsoft.VisualBasic.Left(DName1, 1)

            ' Names of zero or one character skip the digit loop. An empty name gives "" and ends
            ' up as "0000".
            If Len(DName1) > 1 Then
                For lngNum = 2 To Len(DName1)
                    LastCh = Mid(DName1, lngNum, 1)
                    ' A letter is skipped only when it equals the letter right before it, and
                    ' ComChar starts empty on each pass. So in LLOYD the second L still adds 4: L,
                    ' then L=4, then D=3, giving "L430". Vowels also update ComChar, so a
                    ' consonant repeated after a vowel is coded again.
                    If LastCh <> ComChar Then
                        If LastCh = "B" Or LastCh = "P" Or LastCh = "F" Or LastCh = "V" Then Soundex1 = Soundex1 & "1"
                        If LastCh = "C" Or LastCh = "S" Or LastCh = "G" Or LastCh = "J" Then Soundex1 = Soundex1 & "2"
                        If LastCh = "K" Or LastCh = "Q" Or LastCh = "X" Or LastCh = "Z" Then Soundex1 = Soundex1 & "2"
                        If LastCh = "D" Or LastCh = "T" Then Soundex1 = Soundex1 & "3"

                        If LastCh = "L" Then Soundex1 = Soundex1 & "4"
                        If LastCh = "M" Or LastCh = "N" Then Soundex1 = Soundex1 & "5"
                        If LastCh = "R" Then Soundex1 = Soundex1 & "6"

                    End If
                    ComChar = LastCh
                Next lngNum
            End If

            ' Padding with four zeros and then keeping the left four characters always gives
            ' exactly four characters. For example, "S5" becomes "S500" and "R1632" becomes
            ' "R163".
            Soundex1 = Soundex1 & "0000"
            Soundex1 = Microsoft.VisualBasic.Left(Soundex1, 4)

            If c = 1 Then Soundex = Soundex1
            If c = 2 Then Soundex2 = Soundex1
        Next c
        ' Set before the update loops, which read this checkbox. As a result, Active_Debtor is
        ' always written as True.
        chkActiveDebtor2.Checked = True

        ' Marked debtors are also kept on the M connection. The connection is reopened whenever
        ' its state is Closed or Broken, before each read or write on it.
        If chkMarkDebtor2.Checked = True Then
            strSql = "SELECT Marked FROM Debtors WHERE idnumber = '" & EscapeSqlText(m_strDebtor2ID) & "'"
            strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
            m_strSQL = strSql
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strWhichRead = "M"
            ReadDataM()

            ' When the M store has no Debtors row for this id, one is inserted, so the M-side
            ' updates below have a row to match.
            If m_recSelectM.Rows.Count = 0 Then
                strSql = "INSERT INTO Debtors (idnumber, OnlineID) VALUES"
                strSql = strSql & " ('" & EscapeSqlText(m_strDebtor2ID) & "'"
                strSql = strSql & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSql
                WriteDataM()
            End If

            strSql = "SELECT Marked FROM Debtors WHERE idnumber = '" & EscapeSqlText(m_strDebtor2ID) & "'"
            strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
            m_strSQL = strSql
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strWhichRead = "M"
            ReadDataM()

            ' Checks the M store for the Name4Court row by the RecordID found or created above.
            ' When it is missing, the row is inserted with the same values as the local insert.
            strSql = "SELECT autonumber FROM Name4Court WHERE RecordID = '" & strRecordID & "'"
            strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
            m_strSQL = strSql
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strWhichRead = "M"
            ReadDataM()

            If m_recSelectM.Rows.Count = 0 Then
                strSql = "INSERT INTO Name4Court (IdNumber, RecordID, AccountNumber, RecordStamp, OnlineID)"
                strSql = strSql & " VALUES ("
                strSql = strSql & "'" & EscapeSqlText(txtIdNumber2.Text) & "'"
                strSql = strSql & ", '" & strRecordID & "'"
                strSql = strSql & ", '" & m_strAccountNumber & "'"
                strSql = strSql & ", '" & Now.ToUniversalTime & "'"
                strSql = strSql & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strSql = strSql & ");"
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSql
                WriteDataM()
            End If

        End If

        ' Stamps the report date before the field updates, which match on it. Pass 1 sets
        ' HistoryDate on the existing Debtors row through WriteData, and pass 2 inserts a new
        ' Debtors history row through WriteLocalHistory. Pass 3 inserts one DebtorsH row per
        ' online user through WriteMain.
        For c = 1 To 3
            Select Case c
                Case 1
                    strSql = "UPDATE Debtors SET HistoryDate = '" & m_dtmReportDate & "'"
                    strSql += " WHERE IDNumber = '" & EscapeSqlText(m_strDebtor2ID) & "'"
                    strSql += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteData()
                Case 2
                    strSql = "INSERT INTO Debtors ("
                    strSql = strSql & "IDNumber, HistoryDate, OnlineID"
                    strSql = strSql & ") VALUES ("
                    strSql = strSql & "'" & EscapeSqlText(m_strDebtor2ID) & "'"
                    strSql = strSql & ", '" & m_dtmReportDate & "'"
                    strSql = strSql & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSql = strSql & ");"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteLocalHistory()
                Case 3
                    intOnlineUsers = p_shoOnlineUsers(p_shoDataBase)
                    For k = 1 To intOnlineUsers
                        strSql = "INSERT INTO DebtorsH ("
                        strSql = strSql & "IDNumber, HistoryDate, OnlineID, WhoFor"
                        strSql = strSql & ") VALUES ("
                        strSql = strSql & "'" & EscapeSqlText(m_strDebtor2ID) & "'"
                        strSql = strSql & ", '" & m_dtmReportDate & "'"
                        strSql = strSql & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSql = strSql & ", '" & p_strOnlineUsers(p_shoDataBase, k) & "'"
                        strSql = strSql & ");"
                        ' The online user equal to p_strCompanyID gets no DebtorsH row. For
                        ' example, with users A, B and C where B is the company id, rows are
                        ' written for A and C only.
                        If p_strOnlineUsers(p_shoDataBase, k) <> p_strCompanyID Then
                            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strSql
                            ' While p_shoStopWriteH is non-zero, the statement is built but not
                            ' sent.
                            If p_shoStopWriteH = 0 Then WriteMain()
                        End If
                    Next k
            End Select
        Next c


        ' Updates the employer, bank, asset and other fields on the DebtorsOther row ensured
        ' earlier. Date text from the controls is escaped here, while m_strTxt values are inserted
        ' as they stand.
        strSql = "UPDATE DebtorsOther SET"
        strSql += " ENAME = '" & m_strTxtENAME2 & "'"
        strSql += ", EADDRESS = '" & m_strTxtEADDRESS2 & "'"
        strSql += ", EPHONE = '" & m_strTxtEPHONE2 & "'"
        strSql += ", EDATE = '" & EscapeSqlText(txtEDATE2.Text) & "'"
        strSql += ", EContact_Name = '" & m_strTxtEContact_Name2 & "'"
        strSql += ", BANKNAME = '" & m_strTxtBANKNAME12 & "'"
        strSql += ", BADDRESS = '" & m_strTxtBADDRESS12 & "'"
        strSql += ", BankPhone = '" & m_strTxtBankPhone12 & "'"
        strSql += ", ROUTINGNUMBER = '" & m_strTxtROUTINGNUMBER12 & "'"
        strSql += ", ACCOUNT = '" & m_strTxtACCOUNT12 & "'"
        strSql += ", BANKDATE = '" & EscapeSqlText(txtBANKDATE12.Text) & "'"
        strSql += ", BANKNAME2 = '" & m_strTxtBANKNAME22 & "'"
        strSql += ", BADDRESS2 = '" & m_strTxtBADDRESS22 & "'"
        strSql += ", BankPhone2 = '" & m_strTxtBankPhone22 & "'"
        strSql += ", ROUTINGNUMBER2 = '" & m_strTxtROUTINGNUMBER22 & "'"
        strSql += ", ACCOUNT2 = '" & m_strTxtACCOUNT22 & "'"
        strSql += ", BANKDATE2 = '" & EscapeSqlText(txtBANKDATE22.Text) & "'"
        strSql += ", ASSETS = '" & m_strTxtASSETS12 & "'"
        strSql += ", ASSETSDATE = '" & EscapeSqlText(txtASSETSDATE12.Text) & "'"
        strSql += ", ASSET2 = '" & m_strTxtASSETS22 & "'"
        strSql += ", ASSET2DATE = '" & EscapeSqlText(txtASSETSDATE22.Text) & "'"
        strSql += ", OTHER1 = '" & m_strTxtOTHER12 & "'"
        strSql += ", OTHER1DATE = '" & EscapeSqlText(txtOtherDate12.Text) & "'"
        strSql += ", OTHER2 = '" & m_strTxtOTHER22 & "'"
        strSql += ", OTHER2DATE = '" & EscapeSqlText(txtOtherDate22.Text) & "'"
        strSql += ", OTHER3 = '" & m_strTxtOTHER32 & "'"
        strSql += ", OTHER3DATE = '" & EscapeSqlText(txtOtherDate32.Text) & "'"
        strSql += ", OTHER4 = '" & m_strTxtOTHER42 & "'"
        strSql += ", OTHER4DATE = '" & EscapeSqlText(txtOtherDate42.Text) & "'"
        strSql += ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strSql += " WHERE idnumber = '" & EscapeSqlText(m_strDebtor2ID) & "'"
        strSql += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSql
        WriteData()

        ' Writes the debtor fields to four targets. Pass 1 sends to Debtors through WriteData,
        ' pass 2 to Debtors through WriteLocalHistory, pass 3 to DebtorsH through WriteMain, and
        ' pass 4 to Debtors on both the M and W connections. The SET text is rebuilt the same way
        ' on each pass, and only the table name and the WHERE clause differ.
        For c = 1 To 4
            Select Case c
                Case 1, 2
                    strSql = "UPDATE Debtors SET"
                Case 3
                    strSql = "UPDATE DebtorsH SET"
                Case 4
                    strSql = "UPDATE Debtors SET"
            End Select
            ' A Boolean joined with & becomes the text True or False, which is placed into the SQL
            ' unquoted.
            strSql += " Active_Debtor = " & chkActiveDebtor2.Checked
            strSql += ", Marked = " & chkMarkDebtor2.Checked
            strSql += ", D_LAST_NAME = '" & m_strTxtD_LAST_NAME2 & "'"
            strSql += ", D_FIRST_NAME = '" & m_strTxtD_FIRST_NAME2 & "'"
            strSql += ", D_MAILNAME = '" & m_strTxtD_MAILNAME2 & "'"
            strSql += ", D_ADDRESS = '" & m_strTxtD_ADDRESS2 & "'"
            strSql += ", D_CITY = '" & m_strTxtD_CITY2 & "'"
            strSql += ", D_State = '" & m_strTxtD_State2 & "'"
            strSql += ", D_Zip = '" & m_strTxtD_Zip2 & "'"

            strSql += ", Address_Date = '" & EscapeSqlText(txtAddress_Date2.Text) & "'"
            ' Clears the verified date in the form itself whenever the address date is empty or
            ' the address is not marked verified. This happens on the first pass, so all four
            ' passes then write an empty Address_Verified_Date.
            If txtAddress_Date2.Text = "" Or chkVerifiedAddress2.Checked = False Then
                txtAddress_Verified_Date2.Text = ""
            End If
            strSql += ", Address_Verified_Date = '" & EscapeSqlText(txtAddress_Verified_Date2.Text) & "'"
            strSql += ", VerifiedAddress = " & chkVerifiedAddress2.Checked

            strSql += ", SoundExLast = '" & Soundex & "'"
            strSql += ", SoundExFirst = '" & Soundex2 & "'"
            strSql += ", Landlord = '" & m_strTxtLandlord2 & "'"
            strMailDate = txtLandlor_Date2.Text
            ' An empty landlord date is stored as 1/1/1900 instead of an empty string.
            If strMailDate = "" Then strMailDate = "1/1/1900"
            strSql += ", Landlord_Date = '" & EscapeSqlText(strMailDate) & "'"
            strSql += ", CountyResidence = '" & m_strTxtCountyResidence2 & "'"
            strSql += ", D_PHONE1 = '" & m_strTxtD_PHONE12 & "'"
            strSql += ", Phone1Date = '" & EscapeSqlText(txtPhone1Date2.Text) & "'"
            strSql += ", D_PHONE2 = '" & m_strTxtD_PHONE22 & "'"
            strSql += ", Phone2Date = '" & EscapeSqlText(txtPhone2Date2.Text) & "'"
            strSql += ", D_SSN = '" & m_strTxtD_SSN2 & "'"
            strSql += ", Last4SSN = '" & EscapeSqlText(lblLast4SSN2.Text) & "'"
            strSql += ", D_DOB = '" & EscapeSqlText(txtD_DOB2.Text) & "'"
            strSql += ", D_EMAIL = '" & m_strTxtD_EMAIL2 & "'"
            strSql += ", D_GENDER = '" & EscapeSqlText(txtD_GENDER2.Text) & "'"
            strSql += ", D_DL = '" & m_strTxtD_DL2 & "'"
            strSql += ", D_DL_STATE = '" & m_strTxtD_DL_STATE2 & "'"

            strSql += ", Score1 = '" & m_strTxtScore12 & "'"
            strSql += ", Score2 = '" & m_strTxtScore22 & "'"

            strSql += ", AKA = '" & m_strTxtAKA2 & "'"

            strSql += ", UserDefinedD1 = '" & m_strTxtUserDefinedD21 & "'"
            strSql += ", UserDefinedD2 = '" & m_strTxtUserDefinedD22 & "'"
            strSql += ", UserDefinedD3 = '" & m_strTxtUserDefinedD23 & "'"
            strSql += ", UserDefinedD4 = '" & m_strTxtUserDefinedD24 & "'"
            strSql += ", UserDefinedD5 = '" & m_strTxtUserDefinedD25 & "'"
            strSql += ", UserDefinedD6 = '" & m_strTxtUserDefinedD26 & "'"
            strSql += ", UserDefinedD7 = '" & m_strTxtUserDefinedD27 & "'"
            strSql += ", UserDefinedD8 = '" & m_strTxtUserDefinedD28 & "'"
            strSql += ", UserDefinedD9 = '" & m_strTxtUserDefinedD29 & "'"
            strSql += ", UserDefinedD10 = '" & m_strTxtUserDefinedD210 & "'"

            strSql += ", D_SPOUSE_NAME = '" & m_strTxtD_SPOUSE_NAME2 & "'"
            strSql += ", D_SPOUSE_SSN = '" & m_strTxtD_SPOUSE_SSN2 & "'"
            strSql += ", D_SPOUSE_DOB = '" & EscapeSqlText(txtD_SPOUSE_DOB2.Text) & "'"
            strSql += ", D_SPOUSE_DL = '" & m_strTxtD_SPOUSE_DL2 & "'"
            strSql += ", D_SPOUSE_DL_STATE = '" & m_strTxtD_SPOUSE_DL_STATE2 & "'"

            strSql += ", Remarks = '" & m_strTxtDebtorRemarks2 & "'"
            strSql += ", Dead_End = " & chkDead_End2.Checked
            strSql += ", SSI = " & chkSSI2.Checked
            ' DoNotCall is written as the quoted text '1' or '0', not as True/False like the other
            ' flags.
            If chkDoNotCall2.Checked = True Then strSql += ", DoNotCall = '1'"
            If chkDoNotCall2.Checked = False Then strSql += ", DoNotCall = '0'"

            strSql += ", Active_Payment = " & chkActivePayment2.Checked
            strSql += ", Active_Execution = " & chkActiveExecution2.Checked
            strSql += ", Poss_Execution = " & chkPossExecution2.Checked
            strSql += ", Judgment = " & chkIsJudgment2.Checked
            strSql += ", Collection = " & chkIsCollection2.Checked

            strSql += ", LastResult = '" & EscapeSqlText(cboLastResult2.Text) & "'"

            strSql += ", UpLow = " & chkUpLowD2.Checked

            strSql += ", WhoOpened = ''"

            ' Only while cmdNext is shown do the updates also set LastDate to today's local date
            ' and reset RecNum to '0'.
            If cmdNext.Visible = True Then
                strSql += ", LastDate = '" & Today & "'"
                strSql += ", RecNum = '0'"
            End If

            strSql += ", RecordStamp = '" & Now.ToUniversalTime & "'"

            strSql += " WHERE idnumber = '" & EscapeSqlText(m_strDebtor2ID) & "'"
            ' Pass 1 matches HistoryDate in #...# date-literal form when either m_shoUseLO or
            ' p_shoUseLocalOnline is 1, and as a quoted string otherwise. Passes 2 and 3 always
            ' use the # form. Pass 4 adds no HistoryDate condition, so it updates every row for
            ' this id and online id in the M and W stores.
            Select Case c
                Case 1
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        strSql = strSql & " AND HistoryDate = #" & m_dtmReportDate & "#"
                    Else
                        If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                            strSql += " AND HistoryDate = #" & m_dtmReportDate & "#"
                        Else
                            strSql += " AND HistoryDate = '" & m_dtmReportDate & "'"
                        End If
                    End If
                Case 2
                    strSql += " AND HistoryDate = #" & m_dtmReportDate & "#"
                Case 3
                    strSql += " AND HistoryDate = #" & m_dtmReportDate & "#"
            End Select
            strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            Select Case c
                Case 1
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteData()
                Case 2
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteLocalHistory()
                Case 3
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteMain()
                Case 4
                    ' The same statement runs on M and then on W, and each connection is reopened
                    ' first if it is Closed or Broken.
                    If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteDataM()
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteDataW()
            End Select
        Next c

        ' A second update pass over the search and skiptrace fields. It has only three targets,
        ' with no M or W pass, and only the DebtorsH statement on pass 3 also sets Ready4Sync =
        ' True.
        For c = 1 To 3
            Select Case c
                Case 1, 2
                    strSql = "UPDATE Debtors SET"
                Case 3
                    strSql = "UPDATE DebtorsH SET"
            End Select

            strSql += " NoDoPOESearches = " & chkNoDoPOESearches2.Checked
            strSql += ", NoDoBankSearches = " & chkNoDoBankSearches2.Checked

            ' The date controls are read again on every pass. Each pass therefore writes the same
            ' values, provided the text has not changed in between.
            strDate5 = txtSkiptrace_Date2.Text
            strNext5Date = txtSearch02_Date2.Text
            strNext6Date = txtSearch03_Date2.Text
            strNext7Date = txtSearch04_Date2.Text
            strNext8Date = txtSearch05_Date2.Text
            strNext9Date = txtSearch06_Date2.Text
            strNext10Date = txtSearch07_Date2.Text
            strNext11Date = txtSearch08_Date2.Text
            strNext12Date = txtSearch09_Date2.Text
            strNext13Date = txtSearch10_Date2.Text
            strNext14Date = txtSearch11_Date2.Text
            strNext15Date = txtSearch12_Date2.Text
            strNext16Date = txtSearch13_Date2.Text
            strVacateDocketDate = txtSearch14_Date2.Text
            strNext17Date = txtSearch15_Date2.Text
            ' Each empty date is replaced with 1/1/1900 so that CDate below always has text to
            ' convert. Non-empty text that CDate cannot read as a date throws an
            ' InvalidCastException, stopping the save after the writes already made.
            If txtSkiptrace_Date2.Text = "" Then strDate5 = "1/1/1900"
            If txtSearch02_Date2.Text = "" Then strNext5Date = "1/1/1900"
            If txtSearch03_Date2.Text = "" Then strNext6Date = "1/1/1900"
            If txtSearch04_Date2.Text = "" Then strNext7Date = "1/1/1900"
            If txtSearch05_Date2.Text = "" Then strNext8Date = "1/1/1900"
            If txtSearch06_Date2.Text = "" Then strNext9Date = "1/1/1900"
            If txtSearch07_Date2.Text = "" Then strNext10Date = "1/1/1900"
            If txtSearch08_Date2.Text = "" Then strNext11Date = "1/1/1900"
            If txtSearch09_Date2.Text = "" Then strNext12Date = "1/1/1900"
            If txtSearch10_Date2.Text = "" Then strNext13Date = "1/1/1900"
            If txtSearch11_Date2.Text = "" Then strNext14Date = "1/1/1900"
            If txtSearch12_Date2.Text = "" Then strNext15Date = "1/1/1900"
            If txtSearch13_Date2.Text = "" Then strNext16Date = "1/1/1900"
            If txtSearch14_Date2.Text = "" Then strVacateDocketDate = "1/1/1900"
            If txtSearch15_Date2.Text = "" Then strNext17Date = "1/1/1900"

            strSql += ", Skiptrace_Needed = " & chkSkiptrace_Needed2.Checked
            strSql += ", Skiptrace_Date = '" & CDate(strDate5) & "'"

            strSql += ", Search02_Needed = " & chkSearch02_Needed2.Checked
            strSql += ", Search02_Date = '" & CDate(strNext5Date) & "'"
            strSql += ", Search03_Needed = " & chkSearch03_Needed2.Checked
            strSql += ", Search03_Date = '" & CDate(strNext6Date) & "'"
            strSql += ", Search04_Needed = " & chkSearch04_Needed2.Checked
            strSql += ", Search04_Date = '" & CDate(strNext7Date) & "'"
            strSql += ", Search05_Needed = " & chkSearch05_Needed2.Checked
            strSql += ", Search05_Date = '" & CDate(strNext8Date) & "'"
            strSql += ", Search06_Needed = " & chkSearch06_Needed2.Checked
            strSql += ", Search06_Date = '" & CDate(strNext9Date) & "'"
            strSql += ", Search07_Needed = " & chkSearch07_Needed2.Checked
            strSql += ", Search07_Date = '" & CDate(strNext10Date) & "'"
            strSql += ", Search08_Needed = " & chkSearch08_Needed2.Checked
            strSql += ", Search08_Date = '" & CDate(strNext11Date) & "'"
            strSql += ", Search09_Needed = " & chkSearch09_Needed2.Checked
            strSql += ", Search09_Date = '" & CDate(strNext12Date) & "'"
            strSql += ", Search10_Needed = " & chkSearch10_Needed2.Checked
            strSql += ", Search10_Date = '" & CDate(strNext13Date) & "'"
            strSql += ", Search11_Needed = " & chkSearch11_Needed2.Checked
            strSql += ", Search11_Date = '" & CDate(strNext14Date) & "'"
            strSql += ", Search12_Needed = " & chkSearch12_Needed2.Checked
            strSql += ", Search12_Date = '" & CDate(strNext15Date) & "'"
            strSql += ", Search13_Needed = " & chkSearch13_Needed2.Checked
            strSql += ", Search13_Date = '" & CDate(strNext16Date) & "'"
            strSql += ", Search14_Needed = " & chkSearch14_Needed2.Checked
            strSql += ", Search14_Date = '" & CDate(strVacateDocketDate) & "'"
            strSql += ", Search15_Needed = " & chkSearch15_Needed2.Checked
            strSql += ", Search15_Date = '" & CDate(strNext17Date) & "'"

            ' Every pass clears IsOrphan on the matched row.
            strSql += ", IsOrphan = False"

            If c = 3 Then strSql += ", Ready4Sync = True"

            strSql += " WHERE idnumber = '" & EscapeSqlText(m_strDebtor2ID) & "'"
            Select Case c
                Case 1
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        strSql = strSql & " AND HistoryDate = #" & m_dtmReportDate & "#"
                    Else
                        If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                            strSql += " AND HistoryDate = #" & m_dtmReportDate & "#"
                        Else
                            strSql += " AND HistoryDate = '" & m_dtmReportDate & "'"
                        End If
                    End If
                Case 2
                    strSql += " AND HistoryDate = #" & m_dtmReportDate & "#"
                Case 3
                    strSql += " AND HistoryDate = #" & m_dtmReportDate & "#"
            End Select
            strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            Select Case c
                Case 1
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteData()
                Case 2
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteLocalHistory()
                Case 3
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteMain()
            End Select
        Next c

        ' The Name4Court statement is built once with the RecordID from the start of the method.
        ' It is sent through WriteData, then on M, then on W.
        strSql = "UPDATE Name4Court SET"
        strSql += " D_Name4Court = '" & m_strTxtD_Name4Court2 & "'"
        strSql += ", RecordStamp = '" & Now.ToUniversalTime & "'"
        strSql += " WHERE RecordID = '" & strRecordID & "'"
        strSql += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        For c = 1 To 3
            Select Case c
                Case 1
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteData()
                Case 2
                    If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteDataM()
                Case 3
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteDataW()
            End Select
        Next c

        ' Refreshes DranoRenRI for the Name4Court record in the same way as for debtorindex:
        ' untagged entries are deleted, then one row is added per online user.
        strWhichTable = "Name4Court"

        strSql = "DELETE FROM DranoRenRI"
        strSql = strSql & " WHERE RecordID = '" & strRecordID & "'"
        strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSql = strSql & " AND WhichTable = '" & strWhichTable & "'"
        strSql = strSql & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSql
        WriteData()

        intOnlineUsers = p_shoOnlineUsers(p_shoDataBase)
        For k = 1 To intOnlineUsers
            strSql = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSql = strSql & ") VALUES ("
            strSql = strSql & "'" & strRecordID & "'"
            strSql = strSql & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSql = strSql & ", '" & p_strOnlineUsers(p_shoDataBase, k) & "'"
            strSql = strSql & ", '" & strWhichTable & "'"
            strSql = strSql & ");"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSql
            WriteData()
        Next

        ' For DebtorsOther and Debtors, the escaped debtor id is used as the RecordID in
        ' DranoRenRI, because those rows are keyed by id and not by a generated record id. This
        ' overwrites strRecordID, so it must come after the Name4Court statements that used the
        ' earlier value.
        strWhichTable = "DebtorsOther"
        strRecordID = EscapeSqlText(m_strDebtor2ID)

        strSql = "DELETE FROM DranoRenRI"
        strSql = strSql & " WHERE RecordID = '" & strRecordID & "'"
        strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSql = strSql & " AND WhichTable = '" & strWhichTable & "'"
        strSql = strSql & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSql
        WriteData()

        intOnlineUsers = p_shoOnlineUsers(p_shoDataBase)
        For k = 1 To intOnlineUsers
            strSql = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSql = strSql & ") VALUES ("
            strSql = strSql & "'" & strRecordID & "'"
            strSql = strSql & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSql = strSql & ", '" & p_strOnlineUsers(p_shoDataBase, k) & "'"
            strSql = strSql & ", '" & strWhichTable & "'"
            strSql = strSql & ");"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSql
            WriteData()
        Next

        strWhichTable = "Debtors"
        strRecordID = EscapeSqlText(m_strDebtor2ID)

        strSql = "DELETE FROM DranoRenRI"
        strSql = strSql & " WHERE RecordID = '" & strRecordID & "'"
        strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSql = strSql & " AND WhichTable = '" & strWhichTable & "'"
        strSql = strSql & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSql
        WriteData()

        intOnlineUsers = p_shoOnlineUsers(p_shoDataBase)
        For k = 1 To intOnlineUsers
            strSql = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSql = strSql & ") VALUES ("
            strSql = strSql & "'" & strRecordID & "'"
            strSql = strSql & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSql = strSql & ", '" & p_strOnlineUsers(p_shoDataBase, k) & "'"
            strSql = strSql & ", '" & strWhichTable & "'"
            strSql = strSql & ");"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSql
            WriteData()
        Next

        ' Every live letter row for this debtor gets the current mailing name and address copied
        ' into it. Each letter row then gets its own DranoRenRI refresh, keyed on that letter's
        ' RecordID.
        strSql = "SELECT RecordID FROM LetterTable"
        strSql = strSql & " WHERE idnumber = '" & EscapeSqlText(m_strDebtor2ID) & "'"
        strSql = strSql & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSql
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        ' Setting m_strWhichRead to "2" directs this read's rows into m_recSelect2, which the loop
        ' walks from index 0 to Count - 1.
        m_strWhichRead = "2"
        ReadData()
        If m_recSelect2.Rows.Count > 0 Then
            For lngNum = 0 To m_recSelect2.Rows.Count - 1
                ' strRecordID is reused for each letter row in turn. The DranoRenRI delete and
                ' insert below must stay inside this loop so that each one uses the matching id.
                strRecordID = Trim(m_recSelect2.Rows.Item(CInt(lngNum)).Item("RecordID").ToString)
                strSql = "UPDATE LetterTable SET"
                strSql = strSql & " MailingName = '" & m_strTxtD_MAILNAME2 & "'"
                strSql = strSql & ", Address = '" & m_strTxtD_ADDRESS2 & "'"
                strSql = strSql & ", City = '" & m_strTxtD_CITY2 & "'"
                strSql = strSql & ", State = '" & m_strTxtD_State2 & "'"
                strSql = strSql & ", Zip = '" & m_strTxtD_Zip2 & "'"
                strSql = strSql & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                strSql = strSql & " WHERE RecordID = '" & strRecordID & "'"
                strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSql
                WriteData()

                strWhichTable = "LetterTable"

                strSql = "DELETE FROM DranoRenRI"
                strSql = strSql & " WHERE RecordID = '" & strRecordID & "'"
                strSql = strSql & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSql = strSql & " AND WhichTable = '" & strWhichTable & "'"
                strSql = strSql & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = strSql
                WriteData()

                intOnlineUsers = p_shoOnlineUsers(p_shoDataBase)
                For k = 1 To intOnlineUsers
                    strSql = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSql = strSql & ") VALUES ("
                    strSql = strSql & "'" & strRecordID & "'"
                    strSql = strSql & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSql = strSql & ", '" & p_strOnlineUsers(p_shoDataBase, k) & "'"
                    strSql = strSql & ", '" & strWhichTable & "'"
                    strSql = strSql & ");"
                    m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strSQL = strSql
                    WriteData()
                Next
            Next lngNum
        End If

        ' The changed flag is cleared only when every step above has returned without throwing, so
        ' a save that fails partway still counts as having unsaved changes.
        m_shoDebtor2Changed = 0
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text fits inside a quoted SQL literal. For example, O'Brien
    ''' becomes O''Brien, and text with no quotes is returned unchanged.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

End Class
