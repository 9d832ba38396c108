' Form logic for one garnishee record. It doubles apostrophes in the edit boxes, clears, enables
' or disables the inputs, loads a garnishee by IdNumber together with its garnishments, manages
' the WhoOpened record lock, and fills a list of all garnishee names. Every query follows the same
' order: build the text into m_strSQL, set m_strWhichRead and m_strErrorLine, call ReadData,
' ReadOnline or WriteOnline, then read any rows from m_recSelect1. Because each read reuses
' m_recSelect1, values from one query must be taken before the next query runs. PopulateFields
' reads txtIdNumber, so that box must be filled before it is called.
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmGarnishees
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' User ID read from the WhoOpened column in PopulateFields. It is empty when no row was found
    ''' or the column was blank, and it is compared with the current user to decide whether the
    ''' record is locked.
    ''' </summary>
    Private m_strWhoOpened As String

#Region "TopOfTheClass"


    ''' <summary>
    ''' Doubles every apostrophe in twelve text boxes and writes the result back, so "O'Brien"
    ''' becomes "O''Brien". txtIdNumber is not touched. A box is rewritten only when it holds an
    ''' apostrophe, and a second call doubles again, turning "O''Brien" into "O''''Brien".
    ''' </summary>
    Private Sub CheckGarnishees()

        Dim l_strString As String

        Dim l_strWords As String
        Dim l_strLetter As String
        Dim l_lngStringCount As Long

        ' The wait cursor stays on while the boxes are processed and is put back to the default at
        ' the end.
        Cursor.Current = Cursors.WaitCursor

        ' The trimmed text is written back only inside the If, so a box with no apostrophe keeps
        ' its leading and trailing spaces.
        l_strString = Trim(txtListName.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                ' Mid is 1-based, which is why the loop runs from 1 to Len. An empty trimmed
                ' string never reaches here, because InStr returns 0 for it.
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    ' An extra apostrophe goes in ahead of the original one, so each single quote
                    ' becomes two. The same pattern repeats for every box below.
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtListName.Text = l_strWords
        End If

        l_strString = Trim(txtFullName.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtFullName.Text = l_strWords
        End If

        l_strString = Trim(txtAddress1.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtAddress1.Text = l_strWords
        End If

        l_strString = Trim(txtAddress2.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtAddress2.Text = l_strWords
        End If

        l_strString = Trim(txtContact.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtContact.Text = l_strWords
        End If

        l_strString = Trim(txtPhone1.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtPhone1.Text = l_strWords
        End If

        l_strString = Trim(txtPhone2.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtPhone2.Text = l_strWords
        End If

        l_strString = Trim(txtCell.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtCell.Text = l_strWords
        End If

        l_strString = Trim(txtFax.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtFax.Text = l_strWords
        End If

        l_strString = Trim(txtWebSite.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtWebSite.Text = l_strWords
        End If

        l_strString = Trim(txtEmail.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtEmail.Text = l_strWords
        End If

        l_strString = Trim(txtNotes.Text)
        If InStr(l_strString, "'") > 0 Then
            l_strWords = ""
            For l_lngStringCount = 1 To Len(l_strString)
                l_strLetter = Mid(l_strString, CInt(l_lngStringCount), 1)
                If l_strLetter = "'" Then
                    l_strWords = l_strWords & "'"
                End If
                l_strWords = l_strWords & l_strLetter
            Next l_lngStringCount
            txtNotes.Text = l_strWords
        End If

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Resets the form to a blank record. It empties every box including the ID, unchecks all seven
    ''' check boxes, disables both link labels and Save, and sets both change flags to zero.
    ''' </summary>
    Private Sub ClearFields()

        txtListName.Text = ""
        txtFullName.Text = ""
        txtContact.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtPhone1.Text = ""
        txtPhone2.Text = ""
        txtCell.Text = ""
        txtFax.Text = ""
        txtWebSite.Text = ""
        txtEmail.Text = ""
        txtNotes.Text = ""
        txtIdNumber.Text = ""
        chkGroup1.Checked = False
        chkGroup2.Checked = False
        chkGroup3.Checked = False
        chkGroup4.Checked = False
        chkGroup5.Checked = False
        chkGroup6.Checked = False
        chkUpLow.Checked = False
        LinkLabel3.Enabled = False
        LinkLabel1.Enabled = False
        ' These flags are set back to 0 here and again in PopulateFields after a load, always
        ' alongside disabling cmdSave.
        m_shoAddressChanged = 0
        m_shoIDFieldsChanged = 0
        cmdSave.Enabled = False

        ' DoEvents lets pending window messages run, so the cleared controls repaint before the
        ' caller goes on.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Enables every input. Each link label is turned on only when its box, after trimming, is not
    ''' empty.
    ''' </summary>
    Private Sub EnableFields()

        txtFullName.Enabled = True
        txtListName.Enabled = True
        txtContact.Enabled = True
        txtAddress1.Enabled = True
        txtAddress2.Enabled = True
        txtPhone1.Enabled = True
        txtPhone2.Enabled = True
        txtCell.Enabled = True
        txtFax.Enabled = True
        txtWebSite.Enabled = True
        txtEmail.Enabled = True
        txtNotes.Enabled = True
        txtIdNumber.Enabled = True
        chkGroup1.Enabled = True
        chkGroup2.Enabled = True
        chkGroup3.Enabled = True
        chkGroup4.Enabled = True
        chkGroup5.Enabled = True
        chkGroup6.Enabled = True
        chkUpLow.Enabled = True
        ' Comparing a string > "" is true for any non-empty string, so the check means "has text
        ' after Trim".
        If Trim(txtWebSite.Text) > "" Then
            LinkLabel3.Enabled = True
        End If

        If Trim(txtEmail.Text) > "" Then
            LinkLabel1.Enabled = True
        End If
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Disables every input. Unlike EnableFields, it turns off both link labels without checking
    ''' their boxes.
    ''' </summary>
    Private Sub DisableFields()

        txtListName.Enabled = False
        txtFullName.Enabled = False
        txtContact.Enabled = False
        txtAddress1.Enabled = False
        txtAddress2.Enabled = False
        txtPhone1.Enabled = False
        txtPhone2.Enabled = False
        txtCell.Enabled = False
        txtFax.Enabled = False
        txtWebSite.Enabled = False
        txtEmail.Enabled = False
        txtNotes.Enabled = False
        txtIdNumber.Enabled = False
        chkGroup1.Enabled = False
        chkGroup2.Enabled = False
        chkGroup3.Enabled = False
        chkGroup4.Enabled = False
        chkGroup5.Enabled = False
        chkGroup6.Enabled = False
        chkUpLow.Enabled = False
        LinkLabel3.Enabled = False
        LinkLabel1.Enabled = False
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Loads the garnishee whose IdNumber is in txtIdNumber. It claims or reports the WhoOpened
    ''' lock, then rebuilds lstGarnishments from that garnishee's garnishments, newest start date
    ''' first.
    ''' </summary>
    Private Sub PopulateFields()

        Dim l_strSQL As String
        Dim l_strInput As String
        Dim l_StartDate As String
        Dim l_AccountNumber As String
        Dim l_Name1 As String


        Dim l_Count As Long
        Dim l_ActiveGarnishment As Short
        Dim l_Results As String
        Dim l_ACTIVEGARN As String

        l_strSQL = "SELECT Garnishees.* FROM Garnishees"
        ' Apostrophes in the ID are doubled so the value stays inside the quoted SQL literal.
        l_strSQL = l_strSQL & " WHERE IdNumber = '" & Replace(txtIdNumber.Text, "'", "''") & "'"
        l_strSQL = l_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' OnlineID limits the query to the entry for the current database index p_shoDataBase. The
        ' NeedDelete test treats NULL the same as FALSE.
        l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = l_strSQL
        ' This records the current source line for error reporting. Without debug symbols
        ' GetFileLineNumber returns 0.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        ' With no garnishee row, field filling, the lock check and the change-flag reset are all
        ' skipped, but the garnishments list is still rebuilt.
        If m_recSelect1.Rows.Count <= 0 Then GoTo SkipFields

        l_strInput = Trim(m_recSelect1.Rows(0).Item("ListName").ToString)
        ' A box is overwritten only when the column has text. A blank column leaves whatever the
        ' box already held, so ClearFields must run first for a clean load.
        If l_strInput > "" Then txtListName.Text = l_strInput
        l_strInput = Trim(m_recSelect1.Rows(0).Item("FullName").ToString)
        If l_strInput > "" Then txtFullName.Text = l_strInput
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Contact").ToString)
        If l_strInput > "" Then txtContact.Text = l_strInput
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Address1").ToString)
        If l_strInput > "" Then txtAddress1.Text = l_strInput
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Address2").ToString)
        If l_strInput > "" Then txtAddress2.Text = l_strInput
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Phone1").ToString)
        If l_strInput > "" Then txtPhone1.Text = l_strInput
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Phone2").ToString)
        If l_strInput > "" Then txtPhone2.Text = l_strInput
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Cell").ToString)
        If l_strInput > "" Then txtCell.Text = l_strInput
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Fax").ToString)
        If l_strInput > "" Then txtFax.Text = l_strInput
        l_strInput = Trim(m_recSelect1.Rows(0).Item("WebSite").ToString)
        If l_strInput > "" Then txtWebSite.Text = l_strInput
        ' The link label follows the box content, which may be left over from before when the
        ' column was blank.
        If txtWebSite.Text > "" Then
            LinkLabel3.Enabled = True
        End If
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Email").ToString)
        If l_strInput > "" Then txtEmail.Text = l_strInput
        If txtEmail.Text > "" Then
            LinkLabel1.Enabled = True
        End If
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Notes").ToString)
        If l_strInput > "" Then txtNotes.Text = l_strInput
        ' Check boxes are always reset before reading. Only the text "TRUE" in any case checks
        ' them, and a NULL column reads as "" and stays unchecked.
        chkUpLow.Checked = False
        l_strInput = Trim(m_recSelect1.Rows(0).Item("UpLow").ToString)
        If UCase(l_strInput) = "TRUE" Then chkUpLow.Checked = True
        chkGroup1.Checked = False
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Group1").ToString)
        If UCase(l_strInput) = "TRUE" Then chkGroup1.Checked = True
        chkGroup2.Checked = False
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Group2").ToString)
        If UCase(l_strInput) = "TRUE" Then chkGroup2.Checked = True
        chkGroup3.Checked = False
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Group3").ToString)
        If UCase(l_strInput) = "TRUE" Then chkGroup3.Checked = True
        chkGroup4.Checked = False
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Group4").ToString)
        If UCase(l_strInput) = "TRUE" Then chkGroup4.Checked = True
        chkGroup5.Checked = False
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Group5").ToString)
        If UCase(l_strInput) = "TRUE" Then chkGroup5.Checked = True
        chkGroup6.Checked = False
        l_strInput = Trim(m_recSelect1.Rows(0).Item("Group6").ToString)
        If UCase(l_strInput) = "TRUE" Then chkGroup6.Checked = True

        ' A second query reads only WhoOpened, this time through ReadOnline, and it replaces the
        ' rows in m_recSelect1.
        l_strSQL = "SELECT WhoOpened FROM Garnishees"
        l_strSQL = l_strSQL & " WHERE IdNumber = '" & Replace(txtIdNumber.Text, "'", "''") & "'"
        l_strSQL = l_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = l_strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadOnline()
        m_strWhoOpened = ""
        ' With no row, m_strWhoOpened stays empty and the record is treated as unlocked.
        If m_recSelect1.Rows.Count <= 0 Then GoTo SkipCheck
        l_strInput = Trim(m_recSelect1.Rows(0).Item("WhoOpened").ToString)
        If l_strInput > "" Then m_strWhoOpened = l_strInput

