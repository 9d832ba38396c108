' This partial form class keeps an account's letters, letter header and text boxes in step with
' the database and the screen. Picking a new assignee in lstWhoAssigned rewrites WhoAssigned on
' each active DebtorLetters row for the account, then rebuilds that letter's DranoRenRI rows with
' one row per online user. GetHeaderName looks up the header for the debt pool in lblDebtPool and
' stores it in m_strHeaderName. GetLetterHeader reads that field and copies the matching
' LetterHeaders row into CompanyInfo. Every query is handed over through the shared fields
' m_strSQL, m_strErrorLine and m_strWhichRead before ReadData, WriteData or WriteDataW runs, and
' results come back in m_recSelect2 or m_recSelectHead.
Partial Public Class FrmAccount
    Inherits Form

    Private Sub CboWhoAssigned_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstWhoAssigned.SelectedIndexChanged
        Dim strSQL As String
        Dim shoLetterCount As Short
        Dim lngRecordID As String
        Dim strWhichTable As String
        Dim I As Short

        ' A SelectedIndex of -1 means nothing is selected, so there is no assignee to apply.
        If lstWhoAssigned.SelectedIndex <= -1 Then Exit Sub
        ' lblWhoAssigned holds the last assignee applied, and the comparison ignores case.
        ' Reselecting "SMITH" when the label shows "smith" therefore does no database writes.
        If UCase(lstWhoAssigned.Text) = UCase(lblWhoAssigned.Text) Then Exit Sub
        ' The label keeps the trimmed name, and that text is what the UPDATE below writes.
        lblWhoAssigned.Text = Trim(lstWhoAssigned.Text)

        ' Only letters not flagged NeedDelete (False or Null) for this account in the current
        ' online database are picked; quotes in the account number are doubled so they stay inside
        ' the SQL literal.
        strSQL = "SELECT RecordID FROM DebtorLetters"
        strSQL += " WHERE AccountNumber = '" & Replace(lblAccountNumber.Text, "'", "''") & "'"
        strSQL += " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        ' Records the current source line number for error reporting; GetFileLineNumber gives 0
        ' when no debug symbols are available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' With the read key "2", the rows are then read from m_recSelect2.
        m_strWhichRead = "2"
        ReadData()
        ' With no letters there is nothing to reassign, but the jump still reaches
        ' CloseConnections.
        If m_recSelect2.Rows.Count <= 0 Then GoTo CloseAndLeave
        ' Holds the last row index, so 3 letters give 2 and the loop runs over rows 0 to 2.
        shoLetterCount = m_recSelect2.Rows.Count - 1

        ' For each letter, three steps run in order: set the new assignee, drop its untagged
        ' DranoRenRI rows, then insert fresh ones.
        For I = 0 To shoLetterCount
            lngRecordID = Trim(m_recSelect2.Rows(I)("RecordID").ToString)
            strSQL = "UPDATE DebtorLetters SET WhoAssigned = '" & Replace(lblWhoAssigned.Text, "'", "''") & "'"
            ' Concatenating a Date with & formats it using the current culture, so the stamp's
            ' text layout follows the machine's regional settings.
            strSQL += ", RecordStamp = '" & Now.ToUniversalTime & "'"
            strSQL += " WHERE RecordID = '" & lngRecordID & "'"
            strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()

            strWhichTable = "DebtorLetters"
            ' Only rows whose Tagged is empty or Null are removed, so tagged rows for this record
            ' stay in place when the new rows are added.
            strSQL = "DELETE FROM DranoRenRI"
            strSQL += " WHERE RecordID = '" & lngRecordID & "'"
            strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
            strSQL += " AND WhichTable = '" & strWhichTable & "'"
            strSQL += " AND (Tagged = '' OR Tagged IS NULL);"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteData()

            ' shoLetterCount is reused here as a 1-based user counter. The outer For evaluated its
            ' end value once, when it started, so this does not change how many letters are
            ' processed. With zero online users, no rows are inserted.
            For shoLetterCount = 1 To p_shoOnlineUsers(p_shoDataBase)
                strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strSQL += ") VALUES ("
                strSQL += "'" & lngRecordID & "'"
                strSQL += ", '" & p_strOnlineID(p_shoDataBase) & "'"
                ' p_strOnlineUsers is indexed by database and by the 1-based user number from the
                ' loop.
                strSQL += ", '" & p_strOnlineUsers(p_shoDataBase, shoLetterCount) & "'"
                strSQL += ", '" & strWhichTable & "'"
                strSQL += ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteData()
            Next
        Next

        GoTo CloseAndLeave

