' Keeps the form's database connections open and lets the user set up collection letter slots.
' Each connection routine closes a broken connection and opens a closed one. On failure it retries
' the failing statement through Resume, using one shared failure counter, m_shoCount, before
' asking the user whether to keep trying; declining sets p_shoCloseOut and closes the form. The
' combo-box handlers turn a chosen list entry into a file path in the matching text box. Their
' first entry lets the user browse to a mail-merge document, opens it and calls NeedEnvelope1C,
' which reads the letter number from the end of m_strObjectName, loads that letter's creditor and
' debtor envelope flags and shows Panel67.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


Partial Public Class FrmLetters

  Inherits System.Windows.Forms.Form
  ''' <summary>
  ''' Failure counter shared by every GetConnection routine below; none of them resets it, so
  ''' failures add up across routines and across calls, and once it passes a routine's threshold
  ''' each further failure goes straight to the retry prompt.
  ''' </summary>
  Private m_shoCount As Short
  ''' <summary>
  ''' Makes sure m_Connection is open before use; a Broken connection is closed first because only a
  ''' Closed connection can be opened again, and an Open one is left as it is.
  ''' </summary>
  Private Sub GetConnection()
    ' Any error jumps to ConnectError, where Resume re-runs the exact statement that failed,
    ' normally the Open call.
    On Error GoTo ConnectError
    If m_Connection.State = ConnectionState.Broken Then m_Connection.Close()
    If m_Connection.State = ConnectionState.Closed Then m_Connection.Open()
    Cursor.Current = Cursors.Default
    Exit Sub
ConnectError:
    ' Once a close-out has been requested, the routine returns without retrying and leaves the
    ' connection in whatever state it is in.
    If p_shoCloseOut = 1 Then Exit Sub

    ' The counter starts at 0, so failures 1 to 9 resume at once and the 10th failure reaches the
    ' prompt; GetConnection4A and GetConnectionW use 8 instead, giving 7 silent retries.
    m_shoCount += 1
    If m_shoCount < 10 Then Resume
    Cursor.Current = Cursors.Default
    ' Answering No sets p_shoCloseOut so later connection routines skip their retries, then closes
    ' the form; Yes restores the wait cursor and retries, and because the counter is already past
    ' the limit, every later failure prompts again.
    If MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Server Busy - Retry?") = MsgBoxResult.No Then
      MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
      p_shoCloseOut = 1
      Close()
    Else
      Cursor.Current = Cursors.WaitCursor
      Resume
    End If
  End Sub

  ''' <summary>
  ''' Same open-and-retry pattern as GetConnection, applied to m_Connection4 with the online
  ''' wording.
  ''' </summary>
  Private Sub GetConnection4()
    On Error GoTo ConnectError
    If m_Connection4.State = ConnectionState.Broken Then m_Connection4.Close()
    If m_Connection4.State = ConnectionState.Closed Then m_Connection4.Open()
    Cursor.Current = Cursors.Default
    Exit Sub
ConnectError:
    If p_shoCloseOut = 1 Then Exit Sub

    m_shoCount += 1
    If m_shoCount < 10 Then Resume
    Cursor.Current = Cursors.Default
    If MsgBox("Online server is busy (4). Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo,
              "Server Busy - Retry?") = MsgBoxResult.No Then
      MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
      p_shoCloseOut = 1
      Close()
    Else
      Cursor.Current = Cursors.WaitCursor
      Resume
    End If
  End Sub

  ''' <summary>
  ''' Works on the same m_Connection4 as GetConnection4, but prompts after 8 failures and closes on
  ''' No without the extra message.
  ''' </summary>
  Private Sub GetConnection4A()
    On Error GoTo ConnectError
    If m_Connection4.State = ConnectionState.Broken Then m_Connection4.Close()
    If m_Connection4.State = ConnectionState.Closed Then m_Connection4.Open()
    Cursor.Current = Cursors.Default
    Exit Sub
ConnectError:
    If p_shoCloseOut = 1 Then Exit Sub

    m_shoCount += 1
    If m_shoCount < 8 Then Resume
    Cursor.Current = Cursors.Default
    If MsgBox("Online server is busy (4A). Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo,
              "Server Busy - Retry?") = MsgBoxResult.No Then
      p_shoCloseOut = 1
      Close()
    Else
      Cursor.Current = Cursors.WaitCursor
      Resume
    End If
  End Sub

  ''' <summary>
  ''' Unlike the other routines, this one assigns the connection string from p_strOnlinePathDB1 each
  ''' time it opens, which ADO.NET only allows while the connection is closed; it also leaves the
  ''' cursor unchanged on success.
  ''' </summary>
  Private Sub GetConnectionDB1()
    On Error GoTo ConnectError
    If m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
    If m_ConnectionDB1.State = ConnectionState.Closed Then
      m_ConnectionDB1.ConnectionString = p_strOnlinePathDB1
      m_ConnectionDB1.Open()

      'hardcode the db to the onlinepath instead for specific unnamed db issue
    End If
    Exit Sub