' The record counts as locked only when WhoOpened holds another user's ID. If it holds the current
' user's ID, the code jumps past the warning and m_shoIsLocked stays 0.
SkipCheck:
        m_shoIsLocked = 0
        If m_strWhoOpened > "" Then
            If m_strWhoOpened = p_strUserID(p_shoDataBase) Then GoTo SkipCheck2
            MsgBox("This record is locked by: " & m_strWhoOpened & "   You will not be able to save any changes.", vbCritical)
            m_shoIsLocked = 1

SkipCheck2:
        End If

        ' When unlocked, the record is stamped with the current user ID, or with an empty string
        ' when p_shoMaster is 1. This update has no NeedDelete filter.
        If m_shoIsLocked = 0 Then
            If p_shoMaster = 1 Then
                l_strSQL = "UPDATE Garnishees SET WhoOpened = ''"
            Else
                l_strSQL = "UPDATE Garnishees SET WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
            End If
            l_strSQL = l_strSQL & " WHERE IdNumber = '" & Replace(txtIdNumber.Text, "'", "''") & "'"
            l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = l_strSQL
            WriteOnline()
        End If

        ' This is reached only when a garnishee row was loaded. The change flags start at zero and
        ' Save starts disabled after the load.
        m_shoAddressChanged = 0
        m_shoIDFieldsChanged = 0
        cmdSave.Enabled = False

