' Keeps the account form's date text boxes in step with their date pickers, raises a
' close-or-transfer request for the account, and handles settlement percentages, letter panels and
' connection cleanup. Each picker handler does nothing while its text box is disabled. It copies
' the picked date into the box only while m_shoOnShow is zero. The phone and skip-trace pickers
' also move their MinDate up to today plus m_shoMin days. The close request passes each SQL
' statement through the shared m_strSQL and m_strErrorLine fields, set just before WriteData is
' called, and the settlement handlers turn a percentage of the balance in lblCurrentBalance into a
' currency amount.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

#Region "Phone"

    Private Sub PickerPhone22_ValueChanged(sender As Object, e As EventArgs) Handles PickerPhone22.ValueChanged

        ' A disabled text box means the date can't be edited, so the picker change is ignored
        ' entirely, including the MinDate update below.
        If txtPhone2Date2.Enabled = False Then Exit Sub

        ' m_shoMin is a day offset from today; with m_shoMin = 3 the earliest date the picker will
        ' accept becomes today plus 3 days.
        Dim datMinDate As Date = Today.AddDays(m_shoMin)  'Set minimum date that can be set
        ' Captured before the picker is reset below, so the text box gets the date the user
        ' picked, not the minimum.
        Dim datMakenDate As Date = CDate(sender.Value.ToString)  'Take picker date and set to date field
        If m_shoOnShow = 0 Then
            ' Setting MinDate and Value inside this handler can raise ValueChanged again for the
            ' minimum date; because the text assignment below runs after that nested call returns,
            ' the date picked by the user is what stays in the text box.
            PickerPhone22.MinDate = datMinDate : PickerPhone22.Value = datMinDate
            txtPhone2Date2.Text = datMakenDate
        End If

    End Sub

    Private Sub PickerPhone11_ValueChanged(sender As Object, e As EventArgs) Handles PickerPhone11.ValueChanged

        ' Same pattern as PickerPhone22, for the first date of phone 1.
        If txtPhone1Date1.Enabled = False Then Exit Sub

        Dim datMinDate As Date = Today.AddDays(m_shoMin)  'Set minimum date that can be set
        Dim datMakenDate As Date = CDate(sender.Value.ToString)  'Take picker date and set to date field
        If m_shoOnShow = 0 Then
            PickerPhone11.MinDate = datMinDate : PickerPhone11.Value = datMinDate
            txtPhone1Date1.Text = datMakenDate
        End If

    End Sub

    Private Sub PickerPhone21_ValueChanged(sender As Object, e As EventArgs) Handles PickerPhone21.ValueChanged

        If txtPhone2Date1.Enabled = False Then Exit Sub

        Dim datMinDate As Date = Today.AddDays(m_shoMin)  'Set minimum date that can be set
        Dim datMakenDate As Date = CDate(sender.Value.ToString)  'Take picker date and set to date field
        If m_shoOnShow = 0 Then
            PickerPhone21.MinDate = datMinDate : PickerPhone21.Value = datMinDate
            txtPhone2Date1.Text = datMakenDate
        End If

    End Sub

#End Region

