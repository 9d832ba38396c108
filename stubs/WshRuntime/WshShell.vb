' Stand-in for the Windows Script Host object model (IWshRuntimeLibrary), which cannot be had here.
' Only the shortcut calls are here: Save writes the shortcut as a small text file at its path,
' holding its target and icon.
Imports System.IO

Namespace IWshRuntimeLibrary

    Public Class WshShell
        Public Function CreateShortcut(PathLink As String) As Object
            Return New IWshShortcut(PathLink)
        End Function

        Public Function ExpandEnvironmentStrings(Src As String) As String
            Return Environment.ExpandEnvironmentVariables(Src)
        End Function
    End Class

    Public Class IWshShortcut
        Private ReadOnly m_strPath As String
        Public Property TargetPath As String
        Public Property IconLocation As String

        Friend Sub New(PathLink As String)
            m_strPath = PathLink
        End Sub

        Public Sub Save()
            File.WriteAllText(m_strPath, "[Shortcut]" & Environment.NewLine & "TargetPath=" & TargetPath & Environment.NewLine &
                              "IconLocation=" & IconLocation & Environment.NewLine)
        End Sub
    End Class

End Namespace
