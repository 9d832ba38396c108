' Loads one Courts_Sheriffs record into the form, lists all records in a pick list, and writes
' edits back as an insert or an update. Every query is built as text, with values passed through
' SqlText, stored in m_strSQL together with m_strErrorLine, and then handed to ReadData,
' ReadOnline, WriteData, WriteOnline or WriteDataW; the code reads results from m_recSelect1 after
' each read. PopulateFields checks and takes the WhoOpened claim and sets m_shoIsLocked, which
' SaveRecord checks before writing. SaveRecord clears that claim on update. Both methods use
' m_shoIsNew, m_shoCanSave, the change flags and cmdSave. After each save, one DranoRenRI row is
' queued for every online user.
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmCourtSheriff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, for example
    ''' O'Brien becomes O''Brien; no other character is altered.
    ''' </summary>
    Private Function SqlText(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Fills the text boxes from the record whose IdNumber is in txtIdNumber. It then takes or
    ''' refuses the WhoOpened claim, and finally marks the form unmodified.
    ''' </summary>
    Private Sub PopulateFields()

        Dim strThisValue As String
        Dim strCommand As String

        ' Matches the record on screen within the current database's OnlineID and skips rows
        ' flagged NeedDelete; a NULL flag counts as not deleted.
        strCommand = "SELECT Courts_Sheriffs.* FROM Courts_Sheriffs"
        strCommand = strCommand & " WHERE IdNumber = '" & SqlText(txtIdNumber.Text) & "'"
        strCommand = strCommand & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strCommand = strCommand & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strSQL = strCommand
        ' Stores the line number of this statement so the data call that follows has a location to
        ' report; GetFileLineNumber gives 0 when no line information is available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Set before each read; the code after every read takes its rows from m_recSelect1.
        m_strWhichRead = "1"
        ReadData()

        ' Only the first matching row is used. With no match, every text box, flag and the Save
        ' button stay exactly as they were.
        If m_recSelect1.Rows.Count > 0 Then

            ' Each field is trimmed, and only a non-empty value is copied, because a string
            ' compared as greater than "" is any non-empty string. An empty or NULL column, whose
            ' ToString gives "", therefore leaves the box's current text in place rather than
            ' clearing it.
            strThisValue = Trim(m_recSelect1.Rows(0).Item("ListName").ToString)
            If strThisValue > "" Then
                txtListName.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("County").ToString)
            If strThisValue > "" Then
                txtCounty.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("State").ToString)
            If strThisValue > "" Then
                txtState.Text = strThisValue
            End If

            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtName1").ToString)
            If strThisValue > "" Then
                txtCourtName1.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtName2").ToString)
            If strThisValue > "" Then
                txtCourtName2.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtAddress1").ToString)
            If strThisValue > "" Then
                txtCourtAddress1.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtAddress2").ToString)
            If strThisValue > "" Then
                txtCourtAddress2.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtCity").ToString)
            If strThisValue > "" Then
                txtCourtCity.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtZip").ToString)
            If strThisValue > "" Then
                txtCourtZip.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtPhone1").ToString)
            If strThisValue > "" Then
                txtCourtPhone1.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtPhone2").ToString)
            If strThisValue > "" Then
                txtCourtPhone2.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtFax").ToString)
            If strThisValue > "" Then
                txtCourtFax.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtEmail").ToString)
            If strThisValue > "" Then
                txtCourtEmail.Text = strThisValue
            End If
            ' The link is only enabled here, never disabled, so it stays enabled if an earlier
            ' load turned it on.
            If txtCourtEmail.Text > "" Then
                LinkLabel2.Enabled = True
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("DistrictNumber").ToString)
            If strThisValue > "" Then
                txtDistrictNumber.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("Prefix").ToString)
            If strThisValue > "" Then
                txtPrefix.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("Postfix").ToString)
            If strThisValue > "" Then
                txtPostfix.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtOther1").ToString)
            If strThisValue > "" Then
                txtCourtOther1.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtOther2").ToString)
            If strThisValue > "" Then
                txtCourtOther2.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtType1").ToString)
            If strThisValue > "" Then
                txtCourtType1.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtType2").ToString)
            If strThisValue > "" Then
                txtCourtType2.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("CourtType3").ToString)
            If strThisValue > "" Then
                txtCourtType3.Text = strThisValue
            End If

            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffName1").ToString)
            If strThisValue > "" Then
                txtSheriffName1.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffName2").ToString)
            If strThisValue > "" Then
                txtSheriffName2.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffAddress1").ToString)
            If strThisValue > "" Then
                txtSheriffAddress1.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffAddress2").ToString)
            If strThisValue > "" Then
                txtSheriffAddress2.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffCity").ToString)
            If strThisValue > "" Then
                txtSheriffCity.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffZip").ToString)
            If strThisValue > "" Then
                txtSheriffZip.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffPhone1").ToString)
            If strThisValue > "" Then
                txtSheriffPhone1.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffPhone2").ToString)
            If strThisValue > "" Then
                txtSheriffPhone2.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffFax").ToString)
            If strThisValue > "" Then
                txtSheriffFax.Text = strThisValue
            End If
            ' The Prepay column maps to txtPrepayAmount; SaveRecord writes that box back to
            ' Prepay.
            strThisValue = Trim(m_recSelect1.Rows(0).Item("Prepay").ToString)
            If strThisValue > "" Then
                txtPrepayAmount.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffWebSite").ToString)
            If strThisValue > "" Then
                txtSheriffWebSite.Text = strThisValue
            End If
            If txtSheriffWebSite.Text > "" Then
                LinkLabel3.Enabled = True
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffEmail").ToString)
            If strThisValue > "" Then
                txtSheriffEmail.Text = strThisValue
            End If
            If txtSheriffEmail.Text > "" Then
                LinkLabel1.Enabled = True
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffOther1").ToString)
            If strThisValue > "" Then
                txtSheriffOther1.Text = strThisValue
            End If
            strThisValue = Trim(m_recSelect1.Rows(0).Item("SheriffOther2").ToString)
            If strThisValue > "" Then
                txtSheriffOther2.Text = strThisValue
            End If

            ' A second query reads WhoOpened through ReadOnline and has no NeedDelete filter. It
            ' replaces m_recSelect1, so every field above must already have been copied out of the
            ' first result.
            strCommand = "SELECT WhoOpened FROM Courts_Sheriffs"
            strCommand = strCommand & " WHERE IdNumber = '" & SqlText(txtIdNumber.Text) & "'"
            strCommand = strCommand & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strSQL = strCommand
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadOnline()

            ' Reset first so that a missing row or an empty column means nobody holds the record.
            m_strWhoOpened = ""
            If m_recSelect1.Rows.Count > 0 Then
                strThisValue = Trim(m_recSelect1.Rows(0).Item("WhoOpened").ToString)
                If strThisValue > "" Then
                    m_strWhoOpened = strThisValue
                End If
            End If
            ' The record is locked only when WhoOpened holds a user ID different from the current
            ' one. For example, WhoOpened "u2" while the current user is "u1" shows the message
            ' and sets the lock, so SaveRecord will refuse. An empty value or the user's own ID
            ' leaves it unlocked.
            m_shoIsLocked = 0
            If m_strWhoOpened > "" Then
                If m_strWhoOpened <> p_strUserID(p_shoDataBase) Then
                    MsgBox("This record is locked by: " & m_strWhoOpened & "   You will not be able to save any changes.", vbCritical)
                    m_shoIsLocked = 1
                End If
            End If

            ' The claim is written only when the record is not locked, so another user's claim is
            ' never overwritten. A master user writes an empty WhoOpened and so never holds the
            ' record; any other user writes their own ID.
            If m_shoIsLocked = 0 Then
                If p_shoMaster = 1 Then
                    strCommand = "UPDATE Courts_Sheriffs SET WhoOpened = ''"
                Else
                    strCommand = "UPDATE Courts_Sheriffs SET WhoOpened = '" & p_strUserID(p_shoDataBase) & "'"
                End If
                strCommand = strCommand & " WHERE IdNumber = '" & SqlText(txtIdNumber.Text) & "'"
                strCommand = strCommand & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strCommand
                WriteOnline()
            End If

            ' The loaded text matches the stored record, so the change flags start at 0 and Save
            ' stays disabled until they change.
            m_shoAddressChanged = 0
            m_shoIDFieldsChanged = 0
            Me.cmdSave.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds lstCountyNames with one entry per record in the current OnlineID that is not
    ''' flagged NeedDelete, in the order the read returns them.
    ''' </summary>
    Private Sub PopulateNameList()

        Dim lngCtr As Long
        Dim strCommand As String
        Dim strName As String
        Dim strID As String
        Dim lngEnd As Long

        Dim strVariable02 As String
        Dim strVariable03 As String

        ' The wait cursor covers the read and the list fill and is restored at the end.
        Cursor.Current = Cursors.WaitCursor

        ' Cleared first so that calling this again replaces the list instead of appending
        ' duplicates.
        lstCountyNames.Items.Clear()

        strCommand = "SELECT IDNumber, ListName, County, State FROM Courts_Sheriffs"
        strCommand = strCommand & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strCommand = strCommand & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"

        m_strSQL = strCommand
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()

        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then

            ' Rows run from index 0 to Count - 1, and the outer check skips the loop when no rows
            ' come back.
            lngEnd = m_recSelect1.Rows.Count - 1
            For lngCtr = 0 To lngEnd
                strID = Trim(m_recSelect1.Rows(lngCtr).Item("IDNumber").ToString)
                strName = Trim(m_recSelect1.Rows(lngCtr).Item("ListName").ToString)
                strVariable02 = Trim(m_recSelect1.Rows(lngCtr).Item("County").ToString)
                strVariable03 = Trim(m_recSelect1.Rows(lngCtr).Item("State").ToString)
                ' A record without a ListName is shown as "County, State", for example "Adams,
                ' OH"; if both columns are also empty, the entry is just ", ".
                If strName = "" Then
                    strName = strVariable02 & ", " & strVariable03
                End If
                ' The record ID is kept in the item text after 100 spaces and a "#", so the name
                ' shows first and the ID is the text after the last "#". For example, "Adams, OH"
                ' with ID 17 becomes "Adams, OH", then 100 spaces, then "#17".
                strName = strName & Space(100) & "#" & strID
                lstCountyNames.Items.Add(strName)
            Next lngCtr

        End If

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Inserts or updates the record on screen, then queues it for every online user in DranoRenRI.
    ''' </summary>
    Private Sub SaveRecord()

        Dim strCommand As String
        Dim strTableName As String
        Dim strValue As String
        Dim strIDNumber As String
        Dim shoCounter As Short

        ' Saving is refused only when both the database-wide court edit right and m_shoCanSave are
        ' 0; either one being nonzero is enough.
        If p_shoCourtEdit(p_shoDataBase) = 0 And m_shoCanSave = 0 Then
            MsgBox("You do not have permission to save this record!", vbCritical)
            Exit Sub
        End If

        ' m_shoIsLocked comes from PopulateFields, so a record another user claimed at load time
        ' cannot be saved from this form.
        If m_shoIsLocked = 1 Then
            MsgBox("This record is locked by: " & m_strWhoOpened & "   You will not be able to save any changes.", vbCritical)
            Exit Sub
        End If

        ' An empty list name is built from county and state. County "Adams" with no state gives
        ' "Adams, ". When both are empty the name stays empty, and the next check ends the save
        ' without a message.
        If Trim(txtListName.Text) = "" Then
            txtListName.Text = Trim(txtCounty.Text) & ", " & Trim(txtState.Text)
            If Trim(txtCounty.Text) = "" And Trim(txtState.Text) = "" Then
                txtListName.Text = ""
            End If
        End If

        If txtListName.Text = "" Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' m_shoCanSave is cleared before any write, so that permission covers only this one save
        ' attempt.
        m_shoCanSave = 0
        strCommand = ""
        ' The ID on screen is captured here; the update's WHERE clause and the DranoRenRI queue
        ' both use this copy, or the new ID on the insert path.
        strIDNumber = txtIdNumber.Text

        ' New record path: the insert uses m_strNewIDNumber, which is read only after NewIDNumber
        ' has run.
        If m_shoIsNew = 1 Then

            NewIDNumber()

            strCommand = "INSERT INTO Courts_Sheriffs ("
            strCommand = strCommand & "ListName, County, State,"
            strCommand = strCommand & " CourtName1, CourtName2, CourtAddress1, CourtAddress2,"
            strCommand = strCommand & " CourtCity, CourtZip, CourtPhone1, CourtPhone2,"
            strCommand = strCommand & " CourtFax, CourtEmail, DistrictNumber, Prefix, Postfix,"
            strCommand = strCommand & " CourtOther1, CourtOther2, CourtType1, CourtType2, CourtType3,"
            strCommand = strCommand & " SheriffName1, SheriffName2,"
            strCommand = strCommand & " SheriffAddress1, SheriffAddress2, SheriffCity,"
            strCommand = strCommand & " SheriffZip, SheriffPhone1, SheriffPhone2, SheriffFax,"
            strCommand = strCommand & " Prepay, SheriffWebSite, SheriffEmail, SheriffOther1,"
            strCommand = strCommand & " SheriffOther2, IdNumber, OnlineID, WhoOpened, RecordStamp"
            strCommand = strCommand & ") VALUES ("
            strCommand = strCommand & "'" & SqlText(Trim(txtListName.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCounty.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtState.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtName1.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtName2.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtAddress1.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtAddress2.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtCity.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtZip.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtPhone1.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtPhone2.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtFax.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtEmail.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtDistrictNumber.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtPrefix.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtPostfix.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtOther1.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtOther2.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtType1.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtType2.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtCourtType3.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffName1.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffName2.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffAddress1.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffAddress2.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffCity.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffZip.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffPhone1.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffPhone2.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffFax.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtPrepayAmount.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffWebSite.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffEmail.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffOther1.Text)) & "',"
            strCommand = strCommand & " '" & SqlText(Trim(txtSheriffOther2.Text)) & "',"
            ' The ID, OnlineID and timestamp are placed into the statement without SqlText; all
            ' text box values go through SqlText.
            strCommand = strCommand & " '" & m_strNewIDNumber & "',"
            strCommand = strCommand & " '" & p_strOnlineID(p_shoDataBase) & "'"
            ' WhoOpened starts empty, so a newly inserted record is not claimed by anyone.
            strCommand = strCommand & ", ''"
            ' The UTC time is turned into text by Visual Basic's date-to-string conversion, so its
            ' format follows the current culture settings.
            strCommand = strCommand & ", '" & Now.ToUniversalTime & "'"
            strCommand = strCommand & ");"

            ' The queue below is keyed by the new ID, because the screen value was captured before
            ' NewIDNumber ran.
            strIDNumber = m_strNewIDNumber

            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strCommand
            ' The same statement is sent through WriteData and then WriteDataW, with m_strSQL and
            ' m_strErrorLine set again before each call.
            WriteData()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strCommand
            WriteDataW()

        End If

        ' This is a separate If and not an Else. It stays exclusive with the insert block only
        ' because m_shoIsNew is not changed until the end of the method. A value other than 0 or 1
        ' runs neither block, but the queue below still runs.
        If m_shoIsNew = 0 Then

            strCommand = "UPDATE Courts_Sheriffs SET"

            strCommand = strCommand & " ListName = '" & SqlText(Trim(txtListName.Text)) & "'"
            strCommand = strCommand & ", County = '" & SqlText(Trim(txtCounty.Text)) & "'"
            strCommand = strCommand & ", State = '" & SqlText(Trim(txtState.Text)) & "'"
            strCommand = strCommand & ", CourtName1 = '" & SqlText(Trim(txtCourtName1.Text)) & "'"
            strCommand = strCommand & ", CourtName2 = '" & SqlText(Trim(txtCourtName2.Text)) & "'"
            strCommand = strCommand & ", CourtAddress1 = '" & SqlText(Trim(txtCourtAddress1.Text)) & "'"
            strCommand = strCommand & ", CourtAddress2 = '" & SqlText(Trim(txtCourtAddress2.Text)) & "'"
            strCommand = strCommand & ", CourtCity = '" & SqlText(Trim(txtCourtCity.Text)) & "'"
            strCommand = strCommand & ", CourtZip = '" & SqlText(Trim(txtCourtZip.Text)) & "'"
            strCommand = strCommand & ", CourtPhone1 = '" & SqlText(Trim(txtCourtPhone1.Text)) & "'"
            strCommand = strCommand & ", CourtPhone2 = '" & SqlText(Trim(txtCourtPhone2.Text)) & "'"
            strCommand = strCommand & ", CourtFax = '" & SqlText(Trim(txtCourtFax.Text)) & "'"
            strCommand = strCommand & ", CourtEmail = '" & SqlText(Trim(txtCourtEmail.Text)) & "'"
            strCommand = strCommand & ", DistrictNumber = '" & SqlText(Trim(txtDistrictNumber.Text)) & "'"
            strCommand = strCommand & ", Prefix = '" & SqlText(Trim(txtPrefix.Text)) & "'"
            strCommand = strCommand & ", Postfix = '" & SqlText(Trim(txtPostfix.Text)) & "'"
            strCommand = strCommand & ", CourtOther1 = '" & SqlText(Trim(txtCourtOther1.Text)) & "'"
            strCommand = strCommand & ", CourtOther2 = '" & SqlText(Trim(txtCourtOther2.Text)) & "'"
            strCommand = strCommand & ", CourtType1 = '" & SqlText(Trim(txtCourtType1.Text)) & "'"
            strCommand = strCommand & ", CourtType2 = '" & SqlText(Trim(txtCourtType2.Text)) & "'"
            strCommand = strCommand & ", CourtType3 = '" & SqlText(Trim(txtCourtType3.Text)) & "'"
            strCommand = strCommand & ", SheriffName1 = '" & SqlText(Trim(txtSheriffName1.Text)) & "'"
            strCommand = strCommand & ", SheriffName2 = '" & SqlText(Trim(txtSheriffName2.Text)) & "'"
            strCommand = strCommand & ", SheriffAddress1 = '" & SqlText(Trim(txtSheriffAddress1.Text)) & "'"
            strCommand = strCommand & ", SheriffAddress2 = '" & SqlText(Trim(txtSheriffAddress2.Text)) & "'"
            strCommand = strCommand & ", SheriffCity = '" & SqlText(Trim(txtSheriffCity.Text)) & "'"
            strCommand = strCommand & ", SheriffZip = '" & SqlText(Trim(txtSheriffZip.Text)) & "'"
            strCommand = strCommand & ", SheriffPhone1 = '" & SqlText(Trim(txtSheriffPhone1.Text)) & "'"
            strCommand = strCommand & ", SheriffPhone2 = '" & SqlText(Trim(txtSheriffPhone2.Text)) & "'"
            strCommand = strCommand & ", SheriffFax = '" & SqlText(Trim(txtSheriffFax.Text)) & "'"
            strCommand = strCommand & ", Prepay = '" & SqlText(Trim(txtPrepayAmount.Text)) & "'"
            strCommand = strCommand & ", SheriffWebSite = '" & SqlText(Trim(txtSheriffWebSite.Text)) & "'"
            strCommand = strCommand & ", SheriffEmail = '" & SqlText(Trim(txtSheriffEmail.Text)) & "'"
            strCommand = strCommand & ", SheriffOther1 = '" & SqlText(Trim(txtSheriffOther1.Text)) & "'"
            strCommand = strCommand & ", SheriffOther2 = '" & SqlText(Trim(txtSheriffOther2.Text)) & "'"
            ' Clearing WhoOpened on save releases the claim that PopulateFields took when the
            ' record was loaded.
            strCommand = strCommand & ", WhoOpened = ''"
            strCommand = strCommand & ", RecordStamp = '" & Now.ToUniversalTime & "'"

            ' The row is found by the ID captured at the start of the save, within the current
            ' OnlineID.
            strCommand = strCommand & " WHERE IdNumber = '" & SqlText(strIDNumber) & "'"
            strCommand = strCommand & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strCommand
            WriteData()
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strCommand
            ' As with the insert, the update is sent through both WriteData and WriteDataW.
            WriteDataW()

        End If

        ' Queueing runs for both inserts and updates. Untagged DranoRenRI rows for this record and
        ' table are deleted first, so each save leaves one fresh untagged row per user; tagged
        ' rows are kept.
        strTableName = "Courts_Sheriffs"
        strValue = strIDNumber
        strCommand = "DELETE FROM DranoRenRI"
        strCommand = strCommand & " WHERE RecordID = '" & SqlText(strValue) & "'"
        strCommand = strCommand & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strCommand = strCommand & " AND WhichTable = '" & strTableName & "'"
        strCommand = strCommand & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strCommand
        WriteData()
        ' One row is written per online user at indices 1 through the database's online user
        ' count. With 3 users, three rows are written, each with one user's ID in WhoFor. A count
        ' of 0 skips the loop, leaving only the delete.
        For shoCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
            strCommand = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strCommand = strCommand & ") VALUES ("
            strCommand = strCommand & "'" & SqlText(strValue) & "'"
            strCommand = strCommand & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            strCommand = strCommand & ", '" & p_strOnlineUsers(p_shoDataBase, shoCounter) & "'"
            strCommand = strCommand & ", '" & strTableName & "'"
            strCommand = strCommand & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strCommand
            WriteData()
        Next shoCounter

        ' The record now counts as existing, so the next save takes the update path. The change
        ' flags are cleared and Save is disabled until the next edit.
        m_shoIsNew = 0
        m_shoAddressChanged = 0
        m_shoIDFieldsChanged = 0
        Me.cmdSave.Enabled = False
        Cursor.Current = Cursors.Default

    End Sub

End Class
