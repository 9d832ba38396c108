' Doubles apostrophes in the company detail fields and the search boxes, clears the user-editing
' controls, and rewrites a shared SQL string. CheckFields and CheckSearches rebuild each value one
' character at a time and write the result back into the same member or text box. ClearUserFields
' empties the user name, password and id boxes and unchecks each permission box it lists.
' OnlineSQL edits m_strSQL in place, putting bare TRUE and FALSE keywords in quotes unless
' p_shoUseLocalOnline(m_shoUseDatabase) is 1. The doubling changes its inputs in place, so a
' second pass doubles every apostrophe again.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Seven member strings go through the same doubling, each on its own. Doubling is how SQL
    ''' writes a quote inside a single-quoted literal. For example, O'Brien becomes O''Brien, and
    ''' running the method again makes it O''''Brien.
    ''' </summary>
    Private Sub CheckFields()
        Dim y As String
        Dim strMyValue As String

        'COMPANY NAME
        y = m_strCompanyName

        ' InStr returns 0 when there is no apostrophe, so a field without one is neither rebuilt
        ' nor assigned.
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I As Long = 1 To Len(y)
                Select Case Mid(y, I, 1)
                    Case "'" : strMyValue = strMyValue & "'"
                End Select
                strMyValue = strMyValue & Mid(y, I, 1)
            Next I
            ' The member is replaced, so any later read gets the escaped form.
            m_strCompanyName = strMyValue
        End If

        'Contact
        y = m_strCompanyContact

        ' The contact gets the same doubling as the company name.
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I As Long = 1 To Len(y)
                Select Case Mid(y, I, 1)
                    Case "'" : strMyValue = strMyValue & "'"
                End Select
                strMyValue = strMyValue & Mid(y, I, 1)
            Next I
            m_strCompanyContact = strMyValue
        End If

        'Address
        y = m_strCompanyAddress1

        ' The two address lines are checked separately, so an apostrophe in one leaves the other
        ' unchanged.
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I As Long = 1 To Len(y)
                Select Case Mid(y, I, 1)
                    Case "'" : strMyValue = strMyValue & "'"
                End Select
                strMyValue = strMyValue & Mid(y, I, 1)
            Next I
            m_strCompanyAddress1 = strMyValue
        End If

        'Address
        y = m_strCompanyAddress2

        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I As Long = 1 To Len(y)
                Select Case Mid(y, I, 1)
                    Case "'" : strMyValue = strMyValue & "'"
                End Select
                strMyValue = strMyValue & Mid(y, I, 1)
            Next I
            m_strCompanyAddress2 = strMyValue
        End If

        'Phone Number
        y = m_strCompanyPhone

        ' Phone and email go through the same doubling even though they seldom hold an apostrophe.
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I As Long = 1 To Len(y)
                Select Case Mid(y, I, 1)
                    Case "'" : strMyValue = strMyValue & "'"
                End Select
                strMyValue = strMyValue & Mid(y, I, 1)
            Next I
            m_strCompanyPhone = strMyValue
        End If

        'Email Address
        y = m_strCompanyEmail

        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I As Long = 1 To Len(y)
                Select Case Mid(y, I, 1)
                    Case "'" : strMyValue = strMyValue & "'"
                End Select
                strMyValue = strMyValue & Mid(y, I, 1)
            Next I
            m_strCompanyEmail = strMyValue
        End If

        'COMPUTER NAME
        y = m_strComputerName

        ' The computer name is the last of the seven members handled here.
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I As Long = 1 To Len(y)
                Select Case Mid(y, I, 1)
                    Case "'" : strMyValue = strMyValue & "'"
                End Select
                strMyValue = strMyValue & Mid(y, I, 1)
            Next I
            m_strComputerName = strMyValue
        End If
    End Sub
    ''' <summary>
    ''' Applies the same doubling to the fourteen boxes txtSearch02 through txtSearch15, showing the
    ''' wait cursor while it runs.
    ''' </summary>
    Private Sub CheckSearches()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' The value is trimmed before the check, but the box is written back only when an
        ' apostrophe is found. So "  abc  " keeps its spaces, while "  it's " comes back as it''s
        ' with no spaces.
        Dim y As String = Trim(txtSearch02.Text)
        Dim I As Long
        Dim strMyValue As String
        Dim X As String
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                ' X holds one character. An apostrophe is appended twice and any other character
                ' once.
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            ' Writing Text replaces what the user typed with the escaped, trimmed value.
            txtSearch02.Text = strMyValue
        End If
        y = Trim(txtSearch03.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch03.Text = strMyValue
        End If
        y = Trim(txtSearch04.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch04.Text = strMyValue
        End If
        y = Trim(txtSearch05.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch05.Text = strMyValue
        End If
        y = Trim(txtSearch06.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch06.Text = strMyValue
        End If
        y = Trim(txtSearch07.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch07.Text = strMyValue
        End If
        y = Trim(txtSearch08.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch08.Text = strMyValue
        End If
        y = Trim(txtSearch09.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch09.Text = strMyValue
        End If
        y = Trim(txtSearch10.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch10.Text = strMyValue
        End If
        y = Trim(txtSearch11.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch11.Text = strMyValue
        End If
        y = Trim(txtSearch12.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch12.Text = strMyValue
        End If
        y = Trim(txtSearch13.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch13.Text = strMyValue
        End If
        y = Trim(txtSearch14.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch14.Text = strMyValue
        End If
        y = Trim(txtSearch15.Text)
        If InStr(y, "'") > 0 Then
            strMyValue = ""
            For I = 1 To Len(y)
                X = Mid(y, I, 1)
                If X = "'" Then strMyValue = strMyValue & "'"
                strMyValue = strMyValue & X
            Next I
            txtSearch15.Text = strMyValue
        End If
        ' Restores the default cursor once the last box has been handled.
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Resets the user-editing area: the three text boxes become empty strings and each permission
    ''' box listed below is unchecked. Nothing else on the form is touched.
    ''' </summary>
    Private Sub ClearUserFields()
        txtUserPassword.Text = ""
        txtUserName.Text = ""
        txtUserIdNumber.Text = ""

        chkAdminGen.Checked = False

        chkCourtGen.Checked = False
        chkCourtAdd.Checked = False
        chkCourtDelete.Checked = False
        chkCourtEdit.Checked = False

        chkFindGen.Checked = False
        chkFindSelect.Checked = False

        chkGarnisheesGen.Checked = False
        chkGarnisheesAdd.Checked = False
        chkGarnisheesDelete.Checked = False
        chkGarnisheesEdit.Checked = False

        chkImportGen.Checked = False

        chkExportSearchesGen.Checked = False

        chkLicensingGen.Checked = False

        chkMaintenanceGen.Checked = False
        chkMaintenanceSelect.Checked = False

        chkSearchesGen.Checked = False
        chkSearchesSelect.Checked = False

        chkOtherAddressesGen.Checked = False
        chkOtherAddressesAdd.Checked = False
        chkOtherAddressesDelete.Checked = False
        chkOtherAddressesEdit.Checked = False

        chkOwedCreditorGen.Checked = False
        chkOwedCreditorShowNotice.Checked = False

        chkPhoneDialerGen.Checked = False
        chkPhoneDialerSelect.Checked = False

        chkQuickCollectGen.Checked = False
        chkQuickCollectSelect.Checked = False

        chkStatsGen.Checked = False

        ' The to-do group has thirteen boxes, a general one, a select one and eleven for
        ' particular lists.
        chkToDoGen.Checked = False
        chkToDoSelect.Checked = False
        chkToDoContractsOut.Checked = False
        chkToDoExpiringAgree.Checked = False
        chkToDoExpiringSOL.Checked = False
        chkToDoGarnishments.Checked = False
        chkToDoLastDate.Checked = False
        chkToDoLatePayments.Checked = False
        chkToDoPossGarnishments.Checked = False
        chkToDoPrintLetters.Checked = False
        chkToDoReviews.Checked = False
        chkToDoReviewsFuture.Checked = False
        chkToDoVerifyLetters.Checked = False

        ' The account-action group has fifteen boxes, one for each account operation.
        chkAccChangeStatus.Checked = False
        chkAccChangeAssign.Checked = False
        chkAccChangeJCPay.Checked = False
        chkAccChangeJCPer.Checked = False
        chkAccChangeJDPay.Checked = False
        chkAccDeleteAcc.Checked = False
        chkAccDeleteDocs.Checked = False
        chkAccEditNotes.Checked = False
        chkAccViewAllPay.Checked = False
        chkAccRemoveJD.Checked = False
        chkAccRestoreRecords.Checked = False
        chkAccViewJCInfo.Checked = False
        chkAccViewJCPay.Checked = False
        chkAccViewJDPay.Checked = False
        chkAccViewRestDocs.Checked = False

        chkPrefGen.Checked = False
        chkPrefUsers.Checked = False

        ' The menu boxes are cleared last, along with chkMenuSeeAll.
        chkMenuAddAcc.Checked = False
        chkMenuFind.Checked = False

        chkMenuSeeAll.Checked = False
    End Sub

    ''' <summary>
    ''' Puts TRUE and FALSE in quotes inside m_strSQL when they follow "= ", ", " or "&lt;&gt; "
    ''' (the last only for FALSE). Each pattern has its own loop that runs until FindOutsideQuotes
    ''' returns 0. The loops run in the order shown.
    ''' </summary>
    Private Sub OnlineSQL()
        ' When the flag for the current database is 1, m_strSQL is left exactly as it is.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub
        Dim xl As Long
        ' Each pass replaces one match. The loop ends because "= 'TRUE'" no longer contains "=
        ' TRUE".
        Do
            ' xl is used as the 1-based start of the match. Left keeps the xl - 1 characters
            ' before it, and Right keeps the Len - xl - 5 characters after the six-character
            ' pattern. For A = TRUE (length 8, xl 3), Left gives "A ", Right gives nothing, and
            ' the result is A = 'TRUE'.
            xl = FindOutsideQuotes(m_strSQL, "= TRUE")
            If xl > 0 Then m_strSQL = Strings.Left(m_strSQL, xl - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - xl - 5)
        Loop Until xl = 0
        Do
            ' ", TRUE" is also six characters, so the same arithmetic applies: 1, TRUE becomes 1,
            ' 'TRUE'.
            xl = FindOutsideQuotes(m_strSQL, ", TRUE")
            If xl > 0 Then m_strSQL = Strings.Left(m_strSQL, xl - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - xl - 5)
        Loop Until xl = 0

        Do
            ' "= FALSE" is seven characters, so the tail is Len - xl - 6. For X = FALSE, Y (length
            ' 12, xl 3), Left gives "X " and Right gives ", Y", so the result is X = 'FALSE', Y.
            xl = FindOutsideQuotes(m_strSQL, "= FALSE")
            If xl > 0 Then m_strSQL = Strings.Left(m_strSQL, xl - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - xl - 6)
        Loop Until xl = 0
        Do
            xl = FindOutsideQuotes(m_strSQL, ", FALSE")
            If xl > 0 Then m_strSQL = Strings.Left(m_strSQL, xl - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - xl - 6)
        Loop Until xl = 0
        Do
            ' "<> FALSE" is eight characters, hence xl - 7. This loop runs after the "=" and comma
            ' forms are already quoted.
            xl = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If xl > 0 Then m_strSQL = Strings.Left(m_strSQL, xl - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - xl - 7)
        Loop Until xl = 0
    End Sub
End Class
