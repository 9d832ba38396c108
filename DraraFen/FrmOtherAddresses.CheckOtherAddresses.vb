Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmOtherAddresses
    Inherits System.Windows.Forms.Form

#Region "declarations"


#End Region


#Region "programms"
    ''' <summary>
    ''' Doubles every single quote in seventeen entry fields and writes the result back into each
    ''' text box, so the text can sit inside a quoted SQL string. The change is not idempotent.
    ''' "O'Brien" (7 characters) becomes "O''Brien" (8), and a second call on the same box gives
    ''' "O''''Brien" (10). Call it once per save, after editing has ended. txtIdNumber is not
    ''' handled here.
    ''' </summary>
    Private Sub CheckOtherAddresses()

        Dim strCleanField As String
        Dim strSingleChar As String
        Dim dblCount As Long
        Dim strTemp As String

        ' The wait cursor covers the whole pass over all fields and is set back to Default only
        ' after the last field.
        Cursor.Current = Cursors.WaitCursor

        'lastname
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtLastName.Text)
        ' InStr is 1-based and returns 0 when there is no quote or the text is empty. Such fields
        ' are skipped and keep their text exactly as typed, including any leading or trailing
        ' blanks.
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            ' Mid positions start at 1, so the loop runs 1 To Len. Because of the Trim above, a
            ' field that contains a quote also loses its leading and trailing blanks when it is
            ' written back.
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    ' The extra quote goes in before the original one, so each ' turns into '' and
                    ' every other character passes through once. For example, "it's" (4
                    ' characters) becomes "it''s" (5).
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            ' This replaces the typed text, so the user sees the doubled quotes in the box
            ' afterwards.
            txtLastName.Text = strCleanField
        End If

        'firstname
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtFirstName.Text)
        ' Same rule as last name. Every block below differs only in the text box it reads and
        ' writes.
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtFirstName.Text = strCleanField
        End If

        'mailname1
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtMailName1.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtMailName1.Text = strCleanField
        End If

        'mailname2
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtMailName2.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtMailName2.Text = strCleanField
        End If

        'address1
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtAddress1.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtAddress1.Text = strCleanField
        End If

        'address2
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtAddress2.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtAddress2.Text = strCleanField
        End If

        'city
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtCity.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtCity.Text = strCleanField
        End If

        'state
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtState.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtState.Text = strCleanField
        End If

        'zip
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtZip.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtZip.Text = strCleanField
        End If

        'phone1
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtPhone1.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtPhone1.Text = strCleanField
        End If

        'phone2
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtPhone2.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtPhone2.Text = strCleanField
        End If

        'cell
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtCell.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtCell.Text = strCleanField
        End If

        'fax
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtFax.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtFax.Text = strCleanField
        End If

        'website
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtWebSite.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtWebSite.Text = strCleanField
        End If


        'email
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtEmail.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtEmail.Text = strCleanField
        End If


        'other1
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtOther1.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtOther1.Text = strCleanField
        End If

        'other2
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = Trim(txtOther2.Text)
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            txtOther2.Text = strCleanField
        End If

        ' This restores the pointer set at the start, once all seventeen fields have been
        ' processed.
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Applies the same quote doubling as CheckOtherAddresses, but to the m_str members instead of
    ''' the text boxes. It does no Trim, and it also covers m_strIdNumber. A value that already went
    ''' through CheckOtherAddresses is doubled again: "a'b" becomes "a''b", then "a''''b".
    ''' </summary>
    Private Sub CheckOtherAddressesRePop()

        'idnumber
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field
        Dim strCleanField As String
        Dim strSingleChar As String
        Dim dblCount As Long
        Dim strTemp As String

        ' A member that was never assigned is Nothing. InStr treats it as empty and returns 0, so
        ' it stays Nothing rather than becoming "".
        strTemp = m_strIdNumber
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            ' The member now holds the escaped form; its unescaped form is overwritten. Running
            ' this again doubles the quotes once more.
            m_strIdNumber = strCleanField
        End If

        'lastname
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strLastName
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strLastName = strCleanField
        End If

        'firstname

        strTemp = m_strFirstName
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strFirstName = strCleanField
        End If

        'mailname1
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strMailName1
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strMailName1 = strCleanField
        End If

        'mailname2
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strMailName2
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strMailName2 = strCleanField
        End If

        'address1
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strAddress1
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strAddress1 = strCleanField
        End If

        'address2
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strAddress2
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strAddress2 = strCleanField
        End If

        'city
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strCity
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strCity = strCleanField
        End If

        'state
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strState
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strState = strCleanField
        End If

        'zip
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strZip
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strZip = strCleanField
        End If

        'phone1
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strPhone1
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strPhone1 = strCleanField
        End If

        'phone2
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strPhone2
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strPhone2 = strCleanField
        End If

        'cell
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strCell
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strCell = strCleanField
        End If

        'fax
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strFax
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strFax = strCleanField
        End If

        'website
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strWebSite
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strWebSite = strCleanField
        End If

        'email
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strEmail
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strEmail = strCleanField
        End If

        'other1
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strOther1
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strOther1 = strCleanField
        End If

        'other2
        'clean out single quotes
        'put 2 single quotes in sql for each single quote in field

        strTemp = m_strOther2
        If InStr(strTemp, "'") > 0 Then
            strCleanField = ""
            For dblCount = 1 To Len(strTemp)
                strSingleChar = Mid(strTemp, dblCount, 1)
                If strSingleChar = "'" Then
                    strCleanField = strCleanField & "'"
                End If
                strCleanField = strCleanField & strSingleChar
            Next
            m_strOther2 = strCleanField
        End If

    End Sub

    ''' <summary>
    ''' Empties every entry field, including the id number, and returns the form to its no-change
    ''' state with Save turned off.
    ''' </summary>
    Private Sub ClearFields()
        txtLastName.Text = ""
        txtFirstName.Text = ""
        txtMailName1.Text = ""
        txtMailName2.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtCity.Text = ""
        txtState.Text = ""
        txtZip.Text = ""
        txtPhone1.Text = ""
        txtPhone2.Text = ""
        txtCell.Text = ""
        txtFax.Text = ""
        txtWebSite.Text = ""
        txtEmail.Text = ""
        txtOther1.Text = ""
        txtOther2.Text = ""
        ' Both link labels go off because the web site and e-mail fields they depend on are now
        ' empty. EnableFields turns each one back on only when its field holds text.
        LinkLabel3.Enabled = False
        LinkLabel1.Enabled = False

        txtIdNumber.Text = ""

        ' Zero means no pending change. These lines run after the text assignments, so a flag set
        ' while the boxes were being emptied does not survive. Save then stays off until a flag is
        ' raised again.
        m_shoAddressChanged = 0
        m_shoIDFieldsChanged = 0
        cmdSave.Enabled = False
        ' Lets the form repaint the emptied boxes before the caller continues.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Turns on every entry field, id number included. Each link label comes on only when its field
    ''' has text.
    ''' </summary>
    Private Sub EnableFields()


        txtLastName.Enabled = True
        txtFirstName.Enabled = True
        txtMailName1.Enabled = True
        txtMailName2.Enabled = True
        txtAddress1.Enabled = True
        txtAddress2.Enabled = True
        txtCity.Enabled = True
        txtState.Enabled = True
        txtZip.Enabled = True
        txtPhone1.Enabled = True
        txtPhone2.Enabled = True
        txtCell.Enabled = True
        txtFax.Enabled = True
        txtWebSite.Enabled = True
        txtEmail.Enabled = True
        txtOther1.Enabled = True
        txtOther2.Enabled = True
        txtIdNumber.Enabled = True

        ' Any non-empty trimmed string compares greater than "", so a label is enabled only when
        ' its field has visible text. Nothing here sets a label to False. With an empty field, the
        ' label keeps its prior state, which after ClearFields or DisableFields is off.
        If Trim(txtWebSite.Text) > "" Then LinkLabel3.Enabled = True
        If Trim(txtEmail.Text) > "" Then LinkLabel1.Enabled = True

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Locks every entry field and both link labels regardless of their content.
    ''' </summary>
    Private Sub DisableFields()

        txtLastName.Enabled = False
        txtFirstName.Enabled = False
        txtMailName1.Enabled = False
        txtMailName2.Enabled = False
        txtAddress1.Enabled = False
        txtAddress2.Enabled = False
        txtCity.Enabled = False
        txtState.Enabled = False
        txtZip.Enabled = False
        txtPhone1.Enabled = False
        txtPhone2.Enabled = False
        txtCell.Enabled = False
        txtFax.Enabled = False
        txtWebSite.Enabled = False
        txtEmail.Enabled = False
        txtOther1.Enabled = False
        txtOther2.Enabled = False
        txtIdNumber.Enabled = False

        ' Unlike EnableFields, these lines do not look at the field text, so neither link can be
        ' followed while the fields are locked.
        LinkLabel3.Enabled = False
        LinkLabel1.Enabled = False

        ' Lets the form repaint the disabled state before the caller continues.
        Application.DoEvents()
    End Sub


#End Region


End Class