CloseAndLeave:
        ' Both the no-rows path and the normal path end here, so connections are closed either
        ' way.
        Call CloseConnections()
    End Sub

    Private Sub GetLetterHeader()
        Dim strSQL As String
        Dim strCoNameLH As String
        Dim strContactLH As String
        Dim strAddress1LH As String
        Dim strAddress2LH As String
        Dim strPhoneLH As String
        Dim strWebsiteLH As String
        Dim strEnvelopeReturnName As String
        Dim strClean As String
        Dim strNewString As String
        Dim strCharacter As String
        Dim lngPOS As Long

        ' The literal header name including its quote marks is mapped to the "Main" header.
        If m_strHeaderName = "'rpsresetmain'" Then m_strHeaderName = "Main"
        strSQL = "SELECT CoNameLH, ContactLH,"
        strSQL += " Address1LH, Address2LH,"
        strSQL += " PhoneLH, WebsiteLH,"
        strSQL += " EnvelopeReturnName"
        strSQL += " FROM LetterHeaders"
        ' Only a header row not flagged WipeRow, with this name and online ID, is read.
        strSQL += " WHERE HeaderName = '" & Replace(m_strHeaderName, "'", "''") & "'"
        strSQL += " AND (WipeRow = False OR WipeRow IS NULL)"
        strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Head"
        ReadData()
        ' With no matching header, CompanyInfo is left unchanged.
        If m_recSelectHead.Rows.Count <= 0 Then GoTo CloseAndLeave

        ' Only the first returned row is used, and each field is trimmed before it is copied.
        strCoNameLH = Trim(m_recSelectHead.Rows(0)("CoNameLH").ToString)
        strContactLH = Trim(m_recSelectHead.Rows(0)("ContactLH").ToString)
        strAddress1LH = Trim(m_recSelectHead.Rows(0)("Address1LH").ToString)
        strAddress2LH = Trim(m_recSelectHead.Rows(0)("Address2LH").ToString)
        strPhoneLH = Trim(m_recSelectHead.Rows(0)("PhoneLH").ToString)
        strWebsiteLH = Trim(m_recSelectHead.Rows(0)("WebsiteLH").ToString)
        strEnvelopeReturnName = Trim(m_recSelectHead.Rows(0)("EnvelopeReturnName").ToString)

        ' Each apostrophe is doubled so the value stays inside its SQL literal. For example,
        ' O'Neil becomes O''Neil, and the database stores O'Neil. The same loop is repeated for
        ' each of the seven fields.
        strClean = strCoNameLH
        If InStr(strClean, "'") > 0 Then
            strNewString = ""
            For lngPOS = 1 To Len(strClean)
                strCharacter = Mid(strClean, lngPOS, 1)
                If strCharacter = "'" Then
                    strNewString = strNewString & "'"
                End If
                strNewString = strNewString & strCharacter
            Next
            strCoNameLH = strNewString
        End If

        ' Same apostrophe doubling as above, applied to the contact line.
        strClean = strContactLH
        If InStr(strClean, "'") > 0 Then
            strNewString = ""
            For lngPOS = 1 To Len(strClean)
                strCharacter = Mid(strClean, lngPOS, 1)
                If strCharacter = "'" Then
                    strNewString = strNewString & "'"
                End If
                strNewString = strNewString & strCharacter
            Next
            strContactLH = strNewString
        End If

        strClean = strAddress1LH
        If InStr(strClean, "'") > 0 Then
            strNewString = ""
            For lngPOS = 1 To Len(strClean)
                strCharacter = Mid(strClean, lngPOS, 1)
                If strCharacter = "'" Then
                    strNewString = strNewString & "'"
                End If
                strNewString = strNewString & strCharacter
            Next
            strAddress1LH = strNewString
        End If

        ' Same doubling for the second address line; fields without an apostrophe skip the loop
        ' and are used as read.
        strClean = strAddress2LH
        If InStr(strClean, "'") > 0 Then
            strNewString = ""
            For lngPOS = 1 To Len(strClean)
                strCharacter = Mid(strClean, lngPOS, 1)
                If strCharacter = "'" Then
                    strNewString = strNewString & "'"
                End If
                strNewString = strNewString & strCharacter
            Next
            strAddress2LH = strNewString
        End If

        strClean = strPhoneLH
        If InStr(strClean, "'") > 0 Then
            strNewString = ""
            For lngPOS = 1 To Len(strClean)
                strCharacter = Mid(strClean, lngPOS, 1)
                If strCharacter = "'" Then
                    strNewString = strNewString & "'"
                End If
                strNewString = strNewString & strCharacter
            Next
            strPhoneLH = strNewString
        End If

        strClean = strWebsiteLH
        If InStr(strClean, "'") > 0 Then
            strNewString = ""
            For lngPOS = 1 To Len(strClean)
                strCharacter = Mid(strClean, lngPOS, 1)
                If strCharacter = "'" Then
                    strNewString = strNewString & "'"
                End If
                strNewString = strNewString & strCharacter
            Next
            strWebsiteLH = strNewString
        End If

        ' The envelope return name goes through the same doubling even though it is written to
        ' CompanyInfo last.
        strClean = strEnvelopeReturnName
        If InStr(strClean, "'") > 0 Then
            strNewString = ""
            For lngPOS = 1 To Len(strClean)
                strCharacter = Mid(strClean, lngPOS, 1)
                If strCharacter = "'" Then
                    strNewString = strNewString & "'"
                End If
                strNewString = strNewString & strCharacter
            Next
            strEnvelopeReturnName = strNewString
        End If

        ' The UPDATE has no WHERE clause, so it applies to every row in CompanyInfo and also sets
        ' OnlineID to the current database's ID.
        strSQL = "UPDATE CompanyInfo SET"
        strSQL += " CoNameLH = '" & strCoNameLH & "'"
        strSQL += ", ContactLH = '" & strContactLH & "'"
        strSQL += ", Address1LH = '" & strAddress1LH & "'"
        strSQL += ", Address2LH = '" & strAddress2LH & "'"
        strSQL += ", PhoneLH = '" & strPhoneLH & "'"
        strSQL += ", WebsiteLH = '" & strWebsiteLH & "'"
        strSQL += ", OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL += ", EnvelopeReturnName = '" & strEnvelopeReturnName & "';"
        ' Writes go through the separate m_ConnectionW connection, which is reopened here if it is
        ' Closed or Broken before WriteDataW uses it.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()
        GoTo CloseAndLeave

