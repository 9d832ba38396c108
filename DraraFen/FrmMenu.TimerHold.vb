' Polls a shared FromApps row on each TimerHold tick and chooses among three outcomes. If the
' StillHere time in that row is too old after a warm-up, the handler kills every process with a
' given name and closes the form for a restart. If SendHome is not "1", it only re-arms the timer.
' If SendHome is "1", it reloads colors and session values, then waits on up to three permission
' tables in turn until each says "From". It then resets SendHome to '0', rebuilds the sub-status
' lists and document paths, and shows the form. ReadDataW, ReadData, ReadMain and WriteDataW take
' their query and context from the form fields m_strSQL, m_strErrorLine and m_strWhichRead, so
' those fields are set before each call, and each read's rows replace the previous ones in the
' shared tables.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Win32

Partial Public Class FrmMenu
    Inherits Form

    ''' <summary>
    ''' The tick turns TimerHold off at once, so a slow read or one of the blocking waits below is
    ''' never entered again by the next tick. Only the branch where SendHome is not "1" turns it
    ''' back on, so after a restart or a full reload the timer stays off.
    ''' </summary>
    Private Sub TimerHold_Tick(sender As Object, e As EventArgs) Handles TimerHold.Tick
        Dim strSQL As String
        Dim datqueue As Date
        Dim lonNumSecs As Long
        Dim shoMaxSecs As Short
        Dim strStillHere As String
        Dim strSendHome As String
        Dim strToFrom As String
        Dim lonI As Long
        Dim strInStats As String
        Dim strNeedPermissions As String
        Dim shoU1 As Short
        Dim shoU2 As Short
        Dim shoU3 As Short
        Dim strU1 As String
        Dim strU2 As String
        Dim strU3 As String
        ' Now is captured once at the start of the tick, so the age of StillHere is measured
        ' against a single moment.
        Dim datToday As Date = Now

        TimerHold.Enabled = False

        ' These start empty so the later comparisons see "" rather than Nothing when a table
        ' returns no row; an empty strSendHome leads to the re-arm branch.
        strSendHome = ""
        strNeedPermissions = ""
        strToFrom = ""

        ' FromApps is treated as a one-row table, and only Rows(0) is ever read.
        strSQL = "SELECT SendHome, StillHere, InStats FROM FromApps;"
        ' The connection is rebuilt only when it is Closed or Broken; any other state is used as
        ' it is.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' m_strErrorLine gets the line number of this spot from a StackFrame built with file
        ' information, which is 0 when no debug symbols are present.
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strWhichRead = "W"
        ReadDataW()
        ' The allowed age of StillHere is 30 seconds, or 240 when InStats reads "True" in any
        ' letter case.
        shoMaxSecs = 30
        If m_recSelectW.Rows.Count > 0 Then
            strSendHome = Trim(m_recSelectW.Rows(0).Item("SendHome").ToString)
            strInStats = Trim(m_recSelectW.Rows(0).Item("InStats").ToString)
            If UCase(strInStats) = UCase("True") Then
                shoMaxSecs = 240
            End If

            strStillHere = Trim(m_recSelectW.Rows(0).Item("StillHere").ToString)
            ' For strings, > "" is true for any non-empty value. When StillHere is empty, datqueue
            ' keeps the default Date of year 1, so once the warm-up has passed the age is huge and
            ' a restart follows. CDate of an unparseable value raises an error here, outside the
            ' Try below.
            If strStillHere > "" Then
                datqueue = CDate(strStillHere)
            End If
            ' m_shoStillHere counts ticks that found a FromApps row and stops at 25, so it stays
            ' well inside Short. The age check only runs once the count is above 10, so the first
            ' ten such ticks never trigger a restart.
            If m_shoStillHere < 25 Then
                m_shoStillHere = m_shoStillHere + 1
            End If
            If m_shoStillHere > 10 Then
                Try
                    ' Any error from DateDiff is treated as an age of 0, which never triggers a
                    ' restart.
                    lonNumSecs = DateDiff(DateInterval.Second, datqueue, datToday)
                Catch ex As Exception
                    lonNumSecs = 0
                End Try
                ' Example: StillHere is 12:00:00 and now is 12:00:45, giving an age of 45. With
                ' InStats not True, 45 > 30 and the restart runs; with InStats True, 45 <= 240 and
                ' the tick goes on.
                If lonNumSecs > shoMaxSecs Then
                    Dim strProcessName As String = "MelvaNex"
                    ' GetProcesses gives a snapshot of the processes running at this moment. The
                    ' loop compares each name exactly against strProcessName and kills each match.
                    Dim strProcesses As Process() = Process.GetProcesses()
                    Dim intUpper As Long = strProcesses.GetUpperBound(0)
                    ' Every running process named MelvaNex is killed, not just one instance, before
                    ' the restart.
                    For lonI = 0 To intUpper
                        If strProcesses(lonI).ProcessName = strProcessName Then
                            strProcesses(lonI).Kill()
                        End If
                    Next lonI
                    ' The form is shown before the message box so the message appears over a
                    ' visible window. p_shoReLog is set to 1 before Close so the value is in place
                    ' while the form closes. Exit Sub leaves TimerHold disabled.
                    Show()
                    MsgBox("Your permissions have been updated. DraraFen will now restart. In line 5250")
                    p_shoReLog = 1
                    Close()
                    Exit Sub
                End If
            End If
        End If

        ' Any value other than exactly "1", including "" and "0", just re-arms the timer. Only "1"
        ' runs the full reload below.
        If Not strSendHome = "1" Then
            TimerHold.Enabled = True
        Else

            ' This query runs on the main connection, not the W one. OleDb binds ? markers by
            ' position, so "@OnlineID" is only a label.
            strSQL = "SELECT DefaultColor, MoveColor, FontColor FROM PreferencesOther WHERE OnlineID = ?;"

            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection)
            ' Joining "" with p_strCompanyID turns Nothing into an empty string, so the parameter
            ' is always a String.
            m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID", "" & p_strCompanyID)
            ' Fill adds rows to whatever the table already holds. Clearing first ensures that
            ' Rows(0) is this tick's row and not one left from an earlier call.
            m_recSelect1.Clear()

            m_daDataAdapter.Fill(m_recSelect1)

            If m_recSelect1.Rows.Count > 0 Then
                m_strDefaultColor = Trim(m_recSelect1.Rows(0).Item("DefaultColor").ToString)
                m_strColor = Trim(m_recSelect1.Rows(0).Item("MoveColor").ToString)
                m_strFontColor = Trim(m_recSelect1.Rows(0).Item("FontColor").ToString)

                ' Val returns 0 for empty or non-numeric text. A value outside 1 to 7 matches no
                ' Case and keeps the previous color. Example: "3" makes cmdDefault3's BackColor
                ' the default back color, so the buttons' current colors serve as the palette.
                lonI = Val(m_strDefaultColor)
                Select Case lonI
                    Case 1
                        p_clrBackColorDefault = cmdDefault1.BackColor
                    Case 2
                        p_clrBackColorDefault = cmdDefault2.BackColor
                    Case 3
                        p_clrBackColorDefault = cmdDefault3.BackColor
                    Case 4
                        p_clrBackColorDefault = cmdDefault4.BackColor
                    Case 5
                        p_clrBackColorDefault = cmdDefault5.BackColor
                    Case 6
                        p_clrBackColorDefault = cmdDefault6.BackColor
                    Case 7
                        p_clrBackColorDefault = cmdDefault7.BackColor
                End Select

                ' The move color uses the separate cmdColor1 to cmdColor7 buttons, with the same
                ' rule that 1 to 7 selects a button and anything else changes nothing.
                lonI = Val(m_strColor)
                Select Case lonI
                    Case 1
                        p_clrBackColorMove = cmdColor1.BackColor
                    Case 2
                        p_clrBackColorMove = cmdColor2.BackColor
                    Case 3
                        p_clrBackColorMove = cmdColor3.BackColor
                    Case 4
                        p_clrBackColorMove = cmdColor4.BackColor
                    Case 5
                        p_clrBackColorMove = cmdColor5.BackColor
                    Case 6
                        p_clrBackColorMove = cmdColor6.BackColor
                    Case 7
                        p_clrBackColorMove = cmdColor7.BackColor
                End Select

                ' The font color comes from the ForeColor of the same cmdDefault buttons used for
                ' the default back color.
                lonI = Val(m_strFontColor)
                Select Case lonI
                    Case 1
                        p_clrFontColorDefault = cmdDefault1.ForeColor
                    Case 2
                        p_clrFontColorDefault = cmdDefault2.ForeColor
                    Case 3
                        p_clrFontColorDefault = cmdDefault3.ForeColor
                    Case 4
                        p_clrFontColorDefault = cmdDefault4.ForeColor
                    Case 5
                        p_clrFontColorDefault = cmdDefault5.ForeColor
                    Case 6
                        p_clrFontColorDefault = cmdDefault6.ForeColor
                    Case 7
                        p_clrFontColorDefault = cmdDefault7.ForeColor
                End Select
            End If

            ' FromApps is read again with all its columns to pick up session values. The results
            ' replace the rows read at the start of the tick.
            strSQL = "SELECT FromApps.* FROM FromApps;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If

            m_strSQL = strSQL
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strWhichRead = "W"
            ReadDataW()
            If m_recSelectW.Rows.Count > 0 Then

                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoNeedAccountCount").ToString)
                ' Val turns an empty or non-numeric count into 0.
                p_shoNeedAccountCount = Val(strInStats)
                p_strFromScreen = Trim(m_recSelectW.Rows(0).Item("pw_strFromScreen").ToString)
                p_strLastList = Trim(m_recSelectW.Rows(0).Item("pw_strLastList").ToString)
                strNeedPermissions = Trim(m_recSelectW.Rows(0).Item("NeedPermissions").ToString)

            End If

            ' If the row is gone by now, the form closes for a restart. m_shoWhereToGo is set to 0
            ' and p_shoSkipShutDown to 1, in addition to p_shoReLog. The Else means nothing
            ' further runs on this path, even without an Exit Sub.
            If m_recSelectW.Rows.Count = 0 Then
                Show()
                MsgBox("Your permissions have been updated. DraraFen will now restart. In line 5244", vbInformation)
                m_shoWhereToGo = 0
                p_shoReLog = 1
                p_shoSkipShutDown = 1
                Close()
            Else

                ' When NeedPermissions is "1", three stages run in order, each against its own
                ' table. Each stage enables TimerToFrom and keeps re-reading its table until the
                ' ToFrom column reads "From" in any case, or until m_shoClose becomes 1. Nothing
                ' inside the loop sets m_shoClose, so only code run through DoEvents, such as
                ' TimerToFrom's ticks, can change it.
                If strNeedPermissions = "1" Then
                    TimerToFrom.Enabled = True
                    Do
                        ' DoEvents lets queued window messages and timer ticks run between reads.
                        ' Without it the form would stop responding during the wait, and
                        ' m_shoClose could never change.
                        Application.DoEvents()
                        strSQL = "SELECT ToFromAppsPermissions1.* FROM ToFromAppsPermissions1;"

                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If

                        m_strSQL = strSQL
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "W"
                        ReadDataW()
                        If m_recSelectW.Rows.Count > 0 Then
                            ' Each permission array is filled at indexes 1 to 5. Column names are
                            ' built as prefix, digit and "s": for lonI = 2, "pw_shoAdminGen2s"
                            ' goes into p_shoAdminGen(2). The arrays are rewritten on every pass,
                            ' so their final values come from the same row whose ToFrom ended the
                            ' wait.
                            For lonI = 1 To 5
                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAdminGen" & Trim(lonI) & "s").ToString)
                                p_shoAdminGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoCourtGen" & Trim(lonI) & "s").ToString)
                                p_shoCourtGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoCourtAdd" & Trim(lonI) & "s").ToString)
                                p_shoCourtAdd(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoCourtDelete" & Trim(lonI) & "s").ToString)
                                p_shoCourtDelete(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoCourtEdit" & Trim(lonI) & "s").ToString)
                                p_shoCourtEdit(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoFindGen" & Trim(lonI) & "s").ToString)
                                p_shoFindGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoFindSelect" & Trim(lonI) & "s").ToString)
                                p_shoFindSelect(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoGarnisheesGen" & Trim(lonI) & "s").ToString)
                                p_shoGarnisheesGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoGarnisheesAdd" & Trim(lonI) & "s").ToString)
                                p_shoGarnisheesAdd(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoGarnisheesDelete" & Trim(lonI) & "s").ToString)
                                p_shoGarnisheesDelete(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoGarnisheesEdit" & Trim(lonI) & "s").ToString)
                                p_shoGarnisheesEdit(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoImportGen" & Trim(lonI) & "s").ToString)
                                p_shoImportGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoLicensingGen" & Trim(lonI) & "s").ToString)
                                p_shoLicensingGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoMaintenanceGen" & Trim(lonI) & "s").ToString)
                                p_shoMaintenanceGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoMaintenanceSelect" & Trim(lonI) & "s").ToString)
                                p_shoMaintenanceSelect(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoSearchesGen" & Trim(lonI) & "s").ToString)
                                p_shoSearchesGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoSearchesSelect" & Trim(lonI) & "s").ToString)
                                p_shoSearchesSelect(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoOtherAddressesGen" & Trim(lonI) & "s").ToString)
                                p_shoOtherAddressesGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoOtherAddressesAdd" & Trim(lonI) & "s").ToString)
                                p_shoOtherAddressesAdd(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoOtherAddressesDelete" & Trim(lonI) & "s").ToString)
                                p_shoOtherAddressesDelete(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoOtherAddressesEdit" & Trim(lonI) & "s").ToString)
                                p_shoOtherAddressesEdit(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoOwedCreditorGen" & Trim(lonI) & "s").ToString)
                                p_shoOwedCreditorGen(lonI) = Val(strInStats)

                            Next lonI

                            ' ToFrom is read from the same row snapshot as the permissions, so the
                            ' wait ends on a row whose values were just loaded. If the table has
                            ' no rows, strToFrom keeps its previous value.
                            strToFrom = Trim(m_recSelectW.Rows(0).Item("ToFrom").ToString)

                        End If

                    Loop Until UCase(strToFrom) = UCase("From") Or m_shoClose = 1

                    ' A stage with no rows fails this check. In the first stage strToFrom is still
                    ' "" in that case, so the loop only ends through m_shoClose.
                    TimerToFrom.Enabled = False
                    If m_recSelectW.Rows.Count = 0 Or m_shoClose = 1 Then
                        Show()
                        MsgBox("Your permissions have been updated. DraraFen will now restart. If m_shoClose = 0 then there are no rows in ToFromAppsPermissions1 file in line 5340.", vbInformation)
                        p_shoReLog = 1
                        Close()

                        Exit Sub
                    End If

                    ' strToFrom still holds "From" from the first stage. Because Loop Until tests
                    ' after the body, this stage reads its table at least once. If that table is
                    ' empty, the loop ends after one pass, and the check after it finds no rows
                    ' and restarts.
                    TimerToFrom.Enabled = True
                    Do
                        Application.DoEvents()
                        strSQL = "SELECT ToFromAppsPermissions2.* FROM ToFromAppsPermissions2;"

                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If

                        m_strSQL = strSQL
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "W"
                        ReadDataW()
                        If m_recSelectW.Rows.Count > 0 Then
                            ' Same pattern as the first stage: columns named prefix, digit and "s"
                            ' fill indexes 1 to 5 of the account, preference, menu, phone-dialer
                            ' and quick-collect arrays.
                            For lonI = 1 To 5
                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccChangeStatus" & Trim(lonI) & "s").ToString)
                                p_shoAccChangeStatus(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccChangeAssign" & Trim(lonI) & "s").ToString)
                                p_shoAccChangeAssign(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccChangeJCPay" & Trim(lonI) & "s").ToString)
                                p_shoAccChangeJCPay(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccChangeJCPer" & Trim(lonI) & "s").ToString)
                                p_shoAccChangeJCPer(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccChangeJDPay" & Trim(lonI) & "s").ToString)
                                p_shoAccChangeJDPay(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccDeleteAcc" & Trim(lonI) & "s").ToString)
                                p_shoAccDeleteAcc(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccDeleteDocs" & Trim(lonI) & "s").ToString)
                                p_shoAccDeleteDocs(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccEditNotes" & Trim(lonI) & "s").ToString)
                                p_shoAccEditNotes(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccViewAllPay" & Trim(lonI) & "s").ToString)
                                p_shoAccViewAllPay(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccRemoveJD" & Trim(lonI) & "s").ToString)
                                p_shoAccRemoveJD(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccRestoreRecords" & Trim(lonI) & "s").ToString)
                                p_shoAccRestoreRecords(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccViewJCInfo" & Trim(lonI) & "s").ToString)
                                p_shoAccViewJCInfo(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccViewJCPay" & Trim(lonI) & "s").ToString)
                                p_shoAccViewJCPay(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccViewJDPay" & Trim(lonI) & "s").ToString)
                                p_shoAccViewJDPay(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoAccViewRestDocs" & Trim(lonI) & "s").ToString)
                                p_shoAccViewRestDocs(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoPrefGen" & Trim(lonI) & "s").ToString)
                                p_shoPrefGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoPrefUsers" & Trim(lonI) & "s").ToString)
                                p_shoPrefUsers(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoMenuAddAcc" & Trim(lonI) & "s").ToString)
                                p_shoMenuAddAcc(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoMenuFind" & Trim(lonI) & "s").ToString)
                                p_shoMenuFind(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoMenuSeeAll" & Trim(lonI) & "s").ToString)
                                p_shoMenuSeeAll(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoPhoneDialerGen" & Trim(lonI) & "s").ToString)
                                p_shoPhoneDialerGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoPhoneDialerSelect" & Trim(lonI) & "s").ToString)
                                p_shoPhoneDialerSelect(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoQuickCollectGen" & Trim(lonI) & "s").ToString)
                                p_shoQuickCollectGen(lonI) = Val(strInStats)

                            Next lonI

                            strToFrom = Trim(m_recSelectW.Rows(0).Item("ToFrom").ToString)

                        End If

                    Loop Until UCase(strToFrom) = UCase("From") Or m_shoClose = 1

                    ' The same restart rule applies as after the first stage: no rows in
                    ' ToFromAppsPermissions2, or m_shoClose set to 1, closes the form with
                    ' p_shoReLog set.
                    TimerToFrom.Enabled = False
                    If m_recSelectW.Rows.Count = 0 Or m_shoClose = 1 Then
                        Show()
                        MsgBox("Your permissions have been updated. DraraFen will now restart. In line 5340.", vbInformation)
                        p_shoReLog = 1
                        Close()
                        Exit Sub
                    End If

                    ' The third stage behaves like the second. It also starts with strToFrom
                    ' already "From", so an empty ToFromAppsPermissions3 ends the loop at once and
                    ' is caught by the row check that follows.
                    TimerToFrom.Enabled = True
                    Do
                        Application.DoEvents()
                        strSQL = "SELECT ToFromAppsPermissions3.* FROM ToFromAppsPermissions3;"

                        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                            GetConnectionW()
                        End If

                        m_strSQL = strSQL
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "W"
                        ReadDataW()
                        If m_recSelectW.Rows.Count > 0 Then
                            ' This stage fills the to-do, stats, export and remaining
                            ' quick-collect and owed-creditor arrays at indexes 1 to 5.
                            For lonI = 1 To 5
                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoOwedCreditorShowNotice" & Trim(lonI) & "s").ToString)
                                p_shoOwedCreditorShowNotice(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoGen" & Trim(lonI) & "s").ToString)
                                p_shoToDoGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoSelect" & Trim(lonI) & "s").ToString)
                                p_shoToDoSelect(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoContractsOut" & Trim(lonI) & "s").ToString)
                                p_shoToDoContractsOut(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoExpiringAgree" & Trim(lonI) & "s").ToString)
                                p_shoToDoExpiringAgree(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoExpiringSOL" & Trim(lonI) & "s").ToString)
                                p_shoToDoExpiringSOL(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoGarnishments" & Trim(lonI) & "s").ToString)
                                p_shoToDoGarnishments(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoLastDate" & Trim(lonI) & "s").ToString)
                                p_shoToDoLastDate(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoLatePayments" & Trim(lonI) & "s").ToString)
                                p_shoToDoLatePayments(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoExportSearchesGen" & Trim(lonI) & "s").ToString)
                                p_shoExportSearchesGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoPrintLetters" & Trim(lonI) & "s").ToString)
                                p_shoToDoPrintLetters(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoPossGarnishments" & Trim(lonI) & "s").ToString)
                                p_shoToDoPossGarnishments(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoQuickCollectSelect" & Trim(lonI) & "s").ToString)
                                p_shoQuickCollectSelect(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoStatsGen" & Trim(lonI) & "s").ToString)
                                p_shoStatsGen(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoVerifyLetters" & Trim(lonI) & "s").ToString)
                                p_shoToDoVerifyLetters(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoReviewsFuture" & Trim(lonI) & "s").ToString)
                                p_shoToDoReviewsFuture(lonI) = Val(strInStats)

                                strInStats = Trim(m_recSelectW.Rows(0).Item("pw_shoToDoReviews" & Trim(lonI) & "s").ToString)
                                p_shoToDoReviews(lonI) = Val(strInStats)

                            Next lonI

                            strToFrom = Trim(m_recSelectW.Rows(0).Item("ToFrom").ToString)

                        End If

                    Loop Until UCase(strToFrom) = UCase("From") Or m_shoClose = 1

                    ' As in the earlier stages, an empty table or m_shoClose = 1 closes the form
                    ' with p_shoReLog set and ends the tick here.
                    TimerToFrom.Enabled = False
                    If m_recSelectW.Rows.Count = 0 Or m_shoClose = 1 Then
                        Show()
                        MsgBox("Your permissions have been updated. DraraFen will now restart. In line 5523.", vbInformation)
                        p_shoReLog = 1
                        Close()
                        Exit Sub
                    End If

                End If

                ' SendHome is reset to '0' only after FromApps still had its row and every
                ' required permission stage ended on "From". A later read of FromApps then sees
                ' "0" and takes the re-arm branch.
                strSQL = "UPDATE FromApps SET SendHome = '0';"

                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If

                ' WriteDataW takes its statement from m_strSQL, so that field is set just before
                ' the call. m_strWhichRead is not changed here and keeps "W" from the reads above.
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                WriteDataW()

                ' Each sub-status list is rebuilt from nothing: an empty first entry, then its
                ' fixed entries, then any user-defined names added by the loop below. Clearing
                ' first prevents duplicates when this path runs more than once.
                CboSubStatusJ.Items.Clear()
                CboSubStatusJ.Items.Add("")
                CboSubStatusJ.Items.Add("Warrant-J")
                CboSubStatusJ.Items.Add("Closed-J")
                CboSubStatusJ.Items.Add("Do Not Work-J")
                CboSubStatusJ.Items.Add("Pending BK-J")
                CboSubStatusJ.Items.Add("Purged-J")
                CboSubStatusJ.Items.Add("New Account-J")
                CboSubStatusJ.Items.Add("Satisfied-J")

                CboSubStatusC.Items.Clear()
                CboSubStatusC.Items.Add("")
                CboSubStatusC.Items.Add("Closed-C")
                CboSubStatusC.Items.Add("Do Not Work-C")
                CboSubStatusC.Items.Add("Pending BK-C")
                CboSubStatusC.Items.Add("Pending Judgment-C")
                CboSubStatusC.Items.Add("Purged-C")
                CboSubStatusC.Items.Add("New Account-C")
                CboSubStatusC.Items.Add("Satisfied-C")

                CboSubStatusS.Items.Clear()
                CboSubStatusS.Items.Add("")
                CboSubStatusS.Items.Add("Contract Out-S")
                CboSubStatusS.Items.Add("Purged-S")

                ' The loop handles up to five slots, and a slot with an empty p_strOnlineID is
                ' skipped. m_shoUseDatabase is set to the slot index around the ReadData call and
                ' reset to 0 after every slot, including skipped ones.
                For lonI = 1 To 5
                    m_shoUseDatabase = lonI
                    If p_strOnlineID(lonI) > "" Then
                        strSQL = "SELECT UserDefinedType1, UserDefinedType2, UserDefinedType3,"
                        strSQL = strSQL & " UserDefinedName1, UserDefinedName2, UserDefinedName3"
                        strSQL = strSQL & " FROM PreferencesOther"
                        ' The ID is embedded in the SQL text with each single quote doubled, so an
                        ' ID such as O'Neil becomes 'O''Neil' and stays inside the literal.
                        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(lonI), "'", "''") & "';"

                        m_shoUseDatabase = lonI
                        m_strSQL = strSQL
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "_Other"
                        ReadData()
                        If m_recSelect_Other.Rows.Count > 0 Then
                            strInStats = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedType1").ToString)
                            ' Val turns an empty type into 0, so a named entry with no type goes
                            ' into the J list.
                            shoU1 = Val(strInStats)

                            strInStats = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedType2").ToString)
                            shoU2 = Val(strInStats)

                            strInStats = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedType3").ToString)
                            shoU3 = Val(strInStats)

                            strU1 = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedName1").ToString)
                            strU2 = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedName2").ToString)
                            strU3 = Trim(m_recSelect_Other.Rows(0).Item("UserDefinedName3").ToString)
                            ' Type 0 sends a name to the J list, 1 to the C list and 3 to the S
                            ' list. Any other type, and any empty name, is added nowhere. Example:
                            ' type 1 with name "Skip" adds "Skip" to CboSubStatusC only. Names
                            ' gathered from several slots are all appended, so the same name can
                            ' appear twice.
                            If shoU1 = 0 And strU1 > "" Then
                                CboSubStatusJ.Items.Add(strU1)
                            End If
                            If shoU2 = 0 And strU2 > "" Then
                                CboSubStatusJ.Items.Add(strU2)
                            End If
                            If shoU3 = 0 And strU3 > "" Then
                                CboSubStatusJ.Items.Add(strU3)
                            End If

                            If shoU1 = 1 And strU1 > "" Then
                                CboSubStatusC.Items.Add(strU1)
                            End If
                            If shoU2 = 1 And strU2 > "" Then
                                CboSubStatusC.Items.Add(strU2)
                            End If
                            If shoU3 = 1 And strU3 > "" Then
                                CboSubStatusC.Items.Add(strU3)
                            End If

                            If shoU1 = 3 And strU1 > "" Then
                                CboSubStatusS.Items.Add(strU1)
                            End If
                            If shoU2 = 3 And strU2 > "" Then
                                CboSubStatusS.Items.Add(strU2)
                            End If
                            If shoU3 = 3 And strU3 > "" Then
                                CboSubStatusS.Items.Add(strU3)
                            End If
                        End If
                    End If
                    m_shoUseDatabase = 0
                Next lonI

                'get attach, merge and nonsch docs info
                For lonI = 1 To 5
                    If p_strOnlineID(lonI) > "" Then
                        strSQL = "SELECT AttDocsPath, MergeDocsPath, NonSchDocsPath FROM DocPaths"
                        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(lonI), "'", "''") & "';"
                        m_strSQL = strSQL
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strWhichRead = "U"
                        ReadMain()
                        If m_recSelectU.Rows.Count > 0 Then
                            p_strAttDocsPath(lonI) = m_recSelectU.Rows(0).Item("AttDocsPath").ToString()
                            p_strMergeDocsPath(lonI) = m_recSelectU.Rows(0).Item("MergeDocsPath").ToString()
                            p_strNonSchDocsPath(lonI) = m_recSelectU.Rows(0).Item("NonSchDocsPath").ToString()
                        End If
                    End If
                Next lonI

                ' The form is shown once the reload finishes. TimerHold is not re-enabled on this
                ' path, so polling stops after a completed reload.
                Show()

            End If

        End If

    End Sub

End Class
