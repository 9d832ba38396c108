' Stand-in for System.Data.OleDb (Jet 4.0 / sqloledb) over SQLite; not the real provider.
' This file: workbook reads (Extended Properties=Excel 8.0 / Excel 12.0). The workbook is read with the
' NuGet package ExcelDataReader, looked up at run time, so only a program that reads workbooks ships it
' (<PackageReference Include="ExcelDataReader" Version="3.6.0" />); without it, Open fails with
' OleDbException("workbook provider not available …"). Each sheet becomes a table "SheetName$" of an
' in-memory SQLite database; its first row gives the column names (HDR=Yes, Jet's default; empty → F1, F2 …).
' A column whose cells are all numbers comes back Double, all dates Date, all booleans Boolean, else String.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetExcel
        Private Sub New()
        End Sub

        Private Shared Function FindReaderAssembly() As Reflection.Assembly
            For Each a As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                If a.GetName().Name = "ExcelDataReader" Then Return a
            Next
            Try
                Return Reflection.Assembly.Load("ExcelDataReader")
            Catch
            End Try
            Try
                Dim p As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ExcelDataReader.dll")
                If IO.File.Exists(p) Then Return Reflection.Assembly.LoadFrom(p)
            Catch
            End Try
            Return Nothing
        End Function

        Public Shared Function Load(path As String) As SqliteConnection
            Dim asm As Reflection.Assembly = FindReaderAssembly()
            If asm Is Nothing Then Throw New OleDbException("workbook provider not available (stand-in: the program does not ship ExcelDataReader).")
            Dim factory As Type = asm.GetType("ExcelDataReader.ExcelReaderFactory", True)
            Dim cfgType As Type = asm.GetType("ExcelDataReader.ExcelReaderConfiguration", True)
            Dim iface As Type = asm.GetType("ExcelDataReader.IExcelDataReader", True)
            Dim create As Reflection.MethodInfo = factory.GetMethod("CreateReader", New Type() {GetType(IO.Stream), cfgType})
            Dim sheets As New List(Of KeyValuePair(Of String, List(Of Object())))
            Using fs As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Dim reader As IDataReader
                Try
                    reader = DirectCast(create.Invoke(Nothing, New Object() {fs, Nothing}), IDataReader)
                Catch ex As Reflection.TargetInvocationException
                    Throw New OleDbException("External table is not in the expected format. (" & ex.InnerException.Message & ")", ex.InnerException)
                End Try
                Using reader
                    Do
                        Dim name As String = CStr(iface.GetProperty("Name").GetValue(reader, Nothing))
                        ' A BIFF2-4 file holds one sheet with no name: Jet calls it after the file.
                        If String.IsNullOrEmpty(name) Then name = IO.Path.GetFileNameWithoutExtension(path)
                        Dim rows As New List(Of Object())
                        While reader.Read()
                            Dim vals(reader.FieldCount - 1) As Object
                            For i As Integer = 0 To reader.FieldCount - 1
                                vals(i) = reader.GetValue(i)
                            Next
                            rows.Add(vals)
                        End While
                        sheets.Add(New KeyValuePair(Of String, List(Of Object()))(name, rows))
                    Loop While reader.NextResult()
                End Using
            End Using
            Dim mem As New SqliteConnection("Data Source=:memory:;Version=3")
            mem.Open()
            Try
                For Each s As KeyValuePair(Of String, List(Of Object())) In sheets
                    AddSheet(mem, s.Key & "$", s.Value)
                Next
            Catch
                mem.Dispose()
                Throw
            End Try
            Return mem
        End Function

        Private Shared Function IsEmpty(v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v).Length = 0)
        End Function

        Private Shared Sub AddSheet(mem As SqliteConnection, table As String, rows As List(Of Object()))
            ' Drop trailing empty rows.
            While rows.Count > 0 AndAlso Array.TrueForAll(rows(rows.Count - 1), AddressOf IsEmpty)
                rows.RemoveAt(rows.Count - 1)
            End While
            Dim width As Integer = 0
            For Each r As Object() In rows
                For i As Integer = r.Length - 1 To 0 Step -1
                    If Not IsEmpty(r(i)) Then width = Math.Max(width, i + 1) : Exit For
                Next
            Next
            If width = 0 Then width = 1
            Dim names As New List(Of String)
            For i As Integer = 0 To width - 1
                Dim n As String = Nothing
                If rows.Count > 0 AndAlso i < rows(0).Length AndAlso Not IsEmpty(rows(0)(i)) Then n = Convert.ToString(rows(0)(i), CultureInfo.InvariantCulture).Trim()
                If String.IsNullOrEmpty(n) Then n = "F" & (i + 1).ToString(CultureInfo.InvariantCulture)
                Dim baseName As String = n, k As Integer = 1
                While names.Exists(Function(x) String.Equals(x, n, StringComparison.OrdinalIgnoreCase))
                    k += 1
                    n = baseName & k.ToString(CultureInfo.InvariantCulture)
                End While
                names.Add(n)
            Next
            Dim types(width - 1) As String
            For i As Integer = 0 To width - 1
                Dim allNum As Boolean = True, allDate As Boolean = True, allBool As Boolean = True, any As Boolean = False
                ' Every data row is checked here. Jet samples only the first rows (TypeGuessRows,
                ' eight by default), takes the majority type and gives Null for cells of another
                ' type unless IMEX=1. In this stub, one text cell among numbers turns the whole
                ' column into text.
                For r As Integer = 1 To rows.Count - 1
                    Dim v As Object = If(i < rows(r).Length, rows(r)(i), Nothing)
                    If IsEmpty(v) Then Continue For
                    any = True
                    If Not (TypeOf v Is Double OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Decimal OrElse TypeOf v Is Single) Then allNum = False
                    If Not TypeOf v Is Date Then allDate = False
                    If Not TypeOf v Is Boolean Then allBool = False
                Next
                If Not any Then
                    types(i) = "LONGTEXT"
                ElseIf allNum Then
                    types(i) = "DOUBLE"
                ElseIf allDate Then
                    types(i) = "DATETIME"
                ElseIf allBool Then
                    types(i) = "YESNO"
                Else
                    types(i) = "LONGTEXT"
                End If
            Next
            Dim q As Func(Of String, String) = Function(x) """" & x.Replace("""", """""") & """"
            Dim defs As New List(Of String)
            For i As Integer = 0 To width - 1
                defs.Add(q(names(i)) & " " & types(i))
            Next
            Using tx As SqliteTransaction = mem.BeginTransaction()
                Using c As SqliteCommand = mem.CreateCommand()
                    c.Transaction = tx
                    c.CommandText = "CREATE TABLE " & q(table) & " (" & String.Join(", ", defs) & ")"
                    c.ExecuteNonQuery()
                End Using
                Dim marks As New List(Of String)
                For i As Integer = 0 To width - 1
                    marks.Add("@c" & i.ToString(CultureInfo.InvariantCulture))
                Next
                For r As Integer = 1 To rows.Count - 1
                    Using c As SqliteCommand = mem.CreateCommand()
                        c.Transaction = tx
                        c.CommandText = "INSERT INTO " & q(table) & " VALUES (" & String.Join(", ", marks) & ")"
                        For i As Integer = 0 To width - 1
                            Dim v As Object = If(i < rows(r).Length, rows(r)(i), Nothing)
                            If IsEmpty(v) Then
                                v = DBNull.Value
                            ElseIf types(i) = "LONGTEXT" Then
                                If TypeOf v Is Date Then
                                    v = CStr(DirectCast(v, Date))
                                ElseIf TypeOf v Is Double Then
                                    v = DirectCast(v, Double).ToString(CultureInfo.InvariantCulture)
                                Else
                                    v = Convert.ToString(v, CultureInfo.InvariantCulture)
                                End If
                            ElseIf types(i) = "DATETIME" Then
                                v = JetSql.FormatIso(DirectCast(v, Date))
                            ElseIf types(i) = "YESNO" Then
                                v = If(CBool(v), 1, 0)
                            Else
                                v = Convert.ToDouble(v, CultureInfo.InvariantCulture)
                            End If
                            c.Parameters.Add(New SqliteParameter(marks(i), v))
                        Next
                        c.ExecuteNonQuery()
                    End Using
                Next
                tx.Commit()
            End Using
        End Sub
    End Class

End Namespace
