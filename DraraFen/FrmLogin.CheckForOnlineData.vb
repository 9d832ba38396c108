' Queues sync bookkeeping rows for the company, but only when database #1 has no Judgment row
' under the company's ID. The setup queues each judgment account of the current online ID against
' four related tables in DranoRenRI. It then gives a new RecordID to unnumbered records in the
' tables that the three sync tables list, and queues those tables' records into their own sync
' table. The DranoRenIDNumber tables go into DranoRenRI, and a final wipe row is written for the
' company. Queries reach ReadDataMain, ReadDataW and WriteMain through the shared fields m_strSQL,
' m_strWhichRead and m_strErrorLine, and results are then read from the m_recSelect tables.
Imports System.Data.OleDb
Partial Public Class FrmLogin
  Inherits System.Windows.Forms.Form

#Region "Global Variables"

  'Database #1

  'West

#End Region

  ''' <summary>
  ''' Relies on p_strCompanyID, p_strOnlineID and p_shoDataBase being set before the call, since
  ''' every statement embeds them through SqlText.
  ''' </summary>
  Private Sub CheckForOnlineData()
    'Sets up the records that are to be processed by a DataSync

    Dim l_strSQL As String
    Dim l_lngWest As Long
    Dim l_lngMyJudge As Long
    Dim l_lngJudge1 As Long
    Dim l_shoTemp As Short
    Dim l_lngTemp1 As Long
    Dim l_strCaseID As String
    Dim l_shoMaxWest As Short
    Dim l_strWhichTable As String
    ' Holds table names at indexes 1 upward; slot 0 is not used. It is shared by the sync-table
    ' passes and the ID-number pass.
    Dim strTable(100) As String

    ' Panel3 is shown here, and this method does not hide it again, including when it returns
    ' early from the catch block.
    Panel3.Visible = True

    ' Finding even one Judgment row whose OnlineID equals the company ID skips all of the setup
    ' below, so the method then only shows the panel.
    l_strSQL = "SELECT TOP 1 AutoNumber FROM Judgment" _
    & " WHERE OnlineID = '" & SqlText(p_strCompanyID) & "';"

    ' Reconnects only when the connection is closed or broken, so an open one is reused.
    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()

    m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(l_strSQL, m_ConnectionDB1)
    ' Clearing first keeps rows from an earlier fill out of the count tested next.
    m_recSelect3.Clear()
    m_daDataAdapter.Fill(m_recSelect3)

    'If no data, look for any new cases that need to be copied.
    If m_recSelect3.Rows.Count = 0 Then
      ' This query matches the current database's online ID, not the company ID used in the probe
      ' above.
      l_strSQL = "SELECT AccountNumber FROM Judgment" _
      & " WHERE OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"

      m_strSQL = l_strSQL
      ' GetFileLineNumber yields this source line, or 0 when no debug symbols are present. It is
      ' stored beside m_strSQL before each read or write.
      m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
      m_strWhichRead = "1"
      ReadDataMain()
      ' CShort throws OverflowException above 32767 rows. This count stays the bar maximum through
      ' the renumbering pass until step 2 resets it per table.
      m_shoBarMax = CShort(m_recSelect1.Rows.Count)
      ProgressBar1.Minimum = 0
      ProgressBar1.Value = 0
      ProgressBar1.Maximum = m_shoBarMax
      m_shoStatusBar = 0

      Dim strWhichTable As String
      Dim l_strOldCaseID1 As String
      Dim l_CurrentID As String

      'Copy the data from all of the other tables into the syncs
      If m_recSelect1.Rows.Count > 0 Then
        For l_lngMyJudge = 0 To m_recSelect1.Rows.Count - 1

          LblPanelLabel.Text = "Setting data Sync : Step 1 of 5 : Record " & l_lngMyJudge + 1 & " of " & m_recSelect1.Rows.Count
          m_shoStatusBar = m_shoStatusBar + 1
          ' Wrapping to 0 keeps Value within Maximum. With a maximum of 3, successive increments
          ' show 1, 2, 3, then 0, 1.
          If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
          ProgressBar1.Value = m_shoStatusBar
          ProgressBar1.Refresh()
          Cursor.Current = Cursors.WaitCursor
          Application.DoEvents()

          ' The trimmed account number becomes the RecordID of each sync row written for this
          ' account.
          l_strCaseID = Trim(m_recSelect1.Rows(l_lngMyJudge)!AccountNumber.ToString)

          l_strOldCaseID1 = l_strCaseID
          ' Each account gets four sync rows: pass 1 is Payment1, 2 is DefinedFields, 3 is
          ' Expenses and 4 is Judgment.
          For l_lngJudge1 = 1 To 4
            l_strWhichTable = "Payment1"
            If l_lngJudge1 = 2 Then l_strWhichTable = "DefinedFields"
            If l_lngJudge1 = 3 Then l_strWhichTable = "Expenses"
            If l_lngJudge1 = 4 Then l_strWhichTable = "Judgment"

            'DELETE all records where both CaseID and OnlineID match.
            l_strSQL = "DELETE FROM DranoRenRI"
            ' Deleting before inserting leaves one untagged row per account and table. Rows with a
            ' Tagged value are kept. Unlike the later steps, this delete does not also match
            ' WhoFor.
            l_strSQL = l_strSQL & " WHERE RecordID = '" & SqlText(l_strOldCaseID1) & "'"
            l_strSQL = l_strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
            l_strSQL = l_strSQL & " AND WhichTable = '" & SqlText(l_strWhichTable) & "'"
            l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = l_strSQL
            WriteMain()

            'Write the new records in the table
            l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            l_strSQL = l_strSQL & ") VALUES ("
            l_strSQL = l_strSQL & "'" & SqlText(l_strOldCaseID1) & "'"
            l_strSQL = l_strSQL & ", '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
            ' WhoFor takes the company ID, while OnlineID takes the current database's online ID.
            l_strSQL = l_strSQL & ", '" & SqlText(p_strCompanyID) & "'"
            l_strSQL = l_strSQL & ", '" & SqlText(l_strWhichTable) & "'"
            l_strSQL = l_strSQL & ");"

            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = l_strSQL
            WriteMain()
          Next l_lngJudge1
        Next l_lngMyJudge
      End If

      'Give a new ID to every record that has none
      For l_shoTemp = 1 To 3
        ' Maps the pass number to a sync table: 1 gives DranoRenRI, 2 gives DranoRenRI2, 3 gives
        ' DranoRenRIH.
        strWhichTable = Trim(l_shoTemp)
        If strWhichTable = "1" Then strWhichTable = ""
        If strWhichTable = "3" Then strWhichTable = "H"
        ' Each sync table lists the data tables to scan, and its TableName values are read over
        ' the W connection.
        l_strSQL = "SELECT TableName FROM DranoRenRI" & strWhichTable & ";"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strSQL = l_strSQL
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "W"
        ReadDataW()

        'Now go through and set a new ID number in each record
        If m_recSelectW.Rows.Count > 0 Then
          For l_lngWest = 0 To m_recSelectW.Rows.Count - 1

            l_strWhichTable = Trim(m_recSelectW.Rows(l_lngWest)!TableName.ToString)
            ' Score is keyed by ID, and every other listed table by AutoNumber. The select, the
            ' value read back and the update all follow this same choice.
            If UCase(l_strWhichTable) = UCase("Score") Then
              l_strSQL = "SELECT ID FROM " & l_strWhichTable
            Else
              l_strSQL = "SELECT AutoNumber FROM " & l_strWhichTable
            End If
            ' Only records with an empty or null RecordID under the company ID are picked. Tables
            ' already numbered yield no rows and get no updates.
            l_strSQL = l_strSQL & " WHERE (RecordID = '' OR RecordID IS NULL)"
            l_strSQL = l_strSQL & " AND OnlineID = '" & SqlText(p_strCompanyID) & "';"

            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            ' A failure on one table shows its name and stops the setup before the sync rows and
            ' the wipe request are written. IDs already written for earlier rows of that table stay
            ' in place.
            Try
              m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(l_strSQL, m_Connection)
              ' m_recSelect1 is reused here, because step 1's account list is no longer read after
              ' that step.
              m_recSelect1.Clear()
              m_daDataAdapter.Fill(m_recSelect1)

              If m_recSelect1.Rows.Count > 0 Then
                For l_lngJudge1 = 0 To m_recSelect1.Rows.Count - 1
                  ' These increments still wrap against the maximum set from step 1's account
                  ' count.
                  m_shoStatusBar = m_shoStatusBar + 1
                  If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                  ProgressBar1.Value = m_shoStatusBar
                  ProgressBar1.Refresh()
                  Cursor.Current = Cursors.WaitCursor
                  Application.DoEvents()

                  If UCase(l_strWhichTable) = UCase("Score") Then
                    l_CurrentID = Trim(m_recSelect1.Rows(l_lngJudge1)!ID.ToString)
                  Else
                    l_CurrentID = Trim(m_recSelect1.Rows(l_lngJudge1)!AutoNumber.ToString)
                  End If
                  ' NewIDNumber leaves its result in m_strNewIDNumber, which the update below
                  ' reads.
                  NewIDNumber()

                  'Write the new ID number into the current file
                  l_strSQL = "UPDATE " & l_strWhichTable & " SET RecordID = '" & SqlText(m_strNewIDNumber) & "'"
                  If UCase(l_strWhichTable) = UCase("Score") Then
                    ' The key goes in unquoted, because it is the numeric ID or AutoNumber read
                    ' from the same row.
                    l_strSQL = l_strSQL & " WHERE ID = " & l_CurrentID & ";"
                  Else
                    l_strSQL = l_strSQL & " WHERE AutoNumber = " & l_CurrentID & ";"
                  End If

                  m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                  m_strSQL = l_strSQL
                  WriteMain()
                Next l_lngJudge1
              End If
            Catch ex As Exception
              MsgBox("Table = " & l_strWhichTable)
              Exit Sub
            End Try
          Next l_lngWest
        End If
      Next l_shoTemp

      For l_lngTemp1 = 1 To 3
        strWhichTable = Trim(CStr(l_lngTemp1))
        If strWhichTable = "1" Then strWhichTable = ""
        If strWhichTable = "3" Then strWhichTable = "H"
        'Within each Sync table, it will look at all of the records for the OnlineID and WhoFor,
        '  and then will determine each type of table and when a table to be filled, will pull
        '  that table from the West with OnlineID equal to that which is stored in the record.
        l_strSQL = "SELECT DranoRenRI" & strWhichTable & ".* FROM DranoRenRI" & strWhichTable & ";"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strSQL = l_strSQL
        m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
        m_strWhichRead = "W"
        ReadDataW()
        If m_recSelectW.Rows.Count > 0 Then
          ' strTable receives the names at indexes 1 to l_shoMaxWest. Slots beyond that may still
          ' hold names from an earlier pass, but the loop does not visit them.
          l_shoMaxWest = CShort(m_recSelectW.Rows.Count)
          For l_lngMyJudge = 0 To m_recSelectW.Rows.Count - 1
            strTable(l_lngMyJudge + 1) = Trim(m_recSelectW.Rows(l_lngMyJudge)!TableName.ToString)
          Next l_lngMyJudge

          For l_lngJudge1 = 1 To l_shoMaxWest
            ' This increment compares against the maximum left by the previous table, or by step 1
            ' for the first table.
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()

            l_strWhichTable = strTable(l_lngJudge1)

            'Determine the records to move over.
            l_strSQL = "SELECT RecordID FROM " & l_strWhichTable & " WHERE OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
            m_shoUseLO(p_shoDataBase) = 0
            m_strSQL = l_strSQL
            m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strWhichRead = "6"
            ReadDataMain()
            ' The bar restarts for each table, so its maximum is that table's record count.
            m_shoBarMax = CShort(m_recSelect6.Rows.Count)
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = m_shoBarMax
            m_shoStatusBar = 0

            If m_recSelect6.Rows.Count > 0 Then
              For l_lngMyJudge = 0 To m_recSelect6.Rows.Count - 1

                ' Adding 1 numbers these passes as steps 2, 3 and 4, for DranoRenRI, DranoRenRI2
                ' and DranoRenRIH.
                LblPanelLabel.Text = "Setting data Sync : Step " & Trim(CStr(1 + l_lngTemp1)) & " of 5 : Record " & l_lngMyJudge + 1 & " of " & m_recSelect6.Rows.Count
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()

                l_strOldCaseID1 = Trim(m_recSelect6.Rows(l_lngMyJudge)!RecordID.ToString)

                'DELETE all records where both CaseID and OnlineID match.
                l_strSQL = "DELETE FROM DranoRenRI" & strWhichTable
                l_strSQL = l_strSQL & " WHERE RecordID = '" & SqlText(l_strOldCaseID1) & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
                l_strSQL = l_strSQL & " AND WhoFor = '" & SqlText(p_strCompanyID) & "'"
                l_strSQL = l_strSQL & " AND WhichTable = '" & SqlText(l_strWhichTable) & "'"
                l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = l_strSQL
                WriteMain()

                'Write the new records in the table
                l_strSQL = "INSERT INTO DranoRenRI" & strWhichTable & " (RecordID, OnlineID, WhoFor, WhichTable"
                l_strSQL = l_strSQL & ") VALUES ("
                l_strSQL = l_strSQL & "'" & SqlText(l_strOldCaseID1) & "'"
                l_strSQL = l_strSQL & ", '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
                l_strSQL = l_strSQL & ", '" & SqlText(p_strCompanyID) & "'"
                l_strSQL = l_strSQL & ", '" & SqlText(l_strWhichTable) & "'"
                l_strSQL = l_strSQL & ");"

                m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strSQL = l_strSQL
                WriteMain()
              Next l_lngMyJudge
            End If
          Next l_lngJudge1
        End If

      Next l_lngTemp1

      'Now for the ID numbers
      l_strSQL = "SELECT DranoRenIDNumber.* FROM DranoRenIDNumber;"
      If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
      m_strSQL = l_strSQL
      m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
      m_strWhichRead = "W"
      ReadDataW()
      If m_recSelectW.Rows.Count > 0 Then
        l_shoMaxWest = CShort(m_recSelectW.Rows.Count)
        For l_lngMyJudge = 0 To m_recSelectW.Rows.Count - 1
          strTable(l_lngMyJudge + 1) = Trim(m_recSelectW.Rows(l_lngMyJudge)!TableName.ToString)
        Next l_lngMyJudge

        For l_lngJudge1 = 1 To l_shoMaxWest
          m_shoStatusBar = m_shoStatusBar + 1
          If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
          ProgressBar1.Value = m_shoStatusBar
          ProgressBar1.Refresh()
          Cursor.Current = Cursors.WaitCursor
          Application.DoEvents()

          l_strWhichTable = strTable(l_lngJudge1)

          'Determine the records to move over.
          l_strSQL = "SELECT IDNumber FROM " & l_strWhichTable & " WHERE OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
          m_shoUseLO(p_shoDataBase) = 0
          m_strSQL = l_strSQL
          m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
          m_strWhichRead = "6"
          ReadDataMain()
          m_shoBarMax = CShort(m_recSelect6.Rows.Count)
          ProgressBar1.Minimum = 0
          ProgressBar1.Value = 0
          ProgressBar1.Maximum = m_shoBarMax
          m_shoStatusBar = 0

          If m_recSelect6.Rows.Count > 0 Then
            For l_lngMyJudge = 0 To m_recSelect6.Rows.Count - 1

              LblPanelLabel.Text = "Setting data Sync : Step 5 of 5 : Record " & l_lngMyJudge + 1 & " of " & m_recSelect6.Rows.Count
              m_shoStatusBar = m_shoStatusBar + 1
              If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
              ProgressBar1.Value = m_shoStatusBar
              ProgressBar1.Refresh()
              Cursor.Current = Cursors.WaitCursor
              Application.DoEvents()

              l_strOldCaseID1 = Trim(m_recSelect6.Rows(l_lngMyJudge)!IDNumber.ToString)

              'DELETE all records where both CaseID and OnlineID match.
              l_strSQL = "DELETE FROM DranoRenRI"
              l_strSQL = l_strSQL & " WHERE RecordID = '" & SqlText(l_strOldCaseID1) & "'"
              l_strSQL = l_strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
              l_strSQL = l_strSQL & " AND WhoFor = '" & SqlText(p_strCompanyID) & "'"
              l_strSQL = l_strSQL & " AND WhichTable = '" & SqlText(l_strWhichTable) & "'"
              l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

              m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
              m_strSQL = l_strSQL
              WriteMain()

              'Write the new records in the table
              l_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
              l_strSQL = l_strSQL & ") VALUES ("
              l_strSQL = l_strSQL & "'" & SqlText(l_strOldCaseID1) & "'"
              l_strSQL = l_strSQL & ", '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
              l_strSQL = l_strSQL & ", '" & SqlText(p_strCompanyID) & "'"
              l_strSQL = l_strSQL & ", '" & SqlText(l_strWhichTable) & "'"
              l_strSQL = l_strSQL & ");"

              m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
              m_strSQL = l_strSQL
              WriteMain()
            Next l_lngMyJudge
          End If
        Next l_lngJudge1
      End If

      'Finally, we will wipe everything out for the owner
      l_strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
      l_strSQL = l_strSQL & ") VALUES ("
      l_strSQL = l_strSQL & "'" & SqlText(p_strCompanyID) & "'"
      l_strSQL = l_strSQL & ", '" & SqlText(p_strCompanyID) & "'"
      l_strSQL = l_strSQL & ");"

      m_strErrorLine = CStr(New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
      m_strSQL = l_strSQL
      WriteMain()
    End If
  End Sub

End Class