CloseAndLeave:
        ' This path only exits, without calling CloseConnections.
        Exit Sub
    End Sub

    Private Sub GetHeaderName()
        Dim strSQL As String

        ' Clearing the name first means a value left from an earlier call cannot survive a failed
        ' lookup.
        m_strHeaderName = ""
        strSQL = "SELECT HeaderName FROM DebtPools"
        strSQL += " WHERE DebtPool = '" & Replace(lblDebtPool.Text, "'", "''") & "'"
        strSQL += " AND (WipeRow = False OR WipeRow IS NULL)"
        strSQL += " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ' This uses the same "Head" read slot as GetLetterHeader, so m_recSelectHead is
        ' overwritten by whichever of the two runs later.
        m_strWhichRead = "Head"
        ReadData()
        If m_recSelectHead.Rows.Count <= 0 Then GoTo CloseAndLeave
        m_strHeaderName = Trim(m_recSelectHead.Rows(0)("HeaderName").ToString)

CloseAndLeave:
        ' With no pool row or a blank HeaderName, the header falls back to "Main".
        If m_strHeaderName = "" Then m_strHeaderName = "Main"
    End Sub

    ''' <summary>
    ''' Blanks the text boxes that sit directly on the form, on pages of the six tab controls, and
    ''' on the listed panels. Controls nested deeper than those containers are not visited.
    ''' </summary>
    Private Sub ClearAll()
        Dim objBox As Control
        Dim objBox01 As TabPage
        Dim objBox02 As Control

        For Each objBox In Me.Controls
            ' Matching the full type name string picks only controls whose exact type is TextBox,
            ' so controls of any class derived from it are left as they are.
            If UCase(objBox.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox.Text = ""
                ' DoEvents lets the form repaint and process pending messages after each box is
                ' cleared, so other event handlers may run partway through the clearing.
                Application.DoEvents()
            End If
        Next

        ' Only controls placed directly on each tab page are checked, one level below the
        ' TabControl.
        For Each objBox01 In TbcMain.TabPages
            For Each objBox02 In objBox01.Controls
                If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                    objBox02.Text = ""
                    Application.DoEvents()
                End If
            Next
        Next

        For Each objBox01 In tbcControl1.TabPages
            For Each objBox02 In objBox01.Controls
                If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                    objBox02.Text = ""
                    Application.DoEvents()
                End If
            Next
        Next

        For Each objBox01 In tbcControl2.TabPages
            For Each objBox02 In objBox01.Controls
                If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                    objBox02.Text = ""
                    Application.DoEvents()
                End If
            Next
        Next

        For Each objBox01 In tbcControl3.TabPages
            For Each objBox02 In objBox01.Controls
                If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                    objBox02.Text = ""
                    Application.DoEvents()
                End If
            Next
        Next

        For Each objBox01 In tbcControl4.TabPages
            For Each objBox02 In objBox01.Controls
                If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                    objBox02.Text = ""
                    Application.DoEvents()
                End If
            Next
        Next

        For Each objBox01 In TabControl5.TabPages
            For Each objBox02 In objBox01.Controls
                If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                    objBox02.Text = ""
                    Application.DoEvents()
                End If
            Next
        Next

        ' The panels are cleared one by one. A panel is reached only if it is listed here, even if
        ' it sits inside another container.
        For Each objBox02 In Panel10.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel11.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel13.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel12.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel1.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel14.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel3.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel4.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel6.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel7.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel8.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel9.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In Panel99.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        ' The two letter panels are handled like the others; only their direct TextBox children
        ' are blanked.
        For Each objBox02 In PanelLetter1.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next

        For Each objBox02 In PanelLetter2.Controls
            If UCase(objBox02.GetType.ToString) = "SYSTEM.WINDOWS.FORMS.TEXTBOX" Then
                objBox02.Text = ""
                Application.DoEvents()
            End If
        Next
    End Sub
End Class
