' Builds the admin form's "Promise To Pay" and "Payments Owed" lists, one fixed-width text line
' per entry, from the Judgment and Payment1 tables. Each list handler puts its SQL in m_strSQL,
' sets m_strWhichRead to "1" and calls the shared ReadData, then reads the rows from m_recSelect1.
' While loading, the handlers disable the lists and buttons and show Panel3, and they enable the
' lists and five of the buttons again afterwards. The other handlers set a cancel flag, close the
' form after recording where to go next, switch database from lstDB before calling DoOnShow, close
' open or broken connections, and rescale controls by stored width and height ratios.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb

Partial Public Class FrmAdmin
    Inherits System.Windows.Forms.Form

#Region " Promise To Pays "

    ''' <summary>
    ''' Adds one lstAccess1 line for every filled PTPAmount slot of every matching Judgment row, so
    ''' a single account can add up to ten lines, each showing that slot's review date.
    ''' </summary>
    Private Sub CmdPTP_Click(sender As Object, e As EventArgs) Handles cmdPTP.Click

        Dim strTemp As String
        Dim strOnlineID As String = ""
        Dim strAssigned As String
        Dim strName As String = Trim$(lblUserName.Text)
        Dim lngRecCount As Long
        Dim lngDelinquentCount As Long
        Dim strTemp1 As String
        Dim strTemp2 As String
        Dim dtmDate As Date
        Dim strAgreementNo As String
        Dim shoServerType As Int16
        ' Both arrays have eleven elements, indexes 0 to 10. Only indexes 1 to 10 are used, so
        ' each index matches the numeric suffix of the PTPAmount and ReviewDate columns.
        Dim arrPTP() As String = New String(10) {}
        Dim arrReview() As String = New String(10) {}

        ' With sorting off, the items stay in the query's LastWorked order. Within one account,
        ' the lines follow slot order 1 to 10.
        lstAccess1.Items.Clear()
        lstAccess1.Sorted = False

        lstAccess.Visible = False
        lstAccess1.Visible = True

        lstUsers.Enabled = False
        lstAccess.Enabled = False
        lstAccess1.Enabled = False

        cmdBulkTransfer.Enabled = False
        cmdRequest.Enabled = False
        cmdExit.Enabled = False
        cmdPTP.Enabled = False
        cmdPayments.Enabled = False
        cmdAccount.Enabled = False
        cmdLock.Enabled = False

        ' The progress bar is zeroed and Panel3 is shown before the query. DoEvents lets the form
        ' repaint the disabled controls and the panel before ReadData blocks the UI thread.
        ProgressBar1.Maximum = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        Panel3.Visible = True
        System.Windows.Forms.Application.DoEvents()

        strTemp = "SELECT JD_Agreement_Name, AccountNumber, LastWorked, WhoAssigned,"
        strTemp += " Collection, Judgment, JC_Agreement_Name, OnlineID,"
        strTemp += " PTPAmount1, PTPAmount2, PTPAmount3, PTPAmount4, PTPAmount5,"
        strTemp += " PTPAmount6, PTPAmount7, PTPAmount8, PTPAmount9, PTPAmount10,"
        strTemp += " ReviewDate1, ReviewDate2, ReviewDate3, ReviewDate4,"
        strTemp += " ReviewDate5, ReviewDate6, ReviewDate7, ReviewDate8,"
        strTemp += " ReviewDate9, ReviewDate10"
        strTemp += " FROM Judgment WHERE"
        ' A text column compared with > '' is true only for non-empty text. A NULL comparison is
        ' not true, so a row qualifies only when at least one of the ten amount slots holds text.
        strTemp += " (PTPAmount1 > ''"
        strTemp += " OR PTPAmount2 > ''"
        strTemp += " OR PTPAmount3 > ''"
        strTemp += " OR PTPAmount4 > ''"
        strTemp += " OR PTPAmount5 > ''"
        strTemp += " OR PTPAmount6 > ''"
        strTemp += " OR PTPAmount7 > ''"
        strTemp += " OR PTPAmount8 > ''"
        strTemp += " OR PTPAmount9 > ''"
        strTemp += " OR PTPAmount10 > '')"
        strTemp += " AND (Judgment = True OR Collection = True)"
        strTemp += " ORDER BY LastWorked;"
        m_strSQL = strTemp
        m_strWhichRead = "1"
        ' ReadData takes its query from m_strSQL. With m_strWhichRead set to "1", the rows are
        ' then read from m_recSelect1.
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngRecCount = 0 To m_recSelect1.Rows.Count - 1
                ' The type letter is tested Collection first and Judgment second, so a row with
                ' both flags true is shown with "J". The letter is not cleared between rows.
                strTemp1 = Trim$(m_recSelect1.Rows(lngRecCount).Item("Collection").ToString)
                If UCase$(strTemp1) = "TRUE" Then
                    strOnlineID = "C"
                End If
                strTemp1 = Trim$(m_recSelect1.Rows(lngRecCount).Item("Judgment").ToString)
                If UCase$(strTemp1) = "TRUE" Then
                    strOnlineID = "J"
                End If

                ' Clears the line buffer before each row.
                strTemp2 = ""
                arrPTP(1) = Trim$(m_recSelect1.Rows(lngRecCount).Item("PTPAmount1").ToString)
                arrPTP(2) = Trim$(m_recSelect1.Rows(lngRecCount).Item("PTPAmount2").ToString)
                arrPTP(3) = Trim$(m_recSelect1.Rows(lngRecCount).Item("PTPAmount3").ToString)
                arrPTP(4) = Trim$(m_recSelect1.Rows(lngRecCount).Item("PTPAmount4").ToString)
                arrPTP(5) = Trim$(m_recSelect1.Rows(lngRecCount).Item("PTPAmount5").ToString)
                arrPTP(6) = Trim$(m_recSelect1.Rows(lngRecCount).Item("PTPAmount6").ToString)
                arrPTP(7) = Trim$(m_recSelect1.Rows(lngRecCount).Item("PTPAmount7").ToString)
                arrPTP(8) = Trim$(m_recSelect1.Rows(lngRecCount).Item("PTPAmount8").ToString)
                arrPTP(9) = Trim$(m_recSelect1.Rows(lngRecCount).Item("PTPAmount9").ToString)
                arrPTP(10) = Trim$(m_recSelect1.Rows(lngRecCount).Item("PTPAmount10").ToString)

                arrReview(1) = Trim$(m_recSelect1.Rows(lngRecCount).Item("ReviewDate1").ToString)
                arrReview(2) = Trim$(m_recSelect1.Rows(lngRecCount).Item("ReviewDate2").ToString)
                arrReview(3) = Trim$(m_recSelect1.Rows(lngRecCount).Item("ReviewDate3").ToString)
                arrReview(4) = Trim$(m_recSelect1.Rows(lngRecCount).Item("ReviewDate4").ToString)
                arrReview(5) = Trim$(m_recSelect1.Rows(lngRecCount).Item("ReviewDate5").ToString)
                arrReview(6) = Trim$(m_recSelect1.Rows(lngRecCount).Item("ReviewDate6").ToString)
                arrReview(7) = Trim$(m_recSelect1.Rows(lngRecCount).Item("ReviewDate7").ToString)
                arrReview(8) = Trim$(m_recSelect1.Rows(lngRecCount).Item("ReviewDate8").ToString)
                arrReview(9) = Trim$(m_recSelect1.Rows(lngRecCount).Item("ReviewDate9").ToString)
                arrReview(10) = Trim$(m_recSelect1.Rows(lngRecCount).Item("ReviewDate10").ToString)

                For lngDelinquentCount = 1 To 10
                    ' An empty amount slot is skipped, so its review date is never parsed or
                    ' shown.
                    If arrPTP(lngDelinquentCount) > "" Then
                        ' Get the Review Date.
                        strTemp = arrReview(lngDelinquentCount)
                        ' The string is prefixed with "0" only when shoServerType is 1 and the
                        ' first slash is the second character, as with a single-digit leading date
                        ' part.
                        If InStr(strTemp, "/") = 2 And shoServerType = 1 Then
                            strTemp = "0" + strTemp
                        End If
                        ' 1/1/1900 marks "no review date": it stays in place when the review text
                        ' is empty and then produces a blank date column. CDate raises an
                        ' exception on non-empty text it cannot read as a date.
                        dtmDate = CDate("1/1/1900")
                        If strTemp > "" Then dtmDate = CDate(strTemp)
                        strAgreementNo = Trim$(m_recSelect1.Rows(lngRecCount).Item("JC_Agreement_Name").ToString)
                        ' The date text is padded with 15 spaces and then cut to 12 characters, so
                        ' the name column always starts at character 13.
                        If dtmDate <> CDate("1/1/1900") Then strTemp2 = dtmDate & Space$(15)
                        If dtmDate = CDate("1/1/1900") Then strTemp2 = Space$(15)
                        strTemp2 = VB.Left(strTemp2, 12)

                        ' Get the Delinquent Name.
                        strTemp1 = Trim$(m_recSelect1.Rows(lngRecCount).Item("JD_Agreement_Name").ToString)
                        ' Example: a 30-character debtor name is cut to 22 characters, and adding
                        ' " - J" makes 26. That text fills characters 13 to 38 and is padded to
                        ' 40, so the column width holds whatever the name length.
                        If strTemp1 = "" Then strTemp1 = "UnAssigned Debtor"
                        If Len(strTemp1) > 22 Then strTemp1 = VB.Left(strTemp1, 22)
                        strTemp1 += " - " & strOnlineID
                        strTemp2 += strTemp1
                        strTemp2 += Space$(60)
                        strTemp2 = VB.Left(strTemp2, 40)
                        strAssigned = Trim$(m_recSelect1.Rows(lngRecCount).Item("WhoAssigned").ToString)
                        ' Three spaces and WhoAssigned are appended, then the line is padded and
                        ' cut to 58 characters. The assignee therefore occupies characters 44 to
                        ' 58, and anything beyond 15 characters is dropped.
                        strTemp2 += Space$(3) & strAssigned
                        strTemp2 += Space$(50)
                        strTemp2 = VB.Left(strTemp2, 58)

                        ' Get the Agreement Account Number.
                        strTemp2 += strAgreementNo
                        strTemp1 = Trim$(m_recSelect1.Rows(lngRecCount).Item("AccountNumber").ToString)
                        ' Fifty spaces separate the account number from the visible columns, and a
                        ' "#" marker sits directly before it in the item text.
                        strTemp2 += Space$(50) & "#" & strTemp1

                        lstAccess1.Items.Add(strTemp2)
                    End If
                Next lngDelinquentCount
            Next lngRecCount
        End If

        ' The header shows the name trimmed from lblUserName.
        lblWIPHeader.Text = "Promise To Pay:  " & strName
        Panel3.Visible = False
        ' cmdAccount and cmdLock, disabled above, are left disabled here.
        lstUsers.Enabled = True
        lstAccess.Enabled = True
        lstAccess1.Enabled = True

        cmdBulkTransfer.Enabled = True
        cmdRequest.Enabled = True
        cmdExit.Enabled = True
        cmdPTP.Enabled = True
        cmdPayments.Enabled = True

    End Sub

