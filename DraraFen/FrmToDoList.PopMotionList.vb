' Fills the motions list box with one fixed-width text line per active motion of the current
' motion name on an unsatisfied judgment, and sets the header label above it. PopMotionList runs
' two queries through ReadData, handing each over in m_strSQL with m_strWhichRead and reading the
' rows back from m_recSelect1. The first query fetches the MotionTypes row that supplies the five
' date captions, and the second fetches the motion rows joined to their judgment and payment
' records. Each motion row becomes one line of 17-character columns, while a matching caption line
' is built alongside and shown once the loop ends. The loop advances a cycling progress bar, lets
' the UI process events and stops early when m_shoCancel is set.
Imports Microsoft.VisualBasic.FileIO
Imports System.Math
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    Private Sub PopMotionList()

        Dim l_strSQL As String
        Dim l_lngError As Long
        Dim lOnBudgetVers As Long
        Dim lOnTask As Long
        Dim l_lngHelp As Long
        Dim l_strHold As String
        Dim l_lngTime As Long
        Dim l_strReports As String
        Dim l_lngNumberOfPayments As Long
        Dim l_dteFirstPayment As Date
        Dim l_curAmountOfPayment As Double
        Dim l_strTitle As String
        Dim l_strHead As String
        Dim l_strBody As String
        Dim l_dteStartDate As String
        Dim l_dteEndDate As String
        Dim l_lngLineCount As Long
        Dim l_strPaymentDescription As String
        Dim l_curPaymentTotal As Double
        Dim l_lngPaymentCount As Long
        Dim l_strTemp As String
        Dim l_curTotal1 As Double
        Dim l_lngTotalCurrent As Long
        Dim l_curTotal2 As Double
        Dim l_curTotal3 As Double
        Dim l_curTotal4 As Double
        Dim l_strNewFirstCreditor As String
        Dim l_strFirstCreditor As String
        Dim l_strTemp1 As String
        Dim l_strTemp2 As String
        Dim l_strTemp3 As String
        Dim l_strTemp4 As String
        Dim l_strTemp5 As String
        Dim l_strMotionDate1 As String
        Dim l_strMotionDate2 As String
        Dim l_strMotionDate3 As String
        Dim l_strMotionDate4 As String
        Dim l_strMotionDate5 As String
        Dim l_strStartDate As String
        Dim l_dteMotionStartDate As String
        Dim l_strJD As String
        Dim l_strAccountNumber As String
        Dim l_dteLastWorked As String
        Dim l_strNewFirstDebtor As String
        Dim l_strLine As String
        ' Caption names start empty and stay so when no MotionTypes row matches, leaving blank
        ' captions over the five date columns.
        Dim l_strMotionDateName1 As String = ""
        Dim l_lngJudgmentNumber As Long
        Dim l_strMotionDateName2 As String = ""
        Dim l_strMotionDateName3 As String = ""
        Dim l_strMotionDateName4 As String = ""
        Dim l_strMotionDateName5 As String = ""
        Dim l_strWhoAssigned As String
        Dim l_strCurrentBalance As String

        Dim l_strNeedWant As String

        Dim l_strTemp7 As String

        l_strTemp7 = ""

        ' Cleared first so each call rebuilds the list from scratch; if no motion rows are found
        ' the list stays empty and the header label keeps whatever text it had before.
        lstMotions.Items.Clear()

        l_strSQL = "SELECT MotionTypes.*"
        l_strSQL = l_strSQL & " FROM MotionTypes"
        ' Single quotes are doubled so a name containing an apostrophe stays inside the SQL string
        ' literal; the same is done for every value spliced into both queries.
        l_strSQL = l_strSQL & " WHERE MotionName = '" & Replace(m_strMotionName, "'", "''") & "'"
        l_strSQL = l_strSQL & " AND (NeedDelete = FALSE OR NeedDelete IS NULL)"
        l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strSQL = l_strSQL
        '
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ' ReadData takes its query from m_strSQL and, with m_strWhichRead set to "1", leaves the
        ' rows in m_recSelect1, which the second query below overwrites, so the captions must be
        ' copied out before that read.
        ReadData()
        '
        If m_recSelect1.Rows.Count > 0 Then
            l_lngLineCount = 0
            ' Only the first matching MotionTypes row is used; its captions 1 to 5 label the five
            ' motion-date columns.
            l_strMotionDateName1 = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("MotionDateName1").ToString)
            l_strMotionDateName2 = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("MotionDateName2").ToString)
            l_strMotionDateName3 = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("MotionDateName3").ToString)
            l_strMotionDateName4 = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("MotionDateName4").ToString)
            l_strMotionDateName5 = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("MotionDateName5").ToString)
        End If


        ' Inner joins keep only motions that have both a Judgment row and a Payment1 row on the
        ' same OnlineID and AccountNumber, so a motion missing either one is not listed.
        l_strSQL = "SELECT Motions.*, Judgment.WhoAssigned, Payment1.CurrentBalance"
        l_strSQL = l_strSQL & " FROM (Motions INNER JOIN Judgment ON (Motions.OnlineID = Judgment.OnlineID) AND (Motions.AccountNumber = Judgment.AccountNumber))"
        l_strSQL = l_strSQL & " INNER JOIN Payment1 ON (Motions.OnlineID = Payment1.OnlineID) AND (Motions.AccountNumber = Payment1.AccountNumber)"

        l_strSQL = l_strSQL & " WHERE (Motions.MotionActive = TRUE)"
        l_strSQL = l_strSQL & " AND (Motions.NeedDelete = FALSE OR Motions.NeedDelete IS NULL)"
        l_strSQL = l_strSQL & " AND judgment.satisfied = FALSE"

        ' When m_shoMyAccounts is 1 the list is narrowed to judgments assigned to m_strWhoAccount;
        ' any other value shows motions for all users.
        If m_shoMyAccounts = 1 Then  '8-30-2005
            l_strSQL = l_strSQL & " AND Judgment.WhoAssigned = '" & Replace(m_strWhoAccount, "'", "''") & "'"
        End If

        l_strSQL = l_strSQL & " AND Motions.MotionName = '" & Replace(m_strMotionName, "'", "''") & "'"
        l_strSQL = l_strSQL & " AND Motions.OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "'"
        ' Sort keys run from MotionDate5 down to MotionDate1, then the start and last-worked
        ' dates, the same left-to-right order as the columns each line shows.
        l_strSQL = l_strSQL & " ORDER BY Motions.MotionDate5, Motions.MotionDate4, Motions.MotionDate3, Motions.MotionDate2, Motions.MotionDate1, Motions.MotionStartDate, Motions.LastWorkedDate;"

        m_strSQL = l_strSQL
        '
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "1"
        ReadData()
        '
        If m_recSelect1.Rows.Count > 0 Then


            For l_lngLineCount = 0 To m_recSelect1.Rows.Count - 1
                ' The counter wraps to 0 after m_shoBarMax, so the bar cycles as a sign of
                ' activity rather than showing the share of rows done.
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                ' DoEvents lets a Cancel click be handled mid-loop; when it sets m_shoCancel to 1
                ' the form is closed, the list is left partly filled and the header is not
                ' updated.
                Application.DoEvents()
                If m_shoCancel = 1 Then
                    Me.Close()
                    Exit Sub
                End If

                '8-19-2005
                l_strMotionDate1 = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("MotionDate1").ToString)
                l_strMotionDate2 = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("MotionDate2").ToString)
                l_strMotionDate3 = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("MotionDate3").ToString)
                l_strMotionDate4 = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("MotionDate4").ToString)
                l_strMotionDate5 = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("MotionDate5").ToString)

                l_dteLastWorked = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("LastWorkedDate").ToString)

                l_dteMotionStartDate = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("MotionStartDate").ToString)
                '
                l_strJD = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("JDName").ToString)
                l_strAccountNumber = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("AccountNumber").ToString)
                l_strWhoAssigned = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("WhoAssigned").ToString)
                l_strCurrentBalance = Trim$(m_recSelect1.Rows(l_lngLineCount).Item("CurrentBalance").ToString)

                ' Both strings are reset for each row; the header is rebuilt on every pass with
                ' the same captions, and only the last build reaches the label.
                l_strTemp1 = ""  '8-19-2005
                l_strTemp7 = ""

                ' An empty or null date leaves its column blank. Going through CDate formats the
                ' value with the current culture, and VB drops a midnight time part when turning a
                ' Date into text, so a plain date fits in 15 characters; anything longer is cut at
                ' the column edge.
                If l_strMotionDate5 > "" Then l_strTemp1 = CDate(l_strMotionDate5)
                l_strTemp1 = l_strTemp1 & Space(16)  'Originally 15 entries
                l_strTemp7 = l_strMotionDateName5 & Space(16)  'Originally 15 entries

                ' Padding with 16 spaces and then cutting to a fixed total forces the column to
                ' exactly 15 characters whatever the value's length, e.g. "3/5/2021" (8
                ' characters) becomes that value plus 7 spaces.
                l_strTemp1 = Microsoft.VisualBasic.Left(l_strTemp1, 15)
                l_strTemp7 = Microsoft.VisualBasic.Left(l_strTemp7, 15)

                ' The header string gets its 2-space gap ahead of each caption, so its captions are
                ' cut at the same totals as the data.
                l_strTemp1 = l_strTemp1 & Space$(2)

                If l_strMotionDate4 > "" Then l_strTemp1 = l_strTemp1 & CDate(l_strMotionDate4)
                l_strTemp1 = l_strTemp1 & Space(16)  'Originally 15 entries
                l_strTemp7 = l_strTemp7 & Space$(2) & l_strMotionDateName4 & Space(16)  'Originally 15 entries

                ' Each later column adds a 2-space gap and is cut at 17 more than the one before:
                ' 15+2+15 = 32, then 49, 66, 83, 100, 117, 134 and 151, so column k starts at
                ' character 17 × (k-1).
                l_strTemp1 = Microsoft.VisualBasic.Left(l_strTemp1, 32)
                l_strTemp7 = Microsoft.VisualBasic.Left(l_strTemp7, 32)

                l_strTemp1 = l_strTemp1 & Space$(2)

                If l_strMotionDate3 > "" Then l_strTemp1 = l_strTemp1 & CDate(l_strMotionDate3)
                l_strTemp1 = l_strTemp1 & Space(16)  'Originally 15 entries
                l_strTemp7 = l_strTemp7 & Space$(2) & l_strMotionDateName3 & Space(16)  'Originally 15 entries

                l_strTemp1 = Microsoft.VisualBasic.Left(l_strTemp1, 49)
                l_strTemp7 = Microsoft.VisualBasic.Left(l_strTemp7, 49)

                l_strTemp1 = l_strTemp1 & Space$(2)

                If l_strMotionDate2 > "" Then l_strTemp1 = l_strTemp1 & CDate(l_strMotionDate2)
                l_strTemp1 = l_strTemp1 & Space(16)  'Originally 15 entries
                l_strTemp7 = l_strTemp7 & Space$(2) & l_strMotionDateName2 & Space(16)  'Originally 15 entries

                l_strTemp1 = Microsoft.VisualBasic.Left(l_strTemp1, 66)
                l_strTemp7 = Microsoft.VisualBasic.Left(l_strTemp7, 66)

                l_strTemp1 = l_strTemp1 & Space$(2)

                If l_strMotionDate1 > "" Then l_strTemp1 = l_strTemp1 & CDate(l_strMotionDate1)
                l_strTemp1 = l_strTemp1 & Space(16)  'Originally 15 entries
                l_strTemp7 = l_strTemp7 & Space$(2) & l_strMotionDateName1 & Space(16)  'Originally 15 entries

                l_strTemp1 = Microsoft.VisualBasic.Left(l_strTemp1, 83)
                l_strTemp7 = Microsoft.VisualBasic.Left(l_strTemp7, 83)


                l_strTemp1 = l_strTemp1 & Space$(2)

                ' The Start Date and Last Worked captions are fixed text, not read from
                ' MotionTypes.
                If l_dteMotionStartDate > "" Then l_strTemp1 = l_strTemp1 & CDate(l_dteMotionStartDate)
                l_strTemp1 = l_strTemp1 & Space(16)  'Originally 15 entries
                l_strTemp7 = l_strTemp7 & Space$(2) & "Start Date" & Space(16)  'Originally 15 entries

                l_strTemp1 = Microsoft.VisualBasic.Left(l_strTemp1, 100)
                l_strTemp7 = Microsoft.VisualBasic.Left(l_strTemp7, 100)


                l_strTemp1 = l_strTemp1 & Space$(2)

                If l_dteLastWorked > "" Then l_strTemp1 = l_strTemp1 & CDate(l_dteLastWorked)
                l_strTemp1 = l_strTemp1 & Space(16)  'Originally 15 entries
                l_strTemp7 = l_strTemp7 & Space$(2) & "Last Worked" & Space(16)  'Originally 15 entries

                l_strTemp1 = Microsoft.VisualBasic.Left(l_strTemp1, 117)
                l_strTemp7 = Microsoft.VisualBasic.Left(l_strTemp7, 117)


                ' The user and debtor name are appended as plain text with no date conversion, so
                ' a name longer than 15 characters is truncated at the next cut.
                l_strTemp1 = l_strTemp1 & Space$(2) & l_strWhoAssigned
                l_strTemp1 = l_strTemp1 & Space(16)  'Originally 15 entries
                l_strTemp7 = l_strTemp7 & Space$(2) & "User" & Space(16)  'Originally 15 entries

                l_strTemp1 = Microsoft.VisualBasic.Left(l_strTemp1, 134)
                l_strTemp7 = Microsoft.VisualBasic.Left(l_strTemp7, 134)

                l_strTemp1 = l_strTemp1 & Space$(2) & l_strJD
                l_strTemp1 = l_strTemp1 & Space(16)  'Originally 15 entries
                l_strTemp7 = l_strTemp7 & Space$(2) & "Debtor Name" & Space(16)  'Originally 15 entries

                l_strTemp1 = Microsoft.VisualBasic.Left(l_strTemp1, 151)
                l_strTemp7 = Microsoft.VisualBasic.Left(l_strTemp7, 151)

                ' The account number column has no cut, so it and its caption run to the end of
                ' the line whatever their length; the alignment by space padding relies on every
                ' character having the same width in the list.
                l_strTemp1 = l_strTemp1 & Space$(2) & "#" & l_strAccountNumber
                l_strTemp7 = l_strTemp7 & Space$(2) & "Account Number"  'Originally 15 entries

                '22548
                lstMotions.Items.Add(l_strTemp1)


            Next l_lngLineCount
            ' Set after the loop from the last row's build; because the captions never depend on
            ' the row, this is the same header every pass produced.
            lblMotionsHead.Text = l_strTemp7
        End If

    End Sub
End Class
