' Trims the creditor, court, agreement and debtor text boxes, doubles every apostrophe in them,
' and stores the results in the form's m_strTxt fields. CheckLetterTable fills the creditor, court
' and agreement fields, while CheckLetter1 and CheckLetter2 fill the first and second debtor's
' notes and address fields. The fields keep whatever the last call stored, so the matching routine
' must run again after the user edits a box and before code reads the field. The file also handles
' the APR box losing focus: it validates the rate, caps it and recomputes payments. Date-picker
' handlers copy the picked date into paired text boxes when m_shoOnShow is 0, and the debtor
' address and phone pickers also move their earliest allowed date to m_shoMin days after today.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Windows.Forms.ComponentModel.Com2Interop

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hold the trimmed, quote-doubled copies of the debtors' notes.
    ''' </summary>
    Dim m_strTxtNotes1 As String
    ''' <summary>
    ''' Second debtor's copy, filled by CheckLetter2 from txtNotes2; it keeps its last value until
    ''' CheckLetter2 runs again.
    ''' </summary>
    Dim m_strTxtNotes2 As String

#Region "Update Checks"
    ''' <summary>
    ''' Refreshes the creditor, court and agreement fields from their controls in one pass, each
    ''' block following the same trim, test and rebuild steps, so each field always reflects the
    ''' control's current text.
    ''' </summary>
    Private Sub CheckLetterTable()

        ' +++++++++++   Replace apostrophe with another apostrophe, to keep SQL statements from crashing if data entered with an apostrophe.   ++++++++++++

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Builds the escaped copy one character at a time.
        Dim strT As String 'temporary
        ' Holds the single character taken by Mid on each pass.
        Dim strT1 As String 'temporary
        ' Character index used with Mid, which counts from 1, so it runs from 1 to Len.
        Dim lngI As Long 'temporary

        Dim strTxt As String 'temporary

        ' Trimming comes first, so leading and trailing spaces never reach the stored field and a
        ' blank box stores an empty string.
        strTxt = Trim(txtJDAgreementName.Text)
        m_strTxtJDAgreementName1 = strTxt
        ' InStr returns 0 when no apostrophe is present, so the field keeps the plain trimmed text
        ' and the rebuild loop is skipped.
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            ' Walks every character of the trimmed text; for "O'Neil" the loop yields "O''Neil",
            ' and two adjacent apostrophes become four.
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                ' The extra apostrophe is appended before the character itself, so each apostrophe
                ' is written twice in place and every other character is copied once.
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            ' The rebuilt string overwrites the plain copy stored above.
            m_strTxtJDAgreementName1 = strT
        End If
        ' Reads the combo box's Text, so a court name typed by hand is escaped the same way as one
        ' picked from the list.
        strTxt = Trim(cboCourt.Text)
        m_strTxtCourt1 = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtCourt1 = strT
        End If


        ' Court address, escaped with the same loop; embedded line breaks, if any, are copied
        ' unchanged.
        strTxt = Trim(txtCourtAddress.Text)
        m_strTxtCourtAddress1 = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtCourtAddress1 = strT
        End If


        strTxt = Trim(txtCounty.Text)
        m_strTxtCounty1 = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtCounty1 = strT
        End If

        strTxt = Trim(txtState.Text)
        m_strTxtState1 = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtState1 = strT
        End If
        ' Agreement name for the second agreement box, escaped like the others.
        strTxt = Trim(txtJCAgreementName.Text)
        m_strTxtJCAgreementName1 = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtJCAgreementName1 = strT
        End If
        strTxt = Trim(txtJDAgreementName.Text)
        m_strTxtJDAgreementName1 = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtJDAgreementName1 = strT
        End If

        ' A default name is substituted before escaping, so an empty or all-space creditor box
        ' stores "UnNamed Creditor" rather than an empty string.
        strTxt = Trim(txtC_CreditorsIDName1.Text)
        If strTxt = "" Then strTxt = "UnNamed Creditor"
        m_strTxtC_CreditorsIDName1 = strTxt
        ' A name containing an apostrophe is doubled after the default check, so the default text
        ' itself never passes through the loop.
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtC_CreditorsIDName1 = strT
        End If


        ' The creditor's zip, state, city, address and mail-name boxes follow, each escaped into
        ' its own field in the same way.
        strTxt = Trim(txtC_PrimaryZip1.Text)
        m_strTxtC_PrimaryZip = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtC_PrimaryZip = strT
        End If

        strTxt = Trim(txtC_PrimaryState1.Text)
        m_strTxtC_PrimaryState = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtC_PrimaryState = strT
        End If

        strTxt = Trim(txtC_PrimaryCity1.Text)
        m_strTxtC_PrimaryCity = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtC_PrimaryCity = strT
        End If

        ' Second address line is processed before the first; the order does not matter because
        ' each block touches only its own field.
        strTxt = Trim(txtC_PrimaryAddress21.Text)
        m_strTxtC_PrimaryAddress21 = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtC_PrimaryAddress21 = strT
        End If

        strTxt = Trim(txtC_PrimaryAddress11.Text)
        m_strTxtC_PrimaryAddress11 = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtC_PrimaryAddress11 = strT
        End If

        ' Mail-name lines end the set; any apostrophe in a personal name such as "D'Arcy" becomes
        ' "D''Arcy".
        strTxt = Trim(txtC_PrimaryMailname21.Text)
        m_strTxtC_PrimaryMailname21 = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtC_PrimaryMailname21 = strT
        End If

        strTxt = Trim(txtC_PrimaryMailname11.Text)
        m_strTxtC_PrimaryMailname11 = strTxt
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtC_PrimaryMailname11 = strT
        End If

    End Sub
    ''' <summary>
    ''' Refreshes the first debtor's notes, mail name, address, city, state and zip fields, using
    ''' the same trim-then-double steps as CheckLetterTable.
    ''' </summary>
    Private Sub CheckLetter1()
        ' +++++++++++   Replace apostrophe with another apostrophe, to keep SQL statements from crashing if data entered with an apostrophe.   ++++++++++++

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim strT As String 'temporary
        Dim strT1 As String 'temporary
        Dim lngI As Long 'temporary

        Dim strTxt As String 'temporary


        ' The working copy and the stored field both take the trimmed text, so without an
        ' apostrophe the field equals strTxt exactly.
        strTxt = Trim(txtNotes1.Text)
        m_strTxtNotes1 = Trim(txtNotes1.Text)
        ' Notes may be long, but the loop is linear in length and only runs when at least one
        ' apostrophe is found.
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtNotes1 = strT
        End If

        ' Mail name for debtor one; the same rule applies: trimmed, then every apostrophe doubled.
        strTxt = Trim(txtD_MAILNAME1.Text)
        m_strTxtD_MAILNAME1 = Trim(txtD_MAILNAME1.Text)
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtD_MAILNAME1 = strT
        End If

        ' Street address for debtor one.
        strTxt = Trim(txtD_ADDRESS1.Text)
        m_strTxtD_ADDRESS1 = Trim(txtD_ADDRESS1.Text)
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtD_ADDRESS1 = strT
        End If

        ' City, state and zip follow; a zip would rarely hold an apostrophe, but it passes the
        ' same check so all six fields are treated alike.
        strTxt = Trim(txtD_CITY1.Text)
        m_strTxtD_CITY1 = Trim(txtD_CITY1.Text)
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtD_CITY1 = strT
        End If

        strTxt = Trim(txtD_State1.Text)
        m_strTxtD_State1 = Trim(txtD_State1.Text)
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtD_State1 = strT
        End If

        strTxt = Trim(txtD_Zip1.Text)
        m_strTxtD_Zip1 = Trim(txtD_Zip1.Text)
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtD_Zip1 = strT
        End If

    End Sub
    ''' <summary>
    ''' Mirrors CheckLetter1 for the second debtor's controls, writing to the fields whose names end
    ''' in 2.
    ''' </summary>
    Private Sub CheckLetter2()
        ' +++++++++++   Replace apostrophe with another apostrophe, to keep SQL statements from crashing if data entered with an apostrophe.   ++++++++++++

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim strT As String 'temporary
        Dim strT1 As String 'temporary
        Dim lngI As Long 'temporary

        Dim strTxt As String 'temporary


        ' Second debtor's notes go into m_strTxtNotes2, declared at the top of the file.
        strTxt = Trim(txtNotes2.Text)
        m_strTxtNotes2 = Trim(txtNotes2.Text)
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtNotes2 = strT
        End If

        ' Mail name for debtor two.
        strTxt = Trim(txtD_MAILNAME2.Text)
        m_strTxtD_MAILNAME2 = Trim(txtD_MAILNAME2.Text)
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtD_MAILNAME2 = strT
        End If

        ' Street address for debtor two.
        strTxt = Trim(txtD_ADDRESS2.Text)
        m_strTxtD_ADDRESS2 = Trim(txtD_ADDRESS2.Text)
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtD_ADDRESS2 = strT
        End If

        ' City, state and zip for debtor two close the set.
        strTxt = Trim(txtD_CITY2.Text)
        m_strTxtD_CITY2 = Trim(txtD_CITY2.Text)
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtD_CITY2 = strT
        End If

        strTxt = Trim(txtD_State2.Text)
        m_strTxtD_State2 = Trim(txtD_State2.Text)
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtD_State2 = strT
        End If

        strTxt = Trim(txtD_Zip2.Text)
        m_strTxtD_Zip2 = Trim(txtD_Zip2.Text)
        If InStr(strTxt, "'") > 0 Then
            'has an apostrophe, must be compensated for by a second one
            strT = ""
            For lngI = 1 To Len(strTxt)
                strT1 = Mid(strTxt, lngI, 1)
                If (strT1 = "'") Then strT = strT & "'"
                strT = strT & strT1
            Next
            m_strTxtD_Zip2 = strT
        End If

    End Sub
