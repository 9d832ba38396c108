' Runs when the menu form closes: it stops the sync timer, ends the process outright when the
' internet flag is zero, and otherwise closes connections. When the destination flag is zero, it
' may warn about pending uploads and then closes the shutdown form; for any other destination it
' only resets the cursor.
Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    Public WithEvents CmdChecksIssued As Button
    Public WithEvents CmdSaveCheck As Button
    Public WithEvents Label333 As Label
    Public WithEvents Label323 As Label

    Private Sub FrmMenu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Dim lngScanUsers As Long
        Dim shoStillSyncUserFound As Short

        TimerSync.Enabled = False 'no more synching

        ' End terminates the whole program at once, so CloseConnections and everything below are
        ' skipped.
        If p_shoHasInternet4 = 0 Then End

        CloseConnections()

        If m_shoWhereToGo = 0 Then 'pass this code along to FrmShutDown so your not affecting anything else

            If p_lngTotalSyncUp > 0 And p_shoReLog = 0 Then
                ' Only user slots 1 through 5 are checked.
                For lngScanUsers = 1 To 5
                    If p_strOnlineID(lngScanUsers) <> "" Then
                        ' An online count above 1 flags that user as still syncing.
                        If p_shoOnlineUsers(lngScanUsers) > 1 Then
                            shoStillSyncUserFound = 1
                        End If
                    End If
                Next lngScanUsers

                ' The message is only a warning, and the program still shuts down.
                If shoStillSyncUserFound = 1 Then
                    MsgBox("You have accounts to sync up to the online database! It is unwise to close DraraFen before they are done uploading. Doing so can cause serious data lose the next time you start DraraFen, since other remote users may be accessing and changing the same accounts - you will overwrite their work. Therefore, you should restart DraraFen and let it finish uploading the accounts (the counter is in the upper left of Main Menu Screen)", vbCritical)

                End If


            End If

            FrmShutDown.Close()

        Else
            Cursor.Current = Cursors.Default

        End If



    End Sub

End Class
