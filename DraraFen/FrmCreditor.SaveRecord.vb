' Saves the creditor shown on the form back to the database, or only releases its open marker when
' nothing was edited, and does neither while another user holds the lock. For an edited record it
' builds phonetic keys for the primary last and first names, creates the row first when the record
' is new, doubles apostrophes in the text fields, and sends one UPDATE built from the form
' controls. Each statement is stored in m_strSQL, with the current source line in m_strErrorLine,
' just before the WriteOnline, WriteData, WriteDataM, WriteDataW, ReadData or ReadDataM call that
' follows it. The new-record insert, the main UPDATE and each LetterTable update are followed by a
' refresh of DranoRenRI rows, one per online user. LetterTable rows tied to this creditor through
' the form's list receive the new mailing details.
Partial Public Class FrmCreditor
  Inherits System.Windows.Forms.Form

    Private Sub SaveRecord()

    ' A value of 1 means another user has the record open. The name in m_strWhoOpened is shown and
    ' nothing is written, not even the WhoOpened reset below, and the cursor is left as it is.
    If m_shoIsLocked = 1 Then
      MsgBox("This record is locked by: " & m_strWhoOpened & "   You will not be able to save any changes.", MsgBoxStyle.Critical)
      Return
    End If

    ' These are the four-character phonetic keys for the primary last and first names. They stay
    ' empty unless the record was changed, and are written to SoundExLast and SoundExFirst.
    Dim strSoundEx1 As String = ""
    Dim strSoundEx2 As String = ""

    ' Scratch holder for whichever text is being processed: first the two names, then each field
    ' before its apostrophes are doubled.
    Dim strName As String = ""

    ' strCSQL is rebuilt from scratch for each statement and then copied into m_strSQL.
    Dim strCSQL As String

    ' This branch covers a record that is unlocked, already saved (p_strFindIDNumber is non-empty)
    ' and unedited; only the WhoOpened marker is cleared, through WriteOnline. An edited record
    ' skips this because the main UPDATE below also sets WhoOpened to an empty string.
    If m_shoIsLocked = 0 And p_strFindIDNumber > "" And m_shoCreditorChanged = 0 Then
      'reset WhoOpened
      strCSQL = "UPDATE Creditors SET WhoOpened = ''"
      strCSQL = strCSQL & " WHERE IdNumber = '" & p_strFindIDNumber & "'"
      strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
      ' GetFileLineNumber gives the source line of this statement when debugging symbols are
      ' present, and 0 otherwise. The same pattern precedes every database call in this method.
      m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
      m_strSQL = strCSQL
      WriteOnline()
    End If

    ' Everything from here to the end runs only for an edited record: phonetic keys, optional
    ' creation of the row, field escaping, the main UPDATE, sync rows and the client letter
    ' updates.
    If m_shoCreditorChanged = 1 Then

      ' strSex is a general scratch string. It first builds the phonetic key, then collects each
      ' escaped field.
      Dim strChar As String
      Dim strLastChar As String
      Dim lngConCount As Long
      Dim lngX As Long
      Dim strSex As String
      Dim lngRecNo As Long
      ' Each xx variable holds its control's text with every apostrophe doubled, ready to sit
      ' between single quotes in the SQL below.
      Dim strCreditorsIDNamexx As String
      Dim strOtherxx As String
      Dim strLocationxx As String
      Dim strEstValuexx As String
      Dim strLastContactCxx As String
      Dim strNextContactxx As String
      Dim strDebtTypexx As String
      Dim strWebsitexx As String
      Dim strWorkAddressxx As String
      Dim strStatexx As String
      Dim strSourcexx As String
      Dim strRecoveryFeexx As String
      Dim strNotesxx As String
      Dim strAltEmailxx As String
      Dim strDesc1xx As String
      Dim strDesc2xx As String
      Dim strDesc3xx As String
      Dim strDesc4xx As String
      Dim strC_CreditorsIDNamexx As String
      Dim strC_PrimaryLastNamexx As String
      Dim strC_PrimaryFirstNamexx As String
      Dim strC_PrimaryMailnamexx As String
      Dim strC_PrimaryMailname2xx As String
      Dim strC_PrimaryEmailxx As String
      Dim strC_PrimaryPhone1xx As String
      Dim strC_PrimaryPhone2xx As String
      Dim strC_PrimaryAddress1xx As String
      Dim strC_PrimaryAddress2xx As String
      Dim strC_PrimaryCityxx As String
      Dim strC_PrimaryStatexx As String
      Dim strC_PrimaryZipxx As String
      Dim strC_PrimarySSNxx As String
      Dim strTableName As String
      Dim strIDNumber As String

      ' Pass 1 encodes the primary last name into strSoundEx1; pass 2 encodes the first name into
      ' strSoundEx2.
      For lngConCount = 1 To 2

        strLastChar = ""

        If lngConCount = 1 Then strName = UCase(Trim(txtC_PrimaryLastName.Text))

        If lngConCount = 2 Then strName = UCase(Trim(txtC_PrimaryFirstName.Text))

        ' The key keeps the first letter as it is and encodes only the letters after it.
        strSex = Strings.Left(strName, 1)

        If Len(strName) > 1 Then
          For lngX = 2 To Len(strName)
            strChar = Mid(strName, lngX, 1)
            ' A letter equal to the one just before it is skipped, so doubled letters count once.
            ' Vowels and letters such as H, W and Y add no digit but still become the previous
            ' letter, so BOB encodes its second B as 1 and gives B1.
            If strChar <> strLastChar Then
              ' Letters map to digits 1 to 6 by group. Any character not listed, including digits,
              ' spaces and punctuation, adds nothing.
              If strChar = "B" Or strChar = "P" Or strChar = "F" Or strChar = "V" Then strSex = strSex & "1"
              If strChar = "C" Or strChar = "S" Or strChar = "G" Or strChar = "J" Then strSex = strSex & "2"
              If strChar = "K" Or strChar = "Q" Or strChar = "X" Or strChar = "Z" Then strSex = strSex & "2"
              If strChar = "D" Or strChar = "T" Then strSex = strSex & "3"
              If strChar = "L" Then strSex = strSex & "4"
              If strChar = "M" Or strChar = "N" Then strSex = strSex & "5"
              If strChar = "R" Then strSex = strSex & "6"
            End If
            strLastChar = strChar
          Next lngX
        End If

        ' Padding with zeros and cutting to four characters gives a fixed-length key. SMITH gives
        ' S, then 5 for M and 3 for T, so S53 becomes S530. LLOYD gives L3, so L300. An empty name
        ' gives 0000, and codes longer than four characters are cut after the third digit.
        strSex = strSex & "0000"

        strSex = Strings.Left(strSex, 4)
        If lngConCount = 1 Then strSoundEx1 = strSex
        If lngConCount = 2 Then strSoundEx2 = strSex

      Next lngConCount

      ' For a new record, a bare row must exist before the UPDATE further down, which targets it
      ' by ID.
      If m_shoIsNew = 1 Then
        ' The ID used for the insert and the sync rows is read from m_strNewIDNumber after this
        ' call.
        NewIDNumber()
        'create the new blank Creditors record
        strCSQL = "INSERT INTO creditors (idnumber, CreditorID, CreditorID2, RecordStamp, OnlineID"
        strCSQL = strCSQL & ") VALUES ("
        strCSQL = strCSQL & "'" & m_strNewIDNumber & "'"
        strCSQL = strCSQL & ", '" & m_strNewIDNumber & "'"
        strCSQL = strCSQL & ", '" & m_strNewIDNumber & "'"
        strCSQL = strCSQL & ", '" & Now.ToUniversalTime & "'"
        strCSQL = strCSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strCSQL
        WriteData()

        'Insert Sync Record
        strTableName = "Creditors"
        strIDNumber = m_strNewIDNumber
        ' Untagged DranoRenRI rows for this record and table are removed first, so the inserts
        ' below leave a single row per user; tagged rows are kept.
        strCSQL = "DELETE FROM DranoRenRI"
        strCSQL = strCSQL & " WHERE RecordID = '" & strIDNumber & "'"
        strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strCSQL = strCSQL & " AND WhichTable = '" & strTableName & "'"
        strCSQL = strCSQL & " AND (Tagged = '' OR Tagged IS NULL);"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strCSQL
        WriteData()
        Dim shoUserCount As Short
        ' Adds one row per online user of the current database, indices 1 to p_shoOnlineUsers.
        ' With a count of zero, no row is added.
        For shoUserCount = 1 To p_shoOnlineUsers(p_shoDataBase)
          strCSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
          strCSQL = strCSQL & ") VALUES ("
          strCSQL = strCSQL & "'" & strIDNumber & "'"
          strCSQL = strCSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
          strCSQL = strCSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUserCount) & "'"
          strCSQL = strCSQL & ", '" & strTableName & "'"
          strCSQL = strCSQL & ");"
          m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
          m_strSQL = strCSQL
          WriteData()
        Next

        ' From here on the new record is addressed through p_strFindIDNumber, like an existing
        ' one.
        p_strFindIDNumber = m_strNewIDNumber
      End If

      ' The wait cursor is set only on this edited path. The reset at the end runs for every path
      ' that gets past the lock check.
      System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

      ' Unlike every other field, the original name is not trimmed. It keeps the text the record
      ' was loaded under and is used below to find the client letters stored under the old name.
      strName = txtOriginalIDName.Text
      strCreditorsIDNamexx = strName
      ' Apostrophe doubling rebuilds the text one character at a time, adding an extra apostrophe
      ' before each one, so O'Neil becomes O''Neil. Text without an apostrophe is used as it is.
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strCreditorsIDNamexx = strSex
      End If

      strName = Trim(txtLocation.Text)
      strLocationxx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strLocationxx = strSex
      End If

      strName = Trim(txtEstValue.Text)
      strEstValuexx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strEstValuexx = strSex
      End If

      strName = Trim(txtLastContact.Text)
      strLastContactCxx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strLastContactCxx = strSex
      End If

      strName = Trim(txtNextContact.Text)
      strNextContactxx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strNextContactxx = strSex
      End If

      strName = Trim(txtDebtType.Text)
      strDebtTypexx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strDebtTypexx = strSex
      End If

      strName = Trim(txtWebsite.Text)
      strWebsitexx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strWebsitexx = strSex
      End If

      strName = Trim(txtWorkAddress.Text)
      strWorkAddressxx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strWorkAddressxx = strSex
      End If

      strName = Trim(txtState.Text)
      strStatexx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strStatexx = strSex
      End If

      strName = Trim(txtSource.Text)
      strSourcexx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strSourcexx = strSex
      End If

      strName = Trim(txtRecoveryFee.Text)
      strRecoveryFeexx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strRecoveryFeexx = strSex
      End If

      ' A lead takes its notes from txtNotes1, and any other record from txtNotes. Only one of the
      ' two is saved into Notes.
      If chkIsLead.Checked = True Then
        strName = Trim(txtNotes1.Text)
      Else
        strName = Trim(txtNotes.Text)
      End If
      strNotesxx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strNotesxx = strSex
      End If

      strName = Trim(txtAltEmail.Text)
      strAltEmailxx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strAltEmailxx = strSex
      End If

      strName = Trim(txtDesc1.Text)
      strDesc1xx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strDesc1xx = strSex
      End If

      strName = Trim(txtDesc2.Text)
      strDesc2xx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strDesc2xx = strSex
      End If

      strName = Trim(txtDesc3.Text)
      strDesc3xx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strDesc3xx = strSex
      End If

      strName = Trim(txtDesc4.Text)
      strDesc4xx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strDesc4xx = strSex
      End If

      strName = Trim(txtCreditorOther.Text)
      strOtherxx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strOtherxx = strSex
      End If

      ' An empty or blank name is replaced with UnNamed Creditor in the text box itself, so the
      ' form shows the name that is saved.
      If Trim(txtC_CreditorsIDName.Text) = "" Then
        txtC_CreditorsIDName.Text = "UnNamed Creditor"
      End If

      strName = Trim(txtC_CreditorsIDName.Text)
      strC_CreditorsIDNamexx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_CreditorsIDNamexx = strSex
      End If

      ' These primary contact fields are escaped once here and reused both in the Creditors UPDATE
      ' and in the LetterTable updates.
      strName = Trim(txtC_PrimaryLastName.Text)
      strC_PrimaryLastNamexx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryLastNamexx = strSex
      End If

      strName = Trim(txtC_PrimaryFirstName.Text)
      strC_PrimaryFirstNamexx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryFirstNamexx = strSex
      End If

      strName = Trim(txtC_PrimaryMailname.Text)
      strC_PrimaryMailnamexx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryMailnamexx = strSex
      End If

      strName = Trim(txtC_PrimaryMailname2.Text)
      strC_PrimaryMailname2xx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryMailname2xx = strSex
      End If

      strName = Trim(txtC_PrimaryEmail.Text)
      strC_PrimaryEmailxx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryEmailxx = strSex
      End If

      strName = Trim(txtC_PrimaryPhone1.Text)
      strC_PrimaryPhone1xx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryPhone1xx = strSex
      End If

      strName = Trim(txtC_PrimaryPhone2.Text)
      strC_PrimaryPhone2xx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryPhone2xx = strSex
      End If

      strName = Trim(txtC_PrimaryAddress1.Text)
      strC_PrimaryAddress1xx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryAddress1xx = strSex
      End If

      strName = Trim(txtC_PrimaryAddress2.Text)
      strC_PrimaryAddress2xx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryAddress2xx = strSex
      End If

      strName = Trim(txtC_PrimaryCity.Text)
      strC_PrimaryCityxx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryCityxx = strSex
      End If

      strName = Trim(txtC_PrimaryState.Text)
      strC_PrimaryStatexx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryStatexx = strSex
      End If

      strName = Trim(txtC_PrimaryZip.Text)
      strC_PrimaryZipxx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimaryZipxx = strSex
      End If

      strName = Trim(txtC_PrimarySSN.Text)
      strC_PrimarySSNxx = strName
      If InStr(strName, "'") > 0 Then
        strSex = ""
        For lngX = 1 To Len(strName)
          strChar = Mid(strName, lngX, 1)
          If strChar = "'" Then strSex = strSex & "'"
          strSex = strSex & strChar
        Next lngX
        strC_PrimarySSNxx = strSex
      End If

      ' A marked record must also have a row in the database reached by ReadDataM and WriteDataM;
      ' otherwise the UPDATE sent there below would match no row.
      If chkMarked.Checked = True Then
        'make sure the record is in the marked database
        strCSQL = "SELECT Marked FROM Creditors WHERE IdNumber = '" & p_strFindIDNumber & "'"
        strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strCSQL
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        ReadDataM()
        'if no record was found, add a record
        If m_recSelectM.Rows.Count = 0 Then
          'create the new blank Creditors record
          strCSQL = "INSERT INTO creditors (idnumber,"
          strCSQL = strCSQL & " OnlineID) VALUES ("
          strCSQL = strCSQL & "'" & p_strFindIDNumber & "'"
          strCSQL = strCSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"
          m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
          m_strSQL = strCSQL
          WriteDataM()
        End If
      End If

      ' Check box and radio button states are concatenated as True or False without quotes. Text
      ' fields use their escaped copies, while DOB, username and cpassword are escaped inline with
      ' Replace.
      strCSQL = "UPDATE Creditors SET"
      strCSQL = strCSQL & " Active_Creditor = " & chkActiveCreditor.Checked
      strCSQL = strCSQL & ", NoUpdates = " & rdoNoUpdates.Checked
      strCSQL = strCSQL & ", MonthlyUpdates = " & rdoMonthlyUpdates.Checked
      strCSQL = strCSQL & ", QuarterlyUpdates = " & rdoQuarterlyUpdates.Checked
      strCSQL = strCSQL & ", BiAnnualUpdates = " & rdoBiAnnualUpdates.Checked
      strCSQL = strCSQL & ", AnnualUpdates = " & rdoAnnualUpdates.Checked
      strCSQL = strCSQL & ", Marked = " & chkMarked.Checked
      strCSQL = strCSQL & ", Other = '" & strOtherxx & "'"
      strCSQL = strCSQL & ", Location = '" & strLocationxx & "'"
      strCSQL = strCSQL & ", EstValue = '" & strEstValuexx & "'"
      strCSQL = strCSQL & ", LastContactC = '" & strLastContactCxx & "'"
      strCSQL = strCSQL & ", NextContact = '" & strNextContactxx & "'"
      strCSQL = strCSQL & ", DebtType = '" & strDebtTypexx & "'"
      strCSQL = strCSQL & ", Website = '" & strWebsitexx & "'"
      strCSQL = strCSQL & ", WorkAddress = '" & strWorkAddressxx & "'"
      strCSQL = strCSQL & ", State = '" & strStatexx & "'"
      strCSQL = strCSQL & ", Source = '" & strSourcexx & "'"
      strCSQL = strCSQL & ", RecoveryFee = '" & strRecoveryFeexx & "'"
      strCSQL = strCSQL & ", Notes = '" & strNotesxx & "'"
      strCSQL = strCSQL & ", AltEmail = '" & strAltEmailxx & "'"
      strCSQL = strCSQL & ", Desc1 = '" & strDesc1xx & "'"
      strCSQL = strCSQL & ", Desc2 = '" & strDesc2xx & "'"
      strCSQL = strCSQL & ", Desc3 = '" & strDesc3xx & "'"
      strCSQL = strCSQL & ", Desc4 = '" & strDesc4xx & "'"
      strCSQL = strCSQL & ", Done1 = " & chkDone1.Checked
      strCSQL = strCSQL & ", Done2 = " & chkDone2.Checked
      strCSQL = strCSQL & ", Done3 = " & chkDone3.Checked
      strCSQL = strCSQL & ", Done4 = " & chkDone4.Checked
      strCSQL = strCSQL & ", IsLead = " & chkIsLead.Checked
      strCSQL = strCSQL & ", C_CreditorsIDName = '" & strC_CreditorsIDNamexx & "'"
      strCSQL = strCSQL & ", C_PrimaryLastName = '" & strC_PrimaryLastNamexx & "'"
      strCSQL = strCSQL & ", C_PrimaryFirstName = '" & strC_PrimaryFirstNamexx & "'"
      strCSQL = strCSQL & ", C_PrimaryMailname = '" & strC_PrimaryMailnamexx & "'"
      strCSQL = strCSQL & ", C_PrimaryMailname2 = '" & strC_PrimaryMailname2xx & "'"
      strCSQL = strCSQL & ", C_PrimaryEmail = '" & strC_PrimaryEmailxx & "'"
      strCSQL = strCSQL & ", C_PrimaryPhone1 = '" & strC_PrimaryPhone1xx & "'"
      strCSQL = strCSQL & ", C_PrimaryPhone2 = '" & strC_PrimaryPhone2xx & "'"
      strCSQL = strCSQL & ", C_PrimaryAddress1 = '" & strC_PrimaryAddress1xx & "'"
      strCSQL = strCSQL & ", C_PrimaryAddress2 = '" & strC_PrimaryAddress2xx & "'"
      strCSQL = strCSQL & ", C_PrimaryCity = '" & strC_PrimaryCityxx & "'"
      strCSQL = strCSQL & ", C_PrimaryState = '" & strC_PrimaryStatexx & "'"
      strCSQL = strCSQL & ", C_PrimaryZip = '" & strC_PrimaryZipxx & "'"
      strCSQL = strCSQL & ", C_PrimarySSN = '" & strC_PrimarySSNxx & "'"
      strCSQL = strCSQL & ", C_PrimaryDOB = '" & txtC_PrimaryDOB.Text.Replace("'", "''") & "'"
      strCSQL = strCSQL & ", SoundExLast = '" & strSoundEx1 & "'"
      strCSQL = strCSQL & ", SoundExFirst = '" & strSoundEx2 & "'"
      strCSQL = strCSQL & ", username = '" & txtUserName.Text.Replace("'", "''") & "'"
      strCSQL = strCSQL & ", cpassword = '" & txtCPassword.Text.Replace("'", "''") & "'"
      strCSQL = strCSQL & ", UpLow = " & chkUpLow.Checked
      ' Clearing WhoOpened here releases the record as part of the save. RecordStamp is rewritten
      ' with the current UTC time as text.
      strCSQL = strCSQL & ", WhoOpened = ''"
      strCSQL = strCSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
      strCSQL = strCSQL & " WHERE IdNumber = '" & p_strFindIDNumber & "'"
      strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
      m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
      m_strSQL = strCSQL
      ' The same UPDATE is sent three times, through WriteDataM, WriteDataW and WriteData.
      ' m_strSQL is set again before each call even though the statement does not change.
      WriteDataM()
      m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
      m_strSQL = strCSQL
      WriteDataW()
      m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
      m_strSQL = strCSQL
      WriteData()
      'InsertSyncUpdate
      strTableName = "Creditors"
      strIDNumber = p_strFindIDNumber
      ' This repeats the sync refresh, now for the updated Creditors row. A new record therefore
      ' gets its sync rows twice, and the second set replaces the untagged first set.
      strCSQL = "DELETE FROM DranoRenRI"
      strCSQL = strCSQL & " WHERE RecordID = '" & strIDNumber & "'"
      strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
      strCSQL = strCSQL & " AND WhichTable = '" & strTableName & "'"
      strCSQL = strCSQL & " AND (Tagged = '' OR Tagged IS NULL);"
      m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
      m_strSQL = strCSQL
      WriteData()
      Dim shoUserCount1 As Short
      For shoUserCount1 = 1 To p_shoOnlineUsers(p_shoDataBase)
        strCSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
        strCSQL = strCSQL & ") VALUES ("
        strCSQL = strCSQL & "'" & strIDNumber & "'"
        strCSQL = strCSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
        strCSQL = strCSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUserCount1) & "'"
        strCSQL = strCSQL & ", '" & strTableName & "'"
        strCSQL = strCSQL & ");"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strCSQL
        WriteData()
      Next
      'update all the client records with this creditor information----------------------------------------------------------------------------------------------

      Dim strCreditorID As String
      ' Items are read with a zero-based index, so the counter runs from 1 to Count and subtracts
      ' one. An empty list skips this whole section.
      For lngRecNo = 1 To lstCreditorMainList.Items.Count
        'get the original creditor name of the multi record
        strCreditorID = lstCreditorMainList.Items.Item(lngRecNo - 1).ToString
        ' Only items that do not contain the marker text are processed; the others are left alone.
        If InStr(strCreditorID, "#gomerisagoodboy") = 0 Then
          'this is a multi creditor
          Do
            ' Each pass drops everything up to and including the first #, so Acme#Smith#12345
            ' becomes Smith#12345 and then 12345. The body runs once even when there is no #,
            ' which leaves the text unchanged.
            strCreditorID = Strings.Right(strCreditorID, Len(strCreditorID) - InStr(strCreditorID, "#"))
          Loop While InStr(strCreditorID, "#") <> 0
          'strCreditorID is now the account number of the multi creditor
          strCSQL = "SELECT RecordID FROM LetterTable"
          strCSQL = strCSQL & " WHERE Type = 'S'"
          strCSQL = strCSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
          ' The account number is escaped inline, while the name uses the copy escaped earlier.
          strCSQL = strCSQL & " AND AccountNumber = '" & strCreditorID.Replace("'", "''") & "'"
          strCSQL = strCSQL & " AND CreditorName = '" & strCreditorsIDNamexx & "'"
          strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
          m_strSQL = strCSQL
          m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
          ' m_strWhichRead is set to 1 before ReadData, and the results are then read from
          ' m_recSelect1.
          m_strWhichRead = "1"
          ReadData()
          If m_recSelect1.Rows.Count > 0 Then
            'update all of those records
            For lngX = 0 To m_recSelect1.Rows.Count - 1
              ' Each matched row gets the current mailing name, address and creditor name, a fresh
              ' UTC stamp, and its own DranoRenRI refresh under the LetterTable name.
              strIDNumber = Trim(m_recSelect1.Rows(lngX)("RecordID").ToString)
              strCSQL = "UPDATE LetterTable SET"
              strCSQL = strCSQL & " MailingName = '" & strC_PrimaryMailnamexx & "'"
              strCSQL = strCSQL & ", MailingName2 = '" & strC_PrimaryMailname2xx & "'"
              strCSQL = strCSQL & ", Address = '" & strC_PrimaryAddress1xx & "'"
              strCSQL = strCSQL & ", Address2 = '" & strC_PrimaryAddress2xx & "'"
              strCSQL = strCSQL & ", City = '" & strC_PrimaryCityxx & "'"
              strCSQL = strCSQL & ", State = '" & strC_PrimaryStatexx & "'"
              strCSQL = strCSQL & ", Zip = '" & strC_PrimaryZipxx & "'"
              strCSQL = strCSQL & ", CreditorName = '" & strC_CreditorsIDNamexx & "'"
              strCSQL = strCSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
              strCSQL = strCSQL & " WHERE RecordID = '" & strIDNumber & "'"
              strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
              m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
              m_strSQL = strCSQL
              WriteData()
              ' strTableName switches to LetterTable here and keeps that value for the rest of the
              ' loop.
              strTableName = "LetterTable"

              'do DranoRen
              strCSQL = "DELETE FROM DranoRenRI"
              strCSQL = strCSQL & " WHERE RecordID = '" & strIDNumber & "'"
              strCSQL = strCSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
              strCSQL = strCSQL & " AND WhichTable = '" & strTableName & "'"
              strCSQL = strCSQL & " AND (Tagged = '' OR Tagged IS NULL);"
              m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
              m_strSQL = strCSQL
              WriteData()
              Dim shoUserCount2 As Short
              ' As for the creditor row, this adds one sync row per online user for this letter.
              For shoUserCount2 = 1 To p_shoOnlineUsers(p_shoDataBase)
                strCSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                strCSQL = strCSQL & ") VALUES ("
                strCSQL = strCSQL & "'" & strIDNumber & "'"
                strCSQL = strCSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                strCSQL = strCSQL & ", '" & p_strOnlineUsers(p_shoDataBase, shoUserCount2) & "'"
                strCSQL = strCSQL & ", '" & strTableName & "'"
                strCSQL = strCSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strCSQL
                WriteData()
              Next
            Next lngX
          End If
        End If
      Next lngRecNo
    End If

    ' Restores the normal cursor whether or not anything was saved; the locked path returns before
    ' reaching it.
    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

  End Sub

End Class
