' Runs SQL statements for this form against several database connections. WriteOnline is called
' after OnlineSQL and sends the text then held in m_strSQL to one of five connection/command pairs
' chosen by m_shoUseDatabase, retrying before it reports a failure in a message box.
' RePopCompanyInfo rebuilds CompanyInfo on the W and M connections: it clears both tables, reads a
' field list from RPCompanyInfo, fetches the matching CompanyInfo row through the main connection,
' and inserts that row into both. The methods share form-level state: m_strSQL carries each
' statement into the read and write helpers, m_strErrorLine carries a source position for error
' reports, and m_recSelectW and m_recSelectR hold read results.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class FrmGarnishees
    Inherits Form

#Region "Variables"
#End Region

    ''' <summary>
    ''' Executes one non-query on the connection picked by m_shoUseDatabase, making up to three
    ''' attempts, and leaves the affected-row count in m_lngReturn.
    ''' </summary>
    Private Sub WriteOnline()
        ' A selector of 0 means no caller chose a database, so the form-wide p_shoDataBase is
        ' used; a caller can preset m_shoUseDatabase to target a different one for this single
        ' call.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' OnlineSQL runs before the branch below, which reads m_strSQL as its command text.
        OnlineSQL()

        ' Only selectors 1 to 5 have a branch; any other value executes nothing and leaves
        ' m_lngReturn as it was.
        Select Case m_shoUseDatabase
            Case 1
                ' An open connection is reused as is; only a Closed or Broken one is rebuilt
                ' before the command runs.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' First attempt; on success the nested retries are skipped and control falls
                    ' through to the selector reset.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception
                    ' Thread.Sleep takes milliseconds, so with p_shoTimer at 500 each retry waits
                    ' 1000 ms and a statement that fails every time delays about 2 seconds before
                    ' the message box.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    ' The failure may have closed or broken the connection, so state is rechecked
                    ' before each retry.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Dim strReport As String
                            ' m_strErrorLine is whatever position the caller last recorded, so the
                            ' report points at the code that queued the statement rather than at
                            ' this method.
                            strReport = "DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number))
                            ' The message shows the failing SQL text alongside the exception's
                            ' message, stack trace and source.
                            MsgBox(strReport & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & _
                                   "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            ' Leaving here skips the reset of m_shoUseDatabase at the end, so a
                            ' preset selector stays in force for the next call.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three-attempt sequence as the first branch, using the second connection and
            ' command.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Dim strReport As String
                            strReport = "DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number))
                            MsgBox(strReport & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & _
                                   "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three-attempt sequence, using the third connection and command.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Dim strReport As String
                            strReport = "DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number))
                            MsgBox(strReport & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & _
                                   "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three-attempt sequence, using the fourth connection and command.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Dim strReport As String
                            strReport = "DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number))
                            MsgBox(strReport & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & _
                                   "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Same three-attempt sequence, using the fifth connection and command.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Dim strReport As String
                            strReport = "DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number))
                            MsgBox(strReport & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & _
                                   "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select
        ' Clears the selector so the next call falls back to p_shoDataBase unless its caller sets
        ' one again.
        m_shoUseDatabase = 0

    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' The flag is set before Close so that code running while the form closes can see that the
        ' user cancelled.
        m_shoCancel = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Replaces every CompanyInfo row on the W and M connections with one copy of the CompanyInfo
    ''' row for this database's online ID, read through the main connection, using RPCompanyInfo as
    ''' the list of columns and their SQL types.
    ''' </summary>
    Private Sub RePopCompanyInfo()
        Dim strSQL As String
        Dim lngX, lngLen As Long
        Dim shoMaxCount As Short
        Dim strB, strC, strT As String
        ' Slots 1 to 60 are used and slot 0 stays empty, so RPCompanyInfo may list no more than 60
        ' fields; the three arrays stay parallel by index.
        Dim strFieldNames(60) As String
        Dim strFieldTypes(60) As String
        Dim strFieldValues(60) As String
        Dim shoWorkingField As Short

        ' Both copies are cleared first, so if the source read below finds no row both tables are
        ' left empty.
        strSQL = "DELETE CompanyInfo.* FROM CompanyInfo;"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' Records the current source position from a stack frame so a failed write can report
        ' where it was issued.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        ' The same delete is sent to W and then to M, each through its own write helper after its
        ' connection is checked.
        WriteDataW()
        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
            GetConnectionM()
        End If
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataM()

        strSQL = "SELECT RPCompanyInfo.* FROM RPCompanyInfo;"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' m_strWhichRead names the target of the read that follows; here the field list lands in
        ' m_recSelectW.
        m_strWhichRead = "W"
        ReadDataW()
        ' The field count is captured once and drives every later loop, so all of them cover the
        ' same fields.
        shoMaxCount = m_recSelectW.Rows.Count
        If m_recSelectW.Rows.Count > 0 Then
            For lngX = 0 To m_recSelectW.Rows.Count - 1
                ' Row n of the field list is stored in slot n+1, matching the 1-based loops below.
                strFieldNames(lngX + 1) = Trim(m_recSelectW.Rows(lngX).Item("FieldName").ToString)
                strFieldTypes(lngX + 1) = Trim(m_recSelectW.Rows(lngX).Item("FieldType").ToString)
            Next
        End If

        strSQL = "SELECT CompanyInfo.* FROM CompanyInfo WHERE RecordID > ''"
        ' Apostrophes in the online ID are doubled so it can sit inside the quoted literal; the ID
        ' is chosen by p_shoDataBase, not by m_shoUseDatabase.
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' With "R" the main read fills m_recSelectR, which is tested below.
        m_strWhichRead = "R"
        ReadMain()
        ' Only the first returned row is copied, even if several rows match the online ID.
        If m_recSelectR.Rows.Count > 0 Then
            For lngX = 1 To shoMaxCount
                ' Columns are looked up by the names from RPCompanyInfo, so every listed field
                ' must exist in CompanyInfo.
                strFieldValues(lngX) = Trim(m_recSelectR.Rows(0).Item(strFieldNames(lngX)).ToString)
                ' This field is always blanked in the copy, whatever the source holds.
                If UCase(strFieldNames(lngX)) = "WHOOPENED" Then strFieldValues(lngX) = ""
                If strFieldTypes(lngX) = "bit" Then
                    ' Any bit value other than TRUE in any letter case, including empty or "0",
                    ' becomes False.
                    If UCase(strFieldValues(lngX)) <> "TRUE" Then
                        strFieldValues(lngX) = "False"
                    End If
                End If
                If strFieldTypes(lngX) = "money" Or strFieldTypes(lngX) = "numeric" Then
                    ' Empty money or numeric values become 0 so the unquoted value in the INSERT
                    ' is not blank.
                    If strFieldValues(lngX) = "" Then
                        strFieldValues(lngX) = "0"
                    End If
                End If
            Next
            ' Only fields that will be quoted get apostrophes doubled, character by character;
            ' O'Neil becomes O''Neil.
            For lngX = 1 To shoMaxCount
                If Not (strFieldTypes(lngX) = "numeric" Or strFieldTypes(lngX) = "bit" Or strFieldTypes(lngX) = "money" Or strFieldTypes(lngX) = "datetime") Then
                    strT = strFieldValues(lngX)
                    If InStr(strT, "'") > 0 Then
                        strC = ""
                        For lngLen = 1 To Len(strT)
                            strB = Mid(strT, lngLen, 1)
                            If strB = "'" Then
                                strC = strC & "'"
                            End If
                            strC = strC & strB
                        Next lngLen
                        strFieldValues(lngX) = strC
                    End If
                End If
            Next

            ' The first column is written without a leading comma and the rest are appended as ",
            ' name", so the list never begins with a separator.
            strSQL = "INSERT INTO CompanyInfo (" & strFieldNames(1)
            For lngX = 2 To shoMaxCount
                strSQL = strSQL & ", " & strFieldNames(lngX)
            Next
            strSQL = strSQL & ") VALUES ("
            ' The flag records that a typed branch already appended the value, so the quoted
            ' default below is skipped.
            shoWorkingField = 0
            ' numeric, bit and money values are appended unquoted.
            If strFieldTypes(1) = "numeric" Or strFieldTypes(1) = "bit" Or strFieldTypes(1) = "money" Then
                strSQL = strSQL & strFieldValues(1)
                shoWorkingField = 1
            End If
            If strFieldTypes(1) = "datetime" Then
                ' A datetime that IsDate rejects, such as an empty string, becomes SQL NULL; a
                ' valid one is converted with CDate and written back as quoted text.
                If Not IsDate(strFieldValues(1)) Then
                    strSQL = strSQL & "NULL"
                Else
                    strSQL = strSQL & "'" & CDate(strFieldValues(1)) & "'"
                End If
                shoWorkingField = 1
            End If
            If shoWorkingField = 0 Then
                strSQL = strSQL & "'" & strFieldValues(1) & "'"
            End If
            ' Same type rules as the first value, but each value is preceded by ", ".
            For lngX = 2 To shoMaxCount
                shoWorkingField = 0
                If strFieldTypes(lngX) = "numeric" Or strFieldTypes(lngX) = "bit" Or strFieldTypes(lngX) = "money" Then
                    strSQL = strSQL & ", " & strFieldValues(lngX)
                    shoWorkingField = 1
                End If
                If strFieldTypes(lngX) = "datetime" Then
                    If Not IsDate(strFieldValues(lngX)) Then
                        strSQL = strSQL & ", NULL"
                    Else
                        strSQL = strSQL & ", '" & CDate(strFieldValues(lngX)) & "'"
                    End If
                    shoWorkingField = 1
                End If
                If shoWorkingField = 0 Then
                    strSQL = strSQL & ", '" & strFieldValues(lngX) & "'"
                End If
            Next lngX
            ' For fields Name (varchar), Active (bit), Fee (money) and Start (datetime) holding
            ' O'Neil, empty, empty and x, the result is INSERT INTO CompanyInfo (Name, Active,
            ' Fee, Start) VALUES ('O''Neil', False, 0, NULL);
            strSQL = strSQL & ");"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            ' The one INSERT goes to W and then to M, so both copies get the same row.
            WriteDataW()
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataM()
        End If

    End Sub

End Class
