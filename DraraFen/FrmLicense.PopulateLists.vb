' Supports a license form: it closes the form's database connections, scales child controls by
' screen-ratio factors, toggles a history panel, fills two payment lists and a search balance
' through m_Connection4, and switches the active database on double-click. The list fillers and
' ReadData share m_daDataAdapter and m_recSelect1, so each call overwrites what the previous one
' left there. ReadData is driven by fields the caller sets beforehand (m_strSQL, m_strWhichRead
' and m_shoUseDatabase) and resets the last two when it finishes.
Option Strict Off
Option Explicit On
Imports System.Convert
Imports Microsoft.Office.Interop
Imports WshShell = IWshRuntimeLibrary.WshShell

Partial Public Class FrmLicense
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes each of the eight connections whose state is Open or Broken; connections in any other
    ''' state are left as they are, so calling this more than once is harmless.
    ''' </summary>
    Private Sub CloseConnections()

		If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
		If m_Connection4.State = ConnectionState.Open Or m_Connection4.State = ConnectionState.Broken Then m_Connection4.Close()
		If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
		If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
		If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
		If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
		If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
		If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()

	End Sub
	
    ''' <summary>
    ''' Scales the location, size and font of controls by p_dblWidthPer and p_dblHeightPer, for
    ''' example a 1.5 width factor moves a control at X 50 to X 75.
    ''' </summary>
    Private Sub SetResolution()
		
		Dim contObj As Control
		Dim shoFontSize As Short
		Dim sngListBoxHeight As Double
		Dim dblWPer As Double
		Dim dblHPer As Double
		
		dblWPer = p_dblWidthPer
		dblHPer = p_dblHeightPer
		' A zero factor, as an unset value would give, is treated as 1 so controls are not
		' collapsed to nothing; when both factors end up 1 the whole loop is skipped.
		If dblWPer = 0 Then dblWPer = 1
		If dblHPer = 0 Then dblHPer = 1
		
		If dblWPer <> 1 Or dblHPer <> 1 Then
			
			' Only the form's direct controls and the direct children of GroupBox1, Panel1 and
			' Panel3 are visited; panels and group boxes are moved and resized but keep their
			' font.
			For	Each contObj In Me.Controls
				If UCase(contObj.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(contObj.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
					' The list box height is taken before the font changes and reapplied after it,
					' so it follows the old height times the factor plus one, e.g. 100 with factor
					' 1.2 gives 121, rather than whatever height the new font leaves.
					If UCase(contObj.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then sngListBoxHeight = contObj.Size.Height * dblHPer + 1
					' shoFontSize is a Short, so the scaled size is rounded to whole points: 8.25
					' times 1.2 is 9.9, which becomes 10.
					shoFontSize = contObj.Font.Size * dblHPer
					contObj.Font = New Font(contObj.Font.FontFamily, shoFontSize, contObj.Font.Style)
				End If
				contObj.Location = New Point(contObj.Location.X * dblWPer, contObj.Location.Y * dblHPer)
				If UCase(contObj.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
					contObj.Height = sngListBoxHeight
					contObj.Width = contObj.Size.Width * dblWPer
				Else
					contObj.Height = contObj.Size.Height * dblHPer
					contObj.Width = contObj.Size.Width * dblWPer
				End If
				' Lets the form repaint and handle input while the controls are being rearranged.
				Application.DoEvents()
			Next contObj
			
			' GroupBox1 itself was already moved and resized by the first loop; this loop scales
			' its contents using the same rules.
			For	Each contObj In GroupBox1.Controls
				If UCase(contObj.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(contObj.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
					If UCase(contObj.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then sngListBoxHeight = contObj.Size.Height * dblHPer + 1
					shoFontSize = contObj.Font.Size * dblHPer
					contObj.Font = New Font(contObj.Font.FontFamily, shoFontSize, contObj.Font.Style)
				End If
				contObj.Location = New Point(contObj.Location.X * dblWPer, contObj.Location.Y * dblHPer)
				If UCase(contObj.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
					contObj.Height = sngListBoxHeight
					contObj.Width = contObj.Size.Width * dblWPer
				Else
					contObj.Height = contObj.Size.Height * dblHPer
					contObj.Width = contObj.Size.Width * dblWPer
				End If
				Application.DoEvents()
			Next contObj
			
			For	Each contObj In Panel1.Controls
				If UCase(contObj.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(contObj.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
					If UCase(contObj.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then sngListBoxHeight = contObj.Size.Height * dblHPer + 1
					shoFontSize = contObj.Font.Size * dblHPer
					contObj.Font = New Font(contObj.Font.FontFamily, shoFontSize, contObj.Font.Style)
				End If
				contObj.Location = New Point(contObj.Location.X * dblWPer, contObj.Location.Y * dblHPer)
				If UCase(contObj.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
					contObj.Height = sngListBoxHeight
					contObj.Width = contObj.Size.Width * dblWPer
				Else
					contObj.Height = contObj.Size.Height * dblHPer
					contObj.Width = contObj.Size.Width * dblWPer
				End If
				Application.DoEvents()
			Next contObj
			
			For	Each contObj In Panel3.Controls
				If UCase(contObj.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(contObj.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
					If UCase(contObj.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then sngListBoxHeight = contObj.Size.Height * dblHPer + 1
					shoFontSize = contObj.Font.Size * dblHPer
					contObj.Font = New Font(contObj.Font.FontFamily, shoFontSize, contObj.Font.Style)
				End If
				contObj.Location = New Point(contObj.Location.X * dblWPer, contObj.Location.Y * dblHPer)
				If UCase(contObj.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
					contObj.Height = sngListBoxHeight
					contObj.Width = contObj.Size.Width * dblWPer
				Else
					contObj.Height = contObj.Size.Height * dblHPer
					contObj.Width = contObj.Size.Width * dblWPer
				End If
				Application.DoEvents()
			Next contObj
			
		End If
		
	End Sub
	
    ''' <summary>
    ''' Flips Panel3's visibility and sets the button caption to the action the next click will
    ''' perform.
    ''' </summary>
    Private Sub CmdShow_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdShow.Click

		If Panel3.Visible Then
			Panel3.Visible = False
			cmdShow.Text = "Show History"
		Else
			Panel3.Visible = True
			cmdShow.Text = "Hide History"
		End If
		
	End Sub
	
	''' <summary>
	''' Lists the current company's Searches rows, newest first, in lstSearches, then reads the
	''' search balance into m_decBalanceSearch and lblBalanceSearch.
	''' </summary>
	Private Sub PopulateSearchList()
		
		
		Dim lngCt As Long
		Dim strSQL As String
		Dim strDate As String
		Dim strAmount As String
		Dim strDescription As String
		Dim strSubString As String
		Dim strAutoNumber As String
        Dim strBalance As String


        lstSearches.Items.Clear()

		strSQL = "SELECT Searches.* FROM Searches"
		strSQL = strSQL & " WHERE CompanyID = ?"
		strSQL = strSQL &  " ORDER BY PaymentDate DESC;"

        ' Runs before each query, and the shared connection is reopened if it is closed or broken
        ' before the adapter uses it.
        CheckInternet4()

		If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
		m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
		' OleDb matches ? placeholders by position, so the parameter name is only a label;
		' appending "" turns a Nothing ID into an empty string.
		m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", p_strOnlineID(p_shoDataBase) & "")
		' m_recSelect1 is shared with other reads and is emptied first so that rows from the
		' previous query are not listed again.
		m_recSelect1.Clear()
		m_daDataAdapter.Fill(m_recSelect1)
		If m_recSelect1.Rows.Count > 0 Then
			For lngCt = 0 To m_recSelect1.Rows.Count - 1
				strDescription = m_recSelect1.Rows(lngCt).Item("Description").ToString
				strDate = m_recSelect1.Rows(lngCt).Item("PaymentDate").ToString
				strAmount = m_recSelect1.Rows(lngCt).Item("Amount").ToString
				strAutoNumber = m_recSelect1.Rows(lngCt).Item("AutoNumber").ToString
				' An amount containing "((" loses its first and last character, so "((5.00))"
				' becomes "(5.00)" before it is formatted.
				If InStr(strAmount, "((") > 0 Then
					strAmount = Strings.Right(strAmount, Len(strAmount) - 1)
					strAmount = Strings.Left(strAmount, Len(strAmount) - 1)
				End If
				' Builds a fixed-width line with the date in characters 1 to 10, the currency
				' amount in 13 to 20 (longer amounts are cut), then the description, 100 spaces,
				' "#" and the AutoNumber key. CDate needs every PaymentDate to convert, or this
				' throws.
				strSubString = CDate(strDate) & Space(10)
				strSubString = Strings.Left(strSubString, 10) & Space(2) & FormatCurrency(strAmount) & Space(20)
				strSubString = Strings.Left(strSubString, 20) & strDescription & Space(100) & "#" & strAutoNumber
                lstSearches.Items.Add(strSubString)
            Next lngCt
		End If
		
        ' The second query reuses the same adapter field and table, so the payment rows are gone
        ' once the list has been built.
        strSQL = "SELECT BalanceSearch FROM RPSUsers"
		strSQL = strSQL & " WHERE CompanyID = ?;"

        CheckInternet4()

		If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
		m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
		m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", p_strOnlineID(p_shoDataBase) & "")
		m_recSelect1.Clear()
		m_daDataAdapter.Fill(m_recSelect1)
        ' With no matching user row the label stays at $0.00 and m_decBalanceSearch keeps its
        ' earlier value.
        lblBalanceSearch.Text = "$0.00"

        If m_recSelect1.Rows.Count > 0 Then
            m_decBalanceSearch = 0
            strBalance = m_recSelect1.Rows(0).Item("BalanceSearch").ToString
            ' An empty or null balance counts as 0, but text that CDec cannot parse throws; only
            ' the first returned row is used.
            If strBalance = "" Then strBalance = "0"
            m_decBalanceSearch = CDec(strBalance)
            lblBalanceSearch.Text = FormatCurrency(m_decBalanceSearch)
        End If

    End Sub
	
	''' <summary>
	''' Fills lstSoftware from the Payments table with the same query pattern and line layout as the
	''' search list, but reads no balance.
	''' </summary>
	Private Sub PopulateSoftwareList()
		
		
		Dim lngCt As Long
		Dim strDate As String
		Dim strAmount As String
		Dim strDescription As String
        Dim strSQL As String
        Dim strSubString As String
        Dim strAutoNumber As String

        lstSoftware.Items.Clear()

        strSQL = "SELECT Payments.* FROM Payments"
        strSQL = strSQL & " WHERE CompanyID = ?"
        strSQL = strSQL & " ORDER BY PaymentDate DESC;"

        CheckInternet4()

        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", p_strOnlineID(p_shoDataBase) & "")
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)
        If m_recSelect1.Rows.Count > 0 Then
            For lngCt = 0 To m_recSelect1.Rows.Count - 1
                strDescription = m_recSelect1.Rows(lngCt).Item("Description").ToString
                strDate = m_recSelect1.Rows(lngCt).Item("PaymentDate").ToString
                strAmount = m_recSelect1.Rows(lngCt).Item("Amount").ToString
                strAutoNumber = m_recSelect1.Rows(lngCt).Item("AutoNumber").ToString
                If InStr(strAmount, "((") > 0 Then
                    strAmount = Strings.Right(strAmount, Len(strAmount) - 1)
                    strAmount = Strings.Left(strAmount, Len(strAmount) - 1)
                End If
                strSubString = CDate(strDate) & Space(10)
                strSubString = Strings.Left(strSubString, 10) & Space(2) & FormatCurrency(strAmount) & Space(20)
                strSubString = Strings.Left(strSubString, 20) & strDescription & Space(100) & "#" & strAutoNumber
                lstSoftware.Items.Add(strSubString)
            Next lngCt
        End If

    End Sub
	
	Private Sub LstDB_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lstDB.DoubleClick
		
		If sender.SelectedIndex > -1 Then
			' The database number is the last character of the selected item, so only 0 to 9 can
			' be chosen, and Val yields 0 for a non-digit.
			p_shoDataBase = Val(Strings.Right(sender.Text, 1))
			Panel1.Visible = False
			' Lets the hidden panel disappear from the screen before DoOnShown does its work.
			System.Windows.Forms.Application.DoEvents()
			DoOnShown()
		End If
		
	End Sub
	
	''' <summary>
	''' Fills one of three shared tables with m_strSQL, using either the local connection or one of
	''' the five numbered ones, and tries up to three times.
	''' </summary>
	Private Sub ReadData()
		
		
		' The comparison ignores case: "_Company" selects m_recSelect_Company, "1" selects
		' m_recSelect1, and any other value, including empty, selects m_recSelect. The target is
		' cleared so the fill replaces its rows rather than adding to them.
		If UCase(m_strWhichRead) = UCase("_Company") Then
			m_recSelect_Company.Clear()
		ElseIf UCase(m_strWhichRead) = UCase("1") Then
			m_recSelect1.Clear()
		Else
			m_recSelect.Clear()
		End If
		
		' A zero index falls back to the current database, which is also what happens after the
		' reset at the end of the previous call.
		If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
		' A flag of 1 for the chosen index selects the local m_Connection; otherwise OnlineSQL
		' runs before the adapter is built, and the numbered connection matching the index is
		' opened if needed.
		If m_shoUseLO(m_shoUseDatabase) = 1 Then
			If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
			m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
		Else
			OnlineSQL()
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
		
		' The fill uses the same target-table choice as the clear above; if it fails, the
		' connection is reopened and the fill is retried.
		Try
			If UCase(m_strWhichRead) = UCase("1") Then
				m_daDataAdapter.Fill(m_recSelect1)
			ElseIf UCase(m_strWhichRead) = UCase("_Company") Then
				m_daDataAdapter.Fill(m_recSelect_Company)
			Else
				m_daDataAdapter.Fill(m_recSelect)
			End If
		Catch excep As Exception
			' Sleep takes milliseconds, so each retry waits p_shoTimer times two. The adapter
			' still holds the same connection object, so reopening that object is enough for the
			' retry.
			Threading.Thread.Sleep(p_shoTimer * 2)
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
				If UCase(m_strWhichRead) = UCase("1") Then
					m_daDataAdapter.Fill(m_recSelect1)
				ElseIf UCase(m_strWhichRead) = UCase("_Company") Then
					m_daDataAdapter.Fill(m_recSelect_Company)
				Else
					m_daDataAdapter.Fill(m_recSelect)
				End If
			Catch ex2 As Exception
				Threading.Thread.Sleep(p_shoTimer * 2)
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
					If UCase(m_strWhichRead) = UCase("1") Then
						m_daDataAdapter.Fill(m_recSelect1)
					ElseIf UCase(m_strWhichRead) = UCase("_Company") Then
						m_daDataAdapter.Fill(m_recSelect_Company)
					Else
						m_daDataAdapter.Fill(m_recSelect)
					End If
				Catch ex3 As Exception
					' After the third failure the details, including m_strSQL, are shown but
					' nothing is rethrown, so the caller continues with whatever the table now
					' holds.
					MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.",  MsgBoxStyle.Critical)
				End Try
			End Try
		End Try
		
		' The company read keeps its adapter: the form's close writes the details back through it.
		If UCase(m_strWhichRead) = UCase("_Company") Then m_daDataAdapter_Company = m_daDataAdapter

		' Nothing assigned to a Short is 0, so unless the caller sets it again the next call falls
		' back to p_shoDataBase; m_strWhichRead is likewise reset to the m_recSelect default.
		m_shoUseDatabase = Nothing
		m_strWhichRead = ""
		
	End Sub
	
End Class