#Region "Agreement"

    Private Sub PickerImportant1_ValueChanged(sender As Object, e As EventArgs) Handles PickerImportant1.ValueChanged

        ' Agreement pickers only copy the date; unlike the phone pickers they set no minimum date,
        ' so past dates are kept as picked.
        If txtAgreementSent.Enabled = False Then Exit Sub

        ' sender.Value is resolved late-bound, and the Date is turned back into text in the
        ' current culture's format when assigned to Text.
        Dim datMakenDate As Date = CDate(sender.Value.ToString) 'Take picker date and set to date field
        If m_shoOnShow = 0 Then txtAgreementSent.Text = datMakenDate

    End Sub

    Private Sub PickerImportant2_ValueChanged(sender As Object, e As EventArgs) Handles PickerImportant2.ValueChanged

        If txtFollowUp1.Enabled = False Then Exit Sub

        Dim datMakenDate As Date = CDate(sender.Value.ToString) 'Take picker date and set to date field
        If m_shoOnShow = 0 Then txtFollowUp1.Text = datMakenDate

    End Sub

    Private Sub PickerImportant3_ValueChanged(sender As Object, e As EventArgs) Handles PickerImportant3.ValueChanged

        If txtFollowUp2.Enabled = False Then Exit Sub

        Dim datMakenDate As Date = CDate(sender.Value.ToString) 'Take picker date and set to date field
        If m_shoOnShow = 0 Then txtFollowUp2.Text = datMakenDate

    End Sub

    Private Sub PickerImportant4_ValueChanged(sender As Object, e As EventArgs) Handles PickerImportant4.ValueChanged

        If txtAgreementReceived.Enabled = False Then Exit Sub

        Dim datMakenDate As Date = CDate(sender.Value.ToString) 'Take picker date and set to date field
        If m_shoOnShow = 0 Then txtAgreementReceived.Text = datMakenDate

    End Sub

    Private Sub PickerImportant5_ValueChanged(sender As Object, e As EventArgs) Handles PickerImportant5.ValueChanged

        If txtAgreementExpires.Enabled = False Then Exit Sub

        Dim datMakenDate As Date = CDate(sender.Value.ToString) 'Take picker date and set to date field
        If m_shoOnShow = 0 Then txtAgreementExpires.Text = datMakenDate

    End Sub

    Private Sub PickerImportant6_ValueChanged(sender As Object, e As EventArgs) Handles PickerImportant6.ValueChanged

        If txtSatisfiedDate.Enabled = False Then Exit Sub

        Dim datMakenDate As Date = CDate(sender.Value.ToString) 'Take picker date and set to date field
        If m_shoOnShow = 0 Then txtSatisfiedDate.Text = datMakenDate

    End Sub

    Private Sub PickerImportant7_ValueChanged(sender As Object, e As EventArgs) Handles PickerImportant7.ValueChanged

        If txtClosedDate.Enabled = False Then Exit Sub

        Dim datMakenDate As Date = CDate(sender.Value.ToString) 'Take picker date and set to date field
        If m_shoOnShow = 0 Then txtClosedDate.Text = datMakenDate

    End Sub

    ''' <summary>
    ''' Asks for confirmation, flags the Judgment row for this account, then re-queues the account
    ''' in DranoRenRI once for each online user of the current database.
    ''' </summary>
    Private Sub CmdRequestClose_Click(sender As Object, e As EventArgs) Handles cmdRequestClose.Click

        'new for 3.14.20AA bug #240
        Dim Response As MsgBoxResult
        Dim strMsg As String
        Dim strHeader As String
        strMsg = "Do you want to request this account to be closed or transfered? Make sure to put a reason for this request in the account notes!"
        strHeader = "Request Account Closed or Transfered?"
        ' Only an explicit No stops here; the YesNo style offers no other choice, so any other
        ' result goes on to send the request.
        Response = MsgBox(strMsg, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, strHeader)
        If Response = MsgBoxResult.No Then Exit Sub

        'new for 3.14.20AA bug #240
        Dim strSQL As String

        strSQL = "UPDATE Judgment SET RequestClose = True"
        ' RecordStamp gets the current UTC time, turned into text in the current culture's date
        ' format.
        strSQL += ", RecordStamp = '" & Now.ToUniversalTime & "'"
        ' Single quotes are doubled so an account number containing ' stays inside the SQL
        ' literal; the row is matched on both account number and the OnlineID at index
        ' p_shoDataBase.
        strSQL += " WHERE AccountNumber = '" & Replace(lblAccountNumber.Text, "'", "''") & "'"
        strSQL += " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"


        ' Records the source line number of this statement for error reporting; StackFrame(True)
        ' reads it from debug symbols, and it is 0 when they are not present.
        m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
        ' WriteData takes no arguments, so m_strSQL must hold the statement before the call.
        m_strSQL = strSQL
        WriteData()

        Dim shoLoop As Short
        ' Fixed table name, so it goes into the SQL without quote doubling.
        Dim strTable As String = "Judgment"
        Dim strRecordID As String = lblAccountNumber.Text

        'make sure we set this user up to update the web site again / new for 3.14.20AA bug #240
        strSQL = "DELETE FROM DranoRenRI"
        ' The delete has to run before the inserts below, or the rows written by this request
        ' would be removed along with the old ones.
        strSQL += " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
        strSQL += " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        strSQL += " AND WhichTable = '" & strTable & "'"
        ' Only untagged DranoRenRI rows for this account are removed, so a repeated request does not
        ' pile up pending rows. Tagged rows are kept.
        strSQL += " AND (Tagged = '' OR Tagged IS NULL);"

        m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()

        ' One row per online user, indexed from 1; with p_shoOnlineUsers = 3, three INSERTs are
        ' written for users 1, 2 and 3, and with 0 none are written though the request is still
        ' reported as sent.
        For shoLoop = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL += ") VALUES ("
            strSQL += "'" & Replace(strRecordID, "'", "''") & "'"
            strSQL += ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            strSQL += ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoLoop), "'", "''") & "'"
            strSQL += ", '" & strTable & "'"
            strSQL += ");"

            m_strErrorLine = (New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True))).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        Next

        MsgBox("Request Sent", MsgBoxStyle.Information)

    End Sub

