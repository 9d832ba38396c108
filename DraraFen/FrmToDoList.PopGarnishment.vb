' Fills the to-do form's garnishment and motion lists from the database, handles the
' account-status and review-reset controls, and copies a named letterhead into company info. Each
' data method builds an SQL string and sets m_strSQL, m_strErrorLine and m_strWhichRead. It then
' calls ReadData and takes the rows from the table that matches the read key: m_recSelectHead,
' m_recSelect1 or m_recSelect2. Writes go through m_strSQL and WriteDataW. The list fillers share
' m_shoListClear, the my-accounts filter (m_shoMyAccounts with m_strWhoAccount), the current
' database's online ID, and the progress counters m_shoStatusBar and m_shoBarMax. They stop when
' m_shoCancel becomes 1 during their DoEvents calls.
Option Compare Binary
Option Explicit On
Imports System.Data
Imports System.Data.OleDb

Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables the reset button and copies the chosen status into the label, trimmed and cut to its
    ''' first 50 characters.
    ''' </summary>
    Private Sub CboAccountStatus_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboAccountStatus.SelectedIndexChanged
        cmdReviewReset.Enabled = True
        lblAccountStatus.Text = Trim(Microsoft.VisualBasic.Left(cboAccountStatus.Text, 50))

    End Sub
    ''' <summary>
    ''' Rebuilds the review and WIP lists. m_shoDoReviewWip is set to 1 before PopReviewWip runs,
    ''' and the button stays disabled until a status change enables it again.
    ''' </summary>
    Private Sub CmdReviewReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReviewReset.Click
        m_shoDoReviewWip = 1
        cmdReviewReset.Enabled = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' With none of the three categories selected the lists would come out empty, so all three
        ' are turned on; any single checked box leaves the choices as they are.
        If chkSeeCollections.Checked = False And chkSeeJudgments.Checked = False And chkSeeSolicitations.Checked = False Then
            chkSeeCollections.Checked = True
            chkSeeJudgments.Checked = True
            chkSeeSolicitations.Checked = True
        End If

        ' Both lists are cleared here, so PopReviewWip starts from empty lists whatever
        ' m_shoListClear holds.
        lstReview.Items.Clear()
        lstWIP.Items.Clear()
        PopReviewWip()
        ' The wait cursor is put back only after PopReviewWip returns.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Only sets the flag; it has an effect only where other code reads m_shoCancelMark.
    ''' </summary>
    Private Sub CmdMarkCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMarkCancel.Click
        m_shoCancelMark = 1

    End Sub
    ''' <summary>
    ''' Reads one letterhead row by its name and copies its company, contact, address, phone,
    ''' website and envelope return fields into CompanyInfo.
    ''' </summary>
    Private Sub GetLetterHeader()
        'get company info from Letterheader
        If m_strHeaderName = "'rpsresetmain'" Then
            m_strHeaderName = "Main"
        End If

        Dim l_strSQL As String = "SELECT CoNameLH, ContactLH,"
        l_strSQL = l_strSQL & " Address1LH, Address2LH,"
        l_strSQL = l_strSQL & " PhoneLH, WebsiteLH,"
        l_strSQL = l_strSQL & " EnvelopeReturnName"
        l_strSQL = l_strSQL & " FROM LetterHeaders"
        ' Apostrophes in the header name are doubled so the name stays inside the SQL literal;
        ' O'Neil becomes O''Neil.
        l_strSQL = l_strSQL & " WHERE HeaderName = '" & Replace(m_strHeaderName, "'", "''") & "'"
        l_strSQL = l_strSQL & " AND (WipeRow = False OR WipeRow IS NULL)"
        ' Only rows for the current database's online ID match; the ID is placed in the literal
        ' unchanged.
        l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        m_strSQL = l_strSQL
        ' m_strErrorLine receives this statement's source line from debug information before the
        ' shared read runs; StackFrame gives 0 when no line information is available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' With the read key "Head", the rows are taken from m_recSelectHead below.
        m_strWhichRead = "Head"
        ReadData()

        ' With no matching header nothing is written and CompanyInfo keeps its values; when
        ' several rows share the name only the first is used.
        If m_recSelectHead.Rows.Count > 0 Then
            ' ToString turns a DBNull column into an empty string, so missing fields are written
            ' as empty text.
            Dim l_CoNameLH As String = Trim(m_recSelectHead.Rows(0).Item("CoNameLH").ToString)
            Dim l_ContactLH As String = Trim(m_recSelectHead.Rows(0).Item("ContactLH").ToString)

            Dim l_Address1LH As String = Trim(m_recSelectHead.Rows(0).Item("Address1LH").ToString)
            Dim l_Address2LH As String = Trim(m_recSelectHead.Rows(0).Item("Address2LH").ToString)
            Dim l_PhoneLH As String = Trim(m_recSelectHead.Rows(0).Item("PhoneLH").ToString)
            Dim l_WebsiteLH As String = Trim(m_recSelectHead.Rows(0).Item("WebsiteLH").ToString)
            Dim l_EnvelopeReturnName As String = Trim(m_recSelectHead.Rows(0).Item("EnvelopeReturnName").ToString)

            Dim strSL As String = l_CoNameLH
            Dim strSingleLetter, strTextString As String
            Dim lngPosition As Long

            ' Each of the seven loops below doubles every apostrophe in one field, giving the same
            ' result as Replace(value, "'", "''"): a contact of D'Arcy becomes D''Arcy. A value
            ' without an apostrophe skips its loop and is used unchanged.
            If InStr(strSL, "'") > 0 Then
                strTextString = ""
                'Measure how long the string is.
                For lngPosition = 1 To Len(strSL)
                    'Divide the string into each separate letter.
                    strSingleLetter = Mid(strSL, lngPosition, 1)
                    If strSingleLetter = "'" Then
                        strTextString = strTextString & "'" & strSingleLetter
                    Else
                        strTextString = strTextString & strSingleLetter
                    End If
                Next lngPosition
                l_CoNameLH = strTextString
            End If

            strSL = l_ContactLH
            If InStr(strSL, "'") > 0 Then
                strTextString = ""
                'Measure how long the string is.
                For lngPosition = 1 To Len(strSL)
                    'Divide the string into each separate letter.
                    strSingleLetter = Mid(strSL, lngPosition, 1)
                    If strSingleLetter = "'" Then
                        strTextString = strTextString & "'" & strSingleLetter
                    Else
                        strTextString = strTextString & strSingleLetter
                    End If
                Next lngPosition
                l_ContactLH = strTextString
            End If

            strSL = l_Address1LH
            If InStr(strSL, "'") > 0 Then
                strTextString = ""
                'Measure how long the string is.
                For lngPosition = 1 To Len(strSL)
                    'Divide the string into each separate letter.
                    strSingleLetter = Mid(strSL, lngPosition, 1)
                    If strSingleLetter = "'" Then
                        strTextString = strTextString & "'" & strSingleLetter
                    Else
                        strTextString = strTextString & strSingleLetter
                    End If
                Next lngPosition
                l_Address1LH = strTextString
            End If

            strSL = l_Address2LH
            If InStr(strSL, "'") > 0 Then
                strTextString = ""
                'Measure how long the string is.
                For lngPosition = 1 To Len(strSL)
                    'Divide the string into each separate letter.
                    strSingleLetter = Mid(strSL, lngPosition, 1)
                    If strSingleLetter = "'" Then
                        strTextString = strTextString & "'" & strSingleLetter
                    Else
                        strTextString = strTextString & strSingleLetter
                    End If
                Next lngPosition
                l_Address2LH = strTextString
            End If


            strSL = l_PhoneLH
            If InStr(strSL, "'") > 0 Then
                strTextString = ""
                'Measure how long the string is.
                For lngPosition = 1 To Len(strSL)
                    'Divide the string into each separate letter.
                    strSingleLetter = Mid(strSL, lngPosition, 1)
                    If strSingleLetter = "'" Then
                        strTextString = strTextString & "'" & strSingleLetter
                    Else
                        strTextString = strTextString & strSingleLetter
                    End If
                Next lngPosition
                l_PhoneLH = strTextString
            End If

            strSL = l_WebsiteLH
            If InStr(strSL, "'") > 0 Then
                strTextString = ""
                'Measure how long the string is.
                For lngPosition = 1 To Len(strSL)
                    'Divide the string into each separate letter.
                    strSingleLetter = Mid(strSL, lngPosition, 1)
                    If strSingleLetter = "'" Then
                        strTextString = strTextString & "'" & strSingleLetter
                    Else
                        strTextString = strTextString & strSingleLetter
                    End If
                Next lngPosition
                l_WebsiteLH = strTextString
            End If

            strSL = l_EnvelopeReturnName
            If InStr(strSL, "'") > 0 Then
                strTextString = ""
                'Measure how long the string is.
                For lngPosition = 1 To Len(strSL)
                    'Divide the string into each separate letter.
                    strSingleLetter = Mid(strSL, lngPosition, 1)
                    If strSingleLetter = "'" Then
                        strTextString = strTextString & "'" & strSingleLetter
                    Else
                        strTextString = strTextString & strSingleLetter
                    End If
                Next lngPosition
                l_EnvelopeReturnName = strTextString
            End If

            ' The doubled apostrophes let each value sit inside a single-quoted SQL literal. The
            ' UPDATE has no WHERE clause, so every row of CompanyInfo gets the same letterhead
            ' values.
            l_strSQL = "UPDATE CompanyInfo SET"
            l_strSQL = l_strSQL & " CoNameLH = '" & l_CoNameLH & "'"
            l_strSQL = l_strSQL & ", ContactLH = '" & l_ContactLH & "'"

            l_strSQL = l_strSQL & ", Address1LH = '" & l_Address1LH & "'"
            l_strSQL = l_strSQL & ", Address2LH = '" & l_Address2LH & "'"
            l_strSQL = l_strSQL & ", PhoneLH = '" & l_PhoneLH & "'"
            l_strSQL = l_strSQL & ", WebsiteLH = '" & l_WebsiteLH & "'"
            l_strSQL = l_strSQL & ", EnvelopeReturnName = '" & l_EnvelopeReturnName & "';"

            ' The write connection is reopened only when it is closed or broken; an open
            ' connection is reused.
            If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
                GetConnectionW()
            End If

            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = l_strSQL
            ' WriteDataW runs the statement held in m_strSQL, so m_strSQL must be set before this
            ' call.
            WriteDataW()
        End If
    End Sub
    ''' <summary>
    ''' Fills lstGarnishment with one fixed-width line for each garnishment whose type is selected,
    ''' sets the matching column header label, and reports counts of wage, bank and other
    ''' garnishments.
    ''' </summary>
    Private Sub PopGarnishment()
        Dim l_strSQL As String = ""
        Dim l_strSQLg As String
        Dim l_strAccountNumber As String
        Dim l_intA As Long
        Dim l_intCntr As Long
        Dim l_DebtorName1 As String
        Dim l_DebtorName2 As String
        Dim l_DebtorName3 As String
        Dim l_DebtorName4 As String
        Dim l_DebtorName As String
        Dim l_Garnishee As String
        Dim l_ServeDate As String
        Dim l_StartDate As String
        Dim l_EndDate As String
        Dim l_Type As String
        Dim l_WhoAssigned As String
        Dim l_LastPayDate As String
        Dim l_LastContact As String
        Dim l_AttorneyDate As String
        Dim l_DueDate As String
        Dim l_AnswerReceived As String
        Dim l_CurrentBalance As String
        Dim l_shoType As Short
        Dim l_shoWageCnt As Short
        Dim l_shoBankCnt As Short
        Dim l_shoOtherCnt As Short

        l_shoWageCnt = 0
        l_shoBankCnt = 0
        l_shoOtherCnt = 0

        ' The list is built only on the first population pass or when the last to-do shown was the
        ' garnishment list; otherwise nothing changes and the list keeps its items.
        If m_shoPopDone = 0 Or p_strLastToDo = "garnishment" Then
            ' When m_shoListClear is nonzero the old items stay and the new lines are appended
            ' after them.
            If m_shoListClear = 0 Then
                lstGarnishment.Items.Clear()
            End If

            ' The skip check comes after the clear, so skipping leaves the list empty, while the
            ' header and breakdown labels keep their previous text.
            If chkSkip7.Checked = True Then Exit Sub
            l_strSQLg = "SELECT Garnishments.AccountNumber,"
            l_strSQLg = l_strSQLg & " Garnishments.DebtorName1,"
            l_strSQLg = l_strSQLg & " Garnishments.DebtorName2,"
            l_strSQLg = l_strSQLg & " Garnishments.DebtorName3,"
            l_strSQLg = l_strSQLg & " Garnishments.DebtorName4,"
            l_strSQLg = l_strSQLg & " Garnishments.GarnisheeName,"
            l_strSQLg = l_strSQLg & " Garnishments.ServeDate,"
            l_strSQLg = l_strSQLg & " Garnishments.StartDate,"
            l_strSQLg = l_strSQLg & " Garnishments.EndDate,"
            l_strSQLg = l_strSQLg & " Garnishments.Type,"
            l_strSQLg = l_strSQLg & " Garnishments.LastPayDate,"
            l_strSQLg = l_strSQLg & " Garnishments.LastContact,"
            l_strSQLg = l_strSQLg & " Garnishments.AttorneyDate,"
            l_strSQLg = l_strSQLg & " Garnishments.AnswerReceived,"
            l_strSQLg = l_strSQLg & " Judgment.WhoAssigned,"
            l_strSQLg = l_strSQLg & " Payment1.CurrentBalance"
            ' Inner joins on both OnlineID and AccountNumber drop any garnishment that lacks a
            ' matching judgment or payment record.
            l_strSQLg = l_strSQLg & " FROM (Garnishments INNER JOIN Judgment ON (Garnishments.OnlineID = Judgment.OnlineID) AND (Garnishments.AccountNumber = Judgment.AccountNumber))"
            l_strSQLg = l_strSQLg & " INNER JOIN Payment1 ON (Garnishments.OnlineID = Payment1.OnlineID) AND (Garnishments.AccountNumber = Payment1.AccountNumber)"
            ' A garnishment qualifies when it is active or flagged for search, and its judgment is
            ' granted and not satisfied. It must also not be under show cause and not be marked
            ' for deletion; a NULL flag counts as false.
            l_strSQLg = l_strSQLg & " WHERE (Garnishments.ActiveGarnishment = TRUE OR Garnishments.GarnDoSearch = TRUE)"
            l_strSQLg = l_strSQLg & " AND Judgment.Judgment = True"
            l_strSQLg = l_strSQLg & " AND (Garnishments.ShowCause = FALSE OR Garnishments.ShowCause IS NULL)"
            l_strSQLg = l_strSQLg & " AND (judgment.satisfied = FALSE OR judgment.satisfied IS NULL)"
            ' In my-accounts mode only judgments assigned to m_strWhoAccount are kept, with
            ' apostrophes in that name doubled for the literal.
            If m_shoMyAccounts = 1 Then
                l_strSQLg = l_strSQLg & " AND Judgment.WhoAssigned = '" & Replace(m_strWhoAccount, "'", "''") & "'"
            End If
            l_strSQLg = l_strSQLg & " AND Garnishments.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            l_strSQLg = l_strSQLg & " AND (Garnishments.NeedDelete = FALSE OR Garnishments.NeedDelete IS NULL)"
            ' Rows are sorted by last pay date, then by serve, end, start, last contact and
            ' attorney dates, so the list follows these dates rather than account numbers.
            l_strSQLg = l_strSQLg & " ORDER BY Garnishments.LastPayDate, Garnishments.ServeDate, Garnishments.EndDate, Garnishments.StartDate, Garnishments.LastContact, Garnishments.AttorneyDate;"

            m_strSQL = l_strSQLg
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "1"
            ReadData()

            ' An empty result leaves the list as cleared and both labels unchanged.
            If m_recSelect1.Rows.Count > 0 Then
                For l_intA = 0 To m_recSelect1.Rows.Count - 1
                    ' The progress bar cycles: past m_shoBarMax it wraps to 0, so it shows
                    ' activity rather than the fraction done.
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    ' DoEvents lets a pending cancel click run; when that sets m_shoCancel to 1
                    ' the form closes and the method returns at once, before the labels are set.
                    System.Windows.Forms.Application.DoEvents()
                    If m_shoCancel = 1 Then
                        Me.Close()
                        Exit Sub
                    End If

                    l_strAccountNumber = Trim(m_recSelect1.Rows(l_intA).Item("AccountNumber").ToString)
                    l_DebtorName1 = Trim(m_recSelect1.Rows(l_intA).Item("DebtorName1").ToString)
                    l_DebtorName2 = Trim(m_recSelect1.Rows(l_intA).Item("DebtorName2").ToString)
                    l_DebtorName3 = Trim(m_recSelect1.Rows(l_intA).Item("DebtorName3").ToString)
                    l_DebtorName4 = Trim(m_recSelect1.Rows(l_intA).Item("DebtorName4").ToString)
                    l_Garnishee = Trim(m_recSelect1.Rows(l_intA).Item("GarnisheeName").ToString)
                    l_ServeDate = Trim(m_recSelect1.Rows(l_intA).Item("ServeDate").ToString)
                    l_StartDate = Trim(m_recSelect1.Rows(l_intA).Item("StartDate").ToString)
                    l_EndDate = Trim(m_recSelect1.Rows(l_intA).Item("EndDate").ToString)
                    ' Keeps the text up to and including its first space, which drops the time
                    ' part of a "date time" string. When there is no space, InStr returns 0 and
                    ' the end date becomes empty, so no end date is shown.
                    l_EndDate = Microsoft.VisualBasic.Left(l_EndDate, InStr(l_EndDate, " "))
                    l_Type = Trim(m_recSelect1.Rows(l_intA).Item("Type").ToString)
                    l_WhoAssigned = Trim(m_recSelect1.Rows(l_intA).Item("WhoAssigned").ToString)
                    l_LastPayDate = Trim(m_recSelect1.Rows(l_intA).Item("LastPayDate").ToString)
                    l_LastContact = Trim(m_recSelect1.Rows(l_intA).Item("LastContact").ToString)
                    l_AttorneyDate = Trim(m_recSelect1.Rows(l_intA).Item("AttorneyDate").ToString)
                    l_AnswerReceived = Trim(m_recSelect1.Rows(l_intA).Item("AnswerReceived").ToString)
                    l_CurrentBalance = Trim(m_recSelect1.Rows(l_intA).Item("CurrentBalance").ToString)

                    ' The answer flag comes through ToString as True or False; True shows as a ">"
                    ' marker at the start of the line, anything else as a space so the columns
                    ' stay aligned.
                    If UCase(l_AnswerReceived) = UCase("true") Then
                        l_AnswerReceived = ">"
                    Else
                        l_AnswerReceived = " "
                    End If

                    ' A row is listed only if its type is wage, bank or other, compared without
                    ' regard to case, and that type's box is checked. Any other type is neither
                    ' listed nor counted.
                    l_shoType = 0
                    If UCase(l_Type) = UCase("wage") And chkWages.Checked = True Then
                        l_shoType = 1
                    End If
                    If UCase(l_Type) = UCase("bank") And chkBank.Checked = True Then
                        l_shoType = 1
                    End If
                    If UCase(l_Type) = UCase("other") And chkOther.Checked = True Then
                        l_shoType = 1
                    End If

                    If l_shoType = 1 Then
                        ' The debtor column holds 60 characters shared among the non-empty names:
                        ' one name keeps 60, two keep 30 each, three keep 20 and four keep 15.
                        ' With no names the width stays 0, and nothing is cut because every name
                        ' is empty.
                        l_intCntr = 0
                        If l_DebtorName1 > "" Then l_intCntr = l_intCntr + 1
                        If l_DebtorName2 > "" Then l_intCntr = l_intCntr + 1
                        If l_DebtorName3 > "" Then l_intCntr = l_intCntr + 1
                        If l_DebtorName4 > "" Then l_intCntr = l_intCntr + 1
                        If l_intCntr > 0 Then
                            l_intCntr = Int(60 / l_intCntr)
                        End If
                        If Len(l_DebtorName1) > l_intCntr Then
                            l_DebtorName1 = Microsoft.VisualBasic.Left(l_DebtorName1, l_intCntr)
                        End If
                        If Len(l_DebtorName2) > l_intCntr Then
                            l_DebtorName2 = Microsoft.VisualBasic.Left(l_DebtorName2, l_intCntr)
                        End If
                        If Len(l_DebtorName3) > l_intCntr Then
                            l_DebtorName3 = Microsoft.VisualBasic.Left(l_DebtorName3, l_intCntr)
                        End If
                        If Len(l_DebtorName4) > l_intCntr Then
                            l_DebtorName4 = Microsoft.VisualBasic.Left(l_DebtorName4, l_intCntr)
                        End If

                        ' A comma and space go before each later non-empty name, so names 1 and 3
                        ' give "name1, name3".
                        l_DebtorName = l_DebtorName1
                        If l_DebtorName2 > "" Then l_DebtorName = l_DebtorName & ", "
                        l_DebtorName = l_DebtorName & l_DebtorName2
                        If l_DebtorName3 > "" Then l_DebtorName = l_DebtorName & ", "
                        l_DebtorName = l_DebtorName & l_DebtorName3
                        If l_DebtorName4 > "" Then l_DebtorName = l_DebtorName & ", "
                        l_DebtorName = l_DebtorName & l_DebtorName4

                        'l_strSQL header 1
                        l_DueDate = ""
                        ' l_DueDate builds the data line and l_strSQL builds the matching header
                        ' text. Each field is padded with spaces and then cut with Left at a fixed
                        ' end column, so a short or empty value still fills its column. The
                        ' columns end at 10 for last pay, 22 for served, 37 for due, 49 for start
                        ' and 61 for attorney. Then come 74 for last worked, 90 for balance, 104
                        ' for user, 126 for debtor and 146 for garnishee.
                        If l_LastPayDate > "" Then
                            ' CDate parses the stored text, and joining it to a string renders it
                            ' again in the current culture's date format; the column cut then
                            ' trims anything past the width.
                            l_DueDate = CDate(l_LastPayDate)
                        End If
                        l_DueDate = l_DueDate & Space(16)
                        l_strSQL = "Last Pay" & Space(16)
                        l_DueDate = Microsoft.VisualBasic.Left(l_DueDate, 10)
                        l_strSQL = Microsoft.VisualBasic.Left(l_strSQL, 10)

                        l_DueDate = l_DueDate & Space(2)
                        If l_ServeDate > "" Then
                            l_DueDate = l_DueDate & CDate(l_ServeDate)
                        End If
                        l_DueDate = l_DueDate & Space(16)
                        l_strSQL = l_strSQL & Space(2) & "Served" & Space(16)
                        l_DueDate = Microsoft.VisualBasic.Left(l_DueDate, 22)
                        l_strSQL = Microsoft.VisualBasic.Left(l_strSQL, 22)

                        l_DueDate = l_DueDate & Space(2)
                        If l_EndDate > "" Then
                            l_DueDate = l_DueDate & CDate(l_EndDate)
                        End If
                        l_DueDate = l_DueDate & Space(16)
                        l_strSQL = l_strSQL & Space(2) & "Due/Garnishee-" & Space(16)
                        l_DueDate = Microsoft.VisualBasic.Left(l_DueDate, 37)
                        ' The header is cut at 38 here while the line stops at 37; the line then
                        ' gets one space and the header none, so both reach column 49 together.
                        l_strSQL = Microsoft.VisualBasic.Left(l_strSQL, 38)

                        l_DueDate = l_DueDate & Space(1)
                        If l_StartDate > "" Then
                            l_DueDate = l_DueDate & CDate(l_StartDate)
                        End If
                        l_DueDate = l_DueDate & Space(16)
                        l_strSQL = l_strSQL & "Start/Court" & Space(16)
                        l_DueDate = Microsoft.VisualBasic.Left(l_DueDate, 49)
                        l_strSQL = Microsoft.VisualBasic.Left(l_strSQL, 49)

                        l_DueDate = l_DueDate & Space(2)
                        If l_AttorneyDate > "" Then
                            l_DueDate = l_DueDate & CDate(l_AttorneyDate)
                        End If
                        l_DueDate = l_DueDate & Space(16)
                        l_strSQL = l_strSQL & Space(2) & "Attorney" & Space(16)
                        l_DueDate = Microsoft.VisualBasic.Left(l_DueDate, 61)
                        l_strSQL = Microsoft.VisualBasic.Left(l_strSQL, 61)

                        l_DueDate = l_DueDate & Space(2)
                        If l_LastContact > "" Then
                            l_DueDate = l_DueDate & CDate(l_LastContact)
                        End If
                        l_DueDate = l_DueDate & Space(16)
                        l_strSQL = l_strSQL & Space(2) & "Last Worked" & Space(16)
                        l_DueDate = Microsoft.VisualBasic.Left(l_DueDate, 74)
                        l_strSQL = Microsoft.VisualBasic.Left(l_strSQL, 74)
                        ' The balance is shown in the current culture's currency format and cut so
                        ' the line ends at column 90.
                        l_DueDate = l_DueDate & Space(2) & FormatCurrency(l_CurrentBalance) & Space(14)
                        l_strSQL = l_strSQL & Space(2) & "Balance" & Space(15)
                        l_DueDate = Microsoft.VisualBasic.Left(l_DueDate, 90)
                        l_strSQL = Microsoft.VisualBasic.Left(l_strSQL, 90)
                        l_DueDate = l_DueDate & Space(2) & l_WhoAssigned & Space(16)
                        l_strSQL = l_strSQL & Space(2) & "User" & Space(16)
                        l_DueDate = Microsoft.VisualBasic.Left(l_DueDate, 104)
                        l_strSQL = Microsoft.VisualBasic.Left(l_strSQL, 104)

                        l_DueDate = l_DueDate & Space(2) & l_DebtorName & Space(100)
                        l_strSQL = l_strSQL & Space(2) & "Debtor Name(s)" & Space(100)
                        l_DueDate = Microsoft.VisualBasic.Left(l_DueDate, 126)
                        l_strSQL = Microsoft.VisualBasic.Left(l_strSQL, 126)
                        l_DueDate = l_DueDate & Space(2) & l_Garnishee & Space(40)
                        l_strSQL = l_strSQL & Space(2) & "Garnishee" & Space(40)
                        l_DueDate = Microsoft.VisualBasic.Left(l_DueDate, 146)
                        l_strSQL = Microsoft.VisualBasic.Left(l_strSQL, 146)
                        ' The type takes exactly 7 characters, padded or cut, so "wage" becomes
                        ' "wage" plus three spaces and lines up under "Type    Account Number".
                        l_DueDate = l_DueDate & Space(2) & Microsoft.VisualBasic.Left(l_Type & Space(7), 7)
                        l_strSQL = l_strSQL & Space(2) & "Type    Account Number"
                        ' After the visible columns, the account number, online ID and database
                        ' index are appended behind "#", "####" and "#####" separators. The 150
                        ' spaces push them far to the right, so they travel with the item text
                        ' without crowding the visible columns.
                        l_DueDate = l_DueDate & "#" & l_strAccountNumber
                        l_DueDate = l_DueDate & Space(150)
                        l_DueDate = l_DueDate & "####" & p_strOnlineID(p_shoDataBase)
                        l_DueDate = l_DueDate & "#####" & Trim(p_shoDataBase)

                        ' The answer marker and one space lead each line, so the header gets two
                        ' spaces to keep its columns over the data.
                        l_DueDate = l_AnswerReceived & " " & l_DueDate
                        l_strSQL = "  " & l_strSQL

                        lstGarnishment.Items.Add(l_DueDate)
                    End If

                    ' These counts include every row of the three types, whether or not its box is
                    ' checked, so the breakdown covers the full query result.
                    If UCase(l_Type) = UCase("wage") Then
                        l_shoWageCnt = l_shoWageCnt + 1
                    End If
                    If UCase(l_Type) = UCase("bank") Then
                        l_shoBankCnt = l_shoBankCnt + 1
                    End If
                    If UCase(l_Type) = UCase("other") Then
                        l_shoOtherCnt = l_shoOtherCnt + 1
                    End If
                Next l_intA
                ' The header text is left over from the last listed row; if no row passed the type
                ' filter, it is still empty and the header label is cleared.
                lblGarnishmentHead.Text = l_strSQL
                lblBreakDown.Text = l_shoWageCnt & " Wages; " & " " & l_shoBankCnt & " Banks; " & " " & l_shoOtherCnt & " Other"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sizes the status drop-down to match its label, with the same font and height and a width 20
    ''' pixels greater.
    ''' </summary>
    Private Sub ResizePullDowns()
        Dim l_shoExtra As Short = 20
        Dim l_shoDrop As Short = 33

        cboAccountStatus.Font = lblAccountStatus.Font

        cboAccountStatus.Width = lblAccountStatus.Width + l_shoExtra
        cboAccountStatus.Height = lblAccountStatus.Height

    End Sub
    ''' <summary>
    ''' Fills lstMotionsList with one line for each distinct active motion name, each line led by
    ''' the number of active motions that carry that name.
    ''' </summary>
    Private Sub PopMotionSelectList()
        Dim l_strSQL As String
        Dim l_intALoop As Long
        Dim l_MotionName As String
        Dim l_shoCount As Short
        Dim l_Temp As String

        If m_shoListClear = 0 Then
            lstMotionsList.Items.Clear()
        End If

        ' The skip check comes after the clear, so a checked box leaves the list empty.
        If chkSkip11.Checked = True Then Exit Sub
        l_strSQL = "SELECT DISTINCT Motions.MotionName"
        l_strSQL = l_strSQL & " FROM (Motions INNER JOIN Judgment ON (Motions.OnlineID = Judgment.OnlineID) AND (Motions.AccountNumber = Judgment.AccountNumber))"
        l_strSQL = l_strSQL & " WHERE (Motions.MotionActive = TRUE)"
        l_strSQL = l_strSQL & " AND (Motions.NeedDelete = FALSE OR Motions.NeedDelete IS NULL)"
        ' Unlike the garnishment query, satisfied must equal FALSE here; a NULL satisfied value
        ' does not match, so motions on those judgments are left out.
        l_strSQL = l_strSQL & " AND judgment.satisfied = FALSE"
        If m_shoMyAccounts = 1 Then
            l_strSQL = l_strSQL & " AND Judgment.WhoAssigned = '" & Replace(m_strWhoAccount, "'", "''") & "'"
        End If
        l_strSQL = l_strSQL & " AND Motions.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        l_strSQL = l_strSQL & " ORDER BY Motions.MotionName;"

        m_strSQL = l_strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then
            ' Uses the same wrapping progress bar and cancel check as the garnishment list; here
            ' cancel leaves the loop with Exit For, and the method then ends.
            For l_intALoop = 0 To m_recSelect1.Rows.Count - 1
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then
                    m_shoStatusBar = 0
                End If
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                System.Windows.Forms.Application.DoEvents()
                If m_shoCancel = 1 Then
                    Me.Close()
                    Exit For
                End If


                l_MotionName = Trim(m_recSelect1.Rows(l_intALoop).Item("MotionName").ToString)

                ' The count query repeats the outer filters plus the motion name. It runs under
                ' read key "2" and its rows are taken from m_recSelect2, apart from the
                ' m_recSelect1 rows the outer loop is walking.
                l_strSQL = "SELECT Motions.AutoNumber"
                l_strSQL = l_strSQL & " FROM (Motions INNER JOIN Judgment ON (Motions.OnlineID = Judgment.OnlineID) AND (Motions.AccountNumber = Judgment.AccountNumber))"
                l_strSQL = l_strSQL & " WHERE (Motions.MotionActive = TRUE)"
                l_strSQL = l_strSQL & " AND (Motions.NeedDelete = FALSE OR Motions.NeedDelete IS NULL)"
                l_strSQL = l_strSQL & " AND judgment.satisfied = FALSE"
                If m_shoMyAccounts = 1 Then
                    l_strSQL = l_strSQL & " AND Judgment.WhoAssigned = '" & Replace(m_strWhoAccount, "'", "''") & "'"
                End If
                l_strSQL = l_strSQL & " AND Motions.MotionName = '" & Replace(l_MotionName, "'", "''") & "'"
                l_strSQL = l_strSQL & " AND Motions.OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

                m_strSQL = l_strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "2"
                ReadData()
                l_shoCount = m_recSelect2.Rows.Count

                ' The count is left-justified in 7 characters before the name: a count of 12 gives
                ' "12" plus five spaces, then the motion name.
                l_Temp = Trim(CStr(l_shoCount)) & Space(10)
                l_Temp = Microsoft.VisualBasic.Left(l_Temp, 7) & l_MotionName
                lstMotionsList.Items.Add(l_Temp)

            Next l_intALoop
        End If

    End Sub


End Class
