' Holds the data-access and helper routines of the creditor form. ReadData and ReadDataM run
' whatever SQL is in m_strSQL into shared tables. Before each fill they reopen a closed or broken
' connection, and they make up to three attempts. GetZip looks up the city and state for
' m_strNeedZip and puts them in m_strZipCity and m_strZipState. Spell checking copies one notes
' box into m_strCheckText, has Word check it and writes the result back. SetResolution rescales
' controls by the stored width and height factors, and NewIDNumber builds a time-based ID into
' m_strNewIDNumber.
Imports System.Data.OleDb

Imports System.IO
Imports Microsoft.Office.Interop ' This one gets access to word so we can use work spell check
Imports System.Threading

Partial Public Class FrmCreditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the city and state abbreviation for m_strNeedZip through m_ConnectionZ. Both
    ''' outputs are blanked first, so an unmatched ZIP or an unopened connection leaves them empty
    ''' rather than holding the previous lookup.
    ''' </summary>
    Private Sub GetZip()

        m_strZipCity = ""
        m_strZipState = ""
        ' Only the first five characters are matched, so a ZIP+4 value like "12345-6789" is looked
        ' up as "12345".
        If Len(m_strNeedZip) > 5 Then m_strNeedZip = Microsoft.VisualBasic.Left(m_strNeedZip, 5)
        Dim strSQL As String = "SELECT ZIPCodes.City, States.StateAbbreviation FROM States"
        strSQL = strSQL & " INNER JOIN ZIPCodes ON States.StateCode = ZIPCodes.StateCode"
        strSQL = strSQL & " WHERE ZIPCodes.ZIPCode = ?;"

        If m_ConnectionZ.State = ConnectionState.Closed Or m_ConnectionZ.State = ConnectionState.Broken Then GetConnectionZ()
        ' Answering No to the reconnect prompt closes the form and leaves the connection shut.
        If m_ConnectionZ.State <> ConnectionState.Open Then Exit Sub
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionZ)
        ' OleDb binds parameters by position to the ? placeholder, not by name. A Nothing ZIP is
        ' sent as an empty string, so the query still runs and just finds no row.
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@ZIPCode", If(m_strNeedZip, ""))
        ' Fill appends to whatever the table already holds, so rows from an earlier lookup are
        ' dropped first.
        m_recSelectZ.Clear()
        m_daDataAdapter.Fill(m_recSelectZ)

        ' When a ZIP maps to more than one city, only the first row returned is used.
        If m_recSelectZ.Rows.Count > 0 Then
            m_strZipCity = Trim(m_recSelectZ.Rows(0).Item("City").ToString)
            m_strZipState = Trim(m_recSelectZ.Rows(0).Item("StateAbbreviation").ToString)
        End If
    End Sub
    ''' <summary>
    ''' Checks one notes box per click: txtNotes1 is checked whenever it has text, otherwise
    ''' txtNotes. The button stays disabled and Panel99 stays visible for the whole Word session, so
    ''' a second click can't start another one.
    ''' </summary>
    Private Sub CmdSpellCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpellCheck.Click

        If Trim(txtNotes.Text) = "" And Trim(txtNotes1.Text) = "" Then Exit Sub
        cmdSpellCheck.Enabled = False
        Panel99.Visible = True
        Dim shoFlag As Short
        ' The text is trimmed before checking and the result is written back, so leading and
        ' trailing blanks are removed from the box even when Word changes nothing or fails.
        m_strCheckText = Trim(txtNotes.Text)
        If Trim(txtNotes1.Text) > "" Then
            m_strCheckText = Trim(txtNotes1.Text)
            shoFlag = 1
        End If
        SpellChecker()

        If shoFlag = 1 Then
            txtNotes1.Text = m_strCheckText
        Else
            txtNotes.Text = m_strCheckText
        End If

        Panel99.Visible = False
        cmdSpellCheck.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs Word's spelling check on m_strCheckText in a hidden, minimised Word instance and puts
    ''' the corrected text back into m_strCheckText. If checking can't start, the field keeps its
    ''' input text.
    ''' </summary>
    Private Sub SpellChecker()
        Try
            Dim objWord As Word.Application = New Microsoft.Office.Interop.Word.ApplicationClass
            objWord.Visible = False
            objWord.WindowState = Word.WdWindowState.wdWindowStateMinimize


            ' Create a New file With text in it
            ' Create a New word document And add this text To it
            Dim doc1 As Word.Document = objWord.Documents.Add
            Dim mydocument As Word.Document = doc1
            Dim myrange As Word.Range = mydocument.Range
            ' Assigning to the whole document range replaces the new, empty document's content
            ' with the text to check.
            myrange.Text = m_strCheckText

            Try 'Get spelling Marks on the text
                doc1.Activate()
                ' CheckSpelling shows Word's own spelling dialog and returns only when the user is
                ' done, so the text read below already holds the corrections.
                doc1.CheckSpelling()
            Catch ex As Exception
                MsgBox("You need Microsoft Word to use Spell Check!", MsgBoxStyle.Critical)
                Try
                    doc1.Close(False)
                    objWord.Quit()
                Catch
                End Try
                ' On this failure path, Word is closed without saving and its COM object is fully
                ' released before leaving the sub.
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objWord)
                Exit Sub
            End Try

            ' Get the text back from the word document With any corrections
            Try
                Dim strRead As String = doc1.Range.Text
                ' Word ends a document's text with a paragraph mark, a lone carriage return, which
                ' is dropped here.
                If strRead.EndsWith(vbCr) Then strRead = strRead.Substring(0, strRead.Length - 1)
                ' Word separates paragraphs with bare carriage returns. Folding CRLF to CR and
                ' then expanding every CR to CRLF gives the text box real line breaks: "a" CR "b"
                ' becomes "a" CRLF "b", and an existing CRLF doesn't turn into CR CR LF.
                m_strCheckText = strRead.Replace(vbCrLf, vbCr).Replace(vbCr, vbCrLf)
            Catch ex As Exception
            End Try
            ' Closing with False discards the scratch document without a save prompt.
            doc1.Close(False)
            ' After Quit, the loop below keeps releasing until ReleaseComObject reports a
            ' reference count of zero.
            objWord.Quit()
            'Release word object from memory
            Do Until System.Runtime.InteropServices.Marshal.ReleaseComObject(objWord) = 0
            Loop
            objWord = Nothing
        Catch ex As Exception
            MsgBox("There was a problem with the spell checker!", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Builds an ID from the current UTC time as yyyyMMddHHmmss, then appends p_strComputerNumber.
    ''' Two calls in the same second on the same computer give the same ID.
    ''' </summary>
    Private Sub NewIDNumber()
        Dim strNewID As String = ""
        Dim lngSpot As Long
        Dim strCurrDate As DateTime = Now.ToUniversalTime
        ' Invariant culture keeps the digits in Western form whatever the regional settings, so
        ' the stamp is always 14 digits.
        Dim strCurrNow As String = strCurrDate.ToString("yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture)
        Dim strOne As String
        ' Copies the stamp one character at a time, leaving out spaces, colons and slashes.
        For lngSpot = 1 To Len(strCurrNow)
            strOne = Mid(strCurrNow, lngSpot, 1)
            If strOne <> " " And strOne <> ":" And strOne <> "/" Then strNewID = strNewID & strOne
        Next lngSpot
        ' With p_strComputerNumber "07", the ID is the 14-digit stamp followed by "07", 16
        ' characters in all.
        m_strNewIDNumber = strNewID & p_strComputerNumber
    End Sub
    Private Sub SetResolution()
        ' This sub adjusts the size of the lables and text boxes on the form for people who use their PC with something besides the common 1024x768 res

        Dim dWidthPer As Double = p_dblWidthPer
        Dim dHeightPer As Double = p_dblHeightPer

        ' A zero factor, such as one never set, is treated as 1 so controls don't collapse to zero
        ' size.
        If dWidthPer = 0 Then dWidthPer = 1
        If dHeightPer = 0 Then dHeightPer = 1

        ' Exit sub if resolution is 1024x768
        If dWidthPer = 1 And dHeightPer = 1 Then Exit Sub

        Dim shoFont As Short
        Dim snglFontSize As Single
        Dim dHeight, dWidth, dLocX, dLocY As Double
        Dim dListBox As Double

        ' Panels and group boxes keep their font but are still moved and resized. The form's
        ' Controls collection holds only direct children, so the loops below handle the contents
        ' of GroupBox1, Panel1 and Panel99 separately, and anything nested deeper isn't scaled.
        For Each X As Control In Controls
            If UCase(X.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(X.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(X.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ' List boxes get one pixel of height on top of the scaled value, so 100 high
                    ' at factor 1.2 becomes 121.
                    dListBox = (X.Size.Height * dHeightPer) + 1
                End If
                ' The size passes through a Short, so it is rounded to a whole point: 8.25 at
                ' factor 1.25 gives 10.3125, which is stored as 10.
                shoFont = X.Font.Size * dHeightPer
                snglFontSize = shoFont
                X.Font = New System.Drawing.Font(X.Font.FontFamily, snglFontSize, X.Font.Style)
            End If
            ' At width factor 1.25, a control at X = 100 that is 80 wide moves to X = 125 and
            ' becomes 100 wide. The Double results are rounded to whole pixels when assigned.
            dLocX = X.Location.X * dWidthPer
            dLocY = X.Location.Y * dHeightPer
            X.Location = New System.Drawing.Point(dLocX, dLocY)

            If UCase(X.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                dHeight = dListBox
                dWidth = X.Size.Width * dWidthPer
            Else
                dHeight = X.Size.Height * dHeightPer
                dWidth = X.Size.Width * dWidthPer
            End If
            X.Height = dHeight
            X.Width = dWidth
            ' DoEvents lets the form repaint between controls while the layout is changing.
            System.Windows.Forms.Application.DoEvents()
        Next

        ' Same scaling as above for GroupBox1's children; their positions are relative to the
        ' group box, so they scale along with it.
        For Each X As Control In GroupBox1.Controls
            If UCase(X.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(X.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(X.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    dListBox = (X.Size.Height * dHeightPer) + 1
                End If
                shoFont = X.Font.Size * dHeightPer
                snglFontSize = shoFont
                X.Font = New System.Drawing.Font(X.Font.FontFamily, snglFontSize, X.Font.Style)
            End If
            dLocX = X.Location.X * dWidthPer
            dLocY = X.Location.Y * dHeightPer
            X.Location = New System.Drawing.Point(dLocX, dLocY)

            If UCase(X.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                dHeight = dListBox
                dWidth = X.Size.Width * dWidthPer
            Else
                dHeight = X.Size.Height * dHeightPer
                dWidth = X.Size.Width * dWidthPer
            End If
            X.Height = dHeight
            X.Width = dWidth
            System.Windows.Forms.Application.DoEvents()

        Next

        ' Same scaling for Panel1's children.
        For Each X As Control In Panel1.Controls
            If UCase(X.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(X.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(X.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    dListBox = (X.Size.Height * dHeightPer) + 1
                End If
                shoFont = X.Font.Size * dHeightPer
                snglFontSize = shoFont
                X.Font = New System.Drawing.Font(X.Font.FontFamily, snglFontSize, X.Font.Style)
            End If
            dLocX = X.Location.X * dWidthPer
            dLocY = X.Location.Y * dHeightPer
            X.Location = New System.Drawing.Point(dLocX, dLocY)

            If UCase(X.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                dHeight = dListBox
                dWidth = X.Size.Width * dWidthPer
            Else
                dHeight = X.Size.Height * dHeightPer
                dWidth = X.Size.Width * dWidthPer
            End If
            X.Height = dHeight
            X.Width = dWidth
            System.Windows.Forms.Application.DoEvents()
        Next

        ' Same scaling for Panel99, the panel shown during spell checking.
        For Each X As Control In Panel99.Controls
            If UCase(X.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(X.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(X.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    dListBox = (X.Size.Height * dHeightPer) + 1
                End If
                shoFont = X.Font.Size * dHeightPer
                snglFontSize = shoFont
                X.Font = New System.Drawing.Font(X.Font.FontFamily, snglFontSize, X.Font.Style)
            End If
            dLocX = X.Location.X * dWidthPer
            dLocY = X.Location.Y * dHeightPer
            X.Location = New System.Drawing.Point(dLocX, dLocY)

            If UCase(X.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                dHeight = dListBox
                dWidth = X.Size.Width * dWidthPer
            Else
                dHeight = X.Size.Height * dHeightPer
                dWidth = X.Size.Width * dWidthPer
            End If
            X.Height = dHeight
            X.Width = dWidth
            System.Windows.Forms.Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Runs when either credential box loses focus, not on each keystroke. With no company user
    ''' name set, it warns and clears both the user name and the password.
    ''' </summary>
    Private Sub TxtUserName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserName.Leave, txtCPassword.Leave
        If txtCompanyUser.Text = "" Then
            MsgBox("You need to set up your company user name in Preferences before you can set your clients up on ClientWatch!", MsgBoxStyle.Critical)
            txtUserName.Text = ""
            txtCPassword.Text = ""
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Fills m_recSelect1 when m_strWhichRead is "1" and m_recSelect for any other value, running
    ''' m_strSQL against the selected database.
    ''' </summary>
    Private Sub ReadData()
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' A zero m_shoUseDatabase means the default database, p_shoDataBase. It is reset to 0 at
        ' the end, so a caller wanting another database must set it before every call.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        ' A value of 1 in m_shoUseLO for the chosen database reads it through m_Connection. Any
        ' other value uses that database's own numbered connection.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs before the adapter is built, so any change it makes to m_strSQL is
            ' what gets executed.
            OnlineSQL()
            ' Only databases 1 to 5 have connections here. Any other number builds no new adapter,
            ' and the adapter from the previous read is filled instead.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so with p_shoTimer at 500 the read waits one
            ' second. It then reopens the connection if it is closed or broken and tries again
            ' with the same adapter.
            Thread.Sleep(p_shoTimer * 2)
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                End Select
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Clearing before each retry drops any rows a failed Fill had already
                        ' added, so a successful retry doesn't duplicate them.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch exx As Exception
                Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    End Select
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch exxx As Exception
                    ' After the third failure the user sees the error, m_strErrorLine and the SQL
                    ' text. The table is left as the failed Fill left it, and execution carries
                    ' on.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exxx.Message & "    " & exxx.StackTrace & "    " & exxx.Source _
                           & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. " _
                           & "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Reached on success and after the final error alike, so the next call falls back to the
        ' default database again.
        m_shoUseDatabase = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Same three-attempt read as ReadData, but always against m_ConnectionM with its own adapter
    ''' and into m_recSelectM. It ignores m_shoUseDatabase and m_strWhichRead.
    ''' </summary>
    Private Sub ReadDataM()
        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
        m_daDataAdapterM = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionM)
        m_recSelectM.Clear()
        Try
            m_daDataAdapterM.Fill(m_recSelectM)
        Catch ex As Exception
            ' Waits twice p_shoTimer milliseconds, reopens m_ConnectionM if it is closed or
            ' broken, then clears and refills.
            Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
            Try
                m_recSelectM.Clear()
                m_daDataAdapterM.Fill(m_recSelectM)
            Catch exx As Exception
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                Try
                    m_recSelectM.Clear()
                    m_daDataAdapterM.Fill(m_recSelectM)
                Catch exxx As Exception
                    ' The third failure is reported with the stored error line and SQL.
                    ' m_recSelectM keeps whatever the failed Fill put in it.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exxx.Message & "    " & exxx.StackTrace & "    " & exxx.Source _
                           & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. " _
                           & "You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try
        Exit Sub
    End Sub
End Class
