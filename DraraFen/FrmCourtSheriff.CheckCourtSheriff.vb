Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class FrmCourtSheriff
    Inherits Form

    ''' <summary>
    ''' Doubles every single quote, in place, in each of the listed text boxes. The same trim, test
    ''' and rebuild block repeats once per box. A box added to the form stays untouched until it
    ''' gets its own block here. txtIdNumber is not among the boxes handled.
    ''' </summary>
    Private Sub CheckCourtSheriff()
        ' The wait cursor covers the character-by-character rebuild of every box. It is set back
        ' at the end only when the method returns normally.
        Cursor.Current = Cursors.WaitCursor

        Dim aPOS As Long
        Dim aNewValue As String
        Dim aTestString As String
        Dim aSingleCharacter As String

        'these double up any single quotes that the User put in the name or address field

        aTestString = Trim(txtListName.Text)

        ' A box without a quote is left exactly as typed, including its leading and trailing
        ' spaces. Only a box that holds a quote is written back, and then it is written back
        ' trimmed.
        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            ' Each quote is emitted twice and every other character once, so "O'Brien's" becomes
            ' "O''Brien''s". Running this method again on the same text doubles the quotes again,
            ' turning "O''Brien" into "O''''Brien". It has to run once before a save, not
            ' repeatedly.
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                ' aNewValue is reset to empty before each box is rebuilt, so no text carries over
                ' from the box before.
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtListName.Text = aNewValue
        End If

        aTestString = Trim(txtCounty.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCounty.Text = aNewValue
        End If

        aTestString = Trim(txtState.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtState.Text = aNewValue
        End If

        aTestString = Trim(txtCourtName1.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtName1.Text = aNewValue
        End If

        aTestString = Trim(txtCourtName2.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtName2.Text = aNewValue
        End If

        aTestString = Trim(txtCourtAddress1.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtAddress1.Text = aNewValue
        End If

        aTestString = Trim(txtCourtAddress2.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtAddress2.Text = aNewValue
        End If

        aTestString = Trim(txtCourtCity.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtCity.Text = aNewValue
        End If

        aTestString = Trim(txtCourtZip.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtZip.Text = aNewValue
        End If

        aTestString = Trim(txtCourtPhone1.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtPhone1.Text = aNewValue
        End If

        aTestString = Trim(txtCourtPhone2.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtPhone2.Text = aNewValue
        End If

        aTestString = Trim(txtCourtFax.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtFax.Text = aNewValue
        End If

        aTestString = Trim(txtCourtEmail.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtEmail.Text = aNewValue
        End If

        aTestString = Trim(txtDistrictNumber.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtDistrictNumber.Text = aNewValue
        End If

        aTestString = Trim(txtPrefix.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtPrefix.Text = aNewValue
        End If

        aTestString = Trim(txtPostfix.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtPostfix.Text = aNewValue
        End If

        aTestString = Trim(txtCourtOther1.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtOther1.Text = aNewValue
        End If

        aTestString = Trim(txtCourtOther2.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtOther2.Text = aNewValue
        End If

        aTestString = Trim(txtCourtType1.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtType1.Text = aNewValue
        End If

        aTestString = Trim(txtCourtType2.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtType2.Text = aNewValue
        End If

        aTestString = Trim(txtCourtType3.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtCourtType3.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffName1.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffName1.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffName2.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffName2.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffAddress1.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffAddress1.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffAddress2.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffAddress2.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffCity.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffCity.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffZip.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffZip.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffPhone1.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffPhone1.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffPhone2.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffPhone2.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffFax.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffFax.Text = aNewValue
        End If

        aTestString = Trim(txtPrepayAmount.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtPrepayAmount.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffWebSite.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffWebSite.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffEmail.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffEmail.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffOther1.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffOther1.Text = aNewValue
        End If

        aTestString = Trim(txtSheriffOther2.Text)

        If InStr(aTestString, "'") > 0 Then
            'there is a single quote in the character string -
            'if the character is a single quote then add another one next to it
            aNewValue = ""
            For aPOS = 1 To Len(aTestString)
                aSingleCharacter = Mid$(aTestString, aPOS, 1)
                If aSingleCharacter = "'" Then
                    aNewValue = aNewValue + "'"
                End If
                aNewValue = aNewValue + aSingleCharacter
            Next aPOS
            txtSheriffOther2.Text = aNewValue
        End If

        Cursor.Current = Cursors.Default
        Exit Sub

    End Sub

    ''' <summary>
    ''' Empties every record box, switches off the three links and the Save button, and zeroes both
    ''' change flags.
    ''' </summary>
    Private Sub ClearFields()

        txtListName.Text = ""
        txtCounty.Text = ""
        txtState.Text = ""
        txtCourtName1.Text = ""
        txtCourtName2.Text = ""
        txtCourtAddress1.Text = ""
        txtCourtAddress2.Text = ""
        txtCourtCity.Text = ""
        txtCourtZip.Text = ""
        txtCourtPhone1.Text = ""
        txtCourtPhone2.Text = ""
        txtCourtFax.Text = ""
        txtCourtEmail.Text = ""
        txtDistrictNumber.Text = ""
        txtPrefix.Text = ""
        txtPostfix.Text = ""
        txtCourtOther1.Text = ""
        txtCourtOther2.Text = ""
        txtCourtType1.Text = ""
        txtCourtType2.Text = ""
        txtCourtType3.Text = ""
        txtSheriffName1.Text = ""
        txtSheriffName2.Text = ""
        txtSheriffAddress1.Text = ""
        txtSheriffAddress2.Text = ""
        txtSheriffCity.Text = ""
        txtSheriffZip.Text = ""
        txtSheriffPhone1.Text = ""
        txtSheriffPhone2.Text = ""
        txtSheriffFax.Text = ""
        txtPrepayAmount.Text = ""
        txtSheriffWebSite.Text = ""
        txtSheriffEmail.Text = ""
        txtSheriffOther1.Text = ""
        txtSheriffOther2.Text = ""
        ' The three links are switched off because the website and email boxes that EnableFields
        ' checks before turning them on are now empty.
        LinkLabel3.Enabled = False
        LinkLabel1.Enabled = False
        LinkLabel2.Enabled = False
        ' txtIdNumber is cleared here. It is not switched by EnableFields or DisableFields and is
        ' not processed by CheckCourtSheriff.
        txtIdNumber.Text = ""

        ' Assigning Text above raises TextChanged for each box. Zeroing the flags after all of
        ' those assignments means they end at zero whatever that handling does.
        m_shoAddressChanged = 0
        m_shoIDFieldsChanged = 0

        ' Save stays disabled after a clear, and nothing in this method turns it back on.
        cmdSave.Enabled = False

        ' DoEvents handles pending window messages now, so the emptied boxes repaint before the
        ' caller continues. Any queued clicks or key presses are also processed at this point.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Splits the selected list entry around its '#' separators into a letter name and a file path.
    ''' It then shows cmdOpenLetter3 only when the path does not end in ".rpt".
    ''' </summary>
    Private Sub ClickLetterCombo()

        Dim aLetterName As String
        Dim aInputString As String

        ' SelectedIndex is -1 when nothing is selected; the name and path labels then keep their
        ' previous values.
        If lstLetters.SelectedIndex <= -1 Then Exit Sub
        aInputString = lstLetters.Text

job:
        ' The loop drops everything up to and including each '#', so only the text after the last
        ' '#' is left as the path. For "Notice#X#letters\notice.doc" the first pass leaves
        ' "X#letters\notice.doc" and the second leaves "letters\notice.doc".
        aInputString = Microsoft.VisualBasic.Right(aInputString, Len(aInputString) - InStr(aInputString, "#"))
        If InStr(aInputString, "#") <> 0 Then GoTo job
        ' The letter name is cut from the full list text up to the first '#', so
        ' "Notice#X#letters\notice.doc" gives "Notice". Every list entry needs at least one '#'.
        ' With none, InStr returns 0 and Left is asked for a length of -1, which raises an
        ' ArgumentException.
        aLetterName = Microsoft.VisualBasic.Left(lstLetters.Text, InStr(lstLetters.Text, "#") - 1)

        lblLetterName.Text = Trim(aLetterName)
        lblPathName.Text = Trim(aInputString)

        ' Between them, the two tests cover every path. A path ending in ".rpt" hides
        ' cmdOpenLetter3 and any other ending shows it. The test looks only at the last four
        ' characters of the trimmed path.
        If Microsoft.VisualBasic.Right(lblPathName.Text, 4) = ".rpt" Then cmdOpenLetter3.Visible = False

        If Microsoft.VisualBasic.Right(lblPathName.Text, 4) <> ".rpt" Then cmdOpenLetter3.Visible = True

    End Sub

    ''' <summary>
    ''' Makes every record box editable, then switches on each link only when its box holds text.
    ''' </summary>
    Private Sub EnableFields()

        txtListName.Enabled = True
        txtCounty.Enabled = True
        txtState.Enabled = True
        txtCourtName1.Enabled = True
        txtCourtName2.Enabled = True
        txtCourtAddress1.Enabled = True
        txtCourtAddress2.Enabled = True
        txtCourtCity.Enabled = True
        txtCourtZip.Enabled = True
        txtCourtPhone1.Enabled = True
        txtCourtPhone2.Enabled = True
        txtCourtFax.Enabled = True
        txtCourtEmail.Enabled = True
        txtDistrictNumber.Enabled = True
        txtPrefix.Enabled = True
        txtPostfix.Enabled = True
        txtCourtOther1.Enabled = True
        txtCourtOther2.Enabled = True
        txtCourtType1.Enabled = True
        txtCourtType2.Enabled = True
        txtCourtType3.Enabled = True
        txtSheriffName1.Enabled = True
        txtSheriffName2.Enabled = True
        txtSheriffAddress1.Enabled = True
        txtSheriffAddress2.Enabled = True
        txtSheriffCity.Enabled = True
        txtSheriffZip.Enabled = True
        txtSheriffPhone1.Enabled = True
        txtSheriffPhone2.Enabled = True
        txtSheriffFax.Enabled = True
        txtPrepayAmount.Enabled = True
        txtSheriffWebSite.Enabled = True
        txtSheriffEmail.Enabled = True
        txtSheriffOther1.Enabled = True
        txtSheriffOther2.Enabled = True

        ' Any non-blank text compares greater than "", so each test means "not empty after
        ' trimming". LinkLabel3 follows the sheriff website, LinkLabel1 the sheriff email and
        ' LinkLabel2 the court email. These lines only turn links on. A link that is already on
        ' stays on when its box is blank; only DisableFields or ClearFields turns it off.
        If Trim(txtSheriffWebSite.Text) > "" Then LinkLabel3.Enabled = True
        If Trim(txtSheriffEmail.Text) > "" Then LinkLabel1.Enabled = True
        If Trim(txtCourtEmail.Text) > "" Then LinkLabel2.Enabled = True

        ' DoEvents repaints the newly enabled boxes before returning. Queued user input is also
        ' processed here, while the boxes are already editable.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Locks every record box and all three links but keeps the box contents. Calling EnableFields
    ''' afterward restores editing with the same text.
    ''' </summary>
    Private Sub DisableFields()

        txtListName.Enabled = False
        txtCounty.Enabled = False
        txtState.Enabled = False
        txtCourtName1.Enabled = False
        txtCourtName2.Enabled = False
        txtCourtAddress1.Enabled = False
        txtCourtAddress2.Enabled = False
        txtCourtCity.Enabled = False
        txtCourtZip.Enabled = False
        txtCourtPhone1.Enabled = False
        txtCourtPhone2.Enabled = False
        txtCourtFax.Enabled = False
        txtCourtEmail.Enabled = False
        txtDistrictNumber.Enabled = False
        txtPrefix.Enabled = False
        txtPostfix.Enabled = False
        txtCourtOther1.Enabled = False
        txtCourtOther2.Enabled = False
        txtCourtType1.Enabled = False
        txtCourtType2.Enabled = False
        txtCourtType3.Enabled = False
        txtSheriffName1.Enabled = False
        txtSheriffName2.Enabled = False
        txtSheriffAddress1.Enabled = False
        txtSheriffAddress2.Enabled = False
        txtSheriffCity.Enabled = False
        txtSheriffZip.Enabled = False
        txtSheriffPhone1.Enabled = False
        txtSheriffPhone2.Enabled = False
        txtSheriffFax.Enabled = False
        txtPrepayAmount.Enabled = False
        txtSheriffWebSite.Enabled = False
        txtSheriffEmail.Enabled = False
        txtSheriffOther1.Enabled = False
        txtSheriffOther2.Enabled = False
        ' Links are turned off unconditionally here, unlike EnableFields, which checks each box
        ' before turning its link on.
        LinkLabel3.Enabled = False
        LinkLabel1.Enabled = False
        LinkLabel2.Enabled = False

        ' DoEvents repaints the locked boxes before returning. Input queued before this call is
        ' handled now, after the boxes are already disabled.
        Application.DoEvents()

    End Sub

End Class
