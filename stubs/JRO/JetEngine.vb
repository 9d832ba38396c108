' Stand-in for JRO.JetEngine (Microsoft Jet and Replication Objects 2.6, msjro.dll), of which
' only CompactDatabase is called. The Jet databases are SQLite files here (see stubs/OleDb), so
' compacting is SQLite's VACUUM INTO from the source's Data Source file to the destination's.
' Like Jet, it fails with a COMException when the source can't be opened or the destination exists.
Imports System.IO
Imports System.Data.Common
Imports System.Runtime.InteropServices
Imports Mono.Data.Sqlite

Namespace JRO

    Public Class JetEngine

        Public Sub CompactDatabase(SourceConnection As String, Destconnection As String)
            Dim strSource As String = DataSource(SourceConnection)
            Dim strDest As String = DataSource(Destconnection)
            If Not File.Exists(strSource) Then
                Throw New COMException("Could not find file '" & strSource & "'.", &H80004005)
            End If
            If File.Exists(strDest) Then
                Throw New COMException("Database already exists.", &H80004005)
            End If
            Try
                Using conn As New SqliteConnection("Data Source=" & Path.GetFullPath(strSource) & ";FailIfMissing=True")
                    conn.Open()
                    Using cmd As SqliteCommand = conn.CreateCommand()
                        cmd.CommandText = "VACUUM INTO '" & Path.GetFullPath(strDest).Replace("'", "''") & "'"
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            Catch ex As Exception
                Throw New COMException(ex.Message, &H80004005)
            End Try
        End Sub

        ' The file named by "Data Source=" in a Jet connection string, taken literally.
        Private Shared Function DataSource(strConnection As String) As String
            Dim csb As New DbConnectionStringBuilder With {.ConnectionString = strConnection}
            Return CStr(csb("Data Source"))
        End Function

    End Class

End Namespace
