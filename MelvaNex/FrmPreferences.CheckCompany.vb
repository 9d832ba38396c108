' Doubles every apostrophe in a set of the form's stored text values, closes the form's connection
' fields, and hides the user-pools panel when asked. CheckCompany reads and rewrites shared member
' fields in place, with no return value, so its effect exists only in those fields. Because it is
' not idempotent, it must run exactly once per set of loaded values; a second call would double
' the already doubled apostrophes again. CloseConnections touches only the eight connection
' fields. The panel handler shares no state with the other two methods.
Imports System.Data.OleDb

Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies one block per field, always in the same form: copy the field, test for an
    ''' apostrophe, rebuild the text one character at a time, and write the result back. Example:
    ''' "O'Neil" has an apostrophe at position 2, so the loop emits O, then two apostrophes, then
    ''' Neil, giving "O''Neil" (7 characters from 6). The doubled form matches the standard way to
    ''' write an apostrophe inside a single-quoted SQL literal.
    ''' </summary>
    Private Sub CheckCompany()

        ' Working variables are shared by every block, so each block must reset strEscaped before
        ' reusing it.
        Dim strChar As String
        Dim lngPos As Long
        Dim strValue As String
        Dim strEscaped As String

        ' Copying into strValue first leaves the field unchanged unless an apostrophe is found.
        strValue = m_strCompany_Name

        ' InStr returns 0 when there is no apostrophe and also for an empty value, so those fields
        ' skip the rebuild and keep their exact contents.
        If InStr(strValue, "'") > 0 Then
            ' The reset is needed because strEscaped still holds the previous field's result;
            ' without it, text from one field would leak into the next.
            strEscaped = ""
            ' Mid is 1-based, so the loop runs from 1 to Len inclusive and covers every character
            ' once.
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    ' The extra apostrophe is added before the original one, so each apostrophe
                    ' becomes a pair. A run of two becomes four.
                    strEscaped = strEscaped & "'"
                End If
                ' Every character, including the apostrophe just paired, is copied through
                ' unchanged, so only apostrophes change the length.
                strEscaped = strEscaped & strChar
            Next
            ' The write-back happens only inside the If, so a value without apostrophes is never
            ' reassigned.
            m_strCompany_Name = strEscaped
        End If

        strValue = m_strCompany_Contact

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strCompany_Contact = strEscaped
        End If

        strValue = m_strCompany_Address1

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strCompany_Address1 = strEscaped
        End If

        strValue = m_strCompany_Address2

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strCompany_Address2 = strEscaped
        End If

        strValue = m_strCompany_Phone1

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strCompany_Phone1 = strEscaped
        End If

        strValue = m_strCompany_Phone2

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strCompany_Phone2 = strEscaped
        End If

        strValue = m_strCompany_Fax

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strCompany_Fax = strEscaped
        End If

        strValue = m_strCompany_WebSite

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strCompany_WebSite = strEscaped
        End If

        ' The agreement fields get the same treatment as the company fields; m_strAgreeDays is
        ' handled as text here, whatever it holds.
        strValue = m_strAgreeCompany

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strAgreeCompany = strEscaped
        End If

        strValue = m_strAgreeState

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strAgreeState = strEscaped
        End If

        strValue = m_strAgreeType

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strAgreeType = strEscaped
        End If

        strValue = m_strAgreeDays

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strAgreeDays = strEscaped
        End If

        ' Envelope, affiliation and computer-name values follow; the block order does not matter
        ' because each block reads and writes only its own field.
        strValue = m_strEnvelopeReturnName

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strEnvelopeReturnName = strEscaped
        End If

        strValue = m_strAffiliation

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strAffiliation = strEscaped
        End If

        strValue = m_strComputerName

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strComputerName = strEscaped
        End If

        ' The e-mail value is escaped too; an address containing an apostrophe becomes longer by
        ' one character per apostrophe.
        strValue = m_strCompany_Email

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strCompany_Email = strEscaped
        End If

        ' The fields ending in LH form a second group of name, contact, address, phone and website
        ' values, each escaped on its own.
        strValue = m_strCoNameLH

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strCoNameLH = strEscaped
        End If

        strValue = m_strContactLH

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strContactLH = strEscaped
        End If

        strValue = m_strAddress1LH

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strAddress1LH = strEscaped
        End If

        strValue = m_strAddress2LH

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strAddress2LH = strEscaped
        End If

        strValue = m_strPhoneLH

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strPhoneLH = strEscaped
        End If

        ' The last block leaves strEscaped holding this field's result; nothing after it in the
        ' method reads the working variables.
        strValue = m_strWebsiteLH

        If InStr(strValue, "'") > 0 Then
            strEscaped = ""
            For lngPos = 1 To Len(strValue)
                strChar = Mid(strValue, lngPos, 1)
                If strChar = "'" Then
                    strEscaped = strEscaped & "'"
                End If
                strEscaped = strEscaped & strChar
            Next
            m_strWebsiteLH = strEscaped
        End If

    End Sub

    ''' <summary>
    ''' Closes each of the eight connection fields that is Open or Broken. Fields in any other state
    ''' are left alone, and the method does not dispose of the objects or set them to Nothing.
    ''' </summary>
    Private Sub CloseConnections()

        ' Broken is included so that a failed connection is also returned to the closed state. Or
        ' evaluates both comparisons, so State is read twice.
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection4.State = ConnectionState.Open Or m_Connection4.State = ConnectionState.Broken Then
            m_Connection4.Close()
        End If

        ' The five DB-numbered connections are checked one by one with the same rule. A failure
        ' when closing one skips the ones after it, because there is no handling here.
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        ' m_ConnectionW is checked last. The order has no shown dependency, since each check reads
        ' only its own connection.
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Hiding pnlUserPools only changes its visibility; its controls and their values stay as they
    ''' are for the next time it is shown.
    ''' </summary>
    Private Sub cmdCloseIndy_Click(sender As Object, e As EventArgs) Handles cmdCloseIndy.Click
        pnlUserPools.Visible = False
    End Sub

End Class
