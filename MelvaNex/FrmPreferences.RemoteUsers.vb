' Lets a user link other company IDs to their own online ID and lists the companies already
' linked. It works on the RPSUsers table through the shared m_Connection4 connection.
' PopulateOnlineBox collects every row whose OnlineID through OnlineID5 slot holds the user's own
' ID and fills lstRemote. cmdEnter_Click writes the user's ID into the first free slot of another
' company's row and then calls PopulateOnlineBox again. lstRemote_Click reads a list entry back
' into its name and ID. ReadDataVALMEMEX runs m_strSQL into one of three form-level tables, chosen
' by m_strWhichRead, and retries on failure.
Imports System.Threading

Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

#Region "Form Level Constants/Variables"

    ''' <summary>
    ''' Adapter built fresh on each ReadDataVALMEMEX call from the m_strSQL text and m_Connection4
    ''' as they are at that moment. The same instance is reused for both retries.
    ''' </summary>
    Dim m_daDataAdapterVALMEMEX As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Target table for ReadDataVALMEMEX when m_strWhichRead matches the key in its second Case
    ''' branch.
    ''' </summary>
    Dim m_recSelectVALMEMEX As DataTable

#End Region

#Region "Form Level Functions"

    ''' <summary>
    ''' Rebuilds lstRemote from five queries, one per OnlineID column. All five append to the same
    ''' m_recSelect1, which is cleared only before the first Fill. A row whose ID sits in two slots
    ''' therefore appears twice. Each list entry is the contact name, 100 spaces, "#" and the
    ''' CompanyID, a layout that lstRemote_Click and cmdEnter_Click both depend on.
    ''' </summary>
    Private Sub PopulateOnlineBox()

        ' Without an online ID of its own, the user cannot be linked to anyone, so the list is
        ' left as it was.
        If p_strOnlineID(p_shoDataBase) = "" Then Exit Sub

        CheckInternet4()
        ' The first reconnect uses GetConnection4. If the connection is still closed afterwards,
        ' the method stops before the list is cleared.
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        If m_Connection4.State = ConnectionState.Closed Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        ' The list is cleared only after the connection check, so a failed connection leaves the
        ' previous entries visible.
        lstRemote.Items.Clear()

        Dim intOnline As Long
        Dim strCompanyName As String
        Dim strCompanyContact As String
        Dim strCompanyID As String
        Dim strSQL As String

        ' The second condition removes the user's own row, since that row can carry its own ID in
        ' a slot.
        strSQL = "SELECT CompanyName, CompanyContact, Companyid FROM RPSUsers"
        strSQL = strSQL & " WHERE OnlineID = ?"
        strSQL = strSQL & " AND CompanyID <> ?;"

        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4A()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        ' OleDb binds "?" placeholders by position, not by name, so these two AddWithValue calls
        ' must stay in the same order as the placeholders in the SQL text.
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID", p_strOnlineID(p_shoDataBase))
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", p_strOnlineID(p_shoDataBase))
        ' This is the only Clear before the five fills. Later fills add their rows to these.
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)

        strSQL = "SELECT CompanyName, CompanyContact, Companyid FROM RPSUsers"
        strSQL = strSQL & " WHERE OnlineID2 = ?"
        strSQL = strSQL & " AND CompanyID <> ?;"

        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4A()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID", p_strOnlineID(p_shoDataBase))
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", p_strOnlineID(p_shoDataBase))
        ' No Clear here, so rows matched through OnlineID2 are appended after those matched
        ' through OnlineID.
        m_daDataAdapter.Fill(m_recSelect1)

        strSQL = "SELECT CompanyName, CompanyContact, Companyid FROM RPSUsers"
        strSQL = strSQL & " WHERE OnlineID3 = ?"
        strSQL = strSQL & " AND CompanyID <> ?;"

        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4A()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID", p_strOnlineID(p_shoDataBase))
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", p_strOnlineID(p_shoDataBase))
        m_daDataAdapter.Fill(m_recSelect1)

        ' The last two queries also select ComputerName, which adds that column to the table. Rows
        ' from the first three queries have no value there, so ToString gives "" for them.
        strSQL = "SELECT CompanyName, CompanyContact, ComputerName, Companyid FROM RPSUsers"
        strSQL = strSQL & " WHERE OnlineID4 = ?"
        strSQL = strSQL & " AND CompanyID <> ?;"

        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4A()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID", p_strOnlineID(p_shoDataBase))
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", p_strOnlineID(p_shoDataBase))
        m_daDataAdapter.Fill(m_recSelect1)

        strSQL = "SELECT CompanyName, CompanyContact, ComputerName, Companyid FROM RPSUsers"
        strSQL = strSQL & " WHERE OnlineID5 = ?"
        strSQL = strSQL & " AND CompanyID <> ?;"

        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4A()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID", p_strOnlineID(p_shoDataBase))
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", p_strOnlineID(p_shoDataBase))
        m_daDataAdapter.Fill(m_recSelect1)

        If m_recSelect1.Rows.Count > 0 Then
            Dim strComputerName As String
            Dim strCompany As String
            Dim strCompanyNumber As String
            For intOnline = 0 To m_recSelect1.Rows.Count - 1
                strComputerName = Trim(m_recSelect1.Rows(intOnline).Item("ComputerName").ToString)
                strCompany = Trim(m_recSelect1.Rows(intOnline).Item("CompanyContact").ToString)
                strCompanyNumber = Trim(m_recSelect1.Rows(intOnline).Item("CompanyID").ToString)
                If strComputerName = "" Then strComputerName = strCompany
                ' The padding pushes "#ID" out of view in the list. Example: contact "Acme" with
                ' ID 42 becomes "Acme", then 100 spaces, then "#42".
                lstRemote.Items.Add(strCompany & Space(100) & "#" & strCompanyNumber)
            Next
        End If
        ' The count label shows list entries, including any duplicates.
        lblCount.Text = CStr(lstRemote.Items.Count)

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Fills one of three tables with the m_strSQL query. m_strWhichRead picks the table: "1"
    ''' selects m_recSelect1, the second key selects m_recSelectVALMEMEX, and anything else selects
    ''' m_recSelect. UCase on both sides makes the match case-insensitive. The query is tried up to
    ''' three times. Before each retry the code waits p_shoTimer * 2 milliseconds, reconnects if
    ''' needed and clears the target table, so rows from a failed attempt are not mixed with the
    ''' retry's rows.
    ''' </summary>
    Private Sub ReadDataVALMEMEX()

        ' The target is emptied before the first Fill because Fill appends to existing rows.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("VALMEMEX")
                m_recSelectVALMEMEX.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        'open the connection
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_daDataAdapterVALMEMEX = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection4)
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterVALMEMEX.Fill(m_recSelect1)
                Case UCase("VALMEMEX")
                    m_daDataAdapterVALMEMEX.Fill(m_recSelectVALMEMEX)
                Case Else
                    m_daDataAdapterVALMEMEX.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds. For example, p_shoTimer = 500 gives a one-second
            ' pause before the retry.
            Thread.Sleep(p_shoTimer * 2)
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterVALMEMEX.Fill(m_recSelect1)
                    Case UCase("VALMEMEX")
                        m_recSelectVALMEMEX.Clear()
                        m_daDataAdapterVALMEMEX.Fill(m_recSelectVALMEMEX)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterVALMEMEX.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                Thread.Sleep(p_shoTimer * 2)
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterVALMEMEX.Fill(m_recSelect1)
                        Case UCase("VALMEMEX")
                            m_recSelectVALMEMEX.Clear()
                            m_daDataAdapterVALMEMEX.Fill(m_recSelectVALMEMEX)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterVALMEMEX.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' After the third failure, the user sees the error details and the SQL text.
                    ' The method returns normally, leaving the target table empty or partly
                    ' filled.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbOKOnly + MsgBoxStyle.Critical, Nothing)
                End Try
            End Try
        End Try
        ' The key is reset on every exit path that reaches here. A caller must set m_strWhichRead
        ' again before each call, or the next read goes to m_recSelect.
        m_strWhichRead = ""

    End Sub

