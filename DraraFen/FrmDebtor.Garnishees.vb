' Collects the FrmDebtor handlers for garnishee pickers, name and address tidying, zip lookup,
' debtor deletion, and hand-off to the score and garnishee forms. Every database step follows the
' same sequence: build a SQL string, escape quoted values with SqlText, store it in m_strSQL,
' record the current source line in m_strErrorLine, then call WriteData or ReadData. ReadData is
' steered by m_strWhichRead, and results are read back from m_recSelect1 or m_recSelectGarn. Each
' garnishee combo item carries its record id after a "#", and the three SelectedIndexChanged
' handlers parse that id to fetch and show the chosen employer or bank.
Partial Public Class FrmDebtor
    Inherits System.Windows.Forms.Form

#Region " Events "
    Private Sub PickerPhone2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PickerPhone2.ValueChanged
        ' The picker only writes into the date box while that box is enabled, and only when
        ' m_shoOnShow is 0.
        If Not Me.txtPhone2Date.Enabled = True Then Exit Sub
        Dim LoadDate As Date
        ' The picker value goes through text and into a Date, then back to text on assignment, so
        ' the box shows the date in the current culture's format.
        LoadDate = sender.Value.ToString
        If m_shoOnShow = 0 Then Me.txtPhone2Date.Text = LoadDate
    End Sub
    Private Sub CmdScore_Click(sender As Object, e As EventArgs) Handles cmdScore.Click
        ' p_shoScoreFrom is set to 0 and connections are closed before FrmScore opens; this form
        ' is hidden rather than closed.
        p_shoScoreFrom = 0
        CloseConnections()
        FrmScore.lblIDNumber.Text = Me.txtIdNumber.Text
        FrmScore.lblOnlineID.Text = p_strOnlineID(p_shoDatabase)
        FrmScore.lblName.Text = "Name:  " & Me.txtD_MAILNAME.Text
        FrmScore.lblDOB.Text = "DOB:  " & Me.txtD_DOB.Text
        FrmScore.Show()
        Me.Hide()
    End Sub

    Private Sub CmdDeleteDebtor_Click(sender As Object, e As EventArgs) Handles cmdDeleteDebtor.Click
        Dim strMessage As String = "Are you sure you want to Permanently Delete this Debtor?"
        Dim strTitle As String = "DELETE Debtor?"
        Dim strResponse As Microsoft.VisualBasic.MsgBoxResult
        ' DefaultButton2 makes No the default, so pressing Enter cancels the delete.
        strResponse = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, strTitle) 'Title
        If strResponse = MsgBoxResult.No Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        Dim I As Short
        Dim J As Short
        Dim strWhichtable As String
        Dim strSQL As String
        Dim strRecordID As String
        'MakeDeleting
        strSQL = "UPDATE Debtors SET NeedDelete = True WHERE IdNumber = '" & SqlText(p_strFindIDNumber) & "'"
        strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDatabase)) & "';"
        ' The source line number from a file-info stack frame is kept for error reporting; without
        ' debug symbols GetFileLineNumber returns 0.
        m_strErrorLine =
            (New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0)) _
               .GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        'DeleteDranoRen
        strWhichtable = "Debtors"
        strRecordID = p_strFindIDNumber
        ' Untagged DranoRenRI rows for this record and table are cleared first, so the inserts
        ' below leave exactly one fresh row per online user rather than adding duplicates.
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & SqlText(strRecordID) & "'"
        strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDatabase)) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strWhichtable & "'"
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine =
            (New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0)) _
               .GetFileLineNumber()
        m_strSQL = strSQL
        WriteData()
        'AddDranoRen
        For J = 1 To p_shoOnlineUsers(p_shoDatabase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & SqlText(strRecordID) & "'"
            strSQL = strSQL & ", '" & SqlText(p_strOnlineID(p_shoDatabase)) & "'"
            strSQL = strSQL & ", '" & SqlText(p_strOnlineUsers(p_shoDatabase, J)) & "'"
            strSQL = strSQL & ", '" & strWhichtable & "'"
            strSQL = strSQL & ");"
            m_strErrorLine =
                (New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0)) _
                   .GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()
        Next J
        'Cases Delete (since deleting Debtor)
        strSQL = "SELECT RecordID FROM Name4Court WHERE IdNumber = '" & SqlText(p_strFindIDNumber) & "'"
        strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDatabase)) & "';"
        m_strSQL = strSQL
        m_strErrorLine =
            (New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0)) _
               .GetFileLineNumber()
        ' "1" routes the result into m_recSelect1, which the loop below reads.
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            For I = 0 To m_recSelect1.Rows.Count - 1
                strRecordID = Trim(m_recSelect1.Rows(I)("RecordID").ToString)
                strWhichtable = "Name4Court"
                strSQL = "UPDATE " & strWhichtable & " SET NeedDelete = True"
                ' Unlike the debtor update, each case also gets RecordStamp set to the current UTC
                ' time, converted to text by string concatenation.
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & " WHERE RecordID = '" & SqlText(strRecordID) & "'"
                strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDatabase)) & "';"
                m_strErrorLine =
                    (New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0)) _
                       .GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()
                strSQL = "DELETE FROM DranoRenRI"
                strSQL = strSQL & " WHERE RecordID = '" & SqlText(strRecordID) & "'"
                strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDatabase)) & "'"
                strSQL = strSQL & " AND WhichTable = '" & strWhichtable & "'"
                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                m_strErrorLine =
                    (New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0)) _
                       .GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()
                For J = 1 To p_shoOnlineUsers(p_shoDatabase)
                    strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                    strSQL = strSQL & ") VALUES ("
                    strSQL = strSQL & "'" & SqlText(strRecordID) & "'"
                    strSQL = strSQL & ", '" & SqlText(p_strOnlineID(p_shoDatabase)) & "'"
                    strSQL = strSQL & ", '" & SqlText(p_strOnlineUsers(p_shoDatabase, J)) & "'"
                    strSQL = strSQL & ", '" & strWhichtable & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine =
                        (New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0)) _
                           .GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteData()
                Next J
            Next I
        End If
        ' m_shoSkipClose is set to 1 before Close, and the close runs whether or not any cases
        ' were found.
        m_shoWhereToGo = 0
        m_shoSkipClose = 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' All three garnishee combos are rebuilt from one query, so they always offer the same list.
    ''' </summary>
    Private Sub PopulateGarnishees()
        Me.cboEmployer1.Items.Clear()
        Me.cboBank11.Items.Clear()
        Me.cboBank21.Items.Clear()
        Dim strlistname As String
        Dim stridnumber As String
        Dim strSQL As String
        ' Only garnishees for the current OnlineID that are not flagged NeedDelete are listed.
        strSQL = "SELECT ListName, idnumber FROM Garnishees"
        strSQL = strSQL & " WHERE OnlineID = '" & SqlText(p_strOnlineID(p_shoDatabase)) & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        m_strSQL = strSQL
        m_strErrorLine =
            (New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0)) _
                   .GetFileLineNumber()
        m_strWhichRead = "Garn"
        ReadData()
        If m_recSelectGarn.Rows.Count > 0 Then
            Dim I As Long
            For I = 0 To m_recSelectGarn.Rows.Count - 1
                strlistname = Trim(m_recSelectGarn.Rows(I)("ListName").ToString)
                stridnumber = Trim(m_recSelectGarn.Rows(I)("idnumber").ToString)
                ' Each item is the list name, 150 spaces, "#" and the id. The padding pushes the
                ' id well to the right of the name, and the handlers recover it from after the
                ' "#".
                strlistname = strlistname & Space(150) & "#" & stridnumber
                Me.cboEmployer1.Items.Add(strlistname)
                Me.cboBank11.Items.Add(strlistname)
                Me.cboBank21.Items.Add(strlistname)
            Next I
            ' A trailing item made of spaces plus "#rps" is added only when at least one garnishee
            ' exists. Choosing it makes a handler clear its fields.
            strlistname = Space(150) & "#rps"
            Me.cboEmployer1.Items.Add(strlistname)
            Me.cboBank11.Items.Add(strlistname)
            Me.cboBank21.Items.Add(strlistname)
        End If
    End Sub

    Private Sub CboEmployer1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployer1.SelectedIndexChanged
        Dim strWhereID As String = sender.Text
        If strWhereID = "" Then Exit Sub
        Do
            ' Each pass cuts everything up to and including the first "#", repeating until none
            ' remain, so the text after the last "#" wins. For example, "A#B" + spaces + "#7"
            ' becomes "B" + spaces + "#7", then "7".
            strWhereID = Microsoft.VisualBasic.Right(strWhereID, Len(strWhereID) - InStr(strWhereID, "#"))
        Loop Until InStr(strWhereID, "#") = 0
        If strWhereID = "rps" Then
            txtENAME.Text = ""
            txtEADDRESS.Text = ""
            txtEPHONE.Text = ""
            txtEContact_Name.Text = ""
            Exit Sub
        End If
        ' If the parsed id already matches txtEmployID, nothing is re-read.
        If strWhereID = txtEmployID.Text Then Exit Sub
        Dim strSQL As String
        ' Employer details use the "1" read buffer, so loading them does not overwrite the
        ' garnishee list in m_recSelectGarn.
        strSQL = "SELECT Garnishees.* FROM Garnishees WHERE IdNumber = '" & SqlText(strWhereID) & "'"
        strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDatabase)) & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
        m_strSQL = strSQL
        m_strErrorLine =
            (New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0)) _
                   .GetFileLineNumber()
        m_strWhichRead = "1"
        ReadData()
        If m_recSelect1.Rows.Count > 0 Then
            Dim strEname As String
            Dim stradd3 As String
            Dim stradd1 As String
            Dim stradd2 As String
            Dim strphone As String
            ' If no row matches, the employer fields keep their previous values.
            strEname = Trim(m_recSelect1.Rows(0)("FullName").ToString)
            stradd3 = Trim(m_recSelect1.Rows(0)("Contact").ToString)
            stradd1 = Trim(m_recSelect1.Rows(0)("Address1").ToString)
            stradd2 = Trim(m_recSelect1.Rows(0)("Address2").ToString)
            strphone = Trim(m_recSelect1.Rows(0)("Phone1").ToString)
            txtENAME.Text = strEname
            ' When both address parts are empty, the address box shows just ", ".
            txtEADDRESS.Text = stradd1 & ", " & stradd2
            txtEPHONE.Text = strphone
            txtEContact_Name.Text = stradd3
        End If
    End Sub
    ''' <summary>
    ''' The handler mirrors the employer handler, but it reads through m_recSelectGarn and has no
    ''' contact field.
    ''' </summary>
    Private Sub CboBank11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBank11.SelectedIndexChanged
        Dim strWhereID As String = sender.Text
        If strWhereID = "" Then Exit Sub
        Do
            strWhereID = Microsoft.VisualBasic.Right(strWhereID, Len(strWhereID) - InStr(strWhereID, "#"))
        Loop Until InStr(strWhereID, "#") = 0
        If strWhereID = "rps" Then
            txtBANKNAME1.Text = ""
            txtBADDRESS1.Text = ""
            txtBankPhone1.Text = ""
            Exit Sub
        End If
        If strWhereID = txtBankID1.Text Then Exit Sub
        Dim strSQL As String
        strSQL = "SELECT Garnishees.* FROM Garnishees"
        strSQL = strSQL & " WHERE IdNumber = '" & SqlText(strWhereID) & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDatabase)) & "';"
        m_strSQL = strSQL
        m_strErrorLine =
            (New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0)) _
                   .GetFileLineNumber()
        m_strWhichRead = "Garn"
        ReadData()
        If m_recSelectGarn.Rows.Count > 0 Then
            Dim strBankname As String
            Dim stradd3 As String
            Dim stradd1 As String
            Dim stradd2 As String
            strBankname = Trim(m_recSelectGarn.Rows(0)("FullName").ToString)
            ' Despite the variable names, the bank address is built as Address1 followed by
            ' Address2, and the phone comes from Phone1.
            stradd3 = Trim(m_recSelectGarn.Rows(0)("Address1").ToString)
            stradd1 = Trim(m_recSelectGarn.Rows(0)("Address2").ToString)
            stradd2 = Trim(m_recSelectGarn.Rows(0)("Phone1").ToString)
            txtBANKNAME1.Text = strBankname
            txtBADDRESS1.Text = stradd3 & ", " & stradd1
            txtBankPhone1.Text = stradd2
        End If
    End Sub

    ''' <summary>
    ''' Same as CboBank11, but it feeds the second bank's fields and compares against txtBankID2.
    ''' </summary>
    Private Sub CboBank21_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBank21.SelectedIndexChanged
        Dim strWhereID As String = sender.text
        If strWhereID = "" Then Exit Sub
        Do
            strWhereID = Microsoft.VisualBasic.Right(strWhereID, Len(strWhereID) - InStr(strWhereID, "#"))
        Loop Until InStr(strWhereID, "#") = 0
        If strWhereID = "rps" Then
            txtBANKNAME2.Text = ""
            txtBADDRESS2.Text = ""
            txtBankPhone2.Text = ""
            Exit Sub
        End If
        If strWhereID = txtBankID2.Text Then Exit Sub
        Dim strSQL As String
        strSQL = "SELECT Garnishees.* FROM Garnishees"
        strSQL = strSQL & " WHERE IdNumber = '" & SqlText(strWhereID) & "'"
        strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDatabase)) & "';"
        m_strSQL = strSQL
        m_strErrorLine =
            (New Diagnostics.StackTrace(New Diagnostics.StackFrame(True)).GetFrame(0)) _
                   .GetFileLineNumber()
        m_strWhichRead = "Garn"
        ReadData()
        If m_recSelectGarn.Rows.Count > 0 Then
            Dim strBankname As String
            Dim stradd3 As String
            Dim stradd1 As String
            Dim stradd2 As String
            strBankname = Trim(m_recSelectGarn.Rows(0)("FullName").ToString)
            stradd3 = Trim(m_recSelectGarn.Rows(0)("Address1").ToString)
            stradd1 = Trim(m_recSelectGarn.Rows(0)("Address2").ToString)
            stradd2 = Trim(m_recSelectGarn.Rows(0)("Phone1").ToString)
            txtBANKNAME2.Text = strBankname
            txtBADDRESS2.Text = stradd3 & ", " & stradd1
            txtBankPhone2.Text = stradd2
        End If
    End Sub


    ''' <summary>
    ''' The handler resets the employer and bank ids before opening FrmGarnishees, and sets
    ''' p_shoGarnisheesFrom1 to 2.
    ''' </summary>
    Private Sub CmdNewGarnishees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewEmployOrBank1.Click

        ' Raising m_shoSkipGarnishee around the assignment stops TxtEmployID_TextChanged from
        ' reloading the combos for the placeholder text.
        m_shoSkipGarnishee = 1
        txtEmployID.Text = "Employ"
        m_shoSkipGarnishee = 0
        txtBankID1.Text = ""
        txtBankID2.Text = ""
        p_shoGarnisheesFrom1 = 2
        CloseConnections()
        FrmGarnishees.Show()
        Me.Hide()

    End Sub

    Private Sub TxtEmployID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmployID.TextChanged

        ' Any other change to the employer id reloads all three garnishee combos.
        If m_shoSkipGarnishee = 1 Then Exit Sub
        PopulateGarnishees()

    End Sub
    Private Sub DebtorTabName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtD_LAST_NAME.Leave, txtD_FIRST_NAME.Leave
        ' When chkUpLow is ticked, the trimmed, lower-cased text is passed to UpLow through
        ' m_strSender, and the result is written back to the box.
        If Me.chkUpLow.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If
        ' The mail name is rebuilt when it is blank or equals only the first or only the last
        ' name. For example, first "Ann" and last "" give Trim("Ann ") = "Ann".
        If Trim(Me.txtD_MAILNAME.Text) = "" _
        Or Trim(Me.txtD_MAILNAME.Text) = Trim(Me.txtD_LAST_NAME.Text) _
        Or Trim(Me.txtD_MAILNAME.Text) = Trim(Me.txtD_FIRST_NAME.Text) Then
            Me.txtD_MAILNAME.Text = Trim(Me.txtD_FIRST_NAME.Text & " " & Me.txtD_LAST_NAME.Text)
        End If
        ' Whenever either name differs from the values remembered last time, the mail name is
        ' rebuilt even if it was edited by hand. The new names are then remembered, so an
        ' unchanged re-leave keeps any manual edit.
        If Trim(Me.txtD_LAST_NAME.Text) <> m_strDebtorLastNameChanged _
        Or Trim(Me.txtD_FIRST_NAME.Text) <> m_strDebtorFirstNameChanged Then
            Me.txtD_MAILNAME.Text = Trim(Me.txtD_FIRST_NAME.Text & " " & Me.txtD_LAST_NAME.Text)
            m_strDebtorLastNameChanged = Trim(Me.txtD_LAST_NAME.Text)
            m_strDebtorFirstNameChanged = Trim(Me.txtD_FIRST_NAME.Text)
        End If
        Exit Sub
    End Sub
    Private Sub DebtorTabAddress1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtD_CITY.Leave, txtD_ADDRESS.Leave
        ' This applies the same optional UpLow case pass to address and city, with no further side
        ' effects.
        If Me.chkUpLow.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If

        Exit Sub
    End Sub
    Private Sub TxtD_Zip_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtD_Zip.Leave
        ' A zip containing an apostrophe is blanked outright, so neither the lookup nor the saved
        ' value ever sees it.
        If InStr(Trim(sender.Text), Chr(39)) > 0 Then sender.Text = ""
        m_strNeedZip = Trim(sender.Text)
        ' The lookup runs only when city or state is blank. Nonblank results from GetZip then
        ' replace both fields, so a filled city can be overwritten when only the state was
        ' missing.
        If Trim(Me.txtD_CITY.Text) = "" Or Trim(Me.txtD_State.Text) = "" Then
            If m_strNeedZip > "" Then
                GetZip()
                ' The looked-up city gets the same optional UpLow pass as typed text.
                If Me.chkUpLow.Checked = True And m_strZipCity > "" Then
                    m_strSender = Trim(LCase(m_strZipCity))
                    UpLow()
                    m_strZipCity = m_strSender
                End If
                If m_strZipState > "" Then Me.txtD_State.Text = m_strZipState
                If m_strZipCity > "" Then Me.txtD_CITY.Text = m_strZipCity
            End If
        End If
        Exit Sub
    End Sub
    Private Sub Debtor1UpperLower_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAKA.Leave, txtD_SPOUSE_NAME.Leave, txtLandlor.Leave
        ' The same optional UpLow pass applies to the AKA, spouse name and landlord boxes.
        If Me.chkUpLow.Checked = True And Trim(sender.text) > "" Then
            m_strSender = Trim(LCase(sender.text))
            UpLow()
            sender.text = m_strSender
        End If

        Exit Sub
    End Sub
#End Region

    ''' <summary>
    ''' SqlText doubles every single quote so a value can sit inside a quoted SQL literal; for
    ''' example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

End Class
