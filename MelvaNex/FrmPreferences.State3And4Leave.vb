' Validates the third and fourth state-name boxes on the preferences form when the user leaves
' them, colors the command buttons on hover, and flags edits to the company and user fields.
' Leaving a state box trims the entry and rejects it if it duplicates another state box or
' contains an apostrophe or #. It then rebuilds cboStateName from all four boxes. When a saved
' name is replaced by a different non-empty one, the name is renamed in StateAPRHistory, Payment1
' and Payment2 for the current OnlineID, and the DranoRenWipe, DranoRenRI and DranoRenMultA rows
' are rebuilt for each online user. Every statement goes through the shared m_strSQL field into
' WriteData or ReadData, so each one must be fully built right before its call.
#Region "Imports...."

Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.Net.Mail
Imports System.Data.OleDb

#End Region

Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

#Region "Constants...."

#End Region

    ''' <summary>
    ''' Runs when the third state box loses focus. Rejected input clears the box and returns focus
    ''' to it, so the user cannot leave a duplicate or forbidden name behind. Accepted input always
    ''' refreshes the combo, but the database is written only under the rename test further down.
    ''' </summary>
    Private Sub txtState3_Leave(Sender As Object, e As EventArgs) Handles txtState3.Leave

        ' Sender is late bound as Object. Trimming first means " Ohio " and "Ohio" count as the
        ' same name in the duplicate check.
        Sender.text = Trim(Sender.text)

        Dim shoBad As Short = 0
        Dim shoJustInCase As Short = 0

        ' Comparing with "" is a string comparison that is true for any non-empty text, so an
        ' emptied box skips the duplicate test and two blank boxes never clash. Example: txtState1
        ' holds "Ohio" and the user types " Ohio " here; after trimming it equals txtState1,
        ' shoBad becomes 1 and the entry is refused.
        If Sender.text > "" Then
            If Sender.Text = txtState1.Text Then shoBad = 1
            If Sender.Text = txtState2.Text Then shoBad = 1
            If Sender.Text = txtState4.Text Then shoBad = 1
        End If

        ' The text is cleared before Focus so the box ends up empty. Exit Sub leaves cboStateName
        ' and the database untouched.
        If shoBad = 1 Then
            MsgBox(Sender.Text & " is already being used.")
            Sender.text = ""
            Sender.Focus()
            Exit Sub
        End If

        'Check the state name for invalid characters ( ', # )
        Dim strTemp As String = Sender.text
        ' InStr returns a 1-based position or 0, so any occurrence of either character sets the
        ' flag. The name is later placed inside single-quoted SQL literals, where an apostrophe
        ' would end the literal early.
        If InStr(strTemp, "'") > 0 Then shoJustInCase = 1
        If InStr(strTemp, "#") > 0 Then shoJustInCase = 1
        If shoJustInCase = 1 Then
            MsgBox("You can not use Apostrophes ( ' ) or ( # ) in this field.")
            Sender.text = ""
            Sender.Focus()
            Exit Sub
        End If

        ' The combo is rebuilt from scratch in box order, skipping blanks, so it mirrors the four
        ' boxes. This runs even when no rename follows, such as for a brand-new name or a cleared
        ' box.
        cboStateName.Items.Clear()
        If txtState1.Text > "" Then cboStateName.Items.Add(txtState1.Text)
        If txtState2.Text > "" Then cboStateName.Items.Add(txtState2.Text)
        If txtState3.Text > "" Then cboStateName.Items.Add(txtState3.Text)
        If txtState4.Text > "" Then cboStateName.Items.Add(txtState4.Text)

        ' Not applies only to the first comparison, so all three parts must hold: the text differs
        ' from the saved m_strState3, a saved name exists, and the new text is non-empty. Example:
        ' saved "Ohio" and new "Iowa" run the rename; a saved "" or a new "" writes nothing and
        ' leaves m_strState3 unchanged.
        If Not txtState3.Text = m_strState3 And (m_strState3) > "" And txtState3.Text > "" Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            'UPDATE HISTORY

            m_strSQL = "UPDATE StateAPRHistory SET StateName = '" & txtState3.Text & "'"
            ' RecordStamp is the current time converted to UTC and turned into text by
            ' concatenation, so its format follows the current culture settings.
            m_strSQL = m_strSQL & ", RecordStamp = '" & VB.DateAndTime.Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & m_strState3 & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            ' StackFrame(True) captures file information, so m_strErrorLine gets the file line
            ' number of this statement just before the database call, or 0 when no symbol
            ' information is present. It is set again before each WriteData and ReadData, so it
            ' always refers to the latest call.
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            WriteData()

            ' The DranoRenWipe rows are rebuilt only when m_lngReturn, as the preceding WriteData
            ' leaves it, is above zero.
            If m_lngReturn > 0 Then

                m_strSQL = "DELETE FROM DranoRenWipe"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                ' Only rows for this OnlineID whose Tagged is empty or NULL are deleted. Tagged
                ' rows survive, and the inserts below are added alongside them.
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                WriteData()

                ' One row is added per online user, indexed 1 through
                ' p_shoOnlineUsers(p_shoDataBase). If that count is 0 the body never runs, and the
                ' delete above gets no replacement rows.
                For shoWhoFor As Short = 1 To p_shoOnlineUsers(p_shoDataBase)

                    m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWhoFor) & "'"
                    m_strSQL = m_strSQL & ");"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                    WriteData()

                Next

            End If

            'UPDATE PAYMENT1 - ACTIVE
            'INSERT INTO RECORD LOCKING TABLE AND CHECK PC 

            m_strSQL = "SELECT AccountNumber FROM Payment1"
            ' The account numbers are read under the old name before the UPDATE below. Once the
            ' UPDATE runs, no Payment1 row matches m_strState3 any more and this list would be
            ' empty.
            m_strSQL = m_strSQL & " WHERE StateName = '" & m_strState3 & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            ' The code reads m_recSelectP1 after this ReadData, so it depends on the "P1" selector
            ' sending the result there.
            m_strWhichRead = "P1"

            ReadData()

            m_strSQL = "UPDATE Payment1 SET StateName = '" & txtState3.Text & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & VB.DateAndTime.Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & m_strState3 & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            WriteData()

            ' Each account read above has its untagged DranoRenRI rows for Payment1 deleted and
            ' recreated once per online user. The Rows.Count guard turns zero matches into a
            ' no-op.
            If m_recSelectP1.Rows.Count > 0 Then

                For lngRecords As Long = 0 To m_recSelectP1.Rows.Count - 1

                    ' Trim strips padding from AccountNumber so the same value is used in both the
                    ' DELETE and the INSERTs.
                    Dim strAcctNo As String = Trim(m_recSelectP1.Rows(lngRecords)("AccountNumber").ToString)
                    Dim strWhichTable As String = "Payment1"

                    m_strSQL = "DELETE FROM DranoRenRI"
                    m_strSQL = m_strSQL & " WHERE RecordID = '" & strAcctNo & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                    WriteData()

                    For shoWhoFor As Short = 1 To p_shoOnlineUsers(p_shoDataBase)

                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        m_strSQL = m_strSQL & ") VALUES ("
                        m_strSQL = m_strSQL & "'" & strAcctNo & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWhoFor) & "'"
                        m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
                        m_strSQL = m_strSQL & ");"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                        WriteData()

                    Next

                Next

            End If

            'UPDATE PAYMENT2 - JUDGMENT
            'INSERT INTO RECORD LOCKING TABLE AND CHECK PC 

            m_strSQL = "SELECT AccountNumber FROM Payment2"
            ' Payment2 is read with the same "P1" selector, which reuses and overwrites
            ' m_recSelectP1. The Payment1 loop above must finish before this read, or its account
            ' list would be lost.
            m_strSQL = m_strSQL & " WHERE StateName = '" & m_strState3 & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            m_strWhichRead = "P1"

            ' As with Payment1, the select runs before the UPDATE so rows still carrying the old
            ' name are found.
            ReadData()

            m_strSQL = "UPDATE Payment2 SET StateName = '" & txtState3.Text & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & VB.DateAndTime.Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & m_strState3 & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            WriteData()

            ' Payment2 accounts go into DranoRenMultA, keyed by AccountNumber with no WhichTable
            ' column, unlike the DranoRenRI rows above.
            If m_recSelectP1.Rows.Count > 0 Then

                For lngRecords As Long = 0 To m_recSelectP1.Rows.Count - 1

                    Dim strAcctNo As String = Trim(m_recSelectP1.Rows(lngRecords)("AccountNumber").ToString)

                    m_strSQL = "DELETE FROM DranoRenMultA"
                    m_strSQL = m_strSQL & " WHERE AccountNumber = '" & strAcctNo & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                    WriteData()

                    For shoWhoFor As Short = 1 To p_shoOnlineUsers(p_shoDataBase)

                        m_strSQL = "INSERT INTO DranoRenMultA (AccountNumber, OnlineID, WhoFor"
                        m_strSQL = m_strSQL & ") VALUES ("
                        m_strSQL = m_strSQL & "'" & strAcctNo & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWhoFor) & "'"
                        m_strSQL = m_strSQL & ");"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                        WriteData()

                    Next

                Next

            End If

            ' m_strState3 is updated only after all writes, because every statement above matches
            ' on the old name. The next rename then starts from this new value.
            m_strState3 = txtState3.Text
            ' m_shoStateNumber is set before PopulateStateAPRHistory runs, so that call sees slot
            ' 3 together with the new name.
            m_shoStateNumber = 3

            PopulateStateAPRHistory()

            ' The wait cursor set before the first write is restored only here, so it stays on
            ' across all the statements above.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Applies the third box's rules to the fourth: the duplicate check compares against boxes 1 to
    ''' 3, and a rename moves rows from m_strState4 to the new text. The statements repeat those in
    ''' txtState3_Leave, so a change to one handler has to be made in the other too.
    ''' </summary>
    Private Sub txtState4_Leave(Sender As Object, e As EventArgs) Handles txtState4.Leave

        Sender.text = Trim(Sender.text)

        Dim shoBad As Short = 0
        Dim shoJustInCase As Short = 0

        If Sender.text > "" Then
            If Sender.Text = txtState1.Text Then shoBad = 1
            If Sender.Text = txtState2.Text Then shoBad = 1
            If Sender.Text = txtState3.Text Then shoBad = 1
        End If

        If shoBad = 1 Then
            MsgBox(Sender.Text & " is already being used.")
            Sender.text = ""
            Sender.Focus()
            Exit Sub
        End If

        'Check the state name for invalid characters ( ', # )
        Dim strTemp As String = Sender.text
        If InStr(strTemp, "'") > 0 Then shoJustInCase = 1
        If InStr(strTemp, "#") > 0 Then shoJustInCase = 1
        If shoJustInCase = 1 Then
            MsgBox("You can not use Apostrophes ( ' ) or ( # ) in this field.")
            Sender.text = ""
            Sender.Focus()
            Exit Sub
        End If

        cboStateName.Items.Clear()
        If txtState1.Text > "" Then cboStateName.Items.Add(txtState1.Text)
        If txtState2.Text > "" Then cboStateName.Items.Add(txtState2.Text)
        If txtState3.Text > "" Then cboStateName.Items.Add(txtState3.Text)
        If txtState4.Text > "" Then cboStateName.Items.Add(txtState4.Text)

        ' Same three-part rename test as the third box, against m_strState4; a first entry or a
        ' cleared box writes nothing.
        If Not txtState4.Text = m_strState4 And (m_strState4) > "" And txtState4.Text > "" Then

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            'UPDATE HISTORY

            m_strSQL = "UPDATE StateAPRHistory SET StateName = '" & txtState4.Text & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & VB.DateAndTime.Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & m_strState4 & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            WriteData()

            If m_lngReturn > 0 Then

                m_strSQL = "DELETE FROM DranoRenWipe"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                WriteData()

                For shoWhoFor As Short = 1 To p_shoOnlineUsers(p_shoDataBase)

                    m_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                    m_strSQL = m_strSQL & ") VALUES ("
                    m_strSQL = m_strSQL & "'" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWhoFor) & "'"
                    m_strSQL = m_strSQL & ");"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                    WriteData()

                Next

            End If

            'UPDATE PAYMENT1 - ACTIVE
            'INSERT INTO RECORD LOCKING TABLE AND CHECK PC 

            m_strSQL = "SELECT AccountNumber FROM Payment1"
            ' Read under the old name before the Payment1 UPDATE, for the same reason as in the
            ' third-box handler.
            m_strSQL = m_strSQL & " WHERE StateName = '" & m_strState4 & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            m_strWhichRead = "P1"

            ReadData()

            m_strSQL = "UPDATE Payment1 SET StateName = '" & txtState4.Text & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & VB.DateAndTime.Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & m_strState4 & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            WriteData()

            If m_recSelectP1.Rows.Count > 0 Then

                For lngRecords As Long = 0 To m_recSelectP1.Rows.Count - 1

                    Dim strAcctNo As String = Trim(m_recSelectP1.Rows(lngRecords)("AccountNumber").ToString)
                    Dim strWhichTable As String = "Payment1"

                    m_strSQL = "DELETE FROM DranoRenRI"
                    m_strSQL = m_strSQL & " WHERE RecordID = '" & strAcctNo & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & " AND WhichTable = '" & strWhichTable & "'"
                    m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                    WriteData()

                    For shoWhoFor As Short = 1 To p_shoOnlineUsers(p_shoDataBase)

                        m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        m_strSQL = m_strSQL & ") VALUES ("
                        m_strSQL = m_strSQL & "'" & strAcctNo & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWhoFor) & "'"
                        m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
                        m_strSQL = m_strSQL & ");"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                        WriteData()

                    Next

                Next

            End If

            'UPDATE PAYMENT2 - JUDGMENT
            'INSERT INTO RECORD LOCKING TABLE AND CHECK PC 

            m_strSQL = "SELECT AccountNumber FROM Payment2"
            m_strSQL = m_strSQL & " WHERE StateName = '" & m_strState4 & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            ' Reuses m_recSelectP1, replacing the Payment1 account list, which has already been
            ' processed above.
            m_strWhichRead = "P1"

            ReadData()

            m_strSQL = "UPDATE Payment2 SET StateName = '" & txtState4.Text & "'"
            m_strSQL = m_strSQL & ", RecordStamp = '" & VB.DateAndTime.Now.ToUniversalTime & "'"
            m_strSQL = m_strSQL & " WHERE StateName = '" & m_strState4 & "'"
            m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            WriteData()

            If m_recSelectP1.Rows.Count > 0 Then

                For lngRecords As Long = 0 To m_recSelectP1.Rows.Count - 1

                    Dim strAcctNo As String = Trim(m_recSelectP1.Rows(lngRecords)("AccountNumber").ToString)

                    m_strSQL = "DELETE FROM DranoRenMultA"
                    m_strSQL = m_strSQL & " WHERE AccountNumber = '" & strAcctNo & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                    m_strSQL = m_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                    WriteData()

                    For shoWhoFor As Short = 1 To p_shoOnlineUsers(p_shoDataBase)

                        m_strSQL = "INSERT INTO DranoRenMultA (AccountNumber, OnlineID, WhoFor"
                        m_strSQL = m_strSQL & ") VALUES ("
                        m_strSQL = m_strSQL & "'" & strAcctNo & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        m_strSQL = m_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoWhoFor) & "'"
                        m_strSQL = m_strSQL & ");"

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                        WriteData()
                    Next
                Next
            End If

            ' The saved name changes only after every statement keyed on m_strState4 has run, and
            ' before PopulateStateAPRHistory is called.
            m_strState4 = txtState4.Text
            m_shoStateNumber = 4
            PopulateStateAPRHistory()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        End If

    End Sub

    ''' <summary>
    ''' Shared hover handler for the form's command buttons; each listed MouseMove arrives here with
    ''' the button as Sender. Setting Cursor.Current on every move reapplies the hand cursor, and
    ''' the late-bound backcolor assignment needs Sender to expose BackColor.
    ''' </summary>
    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles CmdCancel.MouseMove, CmdSave.MouseMove, cmdStatusDelete4.MouseMove, cmdStatusDelete3.MouseMove, cmdStatusNew4.MouseMove,
    cmdStatusSave4.MouseMove, cmdStatusNew3.MouseMove, cmdStatusSave3.MouseMove, cmdEnter.MouseMove, cmdRemove.MouseMove,
    cmdDeleteRate.MouseMove, cmdSetRate.MouseMove, cmdDeleteCreditors.MouseMove, cmdDeleteDebtors.MouseMove, cmdDeleteAccounts.MouseMove,
    cmdCloseIndy.MouseMove, cmdSaveHeader.MouseMove, cmdNewHeader.MouseMove, cmdDeleteHeader.MouseMove, cmdSaveUser.MouseMove,
    cmdNewUser.MouseMove, cmdDeleteUser.MouseMove, cmdLogOut.MouseMove, cmdStatusDelete5.MouseMove, cmdStatusNew5.MouseMove,
    cmdStatusSave5.MouseMove, cmdStatusDelete2.MouseMove, cmdStatusDelete1.MouseMove, cmdStatusNew2.MouseMove, cmdStatusSave2.MouseMove, cmdStatusNew1.MouseMove, cmdStatusSave1.MouseMove,
    cmdSave1.MouseMove, cmdSaveMotionTypes.MouseMove, cmdNewMotionTypes.MouseMove, cmdDeleteMotionTypes.MouseMove,
    cmdCreditorsWith.MouseMove, cmdCreditorsWithOut.MouseMove, cmdStatusDelete6.MouseMove, cmdStatusNew6.MouseMove,
    cmdStatusSave6.MouseMove, cmdSaveGoLetters.MouseMove, cmdGoLetters.MouseMove, cmdMergeDocsPath.MouseMove, cmdNonSchDocsPath.MouseMove, cmdAttDocsPath.MouseMove

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Hand
        Sender.backcolor = p_clrBackColorMove

    End Sub

    ''' <summary>
    ''' Reverses the MouseMove handler by restoring the default cursor and p_clrBackColorDefault. A
    ''' button added to one Handles list must also go in the other, or it keeps the hover color
    ''' after the mouse leaves.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As System.EventArgs) _
    Handles CmdCancel.MouseLeave, CmdSave.MouseLeave, cmdStatusDelete4.MouseLeave, cmdStatusDelete3.MouseLeave, cmdStatusNew4.MouseLeave,
    cmdStatusSave4.MouseLeave, cmdStatusNew3.MouseLeave, cmdStatusSave3.MouseLeave, cmdEnter.MouseLeave, cmdRemove.MouseLeave,
    cmdDeleteRate.MouseLeave, cmdSetRate.MouseLeave, cmdDeleteCreditors.MouseLeave, cmdDeleteDebtors.MouseLeave, cmdDeleteAccounts.MouseLeave,
    cmdCloseIndy.MouseLeave, cmdSaveHeader.MouseLeave, cmdNewHeader.MouseLeave, cmdDeleteHeader.MouseLeave,
    cmdSaveUser.MouseLeave, cmdNewUser.MouseLeave, cmdDeleteUser.MouseLeave, cmdLogOut.MouseLeave, cmdStatusDelete5.MouseLeave, cmdStatusNew5.MouseLeave,
    cmdStatusSave5.MouseLeave, cmdStatusDelete2.MouseLeave, cmdStatusDelete1.MouseLeave, cmdStatusNew2.MouseLeave, cmdStatusSave2.MouseLeave, cmdStatusNew1.MouseLeave, cmdStatusSave1.MouseLeave,
    cmdSave1.MouseLeave, cmdSaveMotionTypes.MouseLeave, cmdNewMotionTypes.MouseLeave, cmdDeleteMotionTypes.MouseLeave,
    cmdCreditorsWith.MouseLeave, cmdCreditorsWithOut.MouseLeave, cmdStatusDelete6.MouseLeave, cmdStatusNew6.MouseLeave,
    cmdStatusSave6.MouseLeave, cmdSaveGoLetters.MouseLeave, cmdGoLetters.MouseLeave, cmdMergeDocsPath.MouseLeave, cmdNonSchDocsPath.MouseLeave, cmdAttDocsPath.MouseLeave

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Sender.BackColor = p_clrBackColorDefault

    End Sub

    Private Sub txtCompanyInfo_TextChanged(sender As Object, e As EventArgs) Handles txtCompanyName.TextChanged,
        txtCompanyAddress1.TextChanged, txtCompanyAddress2.TextChanged, CboDefaultHeader.TextChanged,
        txtCompanyPhone1.TextChanged, txtCompanyEmail.TextChanged, txtCompanyContact.TextChanged, txtComputerName.TextChanged

        ' Edits to the company fields or the default header raise m_shoCompanyChanged only while
        ' m_shoFirstThrough is 1; other values leave it unflagged. This handler only ever sets the
        ' flag to 1 and never clears it.
        If m_shoFirstThrough = 1 Then m_shoCompanyChanged = 1

    End Sub

    ''' <summary>
    ''' Any change to the user name, password or a permission checkbox lands here. Unlike the
    ''' company handler there is no m_shoFirstThrough guard. Setting Checked or Text from code also
    ''' raises these events, so loading a user's values programmatically enables saving too.
    ''' </summary>
    Private Sub txtUserName_TextChanged(sender As Object, e As EventArgs) Handles txtUserName.TextChanged,
        chkAccChangeAssign.CheckedChanged, chkAccChangeJCPay.CheckedChanged, chkAccChangeJDPay.CheckedChanged, chkAccChangeJCPer.CheckedChanged, chkAccChangeStatus.CheckedChanged,
        chkAccDeleteAcc.CheckedChanged, chkAccDeleteDocs.CheckedChanged, chkAccEditNotes.CheckedChanged, chkAccRemoveJD.CheckedChanged, chkAccRestoreRecords.CheckedChanged, chkAccViewAllPay.CheckedChanged,
        chkAccViewJCInfo.CheckedChanged, chkAccViewJCPay.CheckedChanged, chkAccViewJDPay.CheckedChanged, chkAccViewRestDocs.CheckedChanged, chkAdminGen.CheckedChanged, chkCourtAdd.CheckedChanged, chkCourtDelete.CheckedChanged, chkCourtEdit.CheckedChanged,
        chkCourtGen.CheckedChanged, chkExportSearchesGen.CheckedChanged, chkFindGen.CheckedChanged, chkFindSelect.CheckedChanged, chkGarnisheesAdd.CheckedChanged, chkGarnisheesDelete.CheckedChanged,
        chkGarnisheesEdit.CheckedChanged, chkGarnisheesGen.CheckedChanged, chkImportGen.CheckedChanged, chkLicensingGen.CheckedChanged, chkMaintenanceGen.CheckedChanged, chkMaintenanceSelect.CheckedChanged, chkMenuAddAcc.CheckedChanged,
        chkMenuFind.CheckedChanged, chkMenuSeeAll.CheckedChanged, chkOtherAddressesAdd.CheckedChanged, chkOtherAddressesDelete.CheckedChanged, chkOtherAddressesEdit.CheckedChanged,
        chkOtherAddressesGen.CheckedChanged, chkOwedCreditorGen.CheckedChanged, chkOwedCreditorShowNotice.CheckedChanged, chkPhoneDialerGen.CheckedChanged, chkPhoneDialerSelect.CheckedChanged,
        chkPrefGen.CheckedChanged, chkPrefUsers.CheckedChanged, chkQuickCollectGen.CheckedChanged, chkQuickCollectSelect.CheckedChanged, chkSearchesGen.CheckedChanged, chkSearchesSelect.CheckedChanged,
        chkStatsGen.CheckedChanged, chkToDoExpiringAgree.CheckedChanged, chkToDoExpiringSOL.CheckedChanged, chkToDoGarnishments.CheckedChanged, chkToDoGen.CheckedChanged, chkToDoLastDate.CheckedChanged,
        chkToDoLatePayments.CheckedChanged, chkToDoPossGarnishments.CheckedChanged, chkToDoPrintLetters.CheckedChanged, chkToDoReviews.CheckedChanged, chkToDoReviewsFuture.CheckedChanged,
        chkToDoSelect.CheckedChanged, chkToDoVerifyLetters.CheckedChanged, chkToDoContractsOut.CheckedChanged, txtUserPassword.TextChanged

        ' Enabling cmdSaveUser and setting m_shoUserChanged together lets the save button and the
        ' change flag agree after any edit.
        cmdSaveUser.Enabled = True

        m_shoUserChanged = 1

    End Sub

End Class