#End Region

#Region " Payments That Are Owed "

    ''' <summary>
    ''' Adds one lstAccess1 line per Payment1 row with a positive OweTotal, joined to its Judgment
    ''' row on AccountNumber and OnlineID. The results are limited to Collection or Judgment
    ''' accounts of the currently selected database, and the date column shows DateOwed.
    ''' </summary>
    Private Sub CmdPayments_Click(sender As Object, e As EventArgs) Handles cmdPayments.Click

        Dim strOnlineID As String = ""
        Dim strSQL As String
        Dim dtmToday As Date = Today
        Dim strAssigned As String
        Dim strName As String = Trim$(lblUserName.Text)
        Dim lngRecCount As Long
        Dim strTemp As String
        Dim strTemp1 As String
        Dim strTemp2 As String
        Dim dtmDate As Date
        Dim strAgreementNo As String
        Dim shoServerType As Int16
        Dim strString As String

        lstAccess1.Items.Clear()
        lstAccess1.Sorted = False

        lstAccess.Visible = False
        lstAccess1.Visible = True

        lstUsers.Enabled = False
        lstAccess.Enabled = False
        lstAccess1.Enabled = False

        cmdBulkTransfer.Enabled = False
        cmdRequest.Enabled = False
        cmdExit.Enabled = False
        cmdPTP.Enabled = False
        cmdPayments.Enabled = False
        cmdAccount.Enabled = False
        cmdLock.Enabled = False

        ProgressBar1.Maximum = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        Panel3.Visible = True
        System.Windows.Forms.Application.DoEvents()

        strSQL = "SELECT Payment1.OweTotal, Payment1.DateOwed,"
        strSQL += " Judgment.JD_Agreement_Name, Judgment.AccountNumber,"
        strSQL += " Judgment.LastWorked, Judgment.WhoAssigned,"
        strSQL += " Judgment.Collection, Judgment.Judgment,"
        strSQL += " Judgment.JC_Agreement_Name, Judgment.OnlineID"
        strSQL += " FROM Judgment INNER JOIN Payment1 ON"
        strSQL += " (Judgment.AccountNumber = Payment1.AccountNumber"
        strSQL += " AND Judgment.OnlineID = Payment1.OnlineID)"
        strSQL += " WHERE Payment1.OweTotal > 0 AND"
        strSQL += " (Judgment.Collection = True OR Judgment.Judgment = True)"
        ' The online ID is taken from p_strOnlineID at index p_shoDataBase, which
        ' LstDB_DoubleClick sets. Each single quote in it is doubled, so the quoted SQL literal
        ' stays closed.
        strSQL += " AND Judgment.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        ' Records this statement's source line number in m_strErrorLine before the read.
        ' GetFileLineNumber returns 0 when no debug symbols are available.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber.ToString()
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            For lngRecCount = 0 To m_recSelect1.Rows.Count - 1
                ' Same type-letter rule as the PTP list: Judgment wins over Collection when both
                ' are true, and the letter carries over between rows.
                strTemp1 = Trim$(m_recSelect1.Rows(lngRecCount).Item("Collection").ToString)
                If UCase$(strTemp1) = "TRUE" Then
                    strOnlineID = "C"
                End If
                strTemp1 = Trim$(m_recSelect1.Rows(lngRecCount).Item("Judgment").ToString)
                If UCase$(strTemp1) = "TRUE" Then
                    strOnlineID = "J"
                End If

                strTemp2 = ""

                ' Get the Date Owed.
                strTemp = Trim$(m_recSelect1.Rows(lngRecCount).Item("DateOwed").ToString)
                If InStr(strTemp, "/") = 2 And shoServerType = 1 Then
                    strTemp = "0" + strTemp
                End If
                dtmDate = CDate("1/1/1900")
                If strTemp > "" Then dtmDate = CDate(strTemp)
                strAgreementNo = Trim$(m_recSelect1.Rows(lngRecCount).Item("JC_Agreement_Name").ToString)
                ' The column layout is the same as in the PTP list: date in characters 1 to 12,
                ' name with its type letter up to 40, assignee up to 58, then the agreement
                ' number, the spaces and "#" with the account number.
                If dtmDate <> CDate("1/1/1900") Then strTemp2 = dtmDate & Space$(15)
                If dtmDate = CDate("1/1/1900") Then strTemp2 = Space$(15)
                strTemp2 = VB.Left(strTemp2, 12)

                ' Get the Delinquent Name.
                strTemp1 = Trim$(m_recSelect1.Rows(lngRecCount).Item("JD_Agreement_Name").ToString)
                If strTemp1 = "" Then strTemp1 = "UnAssigned Debtor"
                If Len(strTemp1) > 22 Then strTemp1 = VB.Left(strTemp1, 22)
                strTemp1 += " - " & strOnlineID
                strTemp2 += strTemp1
                strTemp2 += Space$(60)
                strTemp2 = VB.Left(strTemp2, 40)
                strAssigned = Trim$(m_recSelect1.Rows(lngRecCount).Item("WhoAssigned").ToString)
                strTemp2 += Space$(3) & strAssigned
                strTemp2 += Space$(50)
                strTemp2 = VB.Left(strTemp2, 58)

                ' Get the Agreement Account Number.
                strTemp2 += strAgreementNo
                strTemp1 = Trim$(m_recSelect1.Rows(lngRecCount).Item("AccountNumber").ToString)
                strTemp2 += Space$(50) & "#" & strTemp1

                ' Each joined row adds exactly one line, unlike the PTP list, which adds one line
                ' per filled slot.
                lstAccess1.Items.Add(strTemp2)
            Next lngRecCount
        End If

        strString = "Payments Owed:  " & strName
        lblWIPHeader.Text = strString
        Panel3.Visible = False
        ' As in the PTP handler, cmdAccount and cmdLock stay disabled after the list is built.
        lstUsers.Enabled = True
        lstAccess.Enabled = True
        lstAccess1.Enabled = True

        cmdBulkTransfer.Enabled = True
        cmdRequest.Enabled = True
        cmdExit.Enabled = True
        cmdPTP.Enabled = True
        cmdPayments.Enabled = True

    End Sub

#End Region

    ''' <summary>
    ''' Closes each of the eight connection fields only when its state is Open or Broken, so already
    ''' closed connections are skipped.
    ''' </summary>
    Private Sub CloseConnections()

        If m_Connection.State = ConnectionState.Open Or _
            m_Connection.State = ConnectionState.Broken Then m_Connection.Close()

        If m_Connection4.State = ConnectionState.Open Or _
            m_Connection4.State = ConnectionState.Broken Then m_Connection4.Close()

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

        If m_ConnectionW.State = ConnectionState.Open Or _
            m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()


    End Sub

#Region " Cancel "

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        ' Only raises the shared m_shoCancel flag to 1.
        m_shoCancel = 1

    End Sub

#End Region

    Private Sub LstDB_DoubleClick(sender As Object, e As EventArgs) Handles lstDB.DoubleClick

        ' sender is typed as Object, so SelectedIndex and Text are resolved late-bound at run
        ' time. A double-click with nothing selected does nothing.
        If sender.SelectedIndex > -1 Then
            ' The database number is taken from the last character of the selected item's text.
            ' For example, an item ending in "3" gives 3, and a last character that is not a digit
            ' makes Val return 0.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right$(sender.Text, 1))
            Panel2.Visible = False
            ' Panel2 is hidden and the form repainted before DoOnShow runs for the newly chosen
            ' database.
            System.Windows.Forms.Application.DoEvents()
            DoOnShow()
        End If

    End Sub

#Region " Bulk Transfer "

    Private Sub CmdBulkTransfer_Click(sender As Object, e As EventArgs) Handles cmdBulkTransfer.Click

        ' m_shoWhereToGo is set to 2 before Close, so the value is already in place while the form
        ' closes.
        m_shoWhereToGo = 2
        Me.Close()

    End Sub

#End Region

    ''' <summary>
    ''' Scales control positions, sizes and fonts by p_dblWidthPer and p_dblHeightPer. It walks the
    ''' form's direct controls first and then the children of Panel1, Panel2 and Panel3; children of
    ''' group boxes and of any other container are not visited.
    ''' </summary>
    Private Sub SetResolution()

        Dim dblWidthPer As Double = p_dblWidthPer
        Dim dblHeightPer As Double = p_dblHeightPer
        Dim shoFont As Int16
        Dim dblListBox As Double

        ' A ratio of 0 is treated as 1. When both ratios end up as 1, nothing is changed.
        If dblWidthPer = 0 Then dblWidthPer = 1
        If dblHeightPer = 0 Then dblHeightPer = 1

        If dblWidthPer <> 1 Or dblHeightPer <> 1 Then
            For Each Control As Control In Me.Controls
                ' Types are matched by their upper-cased full type name, so a class derived from
                ' Panel, GroupBox or ListBox does not match these names. Panels and group boxes
                ' keep their font but are still moved and resized below.
                If UCase$(Control.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
                    UCase$(Control.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase$(Control.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        ' List box height is scaled and then increased by 1. For example, a height
                        ' of 200 at a ratio of 1.25 becomes 251.
                        dblListBox = Control.Size.Height * dblHeightPer + 1
                    End If
                    ' Assigning to the Int16 variable rounds the scaled size to a whole number.
                    ' For example, 8.25 at a ratio of 1.5 gives 12.375, which becomes a 12-point
                    ' font.
                    shoFont = Control.Font.Size * dblHeightPer
                    Control.Font = New Drawing.Font(Control.Font.FontFamily, shoFont, Control.Font.Style)
                End If
                ' Position is scaled from the control's current coordinates. Running this method
                ' again would multiply an already scaled layout a second time.
                Control.Location = New System.Drawing.Point(Control.Location.X * dblWidthPer, Control.Location.Y * dblHeightPer)
                If UCase$(Control.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    Control.Height = dblListBox
                    Control.Width = Control.Size.Width * dblWidthPer
                Else
                    Control.Height = Control.Size.Height * dblHeightPer
                    Control.Width = Control.Size.Width * dblWidthPer
                End If
                ' DoEvents after each control lets the form repaint as the controls are moved.
                System.Windows.Forms.Application.DoEvents()
            Next
            ' The panel itself was moved and resized in the first loop. Its children are scaled
            ' here relative to the panel, using the same rules.
            For Each Control As Control In Panel1.Controls
                If UCase$(Control.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
                    UCase$(Control.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase$(Control.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListBox = Control.Size.Height * dblHeightPer + 1
                    End If
                    shoFont = Control.Font.Size * dblHeightPer
                    Control.Font = New Drawing.Font(Control.Font.FontFamily, shoFont, Control.Font.Style)
                End If
                Control.Location = New System.Drawing.Point(Control.Location.X * dblWidthPer, Control.Location.Y * dblHeightPer)
                If UCase$(Control.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    Control.Height = dblListBox
                    Control.Width = Control.Size.Width * dblWidthPer
                Else
                    Control.Height = Control.Size.Height * dblHeightPer
                    Control.Width = Control.Size.Width * dblWidthPer
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            ' Same scaling for the controls inside Panel2.
            For Each Control As Control In Panel2.Controls
                If UCase$(Control.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
                    UCase$(Control.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase$(Control.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListBox = Control.Size.Height * dblHeightPer + 1
                    End If
                    shoFont = Control.Font.Size * dblHeightPer
                    Control.Font = New Drawing.Font(Control.Font.FontFamily, shoFont, Control.Font.Style)
                End If
                Control.Location = New System.Drawing.Point(Control.Location.X * dblWidthPer, Control.Location.Y * dblHeightPer)
                If UCase$(Control.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    Control.Height = dblListBox
                    Control.Width = Control.Size.Width * dblWidthPer
                Else
                    Control.Height = Control.Size.Height * dblHeightPer
                    Control.Width = Control.Size.Width * dblWidthPer
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
            ' Same scaling for the controls inside Panel3.
            For Each Control As Control In Panel3.Controls
                If UCase$(Control.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And
                    UCase$(Control.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                    If UCase$(Control.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                        dblListBox = Control.Size.Height * dblHeightPer + 1
                    End If
                    shoFont = Control.Font.Size * dblHeightPer
                    Control.Font = New Drawing.Font(Control.Font.FontFamily, shoFont, Control.Font.Style)
                End If
                Control.Location = New System.Drawing.Point(Control.Location.X * dblWidthPer, Control.Location.Y * dblHeightPer)
                If UCase$(Control.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                    Control.Height = dblListBox
                    Control.Width = Control.Size.Width * dblWidthPer
                Else
                    Control.Height = Control.Size.Height * dblHeightPer
                    Control.Width = Control.Size.Width * dblWidthPer
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
        End If

    End Sub

End Class