#End Region

    Private Sub DateTimePicker13_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker13.ValueChanged

        ' Award and interest dates follow the agreement pattern: copied as picked, with no minimum
        ' date.
        If txtAwardDate.Enabled = False Then Exit Sub

        Dim datMakenDate As Date = CDate(sender.Value.ToString) 'Take picker date and set to date field
        If m_shoOnShow = 0 Then txtAwardDate.Text = datMakenDate

    End Sub

    Private Sub DateTimePicker14_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker14.ValueChanged

        If txtInterestDate.Enabled = False Then Exit Sub

        Dim datMakenDate As Date = CDate(sender.Value.ToString) 'Take picker date and set to date field
        If m_shoOnShow = 0 Then txtInterestDate.Text = datMakenDate

    End Sub

    ''' <summary>
    ''' Closes each of the twelve form-level connections whose State is Open or Broken; connections
    ''' that are closed, connecting or busy executing or fetching are left alone.
    ''' </summary>
    Private Sub CloseConnections()

        If m_Connection.State = ConnectionState.Open Or _
            m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
        If m_Connection3.State = ConnectionState.Open Or _
            m_Connection3.State = ConnectionState.Broken Then m_Connection3.Close()
        If m_Connection7.State = ConnectionState.Open Or _
            m_Connection7.State = ConnectionState.Broken Then m_Connection7.Close()
        If m_Connection7A.State = ConnectionState.Open Or _
            m_Connection7A.State = ConnectionState.Broken Then m_Connection7A.Close()
        If m_ConnectionDB1.State = ConnectionState.Open Or _
            m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or _
            m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or _
            m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or _
            m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or _
            m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
        If m_ConnectionM.State = ConnectionState.Open Or _
            m_ConnectionM.State = ConnectionState.Broken Then m_ConnectionM.Close()
        If m_ConnectionW.State = ConnectionState.Open Or _
            m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
        If m_ConnectionZ.State = ConnectionState.Open Or _
            m_ConnectionZ.State = ConnectionState.Broken Then m_ConnectionZ.Close()

    End Sub

    ''' <summary>
    ''' Disposes only connections whose State is Open or Broken; a connection already in the Closed
    ''' state, such as one closed by CloseConnections, is not disposed here.
    ''' </summary>
    Private Sub DisposeConnections()

        If m_Connection.State = ConnectionState.Open Or _
            m_Connection.State = ConnectionState.Broken Then m_Connection.Dispose()
        If m_Connection3.State = ConnectionState.Open Or _
            m_Connection3.State = ConnectionState.Broken Then m_Connection3.Dispose()
        If m_Connection7.State = ConnectionState.Open Or _
            m_Connection7.State = ConnectionState.Broken Then m_Connection7.Dispose()
        If m_Connection7A.State = ConnectionState.Open Or _
            m_Connection7A.State = ConnectionState.Broken Then m_Connection7A.Dispose()
        If m_ConnectionDB1.State = ConnectionState.Open Or _
            m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Dispose()
        If m_ConnectionDB2.State = ConnectionState.Open Or _
            m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Dispose()
        If m_ConnectionDB3.State = ConnectionState.Open Or _
            m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Dispose()
        If m_ConnectionDB4.State = ConnectionState.Open Or _
            m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Dispose()
        If m_ConnectionDB5.State = ConnectionState.Open Or _
            m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Dispose()
        If m_ConnectionM.State = ConnectionState.Open Or _
            m_ConnectionM.State = ConnectionState.Broken Then m_ConnectionM.Dispose()
        If m_ConnectionW.State = ConnectionState.Open Or _
            m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Dispose()
        If m_ConnectionZ.State = ConnectionState.Open Or _
            m_ConnectionZ.State = ConnectionState.Broken Then m_ConnectionZ.Dispose()

    End Sub

    ''' <summary>
    ''' Fills in the first letter's settlement amount from a percentage of the current balance; a
    ''' blank box is treated as 100 percent.
    ''' </summary>
    Private Sub TxtLetterSettlePer1_Leave(sender As Object, e As EventArgs) Handles txtLetterSettlePer1.Leave

        If sender.text = "" Then
            sender.text = "100"
        End If

        ' IsNumeric is checked first so Val below never quietly reads a partial number such as 50
        ' from "50%".
        If IsNumeric(sender.Text) Then
            ' Values above 100 are capped; negative values are not, and give a negative amount.
            If Val(sender.text) > 100 Then
                sender.text = "100"
            End If
            Dim decCurrentBalance As Decimal = CDec(lblCurrentBalance.Text)
            Dim decTemp As Decimal
            ' Example: balance 2,000.00 and 40 gives 2,000 * 40 / 100 = 800, shown by
            ' FormatCurrency as $800.00 in a US culture.
            decTemp = decCurrentBalance * Val(sender.text) / 100
            txtLetterSettle1.Text = FormatCurrency(decTemp)
        Else
            MsgBox(sender.Text & " is not a valid number. If this is a percentage, do not use the % symbol")
            ' Clearing and refocusing sends the user back; leaving the box empty again then takes
            ' the blank-means-100 path.
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Same calculation for the second letter, except a blank box is left blank and
    ''' txtLetterSettle2 keeps its previous amount.
    ''' </summary>
    Private Sub TxtLetterSettlePer2_Leave(sender As Object, e As EventArgs) Handles txtLetterSettlePer2.Leave

        If sender.text = "" Then Exit Sub

        If IsNumeric(sender.Text) Then
            If Val(sender.text) > 100 Then
                sender.text = "100"
            End If
            Dim decCurrentBalance As Decimal = CDec(lblCurrentBalance.Text)
            Dim decTemp As Decimal
            decTemp = decCurrentBalance * Val(sender.text) / 100
            txtLetterSettle2.Text = FormatCurrency(decTemp)
        Else
            MsgBox(sender.Text & " is not a valid number. If this is a percentage, do not use the % symbol")
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    Private Sub LblClose1_Click(sender As Object, e As EventArgs) Handles lblClose1.Click

        ' Only hides the panel; its fields keep their values for the next time it is shown.
        PanelLetter1.Visible = False

    End Sub

    Private Sub LblClose2_Click(sender As Object, e As EventArgs) Handles lblClose2.Click

        PanelLetter2.Visible = False

    End Sub

    Private Sub CmdNote2Debtor1_Click(sender As Object, e As EventArgs) Handles cmdNote2Debtor1.Click

        ' Brought to the front before the toggle so that, when shown, the panel is drawn above the
        ' other controls it overlaps.
        PanelLetter1.BringToFront()
        If PanelLetter1.Visible Then
            PanelLetter1.Visible = False
        Else
            PanelLetter1.Visible = True
        End If

    End Sub

    Private Sub CmdNote2Debtor2_Click(sender As Object, e As EventArgs) Handles cmdNote2Debtor2.Click

        PanelLetter2.BringToFront()
        If PanelLetter2.Visible Then
            PanelLetter2.Visible = False
        Else
            PanelLetter2.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Normalises txtSettlement to a whole percentage of at most 100 and shows the matching share
    ''' of the balance in lblSettle.
    ''' </summary>
    Private Sub TxtSettlement_Leave(sender As Object, e As EventArgs) Handles txtSettlement.Leave

        Dim shoTemp As Short

        ' Int drops the fraction, so 45.7 becomes 45; text that is not a number gives 0 from Val.
        shoTemp = Int(Val(txtSettlement.Text))  'Take out decimals
        ' Zero, whether typed or from unreadable text, means the whole balance: 100 percent.
        If shoTemp = 0 Then shoTemp = 100
        If shoTemp > 100 Then shoTemp = 100
        txtSettlement.Text = shoTemp

        Dim decCurrentBalance As Decimal = CDec(lblCurrentBalance.Text)
        ' A setting of 1 always shows $1.00 whatever the balance, ahead of the percentage
        ' calculation.
        If txtSettlement.Text = "1" Then
            lblSettle.Text = "$1.00"
        ElseIf (decCurrentBalance * (Val(txtSettlement.Text) / 100)) <= 0 Then
            lblSettle.Text = "$0.00"
        Else
            ' Example: balance 2,000.00 at 25 gives 2,000 * 0.25 = 500, shown as $500.00; Str
            ' renders the amount with a period decimal separator before FormatCurrency converts
            ' it.
            lblSettle.Text = FormatCurrency(Str(decCurrentBalance * (Val(txtSettlement.Text) / 100)))
        End If

    End Sub

