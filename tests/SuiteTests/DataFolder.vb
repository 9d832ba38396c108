''' <summary>
''' A fresh data folder prepared as the README's start command prepares it (start.sh prepare: the
''' databases laid out by db/layout.sh, the built programs beside them), made the working folder:
''' the programs open C:\DraraFen\... as files of that literal name in it.
''' </summary>
Public Class DataFolder
    Implements IDisposable

    Public ReadOnly Dir As String
    Private ReadOnly m_strOldDir As String

    Public Shared ReadOnly Property RepoRoot As String
        Get
            Dim d As String = AppDomain.CurrentDomain.BaseDirectory
            Do Until File.Exists(Path.Combine(d, "db", "layout.sh"))
                d = Path.GetDirectoryName(d.TrimEnd("/"c))
            Loop
            Return d
        End Get
    End Property

    Public Sub New()
        Dir = Path.Combine(Path.GetTempPath(), "suite-" & Guid.NewGuid().ToString("N"))
        Run("bash", """" & Path.Combine(RepoRoot, "start.sh") & """ prepare """ & Dir & """")
        m_strOldDir = Environment.CurrentDirectory
        Environment.CurrentDirectory = Dir
        ' Mono's file dialogs fall back to the desktop folder when the last folder used (an earlier
        ' test's, deleted) is gone, and stop on a message box where the desktop folder is missing too.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
    End Sub

    ''' <summary>Runs SQL on one of the folder's databases with the sqlite3 command, and returns its output.</summary>
    Public Function Sql(dbFile As String, statement As String) As String
        Return Run("sqlite3", """" & Path.Combine(Dir, dbFile) & """ """ & statement.Replace("""", "\""") & """").Trim()
    End Function

    Public Shared Function Run(exe As String, args As String, Optional workDir As String = Nothing) As String
        Dim info As New ProcessStartInfo(exe, args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        If workDir IsNot Nothing Then info.WorkingDirectory = workDir
        Using p As Process = Process.Start(info)
            Dim out As String = p.StandardOutput.ReadToEnd() & p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New Exception(exe & " " & args & ": " & out)
            Return out
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = m_strOldDir
        Try
            Directory.Delete(Dir, True)
        Catch
        End Try
    End Sub
End Class