SkipFields:
        ' The list is rebuilt on every call, whether or not a garnishee row was found.
        lstGarnishments.Items.Clear()

        l_strSQL = "SELECT AccountNumber, StartDate, DebtorName1, DebtorName2, DebtorName3, ActiveGarnishment, GarnDoSearch"
        l_strSQL = l_strSQL & " FROM Garnishments"
        l_strSQL = l_strSQL & " WHERE GarnisheeIdNumber = '" & Replace(txtIdNumber.Text, "'", "''") & "'"
        l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        l_strSQL = l_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' StartDate DESC puts the most recent garnishment at the top of the list.
        l_strSQL = l_strSQL & " ORDER BY StartDate DESC;"
        m_strSQL = l_strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count <= 0 Then Exit Sub

        For l_Count = 0 To m_recSelect1.Rows.Count - 1
            l_StartDate = Trim(m_recSelect1.Rows(l_Count).Item("StartDate").ToString)
            l_AccountNumber = Trim(m_recSelect1.Rows(l_Count).Item("AccountNumber").ToString)
            l_Name1 = Trim(m_recSelect1.Rows(l_Count).Item("DebtorName1").ToString)
            ' The row is marked Active when either ActiveGarnishment or GarnDoSearch reads "TRUE".
            ' Otherwise six spaces keep the column as wide as "Active".
            l_Results = Trim(m_recSelect1.Rows(l_Count).Item("ActiveGarnishment").ToString)
            l_ActiveGarnishment = 0
            If UCase(l_Results) = "TRUE" Then l_ActiveGarnishment = 1
            l_Results = Trim(m_recSelect1.Rows(l_Count).Item("GarnDoSearch").ToString)
            If UCase(l_Results) = "TRUE" Then l_ActiveGarnishment = 1
            If l_ActiveGarnishment = 1 Then
                l_ACTIVEGARN = "Active"
            Else
                l_ACTIVEGARN = "      "
            End If

            If l_StartDate > "" Then
                ' CDate parses the text and the result is turned back into a string in the current
                ' culture's date format. Text that is not a date raises an exception here.
                l_StartDate = CDate(l_StartDate)
            End If

            ' Padding and then cutting gives fixed widths: 10 characters for the date and 35 for
            ' the name. For example, "Smith" becomes "Smith" plus 30 spaces, and anything past 10
            ' characters of the date, such as a time part, is dropped.
            l_StartDate = l_StartDate & Space(20)
            l_StartDate = VB.Left(l_StartDate, 10)
            l_Name1 = l_Name1 & Space(40)
            l_Name1 = VB.Left(l_Name1, 35)

            ' The line is laid out as date, name, status and then "#" with the account number,
            ' with three spaces between columns.
            lstGarnishments.Items.Add(l_StartDate & Space(3) & l_Name1 & Space(3) & l_ACTIVEGARN & Space(3) & "#" & l_AccountNumber)

        Next l_Count

    End Sub

    ''' <summary>
    ''' Fills lstOtherNames with every garnishee for the current OnlineID that is not marked for
    ''' deletion. The query has no ORDER BY, so items appear in the order the rows come back.
    ''' </summary>
    Private Sub PopulateNameList()


        Dim l_Count As Long
        Dim l_strString As String
        Dim l_strSQL As String
        Dim l_strIDNumber As String


        Cursor.Current = Cursors.WaitCursor

        lstOtherNames.Items.Clear()
        l_strSQL = "SELECT IDNumber, ListName FROM Garnishees"
        l_strSQL = l_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        l_strSQL = l_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        m_strSQL = l_strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        ' With no rows, the loop is skipped and control goes straight to restoring the cursor.
        If m_recSelect1.Rows.Count <= 0 Then GoTo Exit_Gar_PopulateNameList
        For l_Count = 0 To m_recSelect1.Rows.Count - 1
            l_strIDNumber = Trim(m_recSelect1.Rows(l_Count).Item("IDNumber").ToString)
            l_strString = Trim(m_recSelect1.Rows(l_Count).Item("ListName").ToString)
            ' Each item is the list name, 100 spaces, "#" and the IDNumber, so the ID always sits
            ' at the end of the item text after the last "#".
            l_strString = l_strString & Space(100) & "#" & l_strIDNumber
            lstOtherNames.Items.Add(l_strString)
        Next l_Count

Exit_Gar_PopulateNameList:

        Cursor.Current = Cursors.Default

    End Sub

#End Region
End Class
