' Keeps an account form consistent in two ways: it switches which labels show and which
' court-related inputs accept edits, according to the collection or judgment option, and it
' prepares text fields so they can sit inside SQL string literals. SetCollectionJudgmentLabels
' reads RdoCollection and the account number label, and it changes nothing but control properties.
' CheckAccount and CheckCreditor rewrite form-level string fields in place, doubling every
' apostrophe. They need to run after those fields are loaded from the screen and before the Insert
' or Update text is built from them. Because they overwrite the stored value instead of returning
' a copy, a second call on the same values doubles each apostrophe again.
Imports VB = Microsoft.VisualBasic

Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These thirteen creditor contact values are rewritten in place by CheckCreditor, so after
    ''' that call they hold apostrophe-doubled text rather than the text as entered.
    ''' </summary>
    Dim m_strC_CreditorsIDName As String
    Dim m_strC_PrimaryLastName As String
    Dim m_strC_PrimaryFirstName As String
    Dim m_strC_PrimaryMailname As String
    Dim m_strC_PrimaryMailname2 As String
    Dim m_strC_PrimaryEmail As String
    Dim m_strC_PrimaryPhone1 As String
    Dim m_strC_PrimaryPhone2 As String
    Dim m_strC_PrimaryAddress1 As String
    Dim m_strC_PrimaryAddress2 As String
    Dim m_strC_PrimaryCity As String
    Dim m_strC_PrimaryState As String
    Dim m_strC_PrimaryZip As String

    ''' <summary>
    ''' CheckAccount escapes this value in place, so after that call it holds the apostrophe-doubled
    ''' text.
    ''' </summary>
    Dim m_strReasonForClose As String

    ''' <summary>
    ''' Keeps no state of its own; the result depends on RdoCollection at the moment of the call.
    ''' Any state other than Collection checked takes the judgment branch, including the case where
    ''' neither button is checked.
    ''' </summary>
    Private Sub SetCollectionJudgmentLabels()
        '   Sets or hides labels on the screen, depending
        '   on whether the option button for collection or
        '   judgment is selected.

        If RdoCollection.Checked = True Then                                 'Collection is selected.
            ' The collection branch and the judgment branch set matching groups of controls to
            ' opposite values. If a control is added to one branch, it needs its opposite setting
            ' in the other, or it keeps whatever state the previous call left it in.
            lblAmountJ.Visible = False                                       'Make Collection fields visible and
            lblDateJ.Visible = False                                         'Judgment fields not visible.
            txtCourtCost.Enabled = False
            chkCourtCostInterest.Enabled = False
            txtPreJudgmentInterest.Enabled = False
            txtCountyPrefix.Enabled = False
            cboCounty.Enabled = False
            txtCounty.Enabled = False
            cboJudgeType.Enabled = False
            txtCollected.Enabled = False
            txtCourtOrderedPayment.Enabled = False
            txtCountyPostfix.Enabled = False
            cboCourt.Enabled = False
            txtCourtAddress.Enabled = False
            txtState.Enabled = False
            cboStateName.Enabled = False
            ' Disabled unconditionally for collection, but re-enabled for judgment only under the
            ' account-number test below. It is the one control whose judgment state depends on
            ' something besides the option buttons.
            txtCostsPerC1.Enabled = False
            cboPNameLine1.Enabled = False
            cboPNameLine2.Enabled = False
            cboPNameLine3.Enabled = False
            cboPlain1Address.Enabled = False
            cboPlain2Address.Enabled = False
            cboPlain3Address.Enabled = False
            cboDNameLine1.Enabled = False
            cboDNameLine2.Enabled = False
            cboDNameLine3.Enabled = False
            cboDef1Address.Enabled = False
            cboDef2Address.Enabled = False
            cboDef3Address.Enabled = False
            lblAmountC.Visible = True
            lblDateC.Visible = True
        Else                                                                 'Judgment is selected.
            ' The collection labels are hidden before the judgment labels are shown, so only one
            ' amount label and one date label are visible when the branch finishes.
            lblAmountC.Visible = False
            lblDateC.Visible = False
            lblAmountJ.Visible = True
            lblDateJ.Visible = True
            txtPreJudgmentInterest.Enabled = True
            txtCourtCost.Enabled = True
            chkCourtCostInterest.Enabled = True
            txtCountyPrefix.Enabled = True
            cboCounty.Enabled = True
            txtCounty.Enabled = True
            cboJudgeType.Enabled = True
            txtCollected.Enabled = True
            txtCourtOrderedPayment.Enabled = True
            txtCountyPostfix.Enabled = True
            cboCourt.Enabled = True
            txtCourtAddress.Enabled = True
            txtState.Enabled = True
            cboStateName.Enabled = True
            cboPNameLine1.Enabled = True
            cboPNameLine2.Enabled = True
            cboPNameLine3.Enabled = True
            cboPlain1Address.Enabled = True
            cboPlain2Address.Enabled = True
            cboPlain3Address.Enabled = True
            cboDNameLine1.Enabled = True
            cboDNameLine2.Enabled = True
            cboDNameLine3.Enabled = True
            cboDef1Address.Enabled = True
            cboDef2Address.Enabled = True
            cboDef3Address.Enabled = True

            ' Compares the first three characters of the account number after upper-casing them.
            ' Both "rps-104" and "RPS104" therefore leave txtCostsPerC1 as it was, which is
            ' disabled if the previous call took the collection branch. VB.Left returns a number
            ' shorter than three characters whole, so it can never equal "RPS" and the box is
            ' enabled.
            If UCase(VB.Left(lblAccountNumber.Text, 3)) <> "RPS" Then
                txtCostsPerC1.Enabled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Applies the same escaping block, repeated once per field, to the reason-for-close, case
    ''' number, agreement, plaintiff, defendant, court, county and state fields. Each block copies
    ''' the field into temp, builds the escaped copy in work, then writes it back. Nothing is
    ''' returned, so callers read the escaped values from the fields after the call.
    ''' </summary>
    Private Sub CheckAccount()
        Dim temp As String
        Dim work As String
        Dim i As Long

        '   Checks for apostrophes in the character string.
        '   If present, they are changed to double apostrophes
        '   so that they will not interfere with the SQL Insert
        '   or Update command.

        '   Check Reason For Close.
        temp = m_strReasonForClose                                                           'Get the existing value.
        ' InStr returns 0 when the value has no apostrophe and also when it is empty or Nothing.
        ' Such values skip the rebuild entirely and are left exactly as they were.
        If InStr(temp, "'") > 0 Then
            work = ""
            ' Walks the value one character at a time using 1-based positions, which is what Mid
            ' expects. i is a Long and is narrowed with CInt for Mid, and that narrowing fits for
            ' any length a .NET string can have.
            For i = 1 To Len(temp)
                ' ch is scoped to the loop body, so every block below can declare its own ch
                ' without a name clash.
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                ' Appends an extra apostrophe ahead of the character itself, so each apostrophe
                ' comes out twice. "O'Neil" becomes "O''Neil", and a value that is already
                ' doubled, such as "it''s", becomes "it''''s".
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            ' Writes back into the same field that was read, so the caller sees the escaped text
            ' through m_strReasonForClose itself.
            m_strReasonForClose = work
        End If

        '   Check Case Number.
        temp = m_strCaseNumber                                                           'Get the existing value.
        ' Case numbers get the same treatment. A value such as 2'B-7 becomes 2''B-7, so the result
        ' is one character longer for each apostrophe in it.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strCaseNumber = work
        End If

        '   Check JC Agreement.
        temp = m_strJC_Agreement_Name                                                           'Get the existing value.
        ' temp and work are shared by every block in this method. Each block resets work to empty
        ' before building, so no text carries over from the previous field.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strJC_Agreement_Name = work
        End If

        '   Check JD Agreement.
        temp = m_strJD_Agreement_Name                                                           'Get the existing value.
        ' The JC and JD agreement names are handled by separate copies of identical logic. A
        ' change to the escaping rule has to be made in each block of both methods.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strJD_Agreement_Name = work
        End If

        '   Check plaintiff name line 1.
        temp = m_strPNAMELINE1                                                           'Get the existing value.
        ' Each of the three plaintiff name lines is escaped on its own. A line with two
        ' apostrophes grows by exactly two characters, for example from 20 to 22, and the other
        ' lines are untouched.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strPNAMELINE1 = work
        End If

        '   Check plaintiff name line 2.
        temp = m_strPNAMELINE2                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strPNAMELINE2 = work
        End If

        '   Check plaintiff name line 3.
        temp = m_strPNAMELINE3                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strPNAMELINE3 = work
        End If

        '   Check plaintiff address 1.
        temp = m_strPLAIN1ADDRESS                                                           'Get the existing value.
        ' The plaintiff address strings follow the same rule. Text with no apostrophe, such as "12
        ' Main St", passes through unchanged because the InStr test fails.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strPLAIN1ADDRESS = work
        End If

        '   Check plaintiff address 2.
        temp = m_strPLAIN2ADDRESS                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strPLAIN2ADDRESS = work
        End If

        '   Check plaintiff address 3.
        temp = m_strPLAIN3ADDRESS                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strPLAIN3ADDRESS = work
        End If

        '   Check defendant name line 1.
        temp = m_strDNAMELINE1                                                           'Get the existing value.
        ' The defendant name lines mirror the plaintiff name lines. Each one is read, escaped and
        ' stored back independently, in the same order as the fields appear on the form.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strDNAMELINE1 = work
        End If

        '   Check defendant name line 2.
        temp = m_strDNAMELINE2                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strDNAMELINE2 = work
        End If

        '   Check defendant name line 3.
        temp = m_strDNAMELINE3                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strDNAMELINE3 = work
        End If

        '   Check defendant address 1.
        temp = m_strDEF1ADDRESS                                                           'Get the existing value.
        ' A defendant address made up of nothing but one apostrophe becomes two apostrophes.
        ' Inside an SQL string literal that pair stands for a single apostrophe again.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strDEF1ADDRESS = work
        End If

        '   Check defendant address 2.
        temp = m_strDEF2ADDRESS                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strDEF2ADDRESS = work
        End If

        '   Check defendant address 3.
        temp = m_strDEF3ADDRESS                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strDEF3ADDRESS = work
        End If

        '   Check court string.
        temp = m_strCOURT                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strCOURT = work
        End If

        '   Check County Prefix.
        temp = m_strCOUNTY_PREFIX                                                           'Get the existing value.
        ' The county prefix and postfix are escaped separately from the county itself. If they are
        ' later joined into one string, each part has already been doubled exactly once.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strCOUNTY_PREFIX = work
        End If

        '   Check County postfix.
        temp = m_strCOUNTY_POSTFIX                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strCOUNTY_POSTFIX = work
        End If

        '   Check county.
        temp = m_strCOUNTY                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strCOUNTY = work
        End If

        '   Check state.
        temp = m_strSTATE                                                           'Get the existing value.
        ' State is the last field this method processes. A new account field that needs escaping
        ' must get its own block here, because nothing else in the method touches fields it does
        ' not name.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strSTATE = work
        End If
    End Sub

    ''' <summary>
    ''' Uses the same escaping as CheckAccount, applied to the thirteen creditor fields declared at
    ''' the top of this class part. The two methods share no fields, so each has to be called for
    ''' its own set before that set goes into SQL text.
    ''' </summary>
    Private Sub CheckCreditor()
        Dim temp As String
        Dim work As String
        Dim i As Long

        '   Checks for apostrophes in the character string.
        '   If present, they are changed to double apostrophes
        '   so that they will not interfere with the SQL Insert
        '   or Update command.

        '   Check Creditors ID Name.
        temp = m_strC_CreditorsIDName                                                           'Get the existing value.
        ' For example, a creditor ID name such as "Smith's Supply" becomes "Smith''s Supply",
        ' which an SQL literal reads back as the original name.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_CreditorsIDName = work
        End If

        '   Check Primary Contact Last Name.
        temp = m_strC_PrimaryLastName                                                           'Get the existing value.
        ' Last and first names are escaped separately. A name such as "D'Arcy" becomes "D''Arcy"
        ' in whichever field holds it.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryLastName = work
        End If

        '   Check Primary Contact First Name.
        temp = m_strC_PrimaryFirstName                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryFirstName = work
        End If

        '   Check Primary Contact Mailname.
        temp = m_strC_PrimaryMailname                                                           'Get the existing value.
        ' Both mail name fields go through the same doubling. Escaping the first one has no effect
        ' on the second.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryMailname = work
        End If

        '   Check Primary Contact Mailname 2.
        temp = m_strC_PrimaryMailname2                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryMailname2 = work
        End If

        '   Check Primary Contact E-Mail.
        temp = m_strC_PrimaryEmail                                                           'Get the existing value.
        ' Values such as the e-mail address and phone numbers rarely contain an apostrophe. For
        ' them InStr returns 0, the block is skipped, and the stored value stays identical.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryEmail = work
        End If

        '   Check Primary Contact Phone 1.
        temp = m_strC_PrimaryPhone1                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryPhone1 = work
        End If

        '   Check Primary Contact Phone 2.
        temp = m_strC_PrimaryPhone2                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryPhone2 = work
        End If

        '   Check Primary Contact Address 1.
        temp = m_strC_PrimaryAddress1                                                           'Get the existing value.
        ' The two address lines of the primary contact are handled like the account addresses. One
        ' apostrophe in a line adds one character to it.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryAddress1 = work
        End If

        '   Check Primary Contact Address 2.
        temp = m_strC_PrimaryAddress2                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryAddress2 = work
        End If

        '   Check Primary Contact City.
        temp = m_strC_PrimaryCity                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryCity = work
        End If

        '   Check Primary Contact State.
        temp = m_strC_PrimaryState                                                           'Get the existing value.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryState = work
        End If

        '   Check Primary Contact Zip.
        temp = m_strC_PrimaryZip                                                           'Get the existing value.
        ' The zip code is the last creditor field processed. After this block, every one of the
        ' thirteen creditor fields has had each apostrophe doubled once by this call.
        If InStr(temp, "'") > 0 Then
            work = ""
            For i = 1 To Len(temp)
                Dim ch As String
                ch = Mid(temp, CInt(i), 1)
                If ch = "'" Then work = work & "'"
                work = work & ch
            Next
            m_strC_PrimaryZip = work
        End If
    End Sub
End Class