#Region "SkipTrace"

    ''' <summary>
    ''' Same pattern as the phone pickers, but the picker is reached through sender, so the same
    ''' body works for whichever skip-trace picker raised the event.
    ''' </summary>
    Private Sub Pick1_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick1_1.ValueChanged

        If txtSkiptrace_Date1.Enabled = False Then Exit Sub

        Dim datMinDate As Date = Today.AddDays(m_shoMin)  'Set minimum date that can be set
        Dim datMakenDate As Date = CDate(sender.Value.ToString)  'Take picker date and set to date field
        If m_shoOnShow = 0 Then
            ' sender is late-bound here, so MinDate and Value are looked up at run time on the
            ' DateTimePicker that raised the event.
            sender.MinDate = datMinDate : sender.Value = datMinDate
            txtSkiptrace_Date1.Text = datMakenDate
        End If

    End Sub

    Private Sub Pick2_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick2_1.ValueChanged

        If txtSearch02_Date1.Enabled = False Then Exit Sub

        Dim datMinDate As Date = Today.AddDays(m_shoMin)  'Set minimum date that can be set
        Dim datMakenDate As Date = CDate(sender.Value.ToString)  'Take picker date and set to date field
        If m_shoOnShow = 0 Then
            sender.MinDate = datMinDate : sender.Value = datMinDate
            txtSearch02_Date1.Text = datMakenDate
        End If

    End Sub

    Private Sub Pick3_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick3_1.ValueChanged

        If txtSearch03_Date1.Enabled = False Then Exit Sub

        Dim datMinDate As Date = Today.AddDays(m_shoMin)  'Set minimum date that can be set
        Dim datMakenDate As Date = CDate(sender.Value.ToString)  'Take picker date and set to date field
        If m_shoOnShow = 0 Then
            sender.MinDate = datMinDate : sender.Value = datMinDate
            txtSearch03_Date1.Text = datMakenDate
        End If

    End Sub

    Private Sub Pick4_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick4_1.ValueChanged

        If txtSearch04_Date1.Enabled = False Then Exit Sub

        Dim datMinDate As Date = Today.AddDays(m_shoMin)  'Set minimum date that can be set
        Dim datMakenDate As Date = CDate(sender.Value.ToString)  'Take picker date and set to date field
        If m_shoOnShow = 0 Then
            sender.MinDate = datMinDate : sender.Value = datMinDate
            txtSearch04_Date1.Text = datMakenDate
        End If

    End Sub

    Private Sub Pick5_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick5_1.ValueChanged

        If txtSearch05_Date1.Enabled = False Then Exit Sub

        Dim datMinDate As Date = Today.AddDays(m_shoMin)  'Set minimum date that can be set
        Dim datMakenDate As Date = CDate(sender.Value.ToString)  'Take picker date and set to date field
        If m_shoOnShow = 0 Then
            sender.MinDate = datMinDate : sender.Value = datMinDate
            txtSearch05_Date1.Text = datMakenDate
        End If

    End Sub

    Private Sub Pick6_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick6_1.ValueChanged

        If txtSearch06_Date1.Enabled = False Then Exit Sub

        Dim datMinDate As Date = Today.AddDays(m_shoMin)  'Set minimum date that can be set
        Dim datMakenDate As Date = CDate(sender.Value.ToString)  'Take picker date and set to date field
        If m_shoOnShow = 0 Then
            sender.MinDate = datMinDate : sender.Value = datMinDate
            txtSearch06_Date1.Text = datMakenDate
        End If

    End Sub

    Private Sub Pick7_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick7_1.ValueChanged

        If txtSearch07_Date1.Enabled = False Then Exit Sub

        Dim datMinDate As Date = Today.AddDays(m_shoMin)  'Set minimum date that can be set
        Dim datMakenDate As Date = CDate(sender.Value.ToString)  'Take picker date and set to date field
        If m_shoOnShow = 0 Then
            sender.MinDate = datMinDate : sender.Value = datMinDate
            txtSearch07_Date1.Text = datMakenDate
        End If

    End Sub

    Private Sub Pick8_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick8_1.ValueChanged

        If txtSearch08_Date1.Enabled = False Then Exit Sub

        Dim datMinDate As Date = Today.AddDays(m_shoMin)  'Set minimum date that can be set
        Dim datMakenDate As Date = CDate(sender.Value.ToString)  'Take picker date and set to date field
        If m_shoOnShow = 0 Then
            sender.MinDate = datMinDate : sender.Value = datMinDate
            txtSearch08_Date1.Text = datMakenDate
        End If

    End Sub

#End Region

End Class