#End Region
    ''' <summary>
    ''' Runs when focus leaves the APR box and decides whether payments are recalculated or the
    ''' entry is rejected.
    ''' </summary>
    Private Sub TxtAPR_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                  txtAPR.Leave

        ' The error flag is cleared on every leave, so a rejection from an earlier visit does not
        ' linger once valid or empty text is entered.
        m_shoGotError = 0 'initialize

        ' The sender is typed as Object, so Text is reached by late binding; the test compares the
        ' untrimmed text with an empty string.
        If sender.text = "" Then
            ' no interest rate entered

            UpdatePayments()

        ElseIf IsNumeric(sender.Text) = True Then

            ' Only an upper bound is applied: "450" is rewritten as "300" before payments are
            ' recomputed, while a negative number such as "-5" passes through unchanged.
            If Val(sender.text) > 300 Then
                sender.text = "300"
            End If

            UpdatePayments()

        Else
            ' A value like "12%" fails IsNumeric and lands here; the message tells the user to
            ' drop the percent sign.
            MsgBox(sender.Text & " is not a valid number. If this is a percentage, do not use the % symbol")
            ' Records the rejection in m_shoGotError, which stays 1 until the next leave resets
            ' it.
            m_shoGotError = 1
            sender.text = ""
            ' Clearing the text and returning focus sends the user back to the box to re-enter the
            ' rate.
            sender.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Copies the first picker's value into txtReviewDate1; the nine handlers that follow do the
    ''' same for their own numbered review-date boxes.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                            DateTimePicker1.ValueChanged
        ' Value is turned into a string and parsed back with CDate, giving a DateTime with the
        ' same date and time, as long as the current culture reads back its own format.
        Dim varDate As DateTime = CDate((sender.Value.ToString))
        ' The copy is skipped whenever m_shoOnShow is not 0, leaving the text box as it was.
        If m_shoOnShow = 0 Then
            ' Assigning a DateTime to Text uses Visual Basic's implicit date-to-string conversion,
            ' so the box shows the value in the current culture's format.
            txtReviewDate1.Text = varDate
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, targeting txtReviewDate2.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                            DateTimePicker2.ValueChanged
        Dim varDate As DateTime = CDate((sender.Value.ToString))
        If m_shoOnShow = 0 Then
            txtReviewDate2.Text = varDate
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, targeting txtReviewDate3.
    ''' </summary>
    Private Sub DateTimePicker3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                            DateTimePicker3.ValueChanged
        Dim varDate As DateTime = CDate((sender.Value.ToString))
        If m_shoOnShow = 0 Then
            txtReviewDate3.Text = varDate
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for the fourth picker; the handler name carries a suffix but the Handles clause
    ''' ties it to DateTimePicker4.
    ''' </summary>
    Private Sub DateTimePicker4_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                            DateTimePicker4.ValueChanged
        Dim varDate As DateTime = CDate((sender.Value.ToString))
        If m_shoOnShow = 0 Then
            txtReviewDate4.Text = varDate
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, targeting txtReviewDate5.
    ''' </summary>
    Private Sub DateTimePicker5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                            DateTimePicker5.ValueChanged
        Dim varDate As DateTime = CDate((sender.Value.ToString))
        If m_shoOnShow = 0 Then
            txtReviewDate5.Text = varDate
        End If
    End Sub
    Private Sub DateTimePicker6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                            DateTimePicker6.ValueChanged
        Dim varDate As DateTime = CDate((sender.Value.ToString))
        If m_shoOnShow = 0 Then
            txtReviewDate6.Text = varDate
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, targeting txtReviewDate7.
    ''' </summary>
    Private Sub DateTimePicker7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                            DateTimePicker7.ValueChanged
        Dim varDate As DateTime = CDate((sender.Value.ToString))
        If m_shoOnShow = 0 Then
            txtReviewDate7.Text = varDate
        End If
    End Sub
    Private Sub DateTimePicker8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                            DateTimePicker8.ValueChanged
        Dim varDate As DateTime = CDate((sender.Value.ToString))
        If m_shoOnShow = 0 Then
            txtReviewDate8.Text = varDate
        End If
    End Sub
    ''' <summary>
    ''' Same pattern, targeting txtReviewDate9.
    ''' </summary>
    Private Sub DateTimePicker9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                            DateTimePicker9.ValueChanged
        Dim varDate As DateTime = CDate((sender.Value.ToString))
        If m_shoOnShow = 0 Then
            txtReviewDate9.Text = varDate
        End If
    End Sub
    ''' <summary>
    ''' Last review-date handler, targeting txtReviewDate10.
    ''' </summary>
    Private Sub DateTimePicker10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                            DateTimePicker10.ValueChanged
        Dim varDate As DateTime = CDate((sender.Value.ToString))
        If m_shoOnShow = 0 Then
            txtReviewDate10.Text = varDate
        End If
    End Sub
    ''' <summary>
    ''' Handles the first debtor address date: it records the picked date and pushes the picker's
    ''' earliest allowed date forward.
    ''' </summary>
    Private Sub PickerDebtorAddress1_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles _
                                                                                                            PickerDebtorAddress1.ValueChanged
        ' When the paired text box is disabled, nothing changes: neither the picker's limits nor
        ' the text.
        If txtAddress_Date1.Enabled = False Then Exit Sub
        ' The floor is today plus m_shoMin days; with m_shoMin = 3 the picker can no longer go
        ' earlier than three days from today, and a negative value gives a floor before today.
        Dim varTodayPlus As DateTime = Today.AddDays(m_shoMin)
        ' The picked date is captured before MinDate and Value are changed, so the text box
        ' receives the user's choice rather than the floor.
        Dim varDate As DateTime = CDate((sender.Value.ToString))

        If m_shoOnShow = 0 Then
            ' MinDate and Value are set through the late-bound sender; when Value actually
            ' changes, the picker raises ValueChanged again and this handler runs once more.
            sender.MinDate = varTodayPlus
            sender.Value = varTodayPlus
            ' Runs after any nested ValueChanged call has returned, so the text ends up holding
            ' the date captured at the start of this call.
            txtAddress_Date1.Text = varDate
        End If
    End Sub
    ''' <summary>
    ''' Same steps for the second debtor address, paired with txtAddress_Date2 and the same m_shoMin
    ''' floor.
    ''' </summary>
    Private Sub PickerDebtorAddress2_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles _
                                                                                                            PickerDebtorAddress2.ValueChanged
        If txtAddress_Date2.Enabled = False Then Exit Sub
        Dim varTodayPlus As DateTime = Today.AddDays(m_shoMin)
        Dim varDate As DateTime = CDate((sender.Value.ToString))

        If m_shoOnShow = 0 Then
            sender.MinDate = varTodayPlus
            sender.Value = varTodayPlus
            txtAddress_Date2.Text = varDate
        End If
    End Sub
    ''' <summary>
    ''' Same steps for the second phone-one date, paired with txtPhone1Date2.
    ''' </summary>
    Private Sub PickerPhone12_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles _
                                                                                                      PickerPhone12.ValueChanged

        If txtPhone1Date2.Enabled = False Then Exit Sub
        Dim varTodayPlus As DateTime = Today.AddDays(m_shoMin)
        Dim varDate As DateTime = CDate((sender.Value.ToString))

        If m_shoOnShow = 0 Then
            ' Refers to PickerPhone12 by name rather than through sender; the effect is the same,
            ' because this handler is attached only to that picker.
            PickerPhone12.MinDate = varTodayPlus
            PickerPhone12.Value = varTodayPlus
            txtPhone1Date2.Text = varDate
        End If
    End Sub
End Class
