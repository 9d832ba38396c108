Option Strict Off
Option Explicit On
Partial Public Class FrmToDoList
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Fills the letter table first, then opens the envelope document at a fixed path.
    ''' Process.Start hands the file to whatever program the system associates with .doc files.
    ''' </summary>
    Private Sub CmdPrintE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintE.Click

        ' Buttons stay disabled until the table has been populated and the open attempt has
        ' finished; EnableButtons sits after the Try block, so it runs whether or not the open
        ' failed.
        DisableButtons()
        PopulateLetterTable()

        Try
            Process.Start("C:\DraraFen\Forms\Envelope_Scheduled Mail.doc")

        Catch ex As Exception

            ' A missing file or a missing associated program ends up here, and the form stays
            ' usable.
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical)

        End Try
        EnableButtons()
    End Sub


    Private Sub CmdVerifyAddresses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyAddresses.Click
        VerifyAddresses()
    End Sub

    Private Sub CmdWIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWIP.Click
        WIP()
    End Sub

    Private Sub ChkVerifyLeave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVerifyLeave.CheckedChanged
        ' Only shows the warning; no address dates are changed here, and unchecking does nothing.
        If chkVerifyLeave.Checked = True Then : MsgBox("By checking this box, all of the address dates in this list will be updated to today's date.", MsgBoxStyle.Critical) : End If
    End Sub

    ''' <summary>
    ''' Pulls the ID from the selected row's text. The text after the last "#" in the region before
    ''' the trailing six characters gives strTemp, whose length says how much of the tail to cut.
    ''' Example: "Doe#55####X     7" gives strTemp "X", strLine cut to "Doe#55", and ID "55".
    ''' </summary>
    Private Sub LstExpiringAgreements_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstExpiringAgreements.DoubleClick

        If lstExpiringAgreements.SelectedIndex > -1 Then
            Dim strLine As String
            Dim intNumber As Short

            Dim strTemp As String

            ' For a ListBox, Text is the selected item's text, so this reads the row that was
            ' double-clicked.
            strLine = lstExpiringAgreements.Text


            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            p_strFromScreen = "todolistexpiringagreements"
            ' Val reads the last character as a number; a non-digit yields 0.
            intNumber = Val(Microsoft.VisualBasic.Right(strLine, 1))
            ' Drops the trailing six characters; with "Doe#55####X     7" this leaves
            ' "Doe#55####X".
            strTemp = Microsoft.VisualBasic.Left(strLine, Len(strLine) - 6)
            ' Keeps as many rightmost characters as the 1-based position of the first "####"; in
            ' the example that position is 7, giving "55####X". With no "####" this yields an
            ' empty string.
            strTemp = Microsoft.VisualBasic.Right(strTemp, InStr(strTemp, "####"))
            ' Repeatedly strips up to and including the first "#" until none remain, leaving the
            ' text after the last "#" ("X" in the example).
            Do
                strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
            Loop While InStr(strTemp, "#") <> 0
            ' Cuts strTemp plus ten more characters off the full row; in the example 17 - 1 - 10 =
            ' 6 characters remain, "Doe#55".
            strLine = Microsoft.VisualBasic.Left(strLine, Len(strLine) - Len(strTemp) - 10)

            ' Same stripping on the shortened row, trimmed each pass, so the ID is whatever
            ' follows the last remaining "#" ("55" in the example).
            Do
                strLine = Trim(Microsoft.VisualBasic.Right(strLine, Len(strLine) - InStr(strLine, "#")))
            Loop While InStr(strLine, "#") <> 0

            p_strFindIDNumber = strLine
            p_strLastToDo = "expiringagreements"

            ' m_shoChange is 0 while txtPopChange.Text is written and is set back to 1 afterwards,
            ' so anything that checks it during the text change sees 0.
            m_shoChange = 0
            txtPopChange.Text = "todolist"
            m_shoChange = 1

            ' Connections are closed before the next form opens; this form is only hidden, not
            ' closed.
            Call CloseConnections()
            FrmAccount.Show()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.Hide()

        End If
    End Sub

    ''' <summary>
    ''' Same row parsing and hand-off as the expiring-agreements list, tagged "expiringsol" and
    ''' opening the account form.
    ''' </summary>
    Private Sub LstExpiringSOL_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstExpiringSOL.DoubleClick

        If lstExpiringSOL.SelectedIndex > -1 Then
            Dim strLine As String
            Dim intNumber As Short

            Dim strTemp As String
            strLine = lstExpiringSOL.Text

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            p_strFromScreen = "todolistexpiringsol"
            intNumber = Val(Microsoft.VisualBasic.Right(strLine, 1))
            strTemp = Microsoft.VisualBasic.Left(strLine, Len(strLine) - 6)
            strTemp = Microsoft.VisualBasic.Right(strTemp, InStr(strTemp, "####"))
            Do
                strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
            Loop While InStr(strTemp, "#") <> 0
            strLine = Microsoft.VisualBasic.Left(strLine, Len(strLine) - Len(strTemp) - 10)

            Do
                strLine = Trim(Microsoft.VisualBasic.Right(strLine, Len(strLine) - InStr(strLine, "#")))
            Loop While InStr(strLine, "#") <> 0


            p_strFindIDNumber = strLine
            p_strLastToDo = "expiringsol"

            m_shoChange = 0
            txtPopChange.Text = "todolist"
            m_shoChange = 1

            Call CloseConnections()
            FrmAccount.Show()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.Hide()

        End If
    End Sub

    ''' <summary>
    ''' Computes strTemp like the other handlers but does not assign p_strFindIDNumber, so that
    ''' global keeps whatever value it already held when the account form opens.
    ''' </summary>
    Private Sub LstGarnishment_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstGarnishment.DoubleClick
        If lstGarnishment.SelectedIndex > -1 Then
            Dim strLine As String
            Dim intNumber As Short
            Dim strTemp As String


            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            strLine = lstGarnishment.Text

            intNumber = Val(Microsoft.VisualBasic.Right(strLine, 1))
            strTemp = Microsoft.VisualBasic.Left(strLine, Len(strLine) - 6)
            strTemp = Microsoft.VisualBasic.Right(strTemp, InStr(strTemp, "####"))
            Do
                strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
            Loop While InStr(strTemp, "#") <> 0


            p_strFromScreen = "todolistgarnishment"
            p_strLastToDo = "garnishment"

            m_shoChange = 0
            txtPopChange.Text = "todolist"
            m_shoChange = 1

            Call CloseConnections()
            FrmAccount.Show()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.Hide()

        End If
    End Sub

    Private Sub LstContractsOut_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstContractsOut.DoubleClick

        ' Reads SelectedIndex and text late-bound through sender, which Option Strict Off permits;
        ' here sender is lstContractsOut.
        If sender.SelectedIndex > -1 Then
            Dim strLine As String
            Dim intNumber As Short

            Dim strTemp As String

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            strLine = sender.text

            intNumber = Val(Microsoft.VisualBasic.Right(strLine, 1))
            strTemp = Microsoft.VisualBasic.Left(strLine, Len(strLine) - 6)
            strTemp = Microsoft.VisualBasic.Right(strTemp, InStr(strTemp, "####"))
            Do
                strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
            Loop While InStr(strTemp, "#") <> 0

            ' Like the garnishment handler, only the screen and to-do tags are set;
            ' p_strFindIDNumber is left unchanged.
            p_strFromScreen = "todolistcontractsout"
            p_strLastToDo = "contractsout"

            m_shoChange = 0
            txtPopChange.Text = "todolist"
            m_shoChange = 1

            Call CloseConnections()
            FrmAccount.Show()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.Hide()

        End If
    End Sub

    ''' <summary>
    ''' Same hand-off as the garnishment handler, tagged "latepayments"; no ID is parsed into
    ''' p_strFindIDNumber.
    ''' </summary>
    Private Sub LstLatePayments_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLatePayments.DoubleClick
        If lstLatePayments.SelectedIndex > -1 Then
            Dim strLine As String
            Dim intNumber As Short
            Dim strTemp As String
            strLine = lstLatePayments.Text

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            intNumber = Val(Microsoft.VisualBasic.Right(strLine, 1))
            strTemp = Microsoft.VisualBasic.Left(strLine, Len(strLine) - 6)
            strTemp = Microsoft.VisualBasic.Right(strTemp, InStr(strTemp, "####"))
            Do
                strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
            Loop While InStr(strTemp, "#") <> 0

            p_strFromScreen = "todolistlatepayments"
            p_strLastToDo = "latepayments"

            m_shoChange = 0
            txtPopChange.Text = "todolist"
            m_shoChange = 1

            Call CloseConnections()
            FrmAccount.Show()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.Hide()


        End If
    End Sub

    ''' <summary>
    ''' Same hand-off tagged "allpayments"; p_strFindIDNumber is left as it was.
    ''' </summary>
    Private Sub LstAllPayments_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAllPayments.DoubleClick
        If lstAllPayments.SelectedIndex > -1 Then
            Dim strLine As String
            Dim intNumber As Short
            Dim strTemp As String
            strLine = lstAllPayments.Text

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            intNumber = Val(Microsoft.VisualBasic.Right(strLine, 1))
            strTemp = Microsoft.VisualBasic.Left(strLine, Len(strLine) - 6)
            strTemp = Microsoft.VisualBasic.Right(strTemp, InStr(strTemp, "####"))
            Do
                strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
            Loop While InStr(strTemp, "#") <> 0

            p_strFromScreen = "todolistallpayments"
            p_strLastToDo = "allpayments"

            m_shoChange = 0
            txtPopChange.Text = "todolist"
            m_shoChange = 1

            Call CloseConnections()
            FrmAccount.Show()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.Hide()


        End If
    End Sub

    ''' <summary>
    ''' Parses the ID exactly as the expiring-agreements handler does, but opens the debtor form
    ''' instead of the account form.
    ''' </summary>
    Private Sub LstPossGarnishments_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPossGarnishments.DoubleClick
        If lstPossGarnishments.SelectedIndex > -1 Then
            Dim strLine As String
            Dim intNumber As Short

            Dim strTemp As String
            strLine = lstPossGarnishments.Text

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            p_strFromScreen = "todolistpossgarnishments"

            intNumber = Val(Microsoft.VisualBasic.Right(strLine, 1))
            strTemp = Microsoft.VisualBasic.Left(strLine, Len(strLine) - 6)
            strTemp = Microsoft.VisualBasic.Right(strTemp, InStr(strTemp, "####"))
            Do
                strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
            Loop While InStr(strTemp, "#") <> 0
            strLine = Microsoft.VisualBasic.Left(strLine, Len(strLine) - Len(strTemp) - 10)

            Do
                strLine = Trim(Microsoft.VisualBasic.Right(strLine, Len(strLine) - InStr(strLine, "#")))
            Loop While InStr(strLine, "#") <> 0

            p_strFindIDNumber = strLine
            p_strLastToDo = "possgarnishments"


            m_shoChange = 0
            txtPopChange.Text = "todolist"
            m_shoChange = 1

            Call CloseConnections()
            FrmDebtor.Show()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.Hide()

        End If
    End Sub


    Private Sub LstReview_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstReview.DoubleClick
        If lstReview.SelectedIndex > -1 Then
            Dim strLine As String
            Dim intNumber As Short

            Dim strTemp As String
            strLine = lstReview.Text

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            intNumber = Val(Microsoft.VisualBasic.Right(strLine, 1))
            strTemp = Microsoft.VisualBasic.Left(strLine, Len(strLine) - 6)
            strTemp = Microsoft.VisualBasic.Right(strTemp, InStr(strTemp, "####"))
            Do
                strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
            Loop While InStr(strTemp, "#") <> 0


            p_strFromScreen = "todolist"
            p_strLastToDo = ""
            m_shoChange = 0
            txtPopChange.Text = "todolist"
            m_shoChange = 1

            Call CloseConnections()
            FrmAccount.Show()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.Hide()

        End If
    End Sub


    ''' <summary>
    ''' Parses the ID like the expiring-agreements handler and opens the debtor form;
    ''' p_strFromScreen is set between the two parsing loops, which does not affect the result.
    ''' </summary>
    Private Sub LstVerifyAddresses_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVerifyAddresses.DoubleClick

        If lstVerifyAddresses.SelectedIndex > -1 Then
            Dim strLine As String
            Dim intNumber As Short
            Dim strTemp As String
            strLine = lstVerifyAddresses.Text

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            intNumber = Val(Microsoft.VisualBasic.Right(strLine, 1))
            strTemp = Microsoft.VisualBasic.Left(strLine, Len(strLine) - 6)
            strTemp = Microsoft.VisualBasic.Right(strTemp, InStr(strTemp, "####"))
            Do
                strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
            Loop While InStr(strTemp, "#") <> 0
            strLine = Microsoft.VisualBasic.Left(strLine, Len(strLine) - Len(strTemp) - 10)


            p_strFromScreen = "todolistverifyaddresses"
            Do
                strLine = Trim(Microsoft.VisualBasic.Right(strLine, Len(strLine) - InStr(strLine, "#")))
            Loop While InStr(strLine, "#") <> 0

            p_strFindIDNumber = strLine
            p_strLastToDo = "verifyaddresses"

            m_shoChange = 0
            txtPopChange.Text = "todolist"
            m_shoChange = 1

            Call CloseConnections()
            FrmDebtor.Show()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.Hide()

        End If

    End Sub

    ''' <summary>
    ''' Late-bound like the contracts-out handler; sets the "wip" tags without assigning
    ''' p_strFindIDNumber.
    ''' </summary>
    Private Sub LstWIP_DoubleClick(ByVal Sender As Object, ByVal e As System.EventArgs) Handles lstWIP.DoubleClick

        If Sender.SelectedIndex > -1 Then
            Dim strLine As String
            Dim intNumber As Short
            Dim strTemp As String
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            strLine = Sender.text

            intNumber = Val(Microsoft.VisualBasic.Right(strLine, 1))
            strTemp = Microsoft.VisualBasic.Left(strLine, Len(strLine) - 6)
            strTemp = Microsoft.VisualBasic.Right(strTemp, InStr(strTemp, "####"))
            Do
                strTemp = Microsoft.VisualBasic.Right(strTemp, Len(strTemp) - InStr(strTemp, "#"))
            Loop While InStr(strTemp, "#") <> 0


            p_strFromScreen = "todolistwip"
            p_strLastToDo = "wip"

            m_shoChange = 0
            txtPopChange.Text = "todolist"
            m_shoChange = 1

            Call CloseConnections()
            FrmAccount.Show()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.Hide()

        End If
    End Sub
    ''' <summary>
    ''' Shared by every command button listed: restores the default cursor and background colour
    ''' when the pointer leaves. BackColor is set late-bound on sender.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseLeave, cmdPrintOtherPaper.MouseLeave, cmdPrintPerforatedPaper.MouseLeave, cmdPrintRegularPaper.MouseLeave, cmdGetReview.MouseLeave, cmdGarnishments.MouseLeave, cmdPossGarnishments.MouseLeave, cmdLatePayments.MouseLeave, cmdVerifyAddresses.MouseLeave, cmdExpiringSOL.MouseLeave, cmdExpiringAgreements.MouseLeave, cmdContractsOut.MouseLeave, cmdPrintE.MouseLeave, cmdPrintL.MouseLeave, cmdWIP.MouseLeave, cmdReset.MouseLeave, cmdCancel.MouseLeave, cmdCancel1.MouseLeave, cmdGetData.MouseLeave, cmdMarkAllDebtors.MouseLeave, cmdReviewReset.MouseLeave, cmdMarkCancel.MouseLeave, cmdReset1.MouseLeave, cmdReset2.MouseLeave, cmdAllPayments.MouseLeave, cmdShowPrintHistory.MouseLeave, cmdAccountBalance.MouseLeave, cmdShowPayments.MouseLeave
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Sender.BackColor = p_clrBackColorDefault
    End Sub
    ''' <summary>
    ''' Counterpart to the leave handler: while the pointer moves over any listed button it shows a
    ''' hand cursor and the hover colour.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdExit.MouseMove, cmdPrintOtherPaper.MouseMove, cmdPrintPerforatedPaper.MouseMove, cmdPrintRegularPaper.MouseMove, cmdGetReview.MouseMove, cmdGarnishments.MouseMove, cmdPossGarnishments.MouseMove, cmdLatePayments.MouseMove, cmdVerifyAddresses.MouseMove, cmdExpiringSOL.MouseMove, cmdExpiringAgreements.MouseMove, cmdContractsOut.MouseMove, cmdPrintE.MouseMove, cmdPrintL.MouseMove, cmdWIP.MouseMove, cmdReset.MouseMove, cmdCancel.MouseMove, cmdCancel1.MouseMove, cmdGetData.MouseMove, cmdMarkAllDebtors.MouseMove, cmdReviewReset.MouseMove, cmdMarkCancel.MouseMove, cmdReset1.MouseMove, cmdReset2.MouseMove, cmdAllPayments.MouseMove, cmdShowPrintHistory.MouseMove, cmdAccountBalance.MouseMove, cmdShowPayments.MouseMove
        System.Windows.Forms.Cursor.Current = Cursors.Hand
        Sender.backcolor = p_clrBackColorMove
    End Sub

    ''' <summary>
    ''' Each view method follows one pattern: hide everything, set the header caption, then show the
    ''' matching head label and list.
    ''' </summary>
    Private Sub CheckContractsOut()

        HideListBoxes()
        lblHeader.Text = "Contracts Out"
        lblContractsOutHead.Visible = True

        lstContractsOut.Visible = True

    End Sub


    Private Sub ExpiringSOL()

        HideListBoxes()
        lblHeader.Text = "Expiring SOL"
        lblExpiringSOLHead.Visible = True

        lstExpiringSOL.Visible = True

    End Sub

    Private Sub ExpiringAgreements()

        HideListBoxes()
        lblHeader.Text = "Expiring Agreements"
        lblExpiringAgreementsHead.Visible = True

        lstExpiringAgreements.Visible = True

    End Sub

    Private Sub GetGarnishment()
        HideListBoxes()
        lblHeader.Text = "Active Garnishments"
        lblGarnishmentHead.Visible = True

        lstGarnishment.Visible = True
    End Sub

    ''' <summary>
    ''' The motions label and list are brought to the front before being shown, so they are not
    ''' drawn beneath other controls that share their area.
    ''' </summary>
    Private Sub GetMotions()
        HideListBoxes()
        lblHeader.Text = "Active:  " & m_strMotionName
        lblMotionsHead.BringToFront()
        lstMotions.BringToFront()
        lblMotionsHead.Visible = True

        lstMotions.Visible = True
    End Sub

    ''' <summary>
    ''' Hides every head label and list box that the view methods can show, so the next view starts
    ''' from a blank area.
    ''' </summary>
    Private Sub HideListBoxes()


        lblMarkedCreditorHead.Visible = False
        lblMarkedDebtorHead.Visible = False

        lblGarnishmentHead.Visible = False
        lblPossGarnishmentsHead.Visible = False
        lblLatePaymentsHead.Visible = False
        lblReviewHead.Visible = False
        lblVerifyAddressesHead.Visible = False
        lblExpiringSOLHead.Visible = False
        lblExpiringAgreementsHead.Visible = False
        lblContractsOutHead.Visible = False
        lblWIPHead.Visible = False
        lblMotionsHead.Visible = False
        lstGarnishment.Visible = False
        lstPossGarnishments.Visible = False
        lstLatePayments.Visible = False
        lstAllPayments.Visible = False
        lstReview.Visible = False
        lstVerifyAddresses.Visible = False
        lstExpiringSOL.Visible = False
        lstExpiringAgreements.Visible = False
        lstContractsOut.Visible = False
        lstWIP.Visible = False
        lstMotions.Visible = False
        ' The previous motion name is kept only while m_shoDoingMotion is nonzero; otherwise
        ' switching views forgets it.
        If m_shoDoingMotion = 0 Then : m_strOldMotionName = "" : End If

    End Sub
    Private Sub LatePayments()
        HideListBoxes()
        lblHeader.Text = "Late Payments"
        lblLatePaymentsHead.Visible = True

        lstLatePayments.Visible = True
    End Sub

    ''' <summary>
    ''' Reuses the late-payments head label for the all-payments list, so both lists show the same
    ''' column header.
    ''' </summary>
    Private Sub AllPayments()
        HideListBoxes()
        lblHeader.Text = "All Future Payments"
        lblLatePaymentsHead.Visible = True

        lstAllPayments.Visible = True
    End Sub
    ''' <summary>
    ''' The header caption is set after the list is shown; the order makes no visible difference
    ''' because both happen before the next repaint.
    ''' </summary>
    Private Sub PossGarnishment()
        HideListBoxes()

        lblPossGarnishmentsHead.Visible = True


        lstPossGarnishments.Visible = True

        lblHeader.Text = "Possible Garnishments"

    End Sub

    Private Sub VerifyAddresses()
        HideListBoxes()
        lblHeader.Text = "Verify Addresses"
        lblVerifyAddressesHead.Visible = True

        lstVerifyAddresses.Visible = True

    End Sub

    Private Sub WIP()
        HideListBoxes()
        lblHeader.Text = "Last Date Worked"
        lblWIPHead.Visible = True
        lstWIP.Visible = True
    End Sub


    ''' <summary>
    ''' Advances the bar one step per tick and wraps: when the counter reaches 101 it is reset to 0,
    ''' so the value stays within 0 to 100.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > 100 Then : m_shoStatusBar = 0 : End If
        ProgressBar2.Value = m_shoStatusBar

    End Sub

    Private Sub OnlineSQL()

        Dim lngLoc As Long
        ' When the selected database entry is flagged 1, m_strSQL is left exactly as it is.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then : Exit Sub : End If

        ' Replaces each unquoted "= TRUE" with "= 'TRUE'". Example: "SELECT * FROM T WHERE A =
        ' TRUE" (length 30) finds the match at 25, keeps the first 24 characters, and keeps 30 -
        ' 25 - 5 = 0 trailing ones.
        Do
            lngLoc = FindOutsideQuotes(m_strSQL, "= TRUE")
            ' The Right length skips exactly the six matched characters. Because the replacement
            ' no longer contains "= TRUE", each pass removes one match and the loop ends when none
            ' remain.
            If lngLoc > 0 Then : m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngLoc - 1) & "= 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngLoc - 5) : End If
        Loop While lngLoc <> 0
        Do
            lngLoc = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngLoc > 0 Then : m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngLoc - 1) & ", 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngLoc - 5) : End If
        Loop While lngLoc <> 0
        Do
            lngLoc = FindOutsideQuotes(m_strSQL, "= FALSE")
            ' "= FALSE" is seven characters long, so the tail subtracts 6 rather than 5.
            If lngLoc > 0 Then : m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngLoc - 1) & "= 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngLoc - 6) : End If
        Loop While lngLoc <> 0
        Do
            lngLoc = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngLoc > 0 Then : m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngLoc - 1) & ", 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngLoc - 6) : End If
        Loop While lngLoc <> 0
        Do
            lngLoc = FindOutsideQuotes(m_strSQL, "<> FALSE")
            ' "<> FALSE" is eight characters long, hence the 7; this runs after the "= FALSE"
            ' pass, which does not touch "<> FALSE" text.
            If lngLoc > 0 Then : m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, lngLoc - 1) & "<> 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - lngLoc - 7) : End If
        Loop While lngLoc <> 0


    End Sub


End Class
