' Part of the account form: on load it works out which account to show from the screen that opened
' it, and on first display it runs the shown-time routines. When opened from the collection menu
' or phone dialer, the load handler reads a contact list and switches the form into next/previous
' record mode, taking the first row's account and database. It then calls DoOnLoad, which resets
' the loading panel, copies per-database permissions into control visibility and derives
' m_strAccountNumber. Shown appends the database name to the title, records the printer and calls
' DoOnShownOnce, DoOnShown and CloseConnections in that order.
Imports System.Data.OleDb
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtGarnNotes As RichTextBox
    Friend WithEvents Label428 As Label
    Friend WithEvents Label381 As Label
    Friend WithEvents TabControl6 As TabControl
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents TabPage11 As TabPage
    Public WithEvents CmdSwap1 As Button
    Public WithEvents CmdSwap2 As Button
    Public WithEvents Label389 As Label
    Friend WithEvents Panel21 As Panel
    Friend WithEvents Label429 As Label
    Friend WithEvents CmdSubmitG As Button
    Friend WithEvents TxtNewNotesG As RichTextBox
    Friend WithEvents CmdSpellCheckG As Button
    Friend WithEvents Label430 As Label
    Friend WithEvents Label431 As Label
    Friend WithEvents CboDebtorName5 As ComboBox
    Friend WithEvents ChkJDDoc As CheckBox
    Friend WithEvents ChkOJCDoc As CheckBox
    Friend WithEvents txtDebtorID5 As TextBox
    Friend WithEvents Panel22 As Panel
    Friend WithEvents Label432 As Label

    ''' <summary>
    ''' Adapter that fills m_recSelectContact with AccountNo, strDatabase and OnlineID for
    ''' record-by-record browsing.
    ''' </summary>
    Dim m_daDataAdapter As OleDbDataAdapter
    Dim m_strAccountNumber As String
    Dim m_shoStatusBar As Short
    Dim m_shoSeeRates As Short
    Dim m_shoMaxBar3 As Short
    Dim m_shoStatusBar3 As Short
    Dim m_daDataAdapterOnline As OleDbDataAdapter
    Dim m_blnActiveLetters As Boolean
    Dim m_blnActiveLettersStart As Boolean
    Dim m_decTotalChargeExpenses As Decimal
    Dim m_decTotalChargeExpensesPaid As Decimal
    Dim m_dteDateIn As Date
    Dim m_shoCreditor1Number As Short
    Dim m_shoCurrentHistory As Short
    Dim m_shoInsertPayment As Short
    Dim m_shoIsGarnishMarked As Short
    Dim m_shoJCCollectionFee As Short
    Dim m_shoJCJudgmentFee As Short
    Dim m_shoNegPrin As Short
    Dim m_shoNoAccount As Short
    Dim m_shoQuickCollect As Short
    Dim m_shoSkipClose As Short
    Dim m_shoSkipPaymentUpdate As Short
    Dim m_shoTimer1 As Short
    Dim m_strAccountType As String
    Dim m_strCourtAddress As String
    Dim m_strDebtPool As String
    Dim m_strDebtor1FirstNameChanged As String
    Dim m_strDebtor1LastNameChanged As String
    Dim m_strDebtor2FirstNameChanged As String
    Dim m_strDebtor2LastNameChanged As String
    Dim m_strHistoryDate As String
    Dim m_strJDStatementOfAccountPath As String
    Dim m_strSettlement As String
    Dim m_strSubStatus As String
    Dim m_strWhoOpenedD1 As String
    Dim m_strWhoOpenedD2 As String
    ''' <summary>
    ''' Zero-based position in m_recSelectContact, shown one higher in lblDebtorCount.
    ''' </summary>
    Dim m_shoRowNumber As Short
    ''' <summary>
    ''' Printer name captured in Shown before the other shown-time work runs.
    ''' </summary>
    Dim m_strOldPrinter As String

    Private Sub FrmAccount_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        m_shoOnShow = 1
        SetResolution()

        ' Only these two sources browse a contact list. The collection menu reads through
        ' m_Connection7A and the phone dialer through m_Connection7, and either connection is
        ' reopened first if it is closed or broken.
        If p_strFromScreen = "collectionmenu" Or p_strFromScreen = "phonedialer" Then
            Dim strSQL As String

            strSQL = "SELECT AccountNo, strDatabase, OnlineID FROM Contact1;"
            If p_strFromScreen = "collectionmenu" Then
                If m_Connection7A.State = ConnectionState.Closed Or m_Connection7A.State = ConnectionState.Broken Then GetConnection7A()
                m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection7A)
            Else
                If m_Connection7.State = ConnectionState.Closed Or m_Connection7.State = ConnectionState.Broken Then GetConnection7()
                m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection7)
            End If
            ' Fill adds rows to what the table already holds, so clearing first keeps an earlier
            ' load's rows from piling up.
            m_recSelectContact.Clear()
            m_daDataAdapter.Fill(m_recSelectContact)
            Cursor.Current = Cursors.Default
            ' With no rows, m_shoSkipUpdate is set, the form closes and Exit Sub skips DoOnLoad.
            If m_recSelectContact.Rows.Count = 0 Then
                MsgBox("You have no debtors to call!", MsgBoxStyle.Critical)
                m_shoSkipUpdate = 1
                Me.Close()
                Exit Sub
            End If
            ' Browsing mode hides Save, shows the navigation controls and relabels Cancel as
            ' Close.
            chkSaveOnNext.Visible = True
            cmdPrevious.Visible = True
            cmdNext.Visible = True
            CmdSave.Visible = False
            CmdCancel.Text = "Close"
            txtNextNumber.Visible = True
            ' The + binds tighter than &, so the row number is added first: with m_shoRowNumber 0
            ' and 12 rows this reads "Record #: 1 of 12".
            lblDebtorCount.Text = "Record #: " & m_shoRowNumber + 1 & " of " & m_recSelectContact.Rows.Count
            lblDebtorCount.Visible = True
            ' Setting p_strAccountNumber here makes it win over every other source at the end of
            ' DoOnLoad.
            p_strAccountNumber = Trim(m_recSelectContact.Rows(0).Item("AccountNo").ToString)
            Dim strDB As String = Trim(m_recSelectContact.Rows(0).Item("strDatabase").ToString)
            ' Val turns the stored text into a number, so "3" gives database 3 and text with no
            ' leading digits gives 0.
            p_shoDataBase = CShort(Val(strDB))
        End If
        DoOnLoad()
    End Sub
    ''' <summary>
    ''' Prepares the form for a new account and settles m_strAccountNumber from the calling screen,
    ''' with p_strAccountNumber taking precedence over all others.
    ''' </summary>
    Private Sub DoOnLoad()
        Dim strTasks As String = ""
        m_shoStatusBar = 0
        ' The loading progress bar runs over seven steps.
        m_shoMaxBar3 = 7

        'Reset the project bar to zero
        ProgressBar3.Value = 0
        ProgressBar3.Minimum = 0
        ProgressBar3.Maximum = m_shoMaxBar3
        LblPanelLabel.Text = "Loading Account ..."
        Panel8.BringToFront()
        Panel8.Visible = True
        ' Lets the loading panel paint before the slower work starts.
        Application.DoEvents()

        TimerLoad.Enabled = True
        ' Copies slots 1 to 5 of the global array into the form's own copy.
        For i As Short = 1 To 5
            m_shoUseLO(i) = p_shoUseLO(i)
        Next

        m_shoOnShow = 1

        Cursor.Current = Cursors.WaitCursor
        ' The per-database rate permission sets m_shoSeeRates, and a global creditor-percent flag
        ' of 1 below can force it on.
        m_shoSeeRates = p_shoAccChangeJCPer(p_shoDataBase)

        lblAdmin.Visible = False
        lblAdmin1.Visible = False
        lblAdmin2.Visible = False
        ' The admin labels are shown only when the edit-notes permission for the current database
        ' is 1.
        If p_shoAccEditNotes(p_shoDataBase) = 1 Then

            lblAdmin.Visible = True
            lblAdmin1.Visible = True
            lblAdmin2.Visible = True
        End If

        If p_shoSeeCreditorPercent = 1 Then m_shoSeeRates = 1
        If m_shoSeeRates = 1 Then
            txtPrincipalPerC1.Visible = True
            txtOJCFeesPerC1.Visible = True
            txtCostsPerC1.Visible = True
            lblPercentPrincipal.Visible = True
            lblPercentCreditorFees.Visible = True
            lblPercentCourtCosts.Visible = True
            lblCreditorTotals1.Visible = True
            lblCreditorTotals2.Visible = True
            lblCreditorTotals3.Visible = True
            lblCreditorTotals4.Visible = True
            lblYourPercent1.Visible = True
        Else
            txtPrincipalPerC1.Visible = False
            txtOJCFeesPerC1.Visible = False
            txtCostsPerC1.Visible = False
            lblPercentPrincipal.Visible = False
            lblPercentCreditorFees.Visible = False
            lblPercentCourtCosts.Visible = False
            lblCreditorTotals1.Visible = False
            lblCreditorTotals2.Visible = False
            lblCreditorTotals3.Visible = False
            lblCreditorTotals4.Visible = False
            lblYourPercent1.Visible = False
        End If
        ' Panel9 follows the per-database permission to view JC payments.
        If p_shoAccViewJCPay(p_shoDataBase) = 1 Then Panel9.Visible = True Else Panel9.Visible = False

        Dim strTemp As String
        ' For to-do list sources, the account is the selected item's text minus a tail as long as
        ' the online ID plus 10 characters. For example, a 40-character item with a 6-character
        ' online ID keeps its first 24 characters, trimmed.
        If p_strAccountNumber = "" Then
            If p_strFromScreen = "todolist" Then
                strTemp = FrmToDoList.lstReview.Text
                m_strAccountNumber = Trim(Microsoft.VisualBasic.Left(strTemp, Len(strTemp) - Len(p_strOnlineID(p_shoDataBase)) - 10))
            End If
            If p_strFromScreen = "todolistgarnishment" Then
                strTemp = FrmToDoList.lstGarnishment.Text
                m_strAccountNumber = Trim(Microsoft.VisualBasic.Left(strTemp, Len(strTemp) - Len(p_strOnlineID(p_shoDataBase)) - 10))
            End If
            If p_strFromScreen = "todolistlatepayments" Then
                strTemp = FrmToDoList.lstLatePayments.Text
                m_strAccountNumber = Trim(Microsoft.VisualBasic.Left(strTemp, Len(strTemp) - Len(p_strOnlineID(p_shoDataBase)) - 10))
            End If
            If p_strFromScreen = "todolistallpayments" Then
                strTemp = FrmToDoList.lstAllPayments.Text
                m_strAccountNumber = Trim(Microsoft.VisualBasic.Left(strTemp, Len(strTemp) - Len(p_strOnlineID(p_shoDataBase)) - 10))
            End If
            If p_strFromScreen = "todolistexpiringsol" Then
                strTemp = FrmToDoList.lstExpiringSOL.Text
                m_strAccountNumber = Trim(Microsoft.VisualBasic.Left(strTemp, Len(strTemp) - Len(p_strOnlineID(p_shoDataBase)) - 10))
            End If
            If p_strFromScreen = "todolistexpiringagreements" Then
                strTemp = FrmToDoList.lstExpiringAgreements.Text
                m_strAccountNumber = Trim(Microsoft.VisualBasic.Left(strTemp, Len(strTemp) - Len(p_strOnlineID(p_shoDataBase)) - 10))
            End If
            If p_strFromScreen = "todolistwip" Then
                strTemp = FrmToDoList.lstWIP.Text
                m_strAccountNumber = Trim(Microsoft.VisualBasic.Left(strTemp, Len(strTemp) - Len(p_strOnlineID(p_shoDataBase)) - 10))
            End If
            If p_strFromScreen = "todolistcontractsout" Then
                strTemp = FrmToDoList.lstContractsOut.Text
                m_strAccountNumber = Trim(Microsoft.VisualBasic.Left(strTemp, Len(strTemp) - Len(p_strOnlineID(p_shoDataBase)) - 10))
            End If
            ' Only the plain review list keeps the raw item text, which is later used for the
            ' header.
            If p_strFromScreen = "todolist" Then strTasks = m_strAccountNumber
        End If

        If p_strFromScreen = "mainsearch" Then m_strAccountNumber = p_strFindIDNumber

        If p_strFromScreen = "main" Then m_strAccountNumber = p_strFindIDNumber

        ' Other sources have everything up to and including each "#" removed: "Smith #A12#345"
        ' becomes "A12#345", then "345". Text without "#" is returned unchanged and the loop
        ' stops.
        If p_strFromScreen <> "debtor" And p_strFromScreen <> "find" And p_strFromScreen <> "main" And
            p_strFromScreen <> "mainsearch" Then
            Do
                m_strAccountNumber = Microsoft.VisualBasic.Right(m_strAccountNumber, Len(m_strAccountNumber) - InStr(m_strAccountNumber, "#"))
            Loop Until InStr(m_strAccountNumber, "#") = 0
        End If

        ' The header takes up to 84 characters of the item text, starting at character 11.
        If strTasks > "" Then
            strTasks = Mid(strTasks, 11, 84)
            lblReviewHeader.Text = Trim(strTasks)
            lblReviewHeader.Visible = True
        End If

        ' "find" is rewritten to "main" once its ID is taken, so later code treats it as "main".
        If p_strFromScreen = "find" Then
            m_strAccountNumber = p_strFindIDNumber
            p_strFromScreen = "main"
        End If

        If p_strFromScreen = "maintenance" Then m_strAccountNumber = p_strFindIDNumber

        If p_strFromScreen = "manualphonedialer" Then m_strAccountNumber = p_strFindIDNumber
        If p_strFromScreen = "collection" Then m_strAccountNumber = p_strFindIDNumber

        ' The global is cleared after use so the next open does not reuse a stale account.
        If p_strAccountNumber > "" Then m_strAccountNumber = p_strAccountNumber
        p_strAccountNumber = ""
        ' An account number containing an apostrophe is discarded, which leaves it empty.
        If InStr(m_strAccountNumber, "'") > 0 Then m_strAccountNumber = ""
        m_strAccountNumber = Trim(m_strAccountNumber)
    End Sub
    ''' <summary>
    ''' Maximizes the form and resizes the pull-downs before the shown routines run, then calls
    ''' CloseConnections last.
    ''' </summary>
    Private Sub FrmAccount_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)
        Me.WindowState = FormWindowState.Maximized
        ResizePullDowns()
        Application.DoEvents()
        m_strOldPrinter = PrintDialog1.PrinterSettings.PrinterName
        m_shoOnShow = 1
        DoOnShownOnce()
        DoOnShown()
        CloseConnections()
    End Sub
End Class
