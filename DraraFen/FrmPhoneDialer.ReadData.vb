' Loads query results into the form's DataTables and rescales the form's controls to the current
' screen. ReadData is steered by state set before each call: m_strWhichRead picks the target
' table, m_shoUseDatabase picks the database, and m_strSQL holds the query. It opens or reopens
' the chosen OleDb connection, fills the table, and retries twice with a pause before reporting
' the error. On exit it resets both selectors, so every caller must set them again first.
' SetResolution scales the position, size and font of each control on the form and in Panel1 to
' Panel6 by the global width and height factors.
Imports System.Data.OleDb
Partial Public Class FrmPhoneDialer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Panels whose direct child controls SetResolution scales in their own loops, after the form's
    ''' top-level controls.
    ''' </summary>
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Default target of ReadData, filled when m_strWhichRead matches none of "1", "2" or
    ''' "Accounts", including the empty string ReadData leaves behind.
    ''' </summary>
    Private m_recSelect As New DataTable
    Private m_recSelect2 As New DataTable
    ''' <summary>
    ''' Filled by ReadData when m_strWhichRead is "Accounts" in any letter case.
    ''' </summary>
    Private m_recSelectAccounts As New DataTable
    ''' <summary>
    ''' Indexed by database number, with bounds 0 to 5. An entry of 1 makes ReadData use
    ''' m_Connection instead of the numbered connection for that database.
    ''' </summary>
    Private m_shoUseLO(5) As Short

    ''' <summary>
    ''' Selector read twice by ReadData: once to clear a table and once to fill it. It is reset to
    ''' "" at the end of each ReadData call.
    ''' </summary>
    Private m_strWhichRead As String

    ''' <summary>
    ''' Multiplies each control's X position and width by p_dblWidthPer, and its Y position, height
    ''' and font size by p_dblHeightPer. For example, a control at (50, 20) sized 100x40 with
    ''' factors 1.2 and 1.5 moves to (60, 30) and becomes 120x60. Only direct children of the form
    ''' and of Panel1 to Panel6 are visited. Controls inside a group box, or inside any other panel,
    ''' are not scaled here.
    ''' </summary>
    Private Sub SetResolution()
        Dim lblLabel As Label
        Dim txtTextBox As TextBox
        Dim vsvVScroll As VScrollBar
        Dim lstListBox As ListBox
        Dim cmbComboBox As ComboBox
        Dim cmdButton As Button
        Dim gbGroupBox As GroupBox
        Dim dgDataGrid As DataGridView
        Dim rtbRichTextBox As RichTextBox
        Dim shoFontSize As Short
        Dim dblWidthPercentage As Double
        Dim dblHeightPercentage As Double
        Dim dblListBoxHeight As Double

        dblWidthPercentage = p_dblWidthPer
        dblHeightPercentage = p_dblHeightPer
        ' A factor of 0 means no factor has been set, so it is treated as 1 (no scaling) rather
        ' than shrinking every control to nothing.
        If dblWidthPercentage = 0 Then dblWidthPercentage = 1
        If dblHeightPercentage = 0 Then dblHeightPercentage = 1
        Dim ctr As Control

        ' If both factors are 1, the method does nothing, so repeated calls at that resolution
        ' leave the layout untouched.
        If dblWidthPercentage <> 1 Or dblHeightPercentage <> 1 Then
            For Each ctr In Me.Controls
                ' Panels and group boxes keep their font; only their location and size change
                ' below. Other controls get a new font size, which the Short variable rounds to a
                ' whole point size: an 8-point font at factor 1.5 becomes 12.
                If UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ' A list box's height is computed before its font changes and padded by
                        ' one pixel. For example, a height of 100 at factor 1.2 gives 121.
                        dblListBoxHeight = ((ctr.Size.Height * dblHeightPercentage) + 1)
                    End If
                    shoFontSize = ctr.Font.Size * dblHeightPercentage
                    ctr.Font = New Font(ctr.Font.FontFamily, shoFontSize, ctr.Font.Style)
                End If
                ctr.Location = New Point(ctr.Location.X * dblWidthPercentage, ctr.Location.Y * dblHeightPercentage)
                If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctr.Height = dblListBoxHeight
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                Else
                    ctr.Height = ctr.Size.Height * dblHeightPercentage
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                End If
                ' Lets pending window messages run after each control is changed, so the form
                ' repaints and stays responsive during a long loop.
                Application.DoEvents()
            Next ctr
            ' The same scaling as the loop above, applied to Panel1's children. Their locations
            ' are relative to the panel, which the form loop has already moved and resized.
            For Each ctr In Panel1.Controls
                If UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListBoxHeight = ((ctr.Size.Height * dblHeightPercentage) + 1)
                    End If
                    shoFontSize = ctr.Font.Size * dblHeightPercentage
                    ctr.Font = New Font(ctr.Font.FontFamily, shoFontSize, ctr.Font.Style)
                End If
                ctr.Location = New Point(ctr.Location.X * dblWidthPercentage, ctr.Location.Y * dblHeightPercentage)
                If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctr.Height = dblListBoxHeight
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                Else
                    ctr.Height = ctr.Size.Height * dblHeightPercentage
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                End If
                Application.DoEvents()
            Next ctr
            ' Same scaling for Panel2's children.
            For Each ctr In Panel2.Controls
                If UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListBoxHeight = ((ctr.Size.Height * dblHeightPercentage) + 1)
                    End If
                    shoFontSize = ctr.Font.Size * dblHeightPercentage
                    ctr.Font = New Font(ctr.Font.FontFamily, shoFontSize, ctr.Font.Style)
                End If
                ctr.Location = New Point(ctr.Location.X * dblWidthPercentage, ctr.Location.Y * dblHeightPercentage)
                If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctr.Height = dblListBoxHeight
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                Else
                    ctr.Height = ctr.Size.Height * dblHeightPercentage
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                End If
                Application.DoEvents()
            Next ctr
            ' Same scaling for Panel3's children.
            For Each ctr In Panel3.Controls
                If UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListBoxHeight = ((ctr.Size.Height * dblHeightPercentage) + 1)
                    End If
                    shoFontSize = ctr.Font.Size * dblHeightPercentage
                    ctr.Font = New Font(ctr.Font.FontFamily, shoFontSize, ctr.Font.Style)
                End If
                ctr.Location = New Point(ctr.Location.X * dblWidthPercentage, ctr.Location.Y * dblHeightPercentage)
                If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctr.Height = dblListBoxHeight
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                Else
                    ctr.Height = ctr.Size.Height * dblHeightPercentage
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                End If
                Application.DoEvents()
            Next ctr
            ' Same scaling for Panel4's children.
            For Each ctr In Panel4.Controls
                If UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListBoxHeight = ((ctr.Size.Height * dblHeightPercentage) + 1)
                    End If
                    shoFontSize = ctr.Font.Size * dblHeightPercentage
                    ctr.Font = New Font(ctr.Font.FontFamily, shoFontSize, ctr.Font.Style)
                End If
                ctr.Location = New Point(ctr.Location.X * dblWidthPercentage, ctr.Location.Y * dblHeightPercentage)
                If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctr.Height = dblListBoxHeight
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                Else
                    ctr.Height = ctr.Size.Height * dblHeightPercentage
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                End If
                Application.DoEvents()
            Next ctr
            ' Same scaling for Panel5's children.
            For Each ctr In Panel5.Controls
                If UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListBoxHeight = ((ctr.Size.Height * dblHeightPercentage) + 1)
                    End If
                    shoFontSize = ctr.Font.Size * dblHeightPercentage
                    ctr.Font = New Font(ctr.Font.FontFamily, shoFontSize, ctr.Font.Style)
                End If
                ctr.Location = New Point(ctr.Location.X * dblWidthPercentage, ctr.Location.Y * dblHeightPercentage)
                If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctr.Height = dblListBoxHeight
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                Else
                    ctr.Height = ctr.Size.Height * dblHeightPercentage
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                End If
                Application.DoEvents()
            Next ctr
            ' Same scaling for Panel6's children.
            For Each ctr In Panel6.Controls
                If UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctr.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListBoxHeight = ((ctr.Size.Height * dblHeightPercentage) + 1)
                    End If
                    shoFontSize = ctr.Font.Size * dblHeightPercentage
                    ctr.Font = New Font(ctr.Font.FontFamily, shoFontSize, ctr.Font.Style)
                End If
                ctr.Location = New Point(ctr.Location.X * dblWidthPercentage, ctr.Location.Y * dblHeightPercentage)
                If UCase(ctr.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    ctr.Height = dblListBoxHeight
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                Else
                    ctr.Height = ctr.Size.Height * dblHeightPercentage
                    ctr.Width = ctr.Size.Width * dblWidthPercentage
                End If
                Application.DoEvents()
            Next ctr
        End If
    End Sub

    ''' <summary>
    ''' Runs m_strSQL and fills the DataTable chosen by m_strWhichRead, replacing its rows. The
    ''' caller must first set m_strSQL, m_strWhichRead and, optionally, m_shoUseDatabase. Both
    ''' selectors are cleared at the end whether the fill succeeded or not. A failed fill is tried
    ''' up to three times in total, with a pause of p_shoTimer * 2 milliseconds before each retry.
    ''' After the third failure, a critical message box shows the error details and the SQL text.
    ''' </summary>
    Private Sub ReadData()

        ' Both sides are upper-cased, so "accounts" and "ACCOUNTS" pick the same table. The target
        ' is emptied first so that Fill does not append to rows from an earlier read.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("Accounts")
                m_recSelectAccounts.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' Zero means the caller chose no database, so the global default p_shoDataBase is used for
        ' this call only.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If
        ' An m_shoUseLO entry of 1 routes the query through m_Connection. Any other value uses one
        ' of the five numbered connections, after OnlineSQL has run.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then

            ' The connection is reopened only when it is Closed or Broken, so an open connection
            ' is reused as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()

            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            OnlineSQL()
            ' Values other than 1 to 5 match no case here, so m_daDataAdapter keeps whatever it
            ' held before.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If
        ' The retries below reuse the adapter built above, so m_strSQL and the choice of
        ' connection stay fixed for all three attempts.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)
                Case UCase("Accounts")
                    m_daDataAdapter.Fill(m_recSelectAccounts)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Waits before retrying. With p_shoTimer at 500, each pause is 1000 ms, so two
            ' failures add about two seconds before the message box appears.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            ' Reopens the same connection the adapter was built on, if it is Closed or Broken,
            ' before the second attempt.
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
                        ' Cleared again because the failed Fill may already have added some rows.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)
                    Case UCase("Accounts")
                        m_recSelectAccounts.Clear()
                        m_daDataAdapter.Fill(m_recSelectAccounts)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                ' The second failure waits the same length of time and checks the connection again
                ' before the final attempt.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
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
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)
                        Case UCase("Accounts")
                            m_recSelectAccounts.Clear()
                            m_daDataAdapter.Fill(m_recSelectAccounts)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    ' This is the last attempt. Its failure is reported with m_strErrorLine, the
                    ' VB error number, the exception message, stack trace and source, and the SQL
                    ' text, and the method then carries on to the reset below.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)

                End Try
            End Try

        End Try

        ' Resets the selectors so that the next call falls back to p_shoDataBase and to
        ' m_recSelect unless the caller sets them again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub


End Class
