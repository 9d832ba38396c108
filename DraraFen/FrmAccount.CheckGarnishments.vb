' Copies the garnishment entries of the account form into the class's private string fields:
' debtor names, addresses and identifiers, garnishee details, county, description, notes and eight
' further entries. CheckGarnishments reads each control's text, trims it, and where an apostrophe
' occurs stores a version with every apostrophe doubled. The fields start as Nothing and receive
' values only when CheckGarnishments runs, so reading them before a call gives Nothing rather than
' the controls' text. Each call overwrites all of them from the current control contents. A wait
' cursor shows while the copying runs, and the default cursor comes back at the end.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports IWshRuntimeLibrary

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Thirty-three fields, each filled by exactly one block of CheckGarnishments from the control
    ''' whose name matches the part after the prefix. The DebtorName fields come from combo boxes,
    ''' and all others come from text boxes. Once CheckGarnishments has run, each field holds the
    ''' trimmed control text, with each apostrophe written twice.
    ''' </summary>
    Dim m_strTxtDebtorName1 As String
    Dim m_strTxtDebtorName2 As String
    Dim m_strTxtDebtorName3 As String
    Dim m_strTxtDebtorName4 As String
    ''' <summary>
    ''' Address fields come from the text boxes txtDebtorAddress1 through txtDebtorAddress4 and
    ''' follow the same trim-and-double rule as the names.
    ''' </summary>
    Dim m_strTxtDebtorAddress1 As String
    Dim m_strTxtDebtorAddress2 As String
    Dim m_strTxtDebtorAddress3 As String
    Dim m_strTxtDebtorAddress4 As String
    ''' <summary>
    ''' Both identifier groups, the full fields and the Last4 fields, are stored as text and are not
    ''' checked for digits or length. Any character the user typed, apostrophes included, reaches
    ''' the field.
    ''' </summary>
    Dim m_strTxtDebtorSSN1 As String
    Dim m_strTxtDebtorSSN2 As String
    Dim m_strTxtDebtorSSN3 As String
    Dim m_strTxtDebtorSSN4 As String
    Dim m_strTxtLast4SSN1 As String
    Dim m_strTxtLast4SSN2 As String
    Dim m_strTxtLast4SSN3 As String
    Dim m_strTxtLast4SSN4 As String
    ''' <summary>
    ''' The garnishee, county, description and note fields are single values, not numbered sets,
    ''' each with its own control.
    ''' </summary>
    Dim m_strTxtGarnisheeName As String
    Dim m_strTxtGarnisheeContact As String
    Dim m_strTxtGarnisheeAddress1 As String
    Dim m_strTxtGarnisheeAddress2 As String
    Dim m_strTxtGarnisheePhone As String
    Dim m_strTxtGarnishmentCounty As String
    Dim m_strTxtGarnishmentDescription As String
    Dim m_strTxtGarnNotes As String
    Dim m_strTxtGarnishmentNote As String
    ''' <summary>
    ''' Eight free entries, txtGarnOther1 to txtGarnOther8, filled in numeric order at the end of
    ''' CheckGarnishments.
    ''' </summary>
    Dim m_strTxtGarnOther1 As String
    Dim m_strTxtGarnOther2 As String
    Dim m_strTxtGarnOther3 As String
    Dim m_strTxtGarnOther4 As String
    Dim m_strTxtGarnOther5 As String
    Dim m_strTxtGarnOther6 As String
    Dim m_strTxtGarnOther7 As String
    Dim m_strTxtGarnOther8 As String

    ''' <summary>
    ''' Refreshes every field above from its control in a fixed order of thirty-three blocks. Each
    ''' block has the same shape: store the trimmed text, and only if that text contains an
    ''' apostrophe, rebuild it one character at a time, doubling each apostrophe, and overwrite the
    ''' field. No block reads another block's field. Only the shared working locals tie them
    ''' together, so the blocks can be reordered if each still resets those locals.
    ''' </summary>
    Private Sub CheckGarnishments()

        ' Setting Cursor.Current shows the hourglass at once for the running thread. The line near
        ' the end puts back the default, and it is reached only if every block completes without
        ' an exception.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Working variables shared by all blocks; each block reassigns stringBefore and, when it
        ' rebuilds, starts stringAfter from an empty string, so no text carries over from the
        ' previous field.
        Dim stringBefore As String
        Dim stringAfter As String
        ' Declared Long although the loop bound Len returns an Integer; the loop runs from 1
        ' because Mid$ counts character positions from 1, not 0.
        Dim stringStartPosition As Long
        Dim stringCheck As String

        ' For example, a combo text of "  O'Brien " trims to "O'Brien", InStr finds the apostrophe
        ' at position 2, the loop copies O, then adds one extra apostrophe before copying the
        ' original, then copies Brien, giving "O''Brien", eight characters instead of seven.
        stringBefore = Trim(cboDebtorName1.Text)
        ' The trimmed text is stored first so that the field is correct when no apostrophe is
        ' present; the If below overwrites it only in the apostrophe case.
        m_strTxtDebtorName1 = Trim(cboDebtorName1.Text)
        ' InStr returns 0 when the character is absent, including when the trimmed text is empty,
        ' so an empty combo leaves the field as an empty string. The comparison is exact, so a
        ' typographic right quote is not matched and passes through unchanged.
        If InStr(stringBefore, "'") > 0 Then
            ' Without this reset the rebuilt text would begin with whatever the previous block
            ' left in the shared variable.
            stringAfter = ""
            ' Walks every character of the trimmed text; two adjacent apostrophes such as "''"
            ' become four, since each one is handled separately.
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                ' When the character is an apostrophe, an extra one is appended before the
                ' character itself is copied below, which is what doubles it.
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                ' Runs for every character, apostrophe or not, so the rest of the text keeps its
                ' order and content.
                stringAfter = stringAfter & stringCheck
            Next

            ' Replaces the plainly trimmed value stored before the If; when no apostrophe was
            ' found this line is skipped and the earlier value stands.
            m_strTxtDebtorName1 = stringAfter

        End If


        ' The second debtor name repeats the first block exactly, only with cboDebtorName2 as
        ' source and m_strTxtDebtorName2 as target; a change to the doubling rule must be made in
        ' every block to keep all fields consistent.
        stringBefore = Trim(cboDebtorName2.Text)
        m_strTxtDebtorName2 = Trim(cboDebtorName2.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtDebtorName2 = stringAfter

        End If


        stringBefore = Trim(cboDebtorName3.Text)
        m_strTxtDebtorName3 = Trim(cboDebtorName3.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtDebtorName3 = stringAfter

        End If

        ' The fourth and last combo box block; from the next block on, every source is a text box.
        stringBefore = Trim(cboDebtorName4.Text)
        m_strTxtDebtorName4 = Trim(cboDebtorName4.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtDebtorName4 = stringAfter

        End If

        ' Debtor addresses are treated as single-line text; the trim removes leading and trailing
        ' spaces only, and apostrophes inside the text, as in "St. Mary's Rd", are doubled.
        stringBefore = Trim(txtDebtorAddress1.Text)
        m_strTxtDebtorAddress1 = Trim(txtDebtorAddress1.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtDebtorAddress1 = stringAfter

        End If


        stringBefore = Trim(txtDebtorAddress2.Text)
        m_strTxtDebtorAddress2 = Trim(txtDebtorAddress2.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtDebtorAddress2 = stringAfter

        End If

        stringBefore = Trim(txtDebtorAddress3.Text)
        m_strTxtDebtorAddress3 = Trim(txtDebtorAddress3.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtDebtorAddress3 = stringAfter

        End If

        stringBefore = Trim(txtDebtorAddress4.Text)
        m_strTxtDebtorAddress4 = Trim(txtDebtorAddress4.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtDebtorAddress4 = stringAfter

        End If

        ' Identifier text is copied as typed after trimming, so dashes or inner spaces are kept;
        ' an entry of " 123-45 " is stored as "123-45".
        stringBefore = Trim(txtDebtorSSN1.Text)
        m_strTxtDebtorSSN1 = Trim(txtDebtorSSN1.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtDebtorSSN1 = stringAfter

        End If


        stringBefore = Trim(txtDebtorSSN2.Text)
        m_strTxtDebtorSSN2 = Trim(txtDebtorSSN2.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtDebtorSSN2 = stringAfter

        End If

        stringBefore = Trim(txtDebtorSSN3.Text)
        m_strTxtDebtorSSN3 = Trim(txtDebtorSSN3.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtDebtorSSN3 = stringAfter

        End If

        stringBefore = Trim(txtDebtorSSN4.Text)
        m_strTxtDebtorSSN4 = Trim(txtDebtorSSN4.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtDebtorSSN4 = stringAfter

        End If

        ' The Last4 fields get no length limit here, so any text up to the control's own limit is
        ' stored unchanged apart from trimming and doubling.
        stringBefore = Trim(txtLast4SSN1.Text)
        m_strTxtLast4SSN1 = Trim(txtLast4SSN1.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtLast4SSN1 = stringAfter

        End If

        stringBefore = Trim(txtLast4SSN2.Text)
        m_strTxtLast4SSN2 = Trim(txtLast4SSN2.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtLast4SSN2 = stringAfter

        End If

        stringBefore = Trim(txtLast4SSN3.Text)
        m_strTxtLast4SSN3 = Trim(txtLast4SSN3.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtLast4SSN3 = stringAfter

        End If


        stringBefore = Trim(txtLast4SSN4.Text)
        m_strTxtLast4SSN4 = Trim(txtLast4SSN4.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtLast4SSN4 = stringAfter

        End If

        ' A garnishee name such as "Joe's Diner" is stored as "Joe''s Diner"; the name is the most
        ' likely of these entries to contain an apostrophe.
        stringBefore = Trim(txtGarnisheeName.Text)
        m_strTxtGarnisheeName = Trim(txtGarnisheeName.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnisheeName = stringAfter

        End If

        stringBefore = Trim(txtGarnisheeContact.Text)
        m_strTxtGarnisheeContact = Trim(txtGarnisheeContact.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnisheeContact = stringAfter

        End If

        stringBefore = Trim(txtGarnisheeAddress1.Text)
        m_strTxtGarnisheeAddress1 = Trim(txtGarnisheeAddress1.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnisheeAddress1 = stringAfter

        End If

        stringBefore = Trim(txtGarnisheeAddress2.Text)
        m_strTxtGarnisheeAddress2 = Trim(txtGarnisheeAddress2.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnisheeAddress2 = stringAfter

        End If


        ' The phone entry is stored as text in whatever format was typed, with no removal of
        ' punctuation.
        stringBefore = Trim(txtGarnisheePhone.Text)
        m_strTxtGarnisheePhone = Trim(txtGarnisheePhone.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnisheePhone = stringAfter

        End If

        stringBefore = Trim(txtGarnishmentCounty.Text)
        m_strTxtGarnishmentCounty = Trim(txtGarnishmentCounty.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnishmentCounty = stringAfter

        End If

        ' Description and notes may hold longer text; the loop builds the result by repeated
        ' concatenation, so the work grows with the length of the entry.
        stringBefore = Trim(txtGarnishmentDescription.Text)
        m_strTxtGarnishmentDescription = Trim(txtGarnishmentDescription.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnishmentDescription = stringAfter

        End If

        ' The source control here is named TxtGarnNotes with a capital T, unlike the others; its
        ' target field is m_strTxtGarnNotes, distinct from m_strTxtGarnishmentNote filled by the
        ' next block.
        stringBefore = Trim(TxtGarnNotes.Text)
        m_strTxtGarnNotes = Trim(TxtGarnNotes.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnNotes = stringAfter

        End If

        stringBefore = Trim(txtGarnishmentNote.Text)
        m_strTxtGarnishmentNote = Trim(txtGarnishmentNote.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnishmentNote = stringAfter

        End If

        ' The eight further entries follow, each treated the same way as the fields above, with no
        ' check for emptiness.
        stringBefore = Trim(txtGarnOther1.Text)
        m_strTxtGarnOther1 = Trim(txtGarnOther1.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnOther1 = stringAfter

        End If

        stringBefore = Trim(txtGarnOther2.Text)
        m_strTxtGarnOther2 = Trim(txtGarnOther2.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnOther2 = stringAfter

        End If

        stringBefore = Trim(txtGarnOther3.Text)
        m_strTxtGarnOther3 = Trim(txtGarnOther3.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnOther3 = stringAfter

        End If

        stringBefore = Trim(txtGarnOther4.Text)
        m_strTxtGarnOther4 = Trim(txtGarnOther4.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnOther4 = stringAfter

        End If

        stringBefore = Trim(txtGarnOther5.Text)
        m_strTxtGarnOther5 = Trim(txtGarnOther5.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnOther5 = stringAfter

        End If

        stringBefore = Trim(txtGarnOther6.Text)
        m_strTxtGarnOther6 = Trim(txtGarnOther6.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnOther6 = stringAfter

        End If

        stringBefore = Trim(txtGarnOther7.Text)
        m_strTxtGarnOther7 = Trim(txtGarnOther7.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnOther7 = stringAfter

        End If

        ' The last block; after it all thirty-three fields reflect the current control contents.
        stringBefore = Trim(txtGarnOther8.Text)
        m_strTxtGarnOther8 = Trim(txtGarnOther8.Text)
        If InStr(stringBefore, "'") > 0 Then
            stringAfter = ""
            For stringStartPosition = 1 To Len(stringBefore)
                stringCheck = Mid$(stringBefore, stringStartPosition, 1)
                If stringCheck = "'" Then
                    stringAfter = stringAfter & "'"
                End If
                stringAfter = stringAfter & stringCheck
            Next

            m_strTxtGarnOther8 = stringAfter

        End If

        ' Restores the normal pointer once every field has been refreshed.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub
End Class
