' Writes the search settings shown on the preferences form back to the database and queues the
' change for other users. SaveSearches reads text boxes and check boxes numbered up to 15. It
' builds each SQL statement by concatenation and hands it to WriteData or ReadData through the
' shared fields m_strSQL, m_strErrorLine and m_strWhichRead. The order matters: both
' PreferencesSearches updates run first, then the row's RecordID is read back so the DranoRenRI
' entries can be keyed to it. Every statement filters on p_strOnlineID(p_shoDataBase), so the
' currently selected database index decides which row is touched.
Partial Public Class FrmPreferences
    Inherits Form

#Region "Save Methods"
    ''' <summary>
    ''' Saves the search preferences for the row keyed by the current database's OnlineID: two
    ''' UPDATEs on PreferencesSearches, then the sync queue in DranoRenRI is rebuilt with one row per
    ''' online user.
    ''' </summary>
    Private Sub SaveSearches()
        ' The wait cursor stays up through the whole series of database round trips and is set
        ' back to the default only at the end of the method.
        Cursor.Current = Cursors.WaitCursor

        ' A blank or whitespace-only day box is replaced with "0" in the control itself. The
        ' UPDATE below then writes '0' rather than an empty string, and the form shows 0
        ' afterwards. Text that is not blank is not checked for being numeric here.
        If Trim(txtSkipTrace_Days.Text) = "" Then txtSkipTrace_Days.Text = "0"
        If Trim(txtSearch02_Days.Text) = "" Then txtSearch02_Days.Text = "0"
        If Trim(txtSearch03_Days.Text) = "" Then txtSearch03_Days.Text = "0"
        If Trim(txtSearch04_Days.Text) = "" Then txtSearch04_Days.Text = "0"
        If Trim(txtSearch05_Days.Text) = "" Then txtSearch05_Days.Text = "0"
        If Trim(txtSearch06_Days.Text) = "" Then txtSearch06_Days.Text = "0"
        If Trim(txtSearch07_Days.Text) = "" Then txtSearch07_Days.Text = "0"
        If Trim(txtSearch08_Days.Text) = "" Then txtSearch08_Days.Text = "0"
        If Trim(txtSearch09_Days.Text) = "" Then txtSearch09_Days.Text = "0"
        If Trim(txtSearch10_Days.Text) = "" Then txtSearch10_Days.Text = "0"
        If Trim(txtSearch11_Days.Text) = "" Then txtSearch11_Days.Text = "0"
        If Trim(txtSearch12_Days.Text) = "" Then txtSearch12_Days.Text = "0"
        If Trim(txtSearch13_Days.Text) = "" Then txtSearch13_Days.Text = "0"
        If Trim(txtSearch14_Days.Text) = "" Then txtSearch14_Days.Text = "0"
        If Trim(txtSearch15_Days.Text) = "" Then txtSearch15_Days.Text = "0"

        ' The first UPDATE carries search texts 02–15, their day counts, and the Judgment and
        ' Collection flags. Each text value is trimmed and any apostrophe doubled before it is
        ' wrapped in quotes, so don't becomes 'don''t'.
        Dim strSQL As String = "UPDATE PreferencesSearches SET"
        ' There is no Search01 text column in this statement. Among the text fields, slot 01 has
        ' only SkipTrace_Days, while the check-box groups do include 01.
        strSQL &= " Search02 = '" & Replace(Trim(txtSearch02.Text), "'", "''") & "'"
        strSQL &= ", Search03 = '" & Replace(Trim(txtSearch03.Text), "'", "''") & "'"
        strSQL &= ", Search04 = '" & Replace(Trim(txtSearch04.Text), "'", "''") & "'"
        strSQL &= ", Search05 = '" & Replace(Trim(txtSearch05.Text), "'", "''") & "'"
        strSQL &= ", Search06 = '" & Replace(Trim(txtSearch06.Text), "'", "''") & "'"
        strSQL &= ", Search07 = '" & Replace(Trim(txtSearch07.Text), "'", "''") & "'"
        strSQL &= ", Search08 = '" & Replace(Trim(txtSearch08.Text), "'", "''") & "'"
        strSQL &= ", Search09 = '" & Replace(Trim(txtSearch09.Text), "'", "''") & "'"
        strSQL &= ", Search10 = '" & Replace(Trim(txtSearch10.Text), "'", "''") & "'"
        strSQL &= ", Search11 = '" & Replace(Trim(txtSearch11.Text), "'", "''") & "'"
        strSQL &= ", Search12 = '" & Replace(Trim(txtSearch12.Text), "'", "''") & "'"
        strSQL &= ", Search13 = '" & Replace(Trim(txtSearch13.Text), "'", "''") & "'"
        strSQL &= ", Search14 = '" & Replace(Trim(txtSearch14.Text), "'", "''") & "'"
        strSQL &= ", Search15 = '" & Replace(Trim(txtSearch15.Text), "'", "''") & "'"
        ' The day counts are sent as quoted text, the same way as the search strings, so the
        ' column receives values such as '0' or '30'.
        strSQL &= ", SkipTrace_Days = '" & Replace(Trim(txtSkipTrace_Days.Text), "'", "''") & "'"
        strSQL &= ", Search02_Days = '" & Replace(Trim(txtSearch02_Days.Text), "'", "''") & "'"
        strSQL &= ", Search03_Days = '" & Replace(Trim(txtSearch03_Days.Text), "'", "''") & "'"
        strSQL &= ", Search04_Days = '" & Replace(Trim(txtSearch04_Days.Text), "'", "''") & "'"
        strSQL &= ", Search05_Days = '" & Replace(Trim(txtSearch05_Days.Text), "'", "''") & "'"
        strSQL &= ", Search06_Days = '" & Replace(Trim(txtSearch06_Days.Text), "'", "''") & "'"
        strSQL &= ", Search07_Days = '" & Replace(Trim(txtSearch07_Days.Text), "'", "''") & "'"
        strSQL &= ", Search08_Days = '" & Replace(Trim(txtSearch08_Days.Text), "'", "''") & "'"
        strSQL &= ", Search09_Days = '" & Replace(Trim(txtSearch09_Days.Text), "'", "''") & "'"
        strSQL &= ", Search10_Days = '" & Replace(Trim(txtSearch10_Days.Text), "'", "''") & "'"
        strSQL &= ", Search11_Days = '" & Replace(Trim(txtSearch11_Days.Text), "'", "''") & "'"
        strSQL &= ", Search12_Days = '" & Replace(Trim(txtSearch12_Days.Text), "'", "''") & "'"
        strSQL &= ", Search13_Days = '" & Replace(Trim(txtSearch13_Days.Text), "'", "''") & "'"
        strSQL &= ", Search14_Days = '" & Replace(Trim(txtSearch14_Days.Text), "'", "''") & "'"
        strSQL &= ", Search15_Days = '" & Replace(Trim(txtSearch15_Days.Text), "'", "''") & "'"

        ' Concatenating a Boolean uses VB's string conversion, so the SQL gets the unquoted word
        ' True or False, for example ", Judgment01 = True".
        strSQL &= ", Judgment01 = " & chkJudgment01.Checked    '2015.06.23 Checked is boolean, just include it, don't try to put apostraphes around it
        strSQL &= ", Judgment02 = " & chkJudgment02.Checked    '2015.06.23
        strSQL &= ", Judgment03 = " & chkJudgment03.Checked    '2015.06.23
        strSQL &= ", Judgment04 = " & chkJudgment04.Checked    '2015.06.23
        strSQL &= ", Judgment05 = " & chkJudgment05.Checked    '2015.06.23
        strSQL &= ", Judgment06 = " & chkJudgment06.Checked    '2015.06.23
        strSQL &= ", Judgment07 = " & chkJudgment07.Checked    '2015.06.23
        strSQL &= ", Judgment08 = " & chkJudgment08.Checked    '2015.06.23
        strSQL &= ", Judgment09 = " & chkJudgment09.Checked    '2015.06.23
        strSQL &= ", Judgment10 = " & chkJudgment10.Checked    '2015.06.23
        strSQL &= ", Judgment11 = " & chkJudgment11.Checked    '2015.06.23
        strSQL &= ", Judgment12 = " & chkJudgment12.Checked    '2015.06.23
        strSQL &= ", Judgment13 = " & chkJudgment13.Checked    '2015.06.23
        strSQL &= ", Judgment14 = " & chkJudgment14.Checked    '2015.06.23
        strSQL &= ", Judgment15 = " & chkJudgment15.Checked    '2015.06.23

        strSQL &= ", Collection01 = " & chkCollection01.Checked    '2015.06.23 Checked is boolean, just include it, don't try to put apostraphes around it
        strSQL &= ", Collection02 = " & chkCollection02.Checked    '2015.06.23
        strSQL &= ", Collection03 = " & chkCollection03.Checked    '2015.06.23
        strSQL &= ", Collection04 = " & chkCollection04.Checked    '2015.06.23
        strSQL &= ", Collection05 = " & chkCollection05.Checked    '2015.06.23
        strSQL &= ", Collection06 = " & chkCollection06.Checked    '2015.06.23
        strSQL &= ", Collection07 = " & chkCollection07.Checked    '2015.06.23
        strSQL &= ", Collection08 = " & chkCollection08.Checked    '2015.06.23
        strSQL &= ", Collection09 = " & chkCollection09.Checked    '2015.06.23
        strSQL &= ", Collection10 = " & chkCollection10.Checked    '2015.06.23
        strSQL &= ", Collection11 = " & chkCollection11.Checked    '2015.06.23
        strSQL &= ", Collection12 = " & chkCollection12.Checked    '2015.06.23
        strSQL &= ", Collection13 = " & chkCollection13.Checked    '2015.06.23
        strSQL &= ", Collection14 = " & chkCollection14.Checked    '2015.06.23
        strSQL &= ", Collection15 = " & chkCollection15.Checked    '2015.06.23

        ' VB's default Date-to-String conversion turns the UTC time into text using the current
        ' culture's date format, and the result is placed in quotes.
        strSQL &= ", RecordStamp = '" & Now().ToUniversalTime & "'"
        ' Any apostrophe in the OnlineID is doubled. The same WHERE clause is repeated in every
        ' statement of this method, so all of them address the one preferences row for the
        ' selected database.
        strSQL &= " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        ' GetFrame(0) of a stack trace built with file info is this method's own frame, so this
        ' stores the current source line number in m_strErrorLine. The value is 0 when no symbol
        ' file is available.
        m_strErrorLine = New Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' The statement text is passed through m_strSQL rather than as an argument, so it must be
        ' assigned before each WriteData call.
        m_strSQL = strSQL
        WriteData()

        ' The second UPDATE on the same row carries the remaining five check-box groups
        ' (AddressKnown, PaymentsMade, ActiveExecution, OnWelfare, IsDeadEnd), again as bare
        ' True/False words. It does not set RecordStamp.
        strSQL = "UPDATE PreferencesSearches SET"
        strSQL &= " AddressKnown01 = " & chkAddressKnown01.Checked
        strSQL &= ", AddressKnown02 = " & chkAddressKnown02.Checked
        strSQL &= ", AddressKnown03 = " & chkAddressKnown03.Checked
        strSQL &= ", AddressKnown04 = " & chkAddressKnown04.Checked
        strSQL &= ", AddressKnown05 = " & chkAddressKnown05.Checked
        strSQL &= ", AddressKnown06 = " & chkAddressKnown06.Checked
        strSQL &= ", AddressKnown07 = " & chkAddressKnown07.Checked
        strSQL &= ", AddressKnown08 = " & chkAddressKnown08.Checked
        strSQL &= ", AddressKnown09 = " & chkAddressKnown09.Checked
        strSQL &= ", AddressKnown10 = " & chkAddressKnown10.Checked
        strSQL &= ", AddressKnown11 = " & chkAddressKnown11.Checked
        strSQL &= ", AddressKnown12 = " & chkAddressKnown12.Checked
        strSQL &= ", AddressKnown13 = " & chkAddressKnown13.Checked
        strSQL &= ", AddressKnown14 = " & chkAddressKnown14.Checked
        strSQL &= ", AddressKnown15 = " & chkAddressKnown15.Checked

        strSQL &= ", PaymentsMade01 = " & chkPaymentsMade01.Checked
        strSQL &= ", PaymentsMade02 = " & chkPaymentsMade02.Checked
        strSQL &= ", PaymentsMade03 = " & chkPaymentsMade03.Checked
        strSQL &= ", PaymentsMade04 = " & chkPaymentsMade04.Checked
        strSQL &= ", PaymentsMade05 = " & chkPaymentsMade05.Checked
        strSQL &= ", PaymentsMade06 = " & chkPaymentsMade06.Checked
        strSQL &= ", PaymentsMade07 = " & chkPaymentsMade07.Checked
        strSQL &= ", PaymentsMade08 = " & chkPaymentsMade08.Checked
        strSQL &= ", PaymentsMade09 = " & chkPaymentsMade09.Checked
        strSQL &= ", PaymentsMade10 = " & chkPaymentsMade10.Checked
        strSQL &= ", PaymentsMade11 = " & chkPaymentsMade11.Checked
        strSQL &= ", PaymentsMade12 = " & chkPaymentsMade12.Checked
        strSQL &= ", PaymentsMade13 = " & chkPaymentsMade13.Checked
        strSQL &= ", PaymentsMade14 = " & chkPaymentsMade14.Checked
        strSQL &= ", PaymentsMade15 = " & chkPaymentsMade15.Checked

        strSQL &= ", ActiveExecution01 = " & chkActiveExecution01.Checked
        strSQL &= ", ActiveExecution02 = " & chkActiveExecution02.Checked
        strSQL &= ", ActiveExecution03 = " & chkActiveExecution03.Checked
        strSQL &= ", ActiveExecution04 = " & chkActiveExecution04.Checked
        strSQL &= ", ActiveExecution05 = " & chkActiveExecution05.Checked
        strSQL &= ", ActiveExecution06 = " & chkActiveExecution06.Checked
        strSQL &= ", ActiveExecution07 = " & chkActiveExecution07.Checked
        strSQL &= ", ActiveExecution08 = " & chkActiveExecution08.Checked
        strSQL &= ", ActiveExecution09 = " & chkActiveExecution09.Checked
        strSQL &= ", ActiveExecution10 = " & chkActiveExecution10.Checked
        strSQL &= ", ActiveExecution11 = " & chkActiveExecution11.Checked
        strSQL &= ", ActiveExecution12 = " & chkActiveExecution12.Checked
        strSQL &= ", ActiveExecution13 = " & chkActiveExecution13.Checked
        strSQL &= ", ActiveExecution14 = " & chkActiveExecution14.Checked
        strSQL &= ", ActiveExecution15 = " & chkActiveExecution15.Checked

        strSQL &= ", OnWelfare01 = " & chkOnWelfare01.Checked
        strSQL &= ", OnWelfare02 = " & chkOnWelfare02.Checked
        strSQL &= ", OnWelfare03 = " & chkOnWelfare03.Checked
        strSQL &= ", OnWelfare04 = " & chkOnWelfare04.Checked
        strSQL &= ", OnWelfare05 = " & chkOnWelfare05.Checked
        strSQL &= ", OnWelfare06 = " & chkOnWelfare06.Checked
        strSQL &= ", OnWelfare07 = " & chkOnWelfare07.Checked
        strSQL &= ", OnWelfare08 = " & chkOnWelfare08.Checked
        strSQL &= ", OnWelfare09 = " & chkOnWelfare09.Checked
        strSQL &= ", OnWelfare10 = " & chkOnWelfare10.Checked
        strSQL &= ", OnWelfare11 = " & chkOnWelfare11.Checked
        strSQL &= ", OnWelfare12 = " & chkOnWelfare12.Checked
        strSQL &= ", OnWelfare13 = " & chkOnWelfare13.Checked
        strSQL &= ", OnWelfare14 = " & chkOnWelfare14.Checked
        strSQL &= ", OnWelfare15 = " & chkOnWelfare15.Checked

        strSQL &= ", IsDeadEnd01 = " & chkIsDeadEnd01.Checked
        strSQL &= ", IsDeadEnd02 = " & chkIsDeadEnd02.Checked
        strSQL &= ", IsDeadEnd03 = " & chkIsDeadEnd03.Checked
        strSQL &= ", IsDeadEnd04 = " & chkIsDeadEnd04.Checked
        strSQL &= ", IsDeadEnd05 = " & chkIsDeadEnd05.Checked
        strSQL &= ", IsDeadEnd06 = " & chkIsDeadEnd06.Checked
        strSQL &= ", IsDeadEnd07 = " & chkIsDeadEnd07.Checked
        strSQL &= ", IsDeadEnd08 = " & chkIsDeadEnd08.Checked
        strSQL &= ", IsDeadEnd09 = " & chkIsDeadEnd09.Checked
        strSQL &= ", IsDeadEnd10 = " & chkIsDeadEnd10.Checked
        strSQL &= ", IsDeadEnd11 = " & chkIsDeadEnd11.Checked
        strSQL &= ", IsDeadEnd12 = " & chkIsDeadEnd12.Checked
        strSQL &= ", IsDeadEnd13 = " & chkIsDeadEnd13.Checked
        strSQL &= ", IsDeadEnd14 = " & chkIsDeadEnd14.Checked
        strSQL &= ", IsDeadEnd15 = " & chkIsDeadEnd15.Checked
        ' This is the same OnlineID filter as in the first UPDATE. If no row matches, both UPDATEs
        ' change nothing, but the queue steps below still run.
        strSQL &= " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strErrorLine = New Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        m_strSQL = strSQL
        WriteData()

        ' This name is used unescaped in the SELECT, DELETE and INSERT statements below, and it is
        ' also stored as the WhichTable value of the queue rows.
        Dim strWhichTable As String = "PreferencesSearches"

        strSQL = "SELECT RecordID FROM " & strWhichTable
        strSQL &= " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strSQL = strSQL
        m_strErrorLine = New Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' The result is taken from m_recSelectRI after ReadData runs with m_strWhichRead set to
        ' "RI". Both m_strSQL and m_strErrorLine are assigned before this, so their order above
        ' does not matter.
        m_strWhichRead = "RI"
        ReadData()

        ' Only the first returned row is used. If no row matches, strRecordID stays "", and the
        ' DELETE and INSERTs below are then built with an empty RecordID.
        Dim strRecordID As String = ""
        If m_recSelectRI.Rows.Count > 0 Then
            strRecordID = Trim(m_recSelectRI.Rows.Item(0).Item("RecordID").ToString)
        End If

        ' Earlier queue rows for this record, database and table are cleared before new ones are
        ' added, so repeated saves do not stack up one set of rows per save.
        strSQL = "DELETE FROM DranoRenRI"
        strSQL &= " WHERE RecordID = '" & Replace(strRecordID, "'", "''") & "'"
        strSQL &= " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        strSQL &= " AND WhichTable = '" & strWhichTable & "'"
        ' Only untagged rows (Tagged empty or NULL) are deleted. Tagged rows for the same record
        ' stay, and the new rows are added alongside them.
        strSQL &= " AND (Tagged = '' OR Tagged IS NULL);"

        m_strErrorLine = New Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        m_strSQL = strSQL
        WriteData()
        ' Users are read from p_strOnlineUsers with a 1-based second index, up to
        ' p_shoOnlineUsers(p_shoDataBase). A count of 0 skips the loop, so no queue rows are
        ' written. With a count of 3, rows are inserted for users 1, 2 and 3; each has the same
        ' RecordID, OnlineID and WhichTable but a different WhoFor.
        For x As Short = 1 To p_shoOnlineUsers(p_shoDataBase)
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL &= ") VALUES ("
            strSQL &= "'" & Replace(strRecordID, "'", "''") & "'"
            strSQL &= ", '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
            ' WhoFor takes the user name at position x for the selected database, with apostrophes
            ' doubled like the other quoted values.
            strSQL &= ", '" & Replace(p_strOnlineUsers(p_shoDataBase, x), "'", "''") & "'"
            strSQL &= ", '" & strWhichTable & "'"
            strSQL &= ");"

            m_strErrorLine = New Diagnostics.StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

            m_strSQL = strSQL
            WriteData()
        Next

        ' The normal pointer is restored once the last INSERT has been written.
        Cursor.Current = Cursors.Default

    End Sub

#End Region

End Class
