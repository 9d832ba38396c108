' Validates the two statement date boxes, switches the form's controls off and on, copies a named
' letter header into the company details, and rescales the form for the screen. GetLetterHeader
' shares form fields with ReadData and WriteDataW: it puts the query in m_strSQL, stores the
' current source line in m_strErrorLine, and for reads sets m_strWhichRead before the call. It
' then reads the result from m_recSelectHead. DisableButtons and EnableButtons act on the same ten
' controls, so calling them as a pair leaves the form as it began.
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Drawing.Printing
Imports System.Data.OleDb

Imports System.Data.SqlClient
Imports CrystalDecisions.Shared.TableColumn

Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles Leave for both date boxes; sender is late-bound, so .text works on either box. A
    ''' blank box is skipped, a non-date or pre-1900 date is cleared and refocused, and a date
    ''' outside the window from 900 days back to 90 days ahead only warns and keeps the text.
    ''' </summary>
    Private Sub Dates_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStatementStart.Leave, txtStatementEnd.Leave
        Dim shoYears As Short
        Dim dtmDate As Date
        Dim dtmDateMin, dtmDateMax As Date

        '    Don't bother if it is already blank
        If sender.text = "" Then Exit Sub

        'WORK OUT THREE YEARS AGO
        shoYears = -900
        ' Today has no time part, so both window bounds fall at midnight.
        dtmDateMin = DateAdd(DateInterval.Day, shoYears, Today)
        dtmDateMax = DateAdd(DateInterval.Day, 90, Today)
        ' The string converts to a Date under the current culture; 1/1 reads the same in day-first
        ' and month-first order.
        dtmDate = "1/1/1900"

        If IsDate(sender.Text) = True Then
            ' Rewrites the box with the parsed Date's string form, so the messages below show the
            ' date as it was understood.
            sender.text = CDate(sender.text)
            'Catch the most absurd dates
            If CDate(sender.text) < dtmDate Then
                MsgBox("You entered the date " & sender.text & " which is way to old!", MsgBoxStyle.Critical)
                ' Emptying the box makes the next Leave on it exit at the blank check.
                sender.text = ""
                sender.Focus()
            Else
                'Out of Date Range
                If CDate(sender.text) < dtmDateMin Then MsgBox("You entered a date (" & sender.text & ") older than " & dtmDateMin & "!", MsgBoxStyle.Critical)
                ' The bounds cannot both be crossed at once, so at most one of these two warnings
                ' shows.
                If CDate(sender.text) > dtmDateMax Then MsgBox("You entered a date (" & sender.text & ") greater than " & dtmDateMax & "!", MsgBoxStyle.Critical)
            End If
        Else
            MsgBox(sender.Text & " is not a valid date")
            ' Clearing the box and giving focus back sends the user back to fix the entry.
            sender.text = ""
            sender.Focus()
        End If
    End Sub

    Private Sub CmdDebtorStatements_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDebtorStatements.Click
        ' The selector value 2 is stored before PrintStatements runs and remains on the form after
        ' it returns.
        m_shoWhichStatement = 2
        PrintStatements()
    End Sub

    ''' <summary>
    ''' Turns off every command button and both date boxes.
    ''' </summary>
    Private Sub DisableButtons()
        cmdExit.Enabled = False
        cmdRefresh.Enabled = False
        cmdSummaryEmail.Enabled = False
        cmdSummary.Enabled = False
        cmdStatement.Enabled = False
        cmdPDFStatement.Enabled = False

        cmdGarnisheeStatements.Enabled = False
        cmdDebtorStatements.Enabled = False
        txtStatementStart.Enabled = False
        txtStatementEnd.Enabled = False

    End Sub
    ''' <summary>
    ''' Turns back on exactly the controls that DisableButtons turns off.
    ''' </summary>
    Private Sub EnableButtons()

        cmdExit.Enabled = True
        cmdRefresh.Enabled = True
        cmdSummaryEmail.Enabled = True
        cmdSummary.Enabled = True
        cmdStatement.Enabled = True
        cmdPDFStatement.Enabled = True
        cmdGarnisheeStatements.Enabled = True
        cmdDebtorStatements.Enabled = True
        txtStatementStart.Enabled = True
        txtStatementEnd.Enabled = True

    End Sub
    ''' <summary>
    ''' Finds the header row named by m_strHeaderName that is not wiped and belongs to the current
    ''' online ID. If one exists, its seven text fields are written into CompanyInfo; with no match,
    ''' CompanyInfo is left unchanged.
    ''' </summary>
    Private Sub GetLetterHeader()

        ' Only this exact value, quote marks included, is mapped to the Main header.
        If m_strHeaderName = "'rpsresetmain'" Then m_strHeaderName = "Main"

        ' Quotes in the name and ID are doubled so they stay inside the SQL literals; a NULL
        ' WipeRow counts as not wiped.
        m_strSQL = "SELECT CoNameLH, ContactLH," &
            " Address1LH, Address2LH," &
            " PhoneLH, WebsiteLH," &
            " EnvelopeReturnName" &
                    " FROM LetterHeaders" &
                    " WHERE HeaderName = '" & Replace(m_strHeaderName, "'", "''") & "'" &
                    " AND (WipeRow = False OR WipeRow IS NULL)" &
                    " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        ' GetFileLineNumber gives 0 when no symbol file is present.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Selects the "Head" read, whose rows are read from m_recSelectHead below.
        m_strWhichRead = "Head"
        ReadData()
        ' When several headers match, only the first row is used.
        If m_recSelectHead.Rows.Count > 0 Then
            ' ToString turns a DBNull into an empty string, so Trim never meets a null.
            Dim strCoNameLH As String = Trim(m_recSelectHead.Rows(0).Item("CoNameLH").ToString)
            Dim strContactLH As String = Trim(m_recSelectHead.Rows(0).Item("ContactLH").ToString)
            Dim strAddress1LH As String = Trim(m_recSelectHead.Rows(0).Item("Address1LH").ToString)
            Dim strAddress2LH As String = Trim(m_recSelectHead.Rows(0).Item("Address2LH").ToString)
            Dim strPhoneLH As String = Trim(m_recSelectHead.Rows(0).Item("PhoneLH").ToString)
            Dim strWebsiteLH As String = Trim(m_recSelectHead.Rows(0).Item("WebsiteLH").ToString)
            Dim strEnvelopeReturnName As String = Trim(m_recSelectHead.Rows(0).Item("EnvelopeReturnName").ToString)
            Dim stemp, strAns As String
            Dim x As Long

            ' Doubles each apostrophe so the value can sit inside the UPDATE's quoted literal; for
            ' example, O'Brien becomes O''Brien. Len(stemp) is evaluated once when the loop
            ' starts, so reusing stemp for each character does not change the count.
            stemp = strCoNameLH
            If InStr(stemp, "'") > 0 Then
                strAns = ""
                For x = 1 To Len(stemp)
                    stemp = Mid(strCoNameLH, x, 1)
                    If stemp = "'" Then strAns = strAns & "'"
                    strAns = strAns & stemp
                Next
                strCoNameLH = strAns
            End If
            ' Same doubling for the contact line.
            stemp = strContactLH
            If InStr(stemp, "'") > 0 Then
                strAns = ""
                For x = 1 To Len(stemp)
                    stemp = Mid(strContactLH, x, 1)
                    If stemp = "'" Then strAns = strAns & "'"
                    strAns = strAns & stemp
                Next
                strContactLH = strAns
            End If
            ' Same doubling for the first address line.
            stemp = strAddress1LH
            If InStr(stemp, "'") > 0 Then
                strAns = ""
                For x = 1 To Len(stemp)
                    stemp = Mid(strAddress1LH, x, 1)
                    If stemp = "'" Then strAns = strAns & "'"
                    strAns = strAns & stemp
                Next
                strAddress1LH = strAns
            End If
            ' Same doubling for the second address line.
            stemp = strAddress2LH
            If InStr(stemp, "'") > 0 Then
                strAns = ""
                For x = 1 To Len(stemp)
                    stemp = Mid(strAddress2LH, x, 1)
                    If stemp = "'" Then strAns = strAns & "'"
                    strAns = strAns & stemp
                Next
                strAddress2LH = strAns
            End If
            ' Same doubling for the phone number.
            stemp = strPhoneLH
            If InStr(stemp, "'") > 0 Then
                strAns = ""
                For x = 1 To Len(stemp)
                    stemp = Mid(strPhoneLH, x, 1)
                    If stemp = "'" Then strAns = strAns & "'"
                    strAns = strAns & stemp
                Next
                strPhoneLH = strAns
            End If
            ' Same doubling for the website.
            stemp = strWebsiteLH
            If InStr(stemp, "'") > 0 Then
                strAns = ""
                For x = 1 To Len(stemp)
                    stemp = Mid(strWebsiteLH, x, 1)
                    If stemp = "'" Then strAns = strAns & "'"
                    strAns = strAns & stemp
                Next
                strWebsiteLH = strAns
            End If
            ' Same doubling for the envelope return name.
            stemp = strEnvelopeReturnName
            If InStr(stemp, "'") > 0 Then
                strAns = ""
                For x = 1 To Len(stemp)
                    stemp = Mid(strEnvelopeReturnName, x, 1)
                    If stemp = "'" Then strAns = strAns & "'"
                    strAns = strAns & stemp
                Next
                strEnvelopeReturnName = strAns
            End If

            ' The statement has no WHERE clause, so every row in CompanyInfo receives these
            ' values.
            m_strSQL = "UPDATE CompanyInfo SET" &
                " CoNameLH = '" & strCoNameLH & "'" &
                ", ContactLH = '" & strContactLH & "'" &
                ", Address1LH = '" & strAddress1LH & "'" &
                ", Address2LH = '" & strAddress2LH & "'" &
                ", PhoneLH = '" & strPhoneLH & "'" &
                ", WebsiteLH = '" & strWebsiteLH & "'" &
                ", EnvelopeReturnName = '" & strEnvelopeReturnName & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ' WriteDataW runs the statement held in m_strSQL.
            WriteDataW()
        End If

    End Sub
    ''' <summary>
    ''' Scales position, size and font of top-level controls and of the children of Panel1 to Panel5
    ''' by p_dblWidthPer and p_dblHeightPer. With factors 1.25 and 1.2, a control at (100, 50) moves
    ''' to (125, 60).
    ''' </summary>
    Private Sub SetResolution()
        Dim shoFontSize As Short
        Dim ctl As Control
        Dim ctlA As Control
        Dim dblListBoxHeight As Double
        Dim dblWidthPer As Double = p_dblWidthPer
        Dim dblHeightPer As Double = p_dblHeightPer

        ' A zero factor is treated as 1, so unset factors leave the layout as designed.
        If dblWidthPer = 0 Then dblWidthPer = 1
        If dblHeightPer = 0 Then dblHeightPer = 1

        ' With both factors at 1, nothing would change, so the loops are skipped.
        If dblWidthPer = 1 And dblHeightPer = 1 Then Exit Sub

        'LOOP THROUGH CONTOLS TO DETECT CHANGE IN LOCATION TO APPLY TO BUTTON
        For Each ctl In Controls
            ' Panels and group boxes keep their font but are still moved and resized; controls
            ' inside group boxes are not visited.
            If UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctl.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                ' A list box's height is taken before its font changes, because a new font can
                ' make a list box resize itself.
                If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListBoxHeight = ctl.Size.Height * dblHeightPer + 1
                ' Assigning to a Short rounds to whole points: 9 pt times 1.2 is 10.8, which
                ' becomes 11. A product below 0.5 rounds to 0, which the Font constructor rejects.
                shoFontSize = ctl.Font.Size * dblHeightPer
                ctl.Font = New System.Drawing.Font(ctl.Font.FontFamily, shoFontSize, ctl.Font.Style)
            End If
            ' Each Double coordinate rounds to an Integer when the Point is built.
            ctl.Location = New System.Drawing.Point(ctl.Location.X * dblWidthPer, ctl.Location.Y * dblHeightPer)
            If UCase(ctl.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ' dblListBoxHeight was set for this same list box at the check above.
                ctl.Height = dblListBoxHeight
                ctl.Width = ctl.Size.Width * dblWidthPer
            Else
                ctl.Height = ctl.Size.Height * dblHeightPer
                ctl.Width = ctl.Size.Width * dblWidthPer
            End If
            ' Lets the form process pending messages between controls so it can repaint during the
            ' rescale.
            System.Windows.Forms.Application.DoEvents()
        Next

        ' Child locations are relative to the panel, so scaling them by the same factors keeps
        ' them in place inside the resized panel.
        For Each ctlA In Panel1.Controls
            If UCase(ctlA.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlA.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctlA.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListBoxHeight = ctlA.Size.Height * dblHeightPer + 1
                shoFontSize = ctlA.Font.Size * dblHeightPer
                ctlA.Font = New System.Drawing.Font(ctlA.Font.FontFamily, shoFontSize, ctlA.Font.Style)
            End If
            ctlA.Location = New System.Drawing.Point(ctlA.Location.X * dblWidthPer, ctlA.Location.Y * dblHeightPer)
            If UCase(ctlA.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctlA.Height = dblListBoxHeight
                ctlA.Width = ctlA.Size.Width * dblWidthPer
            Else
                ctlA.Height = ctlA.Size.Height * dblHeightPer
                ctlA.Width = ctlA.Size.Width * dblWidthPer
            End If
            System.Windows.Forms.Application.DoEvents()
        Next

        ' Same scaling for the controls in Panel2.
        For Each ctlA In Panel2.Controls
            If UCase(ctlA.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlA.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctlA.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListBoxHeight = ctlA.Size.Height * dblHeightPer + 1
                shoFontSize = ctlA.Font.Size * dblHeightPer
                ctlA.Font = New System.Drawing.Font(ctlA.Font.FontFamily, shoFontSize, ctlA.Font.Style)
            End If
            ctlA.Location = New System.Drawing.Point(ctlA.Location.X * dblWidthPer, ctlA.Location.Y * dblHeightPer)
            If UCase(ctlA.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctlA.Height = dblListBoxHeight
                ctlA.Width = ctlA.Size.Width * dblWidthPer
            Else
                ctlA.Height = ctlA.Size.Height * dblHeightPer
                ctlA.Width = ctlA.Size.Width * dblWidthPer
            End If
            System.Windows.Forms.Application.DoEvents()
        Next

        ' Same scaling for the controls in Panel3.
        For Each ctlA In Panel3.Controls
            If UCase(ctlA.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlA.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctlA.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListBoxHeight = ctlA.Size.Height * dblHeightPer + 1
                shoFontSize = ctlA.Font.Size * dblHeightPer
                ctlA.Font = New System.Drawing.Font(ctlA.Font.FontFamily, shoFontSize, ctlA.Font.Style)
            End If
            ctlA.Location = New System.Drawing.Point(ctlA.Location.X * dblWidthPer, ctlA.Location.Y * dblHeightPer)
            If UCase(ctlA.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctlA.Height = dblListBoxHeight
                ctlA.Width = ctlA.Size.Width * dblWidthPer
            Else
                ctlA.Height = ctlA.Size.Height * dblHeightPer
                ctlA.Width = ctlA.Size.Width * dblWidthPer
            End If
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Same scaling for the controls in Panel4.
        For Each ctlA In Panel4.Controls
            If UCase(ctlA.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlA.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctlA.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListBoxHeight = ctlA.Size.Height * dblHeightPer + 1
                shoFontSize = ctlA.Font.Size * dblHeightPer
                ctlA.Font = New System.Drawing.Font(ctlA.Font.FontFamily, shoFontSize, ctlA.Font.Style)
            End If
            ctlA.Location = New System.Drawing.Point(ctlA.Location.X * dblWidthPer, ctlA.Location.Y * dblHeightPer)
            If UCase(ctlA.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctlA.Height = dblListBoxHeight
                ctlA.Width = ctlA.Size.Width * dblWidthPer
            Else
                ctlA.Height = ctlA.Size.Height * dblHeightPer
                ctlA.Width = ctlA.Size.Width * dblWidthPer
            End If
            System.Windows.Forms.Application.DoEvents()
        Next

        ' Same scaling for the controls in Panel5, the last container handled.
        For Each ctlA In Panel5.Controls
            If UCase(ctlA.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.PANEL" And UCase(ctlA.GetType.ToString) <> "SYSTEM.WINDOWS.FORMS.GROUPBOX" Then
                If UCase(ctlA.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then dblListBoxHeight = ctlA.Size.Height * dblHeightPer + 1
                shoFontSize = ctlA.Font.Size * dblHeightPer
                ctlA.Font = New System.Drawing.Font(ctlA.Font.FontFamily, shoFontSize, ctlA.Font.Style)
            End If
            ctlA.Location = New System.Drawing.Point(ctlA.Location.X * dblWidthPer, ctlA.Location.Y * dblHeightPer)
            If UCase(ctlA.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.LISTBOX" Then
                ctlA.Height = dblListBoxHeight
                ctlA.Width = ctlA.Size.Width * dblWidthPer
            Else
                ctlA.Height = ctlA.Size.Height * dblHeightPer
                ctlA.Width = ctlA.Size.Width * dblWidthPer
            End If
            System.Windows.Forms.Application.DoEvents()
        Next

    End Sub

End Class
