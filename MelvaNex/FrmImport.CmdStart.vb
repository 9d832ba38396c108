' Prepares the import form so the user can map spreadsheet columns onto database fields. Clicking
' Start reads the XMLImport table through m_Connection5 and asks the user to confirm the row
' count. It then loads the column headers into every cboField list and stops if any header holds a
' character other than a letter, digit or underscore. Next it fills the creditor, debt pool,
' collection type and assignee lists through ReadOnline, with each query limited to
' p_strOnlineID(p_shoDataBase), and then calls CheckRequiredInfo. Two shared mouse handlers give
' the Start, Exit and Import buttons a hover colour and cursor.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class FrmImport
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Runs the whole set-up in a fixed order: read the rows, confirm them, read the headers,
  ''' validate the headers, load the lookup lists, then check the required fields. Items.Add
  ''' appends, so every list is cleared first. Without that, a second click would add a second copy
  ''' of each header, creditor and user.
  ''' </summary>
  Private Sub CmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
    Dim strSQL As String
    Dim lngX As Long
    Dim shoI As Short
    Dim lngY As Long
    Dim strTest As String
    Dim strMsg As String
    Dim strTitle As String
    Dim shoStyle As MsgBoxStyle
    Dim shoResp As MsgBoxResult
    Dim shoColumnsInSpreadsheet As Short
    Dim shoCtr As Short
    Dim strType As String
    Dim strActive As String
    Dim strName As String
    Dim shoBad As Short
    Dim strSpreadsheetHeaders() As String

    Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

    ' Disabling Start and Import stops a second click, or an import, while the lists are only half
    ' built. The early returns below turn Start and Exit back on directly. The exception path
    ' calls ResetButtons instead.
    cmdStart.Enabled = False
    cmdDoImport.Enabled = False

    lstBadFields.Items.Clear()
    cboActiveCreditor.Items.Clear()
    cboInActiveCreditor.Items.Clear()
    cboCollectionType.Items.Clear()
    cboWhoAssigned.Items.Clear()
    cboField01.Items.Clear()
    cboField02.Items.Clear()
    cboField03.Items.Clear()
    cboField04.Items.Clear()
    cboField05.Items.Clear()
    cboField06.Items.Clear()
    cboField07.Items.Clear()
    cboField08.Items.Clear()
    cboField09.Items.Clear()
    cboField10.Items.Clear()
    cboField11.Items.Clear()
    cboField12.Items.Clear()
    cboField13.Items.Clear()
    cboField14.Items.Clear()
    cboField15.Items.Clear()
    cboField16.Items.Clear()
    cboField17.Items.Clear()
    cboField91.Items.Clear()
    cboField18.Items.Clear()
    cboField19.Items.Clear()
    cboField20.Items.Clear()
    cboField21.Items.Clear()
    cboField22.Items.Clear()
    cboField23.Items.Clear()
    cboField24.Items.Clear()
    cboField25.Items.Clear()
    cboField26.Items.Clear()
    cboField27.Items.Clear()
    cboField28.Items.Clear()
    cboField29.Items.Clear()
    cboField30.Items.Clear()
    cboField31.Items.Clear()
    cboField32.Items.Clear()
    cboField33.Items.Clear()
    cboField34.Items.Clear()
    cboField35.Items.Clear()
    cboField36.Items.Clear()
    cboField37.Items.Clear()
    cboField38.Items.Clear()
    cboField39.Items.Clear()
    cboField40.Items.Clear()
    cboField41.Items.Clear()
    cboField42.Items.Clear()
    cboField43.Items.Clear()
    cboField44.Items.Clear()
    cboField45.Items.Clear()
    cboField46.Items.Clear()
    cboField47.Items.Clear()
    cboField48.Items.Clear()
    cboField49.Items.Clear()
    cboField50.Items.Clear()
    cboField51.Items.Clear()
    cboField52.Items.Clear()
    cboField53.Items.Clear()
    cboField54.Items.Clear()
    cboField55.Items.Clear()
    cboField56.Items.Clear()
    cboField57.Items.Clear()
    cboField58.Items.Clear()
    cboField59.Items.Clear()
    cboField60.Items.Clear()
    cboField61.Items.Clear()
    cboField62.Items.Clear()
    cboField63.Items.Clear()
    cboField64.Items.Clear()
    cboField65.Items.Clear()
    cboField66.Items.Clear()
    cboField67.Items.Clear()
    cboField68.Items.Clear()
    cboField69.Items.Clear()
    cboField70.Items.Clear()
    cboField71.Items.Clear()
    cboField72.Items.Clear()
    cboField73.Items.Clear()
    cboField74.Items.Clear()
    cboField75.Items.Clear()
    cboField76.Items.Clear()
    cboField77.Items.Clear()
    cboField78.Items.Clear()
    cboField79.Items.Clear()
    cboField80.Items.Clear()
    cboField81.Items.Clear()

    Try
      'Read spreadsheet - must be closed
      strSQL = "SELECT XMLImport.* FROM XMLImport;"

      ' The connection is reopened only when it is Closed or Broken. In any other state the
      ' existing connection is reused. The same check is repeated before the schema query further
      ' down.
      If m_Connection5.State = ConnectionState.Closed Or m_Connection5.State = ConnectionState.Broken Then
        GetConnection5()
      End If
      m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection5)

      ' DataAdapter.Fill adds rows to a table that already holds data instead of replacing them.
      ' Without Clear, rows left from an earlier click would inflate the count shown to the user.
      m_recSelect1.Clear()
      m_daDataAdapter.Fill(m_recSelect1)
    Catch ex As Exception
      ' Any failure while connecting or filling lands here, such as a missing workbook or one
      ' locked by another program. The cursor is restored and ResetButtons resets the buttons
      ' before leaving.
      MsgBox("Either you do not have an Import.xls file or the file is open!", MsgBoxStyle.Critical)
      Cursor.Current = Cursors.Default
      ResetButtons()
      Return
    End Try

    ' An empty sheet ends the run here. Start and Exit are re-enabled so the user can fix the
    ' workbook and try again.
    If m_recSelect1.Rows.Count = 0 Then
      MsgBox("There are no accounts to upload! Check your Import.xls spreadsheet for errors! Also, it MUST me an .xls format (2003 format) and not .xlsx (2007 - current)", MsgBoxStyle.Critical)
      cmdExit.Enabled = True
      cmdStart.Enabled = True
      Return
    End If

    strMsg = "There are " & m_recSelect1.Rows.Count & " accounts to upload (Check to make sure that this is the right number of accounts on your Import.xls spreadsheet - If you make a change to your spreadsheet, you will have to restart this screen.). Do you wish to continue?"

    ' The MsgBoxStyle values combine as flags. DefaultButton2 makes No the default, so pressing
    ' Enter cancels the import rather than continuing.
    shoStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2
    strTitle = "Continue?"

    shoResp = MsgBox(strMsg, shoStyle, strTitle)

    If shoResp = MsgBoxResult.No Then
      cmdExit.Enabled = True
      cmdStart.Enabled = True
      Return
    End If

    'Get the number of columns in the xls file
    strSQL = "SELECT * FROM XMLImport WHERE 1=2"

    If m_Connection5.State = ConnectionState.Closed Or m_Connection5.State = ConnectionState.Broken Then
      GetConnection5()
    End If
    ' WHERE 1=2 matches no row, so the fill returns only the column layout. This gives the header
    ' names without reading the data a second time.
    m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection5)

    m_recSelectT.Clear()
    m_daDataAdapter.Fill(m_recSelectT)

    ' The upper bound is Count + 10. Index 0 is never used, headers go in 1 to Count, and Count +
    ' 1 holds a blank. For example, 3 columns give a bound of 13, headers in 1 to 3, and index 4
    ' set to "".
    ReDim strSpreadsheetHeaders(m_recSelectT.Columns.Count + 10)

    If m_recSelectT.Columns.Count > 0 Then
      'get all of the fields first
      shoColumnsInSpreadsheet = m_recSelectT.Columns.Count
      strSpreadsheetHeaders(m_recSelectT.Columns.Count + 1) = ""
      ' The loop runs one step past the last column because 0 To Count is inclusive. The last pass
      ' stores nothing new but adds the blank from Count + 1, so each cboField list ends with an
      ' empty choice. For example, columns A, B and C give the items A, B, C and "", four items
      ' per list.
      For shoI = 0 To m_recSelectT.Columns.Count
        If shoI < m_recSelectT.Columns.Count Then
          strSpreadsheetHeaders(shoI + 1) = m_recSelectT.Columns(shoI).ToString
        End If
        cboField01.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField02.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField03.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField04.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField05.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField06.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField07.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField08.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField09.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField10.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField11.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField12.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField13.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField14.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField15.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField16.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField17.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField18.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField19.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField20.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField21.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField22.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField23.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField24.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField25.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField26.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField27.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField28.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField29.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField30.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField31.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField32.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField33.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField34.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField35.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField36.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField37.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField38.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField39.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField40.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField41.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField42.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField43.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField44.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField45.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField46.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField47.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField48.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField49.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField50.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField51.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField52.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField53.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField54.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField55.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField56.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField57.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField58.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField59.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField60.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField61.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField62.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField63.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField64.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField65.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField66.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField67.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField68.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField69.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField70.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField71.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField72.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField73.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField74.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField75.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField76.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField77.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField78.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField79.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField80.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField81.Items.Add(strSpreadsheetHeaders(shoI + 1))
        cboField91.Items.Add(strSpreadsheetHeaders(shoI + 1))
      Next shoI

      ' Each header from 1 to shoColumnsInSpreadsheet is checked one character at a time using its
      ' character code. The allowed codes are 65 to 90, 97 to 122, 48 to 57 and 95. For example,
      ' "First Name" contains a space (code 32), so it is listed as bad, while "Acct_No2" passes.
      ' An empty header has length 0, so the inner loop never runs and it is not listed.
      For shoI = 1 To shoColumnsInSpreadsheet
        shoBad = 0
        For lngX = 1 To Len(strSpreadsheetHeaders(shoI))
          lngY = Asc(Mid(strSpreadsheetHeaders(shoI), lngX, 1))
          ' shoCtr starts at 1, meaning invalid, and any matching range resets it to 0. Only a
          ' character that matches none of the ranges leaves it at 1, which marks the whole header
          ' as bad.
          shoCtr = 1
          'valid characters Asc (A-Z, a-z, 0-9, _ )
          If lngY > 64 And lngY < 91 Then shoCtr = 0
          If lngY > 96 And lngY < 123 Then shoCtr = 0
          If lngY > 47 And lngY < 58 Then shoCtr = 0
          If lngY = 95 Then shoCtr = 0
          If shoCtr = 1 Then shoBad = 1
        Next lngX
        If shoBad = 1 Then
          lstBadFields.Items.Add(strSpreadsheetHeaders(shoI))
        End If
      Next shoI
    End If

    'READ CREDITORS TABLE
    strSQL = "SELECT DISTINCT C_CreditorsIDName, idnumber, active_creditor"
    strSQL = strSQL & " FROM Creditors"
    ' The online id is placed directly into the SQL text, so only creditors for the current
    ' database are read. A NeedDelete value of FALSE or NULL both count as a live creditor.
    strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
    strSQL = strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"
    m_strSQL = strSQL
    ' Builds a stack frame with file information and takes the line number of this statement.
    ' GetFileLineNumber returns 0 when no debug symbols are available. ReadOnline takes no
    ' arguments, so m_strSQL, m_strErrorLine and m_strWhichRead must all be set before each call.
    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
    ' "C" goes with reading m_recSelectC below. The three later reads use "U" and read
    ' m_recSelectU, and each result is used straight away, before the next query is set up.
    m_strWhichRead = "C"
    ReadOnline()
    If m_recSelectC.Rows.Count > 0 Then
      For lngX = 0 To m_recSelectC.Rows.Count - 1
        strName = Trim(m_recSelectC.Rows(lngX)("C_CreditorsIDName").ToString)
        strType = Trim(m_recSelectC.Rows(lngX)("idnumber").ToString)
        ' The item text is the trimmed name, then 100 spaces, then "#" and the id. For example,
        ' the name "Acme Supply" with idnumber 42 becomes "Acme Supply" followed by 100 spaces and
        ' "#42". This keeps the id inside the item text after the "#".
        strName = strName & Space(100) & "#" & strType
        shoI = 2
        strActive = Trim(m_recSelectC.Rows(lngX)("active_creditor").ToString)
        ' Only a value equal to TRUE, ignoring case, counts as active. "False", a blank, or a null
        ' column (ToString of DBNull gives "") all go to the inactive list. shoI is reused here as
        ' a 1 or 2 flag now that the header loop has finished.
        If UCase(strActive) = "TRUE" Then shoI = 1
        If shoI = 1 Then cboActiveCreditor.Items.Add(strName)
        If shoI = 2 Then cboInActiveCreditor.Items.Add(strName)
      Next lngX
    End If
    ' A blank is added to each creditor list after the creditors, even when no rows were read.
    ' This means both lists always end with an empty choice.
    cboActiveCreditor.Items.Add("")
    cboInActiveCreditor.Items.Add("")

    'READ DEBT POOL TABLE
    cboDebtPool.Items.Clear()
    ' Debt pools with WipeRow False or NULL are kept. Each trimmed DebtPool value is added as it
    ' is, and duplicates are not removed.
    strSQL = "SELECT DebtPools.* FROM DebtPools"
    strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
    strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
    m_strSQL = strSQL
    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
    m_strWhichRead = "U"
    ReadOnline()
    If m_recSelectU.Rows.Count > 0 Then
      For lngX = 0 To m_recSelectU.Rows.Count - 1
        strTest = Trim(m_recSelectU.Rows(lngX)("DebtPool").ToString)
        cboDebtPool.Items.Add(strTest)
      Next lngX
    End If

    'READ STATUS
    strSQL = "SELECT Status.* FROM Status WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
    strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
    m_strSQL = strSQL
    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
    m_strWhichRead = "U"
    ReadOnline()
    If m_recSelectU.Rows.Count > 0 Then
      For lngX = 0 To m_recSelectU.Rows.Count - 1
        strName = Trim(m_recSelectU.Rows(lngX)("StatusName").ToString)
        strType = Trim(m_recSelectU.Rows(lngX)("StatusType").ToString)
        ' Only a StatusType of exactly "4" after trimming enters the collection type list. The
        ' comparison is on text, so a value such as "04" would not match.
        If strType = "4" Then
          cboCollectionType.Items.Add(strName)
        End If
      Next lngX
    End If

    'READ USERS TABLE
    strSQL = "SELECT UserName From Users"
    strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
    strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"
    m_strSQL = strSQL
    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
    m_strWhichRead = "U"
    ReadOnline()
    If m_recSelectU.Rows.Count > 0 Then
      For lngX = 0 To m_recSelectU.Rows.Count - 1
        strTest = Trim(m_recSelectU.Rows(lngX)("UserName").ToString)
        ' Each user name gets a leading space. This makes the user entries differ in their first
        ' character from the four fixed entries added below.
        strTest = " " & strTest
        cboWhoAssigned.Items.Add(strTest)
      Next lngX
      ' The assignee list is enabled only when at least one user row exists and
      ' p_shoAccChangeAssign for this database is 1. Nothing here disables it, so otherwise it
      ' keeps whatever state it already had.
      If p_shoAccChangeAssign(p_shoDataBase) = 1 Then
        cboWhoAssigned.Enabled = True
      End If
    End If

    ' These four fixed choices are always added after the users, even when the Users query
    ' returned nothing.
    cboWhoAssigned.Items.Add("Holding C")
    cboWhoAssigned.Items.Add("Holding J")
    cboWhoAssigned.Items.Add("Limbo")
    cboWhoAssigned.Items.Add("Closed")

    'go ahead and enable all of the spreadsheet fields (this way you can redo the screen when your done, and the screen will not
    'act goofy with all of the fields disabled (since you have already assigned them)
    cboField01.Enabled = True
    cboField02.Enabled = True
    cboField03.Enabled = True
    cboField04.Enabled = True
    cboField05.Enabled = True
    cboField06.Enabled = True
    cboField07.Enabled = True
    cboField08.Enabled = True
    cboField09.Enabled = True
    cboField10.Enabled = True
    cboField11.Enabled = True
    cboField12.Enabled = True
    cboField13.Enabled = True
    cboField14.Enabled = True
    cboField15.Enabled = True
    cboField16.Enabled = True
    cboField17.Enabled = True
    cboField18.Enabled = True
    cboField19.Enabled = True
    cboField20.Enabled = True
    cboField21.Enabled = True
    cboField22.Enabled = True
    cboField23.Enabled = True
    cboField24.Enabled = True
    cboField25.Enabled = True
    cboField26.Enabled = True
    cboField27.Enabled = True
    cboField28.Enabled = True
    cboField29.Enabled = True
    cboField30.Enabled = True
    cboField31.Enabled = True
    cboField32.Enabled = True
    cboField33.Enabled = True
    cboField34.Enabled = True
    cboField35.Enabled = True
    cboField36.Enabled = True
    cboField37.Enabled = True
    cboField38.Enabled = True
    cboField39.Enabled = True
    cboField40.Enabled = True
    cboField41.Enabled = True
    cboField42.Enabled = True
    cboField43.Enabled = True
    cboField44.Enabled = True
    cboField45.Enabled = True
    cboField46.Enabled = True
    cboField47.Enabled = True
    cboField48.Enabled = True
    cboField49.Enabled = True
    cboField50.Enabled = True
    cboField51.Enabled = True
    cboField52.Enabled = True
    cboField53.Enabled = True
    cboField54.Enabled = True
    cboField55.Enabled = True
    cboField56.Enabled = True
    cboField57.Enabled = True
    cboField58.Enabled = True
    cboField59.Enabled = True
    cboField60.Enabled = True
    cboField61.Enabled = True
    cboField62.Enabled = True
    cboField63.Enabled = True
    cboField64.Enabled = True
    cboField65.Enabled = True
    cboField66.Enabled = True
    cboField67.Enabled = True
    cboField68.Enabled = True
    cboField69.Enabled = True
    cboField70.Enabled = True
    cboField71.Enabled = True
    cboField72.Enabled = True
    cboField73.Enabled = True
    cboField74.Enabled = True
    cboField75.Enabled = True
    cboField76.Enabled = True
    cboField77.Enabled = True
    cboField78.Enabled = True
    cboField79.Enabled = True
    cboField80.Enabled = True
    cboField81.Enabled = True
    cboField91.Enabled = True

    ' Every mapping list was just re-enabled above, so a clean run after an earlier failed one
    ' leaves them usable. A single bad header disables all of them, including cboField91, so
    ' nothing can be mapped from the sheet until the headers are corrected.
    If lstBadFields.Items.Count > 0 Then
      cboField01.Enabled = False
      cboField02.Enabled = False
      cboField03.Enabled = False
      cboField04.Enabled = False
      cboField05.Enabled = False
      cboField06.Enabled = False
      cboField07.Enabled = False
      cboField08.Enabled = False
      cboField09.Enabled = False
      cboField10.Enabled = False
      cboField11.Enabled = False
      cboField12.Enabled = False
      cboField13.Enabled = False
      cboField14.Enabled = False
      cboField15.Enabled = False
      cboField16.Enabled = False
      cboField17.Enabled = False
      cboField18.Enabled = False
      cboField19.Enabled = False
      cboField20.Enabled = False
      cboField21.Enabled = False
      cboField22.Enabled = False
      cboField23.Enabled = False
      cboField24.Enabled = False
      cboField25.Enabled = False
      cboField26.Enabled = False
      cboField27.Enabled = False
      cboField28.Enabled = False
      cboField29.Enabled = False
      cboField30.Enabled = False
      cboField31.Enabled = False
      cboField32.Enabled = False
      cboField33.Enabled = False
      cboField34.Enabled = False
      cboField35.Enabled = False
      cboField36.Enabled = False
      cboField37.Enabled = False
      cboField38.Enabled = False
      cboField39.Enabled = False
      cboField40.Enabled = False
      cboField41.Enabled = False
      cboField42.Enabled = False
      cboField43.Enabled = False
      cboField44.Enabled = False
      cboField45.Enabled = False
      cboField46.Enabled = False
      cboField47.Enabled = False
      cboField48.Enabled = False
      cboField49.Enabled = False
      cboField50.Enabled = False
      cboField51.Enabled = False
      cboField52.Enabled = False
      cboField53.Enabled = False
      cboField54.Enabled = False
      cboField55.Enabled = False
      cboField56.Enabled = False
      cboField57.Enabled = False
      cboField58.Enabled = False
      cboField59.Enabled = False
      cboField60.Enabled = False
      cboField61.Enabled = False
      cboField62.Enabled = False
      cboField63.Enabled = False
      cboField64.Enabled = False
      cboField65.Enabled = False
      cboField66.Enabled = False
      cboField67.Enabled = False
      cboField68.Enabled = False
      cboField69.Enabled = False
      cboField70.Enabled = False
      cboField71.Enabled = False
      cboField72.Enabled = False
      cboField73.Enabled = False
      cboField74.Enabled = False
      cboField75.Enabled = False
      cboField76.Enabled = False
      cboField77.Enabled = False
      cboField78.Enabled = False
      cboField79.Enabled = False
      cboField80.Enabled = False
      cboField81.Enabled = False
      cboField91.Enabled = False
      MsgBox("You have some improper field names! You can only use (A - Z) (a - z) (0 - 9) ( _ 'underscore') - You can not have any spaces! The bad field names are in the 'Bad Field Names' list. You will have to restart the Import Screen after the corrections are made.", MsgBoxStyle.Critical)
      cmdExit.Enabled = True
      cmdStart.Enabled = True
      Return
    End If

    'CALL THE PROCESS OF CHECKING THE CORRECT FIELDS BASED ON THE INPUT FILE
    CheckRequiredInfo()

    ' This point is reached only when every header is valid and all the lookup lists are filled.
    ' CheckRequiredInfo has already run by the time this message appears.
    MsgBox("Now use the Account, Creditor, Debtor, and Misc tabs to set which spreadsheet fields go to which database fields.", MsgBoxStyle.Information)

  End Sub
  ''' <summary>
  ''' Shared by the Start, Exit and Import buttons. It restores the default cursor and
  ''' p_clrBackColorDefault on whichever button the pointer left. sender is typed as Object, so
  ''' BackColor is resolved at run time.
  ''' </summary>
  Private Sub CommandButtons_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.MouseLeave, cmdExit.MouseLeave, cmdDoImport.MouseLeave
    Cursor.Current = System.Windows.Forms.Cursors.Default
    sender.BackColor = p_clrBackColorDefault
  End Sub
  ''' <summary>
  ''' MouseMove fires again each time the pointer moves over a button, so the hand cursor and
  ''' p_clrBackColorMove are reapplied each time until MouseLeave restores the defaults.
  ''' </summary>
  Private Sub CommandButtons_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdStart.MouseMove, cmdExit.MouseMove, cmdDoImport.MouseMove
    Cursor.Current = System.Windows.Forms.Cursors.Hand
    sender.backcolor = p_clrBackColorMove
  End Sub
End Class
