' Stand-in for System.Data.OleDb (Jet 4.0 / sqloledb) over SQLite; not the real provider.
' Only the members that the four programs call. The work is done by SQLite through Mono.Data.Sqlite:
' - Provider=Microsoft.Jet.OLEDB.4.0 / Microsoft.ACE.OLEDB.12.0; Data Source=FILE: opens the SQLite file FILE,
'   the path exactly as given (a missing file fails with OleDbException, as Jet does). Passwords, Mode,
'   Engine Type, Persist Security Info are accepted and ignored.
' - Provider=sqloledb; Data Source=HOST; Initial Catalog=DB: opens the SQLite file that the line
'   "HOST/DB=path" of sqloledb.map in the working folder names; no line or file → OleDbException, as an
'   unreachable server. No network address is ever called.
' - Extended Properties=Excel 8.0 / Excel 12.0: the workbook is read with ExcelDataReader (when the program
'   ships it) into an in-memory SQLite database, one table per sheet named "Sheet1$".
' - The Jet SQL is translated in JetSql.vb; values come back typed as Jet gives them (see JetSql.KindOf).
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        Empty = 0
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        BSTR = 8
        IDispatch = 9
        [Error] = 10
        [Boolean] = 11
        [Variant] = 12
        IUnknown = 13
        [Decimal] = 14
        TinyInt = 16
        UnsignedTinyInt = 17
        UnsignedSmallInt = 18
        UnsignedInt = 19
        BigInt = 20
        UnsignedBigInt = 21
        Filetime = 64
        Guid = 72
        Binary = 128
        [Char] = 129
        WChar = 130
        Numeric = 131
        DBDate = 133
        DBTime = 134
        DBTimeStamp = 135
        PropVariant = 138
        VarNumeric = 139
        VarChar = 200
        LongVarChar = 201
        VarWChar = 202
        LongVarWChar = 203
        VarBinary = 204
        LongVarBinary = 205
    End Enum

    Public NotInheritable Class OleDbException
        Inherits DbException
        Public Sub New(message As String)
            MyBase.New(message, -2147467259)
        End Sub
        Public Sub New(message As String, inner As Exception)
            MyBase.New(Clean(message), inner)
            HResult = -2147467259
        End Sub
        Private Shared Function Clean(message As String) As String
            ' Mono.Data.Sqlite puts "SQLite error" on a line of its own before the message.
            If message IsNot Nothing AndAlso message.StartsWith("SQLite error") Then
                Dim nl As Integer = message.IndexOf(ChrW(10))
                If nl > 0 Then Return message.Substring(nl + 1).Trim()
            End If
            Return message
        End Function
    End Class

    ''' <summary>Connection: Jet file (SQLite file at Data Source), sqloledb (SQLite file named in sqloledb.map), or an Excel workbook (loaded into an in-memory SQLite database).</summary>
    Public NotInheritable Class OleDbConnection
        Inherits DbConnection
        Implements ICloneable

        Private m_connectionString As String = ""
        Private m_state As ConnectionState = ConnectionState.Closed
        Friend Inner As SqliteConnection
        Friend SchemaKey As String
        Private m_dataSource As String = ""
        Private m_database As String = ""

        Public Sub New()
        End Sub
        Public Sub New(connectionString As String)
            m_connectionString = If(connectionString, "")
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return m_connectionString
            End Get
            Set(value As String)
                If m_state <> ConnectionState.Closed Then Throw New InvalidOperationException("Not allowed to change the 'ConnectionString' property. The connection's current state is open.")
                m_connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property ConnectionTimeout As Integer
            Get
                Dim props As Dictionary(Of String, String) = ParseConnectionString(m_connectionString)
                Dim v As String = Nothing
                Dim n As Integer
                For Each key As String In {"connect timeout", "connectiontimeout", "connection timeout"}
                    If props.TryGetValue(key, v) AndAlso Integer.TryParse(v, n) Then Return n
                Next
                Return 15
            End Get
        End Property
        Public Overrides ReadOnly Property Database As String
            Get
                Return m_database
            End Get
        End Property
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim v As String = Nothing
                If ParseConnectionString(m_connectionString).TryGetValue("data source", v) Then Return v
                Return ""
            End Get
        End Property
        Public ReadOnly Property Provider As String
            Get
                Dim v As String = Nothing
                If ParseConnectionString(m_connectionString).TryGetValue("provider", v) Then Return v
                Return ""
            End Get
        End Property
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' Fixed for every provider, sqloledb included, whereas the real ServerVersion
                ' reports the version of the data source actually connected to.
                Return "04.00.0000"
            End Get
        End Property
        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return m_state
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(databaseName As String)
            ' Always throws here; the real OleDbConnection.ChangeDatabase switches the database of
            ' an open connection.
            Throw New NotSupportedException("ChangeDatabase is not supported by this stand-in.")
        End Sub

        Public Function Clone() As Object Implements ICloneable.Clone
            Return New OleDbConnection(m_connectionString)
        End Function

        ''' <summary>Splits an OLE DB connection string leniently: keys lower case with single spaces; values trimmed.
        ''' A "ConnectionTimeout = 90" glued to a value without a semicolon is split off.</summary>
        Friend Shared Function ParseConnectionString(cs As String) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            If String.IsNullOrEmpty(cs) Then Return d
            Dim parts As New List(Of String)
            Dim sb As New Text.StringBuilder()
            Dim quote As Char = Nothing
            For Each ch As Char In cs
                If quote <> Nothing Then
                    sb.Append(ch)
                    If ch = quote Then quote = Nothing
                ElseIf ch = """"c OrElse ch = "'"c Then
                    ' quotes count only at the start of a value
                    Dim soFar As String = sb.ToString()
                    Dim eq As Integer = soFar.IndexOf("="c)
                    If eq >= 0 AndAlso soFar.Substring(eq + 1).Trim().Length = 0 Then quote = ch
                    sb.Append(ch)
                ElseIf ch = ";"c Then
                    parts.Add(sb.ToString())
                    sb.Clear()
                Else
                    sb.Append(ch)
                End If
            Next
            parts.Add(sb.ToString())
            Dim glued As New Text.RegularExpressions.Regex("\s+(connect\s*timeout|connection\s*timeout|connectiontimeout|command\s*timeout|commandtimeout)\s*=\s*(\S*)\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase)
            For Each p As String In parts
                Dim eq As Integer = p.IndexOf("="c)
                If eq <= 0 Then Continue For
                Dim key As String = Text.RegularExpressions.Regex.Replace(p.Substring(0, eq).Trim(), "\s+", " ").ToLowerInvariant()
                Dim value As String = p.Substring(eq + 1).Trim()
                Dim m As Text.RegularExpressions.Match = glued.Match(value)
                If m.Success Then
                    value = value.Substring(0, m.Index).Trim()
                    d(Text.RegularExpressions.Regex.Replace(m.Groups(1).Value, "\s+", " ").ToLowerInvariant()) = m.Groups(2).Value
                End If
                If value.Length >= 2 AndAlso (value(0) = """"c OrElse value(0) = "'"c) AndAlso value(value.Length - 1) = value(0) Then value = value.Substring(1, value.Length - 2)
                If key.Length > 0 Then d(key) = value
            Next
            Return d
        End Function

        ''' <summary>The setting that names the SQLite file standing in for an online server's database:
        ''' sqloledb.map in the working folder, lines "HOST/DB=path" (path relative to the working folder or absolute).</summary>
        Friend Shared Function LookUpServerMap(host As String, db As String) As String
            Dim mapFile As String = IO.Path.Combine(Environment.CurrentDirectory, "sqloledb.map")
            If Not IO.File.Exists(mapFile) Then Return Nothing
            Dim wanted As String = (host.Trim() & "/" & db.Trim())
            For Each raw As String In IO.File.ReadAllLines(mapFile)
                Dim line As String = raw.Trim()
                If line.Length = 0 OrElse line.StartsWith("#") OrElse line.StartsWith(";") Then Continue For
                Dim eq As Integer = line.IndexOf("="c)
                If eq <= 0 Then Continue For
                If String.Equals(line.Substring(0, eq).Trim(), wanted, StringComparison.OrdinalIgnoreCase) Then
                    Dim path As String = line.Substring(eq + 1).Trim()
                    If Not IO.Path.IsPathRooted(path) Then path = IO.Path.Combine(Environment.CurrentDirectory, path)
                    Return path
                End If
            Next
            Return Nothing
        End Function

        Private Shared Function SqliteConnectionFor(path As String) As SqliteConnection
            Dim b As New SqliteConnectionStringBuilder()
            b.DataSource = path
            b.FailIfMissing = True
            b.Version = 3
            b.DefaultTimeout = 30
            Return New SqliteConnection(b.ToString())
        End Function

        Public Overrides Sub Open()
            If m_state = ConnectionState.Open Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim props As Dictionary(Of String, String) = ParseConnectionString(m_connectionString)
            Dim provider As String = Nothing, source As String = Nothing, ext As String = Nothing
            props.TryGetValue("provider", provider)
            props.TryGetValue("data source", source)
            props.TryGetValue("extended properties", ext)
            provider = If(provider, "").Trim()
            source = If(source, "")
            If provider.Length = 0 Then Throw New ArgumentException("An OLE DB Provider was not specified in the ConnectionString.  An example would be, 'Provider=SQLOLEDB;'.")
            Dim prov As String = provider.ToLowerInvariant()
            Dim conn As SqliteConnection = Nothing
            Try
                If prov.StartsWith("sqloledb") OrElse prov.StartsWith("sqlncli") OrElse prov.StartsWith("msoledbsql") Then
                    Dim catalog As String = Nothing
                    If Not props.TryGetValue("initial catalog", catalog) Then props.TryGetValue("database", catalog)
                    catalog = If(catalog, "")
                    Dim path As String = LookUpServerMap(source, catalog)
                    If path Is Nothing OrElse Not IO.File.Exists(path) Then
                        Throw New OleDbException("[DBNETLIB][ConnectionOpen (Connect()).]SQL Server does not exist or access denied. (stand-in: no sqloledb.map line for '" & source & "/" & catalog & "', or its file is missing)")
                    End If
                    m_database = catalog
                    conn = SqliteConnectionFor(path)
                    conn.Open()
                    SchemaKey = IO.Path.GetFullPath(path)
                ElseIf ext IsNot Nothing AndAlso ext.IndexOf("excel", StringComparison.OrdinalIgnoreCase) >= 0 Then
                    If source.Length = 0 OrElse Not IO.File.Exists(source) Then Throw New OleDbException("The Microsoft Jet database engine could not find the object '" & source & "'.  Make sure the object exists and that you spell its name and the path name correctly.")
                    conn = JetExcel.Load(source)
                    SchemaKey = Nothing
                ElseIf prov.StartsWith("microsoft.jet.oledb") OrElse prov.StartsWith("microsoft.ace.oledb") Then
                    If source.Length = 0 Then Throw New OleDbException("Could not find installable ISAM.")
                    If Not IO.File.Exists(source) Then
                        Dim full As String = source
                        Try
                            full = IO.Path.GetFullPath(source)
                        Catch
                        End Try
                        Throw New OleDbException("Could not find file '" & full & "'.")
                    End If
                    conn = SqliteConnectionFor(source)
                    conn.Open()
                    SchemaKey = IO.Path.GetFullPath(source)
                Else
                    Throw New InvalidOperationException("The '" & provider & "' provider is not registered on the local machine.")
                End If
            Catch ex As OleDbException
                If conn IsNot Nothing Then conn.Dispose()
                Throw
            Catch ex As InvalidOperationException
                If conn IsNot Nothing Then conn.Dispose()
                Throw
            Catch ex As Exception
                If conn IsNot Nothing Then conn.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
            Inner = conn
            m_dataSource = source
            m_state = ConnectionState.Open
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            Dim was As ConnectionState = m_state
            If Inner IsNot Nothing Then
                Try
                    Inner.Close()
                    Inner.Dispose()
                Catch
                End Try
                Inner = Nothing
            End If
            m_state = ConnectionState.Closed
            If was <> ConnectionState.Closed Then OnStateChange(New StateChangeEventArgs(was, ConnectionState.Closed))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return DirectCast(BeginDbTransaction(IsolationLevel.Unspecified), OleDbTransaction)
        End Function
        Public Shadows Function BeginTransaction(isolationLevel As IsolationLevel) As OleDbTransaction
            Return DirectCast(BeginDbTransaction(isolationLevel), OleDbTransaction)
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            If Inner Is Nothing Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection. The connection's current state is closed.")
            ' The requested isolationLevel is ignored and a plain SQLite transaction is begun; the
            ' real provider passes the level on to the data source.
            Return New OleDbTransaction(Me, Inner.BeginTransaction())
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        ' ------------------------------------------------------------ schema map (for the SQL translation)

        Private Shared ReadOnly s_schemas As New Dictionary(Of String, KeyValuePair(Of Long, Dictionary(Of String, Dictionary(Of String, String))))(StringComparer.Ordinal)

        ''' <summary>Table → (column → declared type), upper case; re-read when the file's schema changes.</summary>
        Friend Function GetSchemaMap() As Dictionary(Of String, Dictionary(Of String, String))
            If Inner Is Nothing Then Return Nothing
            ' Fingerprint of the schema: its version, and the count and length of its definitions (a file
            ' replaced by a copy of another one may have the same version number).
            Dim ver As Long
            Using c As SqliteCommand = Inner.CreateCommand()
                c.CommandText = "PRAGMA schema_version"
                ver = Convert.ToInt64(c.ExecuteScalar())
                c.CommandText = "SELECT count(*) * 1000003 + total(length(sql)) FROM sqlite_master"
                ver = ver * 1000000007L + Convert.ToInt64(c.ExecuteScalar())
            End Using
            Dim key As String = If(SchemaKey, "")
            If key.Length > 0 Then
                SyncLock s_schemas
                    Dim cached As KeyValuePair(Of Long, Dictionary(Of String, Dictionary(Of String, String))) = Nothing
                    If s_schemas.TryGetValue(key, cached) AndAlso cached.Key = ver Then Return cached.Value
                End SyncLock
            End If
            Dim map As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.Ordinal)
            Dim names As New List(Of String)
            Using c As SqliteCommand = Inner.CreateCommand()
                c.CommandText = "SELECT name FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite_%'"
                Using r As SqliteDataReader = c.ExecuteReader()
                    While r.Read()
                        names.Add(r.GetString(0))
                    End While
                End Using
            End Using
            For Each n As String In names
                Dim cols As New Dictionary(Of String, String)(StringComparer.Ordinal)
                For Each ci As String() In TableInfo(n)
                    cols(ci(0).ToUpperInvariant()) = ci(1)
                Next
                map(n.ToUpperInvariant()) = cols
            Next
            If key.Length > 0 Then
                SyncLock s_schemas
                    s_schemas(key) = New KeyValuePair(Of Long, Dictionary(Of String, Dictionary(Of String, String)))(ver, map)
                End SyncLock
            End If
            Return map
        End Function

        ''' <summary>PRAGMA table_info rows: name, type, notnull ("1"/"0"), default (or Nothing), pk order.</summary>
        Friend Function TableInfo(table As String) As List(Of String())
            Dim res As New List(Of String())
            Using c As SqliteCommand = Inner.CreateCommand()
                c.CommandText = "PRAGMA table_info(""" & table.Replace("""", """""") & """)"
                Using r As SqliteDataReader = c.ExecuteReader()
                    While r.Read()
                        res.Add(New String() {
                            Convert.ToString(r.GetValue(1)),
                            Convert.ToString(r.GetValue(2)),
                            Convert.ToString(r.GetValue(3)),
                            If(r.IsDBNull(4), Nothing, Convert.ToString(r.GetValue(4))),
                            Convert.ToString(r.GetValue(5))})
                    End While
                End Using
            End Using
            Return res
        End Function

        Friend Function ExecInner(sql As String, Optional tx As SqliteTransaction = Nothing) As Integer
            Using c As SqliteCommand = Inner.CreateCommand()
                c.CommandText = sql
                If tx IsNot Nothing Then c.Transaction = tx
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Friend Function ScalarInner(sql As String) As Object
            Using c As SqliteCommand = Inner.CreateCommand()
                c.CommandText = sql
                Return c.ExecuteScalar()
            End Using
        End Function

        Private Shared Function QI(name As String) As String
            If name.StartsWith("[") AndAlso name.EndsWith("]") Then name = name.Substring(1, name.Length - 2)
            Return """" & name.Replace("""", """""") & """"
        End Function

        ''' <summary>ALTER TABLE forms that SQLite does not have: rebuild the table (ADD COLUMN … COUNTER, ALTER COLUMN).
        ''' Also ADD COLUMN / DROP COLUMN done in place, and the placeholder of a column-less CREATE TABLE dropped.</summary>
        Friend Function RunAlter(st As JetStatement, tx As SqliteTransaction) As Integer
            Dim table As String = st.AlterTable
            If table.StartsWith("[") AndAlso table.EndsWith("]") Then table = table.Substring(1, table.Length - 2)
            Dim col As String = If(st.AlterColumn, "")
            If col.StartsWith("[") AndAlso col.EndsWith("]") Then col = col.Substring(1, col.Length - 2)
            Dim info As List(Of String()) = TableInfo(table)
            If info.Count = 0 Then Throw New OleDbException("Cannot find table or constraint.")
            Dim hasPlaceholder As Boolean = info.Exists(Function(x) String.Equals(x(0), JetSql.PlaceholderColumn, StringComparison.OrdinalIgnoreCase))
            Select Case st.AlterAction
                Case "ADD"
                    If info.Exists(Function(x) String.Equals(x(0), col, StringComparison.OrdinalIgnoreCase)) Then Throw New OleDbException("Field '" & col & "' already exists in table '" & table & "'.")
                    ExecInner(st.Sql, tx)
                    If hasPlaceholder Then ExecInner("ALTER TABLE " & QI(table) & " DROP COLUMN " & JetSql.PlaceholderColumn, tx)
                    Return 0
                Case "DROPCOLUMN"
                    If Not info.Exists(Function(x) String.Equals(x(0), col, StringComparison.OrdinalIgnoreCase)) Then Throw New OleDbException("Field '" & col & "' doesn't exist in table '" & table & "'.")
                    ExecInner(st.Sql, tx)
                    Return 0
                Case "ADDCOUNTER", "ALTERCOLUMN"
                    Dim exists As Boolean = info.Exists(Function(x) String.Equals(x(0), col, StringComparison.OrdinalIgnoreCase))
                    If st.AlterAction = "ADDCOUNTER" AndAlso exists Then Throw New OleDbException("Field '" & col & "' already exists in table '" & table & "'.")
                    If st.AlterAction = "ALTERCOLUMN" AndAlso Not exists Then Throw New OleDbException("Field '" & col & "' doesn't exist in table '" & table & "'.")
                    Dim origSql As String = Convert.ToString(ScalarInner("SELECT sql FROM sqlite_master WHERE type='table' AND name=" & "'" & table.Replace("'", "''") & "' COLLATE NOCASE"))
                    Dim autoinc As Boolean = origSql.IndexOf("AUTOINCREMENT", StringComparison.OrdinalIgnoreCase) >= 0
                    Dim indexSql As New List(Of String)
                    Using c As SqliteCommand = Inner.CreateCommand()
                        c.CommandText = "SELECT sql FROM sqlite_master WHERE type='index' AND sql IS NOT NULL AND tbl_name='" & table.Replace("'", "''") & "' COLLATE NOCASE"
                        Using r As SqliteDataReader = c.ExecuteReader()
                            While r.Read()
                                indexSql.Add(r.GetString(0))
                            End While
                        End Using
                    End Using
                    Dim pkCols As New List(Of String)
                    For Each ci As String() In info
                        If ci(4) <> "0" AndAlso Not (st.AlterAction = "ALTERCOLUMN" AndAlso String.Equals(ci(0), col, StringComparison.OrdinalIgnoreCase) AndAlso pkCols.Count > 1) Then pkCols.Add(ci(0))
                    Next
                    Dim defs As New List(Of String)
                    Dim copy As New List(Of String)
                    Dim singleIntPk As Boolean = pkCols.Count = 1 AndAlso autoinc
                    For Each ci As String() In info
                        If String.Equals(ci(0), JetSql.PlaceholderColumn, StringComparison.OrdinalIgnoreCase) Then Continue For
                        Dim typ As String = ci(1)
                        If st.AlterAction = "ALTERCOLUMN" AndAlso String.Equals(ci(0), col, StringComparison.OrdinalIgnoreCase) Then typ = st.AlterType
                        If JetSql.KindOf(typ) = JetKind.Text AndAlso typ.IndexOf("COLLATE", StringComparison.OrdinalIgnoreCase) < 0 Then typ &= " COLLATE NOCASE"
                        Dim def As String = QI(ci(0)) & " " & typ
                        If ci(2) = "1" Then def &= " NOT NULL"
                        If ci(3) IsNot Nothing Then def &= " DEFAULT " & ci(3)
                        If singleIntPk AndAlso String.Equals(ci(0), pkCols(0), StringComparison.OrdinalIgnoreCase) Then def &= " PRIMARY KEY AUTOINCREMENT"
                        defs.Add(def)
                        copy.Add(QI(ci(0)))
                    Next
                    If st.AlterAction = "ADDCOUNTER" Then
                        If pkCols.Count = 0 Then
                            defs.Add(QI(col) & " INTEGER PRIMARY KEY AUTOINCREMENT")
                        Else
                            defs.Add(QI(col) & " INTEGER")
                        End If
                    End If
                    If pkCols.Count > 0 AndAlso Not singleIntPk Then defs.Add("PRIMARY KEY (" & String.Join(", ", pkCols.ConvertAll(Function(x) QI(x))) & ")")
                    Dim tmp As String = QI(table & "_jet_rebuild")
                    Dim ownTx As SqliteTransaction = Nothing
                    If tx Is Nothing Then ownTx = Inner.BeginTransaction()
                    Try
                        Dim t As SqliteTransaction = If(tx, ownTx)
                        ExecInner("CREATE TABLE " & tmp & " (" & String.Join(", ", defs) & ")", t)
                        If copy.Count > 0 Then ExecInner("INSERT INTO " & tmp & " (" & String.Join(", ", copy) & ") SELECT " & String.Join(", ", copy) & " FROM " & QI(table) & " ORDER BY rowid", t)
                        ExecInner("DROP TABLE " & QI(table), t)
                        ExecInner("ALTER TABLE " & tmp & " RENAME TO " & QI(table), t)
                        For Each ix As String In indexSql
                            Try
                                ExecInner(ix, t)
                            Catch
                            End Try
                        Next
                        If ownTx IsNot Nothing Then ownTx.Commit()
                    Catch
                        If ownTx IsNot Nothing Then ownTx.Rollback()
                        Throw
                    Finally
                        If ownTx IsNot Nothing Then ownTx.Dispose()
                    End Try
                    Return 0
            End Select
            Return 0
        End Function
    End Class

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction
        Private ReadOnly m_conn As OleDbConnection
        Friend ReadOnly Inner As SqliteTransaction
        Friend Sub New(conn As OleDbConnection, inner As SqliteTransaction)
            m_conn = conn
            Me.Inner = inner
        End Sub
        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return m_conn
            End Get
        End Property
        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                ' Reports ReadCommitted whatever level was asked for, unlike the real class, which
                ' reports the level the transaction was started with.
                Return IsolationLevel.ReadCommitted
            End Get
        End Property
        Public Overrides Sub Commit()
            Inner.Commit()
        End Sub
        Public Overrides Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter
        Private m_name As String = ""
        Private m_value As Object
        ''' <summary>
        ''' DbType and OleDbType are stored separately here, so setting one leaves the other
        ''' unchanged; in the real OleDbParameter, setting either one sets the matching value of the
        ''' other.
        ''' </summary>
        Private m_dbType As DbType = DbType.Object
        Private m_oleDbType As OleDbType = OleDbType.VarWChar
        Private m_direction As ParameterDirection = ParameterDirection.Input
        Private m_sourceColumn As String = ""
        Private m_sourceVersion As DataRowVersion = DataRowVersion.Current
        Private m_size As Integer
        Private m_nullable As Boolean = True
        Private m_sourceColumnNullMapping As Boolean

        Public Sub New()
        End Sub
        Public Sub New(name As String, value As Object)
            m_name = If(name, "")
            m_value = value
        End Sub
        Public Sub New(name As String, type As OleDbType)
            m_name = If(name, "")
            m_oleDbType = type
        End Sub
        Public Sub New(name As String, type As OleDbType, size As Integer)
            m_name = If(name, "")
            m_oleDbType = type
            m_size = size
        End Sub
        Public Sub New(name As String, type As OleDbType, size As Integer, sourceColumn As String)
            m_name = If(name, "")
            m_oleDbType = type
            m_size = size
            m_sourceColumn = If(sourceColumn, "")
        End Sub

        Public Overrides Property DbType As DbType
            Get
                Return m_dbType
            End Get
            Set(value As DbType)
                m_dbType = value
            End Set
        End Property
        Public Property OleDbType As OleDbType
            Get
                Return m_oleDbType
            End Get
            Set(value As OleDbType)
                m_oleDbType = value
            End Set
        End Property
        Public Overrides Property Direction As ParameterDirection
            Get
                Return m_direction
            End Get
            Set(value As ParameterDirection)
                m_direction = value
            End Set
        End Property
        Public Overrides Property IsNullable As Boolean
            Get
                Return m_nullable
            End Get
            Set(value As Boolean)
                m_nullable = value
            End Set
        End Property
        Public Overrides Property ParameterName As String
            Get
                Return m_name
            End Get
            Set(value As String)
                m_name = If(value, "")
            End Set
        End Property
        Public Overrides Property Size As Integer
            Get
                Return m_size
            End Get
            Set(value As Integer)
                m_size = value
            End Set
        End Property
        Public Overrides Property SourceColumn As String
            Get
                Return m_sourceColumn
            End Get
            Set(value As String)
                m_sourceColumn = If(value, "")
            End Set
        End Property
        Public Overrides Property SourceColumnNullMapping As Boolean
            Get
                Return m_sourceColumnNullMapping
            End Get
            Set(value As Boolean)
                m_sourceColumnNullMapping = value
            End Set
        End Property
        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return m_sourceVersion
            End Get
            Set(value As DataRowVersion)
                m_sourceVersion = value
            End Set
        End Property
        Public Overrides Property Value As Object
            Get
                Return m_value
            End Get
            Set(value As Object)
                m_value = value
            End Set
        End Property
        Public Overrides Sub ResetDbType()
            m_dbType = DbType.Object
        End Sub
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection
        Private ReadOnly m_list As New List(Of OleDbParameter)

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return m_list.Count
            End Get
        End Property
        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return m_list
            End Get
        End Property

        Default Public Shadows Property Item(index As Integer) As OleDbParameter
            Get
                Return m_list(index)
            End Get
            Set(value As OleDbParameter)
                m_list(index) = value
            End Set
        End Property
        Default Public Shadows Property Item(name As String) As OleDbParameter
            Get
                Dim i As Integer = IndexOf(name)
                If i < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & name & "' is not contained by this OleDbParameterCollection.")
                Return m_list(i)
            End Get
            Set(value As OleDbParameter)
                Dim i As Integer = IndexOf(name)
                If i < 0 Then Throw New IndexOutOfRangeException(name)
                m_list(i) = value
            End Set
        End Property

        Public Overloads Function Add(p As OleDbParameter) As OleDbParameter
            m_list.Add(p)
            Return p
        End Function
        Public Overrides Function Add(value As Object) As Integer
            m_list.Add(DirectCast(value, OleDbParameter))
            Return m_list.Count - 1
        End Function
        Public Overloads Function Add(name As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function
        Public Overloads Function Add(name As String, type As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(name, type))
        End Function
        Public Overloads Function Add(name As String, type As OleDbType, size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(name, type, size))
        End Function
        Public Overloads Function Add(name As String, type As OleDbType, size As Integer, sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(name, type, size, sourceColumn))
        End Function
        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function
        Public Overrides Sub AddRange(values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub
        Public Overrides Sub Clear()
            m_list.Clear()
        End Sub
        Public Overrides Function Contains(value As Object) As Boolean
            Return m_list.Contains(TryCast(value, OleDbParameter))
        End Function
        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(m_list, ICollection).CopyTo(array, index)
        End Sub
        Public Overrides Function GetEnumerator() As IEnumerator
            Return m_list.GetEnumerator()
        End Function
        Public Overrides Function IndexOf(value As Object) As Integer
            Return m_list.IndexOf(TryCast(value, OleDbParameter))
        End Function
        Public Overrides Function IndexOf(parameterName As String) As Integer
            For i As Integer = 0 To m_list.Count - 1
                If String.Equals(m_list(i).ParameterName, parameterName, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function
        Public Overrides Sub Insert(index As Integer, value As Object)
            m_list.Insert(index, DirectCast(value, OleDbParameter))
        End Sub
        Public Overrides Sub Remove(value As Object)
            m_list.Remove(DirectCast(value, OleDbParameter))
        End Sub
        Public Overrides Sub RemoveAt(index As Integer)
            m_list.RemoveAt(index)
        End Sub
        Public Overrides Sub RemoveAt(parameterName As String)
            Dim i As Integer = IndexOf(parameterName)
            If i >= 0 Then m_list.RemoveAt(i)
        End Sub
        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return m_list(index)
        End Function
        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return Item(parameterName)
        End Function
        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            m_list(index) = DirectCast(value, OleDbParameter)
        End Sub
        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            Item(parameterName) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand
        Implements ICloneable

        Private m_text As String = ""
        Private m_conn As OleDbConnection
        Private m_tx As OleDbTransaction
        Private m_timeout As Integer = 30
        Private m_type As CommandType = CommandType.Text
        Private m_visible As Boolean = True
        Private m_updatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Private ReadOnly m_params As New OleDbParameterCollection()

        Public Sub New()
        End Sub
        Public Sub New(cmdText As String)
            m_text = If(cmdText, "")
        End Sub
        Public Sub New(cmdText As String, connection As OleDbConnection)
            m_text = If(cmdText, "")
            m_conn = connection
        End Sub
        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            m_text = If(cmdText, "")
            m_conn = connection
            m_tx = transaction
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return m_text
            End Get
            Set(value As String)
                m_text = If(value, "")
            End Set
        End Property
        Public Overrides Property CommandTimeout As Integer
            Get
                Return m_timeout
            End Get
            Set(value As Integer)
                m_timeout = value
            End Set
        End Property
        Public Overrides Property CommandType As CommandType
            Get
                Return m_type
            End Get
            Set(value As CommandType)
                m_type = value
            End Set
        End Property
        Public Shadows Property Connection As OleDbConnection
            Get
                Return m_conn
            End Get
            Set(value As OleDbConnection)
                m_conn = value
            End Set
        End Property
        Protected Overrides Property DbConnection As DbConnection
            Get
                Return m_conn
            End Get
            Set(value As DbConnection)
                m_conn = DirectCast(value, OleDbConnection)
            End Set
        End Property
        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return m_params
            End Get
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return m_params
            End Get
        End Property
        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return m_tx
            End Get
            Set(value As OleDbTransaction)
                m_tx = value
            End Set
        End Property
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return m_tx
            End Get
            Set(value As DbTransaction)
                m_tx = DirectCast(value, OleDbTransaction)
            End Set
        End Property
        Public Overrides Property DesignTimeVisible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
            End Set
        End Property
        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return m_updatedRowSource
            End Get
            Set(value As UpdateRowSource)
                m_updatedRowSource = value
            End Set
        End Property

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim c As New OleDbCommand(m_text, m_conn, m_tx)
            c.CommandTimeout = m_timeout
            c.CommandType = m_type
            For Each p As OleDbParameter In m_params
                Dim q As New OleDbParameter(p.ParameterName, p.Value)
                q.OleDbType = p.OleDbType
                q.SourceColumn = p.SourceColumn
                q.SourceVersion = p.SourceVersion
                q.Direction = p.Direction
                q.Size = p.Size
                c.Parameters.Add(q)
            Next
            Return c
        End Function

        ''' <summary>
        ''' Cancel and Prepare do nothing here. The real Prepare throws InvalidOperationException
        ''' when the connection is unset or not open.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub
        Public Overrides Sub Prepare()
        End Sub
        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function
        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>Translates the statement; Nothing when it has nothing to run on SQLite (ALTER DATABASE PASSWORD …).</summary>
        Private Function BuildInner(what As String, ByRef st As JetStatement) As SqliteCommand
            If m_conn Is Nothing Then Throw New InvalidOperationException(what & ": Connection property has not been initialized.")
            If m_conn.State <> ConnectionState.Open OrElse m_conn.Inner Is Nothing Then Throw New InvalidOperationException(what & " requires an open and available Connection. The connection's current state is closed.")
            If m_text.Trim().Length = 0 Then Throw New InvalidOperationException(what & ": CommandText property has not been initialized")
            Dim schema As Dictionary(Of String, Dictionary(Of String, String))
            Try
                schema = m_conn.GetSchemaMap()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
            Dim text As String = m_text
            If m_type = CommandType.TableDirect Then text = "SELECT * FROM [" & m_text & "]"
            st = JetSql.Translate(text, schema)
            If st.NoOp OrElse st.AlterAction IsNot Nothing Then Return Nothing
            Dim cmd As SqliteCommand = m_conn.Inner.CreateCommand()
            cmd.CommandText = st.Sql
            ' The CommandTimeout setter accepts any value, and zero or less becomes 3600 seconds.
            ' The real class throws ArgumentException on a negative timeout and treats zero as no
            ' limit.
            cmd.CommandTimeout = If(m_timeout <= 0, 3600, m_timeout)
            ' There is no check for a pending transaction on the connection. The real OleDbCommand
            ' throws InvalidOperationException when the connection has a local transaction open
            ' and the command's Transaction is not set.
            If m_tx IsNot Nothing Then cmd.Transaction = m_tx.Inner
            If st.ParamCount > m_params.Count Then
                cmd.Dispose()
                Throw New OleDbException("No value given for one or more required parameters.")
            End If
            For k As Integer = 0 To st.ParamCount - 1
                Dim p As OleDbParameter = m_params(k)
                Dim hint As JetKind = JetKind.Unknown
                st.ParamHints.TryGetValue(k, hint)
                cmd.Parameters.Add(New SqliteParameter("@p" & k.ToString(Globalization.CultureInfo.InvariantCulture), JetSql.ParamValue(p.Value, hint, p.OleDbType)))
            Next
            Return cmd
        End Function

        Private Shared Function Wrap(ex As Exception) As Exception
            If TypeOf ex Is OleDbException OrElse TypeOf ex Is InvalidOperationException Then Return ex
            Return New OleDbException(ex.Message, ex)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim st As JetStatement = Nothing
            Dim cmd As SqliteCommand = BuildInner("ExecuteNonQuery", st)
            If cmd Is Nothing Then
                If st.AlterAction Is Nothing Then Return 0
                Try
                    Return m_conn.RunAlter(st, If(m_tx Is Nothing, Nothing, m_tx.Inner))
                Catch ex As Exception
                    Throw Wrap(ex)
                End Try
            End If
            Using cmd
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r As DbDataReader = ExecuteDbDataReader(CommandBehavior.Default)
                If r.Read() AndAlso r.FieldCount > 0 Then Return r.GetValue(0)
                Return Nothing
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return DirectCast(ExecuteDbDataReader(CommandBehavior.Default), OleDbDataReader)
        End Function
        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Return DirectCast(ExecuteDbDataReader(behavior), OleDbDataReader)
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Dim st As JetStatement = Nothing
            Dim cmd As SqliteCommand = BuildInner("ExecuteReader", st)
            If cmd Is Nothing Then
                If st.AlterAction IsNot Nothing Then
                    Try
                        m_conn.RunAlter(st, If(m_tx Is Nothing, Nothing, m_tx.Inner))
                    Catch ex As Exception
                        Throw Wrap(ex)
                    End Try
                End If
                cmd = m_conn.Inner.CreateCommand()
                cmd.CommandText = "SELECT 1 WHERE 0"
            End If
            Dim closeConn As OleDbConnection = If((behavior And CommandBehavior.CloseConnection) <> 0, m_conn, Nothing)
            Dim passOn As CommandBehavior = behavior And (CommandBehavior.SchemaOnly Or CommandBehavior.KeyInfo Or CommandBehavior.SingleResult Or CommandBehavior.SingleRow)
            Try
                Return New OleDbDataReader(cmd, cmd.ExecuteReader(passOn), closeConn)
            Catch ex As SqliteException
                cmd.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function
    End Class

    ''' <summary>Reader over SQLite's: field types and values as Jet gives them for the declared column types.</summary>
    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader
        Private ReadOnly m_cmd As SqliteCommand
        Private ReadOnly m_r As SqliteDataReader
        Private ReadOnly m_closeConn As OleDbConnection
        Private m_closed As Boolean
        Private m_kinds As JetKind()

        Friend Sub New(cmd As SqliteCommand, r As SqliteDataReader, closeConn As OleDbConnection)
            m_cmd = cmd
            m_r = r
            m_closeConn = closeConn
            ComputeKinds()
        End Sub

        Private Sub ComputeKinds()
            Dim n As Integer = m_r.FieldCount
            m_kinds = New JetKind(n - 1) {}
            For i As Integer = 0 To n - 1
                Dim k As JetKind = JetSql.KindOf(m_r.GetDataTypeName(i))
                If k = JetKind.Unknown Then
                    ' An expression column: take what SQLite has.
                    Dim t As Type = Nothing
                    Try
                        t = m_r.GetFieldType(i)
                    Catch
                    End Try
                    If t Is GetType(Long) OrElse t Is GetType(Integer) OrElse t Is GetType(Short) Then
                        k = JetKind.Int32
                    ElseIf t Is GetType(Double) OrElse t Is GetType(Single) Then
                        k = JetKind.Double
                    ElseIf t Is GetType(Decimal) Then
                        k = JetKind.Decimal
                    ElseIf t Is GetType(Byte()) Then
                        k = JetKind.Binary
                    ElseIf t Is GetType(Boolean) Then
                        k = JetKind.Bool
                    ElseIf t Is GetType(Date) Then
                        k = JetKind.DateTime
                    Else
                        k = JetKind.Text
                    End If
                End If
                m_kinds(i) = k
            Next
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return m_kinds.Length
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return m_r.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return m_closed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return m_r.RecordsAffected
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Sub Close()
            If m_closed Then Return
            m_closed = True
            Try
                m_r.Close()
            Finally
                m_cmd.Dispose()
                If m_closeConn IsNot Nothing Then m_closeConn.Close()
            End Try
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Function Read() As Boolean
            Try
                Return m_r.Read()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function
        Public Overrides Function NextResult() As Boolean
            Dim more As Boolean = m_r.NextResult()
            If more Then ComputeKinds()
            Return more
        End Function
        Public Overrides Function GetSchemaTable() As DataTable
            Dim t As DataTable = m_r.GetSchemaTable()
            If t Is Nothing Then Return Nothing
            If t.Columns.Contains("ColumnName") Then
                For Each r As DataRow In t.Rows
                    r("ColumnName") = JetName(CStr(r("ColumnName")))
                Next
            End If
            If t.Columns.Contains("DataType") Then
                For i As Integer = 0 To Math.Min(t.Rows.Count, m_kinds.Length) - 1
                    Dim ct As Type = JetSql.ClrType(m_kinds(i))
                    If ct IsNot Nothing Then t.Rows(i)("DataType") = ct
                Next
            End If
            Return t
        End Function
        ' SQLite names a column of a parenthesised join "AccountNumber:1"; Jet gives the plain name.
        Private Shared Function JetName(n As String) As String
            Return Text.RegularExpressions.Regex.Replace(n, ":\d+$", "")
        End Function
        Public Overrides Function GetName(ordinal As Integer) As String
            Return JetName(m_r.GetName(ordinal))
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            For i As Integer = 0 To m_r.FieldCount - 1
                If String.Equals(GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return m_r.GetOrdinal(name)
        End Function
        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Select Case m_kinds(ordinal)
                Case JetKind.Text : Return "DBTYPE_WVARCHAR"
                Case JetKind.Bool : Return "DBTYPE_BOOL"
                Case JetKind.DateTime : Return "DBTYPE_DATE"
                Case JetKind.Decimal : Return "DBTYPE_CY"
                Case JetKind.Int32 : Return "DBTYPE_I4"
                Case JetKind.Int16 : Return "DBTYPE_I2"
                Case JetKind.Byte : Return "DBTYPE_UI1"
                Case JetKind.Double : Return "DBTYPE_R8"
                Case JetKind.Single : Return "DBTYPE_R4"
                Case JetKind.Int64 : Return "DBTYPE_I8"
                Case JetKind.Binary : Return "DBTYPE_BYTES"
            End Select
            Return m_r.GetDataTypeName(ordinal)
        End Function
        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Dim t As Type = JetSql.ClrType(m_kinds(ordinal))
            If t IsNot Nothing Then Return t
            Return GetType(Object)
        End Function
        Public Overrides Function GetValue(ordinal As Integer) As Object
            Dim raw As Object
            If m_r.IsDBNull(ordinal) Then Return DBNull.Value
            Try
                raw = m_r.GetValue(ordinal)
            Catch ex As Exception
                Try
                    raw = m_r.GetString(ordinal)
                Catch
                    Return DBNull.Value
                End Try
            End Try
            Return JetSql.ToJet(raw, m_kinds(ordinal))
        End Function
        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function
        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function
        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function
        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Dim b As Byte() = TryCast(GetValue(ordinal), Byte())
            If b Is Nothing Then Return 0
            If buffer Is Nothing Then Return b.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function
        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return CChar(CStr(GetValue(ordinal)))
        End Function
        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Dim s As String = CStr(GetValue(ordinal))
            If buffer Is Nothing Then Return s.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function
        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function
        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function
        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function
        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function
        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Dim v As Object = GetValue(ordinal)
            If TypeOf v Is Guid Then Return DirectCast(v, Guid)
            Return New Guid(CStr(v))
        End Function
        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function
        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function
        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function
        Public Overrides Function GetString(ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub
        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub
        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Me.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub
        Public Sub New(selectCommandText As String, selectConnectionString As String)
            Me.SelectCommand = New OleDbCommand(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Friend Event RowUpdatingInternal(sender As Object, e As RowUpdatingEventArgs)
        Protected Overrides Sub OnRowUpdating(value As RowUpdatingEventArgs)
            RaiseEvent RowUpdatingInternal(Me, value)
            MyBase.OnRowUpdating(value)
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property
        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property
        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

    Public NotInheritable Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New()
            QuotePrefix = "["
            QuoteSuffix = "]"
        End Sub
        Public Sub New(adapter As OleDbDataAdapter)
            Me.New()
            DataAdapter = adapter
        End Sub

        Public Shadows Property DataAdapter As OleDbDataAdapter
            Get
                Return DirectCast(MyBase.DataAdapter, OleDbDataAdapter)
            End Get
            Set(value As OleDbDataAdapter)
                MyBase.DataAdapter = value
            End Set
        End Property

        Public Shadows Function GetInsertCommand() As OleDbCommand
            Return DirectCast(MyBase.GetInsertCommand(), OleDbCommand)
        End Function
        Public Shadows Function GetUpdateCommand() As OleDbCommand
            Return DirectCast(MyBase.GetUpdateCommand(), OleDbCommand)
        End Function
        Public Shadows Function GetDeleteCommand() As OleDbCommand
            Return DirectCast(MyBase.GetDeleteCommand(), OleDbCommand)
        End Function

        ''' <summary>
        ''' Empty here, so parameters built by the command builder keep their default OleDbType. The
        ''' real builder sets each parameter's type from the schema row of its source column.
        ''' </summary>
        Protected Overrides Sub ApplyParameterInfo(parameter As DbParameter, row As DataRow, statementType As StatementType, whereClause As Boolean)
        End Sub
        Protected Overrides Function GetParameterName(parameterOrdinal As Integer) As String
            Return "p" & parameterOrdinal.ToString()
        End Function
        Protected Overrides Function GetParameterName(parameterName As String) As String
            Return parameterName
        End Function
        Protected Overrides Function GetParameterPlaceholder(parameterOrdinal As Integer) As String
            Return "?"
        End Function
        Protected Overrides Sub SetRowUpdatingHandler(adapter As DbDataAdapter)
            If adapter Is MyBase.DataAdapter Then
                RemoveHandler DirectCast(adapter, OleDbDataAdapter).RowUpdatingInternal, AddressOf RowUpdatingHandler
            Else
                AddHandler DirectCast(adapter, OleDbDataAdapter).RowUpdatingInternal, AddressOf RowUpdatingHandler
            End If
        End Sub
        Private Sub RowUpdatingHandler(sender As Object, e As RowUpdatingEventArgs)
            MyBase.RowUpdatingHandler(e)
        End Sub
    End Class

End Namespace
