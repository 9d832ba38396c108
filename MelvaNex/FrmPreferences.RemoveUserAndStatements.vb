' Removes the current database's online ID from the extra user slots (2 to 5) of the company
' record whose ID sits in lblNewID, and maps report-template combo box selections to report file
' paths shown in matching labels. The remove handler asks for confirmation, reads the four slots
' from RPSUsers, blanks each slot whose OnlineID equals p_strOnlineID(p_shoDataBase), shifts later
' slots down, escapes apostrophes and writes every slot back in one UPDATE. It then clears the two
' labels and calls PopulateOnlineBox. Every combo handler checks m_shoFirstThrough first, so
' selection changes made while it is zero leave the labels unchanged.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each slot is four parallel values (RPdb, ConnectString, OnlineID, OnlineName) with the same
    ''' suffix, and they are always cleared or moved together so a slot's fields never come apart.
    ''' </summary>
    Private Sub cmdRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRemove.Click
        Dim lngX As Long
        Dim strName As String
        Dim strTemp As String
        Dim strLetter As String
        Dim strSQL As String

        Dim strTemp2 As String
        Dim strTemp3 As String
        Dim strTemp4 As String
        Dim strTemp5 As String
        Dim strConnect2 As String
        Dim strConnect3 As String
        Dim strConnect4 As String
        Dim strConnect5 As String
        Dim strUser2 As String
        Dim strUser3 As String
        Dim strUser4 As String
        Dim strUser5 As String
        Dim strName2 As String
        Dim strName3 As String
        Dim strName4 As String
        Dim strName5 As String

        Dim Message As String
        Dim Response As MsgBoxResult
        Message = "Do you want to remove " & lblCompanyName.Text & " as a " _
            & "remote user?"
        ' DefaultButton2 makes No the default answer, so pressing Enter cancels without touching
        ' the database.
        Response = MsgBox(Message, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Remove Remote User?")  ' Get user response.
        If Response = MsgBoxResult.No Then  ' Evaluate response.
            Exit Sub
        End If
        ' Set only after the user confirms; the default cursor is restored on the not-found exit
        ' and at the end of the handler.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


        strSQL = "SELECT ConnectString2, ConnectString3, ConnectString4, ConnectString5,"
        strSQL = strSQL & " RPdb2, RPdb3, RPdb4, RPdb5,"
        strSQL = strSQL & " OnlineID2, OnlineID3, OnlineID4, OnlineID5,"
        strSQL = strSQL & " OnlineName2, OnlineName3, OnlineName4, OnlineName5"
        ' OleDb binds "?" placeholders by position, so the "@CompanyID" name added below does not
        ' need to match anything in the SQL text.
        strSQL = strSQL & " FROM RPSUsers WHERE CompanyID = ?;"


        ' The same connection check runs again before the UPDATE, so a connection that is closed
        ' or broken between the two statements is reopened.
        CheckInternet4()
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
            GetConnection4()
        End If

        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@CompanyID", lblNewID.Text)
        ' m_recSelect1 is a shared table, so it is cleared first; otherwise Fill would add these
        ' rows to those left from an earlier query.
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)
        ' No matching CompanyID means nothing to update, so the handler restores the cursor and
        ' stops before any write.
        If m_recSelect1.Rows.Count = 0 Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox("Unable to find your remote user. Contact RPS support!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If

        If m_recSelect1.Rows.Count > 0 Then
            ' Only the first row is used; ToString turns a DBNull column into an empty string, and
            ' Trim drops padding, so the equality tests below compare bare text.
            strTemp2 = Trim(m_recSelect1.Rows(0).Item("RPdb2").ToString)
            strTemp3 = Trim(m_recSelect1.Rows(0).Item("RPdb3").ToString)
            strTemp4 = Trim(m_recSelect1.Rows(0).Item("RPdb4").ToString)
            strTemp5 = Trim(m_recSelect1.Rows(0).Item("RPdb5").ToString)
            strConnect2 = Trim(m_recSelect1.Rows(0).Item("ConnectString2").ToString)
            strConnect3 = Trim(m_recSelect1.Rows(0).Item("ConnectString3").ToString)
            strConnect4 = Trim(m_recSelect1.Rows(0).Item("ConnectString4").ToString)
            strConnect5 = Trim(m_recSelect1.Rows(0).Item("ConnectString5").ToString)
            strUser2 = Trim(m_recSelect1.Rows(0).Item("OnlineID2").ToString)
            strUser3 = Trim(m_recSelect1.Rows(0).Item("OnlineID3").ToString)
            strUser4 = Trim(m_recSelect1.Rows(0).Item("OnlineID4").ToString)
            strUser5 = Trim(m_recSelect1.Rows(0).Item("OnlineID5").ToString)
            strName2 = Trim(m_recSelect1.Rows(0).Item("OnlineName2").ToString)
            strName3 = Trim(m_recSelect1.Rows(0).Item("OnlineName3").ToString)
            strName4 = Trim(m_recSelect1.Rows(0).Item("OnlineName4").ToString)
            strName5 = Trim(m_recSelect1.Rows(0).Item("OnlineName5").ToString)

            ' Every slot whose OnlineID equals the current ID is blanked, not just the first
            ' match. If the current ID is empty, empty slots match and are simply blanked again.
            If strUser2 = p_strOnlineID(p_shoDataBase) Then
                strUser2 = ""
                strTemp2 = ""
                strConnect2 = ""
                strName2 = ""
            End If
            If strUser3 = p_strOnlineID(p_shoDataBase) Then
                strUser3 = ""
                strTemp3 = ""
                strConnect3 = ""
                strName3 = ""
            End If
            If strUser4 = p_strOnlineID(p_shoDataBase) Then
                strUser4 = ""
                strTemp4 = ""
                strConnect4 = ""
                strName4 = ""
            End If
            If strUser5 = p_strOnlineID(p_shoDataBase) Then
                strUser5 = ""
                strTemp5 = ""
                strConnect5 = ""
                strName5 = ""
            End If
            ' A single downward pass closes the gap left by one removal. Example: slots A,B,C,D
            ' with A removed become "",B,C,D; this step gives B,"",C,D, the next gives B,C,"",D,
            ' and the last gives B,C,D,"".
            If strUser2 = "" Then
                strUser2 = strUser3
                strTemp2 = strTemp3
                strConnect2 = strConnect3
                strName2 = strName3
                strUser3 = ""
                strTemp3 = ""
                strConnect3 = ""
                strName3 = ""
            End If
            If strUser3 = "" Then
                strUser3 = strUser4
                strTemp3 = strTemp4
                strConnect3 = strConnect4
                strName3 = strName4
                strUser4 = ""
                strTemp4 = ""
                strConnect4 = ""
                strName4 = ""
            End If
            If strUser4 = "" Then
                strUser4 = strUser5
                strTemp4 = strTemp5
                strConnect4 = strConnect5
                strName4 = strName5
                strUser5 = ""
                strTemp5 = ""
                strConnect5 = ""
                strName5 = ""
            End If

            ' Names and connect strings are placed inside single-quoted SQL literals, so each
            ' apostrophe is doubled to keep the literal intact, e.g. O'Neil becomes O''Neil. The
            ' loop runs only when the value contains an apostrophe.
            strTemp = strName2
            If InStr(strTemp, "'") > 0 Then
                strLetter = ""
                For lngX = 1 To Len(strTemp)
                    strName = Mid(strTemp, lngX, 1)
                    If strName = "'" Then
                        strLetter = strLetter & "'"
                    End If
                    strLetter = strLetter & strName
                Next
                strName2 = strLetter
            End If
            strTemp = strName3
            If InStr(strTemp, "'") > 0 Then
                strLetter = ""
                For lngX = 1 To Len(strTemp)
                    strName = Mid(strTemp, lngX, 1)
                    If strName = "'" Then
                        strLetter = strLetter & "'"
                    End If
                    strLetter = strLetter & strName
                Next
                strName3 = strLetter
            End If
            strTemp = strName4
            If InStr(strTemp, "'") > 0 Then
                strLetter = ""
                For lngX = 1 To Len(strTemp)
                    strName = Mid(strTemp, lngX, 1)
                    If strName = "'" Then
                        strLetter = strLetter & "'"
                    End If
                    strLetter = strLetter & strName
                Next
                strName4 = strLetter
            End If
            strTemp = strName5
            If InStr(strTemp, "'") > 0 Then
                strLetter = ""
                For lngX = 1 To Len(strTemp)
                    strName = Mid(strTemp, lngX, 1)
                    If strName = "'" Then
                        strLetter = strLetter & "'"
                    End If
                    strLetter = strLetter & strName
                Next
                strName5 = strLetter
            End If

            ' The connect strings get the same apostrophe doubling as the names, since they are
            ' written into the UPDATE text the same way.
            strTemp = strConnect2
            If InStr(strTemp, "'") > 0 Then
                strLetter = ""
                For lngX = 1 To Len(strTemp)
                    strName = Mid(strTemp, lngX, 1)
                    If strName = "'" Then
                        strLetter = strLetter & "'"
                    End If
                    strLetter = strLetter & strName
                Next
                strConnect2 = strLetter
            End If
            strTemp = strConnect3
            If InStr(strTemp, "'") > 0 Then
                strLetter = ""
                For lngX = 1 To Len(strTemp)
                    strName = Mid(strTemp, lngX, 1)
                    If strName = "'" Then
                        strLetter = strLetter & "'"
                    End If
                    strLetter = strLetter & strName
                Next
                strConnect3 = strLetter
            End If
            strTemp = strConnect4
            If InStr(strTemp, "'") > 0 Then
                strLetter = ""
                For lngX = 1 To Len(strTemp)
                    strName = Mid(strTemp, lngX, 1)
                    If strName = "'" Then
                        strLetter = strLetter & "'"
                    End If
                    strLetter = strLetter & strName
                Next
                strConnect4 = strLetter
            End If
            strTemp = strConnect5
            If InStr(strTemp, "'") > 0 Then
                strLetter = ""
                For lngX = 1 To Len(strTemp)
                    strName = Mid(strTemp, lngX, 1)
                    If strName = "'" Then
                        strLetter = strLetter & "'"
                    End If
                    strLetter = strLetter & strName
                Next
                strConnect5 = strLetter
            End If
            ' All sixteen slot columns are rewritten from the shifted values, so a slot emptied by
            ' the shift is stored as an empty string rather than left with its old data.
            strSQL = "UPDATE RPSUsers SET"
            strSQL = strSQL & " RPdb2 = '" & strTemp2 & "'"
            strSQL = strSQL & ", RPdb3 = '" & strTemp3 & "'"
            strSQL = strSQL & ", RPdb4 = '" & strTemp4 & "'"
            strSQL = strSQL & ", RPdb5 = '" & strTemp5 & "'"
            strSQL = strSQL & ", ConnectString2 = '" & strConnect2 & "'"
            strSQL = strSQL & ", ConnectString3 = '" & strConnect3 & "'"
            strSQL = strSQL & ", ConnectString4 = '" & strConnect4 & "'"
            strSQL = strSQL & ", ConnectString5 = '" & strConnect5 & "'"
            strSQL = strSQL & ", OnlineID2 = '" & strUser2 & "'"
            strSQL = strSQL & ", OnlineID3 = '" & strUser3 & "'"
            strSQL = strSQL & ", OnlineID4 = '" & strUser4 & "'"
            strSQL = strSQL & ", OnlineID5 = '" & strUser5 & "'"
            strSQL = strSQL & ", OnlineName2 = '" & strName2 & "'"
            strSQL = strSQL & ", OnlineName3 = '" & strName3 & "'"
            strSQL = strSQL & ", OnlineName4 = '" & strName4 & "'"
            strSQL = strSQL & ", OnlineName5 = '" & strName5 & "'"
            ' Concatenating the Boolean True gives the text "True", so InfoChanged is written as
            ' the quoted string 'True', while UpdateAccount gets the unquoted literal True.
            strSQL = strSQL & ", InfoChanged = '" & True & "'"
            strSQL = strSQL & ", UpdateAccount = True"

            ' The company ID is the only value passed as a parameter; it is the single "?" in the
            ' statement.
            strSQL = strSQL & " WHERE CompanyID = ?;"

            CheckInternet4()
            If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                GetConnection4()
            End If

            m_command4.CommandText = strSQL
            ' m_command4 is shared, so its parameters are cleared both before adding the company
            ' ID and after running, leaving no stale value for the next command.
            m_command4.Parameters.Clear()
            m_command4.Parameters.AddWithValue("@CompanyID", lblNewID.Text)
            ' Runs inside the row-count check, but that check always passes here because the
            ' zero-row case has already returned.
            m_command4.ExecuteNonQuery()
            m_command4.Parameters.Clear()
        End If

        ' Clearing the labels removes the selection that was just removed before PopulateOnlineBox
        ' is called.
        lblNewID.Text = ""
        lblCompanyName.Text = ""
        PopulateOnlineBox()


        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Late-bound sender.Text and sender.SelectedIndex read the combo box that raised the event.
    ''' Index 0 maps to the plain template and index 1 to the H variant; any other index, including
    ''' -1, leaves strLetter holding the combo's own text, which then becomes the label text.
    ''' </summary>
    Private Sub cboPayAsYouGo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayAsYouGo.SelectedIndexChanged
        Dim ShoResult As Short
        Dim strLetter As String

        ' While m_shoFirstThrough is zero, selection changes do nothing, so the label keeps
        ' whatever value it already had.
        If m_shoFirstThrough = 0 Then
            Exit Sub
        End If

        strLetter = sender.Text
        ' An empty combo text clears the label and skips the index mapping.
        If strLetter = "" Then
            lblPayAsYouGo.Text = ""
            Exit Sub
        End If
        ' SelectedIndex is zero-based; adding 1 makes the first item 1, so with no selection (-1)
        ' ShoResult is 0 and no branch matches.
        ShoResult = sender.SelectedIndex + 1
        If ShoResult = 1 Then
            strLetter = "C:\DraraFen\Letters\rptCreditorPayAsYouGo1.rpt"
        ElseIf ShoResult = 2 Then
            strLetter = "C:\DraraFen\Letters\rptCreditorPayAsYouGoH1.rpt"
        End If
        lblPayAsYouGo.Text = Trim(strLetter)
    End Sub
    ''' <summary>
    ''' Five mapped positions here: items 1 and 2 give the first template pair, item 3 gives an
    ''' empty path, and items 4 and 5 give the "21" pair.
    ''' </summary>
    Private Sub cboJCMonthlyStatement_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJCMonthlyStatement.SelectedIndexChanged
        Dim ShoResult As Short
        Dim strLetter As String

        If m_shoFirstThrough = 0 Then
            Exit Sub
        End If

        strLetter = sender.Text
        If strLetter = "" Then
            lblJCMonthlyStatement.Text = ""
            Exit Sub
        End If
        ShoResult = sender.SelectedIndex + 1
        If ShoResult = 1 Then
            strLetter = "C:\DraraFen\Letters\rptCreditorStatementMonthly1.rpt"
        ElseIf ShoResult = 2 Then
            strLetter = "C:\DraraFen\Letters\rptCreditorStatementMonthlyH1.rpt"
        ElseIf ShoResult = 3 Then
            ' Choosing the third item sets the label to empty, the same result as an empty combo
            ' text.
            strLetter = ""
        ElseIf ShoResult = 4 Then
            strLetter = "C:\DraraFen\Letters\rptCreditorStatementMonthly21.rpt"
        ElseIf ShoResult = 5 Then
            strLetter = "C:\DraraFen\Letters\rptCreditorStatementMonthlyH21.rpt"
        End If
        ' Items past the fifth match no branch, so the label shows the combo text instead of a
        ' path.
        lblJCMonthlyStatement.Text = Trim(strLetter)
    End Sub
    ''' <summary>
    ''' Same two-way mapping and guards as the pay-as-you-go handler, writing to
    ''' lblJCStatementofAccount.
    ''' </summary>
    Private Sub cboJCStatementofAccount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJCStatementofAccount.SelectedIndexChanged
        Dim ShoResult As Short
        Dim strLetter As String

        If m_shoFirstThrough = 0 Then
            Exit Sub
        End If

        strLetter = sender.Text
        If strLetter = "" Then
            lblJCStatementofAccount.Text = ""
            Exit Sub
        End If
        ShoResult = sender.SelectedIndex + 1
        If ShoResult = 1 Then
            strLetter = "C:\DraraFen\Letters\rptJCStatementAccount1.rpt"
        ElseIf ShoResult = 2 Then
            strLetter = "C:\DraraFen\Letters\rptJCStatementAccountH1.rpt"
        End If
        lblJCStatementofAccount.Text = Trim(strLetter)
    End Sub
    ''' <summary>
    ''' Same two-way mapping, plain then H template, writing to lblJCStatusReport.
    ''' </summary>
    Private Sub cboJCStatusReport_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJCStatusReport.SelectedIndexChanged
        Dim ShoResult As Short
        Dim strLetter As String

        If m_shoFirstThrough = 0 Then
            Exit Sub
        End If

        strLetter = sender.Text
        If strLetter = "" Then
            lblJCStatusReport.Text = ""
            Exit Sub
        End If
        ShoResult = sender.SelectedIndex + 1
        If ShoResult = 1 Then
            strLetter = "C:\DraraFen\Letters\rptCreditorStatus1.rpt"
        ElseIf ShoResult = 2 Then
            strLetter = "C:\DraraFen\Letters\rptCreditorStatusH1.rpt"
        End If
        lblJCStatusReport.Text = Trim(strLetter)
    End Sub
    ''' <summary>
    ''' Same two-way mapping, writing to lblJCPayments; unmatched indexes leave the combo text in
    ''' the label.
    ''' </summary>
    Private Sub cboJCPayments_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJCPayments.SelectedIndexChanged
        Dim ShoResult As Short
        Dim strLetter As String

        If m_shoFirstThrough = 0 Then
            Exit Sub
        End If

        strLetter = sender.Text
        If strLetter = "" Then
            lblJCPayments.Text = ""
            Exit Sub
        End If
        ShoResult = sender.SelectedIndex + 1
        If ShoResult = 1 Then
            strLetter = "C:\DraraFen\Letters\rptJCPayments1.rpt"
        ElseIf ShoResult = 2 Then
            strLetter = "C:\DraraFen\Letters\rptJCPaymentsH1.rpt"
        End If
        lblJCPayments.Text = Trim(strLetter)
    End Sub
    ''' <summary>
    ''' Same two-way mapping for the JD statement of account, writing to lblJDStatementofAccount.
    ''' </summary>
    Private Sub cboJDStatementofAccount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJDStatementofAccount.SelectedIndexChanged
        Dim ShoResult As Short
        Dim strLetter As String

        If m_shoFirstThrough = 0 Then
            Exit Sub
        End If

        strLetter = sender.Text
        If strLetter = "" Then
            lblJDStatementofAccount.Text = ""
            Exit Sub
        End If
        ShoResult = sender.SelectedIndex + 1
        If ShoResult = 1 Then
            strLetter = "C:\DraraFen\Letters\rptJDStatementAccount1.rpt"
        ElseIf ShoResult = 2 Then
            strLetter = "C:\DraraFen\Letters\rptJDStatementAccountH1.rpt"
        End If
        lblJDStatementofAccount.Text = Trim(strLetter)
    End Sub
    ''' <summary>
    ''' Same two-way mapping for the garnishee statement, writing to lblGarnisheeMonthly.
    ''' </summary>
    Private Sub cboGarnisheeMonthly_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGarnisheeMonthly.SelectedIndexChanged
        Dim ShoResult As Short
        Dim strLetter As String

        If m_shoFirstThrough = 0 Then
            Exit Sub
        End If

        strLetter = sender.Text
        If strLetter = "" Then
            lblGarnisheeMonthly.Text = ""
            Exit Sub
        End If
        ShoResult = sender.SelectedIndex + 1
        If ShoResult = 1 Then
            strLetter = "C:\DraraFen\Letters\rptGarStatementAccount1.rpt"
        ElseIf ShoResult = 2 Then
            strLetter = "C:\DraraFen\Letters\rptGarStatementAccountH1.rpt"
        End If
        lblGarnisheeMonthly.Text = Trim(strLetter)
    End Sub
    ''' <summary>
    ''' Same two-way mapping for the JD monthly report, writing to lblJDMonthly.
    ''' </summary>
    Private Sub cboJDMonthly_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJDMonthly.SelectedIndexChanged
        Dim ShoResult As Short
        Dim strLetter As String

        If m_shoFirstThrough = 0 Then
            Exit Sub
        End If

        strLetter = sender.Text
        If strLetter = "" Then
            lblJDMonthly.Text = ""
            Exit Sub
        End If
        ShoResult = sender.SelectedIndex + 1
        If ShoResult = 1 Then
            strLetter = "C:\DraraFen\Letters\rptJDMonthly1.rpt"
        ElseIf ShoResult = 2 Then
            strLetter = "C:\DraraFen\Letters\rptJDMonthlyH1.rpt"
        End If
        ' Trim only removes surrounding spaces from the chosen path or combo text; it does not
        ' check that the file exists.
        lblJDMonthly.Text = Trim(strLetter)
    End Sub
End Class
