' Fills derived debtor fields on the account form and keeps date text boxes in step with their
' date pickers. Two combo handlers copy the first or the second debtor's address, SSN, date of
' birth and ID into the third or fourth set of fields. The Send buttons put an old-address line at
' the top of the matching notes box. Every date picker writes its value into a paired text box,
' but only while the shared m_shoOnShow is zero, and the case-date pickers also reset their floor
' to today plus m_shoMin days. The debt-pool combo stores its text in m_strDebtPool and shows it
' in a label.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Security.Permissions

Imports Word = Microsoft.Office.Interop.Word
Imports System.Media
Imports System.Math

Partial Public Class FrmAccount
    Inherits Form


    ''' <summary>
    ''' Copies one debtor's details into the third set of debtor fields, choosing the source by the
    ''' combo's index.
    ''' </summary>
    Private Sub CboDebtorName3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDebtorName3.SelectedIndexChanged

        Dim strAddress As String

        ' Index 0 takes debtor 1; every other index, including -1 when nothing is selected, falls
        ' to Case Else and takes debtor 2.
        Select Case CShort(cboDebtorName3.SelectedIndex)
            Case 0
                ' Comparing the trimmed text with "" is true for any non-blank value, so a blank
                ' street address skips the block and leaves the third set holding its previous
                ' values.
                If Trim(txtD_ADDRESS1.Text) > "" Then

                    strAddress = Trim(txtD_ADDRESS1.Text)
                    strAddress = strAddress + ", " + Trim(txtD_CITY1.Text)
                    strAddress = strAddress + ", " + Trim(txtD_State1.Text)
                    strAddress = strAddress + " " + Trim(txtD_Zip1.Text)

                    ' The joined form is "address, city, state zip". For example, a 40-character
                    ' address, 15-character city, 2-character state and 5-digit zip give
                    ' 40+2+15+2+2+1+5 = 67 characters, which is cut to the first 60, dropping the
                    ' end of the zip.
                    If Len(strAddress) > 60 Then

                        strAddress = Microsoft.VisualBasic.Left(strAddress, 60)

                    End If

                    txtDebtorAddress3.Text = strAddress
                    txtDebtorSSN3.Text = Trim(txtD_SSN1.Text)
                    ' The last-four box is cleared first so a short SSN does not leave an earlier
                    ' value behind.
                    txtLast4SSN3.Text = ""
                    ' A length above 3 means at least four characters, so Right always gets four.
                    ' Any dashes count as characters, which is why the SSN's last four characters
                    ' are taken rather than its last four digits.
                    If Len(txtDebtorSSN3.Text) > 3 Then

                        txtLast4SSN3.Text = Microsoft.VisualBasic.Right(txtDebtorSSN3.Text, 4)

                    End If
                    txtDOB3.Text = txtD_DOB1.Text
                    txtDebtorID3.Text = txtIdNumber1.Text

                End If

            ' Same steps as Case 0, reading the debtor 2 fields.
            Case Else

                If Trim(txtD_ADDRESS2.Text) > "" Then

                    strAddress = Trim(txtD_ADDRESS2.Text)
                    strAddress = strAddress + ", " + Trim(txtD_CITY2.Text)
                    strAddress = strAddress + ", " + Trim(txtD_State2.Text)
                    strAddress = strAddress + " " + Trim(txtD_Zip2.Text)

                    If Len(strAddress) > 60 Then

                        strAddress = Microsoft.VisualBasic.Left(strAddress, 60)

                    End If

                    txtDebtorAddress3.Text = strAddress
                    txtDebtorSSN3.Text = Trim(txtD_SSN2.Text)
                    txtLast4SSN3.Text = ""
                    If Len(txtDebtorSSN3.Text) > 3 Then

                        txtLast4SSN3.Text = Microsoft.VisualBasic.Right(txtDebtorSSN3.Text, 4)

                    End If
                    txtDOB3.Text = txtD_DOB2.Text
                    txtDebtorID3.Text = txtIdNumber2.Text

                End If

        End Select


    End Sub
    ''' <summary>
    ''' Same selection and copy rules as the third-debtor handler, writing into the fourth set of
    ''' debtor fields instead.
    ''' </summary>
    Private Sub CboDebtorName4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDebtorName4.SelectedIndexChanged

        Dim strAddress As String

        ' As in the third-debtor handler, index -1 also reaches Case Else and copies debtor 2.
        Select Case CShort(cboDebtorName4.SelectedIndex)
            Case 0

                If Trim(txtD_ADDRESS1.Text) > "" Then

                    strAddress = Trim(txtD_ADDRESS1.Text)
                    strAddress = strAddress + ", " + Trim(txtD_CITY1.Text)
                    strAddress = strAddress + ", " + Trim(txtD_State1.Text)
                    strAddress = strAddress + " " + Trim(txtD_Zip1.Text)

                    If Len(strAddress) > 60 Then

                        strAddress = Microsoft.VisualBasic.Left(strAddress, 60)

                    End If

                    txtDebtorAddress4.Text = strAddress
                    txtDebtorSSN4.Text = Trim(txtD_SSN1.Text)
                    txtLast4SSN4.Text = ""
                    If Len(txtDebtorSSN4.Text) > 3 Then

                        txtLast4SSN4.Text = Microsoft.VisualBasic.Right(txtDebtorSSN4.Text, 4)

                    End If
                    txtDOB4.Text = txtD_DOB1.Text
                    txtDebtorID4.Text = txtIdNumber1.Text

                End If

            Case Else
                If Trim(txtD_ADDRESS2.Text) > "" Then

                    strAddress = Trim(txtD_ADDRESS2.Text)
                    strAddress = strAddress + ", " + Trim(txtD_CITY2.Text)
                    strAddress = strAddress + ", " + Trim(txtD_State2.Text)
                    strAddress = strAddress + " " + Trim(txtD_Zip2.Text)

                    If Len(strAddress) > 60 Then

                        strAddress = Microsoft.VisualBasic.Left(strAddress, 60)

                    End If

                    txtDebtorAddress4.Text = strAddress
                    txtDebtorSSN4.Text = Trim(txtD_SSN2.Text)
                    txtLast4SSN4.Text = ""
                    If Len(txtDebtorSSN4.Text) > 3 Then

                        txtLast4SSN4.Text = Microsoft.VisualBasic.Right(txtDebtorSSN4.Text, 4)

                    End If
                    txtDOB4.Text = txtD_DOB2.Text
                    txtDebtorID4.Text = txtIdNumber2.Text

                End If
        End Select

    End Sub
    Private Sub CmdSend1_Click(sender As Object, e As EventArgs) Handles cmdSend1.Click

        Send1()

    End Sub
    ''' <summary>
    ''' Records debtor 1's current address in the notes so it is kept before the address fields are
    ''' edited.
    ''' </summary>
    Private Sub Send1()

        ' A leading line break is added only when notes already exist, so the new line sits
        ' directly above the earlier notes and no blank first line appears on empty notes.
        If txtNewNotes1.Text > "" Then
            txtNewNotes1.Text = vbNewLine & txtNewNotes1.Text
        End If
        ' Builds "Old Address: address, city, state  zip - date" followed by the earlier notes.
        ' The fields are not trimmed here, and each click adds another line at the top.
        txtNewNotes1.Text = "Old Address: " & txtD_ADDRESS1.Text & ", " & txtD_CITY1.Text & ", " & txtD_State1.Text & "  " & txtD_Zip1.Text & " - " & txtAddress_Date1.Text & txtNewNotes1.Text

    End Sub
    Private Sub CmdSend2_Click(sender As Object, e As EventArgs) Handles cmdSend2.Click

        Send2()

    End Sub
    ''' <summary>
    ''' Same as Send1, reading the debtor 2 address fields and notes.
    ''' </summary>
    Private Sub Send2()

        If txtNewNotes2.Text > "" Then
            txtNewNotes2.Text = vbNewLine & txtNewNotes2.Text
        End If
        txtNewNotes2.Text = "Old Address: " & txtD_ADDRESS2.Text & ", " & txtD_CITY2.Text & ", " & txtD_State2.Text & "  " & txtD_Zip2.Text & " - " & txtAddress_Date2.Text & txtNewNotes2.Text

    End Sub
    ''' <summary>
    ''' Copies the picker's date into its paired expense text box; expense pickers 2 to 18 below
    ''' follow the same pattern.
    ''' </summary>
    Private Sub PickExpenseDate1_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate1.ValueChanged

        Dim theDATE As Date

        ' The sender is late-bound, so Value is read at run time, turned into a string and parsed
        ' back with CDate, both under the current culture.
        theDATE = CDate(sender.Value.ToString())

        ' Any nonzero m_shoOnShow leaves the text box unchanged, so code that sets picker values
        ' while that flag is raised does not overwrite the text.
        If m_shoOnShow = 0 Then
            ' The implicit Date-to-String conversion uses the current culture's format and
            ' includes the time of day unless the value is exactly midnight.
            txtExpenseDate1.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate2_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate2.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate2.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate3_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate3.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate3.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate4_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate4.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate4.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate5_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate5.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate5.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate6_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate6.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate6.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate7_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate7.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate7.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate8_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate8.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate8.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate9_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate9.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate9.Text = theDATE
        End If

    End Sub
    ''' <summary>
    ''' Same pattern: copies the picker value into txtExpenseDate10 only while m_shoOnShow is zero.
    ''' </summary>
    Private Sub PickExpenseDate10_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate10.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate10.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate11_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate11.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate11.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate12_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate12.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate12.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate13_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate13.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate13.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate14_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate14.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate14.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate15_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate15.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate15.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate16_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate16.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate16.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate17_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate17.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate17.Text = theDATE
        End If

    End Sub
    Private Sub PickExpenseDate18_ValueChanged(sender As Object, e As EventArgs) Handles PickExpenseDate18.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtExpenseDate18.Text = theDATE
        End If

    End Sub
    ''' <summary>
    ''' Non-expense pickers 1 to 14 use the same gated copy into their matching txtNonExpenseDate
    ''' boxes.
    ''' </summary>
    Private Sub PickNonExpenseDate1_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate1.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate1.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate2_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate2.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate2.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate3_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate3.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate3.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate4_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate4.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate4.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate5_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate5.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate5.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate6_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate6.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate6.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate7_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate7.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate7.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate8_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate8.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate8.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate9_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate9.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate9.Text = theDATE
        End If

    End Sub
    ''' <summary>
    ''' Same gated copy into txtNonExpenseDate10.
    ''' </summary>
    Private Sub PickNonExpenseDate10_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate10.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate10.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate11_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate11.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate11.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate12_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate12.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate12.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate13_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate13.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate13.Text = theDATE
        End If

    End Sub
    Private Sub PickNonExpenseDate14_ValueChanged(sender As Object, e As EventArgs) Handles PickNonExpenseDate14.ValueChanged

        Dim theDATE As Date

        theDATE = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            txtNonExpenseDate14.Text = theDATE
        End If

    End Sub
    ''' <summary>
    ''' Resets the picker's floor and value to today plus m_shoMin days, then writes the date the
    ''' user picked into the text box.
    ''' </summary>
    Private Sub PickAttorneyDate_ValueChanged(sender As Object, e As EventArgs) Handles PickAttorneyDate.ValueChanged

        ' A negative m_shoMin puts the floor in the past; for example, -30 allows dates back to 30
        ' days before today.
        Dim STARTDATE As DateTime = Today.AddDays(m_shoMin)
        ' The picked value is captured before the picker is reset, so the text box still gets the
        ' user's choice even though the picker then shows STARTDATE.
        Dim theDATE As DateTime = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then

            PickAttorneyDate.MinDate = STARTDATE
            ' Setting Value to a different date raises ValueChanged again. In that nested call
            ' MinDate and Value already equal STARTDATE, so no further event fires, and it writes
            ' STARTDATE to the text box before this call overwrites it with theDATE.
            PickAttorneyDate.Value = STARTDATE

            ' Runs last, so the text box ends up holding the picked date rather than the reset
            ' picker value.
            txtAttorneyDate.Text = theDATE

        End If

    End Sub
    ''' <summary>
    ''' Same floor reset and text copy as the attorney-date handler, for the start date.
    ''' </summary>
    Private Sub PickStartDate_ValueChanged(sender As Object, e As EventArgs) Handles PickStartDate.ValueChanged

        Dim STARTDATE As DateTime = Today.AddDays(m_shoMin)
        Dim theDATE As DateTime = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then

            PickStartDate.MinDate = STARTDATE
            PickStartDate.Value = STARTDATE

            txtStartDate.Text = theDATE

        End If

    End Sub
    ''' <summary>
    ''' Same floor reset and text copy, for the serve date.
    ''' </summary>
    Private Sub PickServeDate_ValueChanged(sender As Object, e As EventArgs) Handles PickServeDate.ValueChanged

        Dim STARTDATE As DateTime = Today.AddDays(m_shoMin)
        Dim theDATE As DateTime = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then

            PickServeDate.MinDate = STARTDATE
            PickServeDate.Value = STARTDATE

            txtServeDate.Text = theDATE

        End If

    End Sub
    ''' <summary>
    ''' Same floor reset and text copy, for the end date.
    ''' </summary>
    Private Sub PickEndDate_ValueChanged(sender As Object, e As EventArgs) Handles PickEndDate.ValueChanged

        Dim STARTDATE As DateTime = Today.AddDays(m_shoMin)
        Dim theDATE As DateTime = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then

            PickEndDate.MinDate = STARTDATE
            PickEndDate.Value = STARTDATE

            txtEndDate.Text = theDATE

        End If

    End Sub
    ''' <summary>
    ''' Same floor reset and copy, writing into the last-contact box.
    ''' </summary>
    Private Sub PickContactDate_ValueChanged(sender As Object, e As EventArgs) Handles PickContactDate.ValueChanged

        Dim STARTDATE As DateTime = Today.AddDays(m_shoMin)
        Dim theDATE As DateTime = CDate(sender.Value.ToString())

        If m_shoOnShow = 0 Then
            PickContactDate.MinDate = STARTDATE
            PickContactDate.Value = STARTDATE

            txtLastContact.Text = theDATE

        End If


    End Sub
    ''' <summary>
    ''' Keeps m_strDebtPool and the debt-pool label in step with the combo.
    ''' </summary>
    Private Sub CboDebtPool_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDebtPool.SelectedIndexChanged

        ' Stored before the index check, so m_strDebtPool is updated even when SelectedIndex is -1
        ' and the label is left alone.
        m_strDebtPool = cboDebtPool.Text

        If cboDebtPool.SelectedIndex > -1 Then

            ' The match ignores case, so a label that differs from the combo only in letter case
            ' keeps its existing text.
            If UCase(cboDebtPool.Text) = UCase(lblDebtPool.Text) Then
                Exit Sub
            End If
            ' The label gets the trimmed text. The comparison above is untrimmed, so a combo entry
            ' with surrounding spaces always rewrites the label.
            lblDebtPool.Text = Trim(cboDebtPool.Text)

        End If

    End Sub

End Class
