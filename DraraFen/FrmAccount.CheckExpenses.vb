' CheckExpenses copies the 18 expense and 14 non-expense memo text boxes into form-level string
' fields. Each copy is trimmed of leading and trailing spaces, and every apostrophe in it is
' doubled, which is the escaping a single-quoted SQL string literal uses. Every box goes through
' the same block: the trimmed text is stored first, and only when it contains an apostrophe is it
' rebuilt character by character and written over the field. The fields keep these values until
' the next call, so CheckExpenses has to run after the memo boxes hold their final text and before
' the fields are read. ClearCreditor1 returns the first creditor's inputs to a blank, editable
' state and seeds its three percentage boxes and txtJC_Fee from the collection or judgment fee,
' depending on RdoCollection.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports IWshRuntimeLibrary
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hold the trimmed, quote-doubled copies of the expense and non-expense memos.
    ''' </summary>
    Dim m_strTxtExpenseMemo1 As String
    Dim m_strTxtExpenseMemo2 As String
    Dim m_strTxtExpenseMemo3 As String
    Dim m_strTxtExpenseMemo4 As String
    Dim m_strTxtExpenseMemo5 As String
    Dim m_strTxtExpenseMemo6 As String
    Dim m_strTxtExpenseMemo7 As String
    Dim m_strTxtExpenseMemo8 As String
    Dim m_strTxtExpenseMemo9 As String
    Dim m_strTxtExpenseMemo10 As String
    Dim m_strTxtExpenseMemo11 As String
    Dim m_strTxtExpenseMemo12 As String
    Dim m_strTxtExpenseMemo13 As String
    Dim m_strTxtExpenseMemo14 As String
    Dim m_strTxtExpenseMemo15 As String
    Dim m_strTxtExpenseMemo16 As String
    Dim m_strTxtExpenseMemo17 As String
    Dim m_strTxtExpenseMemo18 As String
    ''' <summary>
    ''' Until CheckExpenses first runs, these fields and the expense fields above hold Nothing
    ''' rather than an empty string. After a run, an empty memo box leaves its field as an empty
    ''' string.
    ''' </summary>
    Dim m_strTxtNonExpenseMemo1 As String
    Dim m_strTxtNonExpenseMemo2 As String
    Dim m_strTxtNonExpenseMemo3 As String
    Dim m_strTxtNonExpenseMemo4 As String
    Dim m_strTxtNonExpenseMemo5 As String
    Dim m_strTxtNonExpenseMemo6 As String
    Dim m_strTxtNonExpenseMemo7 As String
    Dim m_strTxtNonExpenseMemo8 As String
    Dim m_strTxtNonExpenseMemo9 As String
    Dim m_strTxtNonExpenseMemo10 As String
    Dim m_strTxtNonExpenseMemo11 As String
    Dim m_strTxtNonExpenseMemo12 As String
    Dim m_strTxtNonExpenseMemo13 As String
    Dim m_strTxtNonExpenseMemo14 As String