ConnectError:
    If p_shoCloseOut = 1 Then Exit Sub

    m_shoCount += 1
    If m_shoCount < 10 Then Resume
    Cursor.Current = Cursors.Default
    If MsgBox("Online server is busy (DB1). Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo,
              "Server Busy - Retry?") = MsgBoxResult.No Then
      MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
      p_shoCloseOut = 1
      Close()
    Else
      Cursor.Current = Cursors.WaitCursor
      Resume
    End If
  End Sub

  ''' <summary>
  ''' DB2 to DB5 repeat the pattern for their own connections and, like DB1, do not reset the cursor
  ''' after a successful open.
  ''' </summary>
  Private Sub GetConnectionDB2()
    On Error GoTo ConnectError
    If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
    If m_ConnectionDB2.State = ConnectionState.Closed Then m_ConnectionDB2.Open()
    Exit Sub
ConnectError:
    If p_shoCloseOut = 1 Then Exit Sub

    m_shoCount += 1
    If m_shoCount < 10 Then Resume
    Cursor.Current = Cursors.Default
    If MsgBox("Online server is busy (DB2). Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo,
              "Server Busy - Retry?") = MsgBoxResult.No Then
      MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
      p_shoCloseOut = 1
      Close()
    Else
      Cursor.Current = Cursors.WaitCursor
      Resume
    End If
  End Sub

  Private Sub GetConnectionDB3()
    On Error GoTo ConnectError
    If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
    If m_ConnectionDB3.State = ConnectionState.Closed Then m_ConnectionDB3.Open()
    Exit Sub
ConnectError:
    If p_shoCloseOut = 1 Then Exit Sub

    m_shoCount += 1
    If m_shoCount < 10 Then Resume
    Cursor.Current = Cursors.Default
    If MsgBox("Online server is busy (DB3). Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo,
              "Server Busy - Retry?") = MsgBoxResult.No Then
      MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
      p_shoCloseOut = 1
      Close()
    Else
      Cursor.Current = Cursors.WaitCursor
      Resume
    End If
  End Sub

  Private Sub GetConnectionDB4()
    On Error GoTo ConnectError
    If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
    If m_ConnectionDB4.State = ConnectionState.Closed Then m_ConnectionDB4.Open()
    Exit Sub
ConnectError:
    If p_shoCloseOut = 1 Then Exit Sub

    m_shoCount += 1
    If m_shoCount < 10 Then Resume
    Cursor.Current = Cursors.Default
    If MsgBox("Online server is busy (DB4). Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo,
              "Server Busy - Retry?") = MsgBoxResult.No Then
      MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
      p_shoCloseOut = 1
      Close()
    Else
      Cursor.Current = Cursors.WaitCursor
      Resume
    End If
  End Sub

  Private Sub GetConnectionDB5()
    On Error GoTo ConnectError
    If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()
    If m_ConnectionDB5.State = ConnectionState.Closed Then m_ConnectionDB5.Open()
    Exit Sub
