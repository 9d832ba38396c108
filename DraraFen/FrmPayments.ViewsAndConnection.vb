' Handles the payments form's row entry: it checks account-type, debtor-pay and fee boxes when
' they lose focus, shows or hides the numbered payment rows, rewrites boolean literals in m_strSQL
' for online databases, and opens and closes the form's seven OleDb connections. The numbered
' boxes are reached through getControlArray, which puts control number n at array position n-1,
' and every handler that indexes those arrays relies on that offset. NormalView and EasyView read
' m_shoLastRecord and m_shoTotalFields, so both must be set before either runs. OnlineSQL edits
' m_strSQL in place, so the query must be built first. Each GetConnection routine opens one
' connection on demand with its own retry counter, and CloseConnections shuts down all seven.
Imports System.Data.OleDb

Partial Public Class FrmPayments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index into p_shoUseLocalOnline that OnlineSQL checks to decide whether the rewrite applies.
    ''' It is 0 until something assigns it.
    ''' </summary>
    Private m_shoUseDatabase As Short


    ''' <summary>
    ''' Validates any of the 160 account-type boxes when it loses focus. Sender is late-bound, so
    ''' this handler works for every box in the list.
    ''' </summary>
    Private Sub TxtAccountType_Leave(ByVal Sender As Object, ByVal e As EventArgs) Handles txtAccountType1.Leave, txtAccountType2.Leave, txtAccountType3.Leave, txtAccountType4.Leave, txtAccountType5.Leave, txtAccountType6.Leave, txtAccountType7.Leave,
            txtAccountType8.Leave, txtAccountType9.Leave, txtAccountType10.Leave, txtAccountType11.Leave, txtAccountType12.Leave, txtAccountType13.Leave, txtAccountType14.Leave, txtAccountType15.Leave, txtAccountType16.Leave, txtAccountType17.Leave,
            txtAccountType18.Leave, txtAccountType19.Leave, txtAccountType20.Leave, txtAccountType21.Leave, txtAccountType22.Leave, txtAccountType23.Leave, txtAccountType24.Leave, txtAccountType25.Leave, txtAccountType26.Leave, txtAccountType27.Leave,
            txtAccountType28.Leave, txtAccountType29.Leave, txtAccountType30.Leave, txtAccountType31.Leave, txtAccountType32.Leave, txtAccountType33.Leave, txtAccountType34.Leave, txtAccountType35.Leave, txtAccountType36.Leave, txtAccountType37.Leave,
            txtAccountType38.Leave, txtAccountType39.Leave, txtAccountType40.Leave, txtAccountType41.Leave, txtAccountType42.Leave, txtAccountType43.Leave, txtAccountType44.Leave, txtAccountType45.Leave, txtAccountType46.Leave, txtAccountType47.Leave,
            txtAccountType48.Leave, txtAccountType49.Leave, txtAccountType50.Leave, txtAccountType51.Leave, txtAccountType52.Leave, txtAccountType53.Leave, txtAccountType54.Leave, txtAccountType55.Leave, txtAccountType56.Leave, txtAccountType57.Leave,
            txtAccountType58.Leave, txtAccountType59.Leave, txtAccountType60.Leave, txtAccountType61.Leave, txtAccountType62.Leave, txtAccountType63.Leave, txtAccountType64.Leave, txtAccountType65.Leave, txtAccountType66.Leave, txtAccountType67.Leave,
            txtAccountType68.Leave, txtAccountType69.Leave, txtAccountType70.Leave, txtAccountType71.Leave, txtAccountType72.Leave, txtAccountType73.Leave, txtAccountType74.Leave, txtAccountType75.Leave, txtAccountType76.Leave, txtAccountType77.Leave,
            txtAccountType78.Leave, txtAccountType79.Leave, txtAccountType80.Leave, txtAccountType81.Leave, txtAccountType82.Leave, txtAccountType83.Leave, txtAccountType84.Leave, txtAccountType85.Leave, txtAccountType86.Leave, txtAccountType87.Leave,
            txtAccountType88.Leave, txtAccountType89.Leave, txtAccountType90.Leave, txtAccountType91.Leave, txtAccountType92.Leave, txtAccountType93.Leave, txtAccountType94.Leave, txtAccountType95.Leave, txtAccountType96.Leave, txtAccountType97.Leave,
            txtAccountType98.Leave, txtAccountType99.Leave, txtAccountType100.Leave, txtAccountType101.Leave, txtAccountType102.Leave, txtAccountType103.Leave, txtAccountType104.Leave, txtAccountType105.Leave, txtAccountType106.Leave, txtAccountType107.Leave,
            txtAccountType108.Leave, txtAccountType109.Leave, txtAccountType110.Leave, txtAccountType111.Leave, txtAccountType112.Leave, txtAccountType113.Leave, txtAccountType114.Leave, txtAccountType115.Leave, txtAccountType116.Leave, txtAccountType117.Leave,
            txtAccountType118.Leave, txtAccountType119.Leave, txtAccountType120.Leave, txtAccountType121.Leave, txtAccountType122.Leave, txtAccountType123.Leave, txtAccountType124.Leave, txtAccountType125.Leave, txtAccountType126.Leave, txtAccountType127.Leave,
            txtAccountType128.Leave, txtAccountType129.Leave, txtAccountType130.Leave, txtAccountType131.Leave, txtAccountType132.Leave, txtAccountType133.Leave, txtAccountType134.Leave, txtAccountType135.Leave, txtAccountType136.Leave, txtAccountType137.Leave,
            txtAccountType138.Leave, txtAccountType139.Leave, txtAccountType140.Leave, txtAccountType141.Leave, txtAccountType142.Leave, txtAccountType143.Leave, txtAccountType144.Leave, txtAccountType145.Leave, txtAccountType146.Leave, txtAccountType147.Leave,
            txtAccountType148.Leave, txtAccountType149.Leave, txtAccountType150.Leave, txtAccountType151.Leave, txtAccountType152.Leave, txtAccountType153.Leave, txtAccountType154.Leave, txtAccountType155.Leave, txtAccountType156.Leave, txtAccountType157.Leave,
            txtAccountType158.Leave, txtAccountType159.Leave, txtAccountType160.Leave

        Dim strData As String
        Dim shoDataCheck As Long
        shoDataCheck = 0
        ' Uppercases the text first, so a lowercase "j" is accepted as "J".
        Sender.text = UCase(Sender.text)
        strData = Sender.text
        ' Only a single space is cleared. Two spaces stay as they are and are then rejected below.
        If strData = " " Then Sender.text = ""
        strData = Sender.text
        If strData = "J" Then shoDataCheck = 1
        If strData = "C" Then shoDataCheck = 1
        If strData = "P" Then shoDataCheck = 1
        If strData = "" Then shoDataCheck = 1
        ' Accepted values are exactly J, C, P or empty. Anything else shows the message, clears
        ' the box and puts focus back on it.
        If shoDataCheck = 0 Then
            MsgBox(Sender.Text & " is not a valid Choice - You can only use J, C, A, P, or leave blank.")
            Sender.text = ""
            Sender.Focus()
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Restores the default cursor and back colour that the MouseMove handler below changed.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As EventArgs) Handles cmdSave.MouseLeave, cmdReCalc.MouseLeave, CmdEasyView.MouseLeave, cmdCancel.MouseLeave, cmdNormalView.MouseLeave

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Sender.BackColor = p_clrBackColorDefault

    End Sub


    ''' <summary>
    ''' Shows the hand cursor and the hover colour while the mouse is over any of the five command
    ''' buttons.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdSave.MouseMove, cmdReCalc.MouseMove, CmdEasyView.MouseMove, cmdCancel.MouseMove, cmdNormalView.MouseMove


        Cursor.Current = System.Windows.Forms.Cursors.Hand

        Sender.backcolor = p_clrBackColorMove

    End Sub


    Private Sub CboDebtorPay_TextChanged(ByVal Sender As Object, ByVal e As EventArgs) Handles cboDebtorPay1.TextChanged, cboDebtorPay2.TextChanged,
        cboDebtorPay3.TextChanged, cboDebtorPay4.TextChanged, cboDebtorPay5.TextChanged, cboDebtorPay6.TextChanged, cboDebtorPay7.TextChanged,
        cboDebtorPay8.TextChanged, cboDebtorPay9.TextChanged, cboDebtorPay10.TextChanged, cboDebtorPay11.TextChanged, cboDebtorPay12.TextChanged,
        cboDebtorPay13.TextChanged, cboDebtorPay14.TextChanged, cboDebtorPay15.TextChanged, cboDebtorPay16.TextChanged, cboDebtorPay17.TextChanged,
        cboDebtorPay18.TextChanged, cboDebtorPay19.TextChanged, cboDebtorPay20.TextChanged, cboDebtorPay21.TextChanged, cboDebtorPay22.TextChanged,
        cboDebtorPay23.TextChanged, cboDebtorPay24.TextChanged, cboDebtorPay25.TextChanged, cboDebtorPay26.TextChanged, cboDebtorPay27.TextChanged,
        cboDebtorPay28.TextChanged, cboDebtorPay29.TextChanged, cboDebtorPay30.TextChanged, cboDebtorPay31.TextChanged, cboDebtorPay32.TextChanged,
        cboDebtorPay33.TextChanged, cboDebtorPay34.TextChanged, cboDebtorPay35.TextChanged, cboDebtorPay36.TextChanged, cboDebtorPay37.TextChanged,
        cboDebtorPay38.TextChanged, cboDebtorPay39.TextChanged, cboDebtorPay40.TextChanged, cboDebtorPay41.TextChanged, cboDebtorPay42.TextChanged,
        cboDebtorPay43.TextChanged, cboDebtorPay44.TextChanged, cboDebtorPay45.TextChanged, cboDebtorPay46.TextChanged, cboDebtorPay47.TextChanged,
        cboDebtorPay48.TextChanged, cboDebtorPay49.TextChanged, cboDebtorPay50.TextChanged, cboDebtorPay51.TextChanged, cboDebtorPay52.TextChanged,
        cboDebtorPay53.TextChanged, cboDebtorPay54.TextChanged, cboDebtorPay55.TextChanged, cboDebtorPay56.TextChanged, cboDebtorPay57.TextChanged,
        cboDebtorPay58.TextChanged, cboDebtorPay59.TextChanged, cboDebtorPay60.TextChanged, cboDebtorPay61.TextChanged, cboDebtorPay62.TextChanged,
        cboDebtorPay63.TextChanged, cboDebtorPay64.TextChanged, cboDebtorPay65.TextChanged, cboDebtorPay66.TextChanged, cboDebtorPay67.TextChanged,
        cboDebtorPay68.TextChanged, cboDebtorPay69.TextChanged, cboDebtorPay70.TextChanged, cboDebtorPay71.TextChanged, cboDebtorPay72.TextChanged,
        cboDebtorPay73.TextChanged, cboDebtorPay74.TextChanged, cboDebtorPay75.TextChanged, cboDebtorPay76.TextChanged, cboDebtorPay77.TextChanged,
        cboDebtorPay78.TextChanged, cboDebtorPay79.TextChanged, cboDebtorPay80.TextChanged, cboDebtorPay81.TextChanged, cboDebtorPay82.TextChanged,
        cboDebtorPay83.TextChanged, cboDebtorPay84.TextChanged, cboDebtorPay85.TextChanged, cboDebtorPay86.TextChanged, cboDebtorPay87.TextChanged,
        cboDebtorPay88.TextChanged, cboDebtorPay89.TextChanged, cboDebtorPay90.TextChanged, cboDebtorPay91.TextChanged, cboDebtorPay92.TextChanged,
        cboDebtorPay93.TextChanged, cboDebtorPay94.TextChanged, cboDebtorPay95.TextChanged, cboDebtorPay96.TextChanged, cboDebtorPay97.TextChanged,
        cboDebtorPay98.TextChanged, cboDebtorPay99.TextChanged, cboDebtorPay100.TextChanged, cboDebtorPay101.TextChanged, cboDebtorPay102.TextChanged,
        cboDebtorPay103.TextChanged, cboDebtorPay104.TextChanged, cboDebtorPay105.TextChanged, cboDebtorPay106.TextChanged, cboDebtorPay107.TextChanged,
        cboDebtorPay108.TextChanged, cboDebtorPay109.TextChanged, cboDebtorPay110.TextChanged, cboDebtorPay111.TextChanged, cboDebtorPay112.TextChanged,
        cboDebtorPay113.TextChanged, cboDebtorPay114.TextChanged, cboDebtorPay115.TextChanged, cboDebtorPay116.TextChanged, cboDebtorPay117.TextChanged,
        cboDebtorPay118.TextChanged, cboDebtorPay119.TextChanged, cboDebtorPay120.TextChanged, cboDebtorPay121.TextChanged, cboDebtorPay122.TextChanged,
        cboDebtorPay123.TextChanged, cboDebtorPay124.TextChanged, cboDebtorPay125.TextChanged, cboDebtorPay126.TextChanged, cboDebtorPay127.TextChanged,
        cboDebtorPay128.TextChanged, cboDebtorPay129.TextChanged, cboDebtorPay130.TextChanged, cboDebtorPay131.TextChanged, cboDebtorPay132.TextChanged,
        cboDebtorPay133.TextChanged, cboDebtorPay134.TextChanged, cboDebtorPay135.TextChanged, cboDebtorPay136.TextChanged, cboDebtorPay137.TextChanged,
        cboDebtorPay138.TextChanged, cboDebtorPay139.TextChanged, cboDebtorPay140.TextChanged, cboDebtorPay141.TextChanged, cboDebtorPay142.TextChanged,
        cboDebtorPay143.TextChanged, cboDebtorPay144.TextChanged, cboDebtorPay145.TextChanged, cboDebtorPay146.TextChanged, cboDebtorPay147.TextChanged,
        cboDebtorPay148.TextChanged, cboDebtorPay149.TextChanged, cboDebtorPay150.TextChanged, cboDebtorPay151.TextChanged, cboDebtorPay152.TextChanged,
        cboDebtorPay153.TextChanged, cboDebtorPay154.TextChanged, cboDebtorPay155.TextChanged, cboDebtorPay156.TextChanged, cboDebtorPay157.TextChanged,
        cboDebtorPay158.TextChanged, cboDebtorPay159.TextChanged, cboDebtorPay160.TextChanged

        ' While m_shoSkipCombo is 1, combo text changes leave the matching txtPaidBy box
        ' untouched.
        If m_shoSkipCombo = 1 Then Exit Sub

        Dim shoCount As Long
        Dim txtFields() As TextBox
        Dim cboFields() As ComboBox
        Dim strFieldNum As String

        txtFields = getControlArray(Me, "txtPaidBy")
        cboFields = getControlArray(Me, "cboDebtorPay")

        ' Gets the trailing row number from the control's name by trying 3, then 2, then 1
        ' characters. For cboDebtorPay7, "ay7" and "y7" both give Val 0, so "7" is used. For
        ' cboDebtorPay45, "y45" gives 0 and "45" gives 45. For cboDebtorPay120, "120" works on the
        ' first try.
        strFieldNum = Strings.Right(Sender.name, 3)
        If Val(strFieldNum) = 0 Then strFieldNum = Strings.Right(strFieldNum, 2)
        If Val(strFieldNum) = 0 Then strFieldNum = Strings.Right(strFieldNum, 1)

        shoCount = Val(strFieldNum)
        ' Subtracts 1 because getControlArray stores control n at position n-1. Clearing the combo
        ' therefore clears the txtPaidBy box on the same row.
        If cboFields(shoCount - 1).Text = "" Then txtFields(shoCount - 1).Text = ""

    End Sub


    ''' <summary>
    ''' Shows rows 1 to m_shoLastRecord in full, shows only the date of the next row, and hides
    ''' every later row. With 160 fields and a last record of 3, rows 1-3 are fully shown, row 4
    ''' shows its date only, and rows 5-160 are hidden.
    ''' </summary>
    Private Sub NormalView()
        Dim nCount As Long
        Dim txtDates() As TextBox
        Dim txtPayments() As TextBox
        Dim txtRebates() As TextBox
        Dim txtRecoveryFees() As TextBox
        Dim txtCreditorFees() As TextBox
        Dim txtCourtCosts() As TextBox

        txtDates = getControlArray(Me, "txtDate")
        txtPayments = getControlArray(Me, "txtPayment")
        txtRebates = getControlArray(Me, "txtRebate")
        txtRecoveryFees = getControlArray(Me, "txtRecoveryFees")
        txtCreditorFees = getControlArray(Me, "txtCreditorFees")
        txtCourtCosts = getControlArray(Me, "txtCourtCosts")

        ' nCount is the 0-based array position, so row numbers are nCount + 1 throughout this
        ' loop.
        For nCount = 0 To (m_shoTotalFields - 1)
            If nCount + 1 <= m_shoLastRecord Then
                txtDates(nCount).Visible = True
                txtPayments(nCount).Visible = True
                txtRebates(nCount).Visible = True
                txtRecoveryFees(nCount).Visible = True
                txtCreditorFees(nCount).Visible = True
                txtCourtCosts(nCount).Visible = True
                ' Makes the following row's date visible ahead of time, so the user can start the
                ' next entry.
                If nCount + 1 < m_shoTotalFields Then txtDates(nCount + 1).Visible = True
            End If
            If m_shoLastRecord < nCount + 1 Then
                txtPayments(nCount).Visible = False
                txtRebates(nCount).Visible = False
                txtRecoveryFees(nCount).Visible = False
                txtCreditorFees(nCount).Visible = False
                txtCourtCosts(nCount).Visible = False
                txtDates(nCount).Visible = False
                ' For the first row past the last record, the date box is turned back on after the
                ' row is hidden.
                If nCount + 1 = (m_shoLastRecord + 1) Then txtDates(nCount).Visible = True
            End If
        Next
        ' Runs after the loop, so it overrides it for the final row. With a last record of 159 of
        ' 160, the loop shows row 160's date, but this branch hides it again. The final row
        ' appears only once the last record reaches the total.
        If m_shoLastRecord < m_shoTotalFields Then
            txtDates(m_shoTotalFields - 1).Visible = False
            txtPayments(m_shoTotalFields - 1).Visible = False
            txtRebates(m_shoTotalFields - 1).Visible = False
            txtRecoveryFees(m_shoTotalFields - 1).Visible = False
            txtCreditorFees(m_shoTotalFields - 1).Visible = False
            txtCourtCosts(m_shoTotalFields - 1).Visible = False
        Else
            txtDates(m_shoTotalFields - 1).Visible = True
            txtPayments(m_shoTotalFields - 1).Visible = True
            txtRebates(m_shoTotalFields - 1).Visible = True
            txtRecoveryFees(m_shoTotalFields - 1).Visible = True
            txtCreditorFees(m_shoTotalFields - 1).Visible = True
            txtCourtCosts(m_shoTotalFields - 1).Visible = True
        End If

    End Sub


    ''' <summary>
    ''' Calls NormalView first so that visibility is reset before zero amounts are hidden. Date
    ''' boxes are never hidden here.
    ''' </summary>
    Private Sub EasyView()
        Dim nCount As Long
        Dim txtPayments() As TextBox
        Dim txtRebates() As TextBox
        Dim txtRecoveryFees() As TextBox
        Dim txtCreditorFees() As TextBox
        Dim txtCourtCosts() As TextBox

        NormalView()

        txtPayments = getControlArray(Me, "txtPayment")
        txtRebates = getControlArray(Me, "txtRebate")
        txtRecoveryFees = getControlArray(Me, "txtRecoveryFees")
        txtCreditorFees = getControlArray(Me, "txtCreditorFees")
        txtCourtCosts = getControlArray(Me, "txtCourtCosts")

        For nCount = 1 To m_shoTotalFields
            ' The test is an exact string match on "$0.00". A zero shown in any other text form,
            ' such as "0" or a different currency format, stays visible.
            If txtPayments(nCount - 1).Text = "$0.00" Then txtPayments(nCount - 1).Visible = False
            If txtRebates(nCount - 1).Text = "$0.00" Then txtRebates(nCount - 1).Visible = False
            If txtRecoveryFees(nCount - 1).Text = "$0.00" Then txtRecoveryFees(nCount - 1).Visible = False
            If txtCreditorFees(nCount - 1).Text = "$0.00" Then txtCreditorFees(nCount - 1).Visible = False
            If txtCourtCosts(nCount - 1).Text = "$0.00" Then txtCourtCosts(nCount - 1).Visible = False
        Next

    End Sub


    ''' <summary>
    ''' Rewrites bare TRUE and FALSE literals in m_strSQL as quoted strings, unless the selected
    ''' database is flagged as local. Each Do loop repeats until FindOutsideQuotes returns 0 for its
    ''' pattern.
    ''' </summary>
    Private Sub OnlineSQL()
        Dim lngPlace As Long

        ' A flag value of 1 means the SQL is left unchanged.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        Do
            lngPlace = FindOutsideQuotes(m_strSQL, "= TRUE")
            ' Splices around the match using its 1-based start. For "WHERE Paid = TRUE" (17
            ' characters), the match is at 12, Left keeps 11 characters, and Right keeps 17-12-5 =
            ' 0 characters, giving "WHERE Paid = 'TRUE'". The 5 is the pattern length 6 minus 1.
            If lngPlace > 0 Then m_strSQL = Strings.Left(m_strSQL, lngPlace - 1) + "= 'TRUE'" + Strings.Right(m_strSQL, Len(m_strSQL) - lngPlace - 5)
        Loop While lngPlace <> 0
        Do
            lngPlace = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngPlace > 0 Then m_strSQL = Strings.Left(m_strSQL, lngPlace - 1) + ", 'TRUE'" + Strings.Right(m_strSQL, Len(m_strSQL) - lngPlace - 5)
        Loop While lngPlace <> 0
        Do
            lngPlace = FindOutsideQuotes(m_strSQL, "= FALSE")
            ' The FALSE patterns are one character longer, so the Right count subtracts 6 instead
            ' of 5.
            If lngPlace > 0 Then m_strSQL = Strings.Left(m_strSQL, lngPlace - 1) + "= 'FALSE'" + Strings.Right(m_strSQL, Len(m_strSQL) - lngPlace - 6)
        Loop While lngPlace <> 0
        Do
            lngPlace = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngPlace > 0 Then m_strSQL = Strings.Left(m_strSQL, lngPlace - 1) + ", 'FALSE'" + Strings.Right(m_strSQL, Len(m_strSQL) - lngPlace - 6)
        Loop While lngPlace <> 0
        Do
            lngPlace = FindOutsideQuotes(m_strSQL, "<> FALSE")
            ' "<> FALSE" is 8 characters, hence the subtraction of 7.
            If lngPlace > 0 Then m_strSQL = Strings.Left(m_strSQL, lngPlace - 1) + "<> 'FALSE'" + Strings.Right(m_strSQL, Len(m_strSQL) - lngPlace - 7)
        Loop While lngPlace <> 0

    End Sub


    ''' <summary>
    ''' Opens m_Connection if it is not already usable, retrying on failure.
    ''' </summary>
    Private Sub GetConnection()
        ' Static, and reset after each successful open. Only the first nine failures in a row
        ' retry silently. After that, every failure asks the user.
        Static shoCount As Short

        On Error GoTo LabelError

        ' A Broken connection is closed first, so that the Closed check below reopens it.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        shoCount = 0
        Exit Sub

