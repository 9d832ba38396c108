' Compacts two Jet databases in turn on a worker thread and reports through shared flags instead
' of exceptions. When the form is shown, a one-shot timer tick starts CompactDB on a new thread
' and closes the form. For each database, CompactDB compacts into a temporary file, copies the old
' file to a backup, swaps the compacted file into place, then reopens it exclusively and runs a
' password statement with retries. Failures set p_shoError1 to p_shoError6, and p_shoCompactDone
' marks the end of the run.
Imports System.IO
Imports System.Data.OleDb
Imports JRO

Public Class frmCompactDB


    Private Sub frmCompactDB_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Each stage catches its own exceptions so later stages still run, so callers must read the
    ''' flags to learn what failed. Flags 1 and 4 mean compaction failed, 2 and 5 mean the exclusive
    ''' open failed, and 3 and 6 mean the password statement failed.
    ''' </summary>
    Private Sub CompactDB()

        Dim v_oleDBCommand1 As OleDbCommand
        Dim v_oleDBCommand2 As OleDbCommand
        Dim v_oleDBConnection1 As OleDbConnection
        Dim v_oleDBConnection2 As OleDbConnection
        Dim v_oleDBConnection3 As OleDbConnection
        Dim v_sngStart As Single
        ' Delay between password-statement attempts. A run where all three attempts fail sleeps
        ' twice, 6000 ms in total.
        Dim v_shoMillSec As Short = 3000
        Dim v_shoStartCompact As Short
        Dim v_strSQLStmt As String
        Dim v_strDataSource As String
        Dim v_strDataSource2 As String
        Dim v_strCCDataSource As String
        Dim v_strCCDataSource2 As String
        Dim v_strSourceFilePath As String
        Dim v_strDestFilePath1 As String
        Dim v_strDestFilePath2 As String
        
        v_strCCDataSource = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & _
        "C:\DraraFen\DraraFenData.mdb;Jet OLEDB:Database Password=DB_PASSWORD;"
        v_strCCDataSource2 = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & _
        "C:\DraraFen\DraraFenH.mdb;Jet OLEDB:Database Password=DB_PASSWORD;"
        v_oleDBConnection3 = New OleDbConnection(v_strCCDataSource)
        ' The probe connection is only checked, not used. If the check throws, the Catch switches
        ' both connection strings to the alternative password before they are used below.
        Try
            If v_oleDBConnection3.State = ConnectionState.Broken Then
                v_oleDBConnection3.Close()
            End If
            If v_oleDBConnection3.State = ConnectionState.Open Then
                v_oleDBConnection3.Close()
            End If
        Catch ex As Exception
            v_strCCDataSource = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & _
            "C:\DraraFen\DraraFenData.mdb;Jet OLEDB:Database Password=ALT_DB_PASSWORD;"
            v_strCCDataSource2 = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & _
            "C:\DraraFen\DraraFenH.mdb;Jet OLEDB:Database Password=ALT_DB_PASSWORD;"
            If v_oleDBConnection3.State = ConnectionState.Broken Then
                v_oleDBConnection3.Close()
            End If
            If v_oleDBConnection3.State = ConnectionState.Open Then
                v_oleDBConnection3.Close()
            End If
        End Try
        v_oleDBConnection1 = New OleDbConnection(v_strCCDataSource)
        v_oleDBCommand1 = New OleDbCommand("", v_oleDBConnection1)
        v_oleDBConnection2 = New OleDbConnection(v_strCCDataSource2)
        v_oleDBCommand2 = New OleDbCommand("", v_oleDBConnection2)
        v_strDataSource = v_strCCDataSource
        v_strSourceFilePath = "C:\DraraFen\" & "CompactBK" & ".mdb"
        ' Compaction target string. Engine Type=5 asks JRO for the Jet 4.0 file format, and no
        ' password is given for the new file.
        v_strDataSource2 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
            v_strSourceFilePath & _
            ";Jet OLEDB:Engine Type=5;"

        ' Busy-waits until the shared flag p_shoStartCompact equals 1, so compaction does not
        ' begin before that flag is set.
        Do
            v_shoStartCompact = 1
        Loop Until p_shoStartCompact = 1
        Try
            ' CompactDatabase fails if the destination already exists, so a leftover target is
            ' deleted first. If there is no file, the error is ignored.
            Kill(v_strSourceFilePath)
        Catch ex As Exception
        End Try
        System.Threading.Thread.Sleep(1500)
        Try
            Dim jro As New JetEngine
            jro.CompactDatabase(v_strDataSource, v_strDataSource2)
            System.Threading.Thread.Sleep(1500)
            Try
                Dim sourceFile As String = "C:\DraraFen\" & "DraraFenData" & ".mdb"
                Dim backupFile As String = "C:\DraraFen\" & "DraraFenT1" & ".mdb"
                ' The old backup is removed first because File.Copy without overwrite throws when
                ' the target exists. This keeps the previous live file as DraraFenT1 before it is
                ' deleted.
                If File.Exists(sourceFile) Then
                    Try
                        Kill(backupFile)
                    Catch ex As Exception
                    End Try
                    File.Copy(sourceFile, backupFile)
                End If
                ' If the source is missing, Kill throws and the inner Catch skips the move,
                ' leaving the result in CompactBK. Errors in this swap never set p_shoError1,
                ' which covers only the compaction call.
                Kill(sourceFile)
                File.Move(v_strSourceFilePath, sourceFile)
            Catch ex As Exception
            End Try
        Catch
            p_shoError1 = 1
        End Try

        If v_oleDBConnection1.State = ConnectionState.Broken Then
            v_oleDBConnection1.Close()
        End If
        If v_oleDBConnection1.State = ConnectionState.Closed Then
            ' Mode=12 requests exclusive access, which Jet needs before changing a database
            ' password. Appending works because the base string already ends with a semicolon.
            v_oleDBConnection1.ConnectionString = v_strCCDataSource & "Mode=12;"
            Try
                v_oleDBConnection1.Open()
            Catch
                p_shoError2 = 1
            End Try
        End If
        ' Up to three attempts, with 3000 ms waits between them. p_shoError3 is set when the
        ' third attempt fails or a reopen in the retries throws.
        Try
            ' Jet's syntax takes the new password first and the old one second. This sets a
            ' password on a file whose current password is NULL, as the compaction target string
            ' gave none.
            v_strSQLStmt = ("ALTER DATABASE PASSWORD DB_PASSWORD NULL;")
            v_oleDBCommand1.CommandText = v_strSQLStmt
            Try
                v_oleDBCommand1.ExecuteNonQuery()

            Catch

                System.Threading.Thread.Sleep(v_shoMillSec)

                If v_oleDBConnection1.State = ConnectionState.Closed Or v_oleDBConnection1.State = ConnectionState.Broken Then
                    v_oleDBConnection1.Open()
                End If
                Try
                    v_oleDBCommand1.ExecuteNonQuery()
                Catch
                    System.Threading.Thread.Sleep(v_shoMillSec)

                    If v_oleDBConnection1.State = ConnectionState.Closed Or v_oleDBConnection1.State = ConnectionState.Broken Then
                        v_oleDBConnection1.Open()
                    End If
                    Try
                        v_oleDBCommand1.ExecuteNonQuery()
                    Catch
                        p_shoError3 = 1
                    End Try

                End Try
            End Try
        Catch

            p_shoError3 = 1
        End Try

        'second database
        v_strDataSource = v_strCCDataSource2
        ' Repeats the first database's steps for DraraFenH. It uses its own compaction target,
        ' backup file DraraFenT2 and flags 4 to 6.
        v_strSourceFilePath = "C:\DraraFen\" & "HCompactBK" & ".mdb"
        v_strDataSource2 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
            v_strSourceFilePath & _
            ";Jet OLEDB:Engine Type=5;"
        Try
            Kill(v_strSourceFilePath)
        Catch ex As Exception
        End Try
        Try
            Dim jro As New JetEngine
            jro.CompactDatabase(v_strDataSource, v_strDataSource2)
            System.Threading.Thread.Sleep(1500)
            Try
                Dim sourceFile As String = "C:\DraraFen\" & "DraraFenH" & ".mdb"
                Dim backupFile As String = "C:\DraraFen\" & "DraraFenT2" & ".mdb"
                If File.Exists(sourceFile) Then
                    Try
                        Kill(backupFile)
                    Catch ex As Exception
                    End Try
                    File.Copy(sourceFile, backupFile)
                End If
                ' This is the same path as sourceFile, so a missing file again aborts the swap
                ' without setting a flag.
                Kill("C:\DraraFen\" & "DraraFenH" & ".mdb")
                File.Move(v_strSourceFilePath, sourceFile)
            Catch ex As Exception
            End Try
        Catch
            p_shoError4 = 1
        End Try

        If v_oleDBConnection2.State = ConnectionState.Broken Then
            v_oleDBConnection2.Close()
        End If
        If v_oleDBConnection2.State = ConnectionState.Closed Then
            v_oleDBConnection2.ConnectionString = v_strCCDataSource2 & "Mode=12;"
            Try
                v_oleDBConnection2.Open()
            Catch
                p_shoError5 = 1
            End Try
        End If
        Try
            v_strSQLStmt = ("ALTER DATABASE PASSWORD DB_PASSWORD NULL;")
            v_oleDBCommand2.CommandText = v_strSQLStmt
            Try
                v_oleDBCommand2.ExecuteNonQuery()

            Catch

                System.Threading.Thread.Sleep(v_shoMillSec)

                If v_oleDBConnection2.State = ConnectionState.Closed Or v_oleDBConnection2.State = ConnectionState.Broken Then
                    v_oleDBConnection2.Open()
                End If
                Try
                    v_oleDBCommand2.ExecuteNonQuery()
                Catch

                    System.Threading.Thread.Sleep(v_shoMillSec)

                    If v_oleDBConnection2.State = ConnectionState.Closed Or v_oleDBConnection2.State = ConnectionState.Broken Then
                        v_oleDBConnection2.Open()
                    End If
                    Try
                        v_oleDBCommand2.ExecuteNonQuery()
                    Catch
                        p_shoError6 = 1
                    End Try
                End Try
            End Try
        Catch

            p_shoError6 = 1
        End Try

        ' Set after both passes whatever error flags were raised, so it signals completion, not
        ' success.
        p_shoCompactDone = 1

    End Sub

    Private Sub frmCompactDB_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The handler only enables the timer, so the work is launched from a later tick rather
        ' than from inside the Shown event.
        Timer1.Enabled = True
    End Sub

    ' Perform processing when the form is shown.
    Private Sub DoOnShow()

        ' The thread is not marked as background, so it keeps the process running after the form
        ' closes until CompactDB returns.
        Dim newThread As New System.Threading.Thread(AddressOf Me.CompactDB)
        newThread.Start()
        Me.Close()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes it fire once, so only one compaction thread is started.
        Timer1.Enabled = False
        Call DoOnShow()

    End Sub
End Class
