' Replaces the target copy of each tagged OnlineID's table rows with the rows read from the source
' side. For each OnlineID that no different tag has claimed, each table in the table list is
' handled in turn. Its target rows are marked with WipeRow, the source rows are inserted field by
' field using the layout from the matching RP table, and the rows still marked are deleted. Before
' each ReadSyncFrom, WriteSyncFrom or WriteSyncTo call, the statement is stored in m_strSQL.
' Before each read, m_strWhichRead is set, and the rows are then taken from the matching
' m_recSelect table. A last statement removes this run's tags.
Imports System.Data.OleDb

Partial Public Class frmSyncOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns at once while p_shoNoConnection is 1, and stops early on a close request or on a
    ''' read that fails three times.
    ''' </summary>
    Private Sub SyncWipe()

        'SyncWipe deletes all the records on the other database that do not exist on the online database.

        If p_shoNoConnection = 1 Then Exit Sub

        Dim strSQL As String
        Dim i As Long
        Dim i2 As Short
        Dim j As Long
        Dim j2 As Short
        Dim strTableArray() As String
        Dim k As Long
        Dim r As Long
        Dim c As Long
        Dim c2 As Short
        ' Field arrays are filled from index 1, so a table layout can hold at most 255 fields.
        Dim strFieldNameArray(255) As String
        Dim strFieldTypeArray(255) As String
        Dim strFieldArray(255) As String
        Dim strValue As String
        Dim timLastUpdate As Date
        Dim strEscape As String
        Dim strChar As String
        Dim lngLen As Long
        Dim shoInsert As Short
        Dim s As Short
        Dim shoWhichUser As Short

        p_strLabel5 = "In SyncWipe"

        'Read the Whole Records to work with.

        strSQL = "SELECT DISTINCT OnlineID FROM " & m_strWhichSync
        strSQL = strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
        strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
        ' A value of 6 takes every tagged OnlineID. A value from 1 to 5 limits the list to
        ' p_strOnlineID of that slot, so at most one distinct row comes back.
        If m_shoWhichOnline = 6 Then
            strSQL = strSQL & ";"
        Else
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
        End If
        ' m_strErrorLine records the source line of the statement being built so an error message
        ' can point to it.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL

        ' With "MA" set, the rows of this read are taken from m_recSelectMA below.
        m_strWhichRead = "MA"
        ReadSyncFrom()


        ' With no tagged OnlineID there is nothing to wipe, and the final tag cleanup is skipped
        ' too.
        If m_recSelectMA.Rows.Count = 0 Then
            Exit Sub
        End If

        'Read the TableNames to work with.

        strSQL = "SELECT " & m_strWhichSync & ".* FROM " & m_strWhichSync & ";"

        ' The table list is read directly on the W connection rather than through ReadSyncFrom.
        If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
            GetConnectionW()
        End If

        m_daDataAdapterW = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionW)

        m_recSelectW.Clear()
        Try
            ' The Fill runs only while p_shoNoConnection is 0; with no connection m_recSelectW
            ' stays empty and j2 ends up 0.
            If p_shoNoConnection = 0 Then
                m_daDataAdapterW.Fill(m_recSelectW)
            End If
        Catch ex As Exception
            ' Each retry waits p_shoTimer * 2 milliseconds, reopens the connection if needed and
            ' clears the table again before refilling. After the third failure the sub returns
            ' before any write.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
                GetConnectionW()
            End If
            Try
                m_recSelectW.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterW.Fill(m_recSelectW)
                End If
            Catch ex2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
                    GetConnectionW()
                End If
                Try
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterW.Fill(m_recSelectW)
                    End If
                Catch ex3 As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    strSQL = " & strSQL & "       Please contact support at support@supportdesk.example.", MsgBoxStyle.Critical)
                    End If
                    Exit Sub
                End Try
            End Try
        End Try

        ' Names are stored from index 1, so ReDim to the row count leaves slot 0 spare. With 3
        ' rows the names sit in 1 to 3 and the table loop runs r = 1 To 3.
        j2 = m_recSelectW.Rows.Count
        ReDim strTableArray(j2)
        If j2 > 0 Then
            k = j2 - 1
            For j = 0 To k
                strTableArray(j + 1) = Trim(m_recSelectW.Rows(j).Item("TableName").ToString)
            Next
        End If


        'Delete the File.

        For i = 0 To (m_recSelectMA.Rows.Count - 1)

            ' The time stamp and DoEvents in each pass keep the form responsive during long runs.
            p_dteSyncOther = Now
            Application.DoEvents()

            m_strOnlineID = Trim(m_recSelectMA.Rows(i).Item("OnlineID").ToString)

            ' Looks for sync rows of the same OnlineID and company that carry a different,
            ' non-empty tag.
            strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
            strSQL = strSQL & " WHERE Tagged <> '" & m_strSyncID & "'"
            strSQL = strSQL & " AND Tagged > ''"
            strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
            strSQL = strSQL & " AND OnlineID = '" & m_strOnlineID & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL

            m_strWhichRead = "Check"
            ReadSyncFrom()

            ' When such rows exist, this run's tag is cleared for the OnlineID. Because both tests
            ' read the same count, the wipe below is then skipped.
            If m_recSelectCheck.Rows.Count > 0 Then
                strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                strSQL = strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
                strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                strSQL = strSQL & " AND OnlineID = '" & m_strOnlineID & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL

                WriteSyncFrom()
            End If

            If m_recSelectCheck.Rows.Count = 0 Then

                ' Maps the OnlineID to slot 1 to 5. With no match, shoWhichUser keeps its earlier
                ' value, which is 0 before any match, and the user loop below uses that slot.
                Select Case m_strOnlineID
                    Case p_strOnlineID(1)
                        shoWhichUser = 1
                    Case p_strOnlineID(2)
                        shoWhichUser = 2
                    Case p_strOnlineID(3)
                        shoWhichUser = 3
                    Case p_strOnlineID(4)
                        shoWhichUser = 4
                    Case p_strOnlineID(5)
                        shoWhichUser = 5
                End Select

                timLastUpdate = Now
                Application.DoEvents()

                ' For example, the second of five OnlineIDs shows "Record 2  of  5". Slot 6
                ' reports it as the up status, and any other slot as the down status.
                m_strRecord = "Record " & Trim(i + 1) & "  of  " & Trim(m_recSelectMA.Rows.Count)
                If m_shoWhichOnline = 6 Then
                    p_strRecordStatusDown = ""
                    p_strRecordStatusUp = m_strRecord
                Else
                    p_strRecordStatusDown = m_strRecord
                    p_strRecordStatusUp = ""
                End If

                'Populate the r Table with the Online Data for OnlineID.

                For r = 1 To j2

                    p_dteSyncOther = Now
                    Application.DoEvents()

                    ' Marks every existing target row of this OnlineID first. The DELETE at the
                    ' end of this table's pass removes the rows still marked.
                    strSQL = "UPDATE " & strTableArray(r) & " SET"
                    strSQL = strSQL & " WipeRow = True"
                    strSQL = strSQL & " WHERE OnlineID = '" & m_strOnlineID & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL

                    WriteSyncTo()


                    'Read the FieldNames to work with.

                    strSQL = "SELECT RP" & strTableArray(r) & ".* FROM RP" & strTableArray(r) & ";"

                    ' The column layout comes from the table named RP plus the table name, read on
                    ' the W connection with the same three tries as the table list.
                    If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
                        GetConnectionW()
                    End If

                    m_daDataAdapterW = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionW)

                    m_recSelectW.Clear()
                    Try
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterW.Fill(m_recSelectW)
                        End If
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
                            GetConnectionW()
                        End If
                        Try
                            m_recSelectW.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterW.Fill(m_recSelectW)
                            End If
                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
                                GetConnectionW()
                            End If
                            Try
                                m_recSelectW.Clear()
                                If p_shoNoConnection = 0 Then
                                    m_daDataAdapterW.Fill(m_recSelectW)
                                End If
                            Catch ex3 As Exception
                                If p_shoShowError = 1 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    strSQL = " & strSQL & "       Please contact support at support@supportdesk.example.", MsgBoxStyle.Critical)
                                End If
                                Exit Sub
                            End Try
                        End Try
                    End Try

                    ' c2 is this table's field count. Entries above c2 may still hold names from a
                    ' larger earlier table, but they are not read.
                    c2 = m_recSelectW.Rows.Count
                    If m_recSelectW.Rows.Count > 0 Then
                        k = m_recSelectW.Rows.Count - 1
                        For c = 0 To k
                            strFieldNameArray(c + 1) = Trim(m_recSelectW.Rows(c).Item("FieldName").ToString)
                            strFieldTypeArray(c + 1) = Trim(m_recSelectW.Rows(c).Item("FieldType").ToString)
                        Next
                    End If


                    'Read the Records to work with.

                    strSQL = "SELECT " & strTableArray(r) & ".* FROM " & strTableArray(r)
                    strSQL = strSQL & " WHERE OnlineID = '" & m_strOnlineID & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL

                    m_strWhichRead = "SyncWipe"
                    ReadSyncFrom()
                    ' A close request stops the wipe after this table's rows were marked but
                    ' before they are replaced.
                    If p_shoCloseSyncOther = 1 Then Exit Sub

                    If m_recSelectSyncWipe.Rows.Count > 0 Then
                        For i2 = 0 To (m_recSelectSyncWipe.Rows.Count - 1)

                            For c = 1 To c2

                                p_dteSyncOther = Now
                                Application.DoEvents()

                                ' Each value is looked up by the field name from the RP list, so
                                ' every listed field must exist in the source row.
                                strFieldArray(c) = Trim(m_recSelectSyncWipe.Rows(i2).Item(strFieldNameArray(c)).ToString)

                                ' WhoOpened is copied as an empty value instead of its source
                                ' value.
                                If UCase(strFieldNameArray(c)) = "WHOOPENED" Then
                                    strFieldArray(c) = ""
                                End If

                                ' Any bit value other than True, including an empty or null one,
                                ' becomes False, so the unquoted literal below is never empty.
                                If strFieldTypeArray(c) = "bit" Then
                                    If UCase(strFieldArray(c)) <> "TRUE" Then
                                        strFieldArray(c) = "False"
                                    End If
                                End If

                                ' Empty money or numeric values become 0 because these types are
                                ' written unquoted, and an empty value would leave nothing between
                                ' the commas.
                                If (strFieldTypeArray(c) = "money") Or (strFieldTypeArray(c) = "numeric") Then
                                    If strFieldArray(c) = "" Then
                                        strFieldArray(c) = "0"
                                    End If
                                End If


                            Next


                            'Check for ' in the text field.

                            For c = 1 To c2
                                ' Single quotes in text and memo values are doubled, so it's
                                ' becomes it''s and stays inside its quoted literal.
                                If (strFieldTypeArray(c) = "text") Or (strFieldTypeArray(c) = "memo") Then
                                    strValue = strFieldArray(c)
                                    If InStr(strValue, "'") > 0 Then
                                        strEscape = ""
                                        lngLen = Len(strValue)
                                        For k = 1 To lngLen
                                            strChar = Mid(strValue, k, 1)
                                            If strChar = "'" Then
                                                strEscape = strEscape & "'"
                                            End If
                                            strEscape = strEscape & strChar
                                        Next
                                        strFieldArray(c) = strEscape
                                    End If
                                End If
                            Next


                            'Insert into the Database the whole File.

                            strSQL = "INSERT INTO " & strTableArray(r) & " ("
                            ' The first column is written without a leading comma and the rest
                            ' with one. The value list below follows the same order and rule.
                            strSQL = strSQL & strFieldNameArray(1)
                            For c = 2 To c2
                                strSQL = strSQL & ", " & strFieldNameArray(c)
                            Next
                            strSQL = strSQL & ") VALUES ("

                            shoInsert = 0
                            ' Numeric, bit and money values go in unquoted. Datetime values go in
                            ' as a quoted invariant yyyy-MM-dd HH:mm:ss string, or NULL when they
                            ' do not parse. Every other type is quoted. For ID numeric 5, Name
                            ' text it''s and Done bit False, this gives VALUES (5, 'it''s',
                            ' False).
                            If (strFieldTypeArray(1) = "numeric") Or (strFieldTypeArray(1) = "bit") Or (strFieldTypeArray(1) = "money") Then
                                strSQL = strSQL & strFieldArray(1)
                                shoInsert = 1
                            End If
                            If strFieldTypeArray(1) = "datetime" Then
                                If Not IsDate(strFieldArray(1)) Then
                                    strSQL = strSQL & "NULL"
                                Else
                                    strSQL = strSQL & "'" & CDate(strFieldArray(1)).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
                                End If
                                shoInsert = 1
                            End If
                            If shoInsert = 0 Then
                                strSQL = strSQL & "'" & strFieldArray(1) & "'"
                            End If

                            For c = 2 To c2
                                shoInsert = 0
                                If (strFieldTypeArray(c) = "numeric") Or (strFieldTypeArray(c) = "bit") Or (strFieldTypeArray(c) = "money") Then
                                    strSQL = strSQL & ", " & strFieldArray(c)
                                    shoInsert = 1
                                End If
                                If strFieldTypeArray(c) = "datetime" Then
                                    If Not IsDate(strFieldArray(c)) Then
                                        strSQL = strSQL & ", NULL"
                                    Else
                                        strSQL = strSQL & ", '" & CDate(strFieldArray(c)).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
                                    End If
                                    shoInsert = 1
                                End If
                                If shoInsert = 0 Then
                                    strSQL = strSQL & ", '" & strFieldArray(c) & "'"
                                End If
                            Next
                            strSQL = strSQL & ");"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL

                            WriteSyncTo()

                            'Reset the who Changed number for the MA Table Record
                            If m_shoWhichOnline = 6 Then

                                ' Only slot 6 rebuilds the sync rows: untagged rows for this
                                ' OnlineID are deleted, and one row is inserted per other online
                                ' user of the slot. This sits inside the row loop, so with three
                                ' copied rows it runs three times.
                                strSQL = "DELETE FROM " & m_strWhichSync
                                strSQL = strSQL & " WHERE OnlineID = '" & m_strOnlineID & "'"
                                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL

                                WriteSyncTo()

                                'Change the MA Table records that have timChangedDate where the following table records changed.


                                For s = 1 To p_shoOnlineUsers(shoWhichUser)
                                    ' The current company is skipped. p_shoOnlineUsers gives the
                                    ' number of users listed for the slot.
                                    If p_strOnlineUsers(shoWhichUser, s) <> p_strCompanyID Then

                                        strSQL = "INSERT INTO " & m_strWhichSync & " ("
                                        strSQL = strSQL & "OnlineID, WhoFor"
                                        strSQL = strSQL & ") VALUES ("
                                        strSQL = strSQL & "'" & m_strOnlineID & "'"
                                        strSQL = strSQL & ", '" & p_strOnlineUsers(shoWhichUser, s) & "'"
                                        strSQL = strSQL & ");"
                                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                        m_strSQL = strSQL

                                        WriteSyncTo()
                                    End If
                                Next

                            End If


                        Next
                    End If


                    'Delete the item that has not changed.
                    strSQL = "DELETE FROM " & strTableArray(r)
                    ' Only rows still carrying the mark set at the start of this table's pass are
                    ' removed.
                    strSQL = strSQL & " WHERE WipeRow = True"
                    strSQL = strSQL & " AND OnlineID = '" & m_strOnlineID & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL

                    WriteSyncTo()

                Next

            End If
        Next


        ' Clears this run's tags. For slots 1 to 5, the first query returned only that slot's
        ' p_strOnlineID, so m_strOnlineID still holds that value here.
        strSQL = "DELETE FROM " & m_strWhichSync & " WHERE Tagged = '" & m_strSyncID & "'"
        If m_shoWhichOnline = 6 Then
            strSQL = strSQL & ";"
        Else
            strSQL = strSQL & " AND OnlineID = '" & m_strOnlineID & "';"
        End If
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL

        ' The tag cleanup goes through WriteSyncFrom, the side the tags were read from, while the
        ' table changes above went through WriteSyncTo.
        WriteSyncFrom()

    End Sub

End Class
