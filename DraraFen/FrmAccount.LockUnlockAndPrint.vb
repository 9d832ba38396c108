' Handles the account form's buttons for unlocking the creditor 2 and debtor pickers, and for
' printing the selected report. Printing is routed by the report path in lblPathName: two report
' names have their own routines, and every other path goes through a save, mark, print, unmark
' sequence. In that sequence the record is saved and the Judgment row for the current account and
' online ID gets MarkLetter set to TRUE. The Crystal report at that path then prints to the
' printer picked in the dialog, and MarkLetter is cleared afterwards. The chosen printer becomes
' the Windows default for the print, and on the normal path m_strOldPrinter is set back
' afterwards.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports Microsoft.Office.Interop.Word


Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

#Region "Declarations"
    ''' <summary>
    ''' Pay-as-you-go statement path, copied into m_strTempStatementPath before the shared print
    ''' routine runs.
    ''' </summary>
    Private m_strPayAsYouGoPath As String
    Private m_strTempStatementPath As String
    ''' <summary>
    ''' One of two exit conditions of the print loop in CmdPrint_Click; when it is 1 the loop stops
    ''' after its first pass.
    ''' </summary>
    Private m_lngReturn As Long
    ''' <summary>
    ''' Zero until the first print in this form instance calls RePopCompanyInfo, then 1 so later
    ''' prints skip that call.
    ''' </summary>
    Private m_shoRePopDone As Short

#End Region

