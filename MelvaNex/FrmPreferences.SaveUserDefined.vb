' Copies the label texts typed on the preferences form into one DefinedLabels row, then refreshes
' the per-user DranoRenRI entries that point at that row. SaveUserDefined trims 48 boxes (thirty
' numbered, ten D and eight G), doubles any single quote, and builds one UPDATE keyed by the
' current OnlineID. It then looks up that row's RecordID, deletes untagged DranoRenRI rows for it
' and inserts one row per online user. Each statement reaches WriteData or ReadData through
' m_strSQL, m_strErrorLine and m_strWhichRead. Those fields are set before each call, and the
' steps run in this order because later ones use the RecordID read after the update.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no parameters and returns nothing. Its inputs are the form's text boxes and the p_
    ''' arrays chosen by p_shoDataBase, and its only effects are the statements it runs. Nothing is
    ''' validated first, so an all-empty form still runs the update and writes '' into every label
    ''' column.
    ''' </summary>
    Private Sub SaveUserDefined()

        ' Receives the escaped text of txtUserDefined1, which is written to UserDefinedDL1. The
        ' later boxes put their results in strU2 through strG8 instead.
        Dim strX As String
        ' Scratch copy of the trimmed text of whichever box is being processed. Each block
        ' overwrites it, so one block's loop must finish before the next Trim.
        Dim strHold As String
        Dim strChr As String
        ' One-based character position for Mid, running from 1 to Len of the trimmed text. With
        ' empty text the loop body never runs.
        Dim lngPos As Long
        ' Reused for all four kinds of statement: the update, the RecordID select, the delete and
        ' each insert.
        Dim strSQL As String
        Dim strTable As String
        ' RecordID of the updated row as text, or empty when the lookup finds no row.
        Dim strThisRecord As String
        ' Counter for the per-user inserts, running from 1 to p_shoOnlineUsers for the current
        ' database slot.
        Dim intCount As Short

        ' Trim drops leading and trailing spaces, so "  Notes  " is stored as "Notes" and a box
        ' holding only spaces is stored as an empty string.
        strHold = Trim(txtUserDefined1.Text)
        strX = strHold
        ' InStr returns 0 when there is no quote, so the rebuild only happens when one is present.
        ' Otherwise the trimmed text is used unchanged, which is what the loop would produce
        ' anyway.
        If InStr(strHold, "'") > 0 Then
            ' Cleared so the loop builds the result from nothing; starting from the copy made just
            ' above would leave the text in twice.
            strX = ""
            ' Walks the text one character at a time, copying each into strX and emitting an extra
            ' quote before every quote. This lets the value sit inside the single quotes of the
            ' SQL literal below.
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    ' The added quote goes in front of the original one, doubling it: O'Brien
                    ' becomes O''Brien, and two adjacent quotes become four. The database reads
                    ' each pair back as one quote, so the stored value matches what was typed.
                    strX = strX & "'"
                End If
                strX = strX & strChr
            Next lngPos
        End If

        ' The same trim-and-double steps repeat for every remaining box, each into its own
        ' variable. Adding a box needs its own copy of this block and a matching SET clause below.
        strHold = Trim(txtUserDefined2.Text)
        Dim strU2 As String
        strU2 = strHold
        If InStr(strHold, "'") > 0 Then
            strU2 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU2 = strU2 & "'"
                End If
                strU2 = strU2 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined3.Text)
        Dim strU3 As String
        strU3 = strHold
        If InStr(strHold, "'") > 0 Then
            strU3 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU3 = strU3 & "'"
                End If
                strU3 = strU3 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined4.Text)
        Dim strU4 As String
        strU4 = strHold
        If InStr(strHold, "'") > 0 Then
            strU4 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU4 = strU4 & "'"
                End If
                strU4 = strU4 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined5.Text)
        Dim strU5 As String
        strU5 = strHold
        If InStr(strHold, "'") > 0 Then
            strU5 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU5 = strU5 & "'"
                End If
                strU5 = strU5 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined6.Text)
        Dim strU6 As String
        strU6 = strHold
        If InStr(strHold, "'") > 0 Then
            strU6 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU6 = strU6 & "'"
                End If
                strU6 = strU6 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined7.Text)
        Dim strU7 As String
        strU7 = strHold
        If InStr(strHold, "'") > 0 Then
            strU7 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU7 = strU7 & "'"
                End If
                strU7 = strU7 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined8.Text)
        Dim strU8 As String
        strU8 = strHold
        If InStr(strHold, "'") > 0 Then
            strU8 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU8 = strU8 & "'"
                End If
                strU8 = strU8 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined9.Text)
        Dim strU9 As String
        strU9 = strHold
        If InStr(strHold, "'") > 0 Then
            strU9 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU9 = strU9 & "'"
                End If
                strU9 = strU9 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined10.Text)
        Dim strU10 As String
        strU10 = strHold
        If InStr(strHold, "'") > 0 Then
            strU10 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU10 = strU10 & "'"
                End If
                strU10 = strU10 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined11.Text)
        Dim strU11 As String
        strU11 = strHold
        If InStr(strHold, "'") > 0 Then
            strU11 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU11 = strU11 & "'"
                End If
                strU11 = strU11 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined12.Text)
        Dim strU12 As String
        strU12 = strHold
        If InStr(strHold, "'") > 0 Then
            strU12 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU12 = strU12 & "'"
                End If
                strU12 = strU12 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined13.Text)
        Dim strU13 As String
        strU13 = strHold
        If InStr(strHold, "'") > 0 Then
            strU13 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU13 = strU13 & "'"
                End If
                strU13 = strU13 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined14.Text)
        Dim strU14 As String
        strU14 = strHold
        If InStr(strHold, "'") > 0 Then
            strU14 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU14 = strU14 & "'"
                End If
                strU14 = strU14 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined15.Text)
        Dim strU15 As String
        strU15 = strHold
        If InStr(strHold, "'") > 0 Then
            strU15 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU15 = strU15 & "'"
                End If
                strU15 = strU15 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined16.Text)
        Dim strU16 As String
        strU16 = strHold
        If InStr(strHold, "'") > 0 Then
            strU16 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU16 = strU16 & "'"
                End If
                strU16 = strU16 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined17.Text)
        Dim strU17 As String
        strU17 = strHold
        If InStr(strHold, "'") > 0 Then
            strU17 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU17 = strU17 & "'"
                End If
                strU17 = strU17 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined18.Text)
        Dim strU18 As String
        strU18 = strHold
        If InStr(strHold, "'") > 0 Then
            strU18 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU18 = strU18 & "'"
                End If
                strU18 = strU18 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined19.Text)
        Dim strU19 As String
        strU19 = strHold
        If InStr(strHold, "'") > 0 Then
            strU19 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU19 = strU19 & "'"
                End If
                strU19 = strU19 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined20.Text)
        Dim strU20 As String
        strU20 = strHold
        If InStr(strHold, "'") > 0 Then
            strU20 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU20 = strU20 & "'"
                End If
                strU20 = strU20 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined21.Text)
        Dim strU21 As String
        strU21 = strHold
        If InStr(strHold, "'") > 0 Then
            strU21 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU21 = strU21 & "'"
                End If
                strU21 = strU21 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined22.Text)
        Dim strU22 As String
        strU22 = strHold
        If InStr(strHold, "'") > 0 Then
            strU22 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU22 = strU22 & "'"
                End If
                strU22 = strU22 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined23.Text)
        Dim strU23 As String
        strU23 = strHold
        If InStr(strHold, "'") > 0 Then
            strU23 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU23 = strU23 & "'"
                End If
                strU23 = strU23 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined24.Text)
        Dim strU24 As String
        strU24 = strHold
        If InStr(strHold, "'") > 0 Then
            strU24 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU24 = strU24 & "'"
                End If
                strU24 = strU24 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined25.Text)
        Dim strU25 As String
        strU25 = strHold
        If InStr(strHold, "'") > 0 Then
            strU25 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU25 = strU25 & "'"
                End If
                strU25 = strU25 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined26.Text)
        Dim strU26 As String
        strU26 = strHold
        If InStr(strHold, "'") > 0 Then
            strU26 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU26 = strU26 & "'"
                End If
                strU26 = strU26 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined27.Text)
        Dim strU27 As String
        strU27 = strHold
        If InStr(strHold, "'") > 0 Then
            strU27 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU27 = strU27 & "'"
                End If
                strU27 = strU27 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined28.Text)
        Dim strU28 As String
        strU28 = strHold
        If InStr(strHold, "'") > 0 Then
            strU28 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU28 = strU28 & "'"
                End If
                strU28 = strU28 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined29.Text)
        Dim strU29 As String
        strU29 = strHold
        If InStr(strHold, "'") > 0 Then
            strU29 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU29 = strU29 & "'"
                End If
                strU29 = strU29 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefined30.Text)
        Dim strU30 As String
        strU30 = strHold
        If InStr(strHold, "'") > 0 Then
            strU30 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strU30 = strU30 & "'"
                End If
                strU30 = strU30 & strChr
            Next lngPos
        End If

        ' The ten D boxes follow the same pattern and feed the UserDefinedD1 to UserDefinedD10
        ' columns.
        strHold = Trim(txtUserDefinedD1.Text)
        Dim strD1 As String
        strD1 = strHold
        If InStr(strHold, "'") > 0 Then
            strD1 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strD1 = strD1 & "'"
                End If
                strD1 = strD1 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedD2.Text)
        ' Visual Basic names ignore case, so StrD2 behaves exactly like the lower-case names
        ' around it.
        Dim StrD2 As String
        StrD2 = strHold
        If InStr(strHold, "'") > 0 Then
            StrD2 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    StrD2 = StrD2 & "'"
                End If
                StrD2 = StrD2 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedD3.Text)
        Dim strD3 As String
        strD3 = strHold
        If InStr(strHold, "'") > 0 Then
            strD3 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strD3 = strD3 & "'"
                End If
                strD3 = strD3 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedD4.Text)
        Dim strD4 As String
        strD4 = strHold
        If InStr(strHold, "'") > 0 Then
            strD4 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strD4 = strD4 & "'"
                End If
                strD4 = strD4 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedD5.Text)
        Dim strD5 As String
        strD5 = strHold
        If InStr(strHold, "'") > 0 Then
            strD5 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strD5 = strD5 & "'"
                End If
                strD5 = strD5 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedD6.Text)
        Dim strD6 As String
        strD6 = strHold
        If InStr(strHold, "'") > 0 Then
            strD6 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strD6 = strD6 & "'"
                End If
                strD6 = strD6 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedD7.Text)
        Dim strD7 As String
        strD7 = strHold
        If InStr(strHold, "'") > 0 Then
            strD7 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strD7 = strD7 & "'"
                End If
                strD7 = strD7 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedD8.Text)
        Dim strD8 As String
        strD8 = strHold
        If InStr(strHold, "'") > 0 Then
            strD8 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strD8 = strD8 & "'"
                End If
                strD8 = strD8 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedD9.Text)
        Dim strD9 As String
        strD9 = strHold
        If InStr(strHold, "'") > 0 Then
            strD9 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strD9 = strD9 & "'"
                End If
                strD9 = strD9 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedD10.Text)
        Dim strD10 As String
        strD10 = strHold
        If InStr(strHold, "'") > 0 Then
            strD10 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strD10 = strD10 & "'"
                End If
                strD10 = strD10 & strChr
            Next lngPos
        End If

        ' The eight G boxes end the input and feed the UserDefinedG1 to UserDefinedG8 columns.
        strHold = Trim(txtUserDefinedG1.Text)
        Dim strG1 As String
        strG1 = strHold
        If InStr(strHold, "'") > 0 Then
            strG1 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strG1 = strG1 & "'"
                End If
                strG1 = strG1 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedG2.Text)
        Dim strG2 As String
        strG2 = strHold
        If InStr(strHold, "'") > 0 Then
            strG2 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strG2 = strG2 & "'"
                End If
                strG2 = strG2 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedG3.Text)
        Dim strG3 As String
        strG3 = strHold
        If InStr(strHold, "'") > 0 Then
            strG3 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strG3 = strG3 & "'"
                End If
                strG3 = strG3 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedG4.Text)
        Dim strG4 As String
        strG4 = strHold
        If InStr(strHold, "'") > 0 Then
            strG4 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strG4 = strG4 & "'"
                End If
                strG4 = strG4 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedG5.Text)
        Dim strG5 As String
        strG5 = strHold
        If InStr(strHold, "'") > 0 Then
            strG5 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strG5 = strG5 & "'"
                End If
                strG5 = strG5 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedG6.Text)
        Dim strG6 As String
        strG6 = strHold
        If InStr(strHold, "'") > 0 Then
            strG6 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strG6 = strG6 & "'"
                End If
                strG6 = strG6 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedG7.Text)
        Dim strG7 As String
        strG7 = strHold
        If InStr(strHold, "'") > 0 Then
            strG7 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strG7 = strG7 & "'"
                End If
                strG7 = strG7 & strChr
            Next lngPos
        End If

        strHold = Trim(txtUserDefinedG8.Text)
        Dim strG8 As String
        strG8 = strHold
        If InStr(strHold, "'") > 0 Then
            strG8 = ""
            For lngPos = 1 To Len(strHold)
                strChr = Mid(strHold, lngPos, 1)
                If strChr = "'" Then
                    strG8 = strG8 & "'"
                End If
                strG8 = strG8 & strChr
            Next lngPos
        End If

        ' Builds one UPDATE that sets all 48 label columns plus RecordStamp in a single statement.
        ' Each value sits inside single quotes, which is why its own quotes had to be doubled
        ' above. A box left empty sets its column to ''.
        strSQL = "UPDATE DefinedLabels SET"
        ' The first clause has no leading comma and every later clause starts with one. A new
        ' column must therefore go after this line with its own ", " prefix.
        strSQL = strSQL & " UserDefinedDL1 = '" & strX & "'"
        strSQL = strSQL & ", UserDefinedDL2 = '" & strU2 & "'"
        strSQL = strSQL & ", UserDefinedDL3 = '" & strU3 & "'"
        strSQL = strSQL & ", UserDefinedDL4 = '" & strU4 & "'"
        strSQL = strSQL & ", UserDefinedDL5 = '" & strU5 & "'"
        strSQL = strSQL & ", UserDefinedDL6 = '" & strU6 & "'"
        strSQL = strSQL & ", UserDefinedDL7 = '" & strU7 & "'"
        strSQL = strSQL & ", UserDefinedDL8 = '" & strU8 & "'"
        strSQL = strSQL & ", UserDefinedDL9 = '" & strU9 & "'"
        strSQL = strSQL & ", UserDefinedDL10 = '" & strU10 & "'"
        strSQL = strSQL & ", UserDefinedDL11 = '" & strU11 & "'"
        strSQL = strSQL & ", UserDefinedDL12 = '" & strU12 & "'"
        strSQL = strSQL & ", UserDefinedDL13 = '" & strU13 & "'"
        strSQL = strSQL & ", UserDefinedDL14 = '" & strU14 & "'"
        strSQL = strSQL & ", UserDefinedDL15 = '" & strU15 & "'"
        strSQL = strSQL & ", UserDefinedDL16 = '" & strU16 & "'"
        strSQL = strSQL & ", UserDefinedDL17 = '" & strU17 & "'"
        strSQL = strSQL & ", UserDefinedDL18 = '" & strU18 & "'"
        strSQL = strSQL & ", UserDefinedDL19 = '" & strU19 & "'"
        strSQL = strSQL & ", UserDefinedDL20 = '" & strU20 & "'"
        strSQL = strSQL & ", UserDefinedDL21 = '" & strU21 & "'"
        strSQL = strSQL & ", UserDefinedDL22 = '" & strU22 & "'"
        strSQL = strSQL & ", UserDefinedDL23 = '" & strU23 & "'"
        strSQL = strSQL & ", UserDefinedDL24 = '" & strU24 & "'"
        strSQL = strSQL & ", UserDefinedDL25 = '" & strU25 & "'"
        strSQL = strSQL & ", UserDefinedDL26 = '" & strU26 & "'"
        strSQL = strSQL & ", UserDefinedDL27 = '" & strU27 & "'"
        strSQL = strSQL & ", UserDefinedDL28 = '" & strU28 & "'"
        strSQL = strSQL & ", UserDefinedDL29 = '" & strU29 & "'"
        strSQL = strSQL & ", UserDefinedDL30 = '" & strU30 & "'"
        ' Column suffixes match the box suffixes: txtUserDefinedD1 goes to UserDefinedD1, and so
        ' on, as with the DL and G groups.
        strSQL = strSQL & ", UserDefinedD1 = '" & strD1 & "'"
        strSQL = strSQL & ", UserDefinedD2 = '" & StrD2 & "'"
        strSQL = strSQL & ", UserDefinedD3 = '" & strD3 & "'"
        strSQL = strSQL & ", UserDefinedD4 = '" & strD4 & "'"
        strSQL = strSQL & ", UserDefinedD5 = '" & strD5 & "'"
        strSQL = strSQL & ", UserDefinedD6 = '" & strD6 & "'"
        strSQL = strSQL & ", UserDefinedD7 = '" & strD7 & "'"
        strSQL = strSQL & ", UserDefinedD8 = '" & strD8 & "'"
        strSQL = strSQL & ", UserDefinedD9 = '" & strD9 & "'"
        strSQL = strSQL & ", UserDefinedD10 = '" & strD10 & "'"
        strSQL = strSQL & ", UserDefinedG1 = '" & strG1 & "'"
        strSQL = strSQL & ", UserDefinedG2 = '" & strG2 & "'"
        strSQL = strSQL & ", UserDefinedG3 = '" & strG3 & "'"
        strSQL = strSQL & ", UserDefinedG4 = '" & strG4 & "'"
        strSQL = strSQL & ", UserDefinedG5 = '" & strG5 & "'"
        strSQL = strSQL & ", UserDefinedG6 = '" & strG6 & "'"
        strSQL = strSQL & ", UserDefinedG7 = '" & strG7 & "'"
        strSQL = strSQL & ", UserDefinedG8 = '" & strG8 & "'"
        ' Concatenating a Date converts it to text in the current culture's date and time format.
        ' The stored RecordStamp is therefore UTC time written in the machine's regional format.
        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
        ' Updates every DefinedLabels row whose OnlineID equals the p_strOnlineID entry chosen by
        ' p_shoDataBase. If none matches, nothing changes and the lookup below finds no RecordID.
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"

        ' A StackFrame built with True carries file information, so GetFileLineNumber reports this
        ' statement's line, or 0 when no symbol file is available. WriteData takes no arguments,
        ' so the statement and this line number reach it only through m_strSQL and m_strErrorLine.
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strSQL = strSQL
        ' Runs the update before the RecordID lookup, so the delete and inserts that follow refer
        ' to the row just saved.
        WriteData()

        ' strTable is both the table named in the SELECT and the WhichTable value written to
        ' DranoRenRI, which keeps the two in step.
        strTable = "DefinedLabels"
        strSQL = "SELECT RecordID FROM " & strTable
        ' Uses the same OnlineID filter as the update, so the lookup finds the row the update
        ' changed.
        strSQL = strSQL & " WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
        m_strSQL = strSQL
        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
        ' The result is then read from m_recSelectRI, so this selector and that field go together.
        ' m_strSQL and m_strErrorLine are set just before, as for WriteData.
        m_strWhichRead = "RI"
        ReadData()
        ' Reset before the lookup so a missing row leaves it empty. In that case the delete
        ' targets RecordID '' and every insert writes '' as RecordID.
        strThisRecord = ""
        ' Only the first row is used when several share the OnlineID. ToString turns a DBNull
        ' RecordID into an empty string, and Trim removes any padding before the value is placed
        ' in the statements below.
        If m_recSelectRI.Rows.Count > 0 Then strThisRecord = Trim(m_recSelectRI.Rows(0).Item("RecordID").ToString)

        ' Removes this record's untagged rows before the per-user rows are inserted. The filter
        ' leaves rows for other records, OnlineIDs or tables untouched.
        strSQL = "DELETE FROM DranoRenRI"
        strSQL = strSQL & " WHERE RecordID = '" & strThisRecord & "'"
        strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
        strSQL = strSQL & " AND WhichTable = '" & strTable & "'"
        ' Tagged = '' is never true for a NULL, so both tests are needed to treat a missing tag as
        ' untagged. Rows with any tag text are kept and remain alongside the rows inserted next.
        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"

        m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strSQL = strSQL
        WriteData()

        ' Runs one insert per online user. With a count of 3, users 1, 2 and 3 each get a row
        ' naming them in WhoFor. When the count is 0 the loop body never runs, so only the delete
        ' takes effect.
        For intCount = 1 To p_shoOnlineUsers(p_shoDataBase)
            ' Only four columns are given. Tagged is left out, so new rows take the table's
            ' default for it.
            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & strThisRecord & "'"
            strSQL = strSQL & ", '" & p_strOnlineID(p_shoDataBase) & "'"
            ' p_strOnlineUsers is indexed first by the database slot and then by the one-based
            ' user number from the loop.
            strSQL = strSQL & ", '" & p_strOnlineUsers(p_shoDataBase, intCount) & "'"
            strSQL = strSQL & ", '" & strTable & "'"
            strSQL = strSQL & ");"
            ' Captured inside the loop so each insert reports its own line.
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber)
            m_strSQL = strSQL
            ' Each insert is sent through its own WriteData call rather than as one batch.
            WriteData()
        Next

    End Sub

End Class
