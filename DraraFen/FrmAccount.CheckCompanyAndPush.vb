' Doubles each apostrophe in a set of form-level company and account strings, the same way an SQL
' string literal escapes one, and holds handlers for emailing a creditor, a looping progress bar,
' removing a creditor, opening attached and non-scheduled documents, and unlocking read-only
' notes. CheckCompany and CheckAccountPush rewrite the fields declared here, plus m_strRemarks, in
' place. Each must run once per value, because a second pass doubles the quotes again. OnlineSQL
' rewrites the shared m_strSQL, quoting bare TRUE and FALSE unless local online mode is set. The
' document handlers open files through the shell, using the attached and non-scheduled folder
' settings indexed by p_shoDataBase.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Company values that CheckCompany escapes in place. After that call they hold the
    ''' doubled-quote form, not the text as typed.
    ''' </summary>
    Private m_strCompanyName As String
    Private m_strCompanyContact As String
    Private m_strCompanyAddress1 As String
    Private m_strCompanyAddress2 As String
    Private m_strCompanyPhone As String
    Private m_strCompanyEmail As String
    ''' <summary>
    ''' Account, party, court and attorney values that CheckAccountPush escapes in place, together
    ''' with m_strRemarks.
    ''' </summary>
    Private m_strCaseNumber As String
    Private m_strJC_Agreement_Name As String
    Private m_strJD_Agreement_Name As String
    Private m_strPNAMELINE1 As String
    Private m_strPNAMELINE2 As String
    Private m_strPNAMELINE3 As String
    Private m_strPLAIN1ADDRESS As String
    Private m_strPLAIN2ADDRESS As String
    Private m_strPLAIN3ADDRESS As String
    Private m_strDNAMELINE1 As String
    Private m_strDNAMELINE2 As String
    Private m_strDNAMELINE3 As String
    Private m_strDEF1ADDRESS As String
    Private m_strDEF2ADDRESS As String
    Private m_strDEF3ADDRESS As String
    Private m_strCOURT As String
    Private m_strCOUNTY_PREFIX As String
    Private m_strCOUNTY_POSTFIX As String
    Private m_strCOUNTY As String
    Private m_strSTATE As String
    Private m_strDefaultJudgment As String
    Private m_strCreditor1IDName As String
    Private m_strAttorney As String
    Private m_strAttorneyAddress As String
    Private m_strAttorneyPhone As String
    ''' <summary>
    ''' Index that OnlineSQL uses to read p_shoUseLocalOnline. The other lookups here use
    ''' p_shoDataBase, but this one does not.
    ''' </summary>
    Private m_shoUseDatabase As Short

    ''' <summary>
    ''' Doubles every apostrophe in the six company fields by rebuilding each string character by
    ''' character and adding an extra quote at each one. For example, O'Neil &amp; Sons becomes
    ''' O''Neil &amp; Sons. A field with no apostrophe is left untouched, including an empty or
    ''' Nothing one, for which InStr returns 0. Running this twice on the same values doubles the
    ''' quotes again and gives O''''Neil.
    ''' </summary>
    Private Sub CheckCompany()
        ''apostrophes fix for sql
        Dim strOneChar As String ''dim-variable one char
        Dim strTest As String ''dim-variable test string
        Dim strScrub As String  '' dim-variable used to scrub parameter passed
        Dim lngTryCount As Long  '' dim-variable for the number of times we have tries to change the value passed
        Dim lngLenofString As Long  '' dim-variable used to store the length of words
        strTest = m_strCompanyName
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            ' Mid is 1-based, so the loop runs from 1 through the full length.
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                ' The extra quote goes in before the original character is appended, so each '
                ' becomes ''.
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCompanyName = strScrub
        End If
        strTest = m_strCompanyContact
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCompanyContact = strScrub
        End If
        strTest = m_strCompanyAddress1
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCompanyAddress1 = strScrub
        End If
        strTest = m_strCompanyAddress2
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCompanyAddress2 = strScrub
        End If
        strTest = m_strCompanyPhone
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCompanyPhone = strScrub
        End If
        strTest = m_strCompanyEmail
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCompanyEmail = strScrub
        End If
    End Sub
    ''' <summary>
    ''' Applies the same apostrophe doubling to the account fields, one independent block per field.
    ''' The blocks do not depend on each other, so their order has no effect on the result. A new
    ''' field needs its own block.
    ''' </summary>
    Private Sub CheckAccountPush()
        ''apostrophes fix for sql
        Dim strOneChar As String ''dim-variable one char
        Dim strTest As String ''dim-variable test string
        Dim strScrub As String  '' dim-variable used to scrub parameter passed
        Dim lngTryCount As Long  '' dim-variable for the number of times we have tries to change the value passed
        Dim lngLenofString As Long  '' dim-variable used to store the length of words
        strTest = m_strCaseNumber
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCaseNumber = strScrub
        End If
        strTest = m_strJC_Agreement_Name
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strJC_Agreement_Name = strScrub
        End If
        strTest = m_strJD_Agreement_Name
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strJD_Agreement_Name = strScrub
        End If
        strTest = m_strPNAMELINE1
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strPNAMELINE1 = strScrub
        End If
        strTest = m_strPNAMELINE2
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strPNAMELINE2 = strScrub
        End If
        strTest = m_strPNAMELINE3
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strPNAMELINE3 = strScrub
        End If
        strTest = m_strPLAIN1ADDRESS
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strPLAIN1ADDRESS = strScrub
        End If
        strTest = m_strPLAIN2ADDRESS
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strPLAIN2ADDRESS = strScrub
        End If
        strTest = m_strPLAIN3ADDRESS
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strPLAIN3ADDRESS = strScrub
        End If
        strTest = m_strDNAMELINE1
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strDNAMELINE1 = strScrub
        End If
        strTest = m_strDNAMELINE2
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strDNAMELINE2 = strScrub
        End If
        strTest = m_strDNAMELINE3
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strDNAMELINE3 = strScrub
        End If
        strTest = m_strDEF1ADDRESS
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strDEF1ADDRESS = strScrub
        End If
        strTest = m_strDEF2ADDRESS
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strDEF2ADDRESS = strScrub
        End If
        strTest = m_strDEF3ADDRESS
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strDEF3ADDRESS = strScrub
        End If
        strTest = m_strCOURT
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCOURT = strScrub
        End If
        strTest = m_strCOUNTY_PREFIX
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCOUNTY_PREFIX = strScrub
        End If
        strTest = m_strCOUNTY_POSTFIX
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCOUNTY_POSTFIX = strScrub
        End If
        strTest = m_strCOUNTY
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCOUNTY = strScrub
        End If
        strTest = m_strSTATE
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strSTATE = strScrub
        End If
        strTest = m_strDefaultJudgment
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strDefaultJudgment = strScrub
        End If
        ' m_strRemarks is not among the fields declared above, but it is escaped in place the same
        ' way.
        strTest = m_strRemarks
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strRemarks = strScrub
        End If
        strTest = m_strCreditor1IDName
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strCreditor1IDName = strScrub
        End If
        strTest = m_strAttorney
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strAttorney = strScrub
        End If
        strTest = m_strAttorneyAddress
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strAttorneyAddress = strScrub
        End If
        strTest = m_strAttorneyPhone
        If (InStr(strTest, "'")) > 0 Then
            strScrub = ""
            lngLenofString = Len(strTest)
            For lngTryCount = 1 To lngLenofString
                strOneChar = Mid(strTest, lngTryCount, 1)
                If strOneChar = "'" Then strScrub = strScrub + "'"
                strScrub = strScrub + strOneChar
            Next
            m_strAttorneyPhone = strScrub
        End If
    End Sub

    ''' <summary>
    ''' Opens the default mail handler addressed to the creditor's primary email. Process.Start
    ''' passes the mailto string to the shell, which starts whatever program is registered for
    ''' mailto. If the start fails, a message is shown and nothing is thrown on.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked _
                                            (ByVal sender As Object, _
                                                ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs _
                                                ) _
                Handles LinkLabel5.LinkClicked
        ''---Passes no parameters
        ''---Returns no parameters
        ''---Will open default email program to email the link clicked (user@domain.com) on email send screen.
        ' ''---07/21/06 - HD#6775
        Dim strLink As String  ' '' dim-link clicked

        ' Only an exactly empty box is skipped. A box that holds only spaces still goes on to
        ' Process.Start.
        If txtC_PrimaryEmail1.Text = "" Then
        Else
            Try
                ' The link is marked visited before the start, so it stays marked even when the
                ' start fails.
                LinkLabel5.LinkVisited = True

                ' The address text is appended as typed after the "mailto: " prefix, with no
                ' trimming.
                strLink = "mailto: " + txtC_PrimaryEmail1.Text
                System.Diagnostics.Process.Start(strLink)

            Catch exc As Exception
                MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical, Nothing)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Moves the progress bar one step on each tick and wraps, so the bar loops for as long as the
    ''' timer runs. For example, 99 becomes 100 and is shown. The next tick makes it 101, which
    ''' resets to 0.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ''---Passes no parameters
        ''---Returns no parameters
        ''---Timer to move progress bar, timer has no limit.
        ' ''---09/17/06 - HD#7287
        m_shoStatusBar = m_shoStatusBar + 1

        If m_shoStatusBar > 100 Then
            m_shoStatusBar = 0
        End If

        ' The value always falls between 0 and 100, so the bar's Minimum and Maximum must cover
        ' that range or the assignment throws.
        ProgressBar1.Value = m_shoStatusBar

    End Sub

    ''' <summary>
    ''' Unassigns the account's creditor. NewCreditor1 is called with m_shoIsRemove and
    ''' m_shoNeedLeadCheck both set to 1, then the creditor caption is reset and payments are
    ''' recomputed through UpdatePayments.
    ''' </summary>
    Private Sub CmdRemoveCreditor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveCreditor1.Click
        ''---Passes no parameters
        ''---Returns no parameters
        ''---Removes a creditor, "unassigns creditors"
        ' ''---06/05/06 - HD#6249
        ' '' 08/23/06 - HD#6974 - Add check for Lead and Quote that can only have 1 creditor
        '' CREATION 8/21/06
        m_shoIsRemove = 1
        m_shoNeedLeadCheck = 1

        ' NewCreditor1 runs while both flags are 1. The lead-check flag is lowered right after it,
        ' so later calls see 0.
        NewCreditor1()

        m_shoNeedLeadCheck = 0

        ' reset the creditor name on the form
        txtCreditorsIDName1.Text = "Unassigned Creditor"

        ' m_shoIsRemove is cleared only after the caption is reset, so it is still 1 while that
        ' assignment runs.
        m_shoIsRemove = 0

        ' redone payments
        UpdatePayments()       '' 04/05/06 N/A - This subroutine updates payment info
    End Sub
    ''' <summary>
    ''' Opens the currently loaded attached document with its associated program. The path joins the
    ''' attached-documents folder for p_shoDataBase with lblOnlineDocName1, which holds the stored
    ''' file name rather than the display name. If no document is loaded, the attached ID is empty
    ''' and nothing happens.
    ''' </summary>
    Private Sub CmdOpenLetter1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpenLetter1.Click
        ''---Passes no parameters
        ''---Returns no parameters
        ''---Opens online doc
        ' ''---08/22/06
        Dim strAccDocPath As String

        If txtAttachedIDNumber1.Text = "" Then
        Else
            ' The button is disabled and Panel4 is brought to the front only for the span of the
            ' Process.Start call.
            cmdOpenLetter1.Enabled = False

            Cursor.Current = Cursors.WaitCursor

            Panel4.BringToFront()
            Panel4.Visible = True

            strAccDocPath = p_strAttDocsPath(p_shoDataBase) + "\" + lblOnlineDocName1.Text

            ' open doc 
            Try
                ' Start returns once the program is launched, so the button comes back without
                ' waiting for the document to close.
                System.Diagnostics.Process.Start(strAccDocPath)
                '     03/18/08 CHG - TO WORK WITHOUT OUTLOOK 7.1.22
            Catch exc As Exception
                ''01/14/08 CHG
                MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical, Nothing)
            End Try

            ' The exception is caught, so the button is re-enabled and the panel hidden whether
            ' the start succeeds or fails.
            cmdOpenLetter1.Enabled = True

            Panel4.Visible = False
            Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Opens the non-scheduled document named in lblPathName, then offers to add a dated entry to
    ''' the account notes. The main buttons are disabled while this runs. Company info is
    ''' repopulated once per form, and the account is saved before the file opens. The EnableButtons
    ''' call at the end does not bring back cmdDeleteAccount, which DisableButtons hid.
    ''' </summary>
    Private Sub CmdOpenLetter3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpenLetter3.Click
        ''---Passes no parameters
        ''---Returns no parameters
        ''---Opens non-scheduled doc
        ' ''---08/29/06 - HD#6883
        Cursor.Current = Cursors.WaitCursor

        Dim strOpenDocPath As String
        Dim strMessage As String
        Dim strLine As String
        Dim strHold As String
        Dim strTitle As String
        Dim intStyle As MsgBoxStyle
        Dim intReturn As MsgBoxResult

        ''' clear
        strLine = ""       '' clear line

        ' disable buttons
        DisableButtons()

        ' m_shoRePopDone lets RePopCompanyInfo run on the first open only. Later opens skip it
        ' while the flag stays 1.
        If m_shoRePopDone = 0 Then
            RePopCompanyInfo()
            m_shoRePopDone = 1
        End If
        ' SaveAll runs on every open, after any repopulation and before the path is read.
        SaveAll()

        ' get path from link
        strOpenDocPath = Trim(lblPathName.Text)
        ' check for dropbox path
        If InStr(UCase(strOpenDocPath), UCase("dropbox")) > 0 Then
            ' For a path that contains Dropbox in any letter case, each pass cuts through the next
            ' backslash until only the file name is left. The name is then placed under the
            ' non-scheduled documents folder. For example, D:\Dropbox\Letters\Demand.doc becomes
            ' Demand.doc, and then the configured folder plus \Demand.doc.
            Do
                strOpenDocPath = Microsoft.VisualBasic.Right(strOpenDocPath, Len(strOpenDocPath) - InStr(strOpenDocPath, "\"))
            Loop Until InStr(strOpenDocPath, "\") = 0
            strOpenDocPath = p_strNonSchDocsPath(p_shoDataBase) + "\" + strOpenDocPath
        Else
        End If

        ' open doc 
        Try
            ' If the start throws, the notes prompt is skipped and only the error message appears.
            ' The buttons are still re-enabled afterwards.
            System.Diagnostics.Process.Start(strOpenDocPath)
            '     03/18/08 CHG - TO WORK WITHOUT OUTLOOK 7.1.22

            strMessage = "Do you want to put into notes that this document was printed?"
            ' The No button is the default, so pressing Enter leaves the notes unchanged.
            intStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            strTitle = "Save print to notes?"

            ' check with user if they want to save info into notes field
            intReturn = MsgBox(strMessage, intStyle, strTitle)
            ' vbYes has the same value as MsgBoxResult.Yes, so this branch runs only on a Yes
            ' answer.
            If intReturn = vbYes Then
                ' save into notes
                ' put line of dashes in line
                Dim intSlot1 As Long   ''dim-general use
                ' Builds a separator of 60 dashes. strLine was cleared at the start, so it holds
                ' exactly 60 each time.
                For intSlot1 = 1 To 60
                    strLine = strLine & "-"
                Next intSlot1
                strHold = Trim(txtMemo.Text)
                ' The new entry goes above the old notes. It has a header line with date, time and
                ' user ID, then the document name with the current balance, then the dashed line,
                ' then the earlier notes.
                txtMemo.Text = Today & Space(1) & TimeOfDay & Space(2) & p_strUserID(p_shoDataBase) & ":" & vbCrLf
                ' add the words 'Document printed: Current Balance: $####.##' to notes
                txtMemo.Text = txtMemo.Text & "Document: " & lblLetterName.Text & " - Printed: Current Balance: " & lblCurrentBalance.Text
                ' add separation line and some breathing room and then add the rest of the notes
                txtMemo.Text = txtMemo.Text & vbCrLf & strLine & vbCrLf
                ' The earlier notes were trimmed when saved into strHold, so their leading and
                ' trailing blank lines are dropped.
                txtMemo.Text = txtMemo.Text & strHold
            End If
        Catch _Exception As Exception
            ''01/14/08 CHG
            MsgBox("Unable to open link that was clicked.", MsgBoxStyle.Critical, Nothing)
        End Try

        ' enable buttons
        EnableButtons()
    End Sub

    ''' <summary>
    ''' Rewrites m_strSQL so that bare TRUE and FALSE become quoted literals where they follow "= ",
    ''' ", " or, for FALSE only, "&lt;&gt; ". If p_shoUseLocalOnline for m_shoUseDatabase is 1, the
    ''' text is left as it is. Each loop replaces one match per pass and repeats until
    ''' FindOutsideQuotes returns 0. The quoted form no longer contains the searched text, so each
    ''' loop ends.
    ''' </summary>
    Private Sub OnlineSQL()
        '' 07/31/06 N/A - THIS SUBROUTINE CHANGES TRUE & FALSE INTO QUOTED TRUE & FALSE
        ' ''---06/23/06 - HD#6379
        '' CREATION 10/19/05

        ' replaces the string TRUE into 'TRUE'
        Dim intWhere As Long          ' '' dim-location in sql

        ' do only with local
        ' 08/27/07 CHG
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then
            ' exit sub
        Else
            ' For example, "SET A = TRUE" is 12 characters long and matches at 7. Left keeps "SET
            ' A ", the quoted form is inserted, and Right keeps 12 - 7 - 5 = 0 characters, giving
            ' "SET A = 'TRUE'".
            Do
                intWhere = FindOutsideQuotes(m_strSQL, "= TRUE")
                If intWhere > 0 Then
                    ' The Right length is the text left after the match. For the six-character
                    ' pattern that is Len - (intWhere - 1) - 6, which equals Len - intWhere - 5.
                    m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, intWhere - 1) & "= 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - intWhere - 5)
                End If
            Loop Until intWhere = 0

            Do
                intWhere = FindOutsideQuotes(m_strSQL, ", TRUE")
                If intWhere > 0 Then
                    m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, intWhere - 1) & ", 'TRUE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - intWhere - 5)
                End If
            Loop Until intWhere = 0

            Do
                intWhere = FindOutsideQuotes(m_strSQL, "= FALSE")
                If intWhere > 0 Then
                    ' The FALSE patterns are one character longer, so 6 is subtracted here and 7
                    ' for "<> FALSE" below.
                    m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, intWhere - 1) & "= 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - intWhere - 6)
                End If
            Loop Until intWhere = 0

            Do
                intWhere = FindOutsideQuotes(m_strSQL, ", FALSE")
                If intWhere > 0 Then
                    m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, intWhere - 1) & ", 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - intWhere - 6)
                End If
            Loop Until intWhere = 0

            Do
                intWhere = FindOutsideQuotes(m_strSQL, "<> FALSE")
                If intWhere > 0 Then
                    m_strSQL = Microsoft.VisualBasic.Left(m_strSQL, intWhere - 1) & "<> 'FALSE'" & Microsoft.VisualBasic.Right(m_strSQL, Len(m_strSQL) - intWhere - 7)
                End If
            Loop Until intWhere = 0
        End If
    End Sub

    ''' <summary>
    ''' Lets a user with note-editing permission unlock one of the four memo boxes by
    ''' double-clicking it. A box that is already editable is left alone. A read-only box is
    ''' unlocked only after a Yes answer, and No is the default button. With any permission value
    ''' other than 1, the double-click does nothing. sender is used late-bound, so each handled
    ''' control must have a ReadOnly property.
    ''' </summary>
    Private Sub MemoFields_Click _
                                (ByVal sender As Object, _
                                    ByVal e As System.EventArgs _
                                    ) _
                Handles txtDebtorRemarks2.DoubleClick, _
                        txtDebtorRemarks1.DoubleClick, _
                        txtMemo.DoubleClick, _
                        TxtGarnNotes.DoubleClick
        ''---Passes no parameters
        ''---Returns no parameters
        ''---Allows access to special memo fields that are forces readonly.
        ' ''---09/20/07 - HD#7419
        Dim intReturn As MsgBoxResult

        If sender.ReadOnly = False Then
            Exit Sub
        Else
            If p_shoAccEditNotes(p_shoDataBase) = 1 Then
                intReturn = MsgBox("Do you want to make changes to notes?", _
                                    MsgBoxStyle.YesNo + _
                                    MsgBoxStyle.Critical + _
                                    MsgBoxStyle.DefaultButton2, _
                                    "Make changes to notes?")

                If intReturn = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' Only the box that was double-clicked is unlocked, and the other memo boxes
                    ' stay read-only.
                    sender.ReadOnly = False
                End If
            End If
        End If

    End Sub

End Class
