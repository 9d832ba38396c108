' Holds the letter form's input checks, button hover styling, and the routines that load and save
' its non-scheduled letters and envelope settings. PopulateNameList fills lstNameList from
' NonScheduledLetters, and PopulateFields loads the record whose RecordID is in txtLetterRI into
' the editor, while ClearFields, EnableFields and DisableFields reset or lock those controls.
' Edits run a change handler that sets m_shoLetterChanged and enables cmdLetterSave, so
' PopulateFields clears both after loading. Every database step builds its statement in the shared
' m_strSQL, records m_strErrorLine, then calls ReadData or WriteData; results are read from
' m_recSelect1 after m_strWhichRead "1" and from m_recSelectRI after "RI". SaveAll tidies the slot
' controls, runs the four Save routines, writes the envelope flags and queues DranoRenRI rows per
' online user.
Imports System.IO
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb

Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 by PopulateFields when the selected letter's stored path ends in .rpt; nothing in
    ''' this file sets it back to 0.
    ''' </summary>
    Private m_shoIsRPT As Short

    ''' <summary>
    ''' Shared Leave handler for every day-count box. A blank box becomes "0" before the numeric
    ''' test, so empty input is accepted as zero; text such as "15%" fails IsNumeric, shows the
    ''' message, is emptied and takes focus back so the user stays in the box. Text and Focus are
    ''' reached late-bound through sender, so each handled control must expose them.
    ''' </summary>
    Private Sub CheckNumberFields_Leave(sender As Object, e As EventArgs) _
    Handles txtDaysC2.Leave, txtDaysC3.Leave, txtDaysC4.Leave,
    txtDaysC5.Leave, txtDaysC6.Leave, txtDaysC7.Leave, txtDaysC8.Leave, txtDaysC9.Leave,
    txtDaysC10.Leave, txtDaysC11.Leave, txtDaysC12.Leave,
    txtDaysJ2.Leave, txtDaysJ3.Leave, txtDaysJ4.Leave,
    txtDaysJ5.Leave, txtDaysJ6.Leave, txtDaysJ7.Leave, txtDaysJ8.Leave, txtDaysJ9.Leave,
    txtDaysJ10.Leave, txtDaysJ11.Leave, txtDaysJ12.Leave

        'If in loading process or still first time through load process, leave
        If m_shoFirstThrough = 0 Then Exit Sub

        'Checks to see if field is blank
        If sender.text = "" Then sender.text = "0"

        'Checks to see if string is numeric
        If Not IsNumeric(sender.Text) Then
            MsgBox(sender.Text & " is not a valid number. If this is a percentage, do not use the % symbol")
            ' Emptying rather than restoring the text means that leaving the box again without
            ' typing turns it into "0".
            sender.text = ""
            sender.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Rejects an apostrophe anywhere in the text by wiping the whole entry, not just the offending
    ''' character, then returning focus so the field must be typed again.
    ''' </summary>
    Private Sub Passwords_Leave(Sender As Object, e As EventArgs)

        'If the field contains an apostrophe, give warning
        If InStr(Sender.Text, "'") > 0 Then
            MsgBox("You can not use Apostrophes ( ' ) in this field", MsgBoxStyle.Critical)
            Sender.Text = ""
            Sender.focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Restores the default cursor and background when the pointer leaves any of the hover-styled
    ''' buttons; it pairs with CommandButtons_MouseMove, which applies the hover look.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(Sender As Object, e As EventArgs) _
    Handles cmdClientWatchC1.MouseLeave, cmdClientWatchC2.MouseLeave, cmdCBrowse13.MouseLeave,
    cmdCBrowse14.MouseLeave, cmdCBrowse12.MouseLeave, cmdCBrowse11.MouseLeave, cmdCBrowse10.MouseLeave,
    cmdCBrowse09.MouseLeave, cmdCBrowse08.MouseLeave, cmdCBrowse07.MouseLeave, cmdCBrowse06.MouseLeave,
    cmdCBrowse05.MouseLeave, cmdCBrowse04.MouseLeave, cmdCBrowse03.MouseLeave, cmdCBrowse02.MouseLeave,
    cmdCBrowse01.MouseLeave, cmdClientWatchC3.MouseLeave, cmdCBrowse25.MouseLeave, cmdCBrowse24.MouseLeave,
    cmdCBrowse23.MouseLeave, cmdCBrowse22.MouseLeave, cmdCBrowse21.MouseLeave, cmdCBrowse20.MouseLeave,
    cmdCBrowse19.MouseLeave, cmdCBrowse18.MouseLeave, cmdCBrowse17.MouseLeave, cmdCBrowse16.MouseLeave,
    cmdCBrowse15.MouseLeave,
    cmdClientWatchJ1.MouseLeave, cmdClientWatchJ2.MouseLeave, cmdJBrowse13.MouseLeave,
    cmdJBrowse14.MouseLeave, cmdJBrowse12.MouseLeave, cmdJBrowse11.MouseLeave, cmdJBrowse10.MouseLeave,
    cmdJBrowse09.MouseLeave, cmdJBrowse08.MouseLeave, cmdJBrowse07.MouseLeave, cmdJBrowse06.MouseLeave,
    cmdJBrowse05.MouseLeave, cmdJBrowse04.MouseLeave, cmdJBrowse03.MouseLeave, cmdJBrowse02.MouseLeave,
    cmdJBrowse01.MouseLeave, cmdClientWatchJ3.MouseLeave, cmdJBrowse25.MouseLeave, cmdJBrowse24.MouseLeave,
    cmdJBrowse23.MouseLeave, cmdJBrowse22.MouseLeave, cmdJBrowse21.MouseLeave, cmdJBrowse20.MouseLeave,
    cmdJBrowse19.MouseLeave, cmdJBrowse18.MouseLeave, cmdJBrowse17.MouseLeave, cmdJBrowse16.MouseLeave,
    cmdJBrowse15.MouseLeave,
    cmdAdd.MouseLeave, cmdNamePath.MouseLeave, cmdDelete.MouseLeave, cmdNew.MouseLeave, cmdLetterSave.MouseLeave,
    cmdCancel.MouseLeave, cmdSave.MouseLeave
        Cursor.Current = Cursors.Default
        Sender.BackColor = p_clrBackColorDefault
    End Sub

    ''' <summary>
    ''' The hover cursor and colour are applied on every move rather than once on entry, because
    ''' Cursor.Current only lasts until Windows next resets the cursor for the control, so it has to
    ''' be set again as the mouse moves.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(Sender As Object, e As System.Windows.Forms.MouseEventArgs) _
    Handles cmdClientWatchC1.MouseMove, cmdClientWatchC2.MouseMove, cmdCBrowse13.MouseMove,
    cmdCBrowse14.MouseMove, cmdCBrowse12.MouseMove, cmdCBrowse11.MouseMove, cmdCBrowse10.MouseMove,
    cmdCBrowse09.MouseMove, cmdCBrowse08.MouseMove, cmdCBrowse07.MouseMove, cmdCBrowse06.MouseMove,
    cmdCBrowse05.MouseMove, cmdCBrowse04.MouseMove, cmdCBrowse03.MouseMove, cmdCBrowse02.MouseMove,
    cmdCBrowse01.MouseMove, cmdClientWatchC3.MouseMove, cmdCBrowse25.MouseMove, cmdCBrowse24.MouseMove,
    cmdCBrowse23.MouseMove, cmdCBrowse22.MouseMove, cmdCBrowse21.MouseMove, cmdCBrowse20.MouseMove,
    cmdCBrowse19.MouseMove, cmdCBrowse18.MouseMove, cmdCBrowse17.MouseMove, cmdCBrowse16.MouseMove,
    cmdCBrowse15.MouseMove,
    cmdClientWatchJ1.MouseMove, cmdClientWatchJ2.MouseMove, cmdJBrowse13.MouseMove,
    cmdJBrowse14.MouseMove, cmdJBrowse12.MouseMove, cmdJBrowse11.MouseMove, cmdJBrowse10.MouseMove,
    cmdJBrowse09.MouseMove, cmdJBrowse08.MouseMove, cmdJBrowse07.MouseMove, cmdJBrowse06.MouseMove,
    cmdJBrowse05.MouseMove, cmdJBrowse04.MouseMove, cmdJBrowse03.MouseMove, cmdJBrowse02.MouseMove,
    cmdJBrowse01.MouseMove, cmdClientWatchJ3.MouseMove, cmdJBrowse25.MouseMove, cmdJBrowse24.MouseMove,
    cmdJBrowse23.MouseMove, cmdJBrowse22.MouseMove, cmdJBrowse21.MouseMove, cmdJBrowse20.MouseMove,
    cmdJBrowse19.MouseMove, cmdJBrowse18.MouseMove, cmdJBrowse17.MouseMove, cmdJBrowse16.MouseMove,
    cmdJBrowse15.MouseMove,
    cmdAdd.MouseMove, cmdNamePath.MouseMove, cmdDelete.MouseMove, cmdNew.MouseMove, cmdLetterSave.MouseMove,
    cmdCancel.MouseMove, cmdSave.MouseMove
        Cursor.Current = Cursors.Hand
        Sender.backcolor = p_clrBackColorMove
    End Sub

    ''' <summary>
    ''' Despite its name it handles the five letter checkboxes, the path label and the name box,
    ''' marking the letter as changed and enabling cmdLetterSave. Changes made in code fire it too,
    ''' which is why PopulateFields resets the flag and disables the button after loading.
    ''' </summary>
    Private Sub TxtLetterName_TextChanged(sender As Object, e As EventArgs) _
    Handles chkGarnishees.CheckedChanged, chkNone.CheckedChanged, chkAccount.CheckedChanged, chkOtherAddress.CheckedChanged, chkCourtSheriff.CheckedChanged, lblLetterPath.TextChanged, txtLetterName.TextChanged
        cmdLetterSave.Enabled = True
        m_shoLetterChanged = 1
    End Sub

    ''' <summary>
    ''' Blanks the letter editor, including txtLetterRI, and hides the three address checkboxes;
    ''' only PopulateFields makes them visible again, and only for a path not ending in .rpt.
    ''' Whenever one of these values actually changes, the change handler runs and leaves
    ''' cmdLetterSave enabled with m_shoLetterChanged = 1.
    ''' </summary>
    Private Sub ClearFields()
        'Clears or resets the fields
        lblLetterPath.Text = ""
        chkCourtSheriff.Checked = False
        chkOtherAddress.Checked = False
        chkGarnishees.Checked = False
        chkCourtSheriff.Visible = False
        chkOtherAddress.Visible = False
        chkGarnishees.Visible = False
        txtLetterName.Text = ""
        txtLetterPath.Text = ""
        txtLetterRI.Text = ""
        chkAccount.Checked = False
        chkNone.Checked = False
    End Sub

    ''' <summary>
    ''' Locks the letter editor's inputs when no letter is selected; cmdLetterSave and the
    ''' checkboxes' visibility are not touched here.
    ''' </summary>
    Private Sub DisableFields()

        'If there is no NonScheduledLetter selected disable fields
        txtLetterName.Enabled = False
        cmdNamePath.Enabled = False
        chkCourtSheriff.Enabled = False
        chkOtherAddress.Enabled = False
        chkGarnishees.Enabled = False
        chkAccount.Enabled = False
        chkNone.Enabled = False

    End Sub

    ''' <summary>
    ''' Mirror of DisableFields over the same seven controls; whether the address checkboxes are
    ''' visible is still decided by PopulateFields.
    ''' </summary>
    Private Sub EnableFields()

        'If there is a NonScheduledLetter selected enable fields
        cmdNamePath.Enabled = True
        txtLetterName.Enabled = True
        chkCourtSheriff.Enabled = True
        chkOtherAddress.Enabled = True
        chkGarnishees.Enabled = True
        chkAccount.Enabled = True
        chkNone.Enabled = True

    End Sub

    ''' <summary>
    ''' Rewrites boolean literals in m_strSQL in place as quoted strings, for databases where
    ''' p_shoUseLocalOnline for the current m_shoUseDatabase is not 1; with 1 the statement is left
    ''' alone. Each pattern has its own loop that replaces one match per pass and repeats until
    ''' FindOutsideQuotes returns 0.
    ''' </summary>
    Private Sub OnlineSQL()
        Dim lngI As Long

        'Changes SQL command "= true" or " = false" to "= 1" or "= 0" if working with online NeDB() as a few commands are different
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        Do
            lngI = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngI > 0 Then
                ' Left keeps the text before the match and Right keeps everything after its six
                ' characters: for "A = TRUE" (length 8) the match is at 3, Left(2) gives "A ",
                ' Right(8 - 3 - 5 = 0) gives "", and the result is "A = 'TRUE'".
                m_strSQL = Strings.Left(m_strSQL, lngI - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngI - 5)
            End If

        Loop Until lngI = 0

        Do
            lngI = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngI > 0 Then
                ' ", TRUE" is also six characters, so the same arithmetic applies to boolean
                ' values that follow a comma.
                m_strSQL = Strings.Left(m_strSQL, lngI - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngI - 5)
            End If

        Loop Until lngI = 0

        Do
            lngI = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngI > 0 Then
                ' The FALSE patterns are one character longer, so the tail is taken with -6: for
                ' "X = FALSE" (length 9) at position 3, Right(9 - 3 - 6 = 0) is empty, giving "X =
                ' 'FALSE'".
                m_strSQL = Strings.Left(m_strSQL, lngI - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngI - 6)
            End If

        Loop Until lngI = 0

        Do
            lngI = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngI > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngI - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngI - 6)
            End If

        Loop Until lngI = 0

        Do
            lngI = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngI > 0 Then
                ' The seven-character "<> FALSE" uses -7 by the same rule; no "<> TRUE" form is
                ' rewritten.
                m_strSQL = Strings.Left(m_strSQL, lngI - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngI - 7)
            End If

        Loop Until lngI = 0

    End Sub

    ''' <summary>
    ''' Loads the letter whose RecordID is in txtLetterRI into the editor. The query keeps only rows
    ''' not flagged NeedDelete, either shared or owned by p_strCompanyID, and under the current
    ''' OnlineID; the code then reads Rows(0) of m_recSelect1 directly, so it needs at least one
    ''' matching row.
    ''' </summary>
    Private Sub PopulateFields()
        Dim strI As String

        'Populates fields when a ajjNonScheduledLetter is selected

        'Makes the Select Statement
        m_strSQL = "SELECT NonScheduledLetters.* FROM NonScheduledLetters"
        ' Single quotes in each value are doubled so they stay inside the SQL string literal.
        m_strSQL = m_strSQL & " WHERE RecordID = '" & Replace(txtLetterRI.Text, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND (PrivateCompanyID = '' OR PrivateCompanyID IS NULL OR PrivateCompanyID = '" & Replace(p_strCompanyID, "'", "''") & "')"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        'Reads the Records
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' Just before, m_strErrorLine receives this method's own source line number, which
        ' StackFrame(True) reports as 0 when no debug symbols are loaded; "1" makes m_recSelect1
        ' the table the fields below read from.
        m_strWhichRead = "1"
        Call ReadData()

        'Clears checkboxes
        chkCourtSheriff.Checked = False
        chkOtherAddress.Checked = False
        chkGarnishees.Checked = False
        chkAccount.Checked = False
        chkNone.Checked = False

        'Sets the values
        strI = Trim(m_recSelect1.Rows(0).Item("LetterName").ToString)
        ' Any non-empty string compares greater than "", so only a blank name is skipped, and that
        ' leaves whatever txtLetterName already held.
        If strI > "" Then txtLetterName.Text = strI
        strI = Trim(m_recSelect1.Rows(0).Item("LetterPath").ToString)
        ' The extension test upper-cases the last four characters, so "Notice.RPT" and
        ' "notice.rpt" both take the .rpt branch, which blanks the label and hides and unchecks
        ' the address choices, while "Notice.docx" shows them.
        If strI > "" Then
            lblLetterPath.Text = strI

            'Checks to see if this is a .rpt file, in which case it cannot be used.. Checks last 4 characters of file name
            If UCase(Strings.Right(strI, 4)) <> ".RPT" Then

                'Allows the strI individual to pick what address
                lblLetterPath.Text = strI
                chkCourtSheriff.Visible = True
                chkOtherAddress.Visible = True
                chkGarnishees.Visible = True

            Else

                'Sets the Flag
                m_shoIsRPT = 1

                'If a rpt then this is the sample
                lblLetterPath.Text = ""
                chkCourtSheriff.Checked = False
                chkOtherAddress.Checked = False
                chkGarnishees.Checked = False
                chkCourtSheriff.Visible = False
                chkOtherAddress.Visible = False
                chkGarnishees.Visible = False

            End If

        End If
        ' Each flag column is read as text and matched against "TRUE" in upper case, so both a
        ' Boolean column (ToString gives "True") and the quoted 'TRUE' string form match; NULL
        ' gives "" and leaves the box unchecked. These run after the .rpt branch, so hidden boxes
        ' can still be checked from stored values.
        strI = Trim(m_recSelect1.Rows(0).Item("CourtSheriff").ToString)
        If UCase(strI) = "TRUE" Then chkCourtSheriff.Checked = True
        strI = Trim(m_recSelect1.Rows(0).Item("OtherAddress").ToString)
        If UCase(strI) = "TRUE" Then chkOtherAddress.Checked = True
        strI = Trim(m_recSelect1.Rows(0).Item("Garnishees").ToString)
        If UCase(strI) = "TRUE" Then chkGarnishees.Checked = True
        strI = Trim(m_recSelect1.Rows(0).Item("Account").ToString)
        If UCase(strI) = "TRUE" Then chkAccount.Checked = True
        strI = Trim(m_recSelect1.Rows(0).Item("None").ToString)
        If UCase(strI) = "TRUE" Then chkNone.Checked = True

        ' Loading the controls above fired the change handler; clearing the flag and disabling
        ' save afterwards marks the freshly loaded letter as unchanged.
        m_shoLetterChanged = 0
        cmdLetterSave.Enabled = False

    End Sub

    ''' <summary>
    ''' Rebuilds lstNameList from every NonScheduledLetters row for the current OnlineID and
    ''' company, skipping rows flagged NeedDelete. Each item carries its path and RecordID inside
    ''' its own text rather than in a separate object.
    ''' </summary>
    Private Sub PopulateNameList()
        Dim lngI As Long
        Dim strI As String
        Dim strP As String
        Dim strRI As String

        'Populates the ajjnonscheduledletters listbox
        Cursor.Current = Cursors.WaitCursor

        'Clears lstNameList
        lstNameList.Items.Clear()

        'Reads ajjnonscheduledletter and loads into listbox to show names
        m_strSQL = "SELECT LetterName, LetterPath, RecordID FROM NonScheduledLetters"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (PrivateCompanyID = '' OR PrivateCompanyID IS NULL OR PrivateCompanyID = '" & Replace(p_strCompanyID, "'", "''") & "')"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "1"
        Call ReadData()

        'Checks for records
        If m_recSelect1.Rows.Count > 0 Then
            For lngI = 0 To m_recSelect1.Rows.Count - 1

                'Populates Fields
                strRI = Trim(m_recSelect1.Rows(lngI).Item("RecordID").ToString)
                strI = Trim(m_recSelect1.Rows(lngI).Item("LetterName").ToString)
                strP = Trim(m_recSelect1.Rows(lngI).Item("LetterPath").ToString)

                ' Item layout is name, 100 spaces, "#", path, "##", RecordID: name "Demand", path
                ' "Demand.docx" and ID "R7" give "Demand" + 100 spaces + "#Demand.docx##R7". With
                ' no rows the loop never runs and the list stays cleared.
                strI = strI & Space(100) & "#" & strP & "##" & strRI

                'Adds to listbox
                lstNameList.Items.Add(strI)
            Next
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Saves the whole settings form. It first blanks the path and combo of every deactivated J, C
    ''' and S slot from 2 to 11 and forces zero copy counts to 1, then runs the four Save routines,
    ''' writes the NeedEnvelopes flag arrays in three UPDATE statements, and finally queues one
    ''' DranoRenRI row per online user for the NeedEnvelopes record.
    ''' </summary>
    Private Sub SaveAll()
        Dim lngI As Long
        Dim shoJ As Short
        Dim strI As String
        Dim strRI As String

        Cursor.Current = Cursors.WaitCursor

        'Checks to see if clear the enterprise fields if boxes unchecked and check for '0' amounts

        If chkActivateJ2.Checked = False Then
            ' Slots 1 and 12 have no activation check here, so their path and combo are kept
            ' whatever their state.
            txtPathJ2.Text = ""
            cboJ2.Text = ""
        End If
        If chkActivateJ3.Checked = False Then
            txtPathJ3.Text = ""
            cboJ3.Text = ""
        End If
        If chkActivateJ4.Checked = False Then
            txtPathJ4.Text = ""
            cboJ4.Text = ""
        End If
        If chkActivateJ5.Checked = False Then
            txtPathJ5.Text = ""
            cboJ5.Text = ""
        End If
        If chkActivateJ6.Checked = False Then
            txtPathJ6.Text = ""
            cboJ6.Text = ""
        End If
        If chkActivateJ7.Checked = False Then
            txtPathJ7.Text = ""
            cboJ7.Text = ""
        End If
        If chkActivateJ8.Checked = False Then
            txtPathJ8.Text = ""
            cboJ8.Text = ""
        End If
        If chkActivateJ9.Checked = False Then
            txtPathJ9.Text = ""
            cboJ9.Text = ""
        End If
        If chkActivateJ10.Checked = False Then
            txtPathJ10.Text = ""
            cboJ10.Text = ""
        End If
        If chkActivateJ11.Checked = False Then
            txtPathJ11.Text = ""
            cboJ11.Text = ""
        End If
        If chkActivateC2.Checked = False Then
            txtPathC2.Text = ""
            cboC2.Text = ""
        End If
        If chkActivateC3.Checked = False Then
            txtPathC3.Text = ""
            cboC3.Text = ""
        End If
        If chkActivateC4.Checked = False Then
            txtPathC4.Text = ""
            cboC4.Text = ""
        End If
        If chkActivateC5.Checked = False Then
            txtPathC5.Text = ""
            cboC5.Text = ""
        End If
        If chkActivateC6.Checked = False Then
            txtPathC6.Text = ""
            cboC6.Text = ""
        End If
        If chkActivateC7.Checked = False Then
            txtPathC7.Text = ""
            cboC7.Text = ""
        End If
        If chkActivateC8.Checked = False Then
            txtPathC8.Text = ""
            cboC8.Text = ""
        End If
        If chkActivateC9.Checked = False Then
            txtPathC9.Text = ""
            cboC9.Text = ""
        End If
        If chkActivateC10.Checked = False Then
            txtPathC10.Text = ""
            cboC10.Text = ""
        End If
        If chkActivateC11.Checked = False Then
            txtPathC11.Text = ""
            cboC11.Text = ""
        End If

        'Deals with Solicitations
        If chkActivateS2.Checked = False Then
            txtPathS2.Text = ""
            cboS2.Text = ""
        End If
        If chkActivateS3.Checked = False Then
            txtPathS3.Text = ""
            cboS3.Text = ""
        End If
        If chkActivateS4.Checked = False Then
            txtPathS4.Text = ""
            cboS4.Text = ""
        End If
        If chkActivateS5.Checked = False Then
            txtPathS5.Text = ""
            cboS5.Text = ""
        End If
        If chkActivateS6.Checked = False Then
            txtPathS6.Text = ""
            cboS6.Text = ""
        End If
        If chkActivateS7.Checked = False Then
            txtPathS7.Text = ""
            cboS7.Text = ""
        End If
        If chkActivateS8.Checked = False Then
            txtPathS8.Text = ""
            cboS8.Text = ""
        End If
        If chkActivateS9.Checked = False Then
            txtPathS9.Text = ""
            cboS9.Text = ""
        End If
        If chkActivateS10.Checked = False Then
            txtPathS10.Text = ""
            cboS10.Text = ""
        End If
        If chkActivateS11.Checked = False Then
            txtPathS11.Text = ""
            cboS11.Text = ""
        End If

        'Tests Number of Copies Fields and if '0', changes to '1'

        If Val(txtCopiesC1.Text) = 0 Then txtCopiesC1.Text = "1"
        ' Val reads only a leading number, so blank or non-numeric text such as "abc" gives 0 and
        ' becomes "1", while "3x" gives 3 and is left as typed.
        If Val(txtCopiesC2.Text) = 0 Then txtCopiesC2.Text = "1"
        If Val(txtCopiesC3.Text) = 0 Then txtCopiesC3.Text = "1"
        If Val(txtCopiesC4.Text) = 0 Then txtCopiesC4.Text = "1"
        If Val(txtCopiesC5.Text) = 0 Then txtCopiesC5.Text = "1"
        If Val(txtCopiesC6.Text) = 0 Then txtCopiesC6.Text = "1"
        If Val(txtCopiesC7.Text) = 0 Then txtCopiesC7.Text = "1"
        If Val(txtCopiesC8.Text) = 0 Then txtCopiesC8.Text = "1"
        If Val(txtCopiesC9.Text) = 0 Then txtCopiesC9.Text = "1"
        If Val(txtCopiesC10.Text) = 0 Then txtCopiesC10.Text = "1"
        If Val(txtCopiesC11.Text) = 0 Then txtCopiesC11.Text = "1"
        If Val(txtCopiesC12.Text) = 0 Then txtCopiesC12.Text = "1"

        If Val(txtCopiesJ1.Text) = 0 Then txtCopiesJ1.Text = "1"
        If Val(txtCopiesJ2.Text) = 0 Then txtCopiesJ2.Text = "1"
        If Val(txtCopiesJ3.Text) = 0 Then txtCopiesJ3.Text = "1"
        If Val(txtCopiesJ4.Text) = 0 Then txtCopiesJ4.Text = "1"
        If Val(txtCopiesJ5.Text) = 0 Then txtCopiesJ5.Text = "1"
        If Val(txtCopiesJ6.Text) = 0 Then txtCopiesJ6.Text = "1"
        If Val(txtCopiesJ7.Text) = 0 Then txtCopiesJ7.Text = "1"
        If Val(txtCopiesJ8.Text) = 0 Then txtCopiesJ8.Text = "1"
        If Val(txtCopiesJ9.Text) = 0 Then txtCopiesJ9.Text = "1"
        If Val(txtCopiesJ10.Text) = 0 Then txtCopiesJ10.Text = "1"
        If Val(txtCopiesJ11.Text) = 0 Then txtCopiesJ11.Text = "1"
        If Val(txtCopiesJ12.Text) = 0 Then txtCopiesJ12.Text = "1"

        If Val(txtCopiesS2.Text) = 0 Then txtCopiesS2.Text = "1"
        If Val(txtCopiesS3.Text) = 0 Then txtCopiesS3.Text = "1"
        If Val(txtCopiesS4.Text) = 0 Then txtCopiesS4.Text = "1"
        If Val(txtCopiesS5.Text) = 0 Then txtCopiesS5.Text = "1"
        If Val(txtCopiesS6.Text) = 0 Then txtCopiesS6.Text = "1"
        If Val(txtCopiesS7.Text) = 0 Then txtCopiesS7.Text = "1"
        If Val(txtCopiesS8.Text) = 0 Then txtCopiesS8.Text = "1"
        If Val(txtCopiesS9.Text) = 0 Then txtCopiesS9.Text = "1"
        If Val(txtCopiesS10.Text) = 0 Then txtCopiesS10.Text = "1"
        If Val(txtCopiesS11.Text) = 0 Then txtCopiesS11.Text = "1"

        'Tests all Needl Envelope Numbers and if blank changes to FALSE
        Call SaveCollections()
        Call SaveJudgments()
        Call SaveSolicitations()
        Call SaveUserDefined()

        m_strSQL = "UPDATE NeedEnvelopes SET"
        ' The m_blnNeedEnvelope arrays are read as they stand after the four Save calls. A Boolean
        ' concatenated into the string becomes "True" or "False", giving e.g. "NeedEnvelope1CJC1 =
        ' True"; this statement sets 74 flag columns (12 + 25 + 12 + 25) plus RecordStamp for the
        ' current OnlineID.
        m_strSQL = m_strSQL & " NeedEnvelope1CJC1 = " & m_blnNeedEnvelope1CJC(1)
        ' Now.ToUniversalTime is turned into text with the current culture's date format.
        m_strSQL = m_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        For lngI = 2 To 12
            ' Trim on the loop number converts it to text without padding, so index 2 yields the
            ' column NeedEnvelope1CJC2.
            m_strSQL = m_strSQL & ", NeedEnvelope1CJC" & Trim(lngI) & " = " & m_blnNeedEnvelope1CJC(lngI)
        Next
        For lngI = 1 To 25
            m_strSQL = m_strSQL & ", NeedEnvelope2CJC" & Trim(lngI) & " = " & m_blnNeedEnvelope2CJC(lngI)
        Next

        For lngI = 1 To 12
            m_strSQL = m_strSQL & ", NeedEnvelope1CJD" & Trim(lngI) & " = " & m_blnNeedEnvelope1CJD(lngI)
        Next
        For lngI = 1 To 25
            m_strSQL = m_strSQL & ", NeedEnvelope2CJD" & Trim(lngI) & " = " & m_blnNeedEnvelope2CJD(lngI)
        Next

        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = m_strSQL
        Call WriteData()

        m_strSQL = "UPDATE NeedEnvelopes SET"
        ' Same 74-column layout for the JJC and JJD arrays, but without a RecordStamp update.
        m_strSQL = m_strSQL & " NeedEnvelope1JJC1 = " & m_blnNeedEnvelope1JJC(1)
        For lngI = 2 To 12
            m_strSQL = m_strSQL & ", NeedEnvelope1JJC" & Trim(lngI) & " = " & m_blnNeedEnvelope1JJC(lngI)
        Next
        For lngI = 1 To 25
            m_strSQL = m_strSQL & ", NeedEnvelope2JJC" & Trim(lngI) & " = " & m_blnNeedEnvelope2JJC(lngI)
        Next

        For lngI = 1 To 12
            m_strSQL = m_strSQL & ", NeedEnvelope1JJD" & Trim(lngI) & " = " & m_blnNeedEnvelope1JJD(lngI)
        Next
        For lngI = 1 To 25
            m_strSQL = m_strSQL & ", NeedEnvelope2JJD" & Trim(lngI) & " = " & m_blnNeedEnvelope2JJD(lngI)
        Next

        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = m_strSQL
        Call WriteData()

        m_strSQL = "UPDATE NeedEnvelopes SET"
        ' The SJC flags cover indexes 2 to 11 only, ten columns in all.
        m_strSQL = m_strSQL & " NeedEnvelope1SJC2 = " & m_blnNeedEnvelope1SJC(2)
        For lngI = 3 To 11
            m_strSQL = m_strSQL & ", NeedEnvelope1SJC" & Trim(lngI) & " = " & m_blnNeedEnvelope1SJC(lngI)
        Next

        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = m_strSQL
        Call WriteData()

        'Now creates an DranoRenRI record for each user so that the RI records get's updated
        'First must read file to get RI number
        strI = "NeedEnvelopes"


        'First deletes any RIs awaiting for this file
        m_strSQL = "SELECT RecordID FROM " & strI
        ' strI holds the table name, used both as the read source here and as the WhichTable value
        ' in DranoRenRI. Only the first row's RecordID is taken; with no row strRI stays "" and
        ' the delete and inserts still run with an empty RecordID.
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "RI"
        Call ReadData()
        strRI = ""
        If m_recSelectRI.Rows.Count > 0 Then
            strRI = Trim(m_recSelectRI.Rows(0).Item("RecordID").ToString)
        End If

        'Now deletes the record if it exists
        m_strSQL = "DELETE FROM DranoRenRI"
        ' Only untagged rows are removed, so tagged DranoRenRI rows survive; clearing before
        ' inserting stops repeated saves from stacking untagged rows for the same record.
        m_strSQL = m_strSQL & " WHERE RecordID = '" & Replace(strRI, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND WhichTable = '" & strI & "'"
        m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = m_strSQL
        Call WriteData()

        'Now creates the record
        For shoJ = 1 To p_shoOnlineUsers(p_shoDataBase)
            ' One row per online user, indexes 1 to p_shoOnlineUsers(p_shoDataBase); with a count
            ' of 0 nothing is inserted. With three users, three rows differing only in WhoFor are
            ' written.
            m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            m_strSQL = m_strSQL & ") VALUES ("
            m_strSQL = m_strSQL & "'" & Replace(strRI, "'", "''") & "'"
            m_strSQL = m_strSQL & ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            m_strSQL = m_strSQL & ", '" & Replace(p_strOnlineUsers(p_shoDataBase, shoJ), "'", "''") & "'"
            m_strSQL = m_strSQL & ", '" & strI & "'"
            m_strSQL = m_strSQL & ");"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = m_strSQL
            Call WriteData()
        Next

        Cursor.Current = Cursors.Default

    End Sub
End Class
