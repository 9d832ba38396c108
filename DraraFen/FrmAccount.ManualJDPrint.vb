' Prints a manual form through a Crystal report for whichever of two debtors is selected, after
' staging that debtor's mailing data in the ManualJD table. ManualJDPrint checks the selection and
' asks the user to confirm. It then empties ManualJD, calls SaveAll, makes the chosen printer the
' Windows default, inserts one row, prints the report file named in lblPathName and restores
' m_strOldPrinter as default. Every database write follows the same order: reopen m_ConnectionW if
' it is closed or broken, set m_strErrorLine and m_strSQL, then call WriteDataW, which takes no
' arguments. Two TextChanged handlers flag a debtor's letters as changed and tie its
' active-payment box to a letter checkbox.
Imports CrystalDecisions.CrystalReports.Engine
Imports System
Imports System.Windows.Forms
Imports System.Diagnostics
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.ApplicationServices
Imports CrystalDecisions.Shared
Imports System.Threading.Thread
Imports Microsoft.Office.Interop

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each early exit re-enables the buttons and lstLetters and resets the cursor, undoing the
    ''' setup at the top; any new exit path must do the same.
    ''' </summary>
    Private Sub ManualJDPrint()

        Dim l_strSQL As String
        Dim l_strMailName As String
        Dim l_strTempMailName As String
        Dim l_strNewMailName As String
        Dim l_lngCounter As Long
        Dim l_strCharacter As String
        Dim l_strAddress As String
        Dim l_strCity As String
        Dim l_strState As String
        Dim l_strZip As String
        Dim l_strTitle As String
        Dim l_strError As String
        Dim l_intResponse As MsgBoxResult
        Dim l_intCounter As Short
        Dim l_intCopies As Short
        Dim l_strBalanceDue As String
        Dim l_WshNet As Object
        Dim l_strDebtorID As String

        Cursor.Current = Cursors.WaitCursor
        Call DisableButtons
        lstLetters.Enabled = False

        l_strDebtorID = ""

        ' Both radio buttons unchecked means no debtor was chosen; a chosen debtor whose ID box is
        ' still empty is caught separately below.
        If rdoDebtor1.Checked = False And rdoDebtor2.Checked = False Then
            Call MsgBox("You need to populate a debtor tab and then select your debtor prior to printing (bottom left of the Print Manual Forms tab).")
            Call EnableButtons
            lstLetters.Enabled = True
            Cursor.Current = Cursors.Default
            Exit Sub
        End If
        If rdoDebtor1.Checked = True Then
            l_strDebtorID = txtIdNumber1.Text
        End If
        If rdoDebtor2.Checked = True Then
            l_strDebtorID = txtIdNumber2.Text
        End If
        If l_strDebtorID = "" Then
            Call MsgBox("You need to populate a debtor tab and then select your debtor prior to printing.")
            Call EnableButtons
            lstLetters.Enabled = True
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        l_strError = "Make sure to turn on your printer and insert the proper paper based on the document that you are going to print.     THIS RECORD WILL BE SAVED PRIOR TO PRINT!"
        l_strTitle = "Ready to Save and Print?"
        l_intResponse = MsgBox(l_strError, MsgBoxStyle.OkCancel, l_strTitle)
        If l_intResponse = MsgBoxResult.Cancel Then
            Call EnableButtons
            lstLetters.Enabled = True
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' ManualJD is cleared first so the report sees only the single row inserted by this call.
        l_strSQL = "DELETE ManualJD.* FROM ManualJD;"
        If m_ConnectionW.State = ConnectionState.Closed Or _
            m_ConnectionW.State = ConnectionState.Broken Then
            Call GetConnectionW()
        End If
        ' StackFrame(True) requests file information so GetFileLineNumber returns the current
        ' source line; it yields 0 when no debug symbols are available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = l_strSQL
        Call WriteDataW()

        'Make Sure SavenAll and save account b/c of Debtor ID.
        Call SaveAll


        'Select the printer and make it the default
        l_WshNet = CreateObject("WScript.Network")
        ' The record is already saved and ManualJD emptied before this dialog, so cancelling
        ' leaves both done; the default printer has not been changed yet, so nothing needs
        ' restoring.
        If PrintDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Call EnableButtons
            lstLetters.Enabled = True
            Cursor.Current = Cursors.Default
            Exit Sub
        End If
        ' PrintToPrinter below is given no printer name, so the chosen printer is made the Windows
        ' default through WScript.Network for the duration of the print.
        l_WshNet.SetDefaultPrinter(PrintDialog1.PrinterSettings.PrinterName)

        Cursor.Current = Cursors.WaitCursor


        ' Anything other than rdoDebtor1 checked reads debtor 2's boxes; the checks above ensure
        ' one of the two is selected.
        If rdoDebtor1.Checked Then
            l_strMailName = Trim(txtD_MAILNAME1.Text)
            l_strAddress = Trim(txtD_ADDRESS1.Text)
            l_strCity = Trim(txtD_CITY1.Text)
            l_strState = Trim(txtD_State1.Text)
            l_strZip = Trim(txtD_Zip1.Text)
            l_strBalanceDue = txtPaymentAmount1.Text
        Else
            l_strMailName = Trim(txtD_MAILNAME2.Text)
            l_strAddress = Trim(txtD_ADDRESS2.Text)
            l_strCity = Trim(txtD_CITY2.Text)
            l_strState = Trim(txtD_State2.Text)
            l_strZip = Trim(txtD_Zip2.Text)
            l_strBalanceDue = txtPaymentAmount2.Text
        End If


        ' An empty payment box is stored as $0.00 so PaymentAmount never receives an empty string.
        If l_strBalanceDue = "" Then l_strBalanceDue = "$0.00"

        'Double any apostrophes (O'Hare type of last names) before they go into the SQL.

        l_strTempMailName = l_strMailName
        ' Each apostrophe is doubled so it survives inside the single-quoted SQL literal, e.g.
        ' O'Hare becomes O''Hare, because at position 2 the loop appends an extra quote before the
        ' quote itself. Text with no apostrophe skips the loop unchanged. The same block repeats
        ' for address, city, state and zip.
        If InStr(l_strTempMailName, "'") > 0 Then
            l_strNewMailName = ""
            For l_lngCounter = 1 To Len(l_strTempMailName)
                l_strCharacter = Mid(l_strTempMailName, l_lngCounter, 1)
                If l_strCharacter = "'" Then l_strNewMailName = l_strNewMailName & "'"
                l_strNewMailName = l_strNewMailName & l_strCharacter
            Next l_lngCounter
            l_strMailName = l_strNewMailName
        End If

        l_strTempMailName = l_strAddress
        If InStr(l_strTempMailName, "'") > 0 Then
            l_strNewMailName = ""
            For l_lngCounter = 1 To Len(l_strTempMailName)
                l_strCharacter = Mid(l_strTempMailName, l_lngCounter, 1)
                If l_strCharacter = "'" Then l_strNewMailName = l_strNewMailName & "'"
                l_strNewMailName = l_strNewMailName & l_strCharacter
            Next l_lngCounter
            l_strAddress = l_strNewMailName
        End If

        l_strTempMailName = l_strCity
        If InStr(l_strTempMailName, "'") > 0 Then
            l_strNewMailName = ""
            For l_lngCounter = 1 To Len(l_strTempMailName)
                l_strCharacter = Mid(l_strTempMailName, l_lngCounter, 1)
                If l_strCharacter = "'" Then l_strNewMailName = l_strNewMailName & "'"
                l_strNewMailName = l_strNewMailName & l_strCharacter
            Next l_lngCounter
            l_strCity = l_strNewMailName
        End If

        l_strTempMailName = l_strState
        If InStr(l_strTempMailName, "'") > 0 Then
            l_strNewMailName = ""
            For l_lngCounter = 1 To Len(l_strTempMailName)
                l_strCharacter = Mid(l_strTempMailName, l_lngCounter, 1)
                If l_strCharacter = "'" Then l_strNewMailName = l_strNewMailName & "'"
                l_strNewMailName = l_strNewMailName & l_strCharacter
            Next l_lngCounter
            l_strState = l_strNewMailName
        End If

        l_strTempMailName = l_strZip
        If InStr(l_strTempMailName, "'") > 0 Then
            l_strNewMailName = ""
            For l_lngCounter = 1 To Len(l_strTempMailName)
                l_strCharacter = Mid(l_strTempMailName, l_lngCounter, 1)
                If l_strCharacter = "'" Then l_strNewMailName = l_strNewMailName & "'"
                l_strNewMailName = l_strNewMailName & l_strCharacter
            Next l_lngCounter
            l_strZip = l_strNewMailName
        End If

        ' The BalanceDue column receives the lblCurrentBalance text, while the payment box value
        ' (l_strBalanceDue) goes into PaymentAmount; the other values are escaped inline with
        ' Replace, which doubles quotes the same way as the loops above.
        l_strSQL = "INSERT INTO ManualJD (MailName, Address, City, State, Zip, BalanceDue,"
        l_strSQL = l_strSQL & " OnlineID, AccountNumber, PaymentAmount"
        l_strSQL = l_strSQL & ") VALUES ("

        l_strSQL = l_strSQL & "'" & l_strMailName & "', "
        l_strSQL = l_strSQL & "'" & l_strAddress & "', "
        l_strSQL = l_strSQL & "'" & l_strCity & "', "
        l_strSQL = l_strSQL & "'" & l_strState & "', "
        l_strSQL = l_strSQL & "'" & l_strZip & "', "
        l_strSQL = l_strSQL & "'" & Replace(lblCurrentBalance.Text, "'", "''") & "', "
        l_strSQL = l_strSQL & "'" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "', "
        l_strSQL = l_strSQL & "'" & Replace(lblAccountNumber.Text, "'", "''") & "', "
        l_strSQL = l_strSQL & "'" & Replace(l_strBalanceDue, "'", "''") & "');"


        If m_ConnectionW.State = ConnectionState.Closed Or _
            m_ConnectionW.State = ConnectionState.Broken Then
            Call GetConnectionW()
        End If
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = l_strSQL
        Call WriteDataW()

        ' l_intCounter starts at 0, so the loop runs at most 51 times (counter 1 through 51) and
        ' stops earlier once m_lngReturn equals 1 after a write. The UPDATE sets AccountNumber to
        ' the value it already matches on, so repeating it changes no stored values.
        Do
            l_intCounter = l_intCounter + 1

            l_strSQL = "UPDATE ManualJD"
            l_strSQL = l_strSQL & " SET AccountNumber = '" & Replace(lblAccountNumber.Text, "'", "''") & "'"
            l_strSQL = l_strSQL & " WHERE AccountNumber = '" & Replace(lblAccountNumber.Text, "'", "''") & "'"
            l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
            If m_ConnectionW.State = ConnectionState.Closed Or _
                m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = l_strSQL
            Call WriteDataW()
        Loop Until l_intCounter > 50 Or m_lngReturn = 1


        ' Val reads leading digits, so "3" gives three copies; blank or non-numeric text gives 0,
        ' which becomes 1 both here and in the box.
        l_intCopies = Val(txtCopies.Text)
        If l_intCopies = 0 Then
            txtCopies.Text = "1"
            l_intCopies = 1
        End If

        On Error GoTo BadPath

        reportDocument1.FileName = lblPathName.Text
        ' In Crystal's PrintToPrinter, True collates the copies and start and end pages of 0 print
        ' every page.
        reportDocument1.PrintToPrinter(l_intCopies, True, 0, 0)

        Call EnableButtons
        lstLetters.Enabled = True
        Cursor.Current = Cursors.Default

        ' Resume Next in BadPath returns execution into the lines above, so this restore of the
        ' old default printer also runs after a print error.
        l_WshNet.SetDefaultPrinter(m_strOldPrinter)

        Exit Sub