ConnectError:
    If p_shoCloseOut = 1 Then Exit Sub

    m_shoCount += 1
    If m_shoCount < 10 Then Resume
    Cursor.Current = Cursors.Default
    If MsgBox("Online server is busy (DB5). Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo,
              "Server Busy - Retry?") = MsgBoxResult.No Then
      MsgBox("You need an internet connection to run DraraFen", MsgBoxStyle.Critical)
      p_shoCloseOut = 1
      Close()
    Else
      Cursor.Current = Cursors.WaitCursor
      Resume
    End If
  End Sub

  ''' <summary>
  ''' Same pattern for m_ConnectionW, with the local-database wording and a prompt after 8 failures.
  ''' </summary>
  Private Sub GetConnectionW()
    On Error GoTo ConnectError
    If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()
    If m_ConnectionW.State = ConnectionState.Closed Then m_ConnectionW.Open()
    Cursor.Current = Cursors.Default
    Exit Sub
ConnectError:
    If p_shoCloseOut = 1 Then Exit Sub

    m_shoCount += 1
    If m_shoCount < 8 Then Resume
    Cursor.Current = Cursors.Default
    If MsgBox("Your local server is busy. Do you want to try to reconnect?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo,
              "Server Busy - Retry?") = MsgBoxResult.No Then
      MsgBox("You have failed to connect to your local database. DraraFen will now close.", MsgBoxStyle.Critical)
      p_shoCloseOut = 1
      Close()
    Else
      Cursor.Current = Cursors.WaitCursor
      Resume
    End If
  End Sub
  ''' <summary>
  ''' SetResolution runs first; DoEvents then lets pending window messages be processed so the form
  ''' can draw before the wait cursor is shown.
  ''' </summary>
  Private Sub FrmLetters_Load(sender As Object,
                                  e As EventArgs) Handles MyBase.Load
    SetResolution()
    System.Windows.Forms.Application.DoEvents()
    Cursor.Current = Cursors.WaitCursor
  End Sub

  ''' <summary>
  ''' A five-character object name such as cboC1 yields its last character, 1, and anything longer
  ''' yields the last two, so cboC12 gives 12; Val turns a non-numeric suffix into 0. The number
  ''' indexes the 1C creditor and debtor flag arrays, and m_strNeedEnvelope records which letter set
  ''' the panel is editing.
  ''' </summary>
  Private Sub NeedEnvelope1C()
    ' This routine determines if the Letter generates an envelope.
    Dim strNumber As String
    If Len(m_strObjectName) = 5 Then
      strNumber = Microsoft.VisualBasic.Right(m_strObjectName, 1)
    Else
      strNumber = Microsoft.VisualBasic.Right(m_strObjectName, 2)
    End If
    m_strNeedEnvelope = "1C"
    m_shoLetterNumber = CShort(Val(strNumber))
    Label66.Text = "Document: " & m_strLetterName
    chkCreditor.Checked = m_blnNeedEnvelope1CJC(m_shoLetterNumber)
    chkDebtor.Checked = m_blnNeedEnvelope1CJD(m_shoLetterNumber)
    chkDebtor.Enabled = True
    Panel67.BringToFront()
    Panel67.Visible = True
  End Sub

  ''' <summary>
  ''' Always takes the last two characters, so the object name is expected to end in a two-digit
  ''' number; otherwise works like NeedEnvelope1C with the 2C flag arrays.
  ''' </summary>
  Private Sub NeedEnvelope2C()
    ' This routine determines if the Letter generates an envelope.
    Dim strNumber As String
    strNumber = Microsoft.VisualBasic.Right(m_strObjectName, 2)
    m_strNeedEnvelope = "2C"
    m_shoLetterNumber = CShort(Val(strNumber))
    Label66.Text = "Document: " & m_strLetterName
    chkCreditor.Checked = m_blnNeedEnvelope2CJC(m_shoLetterNumber)
    chkDebtor.Checked = m_blnNeedEnvelope2CJD(m_shoLetterNumber)
    chkDebtor.Enabled = True
    Panel67.BringToFront()
    Panel67.Visible = True
  End Sub
  ''' <summary>
  ''' Same as NeedEnvelope1C, but with the 1J flag arrays and marker.
  ''' </summary>
  Private Sub NeedEnvelope1J()
    ' This routine determines if the Letter generates an envelope.
    Dim strNumber As String
    If Len(m_strObjectName) = 5 Then
      strNumber = Microsoft.VisualBasic.Right(m_strObjectName, 1)
    Else
      strNumber = Microsoft.VisualBasic.Right(m_strObjectName, 2)
    End If
    m_strNeedEnvelope = "1J"
    m_shoLetterNumber = CShort(Val(strNumber))
    Label66.Text = "Document: " & m_strLetterName
    chkCreditor.Checked = m_blnNeedEnvelope1JJC(m_shoLetterNumber)
    chkDebtor.Checked = m_blnNeedEnvelope1JJD(m_shoLetterNumber)
    chkDebtor.Enabled = True
    Panel67.BringToFront()
    Panel67.Visible = True
  End Sub

  ''' <summary>
  ''' Same as NeedEnvelope2C, but with the 2J flag arrays and marker.
  ''' </summary>
  Private Sub NeedEnvelope2J()
    ' This routine determines if the Letter generates an envelope.
    Dim strNumber As String
    strNumber = Microsoft.VisualBasic.Right(m_strObjectName, 2)
    m_strNeedEnvelope = "2J"
    m_shoLetterNumber = CShort(Val(strNumber))
    Label66.Text = "Document: " & m_strLetterName
    chkCreditor.Checked = m_blnNeedEnvelope2JJC(m_shoLetterNumber)
    chkDebtor.Checked = m_blnNeedEnvelope2JJD(m_shoLetterNumber)
    chkDebtor.Enabled = True
    Panel67.BringToFront()
    Panel67.Visible = True
  End Sub

  ''' <summary>
  ''' Only a creditor flag is kept for 1S letters, so the debtor box is cleared and disabled instead
  ''' of being loaded.
  ''' </summary>
  Private Sub NeedEnvelope1S()
    ' This routine determines if the Letter generates an envelope.
    Dim strNumber As String
    If Len(m_strObjectName) = 5 Then
      strNumber = Microsoft.VisualBasic.Right(m_strObjectName, 1)
    Else
      strNumber = Microsoft.VisualBasic.Right(m_strObjectName, 2)
    End If
    m_strNeedEnvelope = "1S"
    m_shoLetterNumber = CShort(Val(strNumber))
    Label66.Text = "Document: " & m_strLetterName
    chkCreditor.Checked = m_blnNeedEnvelope1SJC(m_shoLetterNumber)
    chkDebtor.Checked = False
    chkDebtor.Enabled = False
    Panel67.BringToFront()
    Panel67.Visible = True
  End Sub
  ''' <summary>
  ''' Maps the chosen entry of cboC1 to a letter file path in txtPathC1 and refreshes the tool tips.
  ''' </summary>
  Private Sub CboC1_SelectedIndexChanged(sender As Object,
                                         e As EventArgs) Handles cboC1.SelectedIndexChanged
    Dim strName, strMailMerge As String
    ' When m_shoFirstThrough is 0 the handler does nothing, so selections made while the form is
    ' still being filled do not open dialogs or change paths.
    If m_shoFirstThrough = 0 Then Exit Sub
    strName = CStr(sender.Text)
    If strName = "" Then
      txtPathC1.Text = ""
      SetToolTip()
    Else
      ' Re-enable the options and clear the scheduled flag for every new choice; a successful
      ' browse below locks them again.
      chkOtherC1.Enabled = True
      chkPerfC1.Enabled = True
      rdoRegC1.Enabled = True
      chkScheduledC1.Checked = False
      ' Entries are counted from 1: entry 1 browses for a mail-merge document, entries 2, 8, 14
      ' and 15 give no file, and the rest map to fixed report files.
      Select Case sender.SelectedIndex + 1
        Case 1
          strName = ""
          ' Set dialog box properties.
          OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
          OpenFileDialog1.Title = "Select a File"
          OpenFileDialog1.FileName = ""
          OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
          OpenFileDialog1.FilterIndex = 1
          'Display dialog box to allow user browse to file.
          If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
            strName = OpenFileDialog1.FileName
          End If
          ' A chosen document checks chkOtherC1 and disables it together with chkPerfC1 and
          ' rdoRegC1, so those settings stay fixed for a browsed document.
          If strName > "" Then
            chkOtherC1.Checked = True
            chkOtherC1.Enabled = False
            chkPerfC1.Enabled = False
            rdoRegC1.Enabled = False
            strMailMerge = strName
            ' Drops everything up to the next backslash until none is left, leaving the bare file
            ' name; X:\Letters\Demand.docx becomes Letters\Demand.docx, then Demand.docx. The full
            ' path minus that name, X:\Letters\, is saved as the dialog's next starting folder.
            Do
              strMailMerge = Trim(Microsoft.VisualBasic.Right(strMailMerge, Len(strMailMerge) - InStr(strMailMerge,
                                                                                                      "\")))
            Loop Until InStr(strMailMerge, "\") = 0
            p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strName, Len(strName) - Len(strMailMerge))
            chkScheduledC1.Checked = True
            MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 01' query in the QueryDB.mdb database located at: C:\DraraFen\",
                   MsgBoxStyle.Information)
            ' The document is opened with its associated program; the object and letter names are
            ' stored and the envelope panel is shown only if that open succeeds, so a failed open
            ' leaves the envelope settings untouched.
            Try
              System.Diagnostics.Process.Start(strName)
              m_strObjectName = sender.name
              m_strLetterName = strMailMerge
              NeedEnvelope1C()
            Catch myException As Exception
              MsgBox("Unable to open mail merge document located at: " & strName, MsgBoxStyle.Critical)
            End Try
          End If
        Case 2
          strName = ""
        Case 3
          strName = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandC1.rpt"
        Case 4
          strName = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandC3.rpt"
        Case 5
          strName = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandC5.rpt"
        Case 6
          strName = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCP1.rpt"
        Case 7
          strName = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCP3.rpt"
        Case 8
          strName = ""
        Case 9
          strName = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCH1.rpt"
        Case 10
          strName = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCH3.rpt"
        Case 11
          strName = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCH5.rpt"
        Case 12
          strName = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCPH1.rpt"
        Case 13
          strName = "C:\DraraFen\Letters\Scheduled Letters\SrptDemandCPH3.rpt"
        Case 14
          strName = ""
        Case 15
          strName = ""
        Case 16
          strName = "C:\DraraFen\Letters\California\SrptCADemandC1.rpt"
        Case 17
          strName = "C:\DraraFen\Letters\California\SrptCADemandCH1.rpt"
      End Select
      ' For entry 1 this is the browsed full path, or empty after a cancel; an empty path also
      ' clears the combo box text so no entry appears chosen.
      txtPathC1.Text = Trim(strName)
      If txtPathC1.Text = "" Then sender.text = ""
      SetToolTip()
    End If
  End Sub

  ''' <summary>
  ''' Works like CboC1_SelectedIndexChanged, but takes each entry's path from m_strCollectionPath,
  ''' indexed from 1, and only the first entry browses.
  ''' </summary>
  Private Sub CboC2_SelectedIndexChanged(sender As Object,
                                         e As EventArgs) Handles cboC2.SelectedIndexChanged
    Dim strName, strMailMerge As String
    If m_shoFirstThrough = 0 Then Exit Sub
    If sender.Text = "" Then
      txtPathC2.Text = ""
      SetToolTip()
    Else
      strName = ""
      chkOtherC2.Enabled = True
      chkPerfC2.Enabled = True
      rdoRegC2.Enabled = True
      chkScheduledC2.Checked = False
      ' The table path is shown first and is replaced below if the user browses to a document.
      txtPathC2.Text = m_strCollectionPath(sender.SelectedIndex + 1)
      If sender.selectedindex = 0 Then
        ' Set dialog box properties.
        OpenFileDialog1.InitialDirectory = p_strInitialDirectoryLetters
        OpenFileDialog1.Title = "Select a File"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Word Documents (*.doc;*.docx;*.odt)|*.doc;*.docx;*.odt"
        OpenFileDialog1.FilterIndex = 1
        'Display dialog box to allow user browse to file.
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
          strName = OpenFileDialog1.FileName
        End If
        If strName > "" Then
          chkOtherC2.Checked = True
          chkOtherC2.Enabled = False
          chkPerfC2.Enabled = False
          rdoRegC2.Enabled = False
          strMailMerge = strName
          Do
            strMailMerge = Trim(Microsoft.VisualBasic.Right(strMailMerge, Len(strMailMerge) - InStr(strMailMerge,
                                                                                                    "\")))
          Loop Until InStr(strMailMerge, "\") = 0
          p_strInitialDirectoryLetters = Microsoft.VisualBasic.Left(strName, Len(strName) - Len(strMailMerge))
          chkScheduledC2.Checked = True
          txtPathC2.Text = strName
          MsgBox("Make sure to mail merge your word document to the 'Get Collection Letter 02' query in the QueryDB.mdb database located at: C:\DraraFen\",
                 MsgBoxStyle.Information)
          Try
            System.Diagnostics.Process.Start(strName)
            m_strObjectName = sender.name
            m_strLetterName = strMailMerge
            ' NeedEnvelope1C is reused here; it reads this combo box's letter number from the end
            ' of its Name.
            NeedEnvelope1C()
          Catch myException As Exception
            MsgBox("Unable to open mail merge document located at: " & strName, MsgBoxStyle.Critical)
          End Try
        Else
          ' Cancelling the dialog clears both the combo text and the path taken from the table
          ' above.
          sender.Text = ""
          txtPathC2.Text = ""
        End If
      End If
      SetToolTip()
    End If
  End Sub
End Class
