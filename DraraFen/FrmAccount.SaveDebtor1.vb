' Saves the debtor held in the form's "1" controls to several data stores, and does nothing while
' m_shoIsLockedD1 is 1. It first makes sure the supporting rows exist: a DebtorsOther row, a
' Name4Court row for this debtor and account, and, when m_shoDebtor1New is 1, Debtors and
' Debtorindex rows plus entries in the form's debtor lists. It then builds four-character sound
' codes for the last and first names. Each statement is handed over through m_strSQL and run by
' WriteData, WriteDataM, WriteDataW, WriteLocalHistory or WriteMain, with m_strErrorLine set just
' before. History rows stamped with one shared UTC time are inserted before the updates that match
' on that time. Each written record then gets fresh DranoRenRI rows, one per online user, and the
' debtor's LetterTable rows take the new mailing address.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    Private Sub SaveDebtor1()

        ' A locked debtor is left untouched: the method returns before changing the cursor,
        ' reading any control or touching any flag, so m_shoDebtor1Changed also keeps its value.
        If m_shoIsLockedD1 = 1 Then Exit Sub

        ' The wait cursor stays up until the last line; it is reset only when the method runs to
        ' completion.
        Cursor.Current = Cursors.WaitCursor

        ' These three are filled once per name by the sound-code loop. Both codes are then written
        ' to Debtors and DebtorsH on every update pass.
        Dim strEName As String = ""
        Dim strSoundExLast As String = ""
        Dim strSoundExFirst As String = ""

        Dim strDisplay As String
        Dim strDisplay2 As String
        Dim strSoundEx As String
        Dim strC As String
        Dim shoL As Long
        Dim shoJ As Long

        Dim strOldC As String
        Dim strSQL As String
        Dim strLandlordDate As String
        Dim strDate1 As String
        Dim strDate2 As String
        Dim strDate3 As String
        Dim strDate4 As String
        Dim strDate5 As String
        Dim strDate6 As String
        Dim strDate7 As String
        Dim strDate8 As String
        Dim strDate9 As String
        Dim strDate10 As String
        Dim strDate11 As String
        Dim strDate12 As String
        Dim strDate13 As String
        Dim strDate14 As String
        Dim strDate15 As String
        ' The clock is read once here, so every history row and every HistoryDate match below
        ' share exactly this value. RecordStamp values use separate Now.ToUniversalTime() calls
        ' and may differ from it by a few moments.
        Dim dteNow As Date = Date.UtcNow

        Dim shoP As Short
        Dim strNewName4Court As String = ""
        Dim strWhichTable As String

        ' The restore ID is the text of the same instant the history rows are stamped with, so it
        ' can be matched against their HistoryDate.
        m_strDebtor1RestoreID = Trim(CStr(dteNow))

        'does the record exist in DebtorsOther
        strSQL = "SELECT AutoNumber FROM DebtorsOther WHERE IDNumber = '" & txtIdNumber1.Text.Replace("'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        ' ReadData and WriteData take no arguments, so each statement is passed through m_strSQL.
        ' m_strErrorLine gets the source line number of this call from a stack frame built with
        ' file information. That number is 0 when no debug symbols are present.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ReadData()
        ' The result of this first read is taken from m_recSelect. An empty table means no live
        ' row exists, so a row holding only IdNumber and OnlineID is inserted.
        If m_recSelect.Rows.Count = 0 Then
            strSQL = "INSERT INTO DebtorsOther (IdNumber, OnlineID) VALUES ('" & txtIdNumber1.Text.Replace("'", "''") & "', '"
            strSQL = strSQL & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()
        End If

        ' A debtor can have one Name4Court row per account, so the lookup filters on IDNumber,
        ' AccountNumber and OnlineID, skipping rows marked for deletion.
        strSQL = "SELECT RecordID FROM Name4Court WHERE IDNumber = '" & txtIdNumber1.Text.Replace("'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = False or NeedDelete IS NULL)"
        strSQL = strSQL & " AND AccountNumber = '" & m_strAccountNumber & "' AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' m_strWhichRead "1" goes with reading into m_recSelect1, which is the table checked next.
        m_strWhichRead = "1"
        ReadData()
        ' strNewName4Court ends up holding the Name4Court RecordID in both branches: a new one
        ' from NewIDNumber when no row was found, otherwise the first row's stored value. The
        ' later UPDATE and sync rows for Name4Court key on it.
        If m_recSelect1.Rows.Count = 0 Then
            ' NewIDNumber returns nothing directly; its result is read from m_strNewIDNumber right
            ' after the call.
            NewIDNumber()
            strNewName4Court = m_strNewIDNumber
            strSQL = "INSERT INTO Name4Court (IdNumber, RecordID, AccountNumber, RecordStamp, OnlineID)"
            strSQL = strSQL & " VALUES ("
            strSQL = strSQL & "'" & txtIdNumber1.Text.Replace("'", "''") & "'"
            strSQL = strSQL & ", '" & strNewName4Court & "'"
            strSQL = strSQL & ", '" & m_strAccountNumber & "'"
            strSQL = strSQL & ", '" & Now.ToUniversalTime() & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()
        Else
            strNewName4Court = Trim(m_recSelect1.Rows(0)("RecordID").ToString)
        End If

        ' The new-debtor flag is cleared before any insert, so if a later statement fails, a
        ' second save will not try to create the Debtors and Debtorindex rows again.
        If m_shoDebtor1New = 1 Then
            m_shoDebtor1New = 0
            strSQL = "INSERT INTO Debtors (IdNumber, OnlineID) VALUES ('" & txtIdNumber1.Text.Replace("'", "''") & "', '"
            strSQL = strSQL & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            ' Only a new debtor takes its ID from the text box here. For an existing debtor
            ' m_strDebtor1ID must already hold the ID, because every statement from here on keys
            ' on m_strDebtor1ID rather than on txtIdNumber1.
            m_strDebtor1ID = txtIdNumber1.Text
            ' assign a record number to the new debtor
            NewIDNumber()
            strSQL = "INSERT INTO Debtorindex (AccountNumber, IdNumber, RecordStamp, RecordID, OnlineID) VALUES ('"
            strSQL = strSQL & m_strAccountNumber & "', '" & m_strDebtor1ID.Replace("'", "''") & "'"
            strSQL = strSQL & ", '" & Now.ToUniversalTime() & "'"
            strSQL = strSQL & ", '" & m_strNewIDNumber & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            ' make sure debtordindex is on the right computers to sync
            strWhichTable = "Debtorindex"
            ' Deleting the untagged rows for this record and table first means a repeated save
            ' does not pile up duplicates. Rows whose Tagged is non-empty are kept, and new rows
            ' are added next to them.
            strSQL = "DELETE FROM DranoRenRI"
            strSQL = strSQL & " WHERE RecordID = '" & m_strNewIDNumber & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()

            ' One DranoRenRI row is inserted for each configured online user, indexed from 1. With
            ' a count of 0 the loop body never runs and only the delete above takes effect.
            For shoP = 1 To p_shoOnlineUsers(p_shoDataBase)
                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strSQL = strSQL & ") VALUES ("
                strSQL = strSQL & "'" & m_strNewIDNumber & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoP) & "'"
                strSQL = strSQL & ", '" & strWhichTable & "'"
                strSQL = strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteData()
            Next

            ' The display text is "Last, First", or just the last name when the first name is
            ' blank, then 100 spaces, "#" and the ID. For example "Smith, John" plus 100 spaces
            ' and "#A17". The padding pushes the ID past the visible width, while the text after
            ' "#" still carries it.
            strDisplay = Trim(txtD_LAST_NAME1.Text)
            strDisplay2 = Trim(txtD_FIRST_NAME1.Text)
            If strDisplay2 > "" Then
                strDisplay = strDisplay & ", " & strDisplay2
            End If
            strDisplay = strDisplay & Space(100) & "#" & m_strDebtor1ID
            lstDebtorList.Items.Add(strDisplay)
            cboActiveDebtor.Items.Add(strDisplay)
            ' The motion combo gets the plain "First Last" form with no ID suffix. When the first
            ' name is blank, Trim removes the leading space.
            cboMotionJDNames.Items.Add(Trim(txtD_FIRST_NAME1.Text & " " & txtD_LAST_NAME1.Text))
            PopulateDebtorPayCombos()
        End If

        'sound ex code
        For shoJ = 1 To 2
            ' Resetting the previous letter for each name keeps the last name's final letter from
            ' suppressing a code for the first name's second letter.
            strOldC = ""
            ' Pass 1 codes the last name and pass 2 the first name, both upper-cased and trimmed
            ' so the letter tests below match regardless of case.
            If shoJ = 1 Then strEName = UCase(Trim(txtD_LAST_NAME1.Text))
            If shoJ = 2 Then strEName = UCase(Trim(txtD_FIRST_NAME1.Text))
            ' The first letter is kept as a letter and is never coded. Coding starts at the second
            ' character.
            strSoundEx = Strings.Left(strEName, 1)
            If Len(strEName) > 1 Then
                For shoL = 2 To Len(strEName)
                    strC = Mid$(strEName, shoL, 1)
                    If strC <> strOldC Then
                        If strC = "B" Or strC = "P" Or strC = "F" Or strC = "V" Then
                            strSoundEx = strSoundEx & "1"
                        End If
                        If strC = "C" Or strC = "S" Or strC = "G" Or strC = "J" Then
                            strSoundEx = strSoundEx & "2"
                        End If
                        If strC = "K" Or strC = "Q" Or strC = "X" Or strC = "Z" Then
                            strSoundEx = strSoundEx & "2"
                        End If
                        If strC = "D" Or strC = "T" Then
                            strSoundEx = strSoundEx & "3"
                        End If
                        If strC = "L" Then
                            strSoundEx = strSoundEx & "4"
                        End If
                        If strC = "M" Or strC = "N" Then
                            strSoundEx = strSoundEx & "5"
                        End If
                        If strC = "R" Then
                            strSoundEx = strSoundEx & "6"
                        End If
                    End If
                    ' Because the first letter is never stored here, the second letter is always
                    ' coded even when it repeats the first. For "LLOYD", L then L gives 4, O and Y
                    ' nothing, D gives 3, so "L43".
                    strOldC = strC
                Next
            End If
            ' Padding with zeros and cutting to four characters fixes the length. "S53" becomes
            ' "S530", a long result such as "B6252" becomes "B625", and an empty name gives
            ' "0000".
            strSoundEx = strSoundEx & "0000"
            strSoundEx = Strings.Left(strSoundEx, 4)
            If shoJ = 1 Then strSoundExLast = strSoundEx
            If shoJ = 2 Then strSoundExFirst = strSoundEx
        Next

        ' The active box is ticked before the update strings are built, so Active_Debtor is
        ' written as True on every pass below.
        chkActiveDebtor1.Checked = True
        ' When the debtor is marked, the store behind m_ConnectionM gets its own Debtors and
        ' Name4Court rows if it lacks them. Its connection is reopened before each use if it is
        ' closed or broken.
        If chkMarkDebtor1.Checked = True Then
            strSQL = "SELECT Marked FROM Debtors WHERE idnumber = '" & m_strDebtor1ID.Replace("'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
            m_strSQL = strSQL
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ' m_strWhichRead "M" goes with ReadDataM filling m_recSelectM, which is tested next.
            m_strWhichRead = "M"
            ReadDataM()
            If m_recSelectM.Rows.Count = 0 Then
                strSQL = "INSERT INTO Debtors (idnumber, OnlineID) VALUES"
                strSQL = strSQL & " ('" & m_strDebtor1ID.Replace("'", "''") & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteDataM()
            End If
            ' The Name4Court lookup in this store uses the RecordID chosen earlier instead of the
            ' ID and account. When a row is missing it is inserted with that same RecordID, so
            ' both stores share one key.
            strSQL = "SELECT autonumber FROM Name4Court WHERE RecordID = '" & strNewName4Court & "'"
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
            m_strSQL = strSQL
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "M"
            ReadDataM()
            If m_recSelectM.Rows.Count = 0 Then
                strSQL = "INSERT INTO Name4Court (IdNumber, RecordID, AccountNumber, RecordStamp, OnlineID)"
                strSQL = strSQL & " VALUES ("
                strSQL = strSQL & "'" & txtIdNumber1.Text.Replace("'", "''") & "'"
                strSQL = strSQL & ", '" & strNewName4Court & "'"
                strSQL = strSQL & ", '" & m_strAccountNumber & "'"
                strSQL = strSQL & ", '" & Now.ToUniversalTime() & "'"
                strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & ");"
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteDataM()
            End If
        End If

        'update debtors
        For shoL = 1 To 3
            ' Three passes create the timestamped history entries that the next two loops update.
            ' Pass 1 stamps HistoryDate on the Debtors row through WriteData. Pass 2 inserts a new
            ' Debtors row through WriteLocalHistory after making sure m_ConnectionH is open. Pass
            ' 3 inserts one DebtorsH row per online user through WriteMain.
            Select Case shoL
                Case 1
                    ' dteNow is turned into text by the same implicit conversion in every
                    ' statement, so the HistoryDate conditions in the later loops compare against
                    ' the identical text written here.
                    strSQL = "UPDATE Debtors SET HistoryDate = '" & dteNow & "'"
                    strSQL = strSQL & " WHERE IDNumber = '" & m_strDebtor1ID.Replace("'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    strSQL = "INSERT INTO Debtors ("
                    strSQL = strSQL & "IDNumber, HistoryDate, OnlineID"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & m_strDebtor1ID.Replace("'", "''") & "'"
                    strSQL = strSQL & ", '" & dteNow & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ");"
                    If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then GetConnectionH()
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteLocalHistory()
                Case 3
                    For shoP = 1 To p_shoOnlineUsers(p_shoDataBase)
                        strSQL = "INSERT INTO DebtorsH ("
                        strSQL = strSQL & "IDNumber, HistoryDate, OnlineID, WhoFor"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & m_strDebtor1ID.Replace("'", "''") & "'"
                        strSQL = strSQL & ", '" & dteNow & "'"
                        strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoP) & "'"
                        strSQL = strSQL & ");"
                        ' The user entry equal to p_strCompanyID gets no DebtorsH row. All the
                        ' others are written only while p_shoStopWriteH is 0.
                        If p_strOnlineUsers(p_shoDataBase, shoP) <> p_strCompanyID Then
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strSQL
                            If p_shoStopWriteH = 0 Then WriteMain()
                        End If
                    Next
            End Select
        Next

        'update debtors
        For shoL = 1 To 4
            ' Four passes share one SET list. Pass 1 updates Debtors through WriteData, pass 2
            ' updates Debtors through WriteLocalHistory, and pass 3 updates DebtorsH through
            ' WriteMain. Pass 4 sends one Debtors update to both the M and W stores. Only passes 1
            ' to 3 are limited to the row stamped with dteNow.
            Select Case shoL
                Case 1
                    strSQL = "UPDATE Debtors SET"
                Case 2
                    strSQL = "UPDATE Debtors SET"
                Case 3
                    strSQL = "UPDATE DebtorsH SET"
                Case 4
                    strSQL = "UPDATE Debtors SET"
            End Select
            ' A checkbox state joined to the string becomes the literal text True or False in the
            ' SQL. DoNotCall is the one flag written as the text '1' or '0' instead.
            strSQL = strSQL & " Active_Debtor = " & chkActiveDebtor1.Checked
            strSQL = strSQL & ", Marked = " & chkMarkDebtor1.Checked
            ' Values from the m_strTxt fields go into the SQL as they stand. Values read straight
            ' from controls, such as the date boxes, have each single quote doubled on the way in.
            strSQL = strSQL & ", D_LAST_NAME = '" & m_strTxtD_LAST_NAME1 & "'"
            strSQL = strSQL & ", D_FIRST_NAME = '" & m_strTxtD_FIRST_NAME1 & "'"
            strSQL = strSQL & ", D_MAILNAME = '" & m_strTxtD_MAILNAME1 & "'"
            strSQL = strSQL & ", D_ADDRESS = '" & m_strTxtD_ADDRESS1 & "'"
            strSQL = strSQL & ", D_CITY = '" & m_strTxtD_CITY1 & "'"
            strSQL = strSQL & ", D_State = '" & m_strTxtD_State1 & "'"
            strSQL = strSQL & ", D_Zip = '" & m_strTxtD_Zip1 & "'"
            strSQL = strSQL & ", Address_Date = '" & txtAddress_Date1.Text.Replace("'", "''") & "'"
            ' This clears the verified-date box on the form itself, not just in the SQL, whenever
            ' there is no address date or the address is unverified. So the cleared value is also
            ' what the form shows after the save.
            If txtAddress_Date1.Text = "" Or chkVerifiedAddress1.Checked = False Then txtAddress_Verified_Date1.Text = ""
            strSQL = strSQL & ", Address_Verified_Date = '" & txtAddress_Verified_Date1.Text.Replace("'", "''") & "'"
            strSQL = strSQL & ", VerifiedAddress = " & chkVerifiedAddress1.Checked
            strSQL = strSQL & ", SoundExLast = '" & strSoundExLast & "'"
            strSQL = strSQL & ", SoundExFirst = '" & strSoundExFirst & "'"
            strSQL = strSQL & ", Landlord = '" & m_strTxtLandlord1 & "'"
            strLandlordDate = txtLandlor_Date1.Text
            ' A blank landlord date is written as 1/1/1900, so the column always receives a date
            ' string rather than an empty one.
            If strLandlordDate = "" Then strLandlordDate = "1/1/1900"
            strSQL = strSQL & ", Landlord_Date = '" & strLandlordDate.Replace("'", "''") & "'"
            strSQL = strSQL & ", CountyResidence = '" & m_strTxtCountyResidence1 & "'"
            strSQL = strSQL & ", D_PHONE1 = '" & m_strTxtD_PHONE11 & "'"
            strSQL = strSQL & ", Phone1Date = '" & txtPhone1Date1.Text.Replace("'", "''") & "'"
            strSQL = strSQL & ", D_PHONE2 = '" & m_strTxtD_PHONE21 & "'"
            strSQL = strSQL & ", Phone2Date = '" & txtPhone2Date1.Text.Replace("'", "''") & "'"
            strSQL = strSQL & ", D_SSN = '" & m_strTxtD_SSN1 & "'"
            strSQL = strSQL & ", Last4SSN = '" & lblLast4SSN1.Text.Replace("'", "''") & "'"
            strSQL = strSQL & ", D_DOB = '" & txtD_DOB1.Text.Replace("'", "''") & "'"
            strSQL = strSQL & ", D_EMAIL = '" & m_strTxtD_EMAIL1 & "'"
            strSQL = strSQL & ", D_GENDER = '" & txtD_GENDER1.Text.Replace("'", "''") & "'"
            strSQL = strSQL & ", D_DL = '" & m_strTxtD_DL1 & "'"
            strSQL = strSQL & ", D_DL_STATE = '" & m_strTxtD_DL_STATE1 & "'"
            strSQL = strSQL & ", Score1 = '" & m_strTxtScore11 & "'"
            strSQL = strSQL & ", Score2 = '" & m_strTxtScore21 & "'"
            strSQL = strSQL & ", AKA = '" & m_strTxtAKA1 & "'"
            strSQL = strSQL & ", UserDefinedD1 = '" & m_strTxtUserDefinedD11 & "'"
            strSQL = strSQL & ", UserDefinedD2 = '" & m_strTxtUserDefinedD12 & "'"
            strSQL = strSQL & ", UserDefinedD3 = '" & m_strTxtUserDefinedD13 & "'"
            strSQL = strSQL & ", UserDefinedD4 = '" & m_strTxtUserDefinedD14 & "'"
            strSQL = strSQL & ", UserDefinedD5 = '" & m_strTxtUserDefinedD15 & "'"
            strSQL = strSQL & ", UserDefinedD6 = '" & m_strTxtUserDefinedD16 & "'"
            strSQL = strSQL & ", UserDefinedD7 = '" & m_strTxtUserDefinedD17 & "'"
            strSQL = strSQL & ", UserDefinedD8 = '" & m_strTxtUserDefinedD18 & "'"
            strSQL = strSQL & ", UserDefinedD9 = '" & m_strTxtUserDefinedD19 & "'"
            strSQL = strSQL & ", UserDefinedD10 = '" & m_strTxtUserDefinedD110 & "'"
            strSQL = strSQL & ", D_SPOUSE_NAME = '" & m_strTxtD_SPOUSE_NAME1 & "'"
            strSQL = strSQL & ", D_SPOUSE_SSN = '" & m_strTxtD_SPOUSE_SSN1 & "'"
            strSQL = strSQL & ", D_SPOUSE_DOB = '" & txtD_SPOUSE_DOB1.Text.Replace("'", "''") & "'"
            strSQL = strSQL & ", D_SPOUSE_DL = '" & m_strTxtD_SPOUSE_DL1 & "'"
            strSQL = strSQL & ", D_SPOUSE_DL_STATE = '" & m_strTxtD_SPOUSE_DL_STATE1 & "'"
            strSQL = strSQL & ", Remarks = '" & m_strTxtDebtorRemarks1 & "'"
            strSQL = strSQL & ", Dead_End = " & chkDead_End1.Checked
            strSQL = strSQL & ", SSI = " & chkSSI1.Checked
            ' The two tests are exclusive, so exactly one DoNotCall assignment is added.
            If chkDoNotCall1.Checked = True Then strSQL = strSQL & ", DoNotCall = '1'"
            If chkDoNotCall1.Checked = False Then strSQL = strSQL & ", DoNotCall = '0'"
            strSQL = strSQL & ", Active_Payment = " & chkActivePayment1.Checked
            strSQL = strSQL & ", Active_Execution = " & chkActiveExecution1.Checked
            strSQL = strSQL & ", Poss_Execution = " & chkPossExecution1.Checked
            strSQL = strSQL & ", Judgment = " & chkIsJudgment1.Checked
            strSQL = strSQL & ", Collection = " & chkIsCollection1.Checked
            strSQL = strSQL & ", LastResult = '" & cboLastResult1.Text.Replace("'", "''") & "'"
            strSQL = strSQL & ", UpLow = " & chkUpLowD1.Checked
            ' WhoOpened is set to an empty string on every save.
            strSQL = strSQL & ", WhoOpened = ''"
            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
            ' LastDate and RecNum are written only while the Next button is visible. Otherwise
            ' both columns keep their stored values.
            If cmdNext.Visible = True Then
                strSQL = strSQL & ", LastDate = '" & Today & "'"
                strSQL = strSQL & ", RecNum = '0'"
            End If
            strSQL = strSQL & " WHERE idnumber = '" & m_strDebtor1ID.Replace("'", "''") & "'"
            ' On pass 1 the date is delimited with # when either m_shoUseLO or p_shoUseLocalOnline
            ' is 1 for this database, and with quotes otherwise. Passes 2 and 3 always use #. Pass
            ' 4 adds no date condition, so every Debtors row with this ID and OnlineID in the M
            ' and W stores is updated.
            Select Case shoL
                Case 1
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        strSQL = strSQL & " AND HistoryDate = #" & dteNow & "#"
                    Else
                        If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                            strSQL = strSQL & " AND HistoryDate = #" & dteNow & "#"
                        Else
                            strSQL = strSQL & " AND HistoryDate = '" & dteNow & "'"
                        End If
                    End If
                Case 2
                    strSQL = strSQL & " AND HistoryDate = #" & dteNow & "#"
                Case 3
                    strSQL = strSQL & " AND HistoryDate = #" & dteNow & "#"
                Case 4
            End Select
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            Select Case shoL
                Case 1
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteLocalHistory()
                Case 3
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteMain()
                Case 4
                    ' The same statement text is run on the M connection and then on the W
                    ' connection, each reopened first if closed or broken.
                    If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataM()
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()
            End Select
        Next


        'update debtors
        For shoL = 1 To 3
            ' The search flags and dates go into a second set of updates using the same three
            ' targets and the same HistoryDate matching as the first three passes above. There is
            ' no fourth pass here, so the M and W stores do not get these columns.
            Select Case shoL
                Case 1
                    strSQL = "UPDATE Debtors SET"
                Case 2
                    strSQL = "UPDATE Debtors SET"
                Case 3
                    strSQL = "UPDATE DebtorsH SET"
            End Select
            strSQL = strSQL & " NoDoPOESearches = " & chkNoDoPOESearches1.Checked
            strSQL = strSQL & ", NoDoBankSearches = " & chkNoDoBankSearches1.Checked
            strDate1 = txtSkiptrace_Date1.Text
            strDate2 = txtSearch02_Date1.Text
            strDate3 = txtSearch03_Date1.Text
            strDate4 = txtSearch04_Date1.Text
            strDate5 = txtSearch05_Date1.Text
            strDate6 = txtSearch06_Date1.Text
            strDate7 = txtSearch07_Date1.Text
            strDate8 = txtSearch08_Date1.Text
            strDate9 = txtSearch09_Date1.Text
            strDate10 = txtSearch10_Date1.Text
            strDate11 = txtSearch11_Date1.Text
            strDate12 = txtSearch12_Date1.Text
            strDate13 = txtSearch13_Date1.Text
            strDate14 = txtSearch14_Date1.Text
            strDate15 = txtSearch15_Date1.Text
            ' Each blank search date becomes 1/1/1900 before the CDate conversions below. A
            ' non-blank entry that CDate cannot read as a date raises an exception there, after
            ' the statements above have already been written.
            If txtSkiptrace_Date1.Text = "" Then strDate1 = "1/1/1900"
            If txtSearch02_Date1.Text = "" Then strDate2 = "1/1/1900"
            If txtSearch03_Date1.Text = "" Then strDate3 = "1/1/1900"
            If txtSearch04_Date1.Text = "" Then strDate4 = "1/1/1900"
            If txtSearch05_Date1.Text = "" Then strDate5 = "1/1/1900"
            If txtSearch06_Date1.Text = "" Then strDate6 = "1/1/1900"
            If txtSearch07_Date1.Text = "" Then strDate7 = "1/1/1900"
            If txtSearch08_Date1.Text = "" Then strDate8 = "1/1/1900"
            If txtSearch09_Date1.Text = "" Then strDate9 = "1/1/1900"
            If txtSearch10_Date1.Text = "" Then strDate10 = "1/1/1900"
            If txtSearch11_Date1.Text = "" Then strDate11 = "1/1/1900"
            If txtSearch12_Date1.Text = "" Then strDate12 = "1/1/1900"
            If txtSearch13_Date1.Text = "" Then strDate13 = "1/1/1900"
            If txtSearch14_Date1.Text = "" Then strDate14 = "1/1/1900"
            If txtSearch15_Date1.Text = "" Then strDate15 = "1/1/1900"
            strSQL = strSQL & ", Skiptrace_Needed = " & chkSkiptrace_Needed1.Checked
            ' CDate turns the text into a Date, and concatenation turns it back into text in the
            ' current culture's format. So "1/1/1900" may reach the SQL in a different layout than
            ' typed.
            strSQL = strSQL & ", Skiptrace_Date = '" & CDate(strDate1) & "'"
            strSQL = strSQL & ", Search02_Needed = " & chkSearch02_Needed1.Checked
            strSQL = strSQL & ", Search02_Date = '" & CDate(strDate2) & "'"
            strSQL = strSQL & ", Search03_Needed = " & chkSearch03_Needed1.Checked
            strSQL = strSQL & ", Search03_Date = '" & CDate(strDate3) & "'"
            strSQL = strSQL & ", Search04_Needed = " & chkSearch04_Needed1.Checked
            strSQL = strSQL & ", Search04_Date = '" & CDate(strDate4) & "'"
            strSQL = strSQL & ", Search05_Needed = " & chkSearch05_Needed1.Checked
            strSQL = strSQL & ", Search05_Date = '" & CDate(strDate5) & "'"
            strSQL = strSQL & ", Search06_Needed = " & chkSearch06_Needed1.Checked
            strSQL = strSQL & ", Search06_Date = '" & CDate(strDate6) & "'"
            strSQL = strSQL & ", Search07_Needed = " & chkSearch07_Needed1.Checked
            strSQL = strSQL & ", Search07_Date = '" & CDate(strDate7) & "'"
            strSQL = strSQL & ", Search08_Needed = " & chkSearch08_Needed1.Checked
            strSQL = strSQL & ", Search08_Date = '" & CDate(strDate8) & "'"
            strSQL = strSQL & ", Search09_Needed = " & chkSearch09_Needed1.Checked
            strSQL = strSQL & ", Search09_Date = '" & CDate(strDate9) & "'"
            strSQL = strSQL & ", Search10_Needed = " & chkSearch10_Needed1.Checked
            strSQL = strSQL & ", Search10_Date = '" & CDate(strDate10) & "'"
            strSQL = strSQL & ", Search11_Needed = " & chkSearch11_Needed1.Checked
            strSQL = strSQL & ", Search11_Date = '" & CDate(strDate11) & "'"
            strSQL = strSQL & ", Search12_Needed = " & chkSearch12_Needed1.Checked
            strSQL = strSQL & ", Search12_Date = '" & CDate(strDate12) & "'"
            strSQL = strSQL & ", Search13_Needed = " & chkSearch13_Needed1.Checked
            strSQL = strSQL & ", Search13_Date = '" & CDate(strDate13) & "'"
            strSQL = strSQL & ", Search14_Needed = " & chkSearch14_Needed1.Checked
            strSQL = strSQL & ", Search14_Date = '" & CDate(strDate14) & "'"
            strSQL = strSQL & ", Search15_Needed = " & chkSearch15_Needed1.Checked
            strSQL = strSQL & ", Search15_Date = '" & CDate(strDate15) & "'"
            ' IsOrphan is cleared on all three targets, but Ready4Sync is set only on the DebtorsH
            ' pass.
            strSQL = strSQL & ", IsOrphan = False"
            If shoL = 3 Then strSQL = strSQL & ", Ready4Sync = True"
            strSQL = strSQL & " WHERE idnumber = '" & m_strDebtor1ID.Replace("'", "''") & "'"
            Select Case shoL
                Case 1
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        strSQL = strSQL & " AND HistoryDate = #" & dteNow & "#"
                    Else
                        If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                            strSQL = strSQL & " AND HistoryDate = #" & dteNow & "#"
                        Else
                            strSQL = strSQL & " AND HistoryDate = '" & dteNow & "'"
                        End If
                    End If
                Case 2
                    strSQL = strSQL & " AND HistoryDate = #" & dteNow & "#"
                Case 3
                    strSQL = strSQL & " AND HistoryDate = #" & dteNow & "#"
            End Select
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            Select Case shoL
                Case 1
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteLocalHistory()
                Case 3
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteMain()
            End Select
        Next

        'update name4court
        strSQL = "UPDATE Name4Court SET"
        ' The court name is keyed by the Name4Court RecordID found or created near the start. The
        ' one statement built here is run unchanged against three stores.
        strSQL = strSQL & " D_Name4Court = '" & m_strTxtD_Name4Court1 & "'"
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
        strSQL = strSQL & " WHERE RecordID = '" & strNewName4Court & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        For shoL = 1 To 3
            Select Case shoL
                ' Pass 1 uses the main connection through WriteData. Passes 2 and 3 reopen the M
                ' and W connections if needed and write the same Name4Court change there.
                Case 1
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()
                Case 2
                    If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataM()
                Case 3
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteDataW()
            End Select
        Next

        'make sure Name4Court is on the right computers to sync
        strWhichTable = "Name4Court"
        ' Same delete-then-insert rebuild as for Debtorindex, now keyed on the Name4Court
        ' RecordID, so each online user gets one fresh untagged row for this record.
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & strNewName4Court & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteData()

        For shoP = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strNewName4Court & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoP) & "'"
            strSQL = strSQL & ", '" & strWhichTable & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()
        Next

        ' DebtorsOther is updated only through WriteData, on the row checked or created at the
        ' start. Employer, bank, asset and other entries are copied with their date boxes.
        strSQL = "UPDATE DebtorsOther SET"
        strSQL = strSQL & " ENAME = '" & m_strTxtENAME1 & "'"
        strSQL = strSQL & ", EADDRESS = '" & m_strTxtEADDRESS1 & "'"
        strSQL = strSQL & ", EPHONE = '" & m_strTxtEPHONE1 & "'"
        strSQL = strSQL & ", EDATE = '" & txtEDATE1.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", EContact_Name = '" & m_strTxtEContact_Name1 & "'"
        strSQL = strSQL & ", BANKNAME = '" & m_strTxtBANKNAME11 & "'"
        strSQL = strSQL & ", BADDRESS = '" & m_strTxtBADDRESS11 & "'"
        strSQL = strSQL & ", BankPhone = '" & m_strTxtBankPhone11 & "'"
        strSQL = strSQL & ", ROUTINGNUMBER = '" & m_strTxtROUTINGNUMBER11 & "'"
        strSQL = strSQL & ", ACCOUNT = '" & m_strTxtACCOUNT11 & "'"
        strSQL = strSQL & ", BANKDATE = '" & txtBANKDATE11.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", BANKNAME2 = '" & m_strTxtBANKNAME21 & "'"
        strSQL = strSQL & ", BADDRESS2 = '" & m_strTxtBADDRESS21 & "'"
        strSQL = strSQL & ", BankPhone2 = '" & m_strTxtBankPhone21 & "'"
        strSQL = strSQL & ", ROUTINGNUMBER2 = '" & m_strTxtROUTINGNUMBER21 & "'"
        strSQL = strSQL & ", ACCOUNT2 = '" & m_strTxtACCOUNT21 & "'"
        strSQL = strSQL & ", BANKDATE2 = '" & txtBANKDATE21.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", ASSETS = '" & m_strTxtASSETS11 & "'"
        strSQL = strSQL & ", ASSETSDATE = '" & txtASSETSDATE11.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", ASSET2 = '" & m_strTxtASSETS21 & "'"
        strSQL = strSQL & ", ASSET2DATE = '" & txtASSETSDATE21.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", OTHER1 = '" & m_strTxtOTHER11 & "'"
        strSQL = strSQL & ", OTHER1DATE = '" & txtOtherDate11.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", OTHER2 = '" & m_strTxtOTHER21 & "'"
        strSQL = strSQL & ", OTHER2DATE = '" & txtOtherDate21.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", OTHER3 = '" & m_strTxtOTHER31 & "'"
        strSQL = strSQL & ", OTHER3DATE = '" & txtOtherDate31.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", OTHER4 = '" & m_strTxtOTHER41 & "'"
        strSQL = strSQL & ", OTHER4DATE = '" & txtOtherDate41.Text.Replace("'", "''") & "'"
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
        strSQL = strSQL & " WHERE idnumber = '" & m_strDebtor1ID.Replace("'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteData()

        'make sure DebtorsOther is on the right computers to sync
        strWhichTable = "DebtorsOther"
        ' From here on strNewName4Court is reused to hold the quote-doubled debtor ID. This is
        ' safe because the Name4Court RecordID is not needed after the block above.
        strNewName4Court = m_strDebtor1ID.Replace("'", "''")
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & strNewName4Court & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteData()

        ' One sync row per online user for DebtorsOther, keyed on the debtor ID rather than on a
        ' generated RecordID.
        For shoP = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strNewName4Court & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoP) & "'"
            strSQL = strSQL & ", '" & strWhichTable & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()
        Next

        'make sure debtors is on the right computers to sync
        strWhichTable = "Debtors"
        ' The Debtors sync rows use the same debtor-ID key, with only WhichTable telling them
        ' apart from the DebtorsOther rows.
        strNewName4Court = m_strDebtor1ID.Replace("'", "''")
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & strNewName4Court & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteData()

        For shoP = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strNewName4Court & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoP) & "'"
            strSQL = strSQL & ", '" & strWhichTable & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteData()
        Next

        ' Every live LetterTable row for this debtor is collected into m_recSelect2, selected by
        ' m_strWhichRead "2". Each row then has its mailing name and address overwritten with the
        ' values just saved.
        strSQL = "SELECT RecordID FROM LetterTable"
        strSQL = strSQL & " WHERE idnumber = '" & m_strDebtor1ID.Replace("'", "''") & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "2"
        ReadData()
        If m_recSelect2.Rows.Count > 0 Then
            ' shoL is reused as a zero-based row index. With no letter rows the whole block is
            ' skipped.
            For shoL = 0 To m_recSelect2.Rows.Count - 1
                ' strNewName4Court now holds the letter's RecordID, which keys both its update and
                ' its sync rows.
                strNewName4Court = Trim(m_recSelect2.Rows(shoL)("RecordID").ToString)
                strSQL = "UPDATE LetterTable SET"
                strSQL = strSQL & " MailingName = '" & m_strTxtD_MAILNAME1 & "'"
                strSQL = strSQL & ", Address = '" & m_strTxtD_ADDRESS1 & "'"
                strSQL = strSQL & ", City = '" & m_strTxtD_CITY1 & "'"
                strSQL = strSQL & ", State = '" & m_strTxtD_State1 & "'"
                strSQL = strSQL & ", Zip = '" & m_strTxtD_Zip1 & "'"
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime() & "'"
                strSQL = strSQL & " WHERE RecordID = '" & strNewName4Court & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteData()

                'make sure LetterTable is on the right computers to sync
                strWhichTable = "LetterTable"
                ' Each letter's sync rows are rebuilt inside the row loop, so a debtor with three
                ' letters gets three delete-and-insert rounds.
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & strNewName4Court & "'"
                strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strWhichTable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = strSQL
                WriteData()

                For shoP = 1 To p_shoOnlineUsers(p_shoDataBase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & strNewName4Court & "'"
                    strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoP) & "'"
                    strSQL = strSQL & ", '" & strWhichTable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteData()
                Next
            Next
        End If

        ' The change flag is cleared only after every statement has been issued. If an exception
        ' stops the method earlier, the flag stays set.
        m_shoDebtor1Changed = 0
        Cursor.Current = Cursors.Default

    End Sub


End Class
