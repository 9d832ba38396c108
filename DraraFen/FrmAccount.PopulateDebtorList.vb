' Fills the account form's debtor and garnishment lists and its payment, motion and mail-merge
' combos from the debtorindex, debtors and Garnishments tables, and, when m_shoOnShow is 0, resets
' each debtor's Active_Execution flag and queues DranoRenRI rows. Every query is built as text in
' m_strSQL, with m_strWhichRead set to a tag before ReadData, after which the rows are taken from
' the matching m_recSelect table; writes go through WriteData, with m_lngReturn checked
' afterwards. List entries carry their record ID after a trailing '#' behind wide space padding,
' and later code recovers the ID as the text after the last '#'. The garnishee entries in the
' payment combos come from lstGarnishmentList as it stands when PopulateDebtorPayCombos runs, and
' PopGarnishmentList's flag reset uses whatever lstDebtorList holds at that moment.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds lstDebtorList and cboMotionJDNames for m_strAccountNumber: one query lists the
    ''' account's debtor IDs, then one query per ID fetches the names, and PopulateDebtorPayCombos
    ''' runs last so the payment combos are rebuilt from the new list. An ID with no matching live
    ''' debtors row is skipped and appears in neither control.
    ''' </summary>
    Private Sub PopulateDebtorList()
        Dim lngDInd As Long
        Dim strFirst As String
        Dim strLast As String
        Dim strDebtorName As String
        Dim strDebtorNameID As String
        Dim strID As String
        Dim strIDNumber As String

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        lstDebtorList.Items.Clear()
        cboMotionJDNames.Items.Clear()

        ' Only live index rows count: NeedDelete must be False or NULL, and the row must belong to
        ' the current database's OnlineID. Single quotes are doubled in each value so it stays
        ' inside its SQL string literal.
        strID = "SELECT idnumber FROM debtorindex"
        strID = strID & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strID = strID & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strID = strID & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strSQL = strID
        ' StackFrame(True) captures file information, so GetFileLineNumber gives this line's
        ' number when debug symbols are present and 0 otherwise; the value is stored before every
        ' read and write in this file.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' The rows of this read are taken from m_recSelect1 below.
        m_strWhichRead = "1"
        Call ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            ' Each inner read below runs while this loop is still indexing m_recSelect1, so the
            ' read tagged "2" must leave m_recSelect1 untouched.
            For lngDInd = 0 To m_recSelect1.Rows.Count - 1
                strIDNumber = Trim(m_recSelect1.Rows(lngDInd)("idnumber").ToString)

                ' ** Get debtor name
                strID = "SELECT D_last_NAME, d_first_name FROM debtors"
                strID = strID & " WHERE idnumber = '" & Replace(strIDNumber, "'", "''") & "'"
                strID = strID & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
                strID = strID & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                m_strSQL = strID
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "2"
                Call ReadData()

                ' Only the first matching debtors row is used; further rows with the same ID are
                ' ignored.
                If m_recSelect2.Rows.Count > 0 Then
                    strLast = Trim(m_recSelect2.Rows(0)("D_last_NAME").ToString)
                    strDebtorName = strLast
                    strFirst = Trim(m_recSelect2.Rows(0)("d_first_name").ToString)
                    strDebtorNameID = strFirst
                    ' The comma and first name are added only when a first name exists, so a
                    ' debtor with only a last name is listed as the bare last name.
                    If strFirst > "" Then
                        strDebtorName = strDebtorName & ", " & strFirst
                        strDebtorNameID = strDebtorNameID & " "
                    End If
                    ' Worked example: last name Doe, first name Jo and ID D7 give "Doe, Jo"
                    ' followed by 100 spaces and "#D7", a 110-character entry; the padding moves
                    ' the ID far to the right of the name, and the ID is later recovered as the
                    ' text after the last '#'.
                    strDebtorName = strDebtorName & Space(100) & "#" & strIDNumber
                    strDebtorNameID = strDebtorNameID & strLast & Space(20) & "#"
                    strDebtorNameID = strDebtorNameID & strIDNumber
                    lstDebtorList.Items.Add(strDebtorName)
                    ' The motion combo gets the "First Last" form without an ID, for example "Jo
                    ' Doe"; with no first name the entry starts with a space.
                    strDebtorName = strFirst
                    strDebtorName = strDebtorName & " " & strLast
                    cboMotionJDNames.Items.Add(strDebtorName)
                End If
            Next
        End If

        ' Runs after the list is complete, because the payment combos are derived from
        ' lstDebtorList's entries.
        Call PopulateDebtorPayCombos()

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Rebuilds the five debtor-payment combos, CboDebtorName5 and cboPaidID. Every name added to
    ''' the payment combos is matched by an ID added to cboPaidID in the same step, so item i of any
    ''' payment combo corresponds to cboPaidID item i. Debtors are added first, then garnishees of
    ''' active garnishments.
    ''' </summary>
    Private Sub PopulateDebtorPayCombos()
        Dim lngDInd As Long
        Dim lngG As Long
        Dim shoInd As Short
        Dim strDefendants As String
        Dim strFirst As String
        Dim strLast As String
        Dim strDebtorName As String
        Dim strDebtorNameID As String
        Dim strJDName As String
        Dim strJDNameID As String
        Dim strGarnisheeIdNumber As String

        cboDebtorPay1.Items.Clear()
        cboDebtorPay2.Items.Clear()
        cboDebtorPay3.Items.Clear()
        cboDebtorPay4.Items.Clear()
        cboDebtorPay5.Items.Clear()
        CboDebtorName5.Items.Clear()
        cboPaidID.Items.Clear()

        ' The shared empty string gives every combo an empty first item, keeping index 0 aligned
        ' across the payment combos and cboPaidID.
        strDefendants = ""

        cboDebtorPay1.Items.Add(strDefendants)
        cboDebtorPay2.Items.Add(strDefendants)
        cboDebtorPay3.Items.Add(strDefendants)
        cboDebtorPay4.Items.Add(strDefendants)
        cboDebtorPay5.Items.Add(strDefendants)

        cboPaidID.Items.Add(strDefendants)

        CboDebtorName5.Items.Add(strDefendants)

        ' ** Judgment Debtor(s) list; strDefendants is displayed in list,
        ' ** strDebtorNameID is not.
        shoInd = lstDebtorList.Items.Count
        If shoInd > 0 Then
            For lngDInd = 0 To shoInd - 1
                ' CboDebtorName5 receives the full stored entry, padding and "#ID" included, and
                ' also receives empty entries, which the payment combos skip.
                strDefendants = lstDebtorList.Items(lngDInd)
                CboDebtorName5.Items.Add(strDefendants)
                If strDefendants > "" Then
                    strDebtorNameID = lstDebtorList.Items(lngDInd)
                    ' Each pass drops everything up to and including the first '#', so after the
                    ' loop only the text after the last '#' remains: the 110-character example
                    ' leaves "D7". A non-empty entry must contain a '#'; without one the string
                    ' stays whole and the Left call below gets a length of -1, which throws.
                    Do
                        strDebtorNameID = Strings.Right(strDebtorNameID, Len(strDebtorNameID) - InStr(strDebtorNameID, "#"))
                    Loop Until InStr(strDebtorNameID, "#") = 0
                    ' Removes the ID and its '#' from the end: for the example, Len(ID)+1 is 3, so
                    ' Left keeps 107 characters, and Trim then strips the 100 spaces, leaving
                    ' "Doe, Jo".
                    strDefendants = Strings.Left(strDefendants, Len(strDefendants) - (Len(strDebtorNameID) + 1))
                    strDefendants = Trim(strDefendants)
                    cboDebtorPay1.Items.Add(strDefendants)
                    cboDebtorPay2.Items.Add(strDefendants)
                    cboDebtorPay3.Items.Add(strDefendants)
                    cboDebtorPay4.Items.Add(strDefendants)
                    cboDebtorPay5.Items.Add(strDefendants)
                    ' The ID goes to cboPaidID in the same iteration as the name, which keeps
                    ' cboPaidID parallel with the payment combos.
                    cboPaidID.Items.Add(strDebtorNameID)
                End If
            Next
        End If

        ' ** Garnishee(s) list.
        shoInd = lstGarnishmentList.Items.Count
        If shoInd > 0 Then
            For lngG = 0 To shoInd - 1
                strDefendants = lstGarnishmentList.Items(lngG)
                ' lstGarnisheeIdNumbers is read at the same position, so it must hold one item per
                ' lstGarnishmentList item in the same order, as PopGarnishmentList fills them; a
                ' shorter list makes this index out of range.
                strGarnisheeIdNumber = lstGarnisheeIdNumbers.Items(lngG)
                If strDefendants > "" Then
                    strJDNameID = lstGarnishmentList.Items(lngG)
                    ' Entries from PopGarnishmentList are a 10-character date, 3 spaces, a
                    ' 35-character name, 3 spaces, "Active" or 6 spaces, 150 spaces, "#" and the
                    ' ID. Dropping the first 10 characters removes the date; dropping the last 30
                    ' removes "#", the ID and padding when the ID is at most 29 characters, and
                    ' Trim leaves the name followed, if active, by 3 spaces and "Active".
                    strJDNameID = Strings.Right(strJDNameID, Len(strJDNameID) - 10)
                    strJDNameID = Trim(Strings.Left(strJDNameID, Len(strJDNameID) - 30))
                    ' Strip out the word "Active" if the garnishment is active.
                    ' The list entry has:  Issue date, garnishee name, and "Active"
                    Dim intActive As Short
                    intActive = 1
                    ' The 7-character test includes the leading space and ignores case, so "Name
                    ' Active" matches and removing 7 characters leaves the name plus two spaces,
                    ' which the Trim below removes.
                    If UCase(Strings.Right(strJDNameID, 7)) = " ACTIVE" Then
                        strJDNameID = Strings.Left(strJDNameID, Len(strJDNameID) - 7)
                    Else
                        intActive = 0
                    End If
                    strJDNameID = Trim(strJDNameID)
                    ' A garnishee name equal to the text in txtD_LAST_NAME1 or txtD_LAST_NAME2
                    ' gets a "(G) " prefix; once prefixed, the text normally no longer equals a
                    ' plain last name, so the second test does not add a second prefix.
                    If strJDNameID = txtD_LAST_NAME1.Text Then
                        strJDNameID = "(G) " & strJDNameID
                    End If
                    If strJDNameID = txtD_LAST_NAME2.Text Then
                        strJDNameID = "(G) " & strJDNameID
                    End If

                    ' ** strJDNameID is at bottom of list, and we're using it "for display only."
                    If intActive = 1 Then
                        cboDebtorPay1.Items.Add(strJDNameID)
                        cboDebtorPay2.Items.Add(strJDNameID)
                        cboDebtorPay3.Items.Add(strJDNameID)
                        cboDebtorPay4.Items.Add(strJDNameID)
                        cboDebtorPay5.Items.Add(strJDNameID)
                        cboPaidID.Items.Add(strGarnisheeIdNumber)
                    End If
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Fills the garnishment lists and merge combos and sets the Active Execution checkboxes. When
    ''' m_shoOnShow is 0, it also updates the Debtors Active_Execution flags and queues DranoRenRI
    ''' rows.
    ''' </summary>
    Private Sub PopGarnishmentList()
        Dim strGarnishee As String
        Dim strDisplay As String
        Dim strGName As String
        Dim strDates As String
        Dim strGID As String
        Dim lngG As Long
        Dim lngGN As Long
        Dim lngDN As Long
        Dim lngDInd As Long
        Dim msg As DialogResult
        Dim strActiveGarnish As String
        Dim lngGarnID As Long
        Dim shoInd As Short
        Dim shoDebtor As Short
        Dim blnActive As Boolean
        Dim strDebtorIDs(4) As String
        Dim strLast As String
        Dim strFirst As String
        Dim strDebtorNameID As String
        Dim strID As String
        Dim strSQL As String
        Dim strStartDate As String
        Dim strActive As String
        Dim strGarnisheeIdNumber As String

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' lstGarnishmentList and lstGarnisheeIdNumbers get one item each per row below, with no
        ' blank first entry, and stay parallel; PopulateDebtorPayCombos relies on that pairing.
        lstGarnishmentList.Items.Clear()
        lstGarnisheeIdNumbers.Items.Clear()
        lstMergeGarnIDList.Items.Clear()
        lstMergeGarnNameList.Items.Clear()

        ' ** Mail merge garn list on Int[18-25] combos.
        cboMergeGarnName181.Items.Clear()
        cboMergeGarnName191.Items.Clear()
        cboMergeGarnName201.Items.Clear()
        cboMergeGarnName211.Items.Clear()
        cboMergeGarnName221.Items.Clear()
        cboMergeGarnName231.Items.Clear()
        cboMergeGarnName241.Items.Clear()
        cboMergeGarnName251.Items.Clear()
        cboMergeGarnName182.Items.Clear()
        cboMergeGarnName192.Items.Clear()
        cboMergeGarnName202.Items.Clear()
        cboMergeGarnName212.Items.Clear()
        cboMergeGarnName222.Items.Clear()
        cboMergeGarnName232.Items.Clear()
        cboMergeGarnName242.Items.Clear()
        cboMergeGarnName252.Items.Clear()

        ' ** Blank entries.
        lstMergeGarnIDList.Items.Add("")
        lstMergeGarnNameList.Items.Add("")
        cboMergeGarnName181.Items.Add("")
        cboMergeGarnName191.Items.Add("")
        cboMergeGarnName201.Items.Add("")
        cboMergeGarnName211.Items.Add("")
        cboMergeGarnName221.Items.Add("")
        cboMergeGarnName231.Items.Add("")
        cboMergeGarnName241.Items.Add("")
        cboMergeGarnName251.Items.Add("")
        cboMergeGarnName182.Items.Add("")
        cboMergeGarnName192.Items.Add("")
        cboMergeGarnName202.Items.Add("")
        cboMergeGarnName212.Items.Add("")
        cboMergeGarnName222.Items.Add("")
        cboMergeGarnName232.Items.Add("")
        cboMergeGarnName242.Items.Add("")
        cboMergeGarnName252.Items.Add("")

        strID = "SELECT IdNumber, StartDate, GarnisheeName, ActiveGarnishment, GarnDoSearch, GarnisheeIdNumber"
        strID = strID & " FROM Garnishments"
        strID = strID & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strID = strID & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        strID = strID & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' Newest StartDate first, so the lists and combos show the latest garnishment at the top.
        strID = strID & " ORDER BY StartDate DESC;"

        m_strSQL = strID
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Rows are read from m_recSelectGarn; the second query below reuses the same tag and
        ' replaces these rows once this loop is done.
        m_strWhichRead = "Garn"
        Call ReadData()

        ' The notice is hidden first and shown again only if a row of this account qualifies as
        ' active.
        lblActiveGarnishmentNotice.Visible = False
        If m_recSelectGarn.Rows.Count > 0 Then
            For lngG = 0 To m_recSelectGarn.Rows.Count - 1

                strID = Trim(m_recSelectGarn.Rows(lngG)("IdNumber").ToString)
                strGarnisheeIdNumber = Trim(m_recSelectGarn.Rows(lngG)("GarnisheeIdNumber").ToString)
                strStartDate = Trim(m_recSelectGarn.Rows(lngG)("StartDate").ToString)
                strGarnishee = Trim(m_recSelectGarn.Rows(lngG)("GarnisheeName").ToString)
                strActive = Trim(m_recSelectGarn.Rows(lngG)("ActiveGarnishment").ToString)

                ' A garnishment counts as Active for display when ActiveGarnishment or
                ' GarnDoSearch reads as "True", compared case-insensitively; a NULL column gives
                ' an empty string and counts as not set.
                shoInd = 0
                If UCase(strActive) = "TRUE" Then
                    shoInd = 1
                End If
                strActive = Trim(m_recSelectGarn.Rows(lngG)("GarnDoSearch").ToString)

                If UCase(strActive) = "TRUE" Then
                    shoInd = 1
                End If

                If shoInd = 1 Then
                    lblActiveGarnishmentNotice.Visible = True
                    strActive = "Active"
                Else
                    ' Six spaces, the length of "Active", keep every entry the same width whether
                    ' or not it is active.
                    strActive = "      "
                End If

                strDates = strStartDate

                ' A non-empty StartDate goes through CDate and back to text, so it shows in the
                ' current culture's date format, with the time omitted when it is midnight; text
                ' that is not a date makes CDate throw.
                If strDates > "" Then
                    strDates = CDate(strDates)
                End If
                ' ** Garnishment list on Misc Notes tab; display strGarnishee, store strID.
                strGName = strDates & Space(20)
                strGName = Strings.Left(strGName, 10)
                strGarnishee = strGarnishee & Space(40)
                strGarnishee = Strings.Left(strGarnishee, 35)
                strDisplay = strGName & Space(3) & strGarnishee & Space(3) & strActive
                strDisplay = strDisplay & Space(150) & "#" & strID
                lstGarnishmentList.Items.Add(strDisplay)
                ' ** Garnishee ID Numbers for Mailmerge.
                lstGarnisheeIdNumbers.Items.Add(strGarnisheeIdNumber)

                ' ** Garnishment list on Int 181-251
                lstMergeGarnIDList.Items.Add(strID)
                ' Merge entries use only the 57-character visible text; the ID is kept in
                ' lstMergeGarnIDList at the same index.
                lstMergeGarnNameList.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName181.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName191.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName201.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName211.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName221.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName231.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName241.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName251.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName182.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName192.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName202.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName212.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName222.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName232.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName242.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)
                cboMergeGarnName252.Items.Add(strGName & Space(3) & strGarnishee & Space(3) & strActive)

            Next
        End If

        ' Database writes happen only when m_shoOnShow is 0; otherwise the method only refills
        ' controls and checkboxes. Flags are reset in two passes: first every listed debtor's
        ' Active_Execution is cleared, then the check below sets it again for debtors on an active
        ' garnishment, so this pass must come first.
        If m_shoOnShow = 0 Then
            ' ** Make sure the debtors in this account are flagged.
            If lstDebtorList.Items.Count > 0 Then
                For lngDN = 1 To lstDebtorList.Items.Count
                    strID = lstDebtorList.Items(lngDN - 1).ToString
                    ' Same '#' stripping as in PopulateDebtorPayCombos: strID ends as the debtor
                    ' ID after the last '#'.
                    Do
                        strID = Strings.Right(strID, Len(strID) - InStr(strID, "#"))
                    Loop Until InStr(strID, "#") = 0

                    ' Clears the flag only where it is currently True, so debtors already cleared
                    ' are not rewritten. RecordStamp is written as the text of the current UTC
                    ' time in the current culture's format.
                    strSQL = "UPDATE Debtors SET"
                    strSQL = strSQL & " Active_Execution = False"
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    strSQL = strSQL & " WHERE IDNumber = '" & Replace(strID, "'", "''") & "'"
                    strSQL = strSQL & " AND Active_Execution = True"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    Call WriteData()
                    ' DranoRenRI rows are queued only when WriteData leaves m_lngReturn above zero
                    ' after this update.
                    If m_lngReturn > 0 Then
                        ' ** Update DranoRenRI.
                        Dim strTable As String
                        Dim strPK As String
                        Dim shoUser As Short

                        ' ** Note: The Accounts module will have already cleaned up DranoRenRI, so we
                        ' ** don't NEED to check for existing records in that table.

                        strTable = "Debtors"
                        strPK = strID

                        ' Untagged DranoRenRI rows for this debtor are removed before new ones are
                        ' inserted, so repeated runs do not pile up duplicates; rows with a
                        ' non-empty Tagged value stay.
                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & Replace(strPK, "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                        strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        Call WriteData()

                        ' One row per online user of the current database, users 1 through
                        ' p_shoOnlineUsers; with a count of 0 nothing is inserted. A debtor
                        ' cleared here and set again below goes through this delete-and-insert
                        ' twice.
                        For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & Replace(strPK, "'", "''") & "'"
                            strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                            strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoUser), "'", "''") & "'"
                            strSQL = strSQL & ", '" & strTable & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strSQL
                            Call WriteData()
                        Next
                    End If
                Next
            End If
        End If

        ' ** Check each garnishment in this account to see if the Active_Execution checkbox will be checked.
        strSQL = "SELECT ActiveGarnishment, DebtorID1, DebtorID2, DebtorID3, DebtorID4 FROM Garnishments"
        strSQL = strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        strSQL = strSQL & " AND (ActiveGarnishment = True"
        strSQL = strSQL & " OR GarnDoSearch = True)"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "Garn"
        Call ReadData()

        ' ** Start with the checkboxes unchecked.
        chkActiveExecution.Checked = False
        chkActiveExecution1.Checked = False
        chkActiveExecution2.Checked = False

        If m_recSelectGarn.Rows.Count > 0 Then
            For lngG = 0 To m_recSelectGarn.Rows.Count - 1
                blnActive = False
                strGarnishee = Trim(m_recSelectGarn.Rows(lngG)("ActiveGarnishment").ToString)
                If UCase(strGarnishee) = UCase("True") Then blnActive = True
                ' Slots 1 to 4 of strDebtorIDs hold the four debtor columns and slot 0 is unused;
                ' NULL columns become empty strings, which the loop skips.
                strDebtorIDs(1) = Trim(m_recSelectGarn.Rows(lngG)("DebtorID1").ToString)
                strDebtorIDs(2) = Trim(m_recSelectGarn.Rows(lngG)("DebtorID2").ToString)
                strDebtorIDs(3) = Trim(m_recSelectGarn.Rows(lngG)("DebtorID3").ToString)
                strDebtorIDs(4) = Trim(m_recSelectGarn.Rows(lngG)("DebtorID4").ToString)

                If blnActive = True Then
                    ' ** Debtors Involved in Execution.
                    chkActiveExecution.Checked = True
                End If

                ' ** See if this garn is active or not and which (if either) account debtor is subject to it.
                For shoDebtor = 1 To 4
                    If strDebtorIDs(shoDebtor) > "" Then
                        ' chkActiveExecution1 and chkActiveExecution2 become checked when
                        ' m_strDebtor1ID or m_strDebtor2ID appears in any of the four slots of an
                        ' active garnishment.
                        If strDebtorIDs(shoDebtor) = m_strDebtor1ID And blnActive = True Then
                            chkActiveExecution1.Checked = True
                        End If
                        If strDebtorIDs(shoDebtor) = m_strDebtor2ID And blnActive = True Then
                            chkActiveExecution2.Checked = True
                        End If
                        ' Every non-empty debtor ID on an active garnishment is flagged, including
                        ' IDs that match neither m_strDebtor1ID nor m_strDebtor2ID.
                        If m_shoOnShow = 0 And blnActive = True Then
                            ' ** If this garnishment is active, make sure each debtor is flagged.
                            strSQL = "UPDATE Debtors SET"
                            strSQL = strSQL & " Active_Execution = True"
                            strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                            strSQL = strSQL & " WHERE IDNumber = '" & Replace(strDebtorIDs(shoDebtor), "'", "''") & "'"
                            ' Sets the flag only where it is False or NULL, so for a debtor on
                            ' several active garnishments the update matches a row only for the
                            ' first one reached.
                            strSQL = strSQL & " AND (Active_Execution = False OR Active_Execution IS NULL)"
                            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strSQL
                            Call WriteData()
                            If m_lngReturn > 0 Then
                                ' ** Update DranoRenRI.
                                Dim strTable As String
                                Dim strPK As String
                                Dim shoUser As Short

                                ' ** Note: The Accounts module will have already cleaned up DranoRenRI, so we
                                ' ** don't NEED to check for existing records in that table.

                                strTable = "Debtors"
                                ' The same DranoRenRI delete-then-insert as in the clearing pass,
                                ' here keyed by the debtor ID from this garnishment slot.
                                strPK = strDebtorIDs(shoDebtor)

                                strSQL = "DELETE FROM DranoRenRI"
                                strSQL = strSQL & " WHERE RecordID = '" & Replace(strPK, "'", "''") & "'"
                                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                                strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
                                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                m_strSQL = strSQL
                                Call WriteData()

                                For shoUser = 1 To p_shoOnlineUsers(p_shoDataBase)
                                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                    strSQL = strSQL & ") VALUES ("
                                    strSQL = strSQL & "'" & Replace(strPK, "'", "''") & "'"
                                    strSQL = strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
                                    strSQL = strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoUser), "'", "''") & "'"
                                    strSQL = strSQL & ", '" & strTable & "'"
                                    strSQL = strSQL & ");"
                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                    m_strSQL = strSQL
                                    Call WriteData()
                                Next
                            End If
                        End If
                    End If
                Next
            Next
        End If

        ' The payment combos are not rebuilt here, so their garnishee entries change only when
        ' PopulateDebtorPayCombos runs again.
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

End Class
