' Form and field events for the payments screen, which lists up to 160 numbered payment lines for
' one account. Load copies the per-database preferences, and Shown fills the fields, saves once,
' works out the last line in use and shows the normal view. Clicking a line's date box reveals
' that line's entry boxes, gives it a new record ID and writes a payment2 row plus one DranoRenRI
' row per online user. Leave handlers check currency, date and number boxes, and each one first
' clears m_shoGotError and sets it back to 1 only on a rejected entry. Save and Cancel both set
' m_shoWhereToGo to 1 before closing, and FormClosed uses it with m_shoSkipShutDown to choose
' between the account screen and the menu.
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
    ''' <summary>
    ''' Shown gives it the same default back and font colours as the Save, Cancel and view buttons.
    ''' </summary>
    Friend WithEvents cmdReCalc As Button

    ''' <summary>
    ''' It is set to 1 during the load in Shown and during the reload in Save. Shown sets it back to
    ''' 0 at its end, while Save leaves it at 1 because the form closes straight after.
    ''' </summary>
    Private m_shoSkipCombo As Short 'to prevent the from screen combo box to be filled twice
    ''' <summary>
    ''' TxtDate_Click writes this value into the StateName column after doubling its single quotes
    ''' by hand.
    ''' </summary>
    Private m_strStateName As String
    ''' <summary>
    ''' Shown sets it to the highest line with a non-zero payment or a rate change. TxtDate_Click
    ''' adds 1 each time a click reveals another line.
    ''' </summary>
    Private m_shoLastRecord As Short
    ''' <summary>
    ''' Each statement built in TxtDate_Click is copied here just before WriteData is called.
    ''' </summary>
    Private m_strSQL As String 'Sql statement
    ''' <summary>
    ''' Any value other than 0 makes FormClosed skip the account-screen branch and the
    ''' p_strFromScreen setting, and go straight to the menu.
    ''' </summary>
    Private m_shoSkipShutDown As Short
    ''' <summary>
    ''' Lines run from 1 to this count. It bounds the scan in Shown and marks the last line in
    ''' TxtDate_Click.
    ''' </summary>
    Private m_shoTotalRecords As Short
    ''' <summary>
    ''' Each time, it holds the source line number of the statement that captures it, taken just
    ''' before each WriteData call in this file.
    ''' </summary>
    Private m_strErrorLine As String
    ''' <summary>
    ''' Read straight after NewIDNumber is called, and used as the RecordID for every row written
    ''' for the clicked line.
    ''' </summary>
    Private m_strNewIDNumber As String


    ''' <summary>
    ''' Only the resolution and the preference copy happen here. The data load waits for Shown, when
    ''' the form is on screen.
    ''' </summary>
    Private Sub FrmPayments_Load(sender As Object, e As EventArgs) Handles Me.Load

        'setups up the resolution
        SetResolution()
        ' Lets queued window messages, such as repaints after the resolution change, be processed
        ' before the preferences are copied.
        Application.DoEvents()

        'loads preferences
        For intD As Long = 1 To 5
            ' Indexes 1 to 5 are copied, one per database number, and index 0 is not touched. The
            ' form's own copy is what the write routines index by database number.
            m_shoUseLO(intD) = p_shoUseLO(intD)
        Next

        'shows and formats screen
        Cursor.Current = Cursors.WaitCursor

    End Sub


    ''' <summary>
    ''' Connections are closed first, whichever screen comes next, and closed again on each path
    ''' just before the next screen is shown.
    ''' </summary>
    Private Sub FrmPayments_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        'closes the connection
        CloseConnections()

        'takes user back to the menu
        If m_shoSkipShutDown = 0 Then

            ' Set before the next screen is shown so it can tell where the user came from.
            p_strFromScreen = "paymentform"

            ' Cancel and Save set this to 1 before they close the form, so both routes lead to the
            ' account screen.
            If m_shoWhereToGo = 1 Then

                ' If the account screen fails to open, the user is offered a runtime download and
                ' the screen is retried once. If the download itself cannot start, the shut-down
                ' form is closed instead.
                Try

                    ' This is called a second time although the handler began with it, so the
                    ' connections are closed right before the account screen opens.
                    CloseConnections()
                    ' An exception raised while the account screen is being shown is what leads to
                    ' the runtime download below.
                    FrmAccount.Show()

                Catch ex As Exception
                    ' The Information style gives a plain notice. The message names the installer
                    ' file the user may need to save and run.
                    MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal " _
                           & "Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select " _
                           & "‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like " _
                           & "on your desktop). After the download is complete, run the program from the saved location. " _
                           & "If you get this error more than once, please contact:  support@software-vendor.example",
                           Information)

                    ' The retry of the account screen sits in this inner Try, so a second failure
                    ' goes to the error message below rather than out of the handler.
                    Try
                        ' The address is handed to the shell, which opens it with the default
                        ' program for web links. The call returns without waiting for the
                        ' download.
                        Process.Start("http://www.software-vendor.example/downloads/CRRuntime_12_3_mlb.msi")
                        ' The message box is modal, so the retry below does not start until the
                        ' user clicks OK.
                        MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", Information)

                        ' There is only one retry. If the account screen fails again, the catch
                        ' below closes the shut-down form instead.
                        CloseConnections()
                        FrmAccount.Show()
                    Catch ex2 As Exception
                        ' Critical style marks this as an error. The text sends the user to the
                        ' vendor's software page to run the download by hand.
                        MsgBox("There was an error starting the Crystal Report Runtime download. Go to " _
                                & "http://www.software-vendor.example/software.html and attempt to run the Crystal " _
                                & "Reports Runtime download from there. DraraFen will not close!", Critical)
                        CloseConnections()
                        FrmShutDown.Close()
                        ' Leaves without opening the menu, which the lines at the end of the
                        ' handler would otherwise do.
                        Exit Sub
                    End Try

                End Try

                ' Prevents the menu from also opening after the account screen.
                Exit Sub

            End If

        End If

        ' Reached when m_shoSkipShutDown is not 0 or m_shoWhereToGo is not 1, for example when the
        ' form is closed from its title bar.
        CloseConnections()
        ' The menu opens from its default form instance.
        FrmMenu.Show()

    End Sub

    ''' <summary>
    ''' The order matters. Fields are filled before the first save, the save comes before the
    ''' last-line scan, and the buttons are only enabled again once the view is built.
    ''' </summary>
    Private Sub FrmPayments_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Long is used for the loop counter, and each value is narrowed with CShort when stored in
        ' m_shoLastRecord.
        Dim intI As Long 'Counter

        'Adds online status to the heading
        Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)

        'Maximize window
        WindowState = FormWindowState.Maximized
        ' Lets the maximized window repaint before the long load below starts.
        Application.DoEvents()

        ' Save and Cancel stay disabled until the form has loaded and saved, so neither can run
        ' mid-load.
        cmdSave.Enabled = False
        cmdCancel.Enabled = False

        ' Stays 1 for the whole load and is only reset to 0 at the end of this method.
        m_shoSkipCombo = 1
        ' The wait cursor covers the whole load, and Default puts the normal cursor back once
        ' NormalView has run.
        Cursor.Current = Cursors.WaitCursor

        'loads form
        PopulateFields()

        'Saves any new entries
        m_shoSave = 1
        ' m_shoSave is raised only while this call runs and dropped straight after, the same as in
        ' Save.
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

        ' Restored after NormalView, so the wait cursor shows for the whole load and view set-up.
        Cursor.Current = Cursors.Default


        ' The buttons take the shared default colours, so this screen matches the user's colour
        ' choice.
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

        ' They are re-enabled only after the load and the first save are done.
        cmdSave.Enabled = True
        cmdCancel.Enabled = True

        ' Called once loading and saving are finished, before the user starts editing.
        CloseConnections()
        ' The combo flag is cleared last, after all loading.
        m_shoSkipCombo = 0


    End Sub

    ''' <summary>
    ''' Cancel skips UpdatePayments, so only what was already written goes to the database. Rows
    ''' made earlier by date-box clicks stay.
    ''' </summary>
    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        ' Both buttons are disabled at once, so a second click cannot start another close while
        ' this one runs.
        cmdSave.Enabled = False
        cmdCancel.Enabled = False

        ' 1 sends FormClosed to the account screen. Closing by any other route leaves 0 and
        ' returns to the menu.
        m_shoWhereToGo = 1

        ' Close raises FormClosed, which reads m_shoWhereToGo to choose the next screen.
        Me.Close()

    End Sub

    ''' <summary>
    ''' The two view buttons swap visibility, so only the one that offers the other view is shown.
    ''' </summary>
    Private Sub CmdEasyView_Click(sender As Object, e As EventArgs) Handles CmdEasyView.Click

        cmdNormalView.Visible = True
        CmdEasyView.Visible = False
        EasyView()

    End Sub

    ''' <summary>
    ''' This is the reverse of the easy-view swap, and NormalView is the same routine Shown runs at
    ''' load.
    ''' </summary>
    Private Sub CmdNormalView_Click(sender As Object, e As EventArgs) Handles cmdNormalView.Click

        CmdEasyView.Visible = True
        cmdNormalView.Visible = False
        NormalView()

    End Sub

    ''' <summary>
    ''' The sequence is save, reload, save again, then close toward the account screen.
    ''' </summary>
    Private Sub CmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        ' Disabled first so no second save or cancel can start while the writes run.
        cmdSave.Enabled = False
        cmdCancel.Enabled = False

        'Saves any new entries
        m_shoSave = 1
        ' This first save writes what the user entered before the fields are reloaded.
        UpdatePayments()
        m_shoSave = 0

        'refreshes after save just in case of any changes made by the rate button
        m_shoSkipCombo = 1
        ' Runs after the first save so the reload reads the saved rows.
        PopulateFields()

        'Saves any new entries
        m_shoSave = 1
        ' The second save writes the fields as PopulateFields reloaded them.
        UpdatePayments()
        m_shoSave = 0

        ' Sends FormClosed to the account screen, the same as Cancel does.
        m_shoWhereToGo = 1

        ' Close raises FormClosed, which picks the next screen.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Every date box from 1 to 160 shares this handler, which finds the line number from the
    ''' sender's name. Each click runs the whole sequence, so the line gets a fresh record ID and
    ''' new rows each time.
    ''' </summary>
    Private Sub TxtDate_Click(sender As Object, e As EventArgs) Handles txtDate1.Click, txtDate2.Click, txtDate3.Click, txtDate4.Click, txtDate5.Click, txtDate6.Click, txtDate7.Click, txtDate8.Click,
            txtDate9.Click, txtDate10.Click, txtDate11.Click, txtDate12.Click, txtDate13.Click, txtDate14.Click, txtDate15.Click, txtDate16.Click,
            txtDate17.Click, txtDate18.Click, txtDate19.Click, txtDate20.Click, txtDate21.Click, txtDate22.Click, txtDate23.Click, txtDate24.Click,
            txtDate25.Click, txtDate26.Click, txtDate27.Click, txtDate28.Click, txtDate29.Click, txtDate30.Click, txtDate31.Click, txtDate32.Click,
            txtDate33.Click, txtDate34.Click, txtDate35.Click, txtDate36.Click, txtDate37.Click, txtDate38.Click, txtDate39.Click, txtDate40.Click,
            txtDate41.Click, txtDate42.Click, txtDate43.Click, txtDate44.Click, txtDate45.Click, txtDate46.Click, txtDate47.Click, txtDate48.Click,
            txtDate49.Click, txtDate50.Click, txtDate51.Click, txtDate52.Click, txtDate53.Click, txtDate54.Click, txtDate55.Click, txtDate56.Click,
            txtDate57.Click, txtDate58.Click, txtDate59.Click, txtDate60.Click, txtDate61.Click, txtDate62.Click, txtDate63.Click, txtDate64.Click,
            txtDate65.Click, txtDate66.Click, txtDate67.Click, txtDate68.Click, txtDate69.Click, txtDate70.Click, txtDate71.Click, txtDate72.Click,
            txtDate73.Click, txtDate74.Click, txtDate75.Click, txtDate76.Click, txtDate77.Click, txtDate78.Click, txtDate79.Click, txtDate80.Click,
            txtDate81.Click, txtDate82.Click, txtDate83.Click, txtDate84.Click, txtDate85.Click, txtDate86.Click, txtDate87.Click, txtDate88.Click,
            txtDate89.Click, txtDate90.Click, txtDate91.Click, txtDate92.Click, txtDate93.Click, txtDate94.Click, txtDate95.Click, txtDate96.Click,
            txtDate97.Click, txtDate98.Click, txtDate99.Click, txtDate100.Click, txtDate101.Click, txtDate102.Click, txtDate103.Click, txtDate104.Click,
            txtDate105.Click, txtDate106.Click, txtDate107.Click, txtDate108.Click, txtDate109.Click, txtDate110.Click, txtDate111.Click, txtDate112.Click,
            txtDate113.Click, txtDate114.Click, txtDate115.Click, txtDate116.Click, txtDate117.Click, txtDate118.Click, txtDate119.Click, txtDate120.Click,
            txtDate121.Click, txtDate122.Click, txtDate123.Click, txtDate124.Click, txtDate125.Click, txtDate126.Click, txtDate127.Click, txtDate128.Click,
            txtDate129.Click, txtDate130.Click, txtDate131.Click, txtDate132.Click, txtDate133.Click, txtDate134.Click, txtDate135.Click, txtDate136.Click,
            txtDate137.Click, txtDate138.Click, txtDate139.Click, txtDate140.Click, txtDate141.Click, txtDate142.Click, txtDate143.Click, txtDate144.Click,
            txtDate145.Click, txtDate146.Click, txtDate147.Click, txtDate148.Click, txtDate149.Click, txtDate150.Click, txtDate151.Click, txtDate152.Click,
            txtDate153.Click, txtDate154.Click, txtDate155.Click, txtDate156.Click, txtDate157.Click, txtDate158.Click, txtDate159.Click, txtDate160.Click

        ' The line number, from 1 to 160, taken from the control's name.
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

        ' The number is found by trimming the name from the right. For "txtDate7", Right 3 gives
        ' "te7" and Val gives 0, Right 2 gives "e7" and Val gives 0, and Right 1 gives "7". For
        ' "txtDate25" the second try gives "25", and for "txtDate141" the first try gives "141".
        If Val(strControlNumber) = 0 Then
            strControlNumber = Strings.Right(strControlNumber, 2)
        End If

        If Val(strControlNumber) = 0 Then
            strControlNumber = Strings.Right(strControlNumber, 1)
        End If

        ' Val has already reduced the text to digits, so this conversion gets a whole number.
        intRecord = CLng(Val(strControlNumber))

        ' Line numbers start at 1 but the control arrays start at 0, so line N is at index N - 1.
        txtPayment(intRecord - 1).Visible = True
        ' Only the payment, rebate, recovery fee, creditor fee and court cost boxes are revealed.
        ' The line's rate box is left as it is.
        txtRebate(intRecord - 1).Visible = True
        txtRecoveryFees(intRecord - 1).Visible = True
        txtCreditorFees(intRecord - 1).Visible = True
        txtCourtCosts(intRecord - 1).Visible = True

        ' NewIDNumber fills m_strNewIDNumber, which is read on the next line.
        NewIDNumber()
        ' The stored ID uses the same zero-based index as the control arrays, so line N's ID is at
        ' N - 1.
        m_strRecordID(intRecord - 1) = m_strNewIDNumber

        Dim strSQL As String
        Dim strRecordID As String
        Dim strStatename As String
        Dim strChar As String
        Dim strNewStateName As String
        Dim intCounter As Short
        Dim strRecord As String
        Dim intLen As Short

        ' Both values are copied to locals, so the statements below all use the same ID and name
        ' even if the fields change.
        strRecordID = m_strNewIDNumber
        strStatename = m_strStateName

        'creates a record in the database
        strNewStateName = ""
        ' Doubles each single quote, the same as QuoteText, e.g. "Hawai'i" becomes "Hawai''i".
        If InStr(strStatename, "'") > 0 Then
            intLen = CShort(Len(strStatename))
            ' Walks the name one character at a time, writing each quote twice and every other
            ' character once.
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

        ' One payment2 row is made with only the account, state, time stamp, ID and online ID. The
        ' amounts are left to later saves.
        strSQL = "INSERT INTO payment2 (AccountNumber, StateName"
        strSQL = strSQL & ", RecordStamp, RecordID, OnlineID)"
        strSQL = strSQL & " VALUES ('" & QuoteText(p_strAccountNumber) & "'"
        strSQL = strSQL & ", '" & strNewStateName & "'"
        ' The UTC time is turned into text with the current culture's date and time format, so the
        ' stored text depends on the machine's regional settings.
        strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
        strSQL = strSQL & ", '" & QuoteText(strRecordID) & "'"
        ' The OnlineID is the entry for the currently selected database, p_shoDataBase.
        strSQL = strSQL & ", '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "'"
        strSQL = strSQL & ");"

        'writes the data to the database for the current database
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        ' The line number comes from a StackFrame built with file information. When no debug
        ' symbols are present, GetFileLineNumber returns 0.
        m_strSQL = strSQL
        ' The INSERT must run before the sync rows below, which refer to the same RecordID.
        WriteData()

        'deletes record from RPRI Does nothing if there is no entry already there.
        strRecord = "Payment2"

        ' Untagged sync rows for this RecordID and table are cleared before the per-user rows are
        ' inserted, so clicking again does not pile up duplicates. Tagged rows are kept.
        strSQL = "DELETE FROM DranoRenRI"
        ' All four conditions must match, so only this record's own payment2 sync rows for this
        ' online ID are removed.
        strSQL = strSQL & " WHERE RecordID = '" & QuoteText(strRecordID) & "'"
        strSQL = strSQL & " AND OnlineID = '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "'"
        strSQL = strSQL & " AND WhichTable = '" & QuoteText(strRecord) & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        ' Captured again, so an error in the DELETE reports this line and not the INSERT's.
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strSQL = strSQL
        WriteData()

        'Adds Removed Information
        For intCounter = 1 To p_shoOnlineUsers(p_shoDataBase)
            ' Runs once for each online user of the current database, from 1 to p_shoOnlineUsers.
            ' With a count of 0 nothing is added, and only the delete above takes effect.
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & QuoteText(strRecordID) & "'"
            strSQL = strSQL & ", '" & QuoteText(p_strOnlineID(p_shoDataBase)) & "'"
            ' The user name comes from a two-index table, the database number and then the user's
            ' position.
            strSQL = strSQL & ", '" & QuoteText(p_strOnlineUsers(p_shoDataBase, intCounter)) & "'"
            strSQL = strSQL & ", '" & QuoteText(strRecord) & "'"
            strSQL = strSQL & ");"
            ' Taken inside the loop, so each INSERT records the same line number.
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSQL
            ' Runs one INSERT per user, so with 3 online users this click makes 3 DranoRenRI rows.
            WriteData()
        Next intCounter

        ' The last line has no following date box, so it always counts. Otherwise the count only
        ' grows when the next date box is first revealed, so clicking a line whose next box is
        ' already visible leaves it unchanged.
        If intRecord = m_shoTotalRecords Then
            ' The 1S suffix keeps the addition in Short, so no conversion is needed.
            m_shoLastRecord = m_shoLastRecord + 1S
        Else
            If txtDate(intRecord).Visible = False Then
                m_shoLastRecord = m_shoLastRecord + 1S
            End If
            ' Setting Visible again has no effect if the box was already shown.
            txtDate(intRecord).Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Shared, so it uses no form state. It is applied to every value in the SQL above except the
    ''' state name, which is escaped by its own loop.
    ''' </summary>
    Private Shared Function QuoteText(ByVal strValue As String) As String
        'doubles single quotes so the value stays inside its SQL string literal
        If strValue Is Nothing Then
            ' Nothing becomes an empty SQL string literal, not NULL.
            Return ""
        End If
        ' For example, "it's" becomes "it''s", so the quote stays inside the SQL string literal.
        Return strValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' sender is used late-bound, so .text and .Text both reach TextBox.Text at run time. This
    ''' needs Option Strict Off.
    ''' </summary>
    Private Sub CheckCurrencyFields_Leave(sender As Object, e As EventArgs) Handles txtCreditorFees141.Leave, txtRebate141.Leave, txtPayment141.Leave,
            txtAmountOriginal.Leave, txtCourtCostOriginal.Leave, txtPayment1.Leave, txtPayment2.Leave, txtPayment3.Leave, txtPayment4.Leave, txtPayment5.Leave, txtPayment6.Leave,
            txtPayment7.Leave, txtPayment8.Leave, txtPayment9.Leave, txtPayment10.Leave, txtPayment11.Leave, txtPayment12.Leave, txtPayment13.Leave, txtPayment14.Leave,
            txtPayment15.Leave, txtPayment16.Leave, txtPayment17.Leave, txtPayment18.Leave, txtPayment19.Leave, txtPayment20.Leave, txtPayment21.Leave, txtPayment22.Leave,
            txtPayment23.Leave, txtPayment24.Leave, txtPayment25.Leave, txtPayment26.Leave, txtPayment27.Leave, txtPayment28.Leave, txtPayment29.Leave, txtPayment30.Leave,
            txtPayment31.Leave, txtPayment32.Leave, txtPayment33.Leave, txtPayment34.Leave, txtPayment35.Leave, txtPayment36.Leave, txtPayment37.Leave, txtPayment38.Leave,
            txtPayment39.Leave, txtPayment40.Leave, txtPayment41.Leave, txtPayment42.Leave, txtPayment43.Leave, txtPayment44.Leave, txtPayment45.Leave, txtPayment46.Leave,
            txtPayment47.Leave, txtPayment48.Leave, txtPayment49.Leave, txtPayment50.Leave, txtPayment51.Leave, txtPayment52.Leave, txtPayment53.Leave, txtPayment54.Leave,
            txtPayment55.Leave, txtPayment56.Leave, txtPayment57.Leave, txtPayment58.Leave, txtPayment59.Leave, txtPayment60.Leave, txtPayment61.Leave, txtPayment62.Leave,
            txtPayment63.Leave, txtPayment64.Leave, txtPayment65.Leave, txtPayment66.Leave, txtPayment67.Leave, txtPayment68.Leave, txtPayment69.Leave, txtPayment70.Leave,
            txtPayment71.Leave, txtPayment72.Leave, txtPayment73.Leave, txtPayment74.Leave, txtPayment75.Leave, txtPayment76.Leave, txtPayment77.Leave, txtPayment78.Leave,
            txtPayment79.Leave, txtPayment80.Leave, txtPayment81.Leave, txtPayment82.Leave, txtPayment83.Leave, txtPayment84.Leave, txtPayment85.Leave, txtPayment86.Leave,
            txtPayment87.Leave, txtPayment88.Leave, txtPayment89.Leave, txtPayment90.Leave, txtPayment91.Leave, txtPayment92.Leave, txtPayment93.Leave, txtPayment94.Leave,
            txtPayment95.Leave, txtPayment96.Leave, txtPayment97.Leave, txtPayment98.Leave, txtPayment99.Leave, txtPayment100.Leave, txtPayment101.Leave, txtPayment102.Leave,
            txtPayment103.Leave, txtPayment104.Leave, txtPayment105.Leave, txtPayment106.Leave, txtPayment107.Leave, txtPayment108.Leave, txtPayment109.Leave, txtPayment110.Leave,
            txtPayment111.Leave, txtPayment112.Leave, txtPayment113.Leave, txtPayment114.Leave, txtPayment115.Leave, txtPayment116.Leave, txtPayment117.Leave, txtPayment118.Leave,
            txtPayment119.Leave, txtPayment120.Leave, txtPayment121.Leave, txtPayment122.Leave, txtPayment123.Leave, txtPayment124.Leave, txtPayment125.Leave, txtPayment126.Leave,
            txtPayment127.Leave, txtPayment128.Leave, txtPayment129.Leave, txtPayment130.Leave, txtPayment131.Leave, txtPayment132.Leave, txtPayment133.Leave, txtPayment134.Leave,
            txtPayment135.Leave, txtPayment136.Leave, txtPayment137.Leave, txtPayment138.Leave, txtPayment139.Leave, txtPayment140.Leave, txtPayment142.Leave, txtPayment143.Leave,
            txtPayment144.Leave, txtPayment145.Leave, txtPayment146.Leave, txtPayment147.Leave, txtPayment148.Leave, txtPayment149.Leave, txtPayment150.Leave, txtPayment151.Leave,
            txtPayment152.Leave, txtPayment153.Leave, txtPayment154.Leave, txtPayment155.Leave, txtPayment156.Leave, txtPayment157.Leave, txtPayment158.Leave, txtPayment159.Leave,
            txtPayment160.Leave, txtRebate1.Leave, txtRebate2.Leave, txtRebate3.Leave, txtRebate4.Leave, txtRebate5.Leave, txtRebate6.Leave, txtRebate7.Leave,
            txtRebate8.Leave, txtRebate9.Leave, txtRebate10.Leave, txtRebate11.Leave, txtRebate12.Leave, txtRebate13.Leave, txtRebate14.Leave, txtRebate15.Leave,
            txtRebate16.Leave, txtRebate17.Leave, txtRebate18.Leave, txtRebate19.Leave, txtRebate20.Leave, txtRebate21.Leave, txtRebate22.Leave, txtRebate23.Leave,
            txtRebate24.Leave, txtRebate25.Leave, txtRebate26.Leave, txtRebate27.Leave, txtRebate28.Leave, txtRebate29.Leave, txtRebate30.Leave, txtRebate31.Leave,
            txtRebate32.Leave, txtRebate33.Leave, txtRebate34.Leave, txtRebate35.Leave, txtRebate36.Leave, txtRebate37.Leave, txtRebate38.Leave, txtRebate39.Leave,
            txtRebate40.Leave, txtRebate41.Leave, txtRebate42.Leave, txtRebate43.Leave, txtRebate44.Leave, txtRebate45.Leave, txtRebate46.Leave, txtRebate47.Leave,
            txtRebate48.Leave, txtRebate49.Leave, txtRebate50.Leave, txtRebate51.Leave, txtRebate52.Leave, txtRebate53.Leave, txtRebate54.Leave, txtRebate55.Leave,
            txtRebate56.Leave, txtRebate57.Leave, txtRebate58.Leave, txtRebate59.Leave, txtRebate60.Leave, txtRebate61.Leave, txtRebate62.Leave, txtRebate63.Leave,
            txtRebate64.Leave, txtRebate65.Leave, txtRebate66.Leave, txtRebate67.Leave, txtRebate68.Leave, txtRebate69.Leave, txtRebate70.Leave, txtRebate71.Leave,
            txtRebate72.Leave, txtRebate73.Leave, txtRebate74.Leave, txtRebate75.Leave, txtRebate76.Leave, txtRebate77.Leave, txtRebate78.Leave, txtRebate79.Leave,
            txtRebate80.Leave, txtRebate81.Leave, txtRebate82.Leave, txtRebate83.Leave, txtRebate84.Leave, txtRebate85.Leave, txtRebate86.Leave, txtRebate87.Leave,
            txtRebate88.Leave, txtRebate89.Leave, txtRebate90.Leave, txtRebate91.Leave, txtRebate92.Leave, txtRebate93.Leave, txtRebate94.Leave, txtRebate95.Leave,
            txtRebate96.Leave, txtRebate97.Leave, txtRebate98.Leave, txtRebate99.Leave, txtRebate100.Leave, txtRebate101.Leave, txtRebate102.Leave, txtRebate103.Leave,
            txtRebate104.Leave, txtRebate105.Leave, txtRebate106.Leave, txtRebate107.Leave, txtRebate108.Leave, txtRebate109.Leave, txtRebate110.Leave, txtRebate111.Leave,
            txtRebate112.Leave, txtRebate113.Leave, txtRebate114.Leave, txtRebate115.Leave, txtRebate116.Leave, txtRebate117.Leave, txtRebate118.Leave, txtRebate119.Leave,
            txtRebate120.Leave, txtRebate121.Leave, txtRebate122.Leave, txtRebate123.Leave, txtRebate124.Leave, txtRebate125.Leave, txtRebate126.Leave, txtRebate127.Leave,
            txtRebate128.Leave, txtRebate129.Leave, txtRebate130.Leave, txtRebate131.Leave, txtRebate132.Leave, txtRebate133.Leave, txtRebate134.Leave, txtRebate135.Leave,
            txtRebate136.Leave, txtRebate137.Leave, txtRebate138.Leave, txtRebate139.Leave, txtRebate140.Leave, txtRebate142.Leave, txtRebate143.Leave, txtRebate144.Leave,
            txtRebate145.Leave, txtRebate146.Leave, txtRebate147.Leave, txtRebate148.Leave, txtRebate149.Leave, txtRebate150.Leave, txtRebate151.Leave, txtRebate152.Leave,
            txtRebate153.Leave, txtRebate154.Leave, txtRebate155.Leave, txtRebate156.Leave, txtRebate157.Leave, txtRebate158.Leave, txtRebate159.Leave, txtRebate160.Leave,
            txtRecoveryFees1.Leave, txtRecoveryFees2.Leave, txtRecoveryFees3.Leave, txtRecoveryFees4.Leave, txtRecoveryFees5.Leave, txtRecoveryFees6.Leave, txtRecoveryFees7.Leave, txtRecoveryFees8.Leave,
            txtRecoveryFees9.Leave, txtRecoveryFees10.Leave, txtRecoveryFees11.Leave, txtRecoveryFees12.Leave, txtRecoveryFees13.Leave, txtRecoveryFees14.Leave, txtRecoveryFees15.Leave, txtRecoveryFees16.Leave,
            txtRecoveryFees17.Leave, txtRecoveryFees18.Leave, txtRecoveryFees19.Leave, txtRecoveryFees20.Leave, txtRecoveryFees21.Leave, txtRecoveryFees22.Leave, txtRecoveryFees23.Leave, txtRecoveryFees24.Leave,
            txtRecoveryFees25.Leave, txtRecoveryFees26.Leave, txtRecoveryFees27.Leave, txtRecoveryFees28.Leave, txtRecoveryFees29.Leave, txtRecoveryFees30.Leave, txtRecoveryFees31.Leave, txtRecoveryFees32.Leave,
            txtRecoveryFees33.Leave, txtRecoveryFees34.Leave, txtRecoveryFees35.Leave, txtRecoveryFees36.Leave, txtRecoveryFees37.Leave, txtRecoveryFees38.Leave, txtRecoveryFees39.Leave, txtRecoveryFees40.Leave,
            txtRecoveryFees41.Leave, txtRecoveryFees42.Leave, txtRecoveryFees43.Leave, txtRecoveryFees44.Leave, txtRecoveryFees45.Leave, txtRecoveryFees46.Leave, txtRecoveryFees47.Leave, txtRecoveryFees48.Leave,
            txtRecoveryFees49.Leave, txtRecoveryFees50.Leave, txtRecoveryFees51.Leave, txtRecoveryFees52.Leave, txtRecoveryFees53.Leave, txtRecoveryFees54.Leave, txtRecoveryFees55.Leave, txtRecoveryFees56.Leave,
            txtRecoveryFees57.Leave, txtRecoveryFees58.Leave, txtRecoveryFees59.Leave, txtRecoveryFees60.Leave, txtRecoveryFees61.Leave, txtRecoveryFees62.Leave, txtRecoveryFees63.Leave, txtRecoveryFees64.Leave,
            txtRecoveryFees65.Leave, txtRecoveryFees66.Leave, txtRecoveryFees67.Leave, txtRecoveryFees68.Leave, txtRecoveryFees69.Leave, txtRecoveryFees70.Leave, txtRecoveryFees71.Leave, txtRecoveryFees72.Leave,
            txtRecoveryFees73.Leave, txtRecoveryFees74.Leave, txtRecoveryFees75.Leave, txtRecoveryFees76.Leave, txtRecoveryFees77.Leave, txtRecoveryFees78.Leave, txtRecoveryFees79.Leave, txtRecoveryFees80.Leave,
            txtRecoveryFees81.Leave, txtRecoveryFees82.Leave, txtRecoveryFees83.Leave, txtRecoveryFees84.Leave, txtRecoveryFees85.Leave, txtRecoveryFees86.Leave, txtRecoveryFees87.Leave, txtRecoveryFees88.Leave,
            txtRecoveryFees89.Leave, txtRecoveryFees90.Leave, txtRecoveryFees91.Leave, txtRecoveryFees92.Leave, txtRecoveryFees93.Leave, txtRecoveryFees94.Leave, txtRecoveryFees95.Leave, txtRecoveryFees96.Leave,
            txtRecoveryFees97.Leave, txtRecoveryFees98.Leave, txtRecoveryFees99.Leave, txtRecoveryFees100.Leave, txtRecoveryFees101.Leave, txtRecoveryFees102.Leave, txtRecoveryFees103.Leave, txtRecoveryFees104.Leave,
            txtRecoveryFees105.Leave, txtRecoveryFees106.Leave, txtRecoveryFees107.Leave, txtRecoveryFees108.Leave, txtRecoveryFees109.Leave, txtRecoveryFees110.Leave, txtRecoveryFees111.Leave, txtRecoveryFees112.Leave,
            txtRecoveryFees113.Leave, txtRecoveryFees114.Leave, txtRecoveryFees115.Leave, txtRecoveryFees116.Leave, txtRecoveryFees117.Leave, txtRecoveryFees118.Leave, txtRecoveryFees119.Leave, txtRecoveryFees120.Leave,
            txtRecoveryFees121.Leave, txtRecoveryFees122.Leave, txtRecoveryFees123.Leave, txtRecoveryFees124.Leave, txtRecoveryFees125.Leave, txtRecoveryFees126.Leave, txtRecoveryFees127.Leave, txtRecoveryFees128.Leave,
            txtRecoveryFees129.Leave, txtRecoveryFees130.Leave, txtRecoveryFees131.Leave, txtRecoveryFees132.Leave, txtRecoveryFees133.Leave, txtRecoveryFees134.Leave, txtRecoveryFees135.Leave, txtRecoveryFees136.Leave,
            txtRecoveryFees137.Leave, txtRecoveryFees138.Leave, txtRecoveryFees139.Leave, txtRecoveryFees140.Leave, txtRecoveryFees141.Leave, txtRecoveryFees142.Leave, txtRecoveryFees143.Leave, txtRecoveryFees144.Leave,
            txtRecoveryFees145.Leave, txtRecoveryFees146.Leave, txtRecoveryFees147.Leave, txtRecoveryFees148.Leave, txtRecoveryFees149.Leave, txtRecoveryFees150.Leave, txtRecoveryFees151.Leave, txtRecoveryFees152.Leave,
            txtRecoveryFees153.Leave, txtRecoveryFees154.Leave, txtRecoveryFees155.Leave, txtRecoveryFees156.Leave, txtRecoveryFees157.Leave, txtRecoveryFees158.Leave, txtRecoveryFees159.Leave, txtRecoveryFees160.Leave,
            txtCreditorFees1.Leave, txtCreditorFees2.Leave, txtCreditorFees3.Leave, txtCreditorFees4.Leave, txtCreditorFees5.Leave, txtCreditorFees6.Leave, txtCreditorFees7.Leave, txtCreditorFees8.Leave,
            txtCreditorFees9.Leave, txtCreditorFees10.Leave, txtCreditorFees11.Leave, txtCreditorFees12.Leave, txtCreditorFees13.Leave, txtCreditorFees14.Leave, txtCreditorFees15.Leave, txtCreditorFees16.Leave,
            txtCreditorFees17.Leave, txtCreditorFees18.Leave, txtCreditorFees19.Leave, txtCreditorFees20.Leave, txtCreditorFees21.Leave, txtCreditorFees22.Leave, txtCreditorFees23.Leave, txtCreditorFees24.Leave,
            txtCreditorFees25.Leave, txtCreditorFees26.Leave, txtCreditorFees27.Leave, txtCreditorFees28.Leave, txtCreditorFees29.Leave, txtCreditorFees30.Leave, txtCreditorFees31.Leave, txtCreditorFees32.Leave,
            txtCreditorFees33.Leave, txtCreditorFees34.Leave, txtCreditorFees35.Leave, txtCreditorFees36.Leave, txtCreditorFees37.Leave, txtCreditorFees38.Leave, txtCreditorFees39.Leave, txtCreditorFees40.Leave,
            txtCreditorFees41.Leave, txtCreditorFees42.Leave, txtCreditorFees43.Leave, txtCreditorFees44.Leave, txtCreditorFees45.Leave, txtCreditorFees46.Leave, txtCreditorFees47.Leave, txtCreditorFees48.Leave,
            txtCreditorFees49.Leave, txtCreditorFees50.Leave, txtCreditorFees51.Leave, txtCreditorFees52.Leave, txtCreditorFees53.Leave, txtCreditorFees54.Leave, txtCreditorFees55.Leave, txtCreditorFees56.Leave,
            txtCreditorFees57.Leave, txtCreditorFees58.Leave, txtCreditorFees59.Leave, txtCreditorFees60.Leave, txtCreditorFees61.Leave, txtCreditorFees62.Leave, txtCreditorFees63.Leave, txtCreditorFees64.Leave,
            txtCreditorFees65.Leave, txtCreditorFees66.Leave, txtCreditorFees67.Leave, txtCreditorFees68.Leave, txtCreditorFees69.Leave, txtCreditorFees70.Leave, txtCreditorFees71.Leave, txtCreditorFees72.Leave,
            txtCreditorFees73.Leave, txtCreditorFees74.Leave, txtCreditorFees75.Leave, txtCreditorFees76.Leave, txtCreditorFees77.Leave, txtCreditorFees78.Leave, txtCreditorFees79.Leave, txtCreditorFees80.Leave,
            txtCreditorFees81.Leave, txtCreditorFees82.Leave, txtCreditorFees83.Leave, txtCreditorFees84.Leave, txtCreditorFees85.Leave, txtCreditorFees86.Leave, txtCreditorFees87.Leave, txtCreditorFees88.Leave,
            txtCreditorFees89.Leave, txtCreditorFees90.Leave, txtCreditorFees91.Leave, txtCreditorFees92.Leave, txtCreditorFees93.Leave, txtCreditorFees94.Leave, txtCreditorFees95.Leave, txtCreditorFees96.Leave,
            txtCreditorFees97.Leave, txtCreditorFees98.Leave, txtCreditorFees99.Leave, txtCreditorFees100.Leave, txtCreditorFees101.Leave, txtCreditorFees102.Leave, txtCreditorFees103.Leave, txtCreditorFees104.Leave,
            txtCreditorFees105.Leave, txtCreditorFees106.Leave, txtCreditorFees107.Leave, txtCreditorFees108.Leave, txtCreditorFees109.Leave, txtCreditorFees110.Leave, txtCreditorFees111.Leave, txtCreditorFees112.Leave,
            txtCreditorFees113.Leave, txtCreditorFees114.Leave, txtCreditorFees115.Leave, txtCreditorFees116.Leave, txtCreditorFees117.Leave, txtCreditorFees118.Leave, txtCreditorFees119.Leave, txtCreditorFees120.Leave,
            txtCreditorFees121.Leave, txtCreditorFees122.Leave, txtCreditorFees123.Leave, txtCreditorFees124.Leave, txtCreditorFees125.Leave, txtCreditorFees126.Leave, txtCreditorFees127.Leave, txtCreditorFees128.Leave,
            txtCreditorFees129.Leave, txtCreditorFees130.Leave, txtCreditorFees131.Leave, txtCreditorFees132.Leave, txtCreditorFees133.Leave, txtCreditorFees134.Leave, txtCreditorFees135.Leave, txtCreditorFees136.Leave,
            txtCreditorFees137.Leave, txtCreditorFees138.Leave, txtCreditorFees139.Leave, txtCreditorFees140.Leave, txtCreditorFees142.Leave, txtCreditorFees143.Leave, txtCreditorFees144.Leave, txtCreditorFees145.Leave,
            txtCreditorFees146.Leave, txtCreditorFees147.Leave, txtCreditorFees148.Leave, txtCreditorFees149.Leave, txtCreditorFees150.Leave, txtCreditorFees151.Leave, txtCreditorFees152.Leave, txtCreditorFees153.Leave,
            txtCreditorFees154.Leave, txtCreditorFees155.Leave, txtCreditorFees156.Leave, txtCreditorFees157.Leave, txtCreditorFees158.Leave, txtCreditorFees159.Leave, txtCreditorFees160.Leave, txtCourtCosts1.Leave,
            txtCourtCosts2.Leave, txtCourtCosts3.Leave, txtCourtCosts4.Leave, txtCourtCosts5.Leave, txtCourtCosts6.Leave, txtCourtCosts7.Leave, txtCourtCosts8.Leave, txtCourtCosts9.Leave,
            txtCourtCosts10.Leave, txtCourtCosts11.Leave, txtCourtCosts12.Leave, txtCourtCosts13.Leave, txtCourtCosts14.Leave, txtCourtCosts15.Leave, txtCourtCosts16.Leave, txtCourtCosts17.Leave,
            txtCourtCosts18.Leave, txtCourtCosts19.Leave, txtCourtCosts20.Leave, txtCourtCosts21.Leave, txtCourtCosts22.Leave, txtCourtCosts23.Leave, txtCourtCosts24.Leave, txtCourtCosts25.Leave,
            txtCourtCosts26.Leave, txtCourtCosts27.Leave, txtCourtCosts28.Leave, txtCourtCosts29.Leave, txtCourtCosts30.Leave, txtCourtCosts31.Leave, txtCourtCosts32.Leave, txtCourtCosts33.Leave,
            txtCourtCosts34.Leave, txtCourtCosts35.Leave, txtCourtCosts36.Leave, txtCourtCosts37.Leave, txtCourtCosts38.Leave, txtCourtCosts39.Leave, txtCourtCosts40.Leave, txtCourtCosts41.Leave,
            txtCourtCosts42.Leave, txtCourtCosts43.Leave, txtCourtCosts44.Leave, txtCourtCosts45.Leave, txtCourtCosts46.Leave, txtCourtCosts47.Leave, txtCourtCosts48.Leave, txtCourtCosts49.Leave,
            txtCourtCosts50.Leave, txtCourtCosts51.Leave, txtCourtCosts52.Leave, txtCourtCosts53.Leave, txtCourtCosts54.Leave, txtCourtCosts55.Leave, txtCourtCosts56.Leave, txtCourtCosts57.Leave,
            txtCourtCosts58.Leave, txtCourtCosts59.Leave, txtCourtCosts60.Leave, txtCourtCosts61.Leave, txtCourtCosts62.Leave, txtCourtCosts63.Leave, txtCourtCosts64.Leave, txtCourtCosts65.Leave,
            txtCourtCosts66.Leave, txtCourtCosts67.Leave, txtCourtCosts68.Leave, txtCourtCosts69.Leave, txtCourtCosts70.Leave, txtCourtCosts71.Leave, txtCourtCosts72.Leave, txtCourtCosts73.Leave,
            txtCourtCosts74.Leave, txtCourtCosts75.Leave, txtCourtCosts76.Leave, txtCourtCosts77.Leave, txtCourtCosts78.Leave, txtCourtCosts79.Leave, txtCourtCosts80.Leave, txtCourtCosts81.Leave,
            txtCourtCosts82.Leave, txtCourtCosts83.Leave, txtCourtCosts84.Leave, txtCourtCosts85.Leave, txtCourtCosts86.Leave, txtCourtCosts87.Leave, txtCourtCosts88.Leave, txtCourtCosts89.Leave,
            txtCourtCosts90.Leave, txtCourtCosts91.Leave, txtCourtCosts92.Leave, txtCourtCosts93.Leave, txtCourtCosts94.Leave, txtCourtCosts95.Leave, txtCourtCosts96.Leave, txtCourtCosts97.Leave,
            txtCourtCosts98.Leave, txtCourtCosts99.Leave, txtCourtCosts100.Leave, txtCourtCosts101.Leave, txtCourtCosts102.Leave, txtCourtCosts103.Leave, txtCourtCosts104.Leave, txtCourtCosts105.Leave,
            txtCourtCosts106.Leave, txtCourtCosts107.Leave, txtCourtCosts108.Leave, txtCourtCosts109.Leave, txtCourtCosts110.Leave, txtCourtCosts111.Leave, txtCourtCosts112.Leave, txtCourtCosts113.Leave,
            txtCourtCosts114.Leave, txtCourtCosts115.Leave, txtCourtCosts116.Leave, txtCourtCosts117.Leave, txtCourtCosts118.Leave, txtCourtCosts119.Leave, txtCourtCosts120.Leave, txtCourtCosts121.Leave,
            txtCourtCosts122.Leave, txtCourtCosts123.Leave, txtCourtCosts124.Leave, txtCourtCosts125.Leave, txtCourtCosts126.Leave, txtCourtCosts127.Leave, txtCourtCosts128.Leave, txtCourtCosts129.Leave,
            txtCourtCosts130.Leave, txtCourtCosts131.Leave, txtCourtCosts132.Leave, txtCourtCosts133.Leave, txtCourtCosts134.Leave, txtCourtCosts135.Leave, txtCourtCosts136.Leave, txtCourtCosts137.Leave,
            txtCourtCosts138.Leave, txtCourtCosts139.Leave, txtCourtCosts140.Leave, txtCourtCosts141.Leave, txtCourtCosts142.Leave, txtCourtCosts143.Leave, txtCourtCosts144.Leave, txtCourtCosts145.Leave,
            txtCourtCosts146.Leave, txtCourtCosts147.Leave, txtCourtCosts148.Leave, txtCourtCosts149.Leave, txtCourtCosts150.Leave, txtCourtCosts151.Leave, txtCourtCosts152.Leave, txtCourtCosts153.Leave,
            txtCourtCosts154.Leave, txtCourtCosts155.Leave, txtCourtCosts156.Leave, txtCourtCosts157.Leave, txtCourtCosts158.Leave, txtCourtCosts159.Leave, txtCourtCosts160.Leave

        ' Cleared on each leave, so the flag reflects only the field just left. An empty field
        ' counts as valid.
        m_shoGotError = 0

        ' Leaving a field empty is not an error, and its text is not changed.
        If sender.text = "" Then
            Exit Sub
        End If

        ' IsNumeric also accepts the currency symbol and group separators, so an already formatted
        ' field passes again and keeps the same text.
        If IsNumeric(sender.Text) Then
            ' Reformats in the current culture, e.g. "1234.5" becomes "$1,234.50" under en-US.
            sender.text = FormatCurrency(sender.text)
        Else
            ' The rejected text is shown in the message before the field is cleared.
            MsgBox(sender.Text & " is not a valid currency")
            ' Raised only on a rejected entry. The next Leave in any of these checks clears it
            ' again.
            m_shoGotError = 1
            ' Clearing the field means an invalid entry is never left behind to be saved.
            sender.text = ""
            ' Focus is sent back, so the user stays on the field they must correct.
            sender.Focus()

        End If

    End Sub

    Private Sub CheckDateFields_Leave(Sender As Object, e As EventArgs) Handles txtInterestDateOriginal.Leave, txtDate1.Leave, txtDate2.Leave, txtDate3.Leave, txtDate4.Leave, txtDate5.Leave, txtDate6.Leave, txtDate7.Leave,
            txtDate8.Leave, txtDate9.Leave, txtDate10.Leave, txtDate11.Leave, txtDate12.Leave, txtDate13.Leave, txtDate14.Leave, txtDate15.Leave,
            txtDate16.Leave, txtDate17.Leave, txtDate18.Leave, txtDate19.Leave, txtDate20.Leave, txtDate21.Leave, txtDate22.Leave, txtDate23.Leave,
            txtDate24.Leave, txtDate25.Leave, txtDate26.Leave, txtDate27.Leave, txtDate28.Leave, txtDate29.Leave, txtDate30.Leave, txtDate31.Leave,
            txtDate32.Leave, txtDate33.Leave, txtDate34.Leave, txtDate35.Leave, txtDate36.Leave, txtDate37.Leave, txtDate38.Leave, txtDate39.Leave,
            txtDate40.Leave, txtDate41.Leave, txtDate42.Leave, txtDate43.Leave, txtDate44.Leave, txtDate45.Leave, txtDate46.Leave, txtDate47.Leave,
            txtDate48.Leave, txtDate49.Leave, txtDate50.Leave, txtDate51.Leave, txtDate52.Leave, txtDate53.Leave, txtDate54.Leave, txtDate55.Leave,
            txtDate56.Leave, txtDate57.Leave, txtDate58.Leave, txtDate59.Leave, txtDate60.Leave, txtDate61.Leave, txtDate62.Leave, txtDate63.Leave,
            txtDate64.Leave, txtDate65.Leave, txtDate66.Leave, txtDate67.Leave, txtDate68.Leave, txtDate69.Leave, txtDate70.Leave, txtDate71.Leave,
            txtDate72.Leave, txtDate73.Leave, txtDate74.Leave, txtDate75.Leave, txtDate76.Leave, txtDate77.Leave, txtDate78.Leave, txtDate79.Leave,
            txtDate80.Leave, txtDate81.Leave, txtDate82.Leave, txtDate83.Leave, txtDate84.Leave, txtDate85.Leave, txtDate86.Leave, txtDate87.Leave,
            txtDate88.Leave, txtDate89.Leave, txtDate90.Leave, txtDate91.Leave, txtDate92.Leave, txtDate93.Leave, txtDate94.Leave, txtDate95.Leave,
            txtDate96.Leave, txtDate97.Leave, txtDate98.Leave, txtDate99.Leave, txtDate100.Leave, txtDate101.Leave, txtDate102.Leave, txtDate103.Leave,
            txtDate104.Leave, txtDate105.Leave, txtDate106.Leave, txtDate107.Leave, txtDate108.Leave, txtDate109.Leave, txtDate110.Leave, txtDate111.Leave,
            txtDate112.Leave, txtDate113.Leave, txtDate114.Leave, txtDate115.Leave, txtDate116.Leave, txtDate117.Leave, txtDate118.Leave, txtDate119.Leave,
            txtDate120.Leave, txtDate121.Leave, txtDate122.Leave, txtDate123.Leave, txtDate124.Leave, txtDate125.Leave, txtDate126.Leave, txtDate127.Leave,
            txtDate128.Leave, txtDate129.Leave, txtDate130.Leave, txtDate131.Leave, txtDate132.Leave, txtDate133.Leave, txtDate134.Leave, txtDate135.Leave,
            txtDate136.Leave, txtDate137.Leave, txtDate138.Leave, txtDate139.Leave, txtDate140.Leave, txtDate141.Leave, txtDate142.Leave, txtDate143.Leave,
            txtDate144.Leave, txtDate145.Leave, txtDate146.Leave, txtDate147.Leave, txtDate148.Leave, txtDate149.Leave, txtDate150.Leave, txtDate151.Leave,
            txtDate152.Leave, txtDate153.Leave, txtDate154.Leave, txtDate155.Leave, txtDate156.Leave, txtDate157.Leave, txtDate158.Leave, txtDate159.Leave,
            txtDate160.Leave
        'Checks the dates if they are a date and within an acceptable time range

        Dim shoYears As Short
        ' The lower warning limit, set relative to Today.
        Dim datEarlyDate As Date
        ' The upper warning limit, 90 days after Today.
        Dim datLateDate As Date
        ' Despite its name, it holds the fixed 1900 cut-off and not the current time.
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
        ' Today plus -900 days gives the earliest date that passes without a warning.
        datEarlyDate = DateAdd(DateInterval.Day, shoYears, Today)

        ' The same variable now holds a day count forward, not years.
        shoYears = 90 '3 months in the future
        datLateDate = DateAdd(DateInterval.Day, shoYears, Today)

        ' "1/1/1900" reads the same in day-first and month-first cultures. Only dates before it
        ' are rejected and cleared.
        datNow = CDate("1/1/1900")

        ' IsDate reads the text using the current culture, so 3/4 can be a different day on
        ' machines set to day-first and month-first formats.
        If IsDate(Sender.Text) Then
            ' Rewrites the entry in the standard date format before the range checks.
            Sender.text = CDate(Sender.text)
            ' Dates before the 1900 cut-off are the only parsed dates that are rejected and
            ' cleared.
            If CDate(Sender.text) < datNow Then
                ' The Critical style is used for both the rejection and the warnings below.
                MsgBox("You entered the date " & Sender.text & " which is way to old!", Critical)
                ' Set only here and for unparseable text. The range warnings below leave it at 0.
                m_shoGotError = 1
                Sender.text = ""
                Sender.Focus()
            Else
                ' This check and the next are separate Ifs, but no date can be both earlier than
                ' datEarlyDate and later than datLateDate, so at most one warning appears.
                If CDate(Sender.text) < datEarlyDate Then
                    MsgBox("You entered a date (" & Sender.text & ") older than " & datEarlyDate & "!", Critical)
                End If
                ' Dates up to and including datLateDate pass without a warning.
                If CDate(Sender.text) > datLateDate Then
                    MsgBox("You entered a date (" & Sender.text & ") greater than " & datLateDate & "!", Critical)
                End If
            End If
        Else
            ' Unparseable text is cleared and focus returns to the box, as in the currency check.
            MsgBox(Sender.Text & " is not a valid date")
            ' Marks the rejected entry.
            m_shoGotError = 1
            Sender.text = ""
            Sender.Focus()
        End If

    End Sub

    Private Sub CheckNumberFields_Leave(sender As Object, e As EventArgs) Handles txtAPR141.Leave,
            txtAPROriginal.Leave, txtAPR1.Leave, txtAPR2.Leave, txtAPR3.Leave, txtAPR4.Leave, txtAPR5.Leave, txtAPR6.Leave, txtAPR7.Leave,
            txtAPR8.Leave, txtAPR9.Leave, txtAPR10.Leave, txtAPR11.Leave, txtAPR12.Leave, txtAPR13.Leave, txtAPR14.Leave, txtAPR15.Leave,
            txtAPR16.Leave, txtAPR17.Leave, txtAPR18.Leave, txtAPR19.Leave, txtAPR20.Leave, txtAPR21.Leave, txtAPR22.Leave, txtAPR23.Leave,
            txtAPR24.Leave, txtAPR25.Leave, txtAPR26.Leave, txtAPR27.Leave, txtAPR28.Leave, txtAPR29.Leave, txtAPR30.Leave, txtAPR31.Leave,
            txtAPR32.Leave, txtAPR33.Leave, txtAPR34.Leave, txtAPR35.Leave, txtAPR36.Leave, txtAPR37.Leave, txtAPR38.Leave, txtAPR39.Leave,
            txtAPR40.Leave, txtAPR41.Leave, txtAPR42.Leave, txtAPR43.Leave, txtAPR44.Leave, txtAPR45.Leave, txtAPR46.Leave, txtAPR47.Leave,
            txtAPR48.Leave, txtAPR49.Leave, txtAPR50.Leave, txtAPR51.Leave, txtAPR52.Leave, txtAPR53.Leave, txtAPR54.Leave, txtAPR55.Leave,
            txtAPR56.Leave, txtAPR57.Leave, txtAPR58.Leave, txtAPR59.Leave, txtAPR60.Leave, txtAPR61.Leave, txtAPR62.Leave, txtAPR63.Leave,
            txtAPR64.Leave, txtAPR65.Leave, txtAPR66.Leave, txtAPR67.Leave, txtAPR68.Leave, txtAPR69.Leave, txtAPR70.Leave, txtAPR71.Leave,
            txtAPR72.Leave, txtAPR73.Leave, txtAPR74.Leave, txtAPR75.Leave, txtAPR76.Leave, txtAPR77.Leave, txtAPR78.Leave, txtAPR79.Leave,
            txtAPR80.Leave, txtAPR81.Leave, txtAPR82.Leave, txtAPR83.Leave, txtAPR84.Leave, txtAPR85.Leave, txtAPR86.Leave, txtAPR87.Leave,
            txtAPR88.Leave, txtAPR89.Leave, txtAPR90.Leave, txtAPR91.Leave, txtAPR92.Leave, txtAPR93.Leave, txtAPR94.Leave, txtAPR95.Leave,
            txtAPR96.Leave, txtAPR97.Leave, txtAPR98.Leave, txtAPR99.Leave, txtAPR100.Leave, txtAPR101.Leave, txtAPR102.Leave, txtAPR103.Leave,
            txtAPR104.Leave, txtAPR105.Leave, txtAPR106.Leave, txtAPR107.Leave, txtAPR108.Leave, txtAPR109.Leave, txtAPR110.Leave, txtAPR111.Leave,
            txtAPR112.Leave, txtAPR113.Leave, txtAPR114.Leave, txtAPR115.Leave, txtAPR116.Leave, txtAPR117.Leave, txtAPR118.Leave, txtAPR119.Leave,
            txtAPR120.Leave, txtAPR121.Leave, txtAPR122.Leave, txtAPR123.Leave, txtAPR124.Leave, txtAPR125.Leave, txtAPR126.Leave, txtAPR127.Leave,
            txtAPR128.Leave, txtAPR129.Leave, txtAPR130.Leave, txtAPR131.Leave, txtAPR132.Leave, txtAPR133.Leave, txtAPR134.Leave, txtAPR135.Leave,
            txtAPR136.Leave, txtAPR137.Leave, txtAPR138.Leave, txtAPR139.Leave, txtAPR140.Leave, txtAPR142.Leave, txtAPR143.Leave, txtAPR144.Leave,
            txtAPR145.Leave, txtAPR146.Leave, txtAPR147.Leave, txtAPR148.Leave, txtAPR149.Leave, txtAPR150.Leave, txtAPR151.Leave, txtAPR152.Leave,
            txtAPR153.Leave, txtAPR154.Leave, txtAPR155.Leave, txtAPR156.Leave, txtAPR157.Leave, txtAPR158.Leave, txtAPR159.Leave, txtAPR160.Leave

        ' Cleared on each leave, as in the currency and date checks.
        m_shoGotError = 0

        ' An empty rate box is accepted and left empty.
        If sender.text = "" Then
            Exit Sub
        End If

        ' Valid numbers are left exactly as typed and are not reformatted the way currency fields
        ' are.
        If IsNumeric(sender.Text) Then

        Else
            ' The % hint is there because IsNumeric rejects text containing the percent sign.
            MsgBox(sender.Text & " is not a valid number. If this is a percentage, do not use the % symbol")
            ' Raised only for a rejected entry.
            m_shoGotError = 1
            ' The invalid text is removed so it cannot be saved.
            sender.text = ""
            ' Focus goes back to the rate box for the user to correct it.
            sender.Focus()

        End If

    End Sub

End Class
