' Runs SQL statements for the court sheriff form, rebuilds the CompanyInfo table, and formats
' numbers for SQL text. WriteOnline executes whatever is in m_strSQL after OnlineSQL runs. It uses
' one of five connection and command pairs, chosen by m_shoUseDatabase, and tries up to three
' times. RePopCompanyInfo builds its statements and hands each one to WriteDataW, WriteDataM,
' ReadDataW or ReadMain through the shared fields m_strSQL, m_strErrorLine and m_strWhichRead.
' Those fields must be set before each call, because the helpers read them and the results come
' back in m_recSelectW and m_recSelectR. FormatSqlNumber turns the numbers in the rebuilt row into
' invariant-culture text.
Partial Public Class FrmCourtSheriff
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Executes the current statement against the database picked by m_shoUseDatabase. A value of 0
    ''' means use the form's default, p_shoDataBase. The row count from ExecuteNonQuery is left in
    ''' m_lngReturn for the caller.
    ''' </summary>
    Private Sub WriteOnline()

        ' A caller can set m_shoUseDatabase beforehand to aim one write at another database, and
        ' it overrides the default for this call only.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' m_strSQL is read only after this call, so whatever it leaves there is the statement that
        ' runs.
        OnlineSQL()


        ' A selector outside 1 to 5 matches no case, so nothing runs and control goes straight to
        ' the reset below.
        Select Case m_shoUseDatabase
            Case 1
                ' The connection is reopened only when it is Closed or Broken, so an open
                ' connection is reused across calls.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQL
                ' There are three attempts in all. Each failure sleeps p_shoTimer * 2 milliseconds
                ' and rechecks the connection before the next try. With p_shoTimer at 500, a
                ' statement that keeps failing waits about 2000 ms in total before the message
                ' appears.
                Try
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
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
                            ' The message includes m_strErrorLine and the failing SQL, so the
                            ' caller's m_strErrorLine value is what identifies the failing call.
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                     "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & _
                                     "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                                     "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            ' Leaving here skips the reset at the end of the method, so
                            ' m_shoUseDatabase keeps its selected value after a final failure.
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Cases 2 to 5 repeat the case 1 pattern, each with its own connection, command and
            ' Get routine, so any change to the retry steps has to be made in all five.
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
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                     "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & _
                                     "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                                     "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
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
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                     "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & _
                                     "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                                     "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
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
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                     "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & _
                                     "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                                     "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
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
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                     "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & _
                                     "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                                     "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
        End Select

        ' The reset makes the next call fall back to p_shoDataBase unless a caller sets a selector
        ' again.
        m_shoUseDatabase = 0

    End Sub


    ''' <summary>
    ''' The cancel flag is set before Close, so it already reads 1 when any closing logic or the
    ''' caller checks it.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        m_shoCancel = 1
        Me.Close()
    End Sub


    ''' <summary>
    ''' Replaces the CompanyInfo contents in both the W and M stores with the current online ID's
    ''' row from the main connection. The column list and column types come from the rows of
    ''' RPCompanyInfo.
    ''' </summary>
    Private Sub RePopCompanyInfo()

        Dim strSQL As String
        Dim shoNumberFields As Short
        Dim strError As String
        ' The arrays hold indices 0 to 60 but are filled from 1, so RPCompanyInfo can list at most
        ' 60 fields before an index goes out of range.
        Dim strFieldValue(60) As String
        Dim strFieldType(60) As String
        Dim strValue(60) As String
        Dim lngCounter As Long
        Dim lngPosition As Long
        Dim strCharacter As String
        Dim strBuilder As String
        Dim shoNumeric As Short

        '-----
        '   Begin repopulate info - only do this once on a major update.

        strSQL = "DELETE CompanyInfo.* FROM CompanyInfo;"


        ' The same DELETE goes to W and then to M, each after its own connection check, so both
        ' stores start empty.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' m_strErrorLine records the line number of this call for the error messages. It is 0 when
        ' no debug symbols are available.
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        WriteDataW()
        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
            GetConnectionM()
        End If
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        WriteDataM()

        ' Each RPCompanyInfo row names one CompanyInfo column in FieldName and gives its type in
        ' FieldType. Those two values drive the whole INSERT built below.
        strSQL = "SELECT RPCompanyInfo.* FROM RPCompanyInfo;"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strSQL = strSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "W"
        ReadDataW()

        ' The field count is taken before the loop and bounds every later loop over the arrays.
        shoNumberFields = CShort(m_recSelectW.Rows.Count)

        If m_recSelectW.Rows.Count > 0 Then

            ' Rows are stored one slot up, so row 0 goes to index 1 and the later loops can run
            ' from 1 to shoNumberFields.
            For lngCounter = 0 To m_recSelectW.Rows.Count - 1

                strFieldValue(lngCounter + 1) = Trim(m_recSelectW.Rows(CInt(lngCounter)).Item("FieldName").ToString)
                strFieldType(lngCounter + 1) = Trim(m_recSelectW.Rows(CInt(lngCounter)).Item("FieldType").ToString)

            Next lngCounter

        End If

        ' RecordID > '' excludes rows whose RecordID is empty or NULL. The online ID has its
        ' apostrophes doubled before it is placed inside the quoted literal.
        strSQL = "SELECT CompanyInfo.* FROM CompanyInfo WHERE RecordID > ''"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        m_strSQL = strSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        ' The read flag is set before ReadMain, and the result is then read from m_recSelectR.
        m_strWhichRead = "R"
        ReadMain()

        ' Only the first returned row is copied. With no row, nothing is inserted, so CompanyInfo
        ' stays empty after the delete.
        If m_recSelectR.Rows.Count > 0 Then

            For lngCounter = 1 To shoNumberFields
                ' Columns are looked up by the names from RPCompanyInfo, so every listed FieldName
                ' must exist in CompanyInfo's result.
                strValue(lngCounter) = Trim(m_recSelectR.Rows(0).Item(strFieldValue(lngCounter)).ToString)
                ' The WHOOPENED column is always written back as an empty value, whatever the
                ' source row held.
                If UCase(strFieldValue(lngCounter)) = "WHOOPENED" Then
                    strValue(lngCounter) = ""
                End If

                ' For bit fields, anything other than a case-insensitive "true" becomes "False",
                ' including an empty value.
                If strFieldType(lngCounter) = "bit" Then
                    If UCase(strValue(lngCounter)) <> "TRUE" Then
                        strValue(lngCounter) = "False"
                    End If
                End If
                ' Money and numeric values are inserted unquoted, so an empty value becomes "0"
                ' first. FormatSqlNumber then rewrites the value with a period as the decimal
                ' mark, so "1234,5" in a comma-decimal culture becomes "1234.5".
                If strFieldType(lngCounter) = "money" Or strFieldType(lngCounter) = "numeric" Then
                    If strValue(lngCounter) = "" Then
                        strValue(lngCounter) = "0"
                    End If
                    strValue(lngCounter) = FormatSqlNumber(strValue(lngCounter))
                End If

            Next lngCounter

            '   Look for ' and replace it with '' for SQL string
            For lngCounter = 1 To shoNumberFields
                ' Only text and memo values are rescanned. Each apostrophe is written twice, so
                ' "it's" becomes "it''s" and stays inside its quotes in the INSERT.
                If strFieldType(lngCounter) = "text" Or strFieldType(lngCounter) = "memo" Then
                    strError = strValue(lngCounter)
                    If InStr(strError, "'") > 0 Then
                        strBuilder = ""
                        For lngPosition = 1 To Len(strError)
                            strCharacter = Mid(strError, CInt(lngPosition), 1)
                            If strCharacter = "'" Then strBuilder = strBuilder & "'"
                            strBuilder = strBuilder & strCharacter
                        Next lngPosition
                        strValue(lngCounter) = strBuilder
                    End If
                End If
            Next lngCounter

            ' The column list starts from field 1 without a leading comma, and the remaining names
            ' are appended with ", ".
            strSQL = "INSERT INTO CompanyInfo (" & strFieldValue(1)
            For lngCounter = 2 To shoNumberFields
                strSQL = strSQL & ", " & strFieldValue(lngCounter)
            Next lngCounter

            strSQL = strSQL & ") VALUES ("

            ' shoNumeric records whether the value was already written unquoted. Numeric, bit and
            ' money go in bare, so a bit value appears as False, not 'False'. Datetime values are
            ' either NULL or quoted, and any other type falls through to quoting.
            shoNumeric = 0
            If strFieldType(1) = "numeric" Or strFieldType(1) = "bit" Or strFieldType(1) = "money" Then
                strSQL = strSQL & strValue(1)
                shoNumeric = 1
            End If
            If strFieldType(1) = "datetime" Then
                If IsDate(strValue(1)) = False Then
                    strSQL = strSQL & "NULL"
                Else
                    ' Concatenating the CDate result turns the date back into text using the
                    ' current culture's date format.
                    strSQL = strSQL & "'" & CDate(strValue(1)) & "'"
                End If
                shoNumeric = 1
            End If
            If shoNumeric = 0 Then
                strSQL = strSQL & "'" & strValue(1) & "'"
            End If

            ' The same three-way choice is made for each remaining field, with a ", " before every
            ' value so the values line up with the column list.
            For lngCounter = 2 To shoNumberFields

                shoNumeric = 0
                If strFieldType(lngCounter) = "numeric" Or strFieldType(lngCounter) = "bit" Or strFieldType(lngCounter) = "money" Then
                    strSQL = strSQL & ", " & strValue(lngCounter)
                    shoNumeric = 1
                End If
                If strFieldType(lngCounter) = "datetime" Then
                    If IsDate(strValue(lngCounter)) = False Then
                        strSQL = strSQL & ", NULL"
                    Else
                        strSQL = strSQL & ", " & "'" & CDate(strValue(lngCounter)) & "'"
                    End If
                    shoNumeric = 1
                End If
                If shoNumeric = 0 Then
                    strSQL = strSQL & ", '" & strValue(lngCounter) & "'"
                End If
            Next lngCounter

            strSQL = strSQL & ");"

            ' The finished INSERT is sent first through W and then through M, so both stores
            ' receive the identical row.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSQL
            WriteDataW()
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSQL
            WriteDataM()

        End If

        '   End re-populate info.

    End Sub


    ''' <summary>
    ''' Converts a number typed in the current culture into invariant text that SQL accepts. Decimal
    ''' is tried first so ordinary values keep their exact digits. Double then covers values beyond
    ''' Decimal's range: "1E+30" fails as Decimal and comes back as "1E+30" through the round-trip
    ''' "R" format. NaN, infinity and unparsable text all return "0".
    ''' </summary>
    Private Function FormatSqlNumber(ByVal strNumber As String) As String
        Dim decNumber As Decimal
        Dim dblNumber As Double
        If Decimal.TryParse(strNumber, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.CurrentCulture, decNumber) Then
            Return decNumber.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        If Double.TryParse(strNumber, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.CurrentCulture, dblNumber) _
            AndAlso Not Double.IsNaN(dblNumber) AndAlso Not Double.IsInfinity(dblNumber) Then
            Return dblNumber.ToString("R", System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "0"
    End Function

End Class
