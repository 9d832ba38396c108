' Keeps this form's OleDb connections usable and runs SQL through them. Each GetConnection method
' opens one connection, retries silently after a failure, then asks the user whether to retry. If
' the user declines, it sets p_shoCloseOut and closes the form, and later error handlers check
' that flag and return early. The read and write methods take their statement from the shared
' field m_strSQL, reconnect when the connection is Closed or Broken, and try three times with a
' p_shoTimer * 2 ms pause between tries. OnlineSQL rewrites m_strSQL in place and needs
' m_shoUseDatabase set first. The rest handles the exit button, button hover colours and field
' reordering, keeping lstMyFieldName in step with m_strMyFieldName and m_strMyOrder.
Partial Public Class FrmPaidSearches
    Inherits System.Windows.Forms.Form

#Region "Connections and data"
    Private Sub GetConnection()
        Dim shoCount As Short
        ' Resume re-runs the statement that failed. The first ten failures retry silently.
        On Error GoTo L0

        ' A Broken connection has to be closed before Open will accept it, so this line turns
        ' Broken into Closed and the next line opens it.
        If m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection.State = ConnectionState.Closed Then m_Connection.Open()
        ' On success this method and GetConnectionW set the cursor back to the default. The DB1 to
        ' DB5 methods leave the cursor as it was.
        Cursor.Current = Cursors.Default

        Exit Sub