#Region "Events"
    ''' <summary>
    ''' Creditor 2 needs creditor 1, so an empty creditor 1 name forces both creditor 2 combos off;
    ''' otherwise each click flips both between enabled and disabled together.
    ''' </summary>
    Private Sub CmdLockUnlockCreditor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLockUnlockCreditor2.Click

        If txtC_CreditorsIDName1.Text = "" Then
            cboActiveCreditor2.Enabled = False
            cboInActiveCreditor2.Enabled = False
            MsgBox("You have to have a Creditor 1 before you can have a creditor 2!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            GoTo EventExitSub
        End If

        If cboActiveCreditor2.Enabled = False Then
            cboActiveCreditor2.Enabled = True
            cboInActiveCreditor2.Enabled = True
        Else
            cboActiveCreditor2.Enabled = False
            cboInActiveCreditor2.Enabled = False
        End If
EventExitSub:
    End Sub


    ''' <summary>
    ''' Toggles the debtor combos and Add New together, but only when p_shoMenuAddAcc for the
    ''' current p_shoDataBase is nonzero; at zero the controls stay as they were.
    ''' </summary>
    Private Sub CmdLockUnlockDebtor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdLockUnlockDebtor.Click

        If p_shoMenuAddAcc(p_shoDataBase) = 0 Then
            MsgBox("You do not have permission to add debtors!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            GoTo EventExitSub
        End If

        If cboActiveDebtor.Enabled = False Then
            cboActiveDebtor.Enabled = True
            cboInActiveDebtor.Enabled = True
            CmdAddNew.Enabled = True
        Else
            cboActiveDebtor.Enabled = False
            cboInActiveDebtor.Enabled = False
            CmdAddNew.Enabled = False
        End If
EventExitSub:
    End Sub


    Private Sub CmdPayAsYouGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPayAsYouGo1.Click
        m_strTempStatementPath = m_strPayAsYouGoPath
        PrintMonthlyORPayAsYouGO()
        Exit Sub
    End Sub


    Private Sub CmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim strSQL As String
        Dim nResults As MsgBoxResult
        Dim msg, title As String
        Dim Style As MsgBoxStyle
        Dim MyString As String
        Dim i As Short


        ' An empty path means no report is selected, so the click does nothing.
        If lblPathName.Text = "" Then
            GoTo EventExitSub
        End If

        'MODULE FOR JD FORMS ONLY
        MyString = "MrptPayrollDeduction"
        ' InStr gives a 1-based position or 0, so any path containing the name matches, e.g.
        ' C:\R\MrptPayrollDeduction2.rpt goes to ManualJDPrint.
        If InStr(lblPathName.Text, MyString) > 0 Then
            ManualJDPrint()
            GoTo EventExitSub
        End If

        'MODULE FOR RECEIPT REPORT
        MyString = "MrptDebtorStatus"
        If InStr(lblPathName.Text, MyString) > 0 Then
            JDReceipt()
            GoTo EventExitSub
        End If

        'REMAINDER OF PRINT MODULE
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        DisableButtons()
        lstLetters.Enabled = False

        msg = "Make sure to turn on your printer and insert the proper paper based on the document that you are going to print.     THIS RECORD WILL BE SAVED PRIOR TO PRINT!"
        Style = MsgBoxStyle.OkCancel
        title = "Ready to Save and Print?"
        nResults = MsgBox(msg, Style, title)

        ' The buttons and letter list were disabled above, so Cancel re-enables them before
        ' leaving.
        If nResults = MsgBoxResult.Cancel Then
            EnableButtons()
            lstLetters.Enabled = True
            GoTo EventExitSub
        End If

        'Set to Default Printer
        Dim oWsh As Object = CreateObject("WScript.Network")

        If PrintDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            EnableButtons()
            lstLetters.Enabled = True
            GoTo EventExitSub
        End If

        ' Making the dialog's printer the Windows default sends PrintToPrinter output there.
        oWsh.SetDefaultPrinter(PrintDialog1.PrinterSettings.PrinterName)

        If m_shoRePopDone = 0 Then
            RePopCompanyInfo()
            m_shoRePopDone = 1
        End If

        SaveAll()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        m_strAccountNumber = lblAccountNumber.Text

        Populate4Query2()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


        'Added here to MarkLetters.
        strSQL = "UPDATE Judgment SET MarkLetter = TRUE WHERE AccountNumber = '"
        ' Single quotes are doubled so an account number containing ' stays inside the SQL string
        ' literal.
        strSQL = strSQL & Replace(lblAccountNumber.Text, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' Each WriteDataW call here is preceded by setting m_strSQL to the statement and
        ' m_strErrorLine to the current line number.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()

        ' Val gives 0 for blank or non-numeric text such as abc, so that input prints one copy and
        ' the box is reset to 1.
        Dim shoCopies As Short = Val(txtCopies.Text)

        'Make sure that at least one letter prints
        If shoCopies = 0 Then
            txtCopies.Text = "1"
            shoCopies = 1
        End If

        ' From here any runtime error, such as an invalid report path, jumps to PathError.
        On Error GoTo PathError
        Do
            i = i + 1
            strSQL = "UPDATE Judgment"
            strSQL = strSQL & " SET MarkLetter = TRUE"
            strSQL = strSQL & " WHERE AccountNumber = '" & Replace(lblAccountNumber.Text, "'", "''") & "'"
            strSQL = strSQL & " AND MarkLetter = True"
            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()

            ' i starts at 0 and grows by one each pass, so without m_lngReturn = 1 the loop runs
            ' 51 times.
            If i > 50 Or m_lngReturn = 1 Then Exit Do
        Loop

        reportDocument1.FileName = lblPathName.Text
        ' Crystal treats start and end page 0, 0 as all pages; copies are collated.
        reportDocument1.PrintToPrinter(shoCopies, True, 0, 0)

        ' MarkLetter is cleared after printing so the account does not stay marked.
        strSQL = "UPDATE Judgment SET MarkLetter = FALSE WHERE AccountNumber = '"
        strSQL = strSQL & Replace(lblAccountNumber.Text, "'", "''") & "'"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = strSQL
        WriteDataW()

        EnableButtons()
        lstLetters.Enabled = True

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        'Restore to default printer
        oWsh.SetDefaultPrinter(m_strOldPrinter)

        Exit Sub
' After the message, Resume Next continues at the statement following the one that failed, so the
' remaining steps of the sequence still run.
PathError:
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        msg = "You have an invalid path: " & lblPathName.Text & "  You will need to go to Preferences and check your path."
        Style = MsgBoxStyle.Critical
        MsgBox(msg, Style)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Resume Next
        oWsh.SetDefaultPrinter(m_strOldPrinter)

EventExitSub:

    End Sub

#End Region

End Class
