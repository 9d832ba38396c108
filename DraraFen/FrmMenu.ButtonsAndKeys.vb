' Handles the menu form's buttons, list double-clicks and text-box keys, sending the user to other
' forms through shared p_ variables that are set before each form is shown. Most navigation
' handlers close connections, reset p_shoDontCloseMain, show the target form, and then close this
' menu with m_shoWhereToGo set to 1 unless the flag became True while the form opened. List
' entries carry their data in their text. The last character is a database number, the last six
' characters are dropped, and runs of '#' separate the display text from the identifier, with
' '###' or '##' choosing the creditor or debtor account path. When showing a form throws, the
' handler offers a report runtime download and tries once more.
Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    Private Sub CmdOwedCreditors_Click(
              sender As Object,
              e As EventArgs) Handles cmdOwedCreditors.Click

        ' The wait cursor is shown while connections close and the next form loads. The catch
        ' block below restores it.
        Cursor.Current = Cursors.WaitCursor


        Try

            CloseConnections()
            ' The flag is reset before Show. If code that runs during Show sets it True, the menu
            ' stays open. It is reset again afterward so the next click starts from False.
            p_shoDontCloseMain = False

            FrmOwedCreditors.Show()

            If p_shoDontCloseMain = False Then
                m_shoWhereToGo = 1
                Me.Close()
            End If

            p_shoDontCloseMain = False

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default

            MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. If you get this error more than once, please contact:  support@vendor.example", MsgBoxStyle.Information)

            Try

                Process.Start("http://www.vendor.example/downloads/CRRuntime_12_3_mlb.msi")
                MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)


                CloseConnections()

                FrmOwedCreditors.Show()

            Catch ex1 As Exception

                MsgBox("There was an error starting the Crystal Report Runtime download. " +
                        "Go to http://www.vendor.example/software.html and attempt to run the " +
                        "Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)

                CloseConnections()
                FrmShutDown.Close()
                Exit Sub

            End Try

        End Try

    End Sub

    Private Sub CmdPreferences_Click(
               eventSender As Object,
               eventArgs As EventArgs) Handles cmdPreferences.Click

        Cursor.Current = Cursors.WaitCursor

        ' Clearing the shared ID means no account picked in an earlier double-click is carried
        ' into the preferences screen.
        p_strFindIDNumber = ""
        p_shoCameFromMain = 1
        ' The target screen name is set before PopMelvaNex is called.
        m_strWhichScreen = "Preferences"

        ' The cursor is restored before PopMelvaNex runs, so the wait cursor does not stay up
        ' while that call does its work.
        Cursor.Current = Cursors.Default

        PopMelvaNex()

    End Sub

    Private Sub CmdSearch_Click(
              sender As Object,
              e As EventArgs) Handles cmdSearch.Click

        ' A blank or whitespace-only search does nothing and leaves the cursor unchanged.
        If Trim(txtSearch.Text) = "" Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        ' A debtor search goes through Search. Any other choice runs a creditor listing: it clears
        ' the saved search text, sets m_shoFindCreditor so LstMain_DoubleClick later saves the
        ' search options, and records "creditors" as the last list before Populate_Main fills it.
        If rdoDebtor.Checked = True Then

            Search()

        Else

            p_strLastSearch = ""
            m_shoFindCreditor = 1
            p_strLastList = "creditors"
            Populate_Main()

        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub CmdStats_Click(
            sender As Object,
            e As EventArgs) Handles cmdStats.Click

        Cursor.Current = Cursors.WaitCursor

        ' As with Preferences, the shared ID is cleared so no earlier account selection reaches
        ' the stats screen.
        p_strFindIDNumber = ""
        p_shoCameFromMain = 1
        ' The target screen name is set before PopMelvaNex is called.
        m_strWhichScreen = "StatsMenu"

        Cursor.Current = Cursors.Default

        PopMelvaNex()

    End Sub

    Private Sub CmdToDoList_Click(
              sender As Object,
              e As EventArgs) Handles CmdToDoList.Click

        Cursor.Current = Cursors.WaitCursor

        ' The flag is reset before Show so the check after the Try sees only what happened while
        ' the to-do form opened.
        p_shoDontCloseMain = False

        Try

            CloseConnections()
            FrmToDoList.Show()

        Catch ex As Exception
            MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. If you get this error more than once, please contact:  support@vendor.example", MsgBoxStyle.Information)

            Try

                Process.Start("http://www.vendor.example/downloads/CRRuntime_12_3_mlb.msi")
                MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)

                CloseConnections()
                FrmToDoList.Show()

            Catch ex1 As Exception

                MsgBox("There was an error starting the Crystal Report Runtime download. " +
                        "Go to http://www.vendor.example/software.html and attempt to run the " +
                        "Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)

                CloseConnections()
                FrmShutDown.Close()
                Exit Sub

            End Try

        End Try

        ' The menu closes only if nothing set the flag True while FrmToDoList opened.
        ' m_shoWhereToGo is set first, so any closing code sees 1.
        If p_shoDontCloseMain = False Then
            m_shoWhereToGo = 1
            Me.Close()
        End If

        p_shoDontCloseMain = False

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub CmdWIP_Click(
            eventSender As Object,
            eventArgs As EventArgs) Handles CmdWIP.Click

        Cursor.Current = Cursors.WaitCursor

        ' Show is not wrapped in Try here, so an exception from FrmWIP leaves the handler before
        ' the menu-closing check.
        CloseConnections()
        p_shoDontCloseMain = False
        FrmWIP.Show()

        If p_shoDontCloseMain = False Then
            m_shoWhereToGo = 1
            Me.Close()
        End If

        p_shoDontCloseMain = False
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' One handler serves both main lists. The sender is typed Object, so SelectedIndex and Text
    ''' are late-bound calls on whichever list raised the event. That needs Option Strict Off.
    ''' </summary>
    Private Sub LstMain_DoubleClick(
            sender As Object,
            e As System.EventArgs) Handles LstMain.DoubleClick,
                                                              lstMain1.DoubleClick

        Dim strStatus As String
        Dim strPart As String
        Dim shoWhichOne As Short


        ' SelectedIndex is -1 when no entry is selected, so double-clicking empty space does
        ' nothing.
        If sender.SelectedIndex > -1 Then

            Cursor.Current = Cursors.WaitCursor

            ' The final character of the entry is read as the database number. For an entry such
            ' as "Acme###C42####x" followed by six characters ending in 3, p_shoDataBase becomes
            ' 3.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(sender.Text, 1))
            ' Dropping the six-character tail leaves "Acme###C42####x" in the example. It becomes
            ' both the working text and the starting value of the ID.
            strPart = Microsoft.VisualBasic.Left(sender.Text, Len(sender.Text) - 6)
            p_strFindIDNumber = strPart

            ' The right-hand part, as long as the position of the first "####", is kept. In the
            ' example "####" starts at 11, so the last 11 characters, "###C42####x", remain.
            strPart = Microsoft.VisualBasic.Right(strPart, InStr(strPart, "####"))

            ' Each pass removes text up to and including the first '#', until no '#' is left. This
            ' leaves the segment after the last '#', "x" in the example. The loop body always runs
            ' once, but with no '#' it removes nothing.
            Do
                strPart = Microsoft.VisualBasic.Right(strPart, Len(strPart) - InStr(strPart, "#"))
            Loop Until InStr(strPart, "#") = 0

            ' The trailing segment and the four '#' before it are cut from the ID. In the example
            ' 15 - 1 - 4 = 10 characters remain, giving "Acme###C42".
            p_strFindIDNumber = Microsoft.VisualBasic.Left(p_strFindIDNumber, Len(p_strFindIDNumber) - Len(strPart) - 4)

            ' A "###" run selects the creditor path (1). The ID is then stripped to the text after
            ' its last '#', giving "C42" in the example.
            If InStr(p_strFindIDNumber, "###") > 0 Then

                shoWhichOne = 1

                Do
                    p_strFindIDNumber = Microsoft.VisualBasic.Right(p_strFindIDNumber, Len(p_strFindIDNumber) - InStr(p_strFindIDNumber, "#"))
                Loop Until InStr(p_strFindIDNumber, "#") = 0

            End If

            ' This can only match when "###" did not, because the branch above removes every '#'.
            ' A "##" run selects the debtor path (2). With neither run, shoWhichOne stays 0.
            If InStr(p_strFindIDNumber, "##") > 0 Then
                shoWhichOne = 2
            End If

            ' The ID is stripped to the text after its last '#'. On path 1 it already has none, so
            ' it is unchanged.
            Do
                p_strFindIDNumber = Microsoft.VisualBasic.Right(p_strFindIDNumber, Len(p_strFindIDNumber) - InStr(p_strFindIDNumber, "#"))
            Loop Until InStr(p_strFindIDNumber, "#") = 0

            ' With no marker, the entry is opened directly in FrmAccount using the parsed ID, with
            ' "main" recorded as the source screen.
            If shoWhichOne = 0 Then

                Try

                    CloseConnections()
                    p_strFromScreen = "main"
                    FrmAccount.Show()

                Catch ex As Exception
                    ' As in the button handlers, a failed Show leads to the runtime download and
                    ' one retry. A failed download or retry closes FrmShutDown and exits, leaving
                    ' the menu open.
                    MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. If you get this error more than once, please contact:  support@vendor.example", MsgBoxStyle.Information)

                    Try

                        Process.Start("http://www.vendor.example/downloads/CRRuntime_12_3_mlb.msi")
                        MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)

                        CloseConnections()
                        p_strFromScreen = "main"
                        FrmAccount.Show()

                    Catch ex1 As Exception

                        MsgBox("There was an error starting the Crystal Report Runtime download. " +
                                "Go to http://www.vendor.example/software.html and attempt to run the " +
                                "Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)

                        CloseConnections()
                        FrmShutDown.Close()
                        Exit Sub

                    End Try

                End Try


            End If

            If shoWhichOne = 1 Then

                ' The search text and options are saved into shared variables only when the list
                ' came from a creditor search. CmdSearch and TxtSearch_KeyPress set
                ' m_shoFindCreditor to 1 for that case.
                If m_shoFindCreditor = 1 Then

                    p_strLastSearch = txtSearch.Text

                    ' Each group of options writes its shared value only when a matching option is
                    ' checked. If none is checked, the earlier value stays. The debtor and
                    ' solicitation values are zeroed first, so they are always rewritten.
                    If optLastName.Checked = True Then p_shoSearchName = 1
                    If optFirstName.Checked = True Then p_shoSearchName = 2

                    If optActive.Checked = True Then p_shoSearchType = 1
                    If optInactive.Checked = True Then p_shoSearchType = 2
                    If optBoth.Checked = True Then p_shoSearchType = 3

                    p_shoSearchDebtor = 0
                    If rdoDebtor.Checked = True Then p_shoSearchDebtor = 1

                    p_shoIncludeSolicitations = 0
                    If ChkIncludeSolicitations.Checked = True _
                    Then p_shoIncludeSolicitations = 1

                End If

                ' The count checks below read lstCreditorMainList after this call has run.
                PopCreditorAccounts()
                p_shoCameFromMain = 1

                ' A single entry opens FrmCreditor, and the menu closes at once.
                If lstCreditorMainList.Items.Count = 1 Then

                    p_strFromScreen = "main"
                    FrmCreditor.Show()

                    Cursor.Current = Cursors.Default

                    m_shoWhereToGo = 1
                    Me.Close()
                    Exit Sub

                End If

                ' With exactly four entries, the entry at index 3 is parsed for the account ID and
                ' opened in FrmAccount. Any count other than 1 or 4 shows the chooser panel
                ' instead.
                If lstCreditorMainList.Items.Count = 4 Then

                    CloseConnections()

                    strStatus = lstCreditorMainList.Items.Item(3)
                    ' The same tail rules apply here: the last character gives the database, and
                    ' six characters are dropped before the "####" search.
                    p_shoDataBase = Val(Microsoft.VisualBasic.Right(strStatus, 1))
                    strPart = Microsoft.VisualBasic.Left(strStatus, Len(strStatus) - 6)

                    strPart = Microsoft.VisualBasic.Right(strPart, InStr(strPart, "####"))

                    Do
                        strPart = Microsoft.VisualBasic.Right(strPart, Len(strPart) - InStr(strPart, "#"))
                    Loop Until InStr(strPart, "#") = 0

                    ' Ten characters are subtracted because strStatus is the full entry. That
                    ' covers the six-character tail plus the four '#' before the trailing segment.
                    strStatus = Microsoft.VisualBasic.Left(strStatus, Len(strStatus) - Len(strPart) - 10)

                    ' The text after the last '#', trimmed of spaces, becomes the account ID.
                    Do
                        strStatus = Trim(Microsoft.VisualBasic.Right(strStatus, Len(strStatus) - InStr(strStatus, "#")))
                    Loop Until InStr(strStatus, "#") = 0

                    p_strFindIDNumber = strStatus
                    p_strFromScreen = "main"
                    FrmAccount.Show()

                Else

                    ' The chooser panel shows only the creditor list and hides the other lists.
                    ' The handler exits with the menu still open and the wait cursor still set.
                    Label402.Text = "Where do you want to go?"

                    lstCreditorMainList.Visible = True
                    lstDebtorMainList.Visible = False
                    lstUsers.Visible = False
                    LstImportExport.Visible = False

                    PnlWhichOne.BringToFront()
                    PnlWhichOne.Visible = True
                    Exit Sub

                End If

            End If

            If shoWhichOne = 2 Then

                ' The debtor count checks below read lstDebtorMainList after this call.
                PopDebtorAccounts()
                p_shoCameFromMain = 1

                ' The rule matches the creditor branch. One entry opens the debtor screen, two
                ' entries (the heading and one account) open the account in entry index 1, and any
                ' other count shows the chooser panel.
                If lstDebtorMainList.Items.Count = 1 Then
                    p_strFromScreen = "main"
                    FrmDebtor.Show()

                    Cursor.Current = Cursors.Default

                    m_shoWhereToGo = 1
                    Me.Close()
                    Exit Sub

                End If

                If lstDebtorMainList.Items.Count = 2 Then

                    CloseConnections()
                    ' Only the second entry is parsed here. Its ID is the trimmed text after the
                    ' last '#', with no database or tail handling.
                    strStatus = lstDebtorMainList.Items.Item(1)

                    Do
                        strStatus = Trim(Microsoft.VisualBasic.Right(strStatus, Len(strStatus) - InStr(strStatus, "#")))
                    Loop Until InStr(strStatus, "#") = 0


                    p_strFindIDNumber = strStatus
                    p_strFromScreen = "main"
                    FrmAccount.Show()

                Else

                    Label402.Text = "Where do you want to go?"

                    lstDebtorMainList.Visible = True
                    lstCreditorMainList.Visible = False
                    lstUsers.Visible = False
                    LstImportExport.Visible = False
                    PnlWhichOne.BringToFront()
                    PnlWhichOne.Visible = True
                    Exit Sub

                End If

            End If

            ' Paths 0, 1 and 2 that open FrmAccount all reach this point and close the menu. The
            ' single-entry, chooser and failed-download paths have already exited.
            Cursor.Current = Cursors.Default

            m_shoWhereToGo = 1
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Parses the picked search result with the same tail and '#' rules as LstMain_DoubleClick, but
    ''' without the "###" or "##" check. The result is always opened in FrmAccount, with
    ''' "mainsearch" as the source screen.
    ''' </summary>
    Private Sub LstSearch_DoubleClick(
            sender As Object,
            e As System.EventArgs) Handles lstSearch.DoubleClick

        Cursor.Current = Cursors.WaitCursor

        If lstSearch.SelectedIndex > -1 Then

            Dim strStatus As String

            ' For example, an entry "Acme###C42####x" followed by six characters ending in 3 gives
            ' database 3 and the working text "Acme###C42####x".
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(lstSearch.Text, 1))

            strStatus = Microsoft.VisualBasic.Left(lstSearch.Text, Len(lstSearch.Text) - 6)
            p_strFindIDNumber = strStatus

            strStatus = Microsoft.VisualBasic.Right(strStatus, InStr(strStatus, "####"))

            Do
                strStatus = Microsoft.VisualBasic.Right(strStatus, Len(strStatus) - InStr(strStatus, "#"))
            Loop Until InStr(strStatus, "#") = 0

            ' In the example this cuts the trailing "x" and the four '#' before it, leaving
            ' "Acme###C42". The loop below then reduces it to "C42".
            p_strFindIDNumber = Microsoft.VisualBasic.Left(p_strFindIDNumber, Len(p_strFindIDNumber) - Len(strStatus) - 4)

            Do
                p_strFindIDNumber = Microsoft.VisualBasic.Right(p_strFindIDNumber, Len(p_strFindIDNumber) - InStr(p_strFindIDNumber, "#"))
            Loop Until InStr(p_strFindIDNumber, "#") = 0

            Cursor.Current = Cursors.WaitCursor

            p_strFromScreen = "mainsearch"

            ' The search text and options are saved unconditionally in shared variables. Unlike
            ' the main-list path, this does not depend on m_shoFindCreditor.
            p_strLastSearch = txtSearch.Text

            If optLastName.Checked = True Then p_shoSearchName = 1
            If optFirstName.Checked = True Then p_shoSearchName = 2

            If optActive.Checked = True Then p_shoSearchType = 1
            If optInactive.Checked = True Then p_shoSearchType = 2
            If optBoth.Checked = True Then p_shoSearchType = 3

            p_shoSearchDebtor = 0
            If rdoDebtor.Checked = True Then p_shoSearchDebtor = 1

            p_shoIncludeSolicitations = 0
            If ChkIncludeSolicitations.Checked = True Then p_shoIncludeSolicitations = 1


            Try

                CloseConnections()
                p_strFromScreen = "mainsearch"
                FrmAccount.Show()

            Catch ex As Exception
                MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. If you get this error more than once, please contact:  support@vendor.example", MsgBoxStyle.Information)

                Try

                    Process.Start("http://www.vendor.example/downloads/CRRuntime_12_3_mlb.msi")
                    MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)

                    CloseConnections()
                    p_strFromScreen = "mainsearch"
                    FrmAccount.Show()

                Catch ex1 As Exception

                    MsgBox("There was an error starting the Crystal Report Runtime download. " +
                            "Go to http://www.vendor.example/software.html and attempt to run the " +
                            "Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)

                    CloseConnections()
                    FrmShutDown.Close()
                    Exit Sub

                End Try

            End Try

            m_shoWhereToGo = 1
            Me.Close()

        End If

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub TxtSearch_KeyPress(
            sender As Object,
            e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress

        ' Chr(13) is the Enter key. Other keys type normally.
        If e.KeyChar = Chr(13) Then

            ' A string comparison with "" is true for any non-blank text, so Enter on a blank box
            ' does nothing.
            If Trim(txtSearch.Text) > "" Then

                Cursor.Current = Cursors.WaitCursor

                ' This mirrors CmdSearch_Click, except that p_strLastSearch is not cleared before
                ' the creditor listing.
                If rdoDebtor.Checked = True Then
                    Search()
                Else
                    m_shoFindCreditor = 1
                    p_strLastList = "creditors"
                    Populate_Main()
                End If

                Cursor.Current = Cursors.Default

            End If

        End If

    End Sub

    Private Sub TxtOldNumber_KeyPress(
            sender As Object,
            e As System.Windows.Forms.KeyPressEventArgs) Handles txtOldNumber.KeyPress

        ' TabStop on the new-number box is switched on by any key typed here, not only by Enter.
        txtNewNumber.TabStop = True

        If e.KeyChar = Chr(13) Then
            txtNewNumber.Focus()
        End If

    End Sub

    Private Sub TxtNewNumber_KeyPress(
            sender As Object,
            e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewNumber.KeyPress

        If e.KeyChar = Chr(13) Then

            ' Enter in the new-number box shows PanelNew with its caption changed, and sets
            ' m_shoNewCase to 3 for the code that handles that panel.
            lblLstNew.Text = "Which Company Gets Change?"

            PanelNew.BringToFront()
            PanelNew.Visible = True

            m_shoNewCase = 3

        End If

    End Sub

    Private Sub TxtNewCaseNumber_KeyPress(
             sender As Object,
             e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewCaseNumber.KeyPress

        If e.KeyChar = Chr(13) Then

            ' Enter here runs the same lookup as FindClicked.
            FindClicked()

        End If

    End Sub

    ''' <summary>
    ''' One handler serves the three number boxes. Sender is Object, so Text and Focus are
    ''' late-bound calls. Leading and trailing spaces are trimmed before any check.
    ''' </summary>
    Private Sub TextFields_Leave(
             Sender As Object,
             e As EventArgs) Handles txtNewCaseNumber.Leave,
                                     txtNewNumber.Leave,
                                     txtOldNumber.Leave

        Sender.text = Trim(Sender.text)

        Dim shoWhichOne As Short = 0
        Dim strStatus As String

        ' An empty box is accepted without a message.
        If Sender.Text = "" Then Exit Sub

        strStatus = Sender.text

        ' Both checks set the same flag, so either character rejects the entry. '#' is also the
        ' separator in the list text parsed by the double-click handlers.
        If InStr(strStatus, "'") > 0 Then shoWhichOne = 1
        If InStr(strStatus, "#") > 0 Then shoWhichOne = 1

        If shoWhichOne = 0 Then Exit Sub

        MsgBox("You can not use Apostrophes ( ' ) or ( # ) in this field.", MsgBoxStyle.OkOnly)

        ' The box is emptied and focus returns to it, so the user must re-enter the value.
        Sender.text = ""
        Sender.Focus()

    End Sub

    Private Sub CommandButtons_MouseLeave(
            Sender As Object,
            e As EventArgs) Handles CmdWIP.MouseLeave,
                                    cmdMain.MouseLeave,
                                    cmdFindCaseNumber.MouseLeave,
                                    cmdPreferences.MouseLeave,
                                    cmdCollections.MouseLeave,
                                    CmdSolicitations.MouseLeave,
                                    CmdExit.MouseLeave,
                                    cmdJudgments.MouseLeave,
                                    cmdNewCaseNumber.MouseLeave,
                                    cmdChangeNumber.MouseLeave,
                                    CmdToDoList.MouseLeave,
                                    cmdLicensing.MouseLeave,
                                    cmdStats.MouseLeave,
                                    cmdSearch.MouseLeave,
                                    cmdFind.MouseLeave,
                                    cmdOtherAddresses.MouseLeave,
                                    cmdCourtSheriff.MouseLeave,
                                    cmdCreditors.MouseLeave,
                                    cmdDebtors.MouseLeave,
                                    CmdMaintenance.MouseLeave,
                                    cmdOwedCreditors.MouseLeave,
                                    cmdImport.MouseLeave,
                                    CmdPhoneDialer.MouseLeave,
                                    cmdUpdates.MouseLeave,
                                    CmdQuickCollection.MouseLeave,
                                    cmdAdmin.MouseLeave,
                                    cmdNewLead.MouseLeave,
                                    cmdLeads.MouseLeave,
                                    cmdGarnishees.MouseLeave,
                                    CmdReLog.MouseLeave,
                                    cmdOrphaned.MouseLeave,
                                    CmdMarylandData.MouseLeave,
                                    cmdResetResolution.MouseLeave,
                                    cmdUsers.MouseLeave,
                                    CmdShowDranoRen.MouseLeave,
                                    CmdCancelUpdate.MouseLeave,
                                    cmdReset.MouseLeave,
                                    CmdChecksIssued.MouseLeave,
                                    CmdSaveCheck.MouseLeave

        ' Leaving any listed button restores the normal cursor and the shared default back color.
        ' The late-bound BackColor works on whichever button raised the event.
        Cursor.Current = Cursors.Default
        Sender.BackColor = p_clrBackColorDefault

    End Sub

    Private Sub CommandButtons_MouseMove(
            Sender As Object,
            e As MouseEventArgs) Handles CmdWIP.MouseMove,
                                         cmdMain.MouseMove,
                                         cmdFindCaseNumber.MouseMove,
                                         cmdPreferences.MouseMove,
                                         cmdCollections.MouseMove,
                                         CmdSolicitations.MouseMove,
                                         CmdExit.MouseMove,
                                         cmdJudgments.MouseMove,
                                         cmdNewCaseNumber.MouseMove,
                                         cmdChangeNumber.MouseMove,
                                         CmdToDoList.MouseMove,
                                         cmdLicensing.MouseMove,
                                         cmdStats.MouseMove,
                                         cmdSearch.MouseMove,
                                         cmdFind.MouseMove,
                                         cmdOtherAddresses.MouseMove,
                                         cmdCourtSheriff.MouseMove,
                                         cmdCreditors.MouseMove,
                                         cmdDebtors.MouseMove,
                                         CmdMaintenance.MouseMove,
                                         cmdOwedCreditors.MouseMove,
                                         cmdImport.MouseMove,
                                         CmdPhoneDialer.MouseMove,
                                         cmdUpdates.MouseMove,
                                         CmdQuickCollection.MouseMove,
                                         cmdAdmin.MouseMove,
                                         cmdNewLead.MouseMove,
                                         cmdLeads.MouseMove,
                                         cmdGarnishees.MouseMove,
                                         CmdReLog.MouseMove,
                                         cmdOrphaned.MouseMove,
                                         CmdMarylandData.MouseMove,
                                         cmdResetResolution.MouseMove,
                                         cmdUsers.MouseMove,
                                         CmdShowDranoRen.MouseMove,
                                         CmdCancelUpdate.MouseMove,
                                         cmdReset.MouseMove,
                                         CmdChecksIssued.MouseMove,
                                         CmdSaveCheck.MouseMove

        ' Moving over any listed button shows the hand cursor and the shared hover color.
        ' MouseLeave undoes both.
        Cursor.Current = Cursors.Hand
        Sender.backcolor = p_clrBackColorMove

    End Sub

End Class