BadPath:

        Cursor.Current = Cursors.Default
        ' Resume Next continues with the statement after the one that failed; if setting FileName
        ' failed, PrintToPrinter still runs and may land here a second time before execution
        ' reaches the restore and Exit Sub.
        l_strError = "You have an invalid path: " & lblPathName.Text & "  You will need to go to Preferences and check your path."
        Call MsgBox(l_strError, MsgBoxStyle.Critical)
        Cursor.Current = Cursors.WaitCursor
        Resume Next

        l_WshNet.SetDefaultPrinter(m_strOldPrinter)

    End Sub

    Private Sub TxtDueDate121_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDueDate121.TextChanged

        ' Any non-empty string compares greater than "", so a filled txtIDNumber1Letters sets the
        ' changed flag even when m_shoFromTypeChange is non-zero.
        If m_shoFromTypeChange = 0 Or txtIDNumber1Letters.Text > "" Then
            m_shoDebtor1LettersChanged = 1
            txtLastDueDate1.Text = ""
        End If

        'T140
        chkActivePayment1.Checked = False
        ' chkActivePayment1 is cleared first, so it always ends with the same state as
        ' chkLetter121.
        If chkLetter121.Checked = True Then chkActivePayment1.Checked = True

    End Sub

    ''' <summary>
    ''' Same rules as the handler above, applied to debtor 2's boxes and flag.
    ''' </summary>
    Private Sub TxtDueDate122_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDueDate122.TextChanged

        If m_shoFromTypeChange = 0 Or txtIDNumber2Letters.Text > "" Then
            m_shoDebtor2LettersChanged = 1
            txtLastDueDate2.Text = ""
        End If

        'T140
        chkActivePayment2.Checked = False
        If chkLetter122.Checked = True Then chkActivePayment2.Checked = True

    End Sub


End Class