LabelError:
        shoCount = shoCount + 1
        ' Resume runs the failing statement again immediately, with no delay between attempts.
        If shoCount < 10 Then Resume
        Cursor.Current = System.Windows.Forms.Cursors.Default
        ' From the tenth consecutive failure on, the user chooses between retrying and closing the
        ' form.
        If MsgBox("Your local server is busy. Do you want to try to reconnect?",
        MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            ' The No branch sets the exit flags and closes the form. Control then returns to the
            ' caller with the connection still not open.
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Follows the same Broken, Closed and retry steps as GetConnection, but for m_ConnectionDB1.
    ''' Its Static counter is separate from the other routines' counters, and it does not reset the
    ''' cursor on success.
    ''' </summary>
    Private Sub GetConnectionDB1()
        Static shoCount As Short

        On Error GoTo LabelError

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.Open()
        End If

        shoCount = 0
        Exit Sub
LabelError:
        shoCount = shoCount + 1
        ' After nine silent retries, each further failure prompts, because the counter is only
        ' reset after a successful open.
        If shoCount < 10 Then Resume
        Cursor.Current = System.Windows.Forms.Cursors.Default
        If MsgBox("Online server is busy. Do you want to try to reconnect?",
        MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            ' The No path sets p_shoSkipShutDown here, along with m_shoWhereToGo = 0, before
            ' closing the form.
            p_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-or-retry routine for m_ConnectionDB2, with its own Static failure counter.
    ''' </summary>
    Private Sub GetConnectionDB2()
        Static shoCount As Short

        On Error GoTo LabelError

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.Open()
        End If

        shoCount = 0
        Exit Sub

LabelError:
        shoCount = shoCount + 1
        If shoCount < 10 Then Resume
        Cursor.Current = System.Windows.Forms.Cursors.Default
        If MsgBox("Online server is busy. Do you want to try to reconnect?",
        MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-or-retry routine for m_ConnectionDB3, with its own Static failure counter.
    ''' </summary>
    Private Sub GetConnectionDB3()
        Static shoCount As Short

        On Error GoTo LabelError

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.Open()
        End If

        shoCount = 0
        Exit Sub
LabelError:
        shoCount = shoCount + 1
        If shoCount < 10 Then Resume
        Cursor.Current = System.Windows.Forms.Cursors.Default
        If MsgBox("Online server is busy. Do you want to try to reconnect?",
        MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-or-retry routine for m_ConnectionDB4, with its own Static failure counter.
    ''' </summary>
    Private Sub GetConnectionDB4()
        Static shoCount As Short

        On Error GoTo LabelError

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.Open()
        End If

        shoCount = 0
        Exit Sub
LabelError:
        shoCount = shoCount + 1
        If shoCount < 10 Then Resume
        Cursor.Current = System.Windows.Forms.Cursors.Default
        If MsgBox("Online server is busy. Do you want to try to reconnect?",
        MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub

    ''' <summary>
    ''' Same open-or-retry routine for m_ConnectionDB5, with its own Static failure counter.
    ''' </summary>
    Private Sub GetConnectionDB5()
        Static shoCount As Short

        On Error GoTo LabelError

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.Open()
        End If

        shoCount = 0
        Exit Sub
LabelError:
        shoCount = shoCount + 1
        If shoCount < 10 Then Resume
        Cursor.Current = System.Windows.Forms.Cursors.Default
        If MsgBox("Online server is busy. Do you want to try to reconnect?",
        MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub


    ''' <summary>
    ''' Same open-or-retry routine for m_ConnectionW. Like GetConnection, it also restores the
    ''' default cursor after a successful open.
    ''' </summary>
    Private Sub GetConnectionW()
        Static shoCount As Short

        On Error GoTo LabelError

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        shoCount = 0
        Exit Sub

LabelError:
        shoCount = shoCount + 1
        If shoCount < 10 Then Resume
        Cursor.Current = System.Windows.Forms.Cursors.Default
        If MsgBox("Your local server is busy (W). Do you want to try to reconnect?",
        MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Server Busy - Retry?") = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Resume
        End If

    End Sub


    ''' <summary>
    ''' Closes each of the seven connections that is Open or Broken. Connections already Closed are
    ''' skipped, so calling this twice is harmless. States other than Open or Broken are left as
    ''' they are.
    ''' </summary>
    Private Sub CloseConnections()

        If m_Connection.State = ConnectionState.Open Or _
           m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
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


    ''' <summary>
    ''' When any of the three original-fee boxes loses focus, this validates that box and
    ''' recalculates their total into txtOJCFees.
    ''' </summary>
    Private Sub CreditorFees_Leave(sender As Object, e As EventArgs) Handles txtCreditorFeesOriginal.Leave,
        txtAttorneyFeesOriginal.Leave, txtPreJudgmentInterestOriginal.Leave

        Dim decFields(3) As Decimal

        ' Reset on every call, so m_shoGotError reflects only the most recent validation.
        m_shoGotError = 0

        ' Empty boxes are filled with "$0.00" before the CDec calls below, so CDec does not see an
        ' empty string.
        If txtCreditorFeesOriginal.Text = "" Then txtCreditorFeesOriginal.Text = "$0.00"
        If txtAttorneyFeesOriginal.Text = "" Then txtAttorneyFeesOriginal.Text = "$0.00"
        If txtPreJudgmentInterestOriginal.Text = "" Then txtPreJudgmentInterestOriginal.Text = "$0.00"
        ' Only the box that raised the event is checked with IsNumeric. VB's IsNumeric accepts
        ' currency-formatted text such as "$1,250.00".
        If IsNumeric(sender.Text) Then
            decFields(1) = CDec(txtCreditorFeesOriginal.Text)
            decFields(2) = CDec(txtAttorneyFeesOriginal.Text)
            decFields(3) = CDec(txtPreJudgmentInterestOriginal.Text)
            ' Element 0 of the array is unused, and element 1 is reused to hold the total. For
            ' example, 100 + 50 + 25.50 puts "$175.50" in txtOJCFees under a dollar currency
            ' culture.
            decFields(1) = decFields(1) + decFields(2) + decFields(3)
            txtOJCFees.Text = FormatCurrency(decFields(1))
            ' The sender is reformatted only after the total is computed, so the sum uses the
            ' value as typed.
            sender.text = FormatCurrency(sender.text)
        Else
            MsgBox(sender.Text & " is not a valid currency")
            ' On invalid input, the flag is set and the box is cleared and refocused. The next
            ' time it loses focus, the empty text becomes "$0.00".
            m_shoGotError = 1
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Builds an array of exactly 160 entries for controls numbered 1 to 160, with control i stored
    ''' at position i-1. A Nothing returned by getControlFromName is still added, which keeps every
    ''' later position aligned. The array's element type is taken from the last non-Nothing control
    ''' found. The arrays are rebuilt on every call, including each TextChanged event above.
    ''' </summary>
    Public Shared Function getControlArray(frm As Form, controlName As String, Optional separator As String = "") As Array
        Dim i As Short
        Dim colControls As New ArrayList
        Dim ctrlType As Type = Nothing
        Dim ctrl As Control = New Control
        For i = 1 To 160
            Dim temp As Control = getControlFromName(frm, controlName, i, separator)
            If temp IsNot Nothing Then
                ctrlType = temp.GetType
            End If
            colControls.Add(temp)
        Next
        Return colControls.ToArray(ctrlType)
    End Function

    ''' <summary>
    ''' Unlike getControlArray, this numbers controls from 0 and sizes the array from the highest
    ''' index actually found. Its element type is Control, so numbered controls of different types
    ''' can share one array.
    ''' </summary>
    Public Shared Function GetMixedControlArray(ByVal frm As Form, ByVal controlName As String, Optional separator As String = "") As Control()
        Dim ctrl As Control
        Dim strName As String
        Dim index As Short
        Dim lastIndex As Short = -1
        ' Loop through the form controls to obtain the maximum index value for controls named controlName + separator + index:
        For Each ctrl In frm.Controls
            ' The comparison is case-insensitive, and an IndexOf result of 0 means the name starts
            ' with controlName plus separator. Only the form's direct child controls are scanned.
            index = ctrl.Name.ToLower.IndexOf(controlName.ToLower & separator)
            If index = 0 Then
                ' the name starts with controlName + separator; get the index value
                strName = ctrl.Name.Substring((controlName & separator).Length)
                If IsInteger(strName) Then
                    If Val(strName) > lastIndex Then lastIndex = Val(strName)
                End If
            End If
        Next
        Dim CArray As New ArrayList
        Dim i As Short
        ' If no name matched, lastIndex stays -1 and an empty Control array is returned. If
        ' controls numbered 0 and 3 exist, positions 0 to 3 are all filled from
        ' getControlFromName, including the gaps at 1 and 2.
        If lastIndex > -1 Then
            For i = 0 To lastIndex
                CArray.Add(getControlFromName(frm, controlName, i, separator))
            Next
        End If
        Return CArray.ToArray(GetType(Control))
    End Function

End Class
