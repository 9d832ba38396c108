' Fills the account form's garnishee, employer, bank, county, debt pool and motion type pickers
' from database tables. It also fills in a bank's name, address and phone when one of four bank
' combo boxes changes. Each loader builds SQL in m_strSQL, records the calling line in
' m_strErrorLine, sets m_strWhichRead and calls ReadData, then takes rows from m_recSelectGarn or
' m_recSelect1. Garnishee and motion entries carry their record ID after a run of spaces and a
' "#", so handlers can recover the ID from the display text. Every query is limited to
' p_strOnlineID(p_shoDataBase), and most of the loaders read their rows from the same
' m_recSelectGarn.
Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checked by TxtGarnishee_TextChanged: when it holds 1, edits to txtGarnishee do not rebuild
    ''' the garnishee lists, and the default 0 lets them rebuild.
    ''' </summary>
    Private m_shoSkipGarnishee As Short

    ''' <summary>
    ''' Loads the details of the garnishee picked in cboBank11 into the 11 text boxes. The blank
    ''' "#rps" entry clears those boxes, and the query is skipped when the picked ID already equals
    ''' txtBankID11.
    ''' </summary>
    Private Sub CboBank11_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboBank11.SelectedIndexChanged

        ' sender is typed Object, so Text is resolved at run time; it holds the whole entry, which
        ' is the name, the padding, "#" and the ID.
        Dim strID As String = sender.Text

        If strID = "" Then Exit Sub

        ' Each pass drops everything up to and including the first "#" until none is left, so only
        ' the text after the last "#" remains; "Acme" + 150 spaces + "#17" becomes "17" in one
        ' pass. With no "#", InStr returns 0 and Right keeps the whole string.
        Do
            strID = Microsoft.VisualBasic.Right(strID, Len(strID) - InStr(strID, "#"))
        Loop Until InStr(strID, "#") = 0

        ' "rps" is the ID of the nameless last entry that PopulateGarnishees adds, so choosing it
        ' clears this bank's fields instead of running a lookup.
        If strID = "rps" Then
            txtBANKNAME11.Text = ""
            txtBADDRESS11.Text = ""
            txtBankPhone11.Text = ""
            Exit Sub
        End If

        ' When the ID equals txtBankID11, the fields are left untouched and no query runs.
        If strID = txtBankID11.Text Then Exit Sub

        m_strSQL = "SELECT Garnishees.* FROM Garnishees"
        ' Single quotes are doubled so an ID containing an apostrophe stays inside the quoted SQL
        ' literal.
        m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(strID, "'", "''") & "'"
        ' Rows with NeedDelete set are excluded, and a NULL flag counts as not set.
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        ' Stores the source line number of this statement from the current stack frame; it is 0
        ' when no debug symbols are available.
        m_strErrorLine = New StackTrace(New StackFrame(0, True)).GetFrame(0).GetFileLineNumber()
        ' With the selector set to "Garn", the result rows are then read from m_recSelectGarn.
        m_strWhichRead = "Garn"
        ReadData()

        ' If no row matches, the fields keep whatever they held before.
        If m_recSelectGarn.Rows.Count > 0 Then

            Dim strName As String = Trim(m_recSelectGarn.Rows(0).Item("FullName").ToString)
            Dim strAddress1 As String = Trim(m_recSelectGarn.Rows(0).Item("Address1").ToString)
            Dim strAddress2 As String = Trim(m_recSelectGarn.Rows(0).Item("Address2").ToString)
            Dim strPhone1 As String = Trim(m_recSelectGarn.Rows(0).Item("Phone1").ToString)

            txtBANKNAME11.Text = strName
            ' Joins the two address lines with ", ", so an empty Address2 still leaves a trailing
            ' ", ".
            txtBADDRESS11.Text = strAddress1 & ", " & strAddress2
            ' Caps the combined address at 54 characters, so a 60-character result keeps its first
            ' 54.
            If Len(txtBADDRESS11.Text) > 54 Then
                txtBADDRESS11.Text = Microsoft.VisualBasic.Left(txtBADDRESS11.Text, 54)
            End If
            txtBankPhone11.Text = strPhone1

        End If

    End Sub

    ''' <summary>
    ''' Runs the same lookup for cboBank21, filling the 21 text boxes and comparing against
    ''' txtBankID21.
    ''' </summary>
    Private Sub CboBank21_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboBank21.SelectedIndexChanged

        Dim strID As String = sender.Text

        If strID = "" Then Exit Sub

        ' Keeps only the text after the last "#", which is the garnishee ID.
        Do
            strID = Microsoft.VisualBasic.Right(strID, Len(strID) - InStr(strID, "#"))
        Loop Until InStr(strID, "#") = 0

        If strID = "rps" Then
            txtBANKNAME21.Text = ""
            txtBADDRESS21.Text = ""
            txtBankPhone21.Text = ""
            Exit Sub
        End If

        If strID = txtBankID21.Text Then Exit Sub

        m_strSQL = "SELECT Garnishees.* FROM Garnishees"
        m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(strID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strErrorLine = New StackTrace(New StackFrame(0, True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Garn"
        ReadData()

        If m_recSelectGarn.Rows.Count > 0 Then

            Dim strName As String = Trim(m_recSelectGarn.Rows(0).Item("FullName").ToString)
            Dim strAddress1 As String = Trim(m_recSelectGarn.Rows(0).Item("Address1").ToString)
            Dim strAddress2 As String = Trim(m_recSelectGarn.Rows(0).Item("Address2").ToString)
            Dim strPhone1 As String = Trim(m_recSelectGarn.Rows(0).Item("Phone1").ToString)

            txtBANKNAME21.Text = strName
            txtBADDRESS21.Text = strAddress1 & ", " & strAddress2
            If Len(txtBADDRESS21.Text) > 54 Then
                txtBADDRESS21.Text = Microsoft.VisualBasic.Left(txtBADDRESS21.Text, 54)
            End If
            txtBankPhone21.Text = strPhone1
        End If

    End Sub

    ''' <summary>
    ''' Runs the same lookup for cboBank12, writing to the 12 text boxes after checking txtBankID12.
    ''' </summary>
    Private Sub CboBank12_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboBank12.SelectedIndexChanged

        Dim strID As String = sender.Text

        If strID = "" Then Exit Sub

        Do
            strID = Microsoft.VisualBasic.Right(strID, Len(strID) - InStr(strID, "#"))
        Loop Until InStr(strID, "#") = 0

        If strID = "rps" Then
            txtBANKNAME12.Text = ""
            txtBADDRESS12.Text = ""
            txtBankPhone12.Text = ""
            Exit Sub
        End If

        If strID = txtBankID12.Text Then Exit Sub

        m_strSQL = "SELECT Garnishees.* FROM Garnishees"
        m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(strID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strErrorLine = New StackTrace(New StackFrame(0, True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Garn"
        ReadData()

        If m_recSelectGarn.Rows.Count > 0 Then

            Dim strName As String = Trim(m_recSelectGarn.Rows(0).Item("FullName").ToString)
            Dim strAddress1 As String = Trim(m_recSelectGarn.Rows(0).Item("Address1").ToString)
            Dim strAddress2 As String = Trim(m_recSelectGarn.Rows(0).Item("Address2").ToString)
            Dim strPhone1 As String = Trim(m_recSelectGarn.Rows(0).Item("Phone1").ToString)

            txtBANKNAME12.Text = strName
            txtBADDRESS12.Text = strAddress1 & ", " & strAddress2
            If Len(txtBADDRESS12.Text) > 54 Then
                txtBADDRESS12.Text = Microsoft.VisualBasic.Left(txtBADDRESS12.Text, 54)
            End If
            txtBankPhone12.Text = strPhone1

        End If

    End Sub

    ''' <summary>
    ''' Runs the same lookup for cboBank22 and the 22 text boxes, comparing against txtBankID22.
    ''' </summary>
    Private Sub CboBank22_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboBank22.SelectedIndexChanged

        Dim strID As String = sender.Text

        If strID = "" Then Exit Sub

        Do
            strID = Microsoft.VisualBasic.Right(strID, Len(strID) - InStr(strID, "#"))
        Loop Until InStr(strID, "#") = 0

        If strID = "rps" Then
            txtBANKNAME22.Text = ""
            txtBADDRESS22.Text = ""
            txtBankPhone22.Text = ""
            Exit Sub
        End If

        If strID = txtBankID22.Text Then Exit Sub

        m_strSQL = "SELECT Garnishees.* FROM Garnishees"
        m_strSQL = m_strSQL & " WHERE IdNumber = '" & Replace(strID, "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        m_strSQL = m_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strErrorLine = New StackTrace(New StackFrame(0, True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Garn"
        ReadData()

        If m_recSelectGarn.Rows.Count > 0 Then

            Dim strName As String = Trim(m_recSelectGarn.Rows(0).Item("FullName").ToString)
            Dim strAddress1 As String = Trim(m_recSelectGarn.Rows(0).Item("Address1").ToString)
            Dim strAddress2 As String = Trim(m_recSelectGarn.Rows(0).Item("Address2").ToString)
            Dim strPhone1 As String = Trim(m_recSelectGarn.Rows(0).Item("Phone1").ToString)

            txtBANKNAME22.Text = strName
            txtBADDRESS22.Text = strAddress1 & ", " & strAddress2
            If Len(txtBADDRESS22.Text) > 54 Then
                txtBADDRESS22.Text = Microsoft.VisualBasic.Left(txtBADDRESS22.Text, 54)
            End If
            txtBankPhone22.Text = strPhone1
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds all seven garnishee-based combo boxes from one query, giving each the same entries
    ''' in the same order.
    ''' </summary>
    Private Sub PopulateGarnishees()

        ' All seven lists are emptied first, so when the query returns no rows they stay empty,
        ' without even the "#rps" entry.
        cboGarnishees.Items.Clear()
        cboEmployer1.Items.Clear()
        cboEmployer2.Items.Clear()
        cboBank11.Items.Clear()
        cboBank21.Items.Clear()
        cboBank12.Items.Clear()
        cboBank22.Items.Clear()

        m_strSQL = "SELECT ListName, idnumber FROM Garnishees"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"

        m_strErrorLine = New StackTrace(New StackFrame(0, True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Garn"
        ReadData()

        If m_recSelectGarn.Rows.Count > 0 Then

            Dim strName As String
            For lngI As Long = 0 To m_recSelectGarn.Rows.Count - 1
                Dim strID As String
                strName = Trim(m_recSelectGarn.Rows(lngI).Item("ListName").ToString)
                strID = Trim(m_recSelectGarn.Rows(lngI).Item("idnumber").ToString)
                ' Pads the name with 150 spaces before "#" and the ID, placing the ID well to the
                ' right of the name. For example, "Acme" with ID "17" becomes "Acme", 150 spaces,
                ' then "#17". Because the ID comes last, the handlers' last-"#" split still
                ' recovers it when a name itself contains "#".
                strName = strName & Space(150) & "#" & strID
                cboGarnishees.Items.Add(strName)
                cboEmployer1.Items.Add(strName)
                cboEmployer2.Items.Add(strName)
                cboBank11.Items.Add(strName)
                cboBank21.Items.Add(strName)
                cboBank12.Items.Add(strName)
                cboBank22.Items.Add(strName)
            Next lngI

            ' Appends one entry with no name and the ID "rps" to each list; the bank handlers
            ' treat it as the choice that clears a bank.
            strName = Space(150) & "#rps"
            cboGarnishees.Items.Add(strName)
            cboEmployer1.Items.Add(strName)
            cboEmployer2.Items.Add(strName)
            cboBank11.Items.Add(strName)
            cboBank21.Items.Add(strName)
            cboBank12.Items.Add(strName)
            cboBank22.Items.Add(strName)

        End If
    End Sub

    ''' <summary>
    ''' Fills cboCounty with the ListName of each court or sheriff row. County is selected but not
    ''' added to the list.
    ''' </summary>
    Private Sub PopulateCourt()

        cboCounty.Items.Clear()

        m_strSQL = "SELECT ListName, County FROM Courts_Sheriffs"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL);"

        m_strErrorLine = New StackTrace(New StackFrame(0, True)).GetFrame(0).GetFileLineNumber()
        ' The "Garn" selector means these rows are read back from m_recSelectGarn, the same table
        ' the garnishee lookups use.
        m_strWhichRead = "Garn"
        ReadData()

        If m_recSelectGarn.Rows.Count > 0 Then

            For lngI As Long = 0 To m_recSelectGarn.Rows.Count - 1
                Dim strCounty As String = Trim(m_recSelectGarn.Rows(lngI).Item("ListName").ToString)
                cboCounty.Items.Add(strCounty)
            Next lngI
        End If
    End Sub

    ''' <summary>
    ''' Fills cboDebtPool with each DebtPool name. Rows whose WipeRow is set are excluded, and a
    ''' NULL WipeRow counts as not set.
    ''' </summary>
    Private Sub PopulatePool()

        cboDebtPool.Items.Clear()

        m_strSQL = "SELECT DebtPools.* FROM DebtPools"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (WipeRow = False OR WipeRow IS NULL);"

        m_strErrorLine = New StackTrace(New StackFrame(0, True)).GetFrame(0).GetFileLineNumber()
        ' Selector "1" sends this read to m_recSelect1 rather than m_recSelectGarn.
        m_strWhichRead = "1"
        ReadData()

        If m_recSelect1.Rows.Count > 0 Then

            For lngI As Long = 0 To m_recSelect1.Rows.Count - 1
                Dim strDebtPool As String = Trim(m_recSelect1.Rows(lngI).Item("DebtPool").ToString)
                cboDebtPool.Items.Add(strDebtPool)
            Next lngI
        End If
    End Sub

    ''' <summary>
    ''' Fills cboMotionType with motion names and lstMotionTypesRI with their RecordIDs, building
    ''' both from the combined list lstMotionTypesNRI.
    ''' </summary>
    Private Sub PopulateMotionTypes()

        cboMotionType.Items.Clear()
        lstMotionTypesNRI.Items.Clear()
        lstMotionTypesRI.Items.Clear()

        m_strSQL = "SELECT MotionName, RecordID FROM MotionTypes"
        m_strSQL = m_strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        m_strSQL = m_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        ' Ordering by name here fixes the order of all three lists.
        m_strSQL = m_strSQL & " ORDER BY MotionName;"

        m_strErrorLine = New StackTrace(New StackFrame(0, True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "Garn"
        ReadData()

        If m_recSelectGarn.Rows.Count > 0 Then

            For lngI As Long = 0 To m_recSelectGarn.Rows.Count - 1
                Dim strID As String
                Dim strName As String = Trim(m_recSelectGarn.Rows(lngI).Item("MotionName").ToString)
                strID = Trim(m_recSelectGarn.Rows(lngI).Item("RecordID").ToString)
                ' Combines each name and ID as name, 200 spaces, "#", RecordID, the same layout
                ' the garnishee lists use with 150 spaces.
                strName = strName & Space(200) & "#" & strID
                lstMotionTypesNRI.Items.Add(strName)
            Next lngI


            ' Splits each combined entry back apart. The ID and the name are added in the same
            ' pass, so item i of lstMotionTypesRI pairs with item i of cboMotionType.
            For lngI As Long = 0 To lstMotionTypesNRI.Items.Count - 1
                Dim strID As String
                Dim strName As String = lstMotionTypesNRI.Items(lngI)
                strID = lstMotionTypesNRI.Items(lngI)
                Do
                    strID = Microsoft.VisualBasic.Right(strID, Len(strID) - InStr(strID, "#"))
                Loop Until InStr(strID, "#") = 0
                ' Cuts off the ID, the "#" and 9 padding spaces, and Trim removes the rest. For
                ' "Stay" with ID "5" the entry is 206 characters; Left keeps 206 - 1 - 10 = 195,
                ' which is "Stay" plus 191 spaces, and Trim leaves "Stay".
                strName = Trim(Microsoft.VisualBasic.Left(strName, Len(strName) - Len(strID) - 10))
                lstMotionTypesRI.Items.Add(strID)
                cboMotionType.Items.Add(strName)
            Next lngI
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the garnishee lists on every edit to txtGarnishee unless m_shoSkipGarnishee is 1.
    ''' </summary>
    Private Sub TxtGarnishee_TextChanged(sender As Object, e As EventArgs) Handles txtGarnishee.TextChanged

        If m_shoSkipGarnishee = 1 Then Exit Sub

        ' Each call clears and refills all seven combo boxes, so any current selection in them is
        ' lost.
        PopulateGarnishees()

    End Sub
End Class
