' Doubles single quotes in a set of company, agreement and envelope strings, closes the form's
' OleDb connections, and brings the main database schema up to date. Schema work uses m_Connection
' for the main tables and m_ConnectionW for a catalogue of expected tables and fields. Before each
' query, GetConnection or GetConnectionW reopens that connection if it is Closed or Broken.
' Missing columns are found by probing with a SELECT and treating any exception as absence, then
' added with ALTER TABLE. Results pass through shared adapter and table fields, so each query
' clears and refills them and no earlier result survives the next one.
Imports System.Data.OleDb

Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each block applies the same rule to one field. If the value holds a single quote, it is
    ''' rebuilt one character at a time with every quote written twice, so "Bob's Shop" becomes
    ''' "Bob''s Shop", the form a SQL string literal needs. Values with no quote, including empty
    ''' ones, are left as they are. The change is made in place and is not idempotent: a second call
    ''' would turn "Bob''s Shop" into "Bob''''s Shop", so it should run once per set of values.
    ''' </summary>
    Private Sub CheckCompany()

        Dim strTest As String
        Dim strCharacters As String
        Dim strResult As String
        Dim lngX As Long

        strTest = m_strCompanyName

        ' InStr is 1-based and returns 0 when the quote is absent, so only values that need it go
        ' through the rebuild.
        If InStr(strTest, "'") > 0 Then
            strResult = ""
            ' Mid is 1-based, hence the loop from 1 to Len. A quote gets one extra quote appended
            ' before the character itself is appended.
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strCompanyName = strResult
        End If

        strTest = m_strCompanyContact

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strCompanyContact = strResult
        End If

        strTest = m_strCompanyAddress1

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strCompanyAddress1 = strResult
        End If

        strTest = m_strCompanyAddress2

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strCompanyAddress2 = strResult
        End If

        strTest = m_strCompanyPhone

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strCompanyPhone = strResult
        End If

        strTest = m_strCompanyEmail

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strCompanyEmail = strResult
        End If

        strTest = m_strAffiliation

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strAffiliation = strResult
        End If

        strTest = m_strComputerName

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strComputerName = strResult
        End If

        strTest = m_strCompanyPhone2

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strCompanyPhone2 = strResult
        End If

        strTest = m_strCompanyFax

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strCompanyFax = strResult
        End If

        strTest = m_strCompanyWebSite

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strCompanyWebSite = strResult
        End If

        strTest = m_strAgreeCompany

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strAgreeCompany = strResult
        End If

        strTest = m_strAgreeState

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strAgreeState = strResult
        End If

        strTest = m_strAgreeStateUpperCase

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strAgreeStateUpperCase = strResult
        End If

        strTest = m_strAgreeType

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strAgreeType = strResult
        End If

        strTest = m_strAgreeDays

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strAgreeDays = strResult
        End If

        strTest = m_strEnvelopeReturnName

        If InStr(strTest, "'") > 0 Then
            strResult = ""
            For lngX = 1 To Len(strTest)
                strCharacters = Mid(strTest, CInt(lngX), 1)
                If strCharacters = "'" Then strResult = strResult & "'"
                strResult = strResult & strCharacters
            Next lngX
            m_strEnvelopeReturnName = strResult
        End If

    End Sub


    ''' <summary>
    ''' Closes each listed connection that is Open or Broken and skips those already Closed. Closing
    ''' a Broken connection returns it to a state from which it can be opened again.
    ''' </summary>
    Private Sub CloseConnections()

        ' Close connections...

        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection3.State = ConnectionState.Open Or m_Connection3.State = ConnectionState.Broken Then m_Connection3.Close()
        If m_Connection4.State = ConnectionState.Open Or m_Connection4.State = ConnectionState.Broken Then m_Connection4.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionM.State = ConnectionState.Open Or m_ConnectionM.State = ConnectionState.Broken Then m_ConnectionM.Close()
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()


    End Sub


    ''' <summary>
    ''' Runs the ProgramSettings column cleanup in UpdateProgramSettings1 and reports in a message
    ''' box any exception that escapes it. The block guarded by shoAddFields = 1 uses columns added
    ''' to DBChanges1 as flags that record the cleanup was done.
    ''' </summary>
    Private Sub UpdateProgramSettings()
        ' Change the ProgramSettings table fields above and update for future multi-license use

        Dim strSQL As String
        Dim shoAddFields As Short

        ' Check DBChanges1 for updates already completed...

        If shoAddFields = 1 Then
            ' A successful SELECT of the marker column ending in A means the cleanup already ran.
            ' Any exception is read as that marker being absent.
            Try
                strSQL = "SELECT UpdateDone20120813A FROM DBChanges1;"
                ' The connection is reopened only when it is Closed or Broken; an Open connection
                ' is reused as is.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If

                m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection)
                m_recSelectR.Clear()
                m_daDataAdapter.Fill(m_recSelectR)

                ' Fields exist, no update needed

            Catch excError As Exception
                ' After the cleanup, a second marker ending in B decides which flag to add. If B
                ' exists, the A marker is added; otherwise B is added. It therefore takes two
                ' passes through this path before A exists, and only then do later runs stop at
                ' the first probe.
                Try
                    ' Fields did not exist, update ProgramSettings table...
                    UpdateProgramSettings1()

                    'Now check for update control
                    Try
                        strSQL = "SELECT UpdateDone20120813B FROM DBChanges1;"
                        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                            GetConnection()
                        End If

                        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection)
                        m_recSelectR.Clear()
                        m_daDataAdapter.Fill(m_recSelectR)

                        ' Set update complete...

                        strSQL = "ALTER TABLE DBChanges1 ADD COLUMN UpdateDone20120813A char(1);"
                        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                            GetConnection()
                        End If

                        ' m_command is reused with only its CommandText replaced. ALTER TABLE
                        ' returns no rows, hence ExecuteNonQuery.
                        m_command.CommandText = strSQL
                        m_command.ExecuteNonQuery()

                    Catch excError3 As Exception
                        ' Set update complete...
                        strSQL = "ALTER TABLE DBChanges1 ADD COLUMN UpdateDone20120813B char(1);"
                        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                            GetConnection()
                        End If

                        m_command.CommandText = strSQL
                        m_command.ExecuteNonQuery()
                    End Try

                Catch excError2 As Exception
                    ' A failure in the cleanup, or in adding either marker, lands here.
                    MsgBox("There was an error in the UpdateProgramSettings1 routine. Please notify support with this message!", MsgBoxStyle.Critical)
                End Try
            End Try
        End If

        ' This call runs on every pass whatever the marker block did, so UpdateProgramSettings1
        ' has to tolerate columns that are already gone, which its own probes handle.
        Try
            UpdateProgramSettings1()

        Catch excError2 As Exception
            MsgBox("There was an error in the UpdateProgramSettings2 routine. Please notify support with this message!", MsgBoxStyle.Critical)
        End Try

    End Sub


    ''' <summary>
    ''' Drops the StartLicense and License columns from ProgramSettings if they still exist. Each
    ''' column is probed with a SELECT through ReadMain7 and dropped through WriteMain only if the
    ''' probe succeeds. An exception in either step is swallowed, so a missing column just moves on
    ''' to the next block. The two blocks are independent, and the second runs whatever happened in
    ''' the first.
    ''' </summary>
    Private Sub UpdateProgramSettings1()
        ' Change the ProgramSettings table fields above and update for future multi-license use

        Try
            ' Existing database where the record has already been created
            m_strSQL = "SELECT StartLicense FROM ProgramSettings;"
            ' m_strErrorLine records this source line for error reporting; GetFileLineNumber
            ' returns 0 when no debug symbols are available. Both m_strSQL and m_strErrorLine are
            ' assigned just before each parameterless call.
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            ReadMain7()

            ' Existing database where the recordset still has the old field.
            m_strSQL = "ALTER TABLE ProgramSettings DROP COLUMN StartLicense;"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            WriteMain()
        Catch excError As Exception
            ' Field did not exist, do the next test...
        End Try

        Try
            ' Existing database where the record has already been created
            m_strSQL = "SELECT License FROM ProgramSettings;"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            ReadMain7()

            ' Existing database where the recordset still has the old field.
            m_strSQL = "ALTER TABLE ProgramSettings DROP COLUMN License;"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            WriteMain()

        Catch excError As Exception
            ' Field did not exist, all done...
        End Try

    End Sub


    ''' <summary>
    ''' Compares the main database against a catalogue on m_ConnectionW and adds any column the main
    ''' database lacks. RPTablesW lists table names, and for each name X the table RPX lists
    ''' FieldName and FieldDesign rows. Every field is probed on m_Connection with a SELECT; a probe
    ''' that throws leads to ALTER TABLE ADD COLUMN, with the design translated to the main
    ''' database's type names. When RPTablesW is empty nothing is checked, not even the three extra
    ''' tables.
    ''' </summary>
    Private Sub CheckDBMainStructure()

        Dim strSQL As String
        Dim strFieldDesign As String
        Dim strFieldName As String
        Dim lngS As Long
        Dim lngW As Long
        Dim strTableName As String
        Dim arrayTables() As String
        Dim shoT As Short

        ' Slots run from 0 to 255 and filling starts at 1, so with the three extra names at most
        ' 252 catalogue rows fit before an index goes out of range.
        ReDim arrayTables(255)

        ' Get a list of tables to check

        strSQL = "SELECT RPTablesW.* FROM RPTablesW;"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionW)
        ' Fill adds rows to whatever the table already holds, so each shared table is cleared
        ' first to keep only this query's results.
        m_recSelectChkData.Clear()
        m_daDataAdapter.Fill(m_recSelectChkData)

        If m_recSelectChkData.Rows.Count > 0 Then
            shoT = CShort(m_recSelectChkData.Rows.Count)
            For lngS = 0 To m_recSelectChkData.Rows.Count - 1
                ' Row i is stored at slot i+1, keeping the array 1-based to match the later loop.
                arrayTables(CInt(lngS + 1)) = Trim(m_recSelectChkData.Rows(CInt(lngS))("TableName").ToString)
            Next lngS

            ' A VB For loop exits with its counter one past the last value, so lngS now equals the
            ' row count. With 4 rows, the names sit at slots 1 to 4, the extras land at 5, 6 and
            ' 7, and shoT becomes 7.
            arrayTables(CInt(lngS + 1)) = "Judgment1"
            arrayTables(CInt(lngS + 2)) = "Payment11"
            arrayTables(CInt(lngS + 3)) = "Debtors1"

            shoT = CShort(shoT + 3)

            For lngS = 1 To shoT
                strTableName = arrayTables(CInt(lngS))
                ' The extra entries are aliases: fields are read from RPJudgment1, RPPayment11 and
                ' RPDebtors1, but the columns are checked and added on Judgment, Payment1 and
                ' Debtors.
                If strTableName = "Judgment1" Then strTableName = "Judgment"
                If strTableName = "Payment11" Then strTableName = "Payment1"
                If strTableName = "Debtors1" Then strTableName = "Debtors"

                ' The catalogue query uses the unmapped array name, while the probes below use
                ' strTableName.
                strSQL = "SELECT RP" & arrayTables(CInt(lngS)) & ".* FROM RP" & arrayTables(CInt(lngS)) & ";"

                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If

                m_daDataAdapter = New OleDbDataAdapter(strSQL, m_ConnectionW)
                m_recSelectWFields.Clear()
                m_daDataAdapter.Fill(m_recSelectWFields)

                If m_recSelectWFields.Rows.Count > 0 Then
                    For lngW = 0 To m_recSelectWFields.Rows.Count - 1
                        strFieldName = Trim(m_recSelectWFields.Rows(CInt(lngW))("FieldName").ToString)
                        strFieldDesign = Trim(m_recSelectWFields.Rows(CInt(lngW))("FieldDesign").ToString)
                        ' Any exception is taken to mean the column is missing, including one
                        ' caused by a missing table. An error in the ALTER itself is not caught
                        ' and leaves this method.
                        Try
                            strSQL = "SELECT " & strFieldName & " FROM " & strTableName & ";"

                            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                                GetConnection()
                            End If

                            m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection)
                            m_recSelectR.Clear()
                            m_daDataAdapter.Fill(m_recSelectR)
                        Catch excError As Exception
                            ' Catalogue designs are translated: money becomes currency and bit
                            ' becomes yesno. Any design containing varchar loses its first three
                            ' characters, so varchar(50), with length 11, keeps its right 8
                            ' characters and becomes char(50).
                            If strFieldDesign = "money" Then strFieldDesign = "currency"
                            If strFieldDesign = "bit" Then strFieldDesign = "yesno"
                            If InStr(strFieldDesign, "varchar") > 0 Then strFieldDesign = Strings.Right(strFieldDesign, Len(strFieldDesign) - 3)

                            strSQL = "ALTER TABLE " & strTableName & " ADD COLUMN " & strFieldName & " " & strFieldDesign & ";"

                            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                                GetConnection()
                            End If

                            m_command.CommandText = strSQL
                            m_command.ExecuteNonQuery()
                        End Try

                        ' The bar advances once per field and once more per table, wrapping to 0
                        ' after m_shoBarMax so it cycles rather than stopping on long checks.
                        m_shoStatusBar = CShort(m_shoStatusBar + 1)
                        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()

                        ' The wait cursor is set again before DoEvents on every step because
                        ' processing queued messages can reset Cursor.Current. DoEvents lets the
                        ' bar repaint while the loop runs.
                        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                        Application.DoEvents()
                    Next lngW
                End If

                m_shoStatusBar = CShort(m_shoStatusBar + 1)
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()

                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
            Next lngS
        End If

    End Sub

End Class