#Region "Subs"
    ''' <summary>
    ''' Shows the wait cursor while the memo boxes are copied and restores the default cursor at the
    ''' end. The 32 blocks do not depend on each other, so their order does not change any field's
    ''' result.
    ''' </summary>
    Private Sub CheckExpenses()
        Cursor.Current = Cursors.WaitCursor

        ' strTemp2 is the working copy that gets scanned. The field receives the trimmed text up
        ' front, so a memo without apostrophes needs no further step. Trim removes only leading
        ' and trailing spaces, so interior spacing and apostrophes at either edge are kept.
        Dim strTemp2 As String = Trim(txtExpenseMemo1.Text)
        m_strTxtExpenseMemo1 = Trim(txtExpenseMemo1.Text)
        Dim strTemp As String
        Dim strEscaped As String
        ' lngTempLen is read once per box, before its loop, from the trimmed text. The loop never
        ' looks past the trimmed length.
        Dim lngLoop As Long
        Dim lngTempLen As Long
        ' InStr is 1-based and returns 0 when no apostrophe is found, including for an empty memo.
        ' The rebuild therefore only runs when there is at least one apostrophe to double.
        If InStr(strTemp2, "'") > 0 Then
            ' strEscaped is shared by all 32 blocks, so it must be reset here for every box.
            ' Otherwise it would still carry the rebuilt text of the previous memo.
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            ' Walks each character by 1-based position from 1 to the trimmed length. Mid(strTemp2,
            ' lngLoop, 1) yields exactly one character per step.
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                ' An apostrophe is written twice: the extra one here, then the original on the
                ' next line. For example, O'Neil's (8 characters) becomes O''Neil''s (10
                ' characters).
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            ' Replaces the plain trimmed copy stored at the top of the block with the doubled
            ' version. A memo with no apostrophe keeps the value assigned at the start of its
            ' block.
            m_strTxtExpenseMemo1 = strEscaped
        End If

        ' Same trim, test and double sequence for the second expense memo. Each following block
        ' differs only in the text box it reads and the field it writes.
        strTemp2 = Trim(txtExpenseMemo2.Text)
        m_strTxtExpenseMemo2 = Trim(txtExpenseMemo2.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo2 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo3.Text)
        m_strTxtExpenseMemo3 = Trim(txtExpenseMemo3.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo3 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo4.Text)
        m_strTxtExpenseMemo4 = Trim(txtExpenseMemo4.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo4 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo5.Text)
        m_strTxtExpenseMemo5 = Trim(txtExpenseMemo5.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo5 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo6.Text)
        m_strTxtExpenseMemo6 = Trim(txtExpenseMemo6.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo6 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo7.Text)
        m_strTxtExpenseMemo7 = Trim(txtExpenseMemo7.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo7 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo8.Text)
        m_strTxtExpenseMemo8 = Trim(txtExpenseMemo8.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo8 = strEscaped
        End If

        ' Each box feeds the field with the same number, here txtExpenseMemo9 into
        ' m_strTxtExpenseMemo9. That pairing, in the Trim, the opening assignment and the final
        ' assignment, must stay in step when a block is copied or edited.
        strTemp2 = Trim(txtExpenseMemo9.Text)
        m_strTxtExpenseMemo9 = Trim(txtExpenseMemo9.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo9 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo10.Text)
        m_strTxtExpenseMemo10 = Trim(txtExpenseMemo10.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo10 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo11.Text)
        m_strTxtExpenseMemo11 = Trim(txtExpenseMemo11.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo11 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo12.Text)
        m_strTxtExpenseMemo12 = Trim(txtExpenseMemo12.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo12 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo13.Text)
        m_strTxtExpenseMemo13 = Trim(txtExpenseMemo13.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo13 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo14.Text)
        m_strTxtExpenseMemo14 = Trim(txtExpenseMemo14.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo14 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo15.Text)
        m_strTxtExpenseMemo15 = Trim(txtExpenseMemo15.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo15 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo16.Text)
        m_strTxtExpenseMemo16 = Trim(txtExpenseMemo16.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo16 = strEscaped
        End If

        strTemp2 = Trim(txtExpenseMemo17.Text)
        m_strTxtExpenseMemo17 = Trim(txtExpenseMemo17.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo17 = strEscaped
        End If

        ' Last of the eighteen expense memos. After this block every m_strTxtExpenseMemo field
        ' reflects its box's current text.
        strTemp2 = Trim(txtExpenseMemo18.Text)
        m_strTxtExpenseMemo18 = Trim(txtExpenseMemo18.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtExpenseMemo18 = strEscaped
        End If

        ' The non-expense memos follow the same rule, writing m_strTxtNonExpenseMemo1 through
        ' m_strTxtNonExpenseMemo14 in turn.
        strTemp2 = Trim(txtNonExpenseMemo1.Text)
        m_strTxtNonExpenseMemo1 = Trim(txtNonExpenseMemo1.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                ' Every apostrophe is doubled regardless of its neighbours. A memo of two
                ' apostrophes comes out as four, and text that already holds a doubled pair is
                ' doubled again.
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo1 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo2.Text)
        m_strTxtNonExpenseMemo2 = Trim(txtNonExpenseMemo2.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo2 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo3.Text)
        m_strTxtNonExpenseMemo3 = Trim(txtNonExpenseMemo3.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo3 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo4.Text)
        m_strTxtNonExpenseMemo4 = Trim(txtNonExpenseMemo4.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo4 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo5.Text)
        m_strTxtNonExpenseMemo5 = Trim(txtNonExpenseMemo5.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo5 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo6.Text)
        m_strTxtNonExpenseMemo6 = Trim(txtNonExpenseMemo6.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo6 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo7.Text)
        m_strTxtNonExpenseMemo7 = Trim(txtNonExpenseMemo7.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo7 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo8.Text)
        m_strTxtNonExpenseMemo8 = Trim(txtNonExpenseMemo8.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo8 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo9.Text)
        m_strTxtNonExpenseMemo9 = Trim(txtNonExpenseMemo9.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo9 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo10.Text)
        m_strTxtNonExpenseMemo10 = Trim(txtNonExpenseMemo10.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo10 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo11.Text)
        m_strTxtNonExpenseMemo11 = Trim(txtNonExpenseMemo11.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo11 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo12.Text)
        m_strTxtNonExpenseMemo12 = Trim(txtNonExpenseMemo12.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo12 = strEscaped
        End If

        strTemp2 = Trim(txtNonExpenseMemo13.Text)
        m_strTxtNonExpenseMemo13 = Trim(txtNonExpenseMemo13.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo13 = strEscaped
        End If

        ' Each block starts again from the box text, not from the field. Calling CheckExpenses
        ' twice in a row therefore gives the same fields and never doubles apostrophes a second
        ' time.
        strTemp2 = Trim(txtNonExpenseMemo14.Text)
        m_strTxtNonExpenseMemo14 = Trim(txtNonExpenseMemo14.Text)
        If InStr(strTemp2, "'") > 0 Then
            strEscaped = ""
            lngTempLen = Len(strTemp2)
            For lngLoop = 1 To lngTempLen
                strTemp = Mid(strTemp2, lngLoop, 1)
                If strTemp = "'" Then
                    strEscaped = strEscaped + "'"
                End If
                strEscaped = strEscaped + strTemp
            Next
            m_strTxtNonExpenseMemo14 = strEscaped
        End If

        ' Restored only after all 32 fields have been written, so the wait cursor covers the whole
        ' copy.
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Blanks creditor 1's identity, contact, login and other boxes and sets its check boxes and
    ''' radio buttons to their starting states. It also clears the flag and strings tied to the
    ''' creditor that was shown, so the panel is ready for a new entry.
    ''' </summary>
    Private Sub ClearCreditor1()
        txtCreditorID1.Text = ""
        chkActiveCreditor1.Checked = False
        rdoNoUpdates1.Checked = True
        chkCreditorMarked1.Checked = False
        ' chkUpLowC1 is the only check box left checked here; chkActiveCreditor1 and
        ' chkCreditorMarked1 are cleared.
        chkUpLowC1.Checked = True
        ' m_blnIsLead1 is reset together with the boxes, so its value for the previous creditor
        ' does not carry over to the blank one.
        m_blnIsLead1 = False
        txtC_CreditorsIDName1.Text = ""
        txtC_PrimaryLastName1.Text = ""
        txtC_PrimaryFirstName1.Text = ""
        txtC_PrimaryMailname11.Text = ""
        txtC_PrimaryMailname21.Text = ""
        txtC_PrimaryEmail1.Text = ""
        txtC_PrimaryPhone11.Text = ""
        txtC_PrimaryPhone21.Text = ""
        txtC_PrimaryAddress11.Text = ""
        txtC_PrimaryAddress21.Text = ""
        txtC_PrimaryCity1.Text = ""
        txtC_PrimaryState1.Text = ""
        txtC_PrimaryZip1.Text = ""
        txtC_PrimarySSN1.Text = ""
        txtC_PrimaryDOB1.Text = ""
        txtCreditorOther1.Text = ""
        ' The login pair is cleared as well, so switching creditors does not leave the previous
        ' user name or password on screen.
        TxtUserName.Text = ""
        txtCPassword.Text = ""
        ' The default percentage depends on the selected case type. When RdoCollection is checked,
        ' m_shoJCCollectionFee is used; in every other case, m_shoJCJudgmentFee is used. All three
        ' per-creditor boxes receive the same value.
        If RdoCollection.Checked = True Then
            ' Trim turns the numeric fee into text, so a fee of 25 appears as 25 with no padding.
            txtPrincipalPerC1.Text = Trim(m_shoJCCollectionFee)
            txtOJCFeesPerC1.Text = Trim(m_shoJCCollectionFee)
            txtCostsPerC1.Text = Trim(m_shoJCCollectionFee)
        Else
            txtPrincipalPerC1.Text = Trim(m_shoJCJudgmentFee)
            txtOJCFeesPerC1.Text = Trim(m_shoJCJudgmentFee)
            txtCostsPerC1.Text = Trim(m_shoJCJudgmentFee)
        End If
        ' Must come after the branch so that txtJC_Fee copies the fee just chosen. Placed above
        ' it, txtJC_Fee would show the principal percentage left from the previous creditor.
        txtJC_Fee.Text = txtPrincipalPerC1.Text
        ' Every box cleared above is made editable again, whatever read-only state it had before,
        ' so a new creditor can be typed in.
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
        ' The three percentage boxes are also unlocked, so the seeded fee can be changed for this
        ' creditor.
        txtPrincipalPerC1.ReadOnly = False
        txtOJCFeesPerC1.ReadOnly = False
        txtCostsPerC1.ReadOnly = False
        txtCreditorOther1.ReadOnly = False
        ' The change-tracking strings and m_strWhoOpenedC1 go back to empty, so nothing recorded
        ' for the previous creditor carries over to the blank one.
        m_strCreditor1LastNameChanged = ""
        m_strCreditor1FirstNameChanged = ""
        m_strWhoOpenedC1 = ""
    End Sub

#End Region

End Class
