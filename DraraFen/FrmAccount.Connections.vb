' Holds part of the account form's code: quote doubling for debtor text fields, connection openers
' that retry silently and then ask the user, handlers that recolor verified addresses, switches
' that enable and disable the creditor panel, and the Next button that moves to another contact
' row. The openers share one shape: each keeps its own Static failure count and reopens its own
' form-level connection. On a No answer, an opener sets the form's exit flags and closes the form.
' CmdNext_Click ties much of the form together: it saves, writes the history row of the account
' being left, switches p_shoDataBase, clears and disables the panels, then reloads through
' DoOnLoad and DoOnShown.
Imports System.Data.SqlClient
Imports System.Math
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Security.Cryptography
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote in six debtor fields in place, the same doubling CmdNext_Click
    ''' applies before putting text inside a quoted SQL literal. It is not idempotent: a second call
    ''' on the same values doubles again, so O'Neil becomes O''Neil and then O''''Neil, and it
    ''' belongs once per fresh set of values.
    ''' </summary>
    Private Sub CheckDebtors()
        ' The court name falls back to the trimmed mail name before any doubling, so it is doubled
        ' once below from raw text; if this copy came after the mail-name block, the copy would be
        ' doubled twice. The copy is trimmed, while m_strD_MAILNAME itself keeps its spaces.
        If Trim(m_strD_Name4Court) = "" Then m_strD_Name4Court = Trim(m_strD_MAILNAME)
        Dim SearchString As String = m_strD_MAILNAME
        ' A field with no quote is left untouched; InStr also returns 0 for an empty field, so
        ' empty values skip the loop.
        If InStr(SearchString, "'") > 0 Then
            Dim ResultString As String = ""
            Dim SourceString As String = SearchString
            Dim ChangeString As String
            Dim I As Long
            ' Walks one character at a time with the one-based Mid and emits an extra quote before
            ' each quote found, so A'B becomes A''B.
            For I = 1 To Len(SourceString)
                ChangeString = Mid(SourceString, I, 1)
                If ChangeString = "'" Then ResultString = ResultString & "'"
                ResultString = ResultString & ChangeString
            Next
            m_strD_MAILNAME = ResultString
        End If

        ' The same doubling follows for the court name, address, city, state and zip, each written
        ' back to its own field.
        SearchString = m_strD_Name4Court
        If InStr(SearchString, "'") > 0 Then
            Dim ResultString As String = ""
            Dim SourceString As String = SearchString
            Dim ChangeString As String
            Dim I As Long
            For I = 1 To Len(SourceString)
                ChangeString = Mid(SourceString, I, 1)
                If ChangeString = "'" Then ResultString = ResultString & "'"
                ResultString = ResultString & ChangeString
            Next
            m_strD_Name4Court = ResultString
        End If

        SearchString = m_strD_ADDRESS
        If InStr(SearchString, "'") > 0 Then
            Dim ResultString As String = ""
            Dim SourceString As String = SearchString
            Dim ChangeString As String
            Dim I As Long
            For I = 1 To Len(SourceString)
                ChangeString = Mid(SourceString, I, 1)
                If ChangeString = "'" Then ResultString = ResultString & "'"
                ResultString = ResultString & ChangeString
            Next
            m_strD_ADDRESS = ResultString
        End If

        SearchString = m_strD_CITY
        If InStr(SearchString, "'") > 0 Then
            Dim ResultString As String = ""
            Dim SourceString As String = SearchString
            Dim ChangeString As String
            Dim I As Long
            For I = 1 To Len(SourceString)
                ChangeString = Mid(SourceString, I, 1)
                If ChangeString = "'" Then ResultString = ResultString & "'"
                ResultString = ResultString & ChangeString
            Next
            m_strD_CITY = ResultString
        End If

        SearchString = m_strD_State
        If InStr(SearchString, "'") > 0 Then
            Dim ResultString As String = ""
            Dim SourceString As String = SearchString
            Dim ChangeString As String
            Dim I As Long
            For I = 1 To Len(SourceString)
                ChangeString = Mid(SourceString, I, 1)
                If ChangeString = "'" Then ResultString = ResultString & "'"
                ResultString = ResultString & ChangeString
            Next
            m_strD_State = ResultString
        End If

        SearchString = m_strD_Zip
        If InStr(SearchString, "'") > 0 Then
            Dim ResultString As String = ""
            Dim SourceString As String = SearchString
            Dim ChangeString As String
            Dim I As Long
            For I = 1 To Len(SourceString)
                ChangeString = Mid(SourceString, I, 1)
                If ChangeString = "'" Then ResultString = ResultString & "'"
                ResultString = ResultString & ChangeString
            Next
            m_strD_Zip = ResultString
        End If
    End Sub

    ''' <summary>
    ''' Opens m_Connection, retrying through On Error and Resume; Resume re-executes the statement
    ''' that failed rather than restarting the sub.
    ''' </summary>
    Private Sub GetConnection()

        '>>>>>>>>try to connect...else popup msgbos and wait<<<<<<<<<
        '>>>>>>>>if msgbox retry chosen restart sub else end<<<<<<<<<
        On Error GoTo L0
        ' Static keeps the count across Resume; a successful open resets it, so each run of
        ' errors gets its silent retries before the prompt.
        Static intAttempts As Int16
        ' A connection in state 3 is closed first, and the open is attempted only when the state
        ' reads 0. A connection in any other state is left as it is, and the sub returns as a
        ' success.
        If m_Connection.State = 3 Then
            m_Connection.Close()
        End If
        If m_Connection.State = 0 Then
            m_Connection.Open()
        End If
        Cursor.Current = Cursors.Default
        intAttempts = 0
        Exit Sub

L0:
        ' Failures 1 to 9 resume silently, and the tenth raises the prompt. A Yes answer resumes
        ' with the count still at 10, so every later failure, now 11, 12 and so on, prompts at
        ' once until an open succeeds and zeroes the count.
        intAttempts = intAttempts + 1
        If intAttempts < 10 Then Resume
        Cursor.Current = Cursors.Default
        Dim strPrompt As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim mstTitler As String = "Server Busy - Retry?"
        ' The silent retries before this prompt run back to back, with no pause between attempts.
        Dim msgboxresult As MsgBoxResult = MsgBox(strPrompt, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, mstTitler)
        If msgboxresult = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            ' These flags are set before Me.Close, so they already hold their values when closing
            ' begins. Exit Sub then returns to the caller with the connection still not opened.
            m_shoWhereToGo = 0
            m_shoSkipUpdate = 1
            Me.Close()
            Exit Sub
        Else
            ' The wait cursor shows during the retried attempt, and a later success resets it to
            ' the default.
            Cursor.Current = Cursors.WaitCursor
            Resume

        End If

    End Sub

    ''' <summary>
    ''' Same retry shape as GetConnection, applied to m_Connection3. Its Static count is separate,
    ''' so failures here never touch GetConnection's count.
    ''' </summary>
    Private Sub GetConnection3()

        '>>>>>>>>try to connect...else popup msgbos and wait<<<<<<<<<
        '>>>>>>>>if msgbox retry chosen restart sub else end<<<<<<<<<

        On Error GoTo L0
        Static intAttempts As Int16
        If m_Connection3.State = 3 Then
            m_Connection3.Close()
        End If
        If m_Connection3.State = 0 Then
            m_Connection3.Open()
        End If
        Cursor.Current = Cursors.Default
        intAttempts = 0
        Exit Sub

L0:
        intAttempts = intAttempts + 1
        If intAttempts < 10 Then Resume
        Cursor.Current = Cursors.Default
        Dim strPrompt As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim mstTitler As String = "Server Busy - Retry?"
        Dim msgboxresult As MsgBoxResult = MsgBox(strPrompt, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, mstTitler)
        If msgboxresult = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipUpdate = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume

        End If

    End Sub

    ''' <summary>
    ''' Same retry shape for m_Connection7, except that success leaves Cursor.Current unchanged,
    ''' including a wait cursor set after a Yes answer.
    ''' </summary>
    Private Sub GetConnection7()
        On Error GoTo L0
        Static intAttempts As Int16
        If m_Connection7.State = 3 Then
            m_Connection7.Close()
        End If
        If m_Connection7.State = 0 Then
            m_Connection7.Open()
        End If
        intAttempts = 0
        Exit Sub
L0:
        intAttempts = intAttempts + 1
        If intAttempts < 10 Then Resume
        Cursor.Current = Cursors.Default
        Dim strPrompt As String = "Local server is busy. Do you want to try to reconnect?"
        Dim mstTitler As String = "Server Busy - Retry?"
        Dim msgboxresult As MsgBoxResult = MsgBox(strPrompt, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, mstTitler)
        If msgboxresult = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipUpdate = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume

        End If
    End Sub

    ''' <summary>
    ''' Same as GetConnection7 for m_Connection7A, again leaving Cursor.Current unchanged on
    ''' success.
    ''' </summary>
    Private Sub GetConnection7A()
        On Error GoTo L0
        Static intAttempts As Int16
        If m_Connection7A.State = 3 Then
            m_Connection7A.Close()
        End If
        If m_Connection7A.State = 0 Then
            m_Connection7A.Open()
        End If
        intAttempts = 0
        Exit Sub

L0:
        intAttempts = intAttempts + 1
        If intAttempts < 10 Then Resume
        Cursor.Current = Cursors.Default
        Dim strPrompt As String = "Local server is busy. Do you want to try to reconnect?"
        Dim mstTitler As String = "Server Busy - Retry?"
        Dim msgboxresult As MsgBoxResult = MsgBox(strPrompt, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, mstTitler)
        If msgboxresult = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipUpdate = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume

        End If
    End Sub

    ''' <summary>
    ''' Same retry shape for m_ConnectionH; only its closing message names the (H) database.
    ''' </summary>
    Private Sub GetConnectionH()

        '>>>>>>>>try to connect...else popup msgbos and wait<<<<<<<<<
        '>>>>>>>>if msgbox retry chosen restart sub else end<<<<<<<<<

        On Error GoTo L0
        Static intAttempts As Int16
        If m_ConnectionH.State = 3 Then
            m_ConnectionH.Close()
        End If
        If m_ConnectionH.State = 0 Then
            m_ConnectionH.Open()
        End If
        Cursor.Current = Cursors.Default
        intAttempts = 0
        Exit Sub