L0:
        ' Once the user has declined a retry, any later failure here returns at once without a
        ' prompt, and the connection stays unopened.
        If p_shoCloseOut = 1 Then Exit Sub
        ' shoCount is local, so each call starts counting from zero. The prompt appears on the
        ' tenth failure of the same call.
        shoCount += 1
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        If MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            ' After Close the method returns with the connection still unopened, and the caller
            ' goes on with its next step.
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            ' shoCount is already at least 10 here, so after the user says Yes, every further
            ' failure brings up the prompt again with no silent retries.
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Follows the same retry and prompt pattern as GetConnection, but for m_ConnectionDB1 and with
    ''' the online-server wording. It does not reset the cursor when it succeeds.
    ''' </summary>
    Private Sub GetConnectionDB1()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB1.State = ConnectionState.Closed Then m_ConnectionDB1.Open()

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as GetConnectionDB1, applied to m_ConnectionDB2.
    ''' </summary>
    Private Sub GetConnectionDB2()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB2.State = ConnectionState.Closed Then m_ConnectionDB2.Open()

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as GetConnectionDB1, applied to m_ConnectionDB3.
    ''' </summary>
    Private Sub GetConnectionDB3()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB3.State = ConnectionState.Closed Then m_ConnectionDB3.Open()

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as GetConnectionDB1, applied to m_ConnectionDB4.
    ''' </summary>
    Private Sub GetConnectionDB4()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB4.State = ConnectionState.Closed Then m_ConnectionDB4.Open()

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as GetConnectionDB1, applied to m_ConnectionDB5.
    ''' </summary>
    Private Sub GetConnectionDB5()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionDB5.State = ConnectionState.Closed Then m_ConnectionDB5.Open()

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        If shoCount < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        If MsgBox("Online server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    Private Sub GetConnectionW()
        Dim shoCount As Short
        On Error GoTo L0

        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionW.State = ConnectionState.Closed Then m_ConnectionW.Open()
        Cursor.Current = Cursors.Default

        Exit Sub
L0:
        If p_shoCloseOut = 1 Then Exit Sub
        shoCount += 1
        ' The threshold here is 8, so this connection gets seven silent retries before the prompt.
        ' The other GetConnection methods get nine.
        If shoCount < 8 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        If MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database (DraraFenW.mdb). DraraFen will now close.", MsgBoxStyle.Critical)
            p_shoCloseOut = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Closes every connection the form holds. Only connections that are Open or Broken are closed,
    ''' so calling this twice does no harm.
    ''' </summary>
    Private Sub CloseConnections()
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection5.State = ConnectionState.Open Or m_Connection5.State = ConnectionState.Broken Then m_Connection5.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionX.State = ConnectionState.Open Or m_ConnectionX.State = ConnectionState.Broken Then m_ConnectionX.Close()
    End Sub

    ''' <summary>
    ''' Rewrites unquoted Boolean literals as quoted text for the online databases, and does nothing
    ''' when p_shoUseLocalOnline marks the database. Example: "WHERE X = TRUE;" becomes
    ''' "WHERE X = 'TRUE';".
    ''' </summary>
    Private Sub OnlineSQL()
        ' The decision rests on m_shoUseDatabase, so the caller must set it to the target database
        ' before calling. A value of 1 in p_shoUseLocalOnline leaves m_strSQL unchanged.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub
        Dim lngFindText As Long
        ' Each pass rewrites one match and searches again. A rewritten match no longer contains
        ' the pattern, so the loop ends when FindOutsideQuotes returns 0.
        Do
            lngFindText = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngFindText > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngFindText - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngFindText - 5)
            End If
        Loop Until lngFindText = 0
        Do
            lngFindText = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngFindText > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngFindText - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngFindText - 5)
            End If
        Loop Until lngFindText = 0
        Do
            lngFindText = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngFindText > 0 Then
                ' Example: for "X = FALSE" (length 9, match at 3), Right takes 9 - 3 - 6 = 0
                ' characters, so the result is "X = 'FALSE'".
                m_strSQL = Strings.Left(m_strSQL, lngFindText - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngFindText - 6)
            End If
        Loop Until lngFindText = 0
        Do
            lngFindText = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngFindText > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngFindText - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngFindText - 6)
            End If
        Loop Until lngFindText = 0
        ' "<> FALSE" does not contain "= FALSE", so the earlier pass leaves it alone and this loop
        ' handles it. Each FALSE pattern subtracts one less than its own length.
        Do
            lngFindText = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngFindText > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngFindText - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngFindText - 7)
            End If
        Loop Until lngFindText = 0
    End Sub

    ''' <summary>
    ''' Runs m_strSQL on DraraFenW.mdb with three tries, pausing p_shoTimer * 2 ms between them.
    ''' m_lngReturn holds the number of rows affected.
    ''' </summary>
    Private Sub WriteDataW()
        WriteDataOn(m_ConnectionW, m_commandW, AddressOf GetConnectionW)
    End Sub

    ''' <summary>
    ''' Runs m_strSQL on the locate file ExportLocate.mdb, tried the same way as WriteDataW.
    ''' </summary>
    Private Sub WriteDataX()
        WriteDataOn(m_ConnectionX, m_commandX, AddressOf GetConnectionX)
    End Sub

    ''' <summary>
    ''' Shared by WriteDataW and WriteDataX. The caller passes the connection, the command bound to
    ''' it, and the GetConnection method that can reopen it.
    ''' </summary>
    Private Sub WriteDataOn(connection As System.Data.OleDb.OleDbConnection, command As System.Data.OleDb.OleDbCommand, reconnect As Action)
        If connection.State = ConnectionState.Closed Or connection.State = ConnectionState.Broken Then reconnect()
        ' The command text is set once, so all three tries run the same statement even if m_strSQL
        ' changes during a reconnect prompt.
        command.CommandText = m_strSQL

        Try
            m_lngReturn = command.ExecuteNonQuery()
        Catch excpError As Exception
            ' If the user has chosen to close after a failed connection, the write stops after the
            ' first try. m_lngReturn then keeps whatever value it had before.
            If p_shoCloseOut = 1 Then
                Exit Sub
            End If
            ' The same pause is used before each retry. For example, p_shoTimer = 500 gives a
            ' one-second wait.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If connection.State = ConnectionState.Closed Or connection.State = ConnectionState.Broken Then reconnect()
            Try
                m_lngReturn = command.ExecuteNonQuery()
            Catch excpError5 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If connection.State = ConnectionState.Closed Or connection.State = ConnectionState.Broken Then reconnect()
                Try
                    m_lngReturn = command.ExecuteNonQuery()
                Catch excpError2 As Exception
                    ' The third failure is reported and then swallowed. The caller carries on as
                    ' if the write had run, and m_lngReturn still holds its earlier value.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excpError2.Message & "    " & excpError2.StackTrace & "    " & excpError2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Refills one DataTable from m_strSQL over m_ConnectionW. m_strWhichRead picks "1" or "2",
    ''' and anything else means m_recSelect. The target is cleared first so Fill does not add rows
    ''' to old results.
    ''' </summary>
    Private Sub ReadDataW()

        ' The digits are not changed by UCase, so only exactly "1" or "2" select the numbered
        ' tables. Any other value, including an empty string, selects m_recSelect.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        ' A new adapter is built on each call so it carries the current m_strSQL. All three tries
        ' reuse it.
        m_daDataAdapterW = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionW)
        Try
            ' FillW reads m_strWhichRead again to pick the same table that was cleared above, so
            ' the field must not change until the reset at the end.
            FillW()
        Catch ex5 As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            Try
                FillW()
            Catch ex6 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                Try
                    FillW()
                Catch ex7 As Exception
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex7.Message & "    " & ex7.StackTrace & "    " & ex7.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' The reset happens after success and after failure alike, so a caller that wants table 1
        ' or 2 must set m_strWhichRead before every call.
        m_strWhichRead = ""

    End Sub

    ''' <summary>
    ''' The table choice here must match the Clear choice in ReadDataW, otherwise rows would be
    ''' added to a table that was not emptied.
    ''' </summary>
    Private Sub FillW()
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_daDataAdapterW.Fill(m_recSelect1)
            Case UCase("2")
                m_daDataAdapterW.Fill(m_recSelect2)
            Case Else
                m_daDataAdapterW.Fill(m_recSelect)
        End Select
    End Sub

    ''' <summary>
    ''' The waterfall pull-down takes the width of the waterfall list under it, as the import
    ''' screen sizes its pull-downs to their labels.
    ''' </summary>
    Private Sub ResizePullDowns()
        cboPOELocatePullDown.Width = lstWaterfallNames.Width
    End Sub
#End Region

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Closing the form raises its closing events as usual. This handler does no cleanup of its
        ' own.
        Me.Close()
    End Sub

    Private Sub CommandButtons_MouseLeave(sender As Object, e As EventArgs) Handles _
        cmdExit.MouseLeave, cmdNewLocate.MouseLeave, cmdSaveLocate.MouseLeave, cmdDeleteLocate.MouseLeave, cmdRename.MouseLeave, _
        cmdRemoveField.MouseLeave, cmdPopulateLocate.MouseLeave, cmdFinalizeLocate.MouseLeave, cmdSeeNotes.MouseLeave, cmdCloseNotes.MouseLeave, _
        cmdSeeWaterfall.MouseLeave, cmdCloseWaterfall.MouseLeave, cmdRemoveWaterfall.MouseLeave
        ' Restores the normal cursor and colour that the MouseMove handler sets while the pointer
        ' is over one of these buttons.
        Cursor.Current = Cursors.Default
        ' sender is typed as Object, so BackColor is looked up at run time. This works because
        ' every control in the Handles list is a button.
        sender.BackColor = p_clrBackColorDefault
    End Sub

    Private Sub CommandButtons_MouseMove(sender As Object, e As MouseEventArgs) Handles _
        cmdExit.MouseMove, cmdNewLocate.MouseMove, cmdSaveLocate.MouseMove, cmdDeleteLocate.MouseMove, cmdRename.MouseMove, _
        cmdRemoveField.MouseMove, cmdPopulateLocate.MouseMove, cmdFinalizeLocate.MouseMove, cmdSeeNotes.MouseMove, cmdCloseNotes.MouseMove, _
        cmdSeeWaterfall.MouseMove, cmdCloseWaterfall.MouseMove, cmdRemoveWaterfall.MouseMove
        ' Runs on every mouse move over a button, so the hand cursor and hover colour stay in
        ' place until MouseLeave resets them.
        Cursor.Current = Cursors.Hand
        sender.BackColor = p_clrBackColorMove
    End Sub

    Private Sub LstMyFieldName_Click(sender As Object, e As EventArgs) Handles lstMyFieldName.Click, lstMyFieldName.DoubleClick, lstMyFieldName.SelectedIndexChanged
        ' The same handler runs for click, double-click and selection change. When nothing is
        ' selected (SelectedIndex -1), the buttons keep their current state.
        If lstMyFieldName.SelectedIndex > -1 Then
            cmdRemoveField.Enabled = True
            cmdMoveUp.Enabled = True
            cmdMoveDown.Enabled = True
        End If
    End Sub

    Private Sub CmdMoveUp_Click(sender As Object, e As EventArgs) Handles cmdMoveUp.Click
        ' List index 0 is array slot 1, so the entry at index N trades slots N + 1 and N.
        If lstMyFieldName.SelectedIndex > 0 Then MoveField(CShort(lstMyFieldName.SelectedIndex), -1)
    End Sub

    Private Sub CmdMoveDown_Click(sender As Object, e As EventArgs) Handles cmdMoveDown.Click
        ' The last entry cannot move down. For example, with 5 items, index 4 fails the check 4 <
        ' 4, so nothing happens.
        If lstMyFieldName.SelectedIndex > -1 And lstMyFieldName.SelectedIndex < lstMyFieldName.Items.Count - 1 Then MoveField(CShort(lstMyFieldName.SelectedIndex), 1)
    End Sub

    ''' <summary>
    ''' Swaps the field at list index shoIndex with its neighbour (shoStep -1 up, 1 down), in the list
    ''' and in m_strMyFieldName/m_strMyOrder, so the locate file's columns follow the new order.
    ''' </summary>
    Private Sub MoveField(shoIndex As Short, shoStep As Short)
        Dim strHold As String

        ' The arrays start at slot 1 and the list starts at 0, hence the + 1. Example: shoIndex 2
        ' with shoStep -1 swaps slots 3 and 2, rewrites list items 2 and 1, and moves the
        ' selection to 1.
        strHold = m_strMyFieldName(shoIndex + 1)
        m_strMyFieldName(shoIndex + 1) = m_strMyFieldName(shoIndex + 1 + shoStep)
        m_strMyFieldName(shoIndex + 1 + shoStep) = strHold
        ' m_strMyOrder is swapped the same way as m_strMyFieldName, so each order entry stays
        ' paired with its field name.
        strHold = m_strMyOrder(shoIndex + 1)
        m_strMyOrder(shoIndex + 1) = m_strMyOrder(shoIndex + 1 + shoStep)
        m_strMyOrder(shoIndex + 1 + shoStep) = strHold

        ' Both affected list items are rewritten from the arrays, so the list shows the swapped
        ' order without being rebuilt.
        lstMyFieldName.Items(shoIndex) = m_strMyFieldName(shoIndex + 1)
        lstMyFieldName.Items(shoIndex + shoStep) = m_strMyFieldName(shoIndex + 1 + shoStep)
        ' Setting SelectedIndex raises SelectedIndexChanged, which runs LstMyFieldName_Click and
        ' keeps the move and remove buttons enabled for the moved entry.
        lstMyFieldName.SelectedIndex = shoIndex + shoStep

        cmdSaveLocate.Enabled = True
        ' m_shoLocateChanged = 1, together with the enabled Save button, marks the locate as
        ' having an unsaved change.
        m_shoLocateChanged = 1
    End Sub

End Class
