Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Stands in for the Windows Script Host network object that CreateObject("WScript.Network")
''' makes; only SetDefaultPrinter is called. The printer is kept for the run and noted in
''' Printed.txt, where the report stand-in records what is printed.
''' </summary>
<ProgId("WScript.Network")>
Public Class WScriptNetwork

    Public Shared Property DefaultPrinter As String

    Public Sub SetDefaultPrinter(strPrinter As String)
        DefaultPrinter = strPrinter
        File.AppendAllText("Printed.txt", Now & " SetDefaultPrinter " & strPrinter & Environment.NewLine)
    End Sub

End Class