L0:
        intAttempts = intAttempts + 1
        If intAttempts < 10 Then Resume
        Cursor.Current = Cursors.Default
        Dim strPrompt As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim mstTitler As String = "Server Busy - Retry?"
        Dim msgboxresult As MsgBoxResult = MsgBox(strPrompt, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, mstTitler)
        If msgboxresult = vbNo Then
            MsgBox("You have failed to connect to your (H) database. DraraFen will now close.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipUpdate = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume

        End If

    End Sub

    ''' <summary>
    ''' Same retry shape for m_ConnectionM, with its own Static counter.
    ''' </summary>
    Private Sub GetConnectionM()

        '>>>>>>>>try to connect...else popup msgbos and wait<<<<<<<<<
        '>>>>>>>>if msgbox retry chosen restart sub else end<<<<<<<<<

        On Error GoTo L0
        Static intAttempts As Int16
        If m_ConnectionM.State = 3 Then
            m_ConnectionM.Close()
        End If
        If m_ConnectionM.State = 0 Then
            m_ConnectionM.Open()
        End If
        Cursor.Current = Cursors.Default
        intAttempts = 0
        Exit Sub

L0:
        intAttempts = intAttempts + 1
        If intAttempts < 10 Then Resume
        Cursor.Current = Cursors.Default
        Dim strPrompt As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim mstTitler As String = "Server Busy - Retry?"
        Dim msgboxresult As MsgBoxResult = MsgBox(strPrompt, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, mstTitler)
        If msgboxresult = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipUpdate = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume

        End If

    End Sub

    ''' <summary>
    ''' Same retry shape for m_ConnectionW, with its own Static counter.
    ''' </summary>
    Private Sub GetConnectionW()

        '>>>>>>>>try to connect...else popup msgbos and wait<<<<<<<<<
        '>>>>>>>>if msgbox retry chosen restart sub else end<<<<<<<<<

        On Error GoTo L0
        Static intAttempts As Int16
        If m_ConnectionW.State = 3 Then
            m_ConnectionW.Close()
        End If
        If m_ConnectionW.State = 0 Then
            m_ConnectionW.Open()
        End If
        Cursor.Current = Cursors.Default
        intAttempts = 0
        Exit Sub

L0:
        intAttempts = intAttempts + 1
        If intAttempts < 10 Then Resume
        Cursor.Current = Cursors.Default
        Dim strPrompt As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim mstTitler As String = "Server Busy - Retry?"
        Dim msgboxresult As MsgBoxResult = MsgBox(strPrompt, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, mstTitler)
        If msgboxresult = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipUpdate = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume

        End If

    End Sub

    ''' <summary>
    ''' Same retry shape for m_ConnectionZ, with its own Static counter.
    ''' </summary>
    Private Sub GetConnectionZ()

        '>>>>>>>>try to connect...else popup msgbos and wait<<<<<<<<<
        '>>>>>>>>if msgbox retry chosen restart sub else end<<<<<<<<<

        On Error GoTo L0
        Static intAttempts As Int16
        If m_ConnectionZ.State = 3 Then
            m_ConnectionZ.Close()
        End If
        If m_ConnectionZ.State = 0 Then
            m_ConnectionZ.Open()
        End If
        Cursor.Current = Cursors.Default
        intAttempts = 0
        Exit Sub

L0:
        intAttempts = intAttempts + 1
        If intAttempts < 10 Then Resume
        Cursor.Current = Cursors.Default
        Dim strPrompt As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim mstTitler As String = "Server Busy - Retry?"
        Dim msgboxresult As MsgBoxResult = MsgBox(strPrompt, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, mstTitler)
        If msgboxresult = vbNo Then
            MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            m_shoWhereToGo = 0
            m_shoSkipUpdate = 1
            Me.Close()
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume

        End If

    End Sub


    ''' <summary>
    ''' Recolors the debtor 1 address boxes when the verified box changes and marks debtor 1 as
    ''' changed. It acts when m_shoFromTypeChange is 0 or when an ID number is present, since any
    ''' non-empty text compares greater than "". A change made while m_shoFromTypeChange is set and
    ''' the ID box is empty neither recolors nor flags.
    ''' </summary>
    Private Sub ChkVerifiedAddress1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVerifiedAddress1.CheckedChanged

        If m_shoFromTypeChange = 0 Or txtIdNumber1.Text > "" Then
            If chkVerifiedAddress1.Checked = True Then
                ' txtAddress_Date1 and txtBackColor act as color sources: a verified address
                ' copies the first one's back color, and an unverified one copies the second's.
                txtD_ADDRESS1.BackColor = txtAddress_Date1.BackColor
                txtD_CITY1.BackColor = txtAddress_Date1.BackColor
                txtD_State1.BackColor = txtAddress_Date1.BackColor
                txtD_Zip1.BackColor = txtAddress_Date1.BackColor
            Else
                txtD_ADDRESS1.BackColor = txtBackColor.BackColor
                txtD_CITY1.BackColor = txtBackColor.BackColor
                txtD_State1.BackColor = txtBackColor.BackColor
                txtD_Zip1.BackColor = txtBackColor.BackColor
            End If
            ' Set for both checking and clearing the box, since either toggle is an edit to debtor
            ' 1.
            m_shoDebtor1Changed = 1
        End If

    End Sub

    ''' <summary>
    ''' Debtor 2's counterpart, gated on txtIdNumber2 and setting m_shoDebtor2Changed.
    ''' </summary>
    Private Sub ChkVerifiedAddress2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVerifiedAddress2.CheckedChanged

        If m_shoFromTypeChange = 0 Or txtIdNumber2.Text > "" Then
            If chkVerifiedAddress2.Checked = True Then
                ' Debtor 2's verified color also comes from txtAddress_Date1, the same source
                ' debtor 1 uses, so both panels show one verified color.
                txtD_ADDRESS2.BackColor = txtAddress_Date1.BackColor
                txtD_CITY2.BackColor = txtAddress_Date1.BackColor
                txtD_State2.BackColor = txtAddress_Date1.BackColor
                txtD_Zip2.BackColor = txtAddress_Date1.BackColor
            Else
                txtD_ADDRESS2.BackColor = txtBackColor.BackColor
                txtD_CITY2.BackColor = txtBackColor.BackColor
                txtD_State2.BackColor = txtBackColor.BackColor
                txtD_Zip2.BackColor = txtBackColor.BackColor
            End If
            m_shoDebtor2Changed = 1
        End If
    End Sub

    ''' <summary>
    ''' Greys out the creditor 1 panel. ReadOnly is cleared on its text boxes at the same time, so
    ''' when EnableCreditor1 turns Enabled back on, which it does without touching ReadOnly, those
    ''' boxes are editable.
    ''' </summary>
    Private Sub DisableCreditor1()

        TxtUserName.Enabled = False
        txtCPassword.Enabled = False
        rdoNoUpdates1.Enabled = False
        rdoMonthlyUpdates1.Enabled = False
        rdoQuarterlyUpdates1.Enabled = False
        rdoBiAnnualUpdates1.Enabled = False
        rdoAnnualUpdates1.Enabled = False
        chkCreditorMarked1.Enabled = False
        chkUpLowC1.Enabled = False
        txtC_CreditorsIDName1.Enabled = False
        txtC_PrimaryLastName1.Enabled = False
        txtC_PrimaryFirstName1.Enabled = False
        txtC_PrimaryMailname11.Enabled = False
        txtC_PrimaryMailname21.Enabled = False
        txtC_PrimaryEmail1.Enabled = False
        txtC_PrimaryPhone11.Enabled = False
        txtC_PrimaryPhone21.Enabled = False
        txtC_PrimaryAddress11.Enabled = False
        txtC_PrimaryAddress21.Enabled = False
        txtC_PrimaryCity1.Enabled = False
        txtC_PrimaryState1.Enabled = False
        txtC_PrimaryZip1.Enabled = False
        txtC_PrimarySSN1.Enabled = False
        txtC_PrimaryDOB1.Enabled = False
        txtCreditorOther1.Enabled = False
        txtCreditorID1.Enabled = False
        txtPrincipalPerC1.Enabled = False
        txtOJCFeesPerC1.Enabled = False
        txtCostsPerC1.Enabled = False

        ' Radio buttons and check boxes have no ReadOnly property, so only the text boxes appear
        ' in this second list.
        TxtUserName.ReadOnly = False
        txtCPassword.ReadOnly = False
        txtC_CreditorsIDName1.ReadOnly = False
        txtC_PrimaryLastName1.ReadOnly = False
        txtC_PrimaryFirstName1.ReadOnly = False
        txtC_PrimaryMailname11.ReadOnly = False
        txtC_PrimaryMailname21.ReadOnly = False
        txtC_PrimaryEmail1.ReadOnly = False
        txtC_PrimaryPhone11.ReadOnly = False
        txtC_PrimaryPhone21.ReadOnly = False
        txtC_PrimaryAddress11.ReadOnly = False
        txtC_PrimaryAddress21.ReadOnly = False
        txtC_PrimaryCity1.ReadOnly = False
        txtC_PrimaryState1.ReadOnly = False
        txtC_PrimaryZip1.ReadOnly = False
        txtC_PrimarySSN1.ReadOnly = False
        txtC_PrimaryDOB1.ReadOnly = False
        txtPrincipalPerC1.ReadOnly = False
        txtOJCFeesPerC1.ReadOnly = False
        txtCostsPerC1.ReadOnly = False
        txtCreditorOther1.ReadOnly = False

    End Sub

    ''' <summary>
    ''' Turns Enabled back on for each control that DisableCreditor1 turns off, and touches nothing
    ''' else.
    ''' </summary>
    Private Sub EnableCreditor1()

        ' allow user to enable creditor - many times i was thinking the screen was stuck if i expected a pop up and it was supposed to be disabled

        TxtUserName.Enabled = True
        txtCPassword.Enabled = True
        rdoNoUpdates1.Enabled = True
        rdoMonthlyUpdates1.Enabled = True
        rdoQuarterlyUpdates1.Enabled = True
        rdoBiAnnualUpdates1.Enabled = True
        rdoAnnualUpdates1.Enabled = True
        chkCreditorMarked1.Enabled = True
        chkUpLowC1.Enabled = True
        txtC_CreditorsIDName1.Enabled = True
        txtC_PrimaryLastName1.Enabled = True
        txtC_PrimaryFirstName1.Enabled = True
        txtC_PrimaryMailname11.Enabled = True
        txtC_PrimaryMailname21.Enabled = True
        txtC_PrimaryEmail1.Enabled = True
        txtC_PrimaryPhone11.Enabled = True
        txtC_PrimaryPhone21.Enabled = True
        txtC_PrimaryAddress11.Enabled = True
        txtC_PrimaryAddress21.Enabled = True
        txtC_PrimaryCity1.Enabled = True
        txtC_PrimaryState1.Enabled = True
        txtC_PrimaryZip1.Enabled = True
        txtC_PrimarySSN1.Enabled = True
        txtC_PrimaryDOB1.Enabled = True
        txtCreditorOther1.Enabled = True
        txtCreditorID1.Enabled = True
        txtPrincipalPerC1.Enabled = True
        txtOJCFeesPerC1.Enabled = True
        txtCostsPerC1.Enabled = True

    End Sub

    ''' <summary>
    ''' Moves the form to another row of m_recSelectContact, either the next row or a typed
    ''' one-based record number. The order matters: save and close the current account, write its
    ''' history row, switch p_shoDataBase, clear the panels, and only then load the new row.
    ''' </summary>
    Private Sub CmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        Dim shoGoTo As Short
        ' txtNextNumber is one-based. Val reads leading digits, so "12abc" gives 12, and text
        ' with no leading digits gives 0.
        If txtNextNumber.Text > "" Then
            ' An out-of-range number, such as 0 or one past the row count, leaves shoGoTo at 0, so
            ' the click falls back to a plain Next. Assigning Val's Double to a Short rounds half
            ' to even: 2.7 goes to record 3, and 2.5 to record 2.
            If Val(txtNextNumber.Text) > 0 And Val(txtNextNumber.Text) <= m_recSelectContact.Rows.Count Then
                shoGoTo = Val(txtNextNumber.Text)
            End If
        End If
        ' The box is emptied whether or not its number was used.
        txtNextNumber.Text = ""

        ' m_shoRowNumber is zero-based, so with 5 rows index 4 is the last and the click does
        ' nothing, not even a save. This return comes before any flag is set or button
        ' disabled, so nothing needs undoing. A typed record number skips this check.
        If shoGoTo = 0 And m_shoRowNumber = m_recSelectContact.Rows.Count - 1 Then Exit Sub

        ' Held at 1 across all the calls below and reset to 0 just before the cursor is restored.
        m_shoQuickCollect = 1
        TbcMain.SelectTab(0)

        Cursor.Current = Cursors.WaitCursor
        DisableButtons()
        ' The save happens only while chkSaveOnNext is checked. The box is then re-checked, so
        ' unchecking it skips the save for this one move only.
        If chkSaveOnNext.Checked = True Then
            SaveAll()
        End If

        chkSaveOnNext.Checked = True

        If shoGoTo > 0 Then
            m_shoRowNumber = shoGoTo - 1
        Else
            m_shoRowNumber = m_shoRowNumber + 1
        End If
        ' From here p_strAccountNumber names the new account, while lblAccountNumber, used in the
        ' history update below, still shows the account being left.
        p_strAccountNumber = Trim(m_recSelectContact.Rows(m_shoRowNumber).Item("AccountNo").ToString)
        Dim dataOnline As String
        dataOnline = Trim(m_recSelectContact.Rows(m_shoRowNumber).Item("strDatabase").ToString)
        ' An empty strDatabase becomes "3" only for the Brisanix company doing a manual quick
        ' collect. Otherwise an empty value becomes 0 through Val below.
        If p_strCompanyID = p_strBrisanixID And dataOnline = "" Then

            If p_shoBrisanixDoingManualQuickCollect = 1 Then
                dataOnline = "3"
            End If
        End If


        ' Both flags stay at 1 through DoOnClose and all the clears, and return to 0 just before
        ' DoOnLoad.
        m_shoOnShow = 1
        m_shoSkipGarnishee = 1

        DoOnClose()
        ResetPickers()

        txtInterestDate.Enabled = True
        txtAmount.Enabled = True
        txtAPR.Enabled = True
        txtCreditorFees.Enabled = True
        txtAttorneyFees.Enabled = True
        txtPreJudgmentInterest.Enabled = True
        txtCourtCost.Enabled = True
        chkCourtCostInterest.Enabled = True
        chkCompoundAPR.Enabled = True

        ' The history row is stamped only when p_shoMaster is 0.
        If p_shoMaster = 0 Then
            ' DateOut is UTC plus one hour whenever the local date is in daylight saving time. At
            ' 14:00 UTC it stores 15:00 on a daylight-saving date and 14:00 otherwise.
            Dim datdate1 As Date = Now.ToUniversalTime
            Dim datDate As Date = Now
            Dim myTimeZone As Short = 0
            If datDate.IsDaylightSavingTime Then myTimeZone = 1
            datdate1 = DateAdd(DateInterval.Hour, myTimeZone, datdate1)
            Dim jdagreementName2 As String = txtJDAgreementName.Text

            ' Doubles the quotes in the agreement name by hand; the key values below get the same
            ' doubling through Replace. DateOut is joined in through the default Date-to-string
            ' conversion.
            If InStr(jdagreementName2, "'") > 0 Then
                Dim Result As String = ""
                Dim output As String = ""
                Dim lngLen As Long = Len(jdagreementName2)
                Dim lcount As Long
                For lcount = 1 To lngLen Step 1
                    output = Mid(jdagreementName2, lcount, 1)
                    If output = "'" Then Result = Result & "'"
                    Result = Result & output
                Next
                jdagreementName2 = Result
            End If

            Dim strSQL As String
            strSQL = "UPDATE DBHistory SET " _
                       & "DateOut = " & "'" & datdate1 & "'"
            strSQL = strSQL & ", JD_Agreement_Name = " & "'" & jdagreementName2 & "'"
            ' The row is matched on the account still shown on the form, the user and online ID
            ' for the current database, and m_dteDateIn.
            strSQL = strSQL & " WHERE AccountNumber = " & "'" & Replace(lblAccountNumber.Text, "'", "''") & "'"
            strSQL = strSQL & " AND UserName = " & "'" & Replace(p_strUserID(p_shoDataBase), "'", "''") & "'"
            strSQL = strSQL & " AND DateIn = " & "'" & Replace(CStr(m_dteDateIn), "'", "''") & "'"
            strSQL = strSQL & " AND OnlineID = " & "'" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            ' StackFrame(True) reads this source line number from debug symbols, and without
            ' symbols the number is 0. WriteOnline receives the statement through m_strSQL, so
            ' both fields are set before the call.
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSQL
            WriteOnline()
        End If
        ' p_shoDataBase moves to the next row only now: DoOnClose and the history update above
        ' write for the account being left, in its own database.
        p_shoDataBase = CShort(Val(dataOnline))
        ' The panels are cleared, and the debtor, creditor and letter panels disabled, before
        ' DoOnLoad refills them for the new row. ResetPickers runs a second time after the clears.
        ClearAll()
        ClearCreditor1()
        ClearDebtor1()
        ClearDebtor2()
        ClearDebtor1Letters()
        ClearDebtor2Letters()
        ClearGarnishment()
        ClearSolicitationLetters()
        ClearFields1()
        ClearPayment1()
        ClearJudgment()
        ClearMotionFields()
        DisableMotionFields()
        DisableCreditor1()
        DisableDebtor1()
        DisableDebtor2()
        DisableDebtor1Letters()
        DisableDebtor2Letters()
        ResetPickers()
        ClearVaribles()
        m_shoOnShow = 0
        m_shoSkipGarnishee = 0

        ' Reloads the form for the new row, with DoOnLoad running before DoOnShown.
        DoOnLoad()
        DoOnShown()

        ' + binds tighter than &, so the row index is incremented before joining: index 4 of 5
        ' rows shows "Record #: 5 of 5".
        lblDebtorCount.Text = "Record #: " & m_shoRowNumber + 1 & " of " & m_recSelectContact.Rows.Count

        m_shoQuickCollect = 0
        Cursor.Current = Cursors.Default

    End Sub

End Class
