' Saves the thirty user-defined text fields of the account shown on the form, spreading one save
' across several tables and write routines. It first stamps a new history date on DefinedFields,
' adds a local history row and one DefinedFieldsH row per online user, then deletes the account's
' DefinedFields row through WriteDataM. The thirty box values are trimmed and quote-doubled once,
' then sent out by four UPDATE statements and a final INSERT that recreates the deleted row. Every
' statement goes to its Write routine through m_strSQL, with m_strErrorLine set to the current
' source line first, so both fields must be set before each call.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Call after the boxes hold the values to keep; on a normal return m_shoUserDefinedChanged is
    ''' 0, while an early exit on the lock flag sends no statement and leaves that flag untouched.
    ''' </summary>
    Private Sub SaveUserDefined()
        ' When m_shoIsLockedJ is 1 the whole save is skipped, so no table receives any update,
        ' insert or delete.
        If m_shoIsLockedJ = 1 Then
            Exit Sub
        End If

        Dim l_strSQL As String
        l_strSQL = ""

        Dim l_datHistoryDate As DateTime
        ' One UTC timestamp is taken here and reused in every HistoryDate value and filter below,
        ' so the rows stamped in the first loop and the UPDATE filters in the second loop match on
        ' the same text.
        l_datHistoryDate = Now.ToUniversalTime
        ' Trim$ turns the date into text by the current culture, the same conversion that string
        ' concatenation applies in the SQL below, so m_strDefinedFieldsRestoreID holds the same
        ' HistoryDate text that is written to the tables.
        m_strDefinedFieldsRestoreID = Trim$(l_datHistoryDate)

        ' x drives both phase loops and also serves as the character index while escaping each
        ' box; the escaping runs only after the Do loop has ended, so moving it inside that loop
        ' would corrupt the phase counter.
        Dim x As Long

        Dim l_strTextArray As String
        Dim l_strChar As String
        Dim l_strNewText As String

        Dim l_strUserDefined1 As String
        Dim l_strUserDefined2 As String
        Dim l_strUserDefined3 As String
        Dim l_strUserDefined4 As String
        Dim l_strUserDefined5 As String
        Dim l_strUserDefined6 As String
        Dim l_strUserDefined7 As String
        Dim l_strUserDefined8 As String
        Dim l_strUserDefined9 As String
        Dim l_strUserDefined10 As String

        Dim l_strUserDefined11 As String
        Dim l_strUserDefined12 As String
        Dim l_strUserDefined13 As String
        Dim l_strUserDefined14 As String
        Dim l_strUserDefined15 As String
        Dim l_strUserDefined16 As String
        Dim l_strUserDefined17 As String
        Dim l_strUserDefined18 As String
        Dim l_strUserDefined19 As String
        Dim l_strUserDefined20 As String

        Dim l_strUserDefined21 As String
        Dim l_strUserDefined22 As String
        Dim l_strUserDefined23 As String
        Dim l_strUserDefined24 As String
        Dim l_strUserDefined25 As String
        Dim l_strUserDefined26 As String
        Dim l_strUserDefined27 As String
        Dim l_strUserDefined28 As String
        Dim l_strUserDefined29 As String
        Dim l_strUserDefined30 As String
        ' l_shoSaveIt starts at 1 in the principal branch and drops to 0 when the account prefix
        ' or the county is on an excluded list; only a value still at 1 fills the two signature
        ' fields.
        Dim l_shoSaveIt As Short
        Dim l_strArray1 As String
        Dim l_shoCounter1 As Short
        Dim l_shoCounter2 As Short

        ' The phase loop runs x = 1, 2, 3 once each, in order; each pass writes the new history
        ' date to a different destination.
        x = 1
        Do Until x > 3
            Select Case x
                Case Is = 1
                    ' Restamps HistoryDate on the account's existing DefinedFields row for this
                    ' OnlineID; the first UPDATE in the later loop filters on this same value, so
                    ' it finds that row only if this step took effect.
                    l_strSQL = "UPDATE DefinedFields SET HistoryDate = '" & l_datHistoryDate & "'"
                    l_strSQL = l_strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"
                    ' Every statement in this method is limited to p_strOnlineID at index
                    ' p_shoDataBase, so rows for the same account under other online IDs are left
                    ' alone.
                    l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    ' GetFileLineNumber reports the line of the current frame, or 0 when no debug
                    ' symbols are available; it is stored in m_strErrorLine just before the write
                    ' call.
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteData()

                Case Is = 2
                    'Changed this to a simple insert - a case where a condition in the past didn't hold a record for whatever reason
                    l_strSQL = "INSERT INTO DefinedFields ("
                    ' Only key columns and the history date are inserted here; the thirty fields
                    ' are filled by pass 2 of the later loop, which looks this row up by the same
                    ' HistoryDate.
                    l_strSQL = l_strSQL & "AccountNumber, HistoryDate, OnlineID"
                    l_strSQL = l_strSQL & ") VALUES ("
                    l_strSQL = l_strSQL & "'" & m_strAccountNumber & "'"
                    l_strSQL = l_strSQL & ", '" & l_datHistoryDate & "'"
                    l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                    l_strSQL = l_strSQL & ");"

                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    ' WriteLocalHistory receives this insert; no connection state is checked here,
                    ' unlike the M and W writes further down.
                    WriteLocalHistory()

                Case Is = 3
                    'Max on this should be how many users belong to any webID I am linked to
                    For l_shoCounter2 = 1 To p_shoOnlineUsers(p_shoDataBase)
                        l_strSQL = "INSERT INTO DefinedFieldsH ("
                        l_strSQL = l_strSQL & "AccountNumber, HistoryDate, OnlineID, WhoFor"
                        l_strSQL = l_strSQL & ") VALUES ("
                        l_strSQL = l_strSQL & "'" & m_strAccountNumber & "'"
                        l_strSQL = l_strSQL & ", '" & l_datHistoryDate & "'"
                        l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                        ' WhoFor changes per row, so each user gets a separate history row, all
                        ' sharing the account, OnlineID and HistoryDate.
                        l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, l_shoCounter2) & "'"
                        l_strSQL = l_strSQL & ");"

                        ' The row for the user equal to p_strCompanyID is built but never handed
                        ' on, so that user gets no history row; when p_shoStopWriteH is nonzero,
                        ' no row is written for any user.
                        If p_strOnlineUsers(p_shoDataBase, l_shoCounter2) <> p_strCompanyID Then
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = l_strSQL
                            If p_shoStopWriteH = 0 Then
                                ' WriteMain is also the routine pass 3 below uses, so the history
                                ' rows created here are the ones that pass later fills with field
                                ' values.
                                WriteMain()
                            End If
                        End If

                    Next

            End Select
            ' Advancing x at the end of the body gives exactly three passes; x is 4 when the Do
            ' loop exits.
            x = x + 1
        Loop

        'Now I need to delete the record from the current account so I can put the new one in
        l_strSQL = "DELETE FROM DefinedFields WHERE AccountNumber = '" & m_strAccountNumber & "'"
        ' This delete removes the account's row for this OnlineID through WriteDataM, and the
        ' INSERT at the end of the method recreates it with the saved values, so the two must stay
        ' paired.
        l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        ' The M connection is reopened only when it is Closed or Broken; other states, such as
        ' Open or Connecting, are left as they are before WriteDataM runs.
        If m_ConnectionM.State = System.Data.ConnectionState.Closed Or m_ConnectionM.State = System.Data.ConnectionState.Broken Then
            GetConnectionM()
        End If
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = l_strSQL
        WriteDataM()

        ' Each of the thirty blocks trims its box and doubles every single quote, Chr(39), so the
        ' value can sit inside a quoted SQL literal; for example, it's becomes it''s. Text with no
        ' quote, including empty text, is kept as trimmed.
        l_strTextArray = Trim$(txtUserDefined1.Text)
        l_strUserDefined1 = l_strTextArray
        ' InStr returns 0 when no quote is present, so the character-by-character rebuild is
        ' skipped for most values.
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            ' Len and Mid$ are 1-based, so x covers every character; each quote ends up doubled
            ' because the extra Chr(39) is appended before the character itself.
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined1 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined2.Text)
        l_strUserDefined2 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined2 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined3.Text)
        l_strUserDefined3 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined3 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined4.Text)
        l_strUserDefined4 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined4 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined5.Text)
        l_strUserDefined5 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined5 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined6.Text)
        l_strUserDefined6 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined6 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined7.Text)
        l_strUserDefined7 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined7 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined8.Text)
        l_strUserDefined8 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined8 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined9.Text)
        l_strUserDefined9 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined9 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined10.Text)
        l_strUserDefined10 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined10 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined11.Text)
        l_strUserDefined11 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined11 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined12.Text)
        l_strUserDefined12 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined12 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined13.Text)
        l_strUserDefined13 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined13 = l_strNewText
        End If

        ' Fields 14 and 15 read here may be cleared or replaced with signature values in pass 4
        ' below.
        l_strTextArray = Trim$(txtUserDefined14.Text)
        l_strUserDefined14 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined14 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined15.Text)
        l_strUserDefined15 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined15 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined16.Text)
        l_strUserDefined16 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined16 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined17.Text)
        l_strUserDefined17 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined17 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined18.Text)
        l_strUserDefined18 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined18 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined19.Text)
        l_strUserDefined19 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined19 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined20.Text)
        l_strUserDefined20 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined20 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined21.Text)
        l_strUserDefined21 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined21 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined22.Text)
        l_strUserDefined22 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined22 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined23.Text)
        l_strUserDefined23 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined23 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined24.Text)
        l_strUserDefined24 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined24 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined25.Text)
        l_strUserDefined25 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined25 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined26.Text)
        l_strUserDefined26 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined26 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined27.Text)
        l_strUserDefined27 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined27 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined28.Text)
        l_strUserDefined28 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined28 = l_strNewText
        End If

        l_strTextArray = Trim$(txtUserDefined29.Text)
        l_strUserDefined29 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined29 = l_strNewText
        End If

        ' Field 30 taken from the box can still be replaced in pass 4 when a principal ID is
        ' saving.
        l_strTextArray = Trim$(txtUserDefined30.Text)
        l_strUserDefined30 = l_strTextArray
        If InStr(l_strTextArray, Chr(39)) > 0 Then
            l_strNewText = ""
            For x = 1 To Len(l_strTextArray)
                l_strChar = Mid$(l_strTextArray, x, 1)
                If l_strChar = Chr(39) Then
                    l_strNewText = l_strNewText & Chr(39)
                End If
                l_strNewText = l_strNewText & l_strChar
            Next
            l_strUserDefined30 = l_strNewText
        End If

        ' Four UPDATE passes share one SET list, and the pass number picks the table, the
        ' HistoryDate filter and the write routine. Pass 4 runs last because it may alter fields
        ' 14, 15 and 30, and those altered values then also feed the final INSERT.
        For x = 1 To 4

            Select Case x
                Case Is = 1
                    ' Pass 1 targets, through WriteData, the DefinedFields row restamped in phase
                    ' 1.
                    l_strSQL = "UPDATE DefinedFields SET"

                Case Is = 2
                    ' Pass 2 targets the DefinedFields row inserted through WriteLocalHistory in
                    ' phase 2.
                    l_strSQL = "UPDATE DefinedFields SET"

                Case Is = 3
                    ' Pass 3 updates every DefinedFieldsH row stamped in phase 3 for this account
                    ' and OnlineID, because its filter does not include WhoFor.
                    l_strSQL = "UPDATE DefinedFieldsH SET"

                Case Is = 4
                    ' Pass 4 goes through WriteDataW with no HistoryDate condition, so it updates
                    ' the account's row for this OnlineID whatever its history date.
                    l_strSQL = "UPDATE DefinedFields SET"
                    'Now what if a principal wrote it, as if from Company
                    If p_strOnlineID(p_shoDataBase) = p_strHankID Or p_strOnlineID(p_shoDataBase) = p_strFensabexID Then
                        ' Field 30 starts at the default label and the checks below may replace
                        ' it; the result also carries into the final INSERT, because these
                        ' variables are not restored afterward.
                        l_strUserDefined30 = "Northwind Holdings, LLC dba Contoso Collections"
                        Dim l_shoMax1 As Short
                        Dim l_strList() As String
                        Dim l_datAA As DateTime
                        Dim l_datBB As DateTime
                        ' Date-based labels apply only when the agreement box has text; an empty
                        ' box keeps the default label. CDate throws on text it cannot read as a
                        ' date and nothing here catches it, so the save stops partway, after the
                        ' earlier passes have already been sent.
                        If txtAgreementReceived.Text > "" Then
                            l_datAA = CDate(txtAgreementReceived.Text)
                            l_datBB = CDate("1/1/2018")
                            ' The checks run from the later cutoff to the earlier one, so a date
                            ' before both cutoffs passes both tests and ends with the second
                            ' label, while a date between them keeps the first replacement.
                            If l_datAA < l_datBB Then
                                l_strUserDefined30 = "Contoso Collections"
                            End If
                            l_datBB = CDate("1/1/2017")
                            If l_datAA < l_datBB Then
                                l_strUserDefined30 = "Contoso Collections II"
                            End If
                            ' The prefix or county test runs last and restores the default label
                            ' over either date result; for example, an account starting 0602 with
                            ' an old agreement date still gets the default.
                            l_strArray1 = Strings.Left$(Trim$(m_strAccountNumber), 4)
                            If l_strArray1 = "0601" Or l_strArray1 = "0602" Or UCase(Trim$(txtCounty.Text)) = UCase("Montgomery County") Then
                                l_strUserDefined30 = "Northwind Holdings, LLC dba Contoso Collections"
                            End If
                        End If

                        ' Fields 14 and 15 are blanked for every principal save and get signatures
                        ' only if neither exclusion list below matches.
                        l_shoSaveIt = 1
                        l_strUserDefined14 = ""
                        l_strUserDefined15 = ""
                        'Account prefixes that are not signed off for Company
                        l_shoMax1 = 5
                        ' ReDim gives indices 0 to 5 and index 0 is never used; the county list
                        ' reuses slots 1 to 3, while slots 4 and 5 keep prefixes that its shorter
                        ' loop never reaches.
                        ReDim l_strList(l_shoMax1)
                        l_strList(1) = "0101"
                        l_strList(2) = "0601"
                        l_strList(3) = "0602"
                        l_strList(4) = "0501"
                        l_strList(5) = "0502"
                        ' The first four characters of the trimmed account number are compared
                        ' without regard to case; an account number shorter than four characters
                        ' gives a shorter prefix that cannot match any entry.
                        l_strArray1 = Strings.Left$(Trim$(m_strAccountNumber), 4)
                        For l_shoCounter1 = 1 To l_shoMax1
                            If UCase(l_strList(l_shoCounter1)) = UCase(l_strArray1) Then
                                l_shoSaveIt = 0
                            End If
                        Next
                        l_shoMax1 = 3
                        l_strList(1) = "Baltimore City"
                        l_strList(2) = "Montgomery County"
                        l_strList(3) = "Prince Georges County"
                        ' The county text is trimmed and compared upper-cased, so outer spaces and
                        ' letter case do not matter, but the inner spelling must match exactly.
                        l_strArray1 = Trim$(txtCounty.Text)
                        For l_shoCounter1 = 1 To l_shoMax1
                            If UCase(l_strList(l_shoCounter1)) = UCase(l_strArray1) Then
                                l_shoSaveIt = 0
                            End If
                        Next
                        ' Example: with a prefix not on the first list and a county not on the
                        ' second, l_shoSaveIt stays 1 and fields 14 and 15 take the two signature
                        ' values; a match on either list leaves them empty.
                        If l_shoSaveIt = 1 Then
                            'This is a principal signing off for Company
                            l_strUserDefined14 = p_strHankSignature
                            l_strUserDefined15 = p_strFensabexSignature
                        End If

                    End If
            End Select

            ' Every pass writes all thirty fields as escaped once above, so a quote typed in a box
            ' arrives here already doubled.
            l_strSQL = l_strSQL & " UserDefinedDF1 = '" & l_strUserDefined1 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF2 = '" & l_strUserDefined2 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF3 = '" & l_strUserDefined3 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF4 = '" & l_strUserDefined4 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF5 = '" & l_strUserDefined5 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF6 = '" & l_strUserDefined6 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF7 = '" & l_strUserDefined7 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF8 = '" & l_strUserDefined8 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF9 = '" & l_strUserDefined9 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF10 = '" & l_strUserDefined10 & "'"

            l_strSQL = l_strSQL & ", UserDefinedDF11 = '" & l_strUserDefined11 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF12 = '" & l_strUserDefined12 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF13 = '" & l_strUserDefined13 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF14 = '" & l_strUserDefined14 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF15 = '" & l_strUserDefined15 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF16 = '" & l_strUserDefined16 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF17 = '" & l_strUserDefined17 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF18 = '" & l_strUserDefined18 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF19 = '" & l_strUserDefined19 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF20 = '" & l_strUserDefined20 & "'"

            l_strSQL = l_strSQL & ", UserDefinedDF21 = '" & l_strUserDefined21 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF22 = '" & l_strUserDefined22 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF23 = '" & l_strUserDefined23 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF24 = '" & l_strUserDefined24 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF25 = '" & l_strUserDefined25 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF26 = '" & l_strUserDefined26 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF27 = '" & l_strUserDefined27 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF28 = '" & l_strUserDefined28 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF29 = '" & l_strUserDefined29 & "'"
            l_strSQL = l_strSQL & ", UserDefinedDF30 = '" & l_strUserDefined30 & "'"

            ' RecordStamp takes a fresh Now rather than l_datHistoryDate, so it can differ between
            ' passes and from the history date.
            l_strSQL = l_strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
            ' Only pass 3 sets Ready4Sync, so the flag lands only on the DefinedFieldsH rows.
            If x = 3 Then
                l_strSQL = l_strSQL & ", Ready4Sync = True"
            End If
            l_strSQL = l_strSQL & " WHERE AccountNumber = '" & m_strAccountNumber & "'"

            Select Case x
                Case Is = 1
                    ' For pass 1 the date literal form depends on per-database flags: Access-style
                    ' # delimiters when m_shoUseLO or p_shoUseLocalOnline is 1 for this database,
                    ' and quotes otherwise. Passes 2 and 3 always use # delimiters.
                    If m_shoUseLO(p_shoDataBase) = 1 Then
                        l_strSQL = l_strSQL & " AND HistoryDate = #" & l_datHistoryDate & "#"
                    Else
                        If p_shoUseLocalOnline(p_shoDataBase) = 1 Then
                            l_strSQL = l_strSQL & " AND HistoryDate = #" & l_datHistoryDate & "#"
                        Else
                            l_strSQL = l_strSQL & " AND HistoryDate = '" & l_datHistoryDate & "'"
                        End If
                    End If
                Case Is = 2
                    l_strSQL = l_strSQL & " AND HistoryDate = #" & l_datHistoryDate & "#"
                Case Is = 3
                    l_strSQL = l_strSQL & " AND HistoryDate = #" & l_datHistoryDate & "#"
                Case Is = 4

            End Select

            ' The OnlineID condition closes every pass, including pass 4, which has no date
            ' condition.
            l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

            Select Case x
                Case Is = 1
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteData()
                Case Is = 2
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteLocalHistory()
                Case Is = 3
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteMain()
                Case Is = 4
                    ' Only pass 4 checks the W connection, reopening it when it is Closed or
                    ' Broken, before WriteDataW runs.
                    If m_ConnectionW.State = System.Data.ConnectionState.Closed Or m_ConnectionW.State = System.Data.ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    WriteDataW()
            End Select

        Next

        'Repeat preliminary insert, just in case account was closed, purged from WebUpload\ClosedAccounts, but then re-opened in Add Account
        l_strSQL = "INSERT INTO DefinedFields ("
        ' This INSERT recreates the DefinedFields row removed by the earlier delete, carrying all
        ' thirty fields, including the pass 4 changes to fields 14, 15 and 30 when a principal ID
        ' saved. The statement supplies no HistoryDate.
        l_strSQL = l_strSQL & "UserDefinedDF1, UserDefinedDF2, UserDefinedDF3, UserDefinedDF4,"
        l_strSQL = l_strSQL & "UserDefinedDF5, UserDefinedDF6, UserDefinedDF7, UserDefinedDF8,"
        l_strSQL = l_strSQL & "UserDefinedDF9, UserDefinedDF10, UserDefinedDF11, UserDefinedDF12,"
        l_strSQL = l_strSQL & "UserDefinedDF13, UserDefinedDF14, UserDefinedDF15, UserDefinedDF16,"
        l_strSQL = l_strSQL & "UserDefinedDF17, UserDefinedDF18, UserDefinedDF19, UserDefinedDF20,"
        l_strSQL = l_strSQL & "UserDefinedDF21, UserDefinedDF22, UserDefinedDF23, UserDefinedDF24,"
        l_strSQL = l_strSQL & "UserDefinedDF25, UserDefinedDF26, UserDefinedDF27, UserDefinedDF28,"
        l_strSQL = l_strSQL & "UserDefinedDF29, UserDefinedDF30, AccountNumber, OnlineID"
        l_strSQL = l_strSQL & ") VALUES ("
        l_strSQL = l_strSQL & "'" & l_strUserDefined1 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined2 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined3 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined4 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined5 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined6 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined7 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined8 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined9 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined10 & "'"

        l_strSQL = l_strSQL & ", '" & l_strUserDefined11 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined12 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined13 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined14 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined15 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined16 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined17 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined18 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined19 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined20 & "'"

        l_strSQL = l_strSQL & ", '" & l_strUserDefined21 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined22 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined23 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined24 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined25 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined26 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined27 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined28 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined29 & "'"
        l_strSQL = l_strSQL & ", '" & l_strUserDefined30 & "'"
        ' The account number and OnlineID close the value list in the same order as the last two
        ' column names above; the two lists must stay aligned column for column.
        l_strSQL = l_strSQL & ", '" & m_strAccountNumber & "'"
        l_strSQL = l_strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "');"

        ' The M connection is checked again before this second WriteDataM call, just as before the
        ' delete.
        If m_ConnectionM.State = System.Data.ConnectionState.Closed Or m_ConnectionM.State = System.Data.ConnectionState.Broken Then
            GetConnectionM()
        End If
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = l_strSQL
        WriteDataM()

        ' Because the change flag is cleared last, it is reset only when every statement above was
        ' issued without an exception escaping this method.
        m_shoUserDefinedChanged = 0
    End Sub ' SaveUserDefined

End Class
