Imports Microsoft.VisualBasic.MsgBoxResult
Imports Microsoft.VisualBasic.MsgBoxStyle

Partial Public Class FrmPayments
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtCreditorFees141 As TextBox
    Friend WithEvents txtRebate141 As TextBox
    Friend WithEvents txtPayment141 As TextBox
    Public WithEvents lblInterestSince141 As Label
    Public WithEvents Label263 As Label
    Public WithEvents Label264 As Label
    Public WithEvents Label265 As Label
    Public WithEvents Label266 As Label
    Public WithEvents Label267 As Label
    Friend WithEvents chkChangeRate141 As CheckBox
    Public WithEvents Label268 As Label
    Public WithEvents Label269 As Label
    Public WithEvents Label270 As Label
    Friend WithEvents txtAPR141 As TextBox
    Public WithEvents Label271 As Label
    Public WithEvents Label272 As Label
    Public WithEvents lblTotalIntPrin141 As Label
    Friend WithEvents cmdReCalc As Button

    Private m_shoSkipCombo As Short 'to prevent the from screen combo box to be filled twice
    Private m_strStateName As String
    Private m_shoLastRecord As Short
    Private m_strSQL As String 'Sql statement
    Private m_shoSkipShutDown As Short
    Private m_shoTotalRecords As Short
    Private m_strErrorLine As String
    Private m_strNewIDNumber As String


    Private Sub FrmPayments_Load(sender As Object, e As EventArgs)

        'setups up the resolution
        SetResolution()
        Application.DoEvents()

        'loads preferences
        For intD As Long = 1 To 5
            m_shoUseLO(intD) = p_shoUseLO(intD)
        Next

        'shows and formats screen
        Cursor.Current = Cursors.WaitCursor

    End Sub


    Private Sub FrmPayments_FormClosed(sender As Object, e As FormClosedEventArgs)

        'closes the connection
        CloseConnections()

        'takes user back to the menu
        If m_shoSkipShutDown = 0 Then

            ' Set before the next screen is shown so it can tell where the user came from.
            p_strFromScreen = "paymentform"

            If m_shoWhereToGo = 1 Then

                ' If the account screen fails to open, the user is offered a runtime download and
                ' the screen is retried once. If the download itself cannot start, the shut-down
                ' form is closed instead.
                Try

                    CloseConnections()
                    FrmAccount.Show()

                Catch ex As Exception
                    MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal " _
                           & "Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select " _
                           & "‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like " _
                           & "on your desktop). After the download is complete, run the program from the saved location. " _
                           & "If you get this error more than once, please contact:  support@software-vendor.example",
                           Information)

                    Try
                        Process.Start("http://www.software-vendor.example/downloads/CRRuntime_12_3_mlb.msi")
                        MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", Information)

                        CloseConnections()
                        FrmAccount.Show()
                    Catch ex2 As Exception
                        MsgBox("There was an error starting the Crystal Report Runtime download. Go to " _
                                & "http://www.software-vendor.example/software.html and attempt to run the Crystal " _
                                & "Reports Runtime download from there. DraraFen will not close!", Critical)
                        CloseConnections()
                        FrmShutDown.Close()
                        Exit Sub
                    End Try

                End Try

                ' Prevents the menu from also opening after the account screen.
                Exit Sub

            End If

        End If

        CloseConnections()
        FrmMenu.Show()

    End Sub

    Private Sub FrmPayments_Shown(sender As Object, e As EventArgs)

        Dim intI As Long 'Counter

        'Adds online status to the heading
        Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)

        'Maximize window
        WindowState = FormWindowState.Maximized
        Application.DoEvents()

        ' Save and Cancel stay disabled until the form has loaded and saved, so neither can run
        ' mid-load.
        cmdSave.Enabled = False
        cmdCancel.Enabled = False

        ' Stays 1 for the whole load and is only reset to 0 at the end of this method.
        m_shoSkipCombo = 1
        Cursor.Current = Cursors.WaitCursor

        'loads form
        PopulateFields()

        'Saves any new entries
        m_shoSave = 1
        UpdatePayments()
        m_shoSave = 0

        'determines which records to show
        For intI = 1 To m_shoTotalRecords
            If m_decPayment(intI) <> 0 Or m_blnChangeRate(intI) Then
                m_shoLastRecord = CShort(intI)
            End If
        Next intI

        'shows Import payments
        NormalView()

        Cursor.Current = Cursors.Default


        cmdSave.BackColor = p_clrBackColorDefault
        cmdCancel.BackColor = p_clrBackColorDefault
        cmdNormalView.BackColor = p_clrBackColorDefault
        CmdEasyView.BackColor = p_clrBackColorDefault
        cmdReCalc.BackColor = p_clrBackColorDefault

        cmdSave.ForeColor = p_clrFontColorDefault
        cmdCancel.ForeColor = p_clrFontColorDefault
        cmdNormalView.ForeColor = p_clrFontColorDefault
        CmdEasyView.ForeColor = p_clrFontColorDefault
        cmdReCalc.ForeColor = p_clrFontColorDefault

        cmdSave.Enabled = True
        cmdCancel.Enabled = True

        CloseConnections()
        m_shoSkipCombo = 0


    End Sub

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs)

        cmdSave.Enabled = False
        cmdCancel.Enabled = False

        ' 1 sends FormClosed to the account screen. Closing by any other route leaves 0 and
        ' returns to the menu.
        m_shoWhereToGo = 1

        Me.Close()

    End Sub

    Private Sub CmdEasyView_Click(sender As Object, e As EventArgs)

        cmdNormalView.Visible = True
        CmdEasyView.Visible = False
        EasyView()

    End Sub

    Private Sub CmdNormalView_Click(sender As Object, e As EventArgs)

        CmdEasyView.Visible = True
        cmdNormalView.Visible = False
        NormalView()

    End Sub

    Private Sub CmdSave_Click(sender As Object, e As EventArgs)

        cmdSave.Enabled = False
        cmdCancel.Enabled = False

        'Saves any new entries
        m_shoSave = 1
        UpdatePayments()
        m_shoSave = 0

        'refreshes after save just in case of any changes made by the rate button
        m_shoSkipCombo = 1
        ' Runs after the first save so the reload reads the saved rows.
        PopulateFields()

        'Saves any new entries
        m_shoSave = 1
        UpdatePayments()
        m_shoSave = 0

        m_shoWhereToGo = 1

        Me.Close()

    End Sub

    Private Sub TxtDate_Click(sender As Object, e As EventArgs)

        Dim intRecord As Long

        Dim strControlNumber As String

        Dim txtDate() As TextBox
        Dim txtPayment() As TextBox
        Dim txtRebate() As TextBox
        Dim txtRecoveryFees() As TextBox
        Dim txtCreditorFees() As TextBox
        Dim txtCourtCosts() As TextBox

        txtDate = CType(getControlArray(Me, "txtDate", ""), TextBox())
        txtPayment = CType(getControlArray(Me, "txtPayment", ""), TextBox())
        txtRebate = CType(getControlArray(Me, "txtRebate", ""), TextBox())
        txtRecoveryFees = CType(getControlArray(Me, "txtRecoveryFees", ""), TextBox())
        txtCreditorFees = CType(getControlArray(Me, "txtCreditorFees", ""), TextBox())
        txtCourtCosts = CType(getControlArray(Me, "txtCourtCosts", ""), TextBox())

        'what line is this?
        strControlNumber = Strings.Right(CStr(sender.name), 3)

        If Val(strControlNumber) = 0 Then
            strControlNumber = Strings.Right(strControlNumber, 2)
        End If

        If Val(strControlNumber) = 0 Then
            strControlNumber = Strings.Right(strControlNumber, 1)
        End If

        intRecord = CLng(Val(strControlNumber))

        ' Line numbers start at 1 but the control arrays start at 0, so line N is at index N - 1.
        txtPayment(intRecord - 1).Visible = True
        txtRebate(intRecord - 1).Visible = True
        txtRecoveryFees(intRecord - 1).Visible = True
        txtCreditorFees(intRecord - 1).Visible = True
        txtCourtCosts(intRecord - 1).Visible = True

        NewIDNumber()
        m_strRecordID(intRecord - 1) = m_strNewIDNumber

        Dim strSQL As String
        Dim strRecordID As String
        Dim strStatename As String
        Dim strChar As String
        Dim strNewStateName As String
        Dim intCounter As Short
        Dim strRecord As String
        Dim intLen As Short

        strRecordID = m_strNewIDNumber
        strStatename = m_strStateName

        'creates a record in the database
        strNewStateName = ""
        ' Doubles each single quote, the same as QuoteText, e.g. "Hawai'i" becomes "Hawai''i".
        If InStr(strStatename, "'") > 0 Then
            intLen = CShort(Len(strStatename))
            For intCounter = 1 To intLen
                strChar = Mid(strStatename, intCounter, 1)
                If strChar = "'" Then
                    strNewStateName = strNewStateName & "'"
                End If
                strNewStateName = strNewStateName & strChar
            Next intCounter
        Else
            strNewStateName = strStatename
        End If

        strSQL = "INSERT INTO payment2 (AccountNumber, StateName"
        strSQL = strSQL & ", RecordStamp, RecordID, OnlineID)"
        strSQL = strSQL & " VALUES ('" & QuoteText(p_strAccountNumber) & "'"
        strSQL = strSQL & ", '" & strNewStateName & "'"
        strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
        strSQL = strSQL & ", '" & QuoteText(strRecordID) & "'"
        strSQL = strSQL & ", '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "'"
        strSQL = strSQL & ");"

        'writes the data to the database for the current database
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        WriteData()

        'deletes record from RPRI Does nothing if there is no entry already there.
        strRecord = "Payment2"

        ' Untagged sync rows for this RecordID and table are cleared before the per-user rows are
        ' inserted, so clicking again does not pile up duplicates. Tagged rows are kept.
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & QuoteText(strRecordID) & "'"
        strSQL = strSQL & " AND OnlineID = '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "'"
        strSQL = strSQL & " AND WhichTable = '" & QuoteText(strRecord) & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        WriteData()

        'Adds Removed Information
        For intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & QuoteText(strRecordID) & "'"
            strSQL = strSQL & ", '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "'"
            strSQL = strSQL & ", '" & QuoteText(p_strOnlineUsers(p_shoDataBase, intCounter)) & "'"
            strSQL = strSQL & ", '" & QuoteText(strRecord) & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSQL
            WriteData()
        Next intCounter

        ' The last line has no following date box, so it always counts. Otherwise the count only
        ' grows when the next date box is first revealed, so clicking a line whose next box is
        ' already visible leaves it unchanged.
        If intRecord = m_shoTotalRecords Then
            m_shoLastRecord = m_shoLastRecord + 1S
        Else
            If txtDate(intRecord).Visible = False Then
                m_shoLastRecord = m_shoLastRecord + 1S
            End If
            txtDate(intRecord).Visible = True
        End If

    End Sub

    Private Shared Function QuoteText(ByVal strValue As String) As String
        'doubles single quotes so the value stays inside its SQL string literal
        If strValue Is Nothing Then
            ' Nothing becomes an empty SQL string literal, not NULL.
            Return ""
        End If
        Return strValue.Replace("'", "''")
    End Function

    Private Sub CheckCurrencyFields_Leave(sender As Object, e As EventArgs) Handles txtCreditorFees141.Leave, txtRebate141.Leave, txtPayment141.Leave

        ' Cleared on each leave, so the flag reflects only the field just left. An empty field
        ' counts as valid.
        m_shoGotError = 0

        If sender.text = "" Then
            Exit Sub
        End If

        If IsNumeric(sender.Text) Then
            ' Reformats in the current culture, e.g. "1234.5" becomes "$1,234.50" under en-US.
            sender.text = FormatCurrency(sender.text)
        Else
            MsgBox(sender.Text & " is not a valid currency")
            m_shoGotError = 1
            sender.text = ""
            sender.Focus()

        End If

    End Sub

    Private Sub CheckDateFields_Leave(Sender As Object, e As EventArgs)
        'Checks the dates if they are a date and within an acceptable time range

        Dim shoYears As Short
        Dim datEarlyDate As Date
        Dim datLateDate As Date
        Dim datNow As Date

        'resets error tracking
        m_shoGotError = 0

        'no entry check
        If Sender.text = "" Then
            Exit Sub
        End If

        ' 900 days is about 2.46 years. Dates earlier than this, or more than 90 days ahead, only
        ' raise a warning and are kept.
        shoYears = -900  '2.5 years in the past (Edited 2 to give them a 6 month review window)
        datEarlyDate = DateAdd(DateInterval.Day, shoYears, Today)

        shoYears = 90 '3 months in the future
        datLateDate = DateAdd(DateInterval.Day, shoYears, Today)

        ' "1/1/1900" reads the same in day-first and month-first cultures. Only dates before it
        ' are rejected and cleared.
        datNow = CDate("1/1/1900")

        If IsDate(Sender.Text) Then
            ' Rewrites the entry in the standard date format before the range checks.
            Sender.text = CDate(Sender.text)
            If CDate(Sender.text) < datNow Then
                MsgBox("You entered the date " & Sender.text & " which is way to old!", Critical)
                m_shoGotError = 1
                Sender.text = ""
                Sender.Focus()
            Else
                If CDate(Sender.text) < datEarlyDate Then
                    MsgBox("You entered a date (" & Sender.text & ") older than " & datEarlyDate & "!", Critical)
                End If
                If CDate(Sender.text) > datLateDate Then
                    MsgBox("You entered a date (" & Sender.text & ") greater than " & datLateDate & "!", Critical)
                End If
            End If
        Else
            MsgBox(Sender.Text & " is not a valid date")
            m_shoGotError = 1
            Sender.text = ""
            Sender.Focus()
        End If

    End Sub

    Private Sub CheckNumberFields_Leave(sender As Object, e As EventArgs) Handles txtAPR141.Leave

        m_shoGotError = 0

        If sender.text = "" Then
            Exit Sub
        End If

        ' Valid numbers are left exactly as typed and are not reformatted the way currency fields
        ' are.
        If IsNumeric(sender.Text) Then

        Else
            MsgBox(sender.Text & " is not a valid number. If this is a percentage, do not use the % symbol")
            m_shoGotError = 1
            sender.text = ""
            sender.Focus()

        End If

    End Sub

End Class
