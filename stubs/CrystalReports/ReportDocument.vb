' Stand-in for the Crystal Reports runtime (CrystalDecisions.CrystalReports.Engine and
' CrystalDecisions.Shared), which cannot be had here. No report engine is rebuilt: PrintToPrinter
' adds to Printed.txt in the working folder a record of what it was asked to print, and Export
' writes the destination file as a text record of what it was asked to export.
' Only the members that the programs call are here.
Imports System.IO

Namespace CrystalDecisions.Shared

    Public Enum ExportDestinationType
        NoDestination = 0
        DiskFile = 1
    End Enum

    Public Enum ExportFormatType
        NoFormat = 0
        PortableDocFormat = 5
    End Enum

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    Public Class ExportOptions
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
        Public Property DestinationOptions As Object
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Implements IDisposable

        Public Property FileName As String
        Public ReadOnly Property ExportOptions As New CrystalDecisions.Shared.ExportOptions

        Private Sub CheckLoaded()
            If String.IsNullOrEmpty(FileName) Then Throw New InvalidOperationException("Load report failed.")
        End Sub

        ''' <summary>Records the print job in Printed.txt (report file, copies, pages).</summary>
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
            CheckLoaded()
            File.AppendAllText("Printed.txt", Now & " PrintToPrinter report=" & FileName & " copies=" & nCopies &
                               " collated=" & collated & " pages=" & startPageN & "-" & endPageN & Environment.NewLine)
        End Sub

        ''' <summary>Writes the destination file as a text record of the export.</summary>
        Public Sub Export()
            CheckLoaded()
            If ExportOptions.ExportDestinationType <> CrystalDecisions.Shared.ExportDestinationType.DiskFile Then
                Throw New InvalidOperationException("No export destination set.")
            End If
            Dim strFile As String = CType(ExportOptions.DestinationOptions, CrystalDecisions.Shared.DiskFileDestinationOptions).DiskFileName
            File.WriteAllText(strFile, "Export report=" & FileName & " format=" & ExportOptions.ExportFormatType.ToString &
                              " at " & Now & Environment.NewLine)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