#End Region

#Region "Form Level Events"

    ''' <summary>
    ''' Splits the clicked entry back into the contact name and the ID shown in the labels. The ID
    ''' is then checked against RPSUsers before cmdRemove is enabled.
    ''' </summary>
    Private Sub lstRemote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRemote.Click

        If lstRemote.SelectedIndex > -1 Then
            Dim strCompanyName, strNewID As String
            strCompanyName = lstRemote.Text
            ' The ID is everything after the first "#". Example: "Acme" + 100 spaces + "#42" has
            ' length 107 and InStr returns 105, so Right(s, 2) = "42".
            strNewID = Trim(Microsoft.VisualBasic.Right(strCompanyName, Len(strCompanyName) - InStr(strCompanyName, "#")))
            ' This drops the ID and its "#": Left(s, 107 - 2 - 1 = 104) is "Acme" plus the
            ' padding, and Trim then gives "Acme".
            strCompanyName = Trim(Microsoft.VisualBasic.Left(strCompanyName, Len(strCompanyName) - Len(strNewID) - 1))
            lblCompanyName.Text = strCompanyName
            lblNewID.Text = strNewID

            Dim strSQL As String
            strSQL = "SELECT CompanyID"
            strSQL = strSQL & " FROM RPSUsers WHERE CompanyID = ?;"
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
            m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", lblNewID.Text)
            m_recSelect1.Clear()
            m_daDataAdapter.Fill(m_recSelect1)
            ' If the company's row no longer exists, cmdRemove keeps its previous enabled state.
            If m_recSelect1.Rows.Count = 0 Then
                Cursor.Current = Cursors.Default
                MsgBox("Unable to find your remote user. Contact VALMEMEX support!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            cmdRemove.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Links the ID typed in txtNewID to this user. The code rejects an empty ID, the user's own ID
    ''' and an ID already in the list. It reads the user's own RPdb1 and ConnectString1, then copies
    ''' them, the user's ID and txtCompanyName into the first empty OnlineID2 to OnlineID5 slot of
    ''' the target row.
    ''' </summary>
    Private Sub cmdEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnter.Click

        Dim strdatabase1 As String = ""
        Dim strdatabase2 As String = ""
        Dim strSQL As String

        If Trim(txtNewID.Text) = "" Then Exit Sub

        If Trim(txtNewID.Text) = p_strOnlineID(p_shoDataBase) Then
            MsgBox("You can not use your own Id Number!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim shoCount As Long
        If lstRemote.Items.Count > 0 Then
            For shoCount = 0 To lstRemote.Items.Count - 1
                ' The match relies on the "#ID" suffix that PopulateOnlineBox writes, so an ID
                ' that only contains the typed text elsewhere in the entry does not match.
                If CStr(lstRemote.Items.Item(shoCount)).EndsWith("#" & Trim(txtNewID.Text)) Then
                    MsgBox("You already have this remote user in your system!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Next
        End If

        Cursor.Current = Cursors.WaitCursor
        ' Reads the user's own database settings, which are copied into the slot on the target
        ' row.
        strSQL = "SELECT RPdb1, ConnectString1 FROM RPSUsers"
        strSQL = strSQL & " WHERE CompanyID = ?;"
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", p_strOnlineID(p_shoDataBase) & "")
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)
        If m_recSelect1.Rows.Count > 0 Then
            strdatabase1 = Trim(m_recSelect1.Rows(0).Item("RPdb1").ToString)
            ' An empty RPdb1 is stored as "0". If no own row is found, both values stay "".
            If strdatabase1 = "" Then strdatabase1 = "0"
            strdatabase2 = Trim(m_recSelect1.Rows(0).Item("ConnectString1").ToString)
        End If

        ' Only slots 2 to 5 are offered to a link. The target's own OnlineID column is never
        ' written here.
        strSQL = "SELECT OnlineID2, OnlineID3, OnlineID4, OnlineID5 FROM RPSUsers"
        strSQL = strSQL & " WHERE CompanyID = ?;"
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", Trim(txtNewID.Text))
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)
        If m_recSelect1.Rows.Count = 0 Then
            Cursor.Current = Cursors.Default
            MsgBox("Unable to find this remote user. Please recheck the id number and try again!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Trim turns a Null slot into "", so a Null slot counts as free.
        Dim strOnlineID2, strOnlineID3, strOnlineID4, strOnlineID5 As String
        strOnlineID2 = Trim(m_recSelect1.Rows(0).Item("OnlineID2").ToString)
        strOnlineID3 = Trim(m_recSelect1.Rows(0).Item("OnlineID3").ToString)
        strOnlineID4 = Trim(m_recSelect1.Rows(0).Item("OnlineID4").ToString)
        strOnlineID5 = Trim(m_recSelect1.Rows(0).Item("OnlineID5").ToString)
        Dim strCompanyName As String
        strCompanyName = Trim(txtCompanyName.Text)

        ' The company name is placed inside a quoted SQL literal, so each apostrophe is doubled.
        ' Example: O'Neil becomes O''Neil.
        Dim strTemp1, strTemp2, strTemp3, strTemp4 As String
        strTemp1 = strCompanyName
        If InStr(strTemp1, "'") > 0 Then
            strTemp2 = ""
            For shoCount = 1 To Len(strTemp1)
                strTemp3 = Mid(strTemp1, shoCount, 1)
                If strTemp3 = "'" Then
                    strTemp2 = strTemp2 & "'"
                End If
                strTemp2 = strTemp2 & strTemp3
            Next
            strCompanyName = strTemp2
        End If

        Dim shoDone As Short
        ' The slots are filled in order from 2 to 5. shoDone = 1 stops the later blocks, so only
        ' one slot is written per click.
        If strOnlineID2 = "" Then

            strSQL = "UPDATE RPSUsers SET OnlineID2 = ?,"
            strSQL = strSQL & " OnlineName2 = '" & strCompanyName & "',"
            strSQL = strSQL & " ConnectString2 = ?,"
            strSQL = strSQL & " RPdb2 = ?,"
            strSQL = strSQL & " InfoChanged = 'True',"
            strSQL = strSQL & " UpdateAccount = True"
            strSQL = strSQL & " WHERE CompanyID = ?;"
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
            m_command4.CommandText = strSQL
            ' m_command4 is shared, so parameters left by an earlier use are cleared first. The
            ' four values are added in placeholder order because OleDb binds by position.
            m_command4.Parameters.Clear()
            m_command4.Parameters.AddWithValue("@OnlineID", p_strOnlineID(p_shoDataBase) & "")
            m_command4.Parameters.AddWithValue("@ConnectString", strdatabase2)
            m_command4.Parameters.AddWithValue("@RPdb", strdatabase1)
            m_command4.Parameters.AddWithValue("@CompanyID", Trim(txtNewID.Text))
            m_command4.ExecuteNonQuery()
            m_command4.Parameters.Clear()
            shoDone = 1

        End If

        ' Each later block runs only when its slot is empty and no earlier block has written.
        If strOnlineID3 = "" And shoDone = 0 Then

            strSQL = "UPDATE RPSUsers SET OnlineID3 = ?,"
            strSQL = strSQL & " OnlineName3 = '" & strCompanyName & "',"
            strSQL = strSQL & " ConnectString3 = ?,"
            strSQL = strSQL & " RPdb3 = ?,"
            strSQL = strSQL & " InfoChanged = 'True',"
            strSQL = strSQL & " UpdateAccount = True"
            strSQL = strSQL & " WHERE CompanyID = ?;"
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
            m_command4.CommandText = strSQL
            m_command4.Parameters.Clear()
            m_command4.Parameters.AddWithValue("@OnlineID", p_strOnlineID(p_shoDataBase) & "")
            m_command4.Parameters.AddWithValue("@ConnectString", strdatabase2)
            m_command4.Parameters.AddWithValue("@RPdb", strdatabase1)
            m_command4.Parameters.AddWithValue("@CompanyID", Trim(txtNewID.Text))
            m_command4.ExecuteNonQuery()
            m_command4.Parameters.Clear()
            shoDone = 1

        End If

        If strOnlineID4 = "" And shoDone = 0 Then

            strSQL = "UPDATE RPSUsers SET OnlineID4 = ?,"
            strSQL = strSQL & " OnlineName4 = '" & strCompanyName & "',"
            strSQL = strSQL & " ConnectString4 = ?,"
            strSQL = strSQL & " RPdb4 = ?,"
            strSQL = strSQL & " InfoChanged = 'True',"
            strSQL = strSQL & " UpdateAccount = True"
            strSQL = strSQL & " WHERE CompanyID = ?;"
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
            m_command4.CommandText = strSQL
            m_command4.Parameters.Clear()
            m_command4.Parameters.AddWithValue("@OnlineID", p_strOnlineID(p_shoDataBase) & "")
            m_command4.Parameters.AddWithValue("@ConnectString", strdatabase2)
            m_command4.Parameters.AddWithValue("@RPdb", strdatabase1)
            m_command4.Parameters.AddWithValue("@CompanyID", Trim(txtNewID.Text))
            m_command4.ExecuteNonQuery()
            m_command4.Parameters.Clear()
            shoDone = 1

        End If

        If strOnlineID5 = "" And shoDone = 0 Then

            strSQL = "UPDATE RPSUsers SET OnlineID5 = ?,"
            strSQL = strSQL & " OnlineName5 = '" & strCompanyName & "',"
            strSQL = strSQL & " ConnectString5 = ?,"
            strSQL = strSQL & " RPdb5 = ?,"
            strSQL = strSQL & " InfoChanged = 'True',"
            strSQL = strSQL & " UpdateAccount = True"
            strSQL = strSQL & " WHERE CompanyID = ?;"
            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
            m_command4.CommandText = strSQL
            m_command4.Parameters.Clear()
            m_command4.Parameters.AddWithValue("@OnlineID", p_strOnlineID(p_shoDataBase) & "")
            m_command4.Parameters.AddWithValue("@ConnectString", strdatabase2)
            m_command4.Parameters.AddWithValue("@RPdb", strdatabase1)
            m_command4.Parameters.AddWithValue("@CompanyID", Trim(txtNewID.Text))
            m_command4.ExecuteNonQuery()
            m_command4.Parameters.Clear()
            shoDone = 1

        End If

        ' shoDone is still 0 only if all four slots were already taken.
        If shoDone = 0 Then
            Cursor.Current = Cursors.Default
            MsgBox("This remote user is set up with four other companies - which is the max. Contact VALMEMEX for options.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The input box is cleared and the list reloaded, so the new link appears from the
        ' database.
        txtNewID.Text = ""
        PopulateOnlineBox()

        Cursor.Current = Cursors.Default

    End Sub

#End Region

End Class
