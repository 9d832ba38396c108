' Fills the solicitation-letter section of the account form for the current account. It first
' marks letters 2 through 11 as needed, then unchecks and disables each letter whose slot in
' m_shoActiveLetter_s is 0, so only active letters receive stored values later. It then builds a
' query for the account's "solicitation1" row in debtorletters, limited to the current online ID
' and to rows not flagged for deletion, and loads it into m_recSelectDL through ReadData. Values
' from the first row are copied into the controls only when non-blank, so blank columns leave the
' controls as they were. m_shoSolicitationLettersChanged is set to 0 only after every control has
' been filled.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Reads m_shoActiveLetter_s at indexes 2 through 11 only, so that array needs at least 12
    ''' elements; indexes 0 and 1 are never consulted here.
    ''' </summary>
    Private Sub PopulateSolicitationLetters()

        Dim strData As String

        ' Every letter starts out as needed, and the checks below only ever turn letters off, so
        ' any letter whose slot is nonzero stays checked.
        chkNeedLetter02.Checked = True

        chkNeedLetter03.Checked = True

        chkNeedLetter04.Checked = True

        chkNeedLetter05.Checked = True

        chkNeedLetter06.Checked = True

        chkNeedLetter07.Checked = True

        chkNeedLetter08.Checked = True

        chkNeedLetter09.Checked = True

        chkNeedLetter10.Checked = True

        chkNeedLetter11.Checked = True

        ' A slot value of 0 unchecks letter 2 and disables its to-print date box and its letter
        ' checkbox, while any other value, for example 1, leaves it checked and editable; the same
        ' test repeats for letters 3 through 11.
        If m_shoActiveLetter_s(2) = 0 Then
            chkNeedLetter02.Checked = False

            txtToPrintDate02.Enabled = False

            chkLetter02.Enabled = False
        End If

        If m_shoActiveLetter_s(3) = 0 Then
            chkNeedLetter03.Checked = False

            txtToPrintDate03.Enabled = False

            chkLetter03.Enabled = False
        End If

        If m_shoActiveLetter_s(4) = 0 Then
            chkNeedLetter04.Checked = False

            txtToPrintDate04.Enabled = False

            chkLetter04.Enabled = False
        End If

        If m_shoActiveLetter_s(5) = 0 Then
            chkNeedLetter05.Checked = False

            txtToPrintDate05.Enabled = False

            chkLetter05.Enabled = False
        End If

        If m_shoActiveLetter_s(6) = 0 Then
            chkNeedLetter06.Checked = False

            txtToPrintDate06.Enabled = False

            chkLetter06.Enabled = False
        End If

        If m_shoActiveLetter_s(7) = 0 Then
            chkNeedLetter07.Checked = False

            txtToPrintDate07.Enabled = False

            chkLetter07.Enabled = False
        End If

        If m_shoActiveLetter_s(8) = 0 Then
            chkNeedLetter08.Checked = False

            txtToPrintDate08.Enabled = False

            chkLetter08.Enabled = False
        End If

        If m_shoActiveLetter_s(9) = 0 Then
            chkNeedLetter09.Checked = False

            txtToPrintDate09.Enabled = False

            chkLetter09.Enabled = False
        End If

        If m_shoActiveLetter_s(10) = 0 Then
            chkNeedLetter10.Checked = False

            txtToPrintDate10.Enabled = False

            chkLetter10.Enabled = False
        End If

        If m_shoActiveLetter_s(11) = 0 Then
            chkNeedLetter11.Checked = False

            txtToPrintDate11.Enabled = False

            chkLetter11.Enabled = False
        End If

        ' The account number and online ID are embedded as quoted literals with each single quote
        ' doubled, so a value such as O'Neil is sent as 'O''Neil'. Rows whose NeedDelete is NULL
        ' are treated like FALSE and are included.
        m_strSQL = "SELECT debtorletters.* FROM debtorletters"
        m_strSQL = m_strSQL & " WHERE AccountNumber = '" & Replace(m_strAccountNumber, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND IDNumber = 'solicitation1'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' The online ID comes from p_strOnlineID at index p_shoDataBase.
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"


        ' Stores the source line number of this frame in m_strErrorLine before ReadData runs;
        ' GetFileLineNumber returns 0 when no debug symbols are available.
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
        ' m_strWhichRead is set to "DL" before ReadData, and the rows are then read back from
        ' m_recSelectDL.
        m_strWhichRead = "DL"
        ReadData()

        ' Only Rows(0) is used, so any further matching rows are ignored. With no row, no stored
        ' value is applied and only the monthly default after this block takes effect.
        If m_recSelectDL.Rows.Count > 0 Then

            ' Letters disabled above are skipped, so stored dates and flags for an inactive letter
            ' are never shown. Column names carry no leading zero ("Letter2") while the controls
            ' do ("02").
            If chkNeedLetter02.Checked = True Then

                ' ToString on a DBNull value yields an empty string, so NULL columns fail the
                ' blank check below and leave the control untouched.
                strData = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter2").ToString)

                ' This string comparison is true for any non-empty string, so a blank value keeps
                ' whatever text the label already had.
                If strData > "" Then
                    lblPrintedDate02.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter2").ToString)

                If strData > "" Then
                    txtToPrintDate02.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("Letter2").ToString)

                ' The match is case-insensitive on "TRUE", so "True" or "true" checks the box. Any
                ' other value, such as "1" or a blank, leaves it as it was; this code never
                ' unchecks it.
                If UCase(strData) = "TRUE" Then
                    chkLetter02.Checked = True
                End If

            End If


            If chkNeedLetter03.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter3").ToString)

                If strData > "" Then
                    lblPrintedDate03.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter3").ToString)

                If strData > "" Then
                    txtToPrintDate03.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("Letter3").ToString)

                If UCase(strData) = "TRUE" Then
                    chkLetter03.Checked = True
                End If

            End If


            If chkNeedLetter04.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter4").ToString)

                If strData > "" Then
                    lblPrintedDate04.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter4").ToString)

                If strData > "" Then
                    txtToPrintDate04.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("Letter4").ToString)

                If UCase(strData) = "TRUE" Then
                    chkLetter04.Checked = True
                End If

            End If


            If chkNeedLetter05.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter5").ToString)

                If strData > "" Then
                    lblPrintedDate05.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter5").ToString)

                If strData > "" Then
                    txtToPrintDate05.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("Letter5").ToString)

                If UCase(strData) = "TRUE" Then
                    chkLetter05.Checked = True
                End If

            End If


            If chkNeedLetter06.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter6").ToString)

                If strData > "" Then
                    lblPrintedDate06.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter6").ToString)

                If strData > "" Then
                    txtToPrintDate06.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("Letter6").ToString)

                If UCase(strData) = "TRUE" Then
                    chkLetter06.Checked = True
                End If

            End If


            If chkNeedLetter07.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter7").ToString)

                If strData > "" Then
                    lblPrintedDate07.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter7").ToString)

                If strData > "" Then
                    txtToPrintDate07.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("Letter7").ToString)

                If UCase(strData) = "TRUE" Then
                    chkLetter07.Checked = True
                End If

            End If


            If chkNeedLetter08.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter8").ToString)

                If strData > "" Then
                    lblPrintedDate08.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter8").ToString)

                If strData > "" Then
                    txtToPrintDate08.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("Letter8").ToString)

                If UCase(strData) = "TRUE" Then
                    chkLetter08.Checked = True
                End If

            End If


            If chkNeedLetter09.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter9").ToString)

                If strData > "" Then
                    lblPrintedDate09.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter9").ToString)

                If strData > "" Then
                    txtToPrintDate09.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("Letter9").ToString)

                If UCase(strData) = "TRUE" Then
                    chkLetter09.Checked = True
                End If

            End If


            If chkNeedLetter10.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter10").ToString)

                If strData > "" Then
                    lblPrintedDate10.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter10").ToString)

                If strData > "" Then
                    txtToPrintDate10.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("Letter10").ToString)

                If UCase(strData) = "TRUE" Then
                    chkLetter10.Checked = True
                End If

            End If


            If chkNeedLetter11.Checked = True Then

                strData = Trim(m_recSelectDL.Rows(0)("PrintedDateLetter11").ToString)

                If strData > "" Then
                    lblPrintedDate11.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("ToPrintDateLetter11").ToString)

                If strData > "" Then
                    txtToPrintDate11.Text = strData
                End If

                strData = Trim(m_recSelectDL.Rows(0)("Letter11").ToString)

                If UCase(strData) = "TRUE" Then
                    chkLetter11.Checked = True
                End If

            End If


            ' Each schedule radio button is only ever set to checked here, never cleared; if both
            ' columns hold TRUE, rdoMonthly is the one set second.
            strData = Trim(m_recSelectDL.Rows(0)("LetterDays").ToString)

            If UCase(strData) = "TRUE" Then
                rdoDays.Checked = True
            End If

            strData = Trim(m_recSelectDL.Rows(0)("LetterMonthly").ToString)

            If UCase(strData) = "TRUE" Then
                rdoMonthly.Checked = True
            End If

            ' NumberofDays, PaymentStartDate and LetterReviewDate are copied as trimmed text
            ' without parsing, so whatever format the column holds appears in the box unchanged.
            strData = Trim(m_recSelectDL.Rows(0)("NumberofDays").ToString)

            If strData > "" Then
                txtNumberofDays.Text = strData
            End If


            strData = Trim(m_recSelectDL.Rows(0)("PaymentStartDate").ToString)

            If strData > "" Then
                txtPaymentStartDate.Text = strData
            End If

            strData = Trim(m_recSelectDL.Rows(0)("LetterReviewDate").ToString)

            If strData > "" Then
                txtReviewDate.Text = strData
            End If

            ' The ID and case number boxes are filled only when a row was found; without one they
            ' keep their earlier contents.
            txtIDNumberSolicit.Text = "solicitation1"
            txtCaseNumberLetters.Text = m_strAccountNumber
        End If

        ' Whenever rdoDays ends up unchecked, whether because no row was found or because
        ' LetterDays was not TRUE, monthly is selected, so one of the two schedule options is
        ' checked when this method returns.
        If rdoDays.Checked = False Then
            rdoMonthly.Checked = True
        End If

        ' Set last, after every control assignment above, so the flag reads 0 when loading
        ' finishes.
        m_shoSolicitationLettersChanged = 0
    End Sub

End Class
