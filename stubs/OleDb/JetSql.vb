' Stand-in for System.Data.OleDb (Jet 4.0 / sqloledb) over SQLite; not the real provider.
' This file: the Jet SQL -> SQLite translation (a cheap tokenizer that skips quoted text; no full parser),
' Jet's type mapping, and the date storage rule.
'
' Date storage rule: DATETIME values are stored as text 'yyyy-MM-dd HH:mm:ss' (ISO, sorts and compares
' as dates do). Date text that the code splices into statements (#...# literals, and quoted text set
' into or compared with a DATETIME column) and DateTime / date-text parameters are turned into that form
' on the way in. Date text is read in the current culture first (the code writes CStr(Date)), then the
' invariant culture, then en-US. A time with no date becomes 1899-12-30 as in Jet.
' Text columns compare without regard to case, as in Jet: text columns that the code creates are declared
' COLLATE NOCASE, and "textcol = 'x'" is sent as "textcol = 'x' COLLATE NOCASE".
' Booleans are stored as 1 / 0; "col = True" is sent as "col <> 0" so that -1 written by Jet-minded
' code matches too.
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text

Namespace Global.System.Data.OleDb

    Friend Enum JetTokKind
        Word
        Bracket
        Str
        DqStr
        DateLit
        Number
        Param
        Op
    End Enum

    Friend NotInheritable Class JetTok
        Public Kind As JetTokKind
        Public Text As String
        Public Sub New(kind As JetTokKind, text As String)
            Me.Kind = kind
            Me.Text = text
        End Sub
        Public ReadOnly Property Upper As String
            Get
                Return Text.ToUpperInvariant()
            End Get
        End Property
        Public Function IsWord(w As String) As Boolean
            Return Kind = JetTokKind.Word AndAlso String.Equals(Text, w, StringComparison.OrdinalIgnoreCase)
        End Function
        Public Function IsOp(o As String) As Boolean
            Return Kind = JetTokKind.Op AndAlso Text = o
        End Function
        ''' <summary>Identifier without brackets (for Word and [Bracket]).</summary>
        Public ReadOnly Property Name As String
            Get
                If Kind = JetTokKind.Bracket Then Return Text.Substring(1, Text.Length - 2)
                Return Text
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>What Jet gives back for a declared column type.</summary>
    Friend Enum JetKind
        Unknown
        Text
        Bool
        DateTime
        [Decimal]
        Int32
        Int16
        [Byte]
        [Double]
        [Single]
        Int64
        Binary
    End Enum

    ''' <summary>One translated statement, or a DDL action that the command carries out itself.</summary>
    Friend NotInheritable Class JetStatement
        Public Sql As String
        Public NoOp As Boolean
        ''' <summary>ALTER TABLE that SQLite cannot do in place: table, action ("ADDCOUNTER", "ALTERCOLUMN", "DROPCOLUMN", "ADD"), column, type.</summary>
        Public AlterTable As String
        Public AlterAction As String
        Public AlterColumn As String
        Public AlterType As String
        Public ParamCount As Integer
        ''' <summary>Per parameter (original order): the JetKind of the column it is set into or compared with.</summary>
        Public ParamHints As New Dictionary(Of Integer, JetKind)
        Public IsExcelSheet As String
    End Class

    Friend NotInheritable Class JetSql
        Private Sub New()
        End Sub

        Public Const IsoFormat As String = "yyyy-MM-dd HH:mm:ss"
        Public Const PlaceholderColumn As String = "jet_stand_in_placeholder"

        ' ---------------------------------------------------------------- types

        Public Shared Function KindOf(declType As String) As JetKind
            If String.IsNullOrEmpty(declType) Then Return JetKind.Unknown
            Dim t As String = declType.Trim().ToUpperInvariant()
            Dim p As Integer = t.IndexOf("("c)
            If p >= 0 Then t = t.Substring(0, p).Trim()
            Select Case t
                Case "YESNO", "BIT", "BOOLEAN", "BOOL", "LOGICAL", "LOGICAL1"
                    Return JetKind.Bool
                Case "DATETIME", "DATE", "TIME", "TIMESTAMP", "SMALLDATETIME", "DATETIME2"
                    Return JetKind.DateTime
                Case "CURRENCY", "MONEY", "SMALLMONEY", "NUMERIC", "DECIMAL", "DEC"
                    Return JetKind.Decimal
                Case "COUNTER", "AUTOINCREMENT", "LONG", "INTEGER", "INT", "INTEGER4", "IDENTITY", "AUTONUMBER"
                    Return JetKind.Int32
                Case "SHORT", "SMALLINT", "INTEGER2"
                    Return JetKind.Int16
                Case "BYTE", "TINYINT", "INTEGER1"
                    Return JetKind.Byte
                Case "DOUBLE", "FLOAT", "FLOAT8", "REAL", "NUMBER", "IEEEDOUBLE", "DOUBLE PRECISION"
                    Return JetKind.Double
                Case "SINGLE", "FLOAT4", "IEEESINGLE"
                    Return JetKind.Single
                Case "BIGINT"
                    Return JetKind.Int64
                Case "BLOB", "BINARY", "VARBINARY", "IMAGE", "OLEOBJECT", "LONGBINARY", "GENERAL"
                    Return JetKind.Binary
            End Select
            ' GUID and UNIQUEIDENTIFIER columns count as text here, so their values come back as
            ' String. The OleDb provider returns them as System.Guid.
            If t.Contains("CHAR") OrElse t.Contains("TEXT") OrElse t.Contains("MEMO") OrElse t.Contains("CLOB") OrElse t = "STRING" OrElse t = "NOTE" OrElse t = "GUID" OrElse t = "UNIQUEIDENTIFIER" Then Return JetKind.Text
            If t.Contains("INT") Then Return JetKind.Int32
            Return JetKind.Unknown
        End Function

        Public Shared Function ClrType(k As JetKind) As Type
            Select Case k
                Case JetKind.Text : Return GetType(String)
                Case JetKind.Bool : Return GetType(Boolean)
                Case JetKind.DateTime : Return GetType(Date)
                Case JetKind.Decimal : Return GetType(Decimal)
                Case JetKind.Int32 : Return GetType(Integer)
                Case JetKind.Int16 : Return GetType(Short)
                Case JetKind.Byte : Return GetType(Byte)
                Case JetKind.Double : Return GetType(Double)
                Case JetKind.Single : Return GetType(Single)
                Case JetKind.Int64 : Return GetType(Long)
                Case JetKind.Binary : Return GetType(Byte())
            End Select
            Return Nothing
        End Function

        ''' <summary>Turns a value read from SQLite into what Jet gives for the column kind. Unreadable → DBNull.</summary>
        Public Shared Function ToJet(v As Object, k As JetKind) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Try
                Select Case k
                    Case JetKind.Text
                        If TypeOf v Is Date Then Return FormatIso(CDate(v))
                        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(DirectCast(v, Byte()))
                        If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then Return Convert.ToString(v, CultureInfo.InvariantCulture)
                        Return Convert.ToString(v, CultureInfo.InvariantCulture)
                    Case JetKind.Bool
                        If TypeOf v Is Boolean Then Return v
                        If TypeOf v Is String Then
                            Dim b As Boolean? = ParseBool(DirectCast(v, String))
                            If b.HasValue Then Return b.Value
                            Return DBNull.Value
                        End If
                        Return Convert.ToDouble(v, CultureInfo.InvariantCulture) <> 0
                    Case JetKind.DateTime
                        If TypeOf v Is Date Then Return v
                        If TypeOf v Is String Then
                            Dim d As Date
                            If TryParseDate(DirectCast(v, String), d) Then Return d
                            Return DBNull.Value
                        End If
                        If TypeOf v Is Double OrElse TypeOf v Is Long OrElse TypeOf v Is Integer Then Return Date.FromOADate(Convert.ToDouble(v))
                        Return DBNull.Value
                    Case JetKind.Decimal
                        ' Text such as FormatCurrency's "$60.00" is read as Jet coerces it, in the current culture.
                        Dim m As Decimal
                        If TypeOf v Is String AndAlso Not Decimal.TryParse(DirectCast(v, String), NumberStyles.Float, CultureInfo.InvariantCulture, m) _
                            AndAlso Decimal.TryParse(DirectCast(v, String), NumberStyles.Currency, CultureInfo.CurrentCulture, m) Then Return m
                        If TypeOf v Is String Then Return Decimal.Parse(DirectCast(v, String), NumberStyles.Float, CultureInfo.InvariantCulture)
                        Return Convert.ToDecimal(v, CultureInfo.InvariantCulture)
                    Case JetKind.Int32
                        If TypeOf v Is String Then Return CInt(Math.Round(Double.Parse(DirectCast(v, String), NumberStyles.Float, CultureInfo.InvariantCulture)))
                        If TypeOf v Is Boolean Then Return If(CBool(v), -1, 0)
                        Return Convert.ToInt32(v, CultureInfo.InvariantCulture)
                    Case JetKind.Int16
                        If TypeOf v Is String Then Return CShort(Math.Round(Double.Parse(DirectCast(v, String), NumberStyles.Float, CultureInfo.InvariantCulture)))
                        If TypeOf v Is Boolean Then Return If(CBool(v), CShort(-1), CShort(0))
                        Return Convert.ToInt16(v, CultureInfo.InvariantCulture)
                    Case JetKind.Byte
                        Return Convert.ToByte(v, CultureInfo.InvariantCulture)
                    Case JetKind.Double
                        Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
                    Case JetKind.Single
                        Return Convert.ToSingle(v, CultureInfo.InvariantCulture)
                    Case JetKind.Int64
                        Return Convert.ToInt64(v, CultureInfo.InvariantCulture)
                    Case JetKind.Binary
                        If TypeOf v Is Byte() Then Return v
                        Return Encoding.UTF8.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture))
                End Select
            Catch ex As FormatException
                Return DBNull.Value
            Catch ex As OverflowException
                Return DBNull.Value
            Catch ex As InvalidCastException
                Return DBNull.Value
            End Try
            Return v
        End Function

        Public Shared Function ParseBool(s As String) As Boolean?
            Select Case s.Trim().ToUpperInvariant()
                Case "TRUE", "YES", "ON", "-1", "1"
                    Return True
                Case "FALSE", "NO", "OFF", "0"
                    Return False
            End Select
            Return Nothing
        End Function

        ' ---------------------------------------------------------------- dates

        Public Shared Function FormatIso(d As Date) As String
            Return d.ToString(IsoFormat, CultureInfo.InvariantCulture)
        End Function

        Private Shared ReadOnly s_isoFormats As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-dd HH:mm", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss.FFFFFFFK", "yyyy-MM-dd HH:mm:ss.FFFFFFFK"}

        ''' <summary>Reads date text as the code writes it (CStr of a Date in the current culture), or ISO.</summary>
        Public Shared Function TryParseDate(s As String, ByRef d As Date) As Boolean
            If s Is Nothing Then Return False
            s = s.Trim()
            If s.Length = 0 Then Return False
            If Date.TryParseExact(s, s_isoFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return True
            ' Must contain a digit; plain numbers are not dates here.
            Dim hasDigit As Boolean = False, hasSep As Boolean = False
            For Each ch As Char In s
                If Char.IsDigit(ch) Then hasDigit = True
                If ch = "/"c OrElse ch = "-"c OrElse ch = ":"c OrElse ch = "."c OrElse Char.IsLetter(ch) Then hasSep = True
            Next
            If Not hasDigit OrElse Not hasSep Then Return False
            Dim styles As DateTimeStyles = DateTimeStyles.NoCurrentDateDefault Or DateTimeStyles.AllowWhiteSpaces
            Dim ok As Boolean = Date.TryParse(s, CultureInfo.CurrentCulture, styles, d)
            If Not ok Then ok = Date.TryParse(s, CultureInfo.InvariantCulture, styles, d)
            If Not ok Then ok = Date.TryParse(s, CultureInfo.GetCultureInfo("en-US"), styles, d)
            If Not ok Then Return False
            If d.Year = 1 AndAlso d.Month = 1 AndAlso d.Day = 1 Then d = New Date(1899, 12, 30).Add(d.TimeOfDay)
            Return True
        End Function

        ''' <summary>A value bound as a parameter: dates as ISO text, date text for DATETIME columns too.</summary>
        Public Shared Function ParamValue(v As Object, hint As JetKind, oleType As OleDbType) As Object
            If v Is Nothing Then Return DBNull.Value
            If TypeOf v Is DBNull Then Return v
            If TypeOf v Is Date Then Return FormatIso(DirectCast(v, Date))
            If TypeOf v Is DateTimeOffset Then Return FormatIso(DirectCast(v, DateTimeOffset).DateTime)
            If TypeOf v Is Boolean Then Return If(DirectCast(v, Boolean), 1, 0)
            ' Currency values are bound as Double, which holds about 15 to 17 significant digits.
            ' Jet's Currency type is exact fixed-point with four decimals, so large or very
            ' precise amounts can differ in the last digits here.
            If TypeOf v Is Decimal Then Return Convert.ToDouble(v)
            Dim isDateType As Boolean = (oleType = OleDbType.Date OrElse oleType = OleDbType.DBDate OrElse oleType = OleDbType.DBTimeStamp OrElse oleType = OleDbType.Filetime)
            If TypeOf v Is String Then
                Dim s As String = DirectCast(v, String)
                If hint = JetKind.DateTime OrElse isDateType Then
                    Dim d As Date
                    If TryParseDate(s, d) Then Return FormatIso(d)
                ElseIf hint = JetKind.Bool OrElse oleType = OleDbType.Boolean Then
                    Dim b As Boolean? = ParseBool(s)
                    If b.HasValue Then Return If(b.Value, 1, 0)
                End If
            End If
            Return v
        End Function

        ' ---------------------------------------------------------------- tokenizer

        Public Shared Function Tokenize(sql As String) As List(Of JetTok)
            Dim toks As New List(Of JetTok)
            Dim i As Integer = 0
            Dim n As Integer = sql.Length
            While i < n
                Dim c As Char = sql(i)
                If Char.IsWhiteSpace(c) Then
                    i += 1
                    Continue While
                End If
                Dim start As Integer = i
                If c = "'"c Then
                    i += 1
                    While i < n
                        If sql(i) = "'"c Then
                            If i + 1 < n AndAlso sql(i + 1) = "'"c Then
                                i += 2
                                Continue While
                            End If
                            i += 1
                            Exit While
                        End If
                        i += 1
                    End While
                    toks.Add(New JetTok(JetTokKind.Str, sql.Substring(start, i - start)))
                ElseIf c = """"c Then
                    i += 1
                    While i < n
                        If sql(i) = """"c Then
                            If i + 1 < n AndAlso sql(i + 1) = """"c Then
                                i += 2
                                Continue While
                            End If
                            i += 1
                            Exit While
                        End If
                        i += 1
                    End While
                    ' Double-quoted text keeps its quotes in the translated statement. SQLite
                    ' first reads such text as a column name and takes it as a string only when no
                    ' column matches, while Jet always reads it as a string.
                    toks.Add(New JetTok(JetTokKind.DqStr, sql.Substring(start, i - start)))
                ElseIf c = "#"c AndAlso sql.IndexOf("#"c, i + 1) > i Then
                    Dim e As Integer = sql.IndexOf("#"c, i + 1)
                    toks.Add(New JetTok(JetTokKind.DateLit, sql.Substring(i + 1, e - i - 1)))
                    i = e + 1
                ElseIf c = "["c Then
                    Dim e As Integer = sql.IndexOf("]"c, i + 1)
                    If e < 0 Then e = n - 1
                    i = e + 1
                    toks.Add(New JetTok(JetTokKind.Bracket, sql.Substring(start, i - start)))
                ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse AscW(c) > 127 Then
                    i += 1
                    While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "$"c OrElse AscW(sql(i)) > 127)
                        i += 1
                    End While
                    toks.Add(New JetTok(JetTokKind.Word, sql.Substring(start, i - start)))
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1)) AndAlso (toks.Count = 0 OrElse toks(toks.Count - 1).Kind = JetTokKind.Op)) Then
                    i += 1
                    While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c)
                        i += 1
                    End While
                    If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(sql(i + 1)) OrElse ((sql(i + 1) = "+"c OrElse sql(i + 1) = "-"c) AndAlso i + 2 < n AndAlso Char.IsDigit(sql(i + 2)))) Then
                        i += 2
                        While i < n AndAlso Char.IsDigit(sql(i))
                            i += 1
                        End While
                    End If
                    toks.Add(New JetTok(JetTokKind.Number, sql.Substring(start, i - start)))
                ElseIf c = "?"c Then
                    i += 1
                    toks.Add(New JetTok(JetTokKind.Param, "?"))
                ElseIf (c = "@"c OrElse c = ":"c) AndAlso i + 1 < n AndAlso (Char.IsLetter(sql(i + 1)) OrElse sql(i + 1) = "_"c) Then
                    i += 1
                    While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c)
                        i += 1
                    End While
                    toks.Add(New JetTok(JetTokKind.Param, sql.Substring(start, i - start)))
                Else
                    If i + 1 < n Then
                        Dim two As String = sql.Substring(i, 2)
                        If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" OrElse two = "||" Then
                            toks.Add(New JetTok(JetTokKind.Op, two))
                            i += 2
                            Continue While
                        End If
                    End If
                    toks.Add(New JetTok(JetTokKind.Op, c.ToString()))
                    i += 1
                End If
            End While
            Return toks
        End Function

        Public Shared Function Join(toks As List(Of JetTok)) As String
            Dim sb As New StringBuilder()
            For k As Integer = 0 To toks.Count - 1
                Dim t As JetTok = toks(k)
                If k > 0 Then
                    Dim prev As JetTok = toks(k - 1)
                    Dim noSpace As Boolean = t.IsOp(".") OrElse prev.IsOp(".") OrElse t.IsOp(",") OrElse t.IsOp(")") OrElse prev.IsOp("(")
                    If Not noSpace Then sb.Append(" "c)
                End If
                sb.Append(t.Text)
            Next
            Return sb.ToString()
        End Function

        Private Shared Function Q(s As String) As String
            Return "'" & s.Replace("'", "''") & "'"
        End Function

        Private Shared Function StrValue(t As JetTok) As String
            ' Content of a 'quoted' or "quoted" token.
            Dim s As String = t.Text
            If s.Length >= 2 Then s = s.Substring(1, s.Length - 2) Else s = ""
            If t.Kind = JetTokKind.Str Then Return s.Replace("''", "'")
            Return s.Replace("""""", """")
        End Function

        ' ---------------------------------------------------------------- translation

        ''' <summary>Translates one Jet statement. schema: table → (column → declared type), both upper case; may be Nothing.</summary>
        Public Shared Function Translate(sql As String, schema As Dictionary(Of String, Dictionary(Of String, String))) As JetStatement
            Dim st As New JetStatement()
            Dim toks As List(Of JetTok) = Tokenize(If(sql, ""))
            ' Trailing semicolons (Jet takes one statement).
            While toks.Count > 0 AndAlso toks(toks.Count - 1).IsOp(";")
                toks.RemoveAt(toks.Count - 1)
            End While
            If toks.Count = 0 Then
                st.NoOp = True
                Return st
            End If
            ' Positional parameters, numbered in their original order.
            Dim pn As Integer = 0
            For Each t As JetTok In toks
                If t.Kind = JetTokKind.Param Then
                    t.Text = "@p" & pn.ToString(CultureInfo.InvariantCulture)
                    pn += 1
                End If
            Next
            st.ParamCount = pn

            Dim first As String = toks(0).Upper
            If first = "ALTER" AndAlso toks.Count > 1 AndAlso toks(1).IsWord("DATABASE") Then
                ' ALTER DATABASE, such as setting or changing the database password, does nothing
                ' in this stub. Jet applies it to the database file.
                st.NoOp = True
                Return st
            End If
            If first = "CREATE" AndAlso toks.Count > 2 AndAlso toks(1).IsWord("TABLE") Then
                st.Sql = TranslateCreateTable(toks)
                Return st
            End If
            If first = "ALTER" AndAlso toks.Count > 3 AndAlso toks(1).IsWord("TABLE") Then
                TranslateAlterTable(toks, st)
                Return st
            End If
            If first = "DROP" Then
                ' DROP INDEX idx ON table → DROP INDEX idx
                If toks.Count >= 5 AndAlso toks(1).IsWord("INDEX") AndAlso toks(3).IsWord("ON") Then toks.RemoveRange(3, toks.Count - 3)
                st.Sql = Join(toks)
                Return st
            End If

            Dim tables As New List(Of String)
            If schema IsNot Nothing Then
                For Each t As JetTok In toks
                    If (t.Kind = JetTokKind.Word OrElse t.Kind = JetTokKind.Bracket) AndAlso schema.ContainsKey(t.Name.ToUpperInvariant()) Then
                        Dim u As String = t.Name.ToUpperInvariant()
                        If Not tables.Contains(u) Then tables.Add(u)
                    End If
                Next
            End If

            ' Excel sheet reads: SELECT … FROM [Sheet1$]
            For Each t As JetTok In toks
                If t.Kind = JetTokKind.Bracket AndAlso t.Name.EndsWith("$") Then st.IsExcelSheet = t.Name.Substring(0, t.Name.Length - 1)
            Next

            ' #date# literals → ISO text; & → ||
            For k As Integer = 0 To toks.Count - 1
                Dim t As JetTok = toks(k)
                If t.Kind = JetTokKind.DateLit Then
                    Dim d As Date
                    If TryParseDate(t.Text, d) Then
                        toks(k) = New JetTok(JetTokKind.Str, Q(FormatIso(d)))
                    Else
                        toks(k) = New JetTok(JetTokKind.Str, Q(t.Text))
                    End If
                ElseIf t.IsOp("&") Then
                    ' Jet's & treats Null as an empty string, so Null & 'a' gives 'a'. SQLite's ||
                    ' gives NULL when either side is NULL, so concatenations that touch a Null
                    ' column give NULL here.
                    t.Text = "||"
                ElseIf t.IsWord("DISTINCTROW") Then
                    ' Jet's DISTINCTROW drops duplicate records of the underlying tables,
                    ' comparing all of their fields. DISTINCT compares only the selected columns,
                    ' so a query that selects fewer columns than its tables hold can return fewer
                    ' rows here.
                    t.Text = "DISTINCT"
                End If
            Next

            ' Literals and parameters set into / compared with typed columns.
            ConvertTypedValues(toks, schema, tables, st)

            ' DELETE t.* FROM t / DELETE * FROM t → DELETE FROM t
            If first = "DELETE" AndAlso toks.Count > 2 Then
                Dim fromAt As Integer = -1
                For k As Integer = 1 To toks.Count - 1
                    If toks(k).IsWord("FROM") Then fromAt = k : Exit For
                Next
                If fromAt > 1 Then toks.RemoveRange(1, fromAt - 1)
            End If

            ' SELECT TOP n → LIMIT n
            RewriteTop(toks)

            ' True / False
            RewriteBooleans(toks)

            ' UPDATE with joins (Jet's UPDATE a INNER JOIN b ON … SET …, T-SQL's UPDATE a SET … FROM a JOIN b …)
            If first = "UPDATE" Then toks = RewriteUpdate(toks)

            ' SELECT … INTO t FROM … → CREATE TABLE t AS SELECT … FROM …
            If first = "SELECT" Then toks = RewriteSelectInto(toks)

            st.Sql = Join(toks)
            Return st
        End Function

        Private Shared Function IsName(t As JetTok) As Boolean
            Return t.Kind = JetTokKind.Word OrElse t.Kind = JetTokKind.Bracket
        End Function

        Private Shared ReadOnly s_keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "IS", "NULL", "IN", "LIKE", "SET", "VALUES", "INTO", "ON",
            "INNER", "LEFT", "RIGHT", "OUTER", "JOIN", "ORDER", "BY", "GROUP", "HAVING", "UNION", "ALL", "DISTINCT",
            "TOP", "AS", "ASC", "DESC", "UPDATE", "DELETE", "INSERT", "TRUE", "FALSE", "BETWEEN", "EXISTS", "LIMIT"}

        ''' <summary>Column kind for the column reference that ends at index k (Word, or Q . Word), or Unknown.</summary>
        Private Shared Function ColumnKindEndingAt(toks As List(Of JetTok), k As Integer, schema As Dictionary(Of String, Dictionary(Of String, String)), tables As List(Of String)) As JetKind
            If schema Is Nothing OrElse k < 0 OrElse k >= toks.Count Then Return JetKind.Unknown
            Dim t As JetTok = toks(k)
            If Not IsName(t) Then Return JetKind.Unknown
            If t.Kind = JetTokKind.Word AndAlso s_keywords.Contains(t.Text) Then Return JetKind.Unknown
            Dim col As String = t.Name.ToUpperInvariant()
            Dim qual As String = Nothing
            If k >= 2 AndAlso toks(k - 1).IsOp(".") AndAlso IsName(toks(k - 2)) Then qual = toks(k - 2).Name.ToUpperInvariant()
            Return ColumnKind(qual, col, schema, tables)
        End Function

        Private Shared Function ColumnKindStartingAt(toks As List(Of JetTok), k As Integer, schema As Dictionary(Of String, Dictionary(Of String, String)), tables As List(Of String)) As JetKind
            If schema Is Nothing OrElse k < 0 OrElse k >= toks.Count Then Return JetKind.Unknown
            If Not IsName(toks(k)) Then Return JetKind.Unknown
            If k + 2 < toks.Count AndAlso toks(k + 1).IsOp(".") AndAlso IsName(toks(k + 2)) Then
                Return ColumnKind(toks(k).Name.ToUpperInvariant(), toks(k + 2).Name.ToUpperInvariant(), schema, tables)
            End If
            If toks(k).Kind = JetTokKind.Word AndAlso s_keywords.Contains(toks(k).Text) Then Return JetKind.Unknown
            Return ColumnKind(Nothing, toks(k).Name.ToUpperInvariant(), schema, tables)
        End Function

        Private Shared Function ColumnKind(qual As String, col As String, schema As Dictionary(Of String, Dictionary(Of String, String)), tables As List(Of String)) As JetKind
            Dim cols As Dictionary(Of String, String) = Nothing
            Dim decl As String = Nothing
            If qual IsNot Nothing AndAlso schema.TryGetValue(qual, cols) Then
                If cols.TryGetValue(col, decl) Then Return KindOf(decl)
                Return JetKind.Unknown
            End If
            For Each tn As String In tables
                If schema(tn).TryGetValue(col, decl) Then Return KindOf(decl)
            Next
            Return JetKind.Unknown
        End Function

        Private Shared Function IsCompareOp(t As JetTok) As Boolean
            If t.Kind <> JetTokKind.Op Then Return False
            Select Case t.Text
                Case "=", "<>", "<", ">", "<=", ">=", "!="
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>Converts one value token for a column kind: date text → ISO, 'True' → TRUE for boolean columns; parameters get a hint.</summary>
        Private Shared Sub ConvertValueToken(toks As List(Of JetTok), k As Integer, kind As JetKind, st As JetStatement)
            Dim t As JetTok = toks(k)
            If kind = JetKind.Unknown OrElse kind = JetKind.Text Then Return
            If t.Kind = JetTokKind.Param Then
                Dim idx As Integer
                If Integer.TryParse(t.Text.Substring(2), idx) Then st.ParamHints(idx) = kind
                Return
            End If
            If t.Kind <> JetTokKind.Str AndAlso t.Kind <> JetTokKind.DqStr Then Return
            Dim s As String = StrValue(t)
            If kind = JetKind.DateTime Then
                Dim d As Date
                If TryParseDate(s, d) Then toks(k) = New JetTok(JetTokKind.Str, Q(FormatIso(d)))
            ElseIf kind = JetKind.Bool Then
                Dim b As Boolean? = ParseBool(s)
                If b.HasValue Then toks(k) = New JetTok(JetTokKind.Word, If(b.Value, "TRUE", "FALSE"))
            ElseIf kind = JetKind.Decimal OrElse kind = JetKind.Double OrElse kind = JetKind.Single Then
                ' Jet keeps text such as FormatCurrency's "$0.00" in a number column as its number.
                Dim m As Decimal
                If Decimal.TryParse(s, NumberStyles.Currency, CultureInfo.CurrentCulture, m) Then toks(k) = New JetTok(JetTokKind.Number, m.ToString(CultureInfo.InvariantCulture))
            End If
        End Sub

        Private Shared Sub ConvertTypedValues(toks As List(Of JetTok), schema As Dictionary(Of String, Dictionary(Of String, String)), tables As List(Of String), st As JetStatement)
            If schema Is Nothing OrElse tables.Count = 0 Then Return
            ' col op value / value op col. Text compares as Jet's does, without regard to case.
            Dim nocaseAfter As New List(Of Integer)
            For k As Integer = 0 To toks.Count - 1
                Dim t As JetTok = toks(k)
                If Not IsCompareOp(t) Then Continue For
                If k + 1 < toks.Count Then
                    Dim kind As JetKind = ColumnKindEndingAt(toks, k - 1, schema, tables)
                    If kind <> JetKind.Unknown Then ConvertValueToken(toks, k + 1, kind, st)
                    If kind = JetKind.Text AndAlso (toks(k + 1).Kind = JetTokKind.Str OrElse toks(k + 1).Kind = JetTokKind.Param) Then nocaseAfter.Add(k + 1)
                End If
                If k >= 1 AndAlso (toks(k - 1).Kind = JetTokKind.Str OrElse toks(k - 1).Kind = JetTokKind.Param) Then
                    Dim kind As JetKind = ColumnKindStartingAt(toks, k + 1, schema, tables)
                    If kind <> JetKind.Unknown Then ConvertValueToken(toks, k - 1, kind, st)
                    If kind = JetKind.Text Then nocaseAfter.Add(k - 1)
                End If
            Next
            For j As Integer = nocaseAfter.Count - 1 To 0 Step -1
                Dim at As Integer = nocaseAfter(j)
                If at + 1 < toks.Count AndAlso toks(at + 1).IsWord("COLLATE") Then Continue For
                toks.Insert(at + 1, New JetTok(JetTokKind.Word, "COLLATE"))
                toks.Insert(at + 2, New JetTok(JetTokKind.Word, "NOCASE"))
            Next
            ' INSERT INTO t (c1, c2, …) VALUES (v1, v2, …)
            If toks.Count > 4 AndAlso toks(0).IsWord("INSERT") AndAlso toks(1).IsWord("INTO") AndAlso IsName(toks(2)) AndAlso toks(3).IsOp("(") Then
                Dim table As String = toks(2).Name.ToUpperInvariant()
                Dim cols As Dictionary(Of String, String) = Nothing
                If Not schema.TryGetValue(table, cols) Then Return
                Dim names As New List(Of String)
                Dim k As Integer = 4
                While k < toks.Count AndAlso Not toks(k).IsOp(")")
                    If IsName(toks(k)) Then names.Add(toks(k).Name.ToUpperInvariant())
                    k += 1
                End While
                k += 1
                If k < toks.Count AndAlso toks(k).IsWord("VALUES") AndAlso k + 1 < toks.Count AndAlso toks(k + 1).IsOp("(") Then
                    k += 2
                    Dim depth As Integer = 0
                    Dim pos As Integer = 0
                    Dim startTok As Integer = k
                    While k < toks.Count
                        Dim t As JetTok = toks(k)
                        If t.IsOp("(") Then
                            depth += 1
                        ElseIf t.IsOp(")") Then
                            If depth = 0 Then
                                ValueAt(toks, startTok, k, pos, names, cols, st)
                                Exit While
                            End If
                            depth -= 1
                        ElseIf t.IsOp(",") AndAlso depth = 0 Then
                            ValueAt(toks, startTok, k, pos, names, cols, st)
                            pos += 1
                            startTok = k + 1
                        End If
                        k += 1
                    End While
                End If
            End If
        End Sub

        Private Shared Sub ValueAt(toks As List(Of JetTok), a As Integer, b As Integer, pos As Integer, names As List(Of String), cols As Dictionary(Of String, String), st As JetStatement)
            If b - a <> 1 OrElse pos >= names.Count Then Return
            Dim decl As String = Nothing
            If cols.TryGetValue(names(pos), decl) Then ConvertValueToken(toks, a, KindOf(decl), st)
        End Sub

        Private Shared Sub RewriteTop(toks As List(Of JetTok))
            Dim k As Integer = 0
            While k < toks.Count
                If toks(k).IsWord("SELECT") Then
                    Dim j As Integer = k + 1
                    If j < toks.Count AndAlso (toks(j).IsWord("DISTINCT") OrElse toks(j).IsWord("ALL")) Then j += 1
                    If j + 1 < toks.Count AndAlso toks(j).IsWord("TOP") AndAlso (toks(j + 1).Kind = JetTokKind.Number OrElse toks(j + 1).Kind = JetTokKind.Param) Then
                        Dim n As JetTok = toks(j + 1)
                        toks.RemoveRange(j, 2)
                        Dim percent As Boolean = False
                        If j < toks.Count AndAlso toks(j).IsWord("PERCENT") Then toks.RemoveAt(j) : percent = True
                        ' End of this SELECT: a ) closing its scope, UNION at its depth, or the end.
                        Dim depth As Integer = 0
                        Dim e As Integer = j
                        While e < toks.Count
                            If toks(e).IsOp("(") Then
                                depth += 1
                            ElseIf toks(e).IsOp(")") Then
                                If depth = 0 Then Exit While
                                depth -= 1
                            ElseIf depth = 0 AndAlso (toks(e).IsWord("UNION") OrElse toks(e).IsOp(";")) Then
                                Exit While
                            End If
                            e += 1
                        End While
                        ' Jet's TOP n also returns every row tied with the last one on the ORDER
                        ' BY columns, and TOP n PERCENT returns that share of the rows. LIMIT n
                        ' stops at exactly n rows, and a PERCENT that was present is dropped
                        ' above, so n is taken as a row count.
                        toks.Insert(e, New JetTok(JetTokKind.Word, "LIMIT"))
                        toks.Insert(e + 1, n)
                    End If
                End If
                k += 1
            End While
        End Sub

        Private Shared Sub RewriteBooleans(toks As List(Of JetTok))
            Dim inSet As Boolean = False
            Dim depth As Integer = 0
            For k As Integer = 0 To toks.Count - 1
                Dim t As JetTok = toks(k)
                If t.IsOp("(") Then depth += 1
                If t.IsOp(")") Then depth -= 1
                If depth = 0 AndAlso t.IsWord("SET") Then inSet = True
                If depth = 0 AndAlso (t.IsWord("WHERE") OrElse t.IsWord("FROM")) Then inSet = False
                If t.Kind <> JetTokKind.Word Then Continue For
                Dim isTrue As Boolean = t.IsWord("TRUE")
                If Not isTrue AndAlso Not t.IsWord("FALSE") Then Continue For
                If k > 0 AndAlso toks(k - 1).IsOp(".") Then Continue For
                Dim prev As JetTok = If(k > 0, toks(k - 1), Nothing)
                If prev IsNot Nothing AndAlso Not (inSet AndAlso depth = 0) AndAlso (prev.IsOp("=") OrElse prev.IsOp("<>") OrElse prev.IsOp("!=")) Then
                    ' x = True → x <> 0 ; x = False → x = 0 ; x <> True → x = 0 ; x <> False → x <> 0
                    Dim eq As Boolean = prev.IsOp("=")
                    Dim nonZero As Boolean = (eq = isTrue)
                    prev.Kind = JetTokKind.Op
                    prev.Text = If(nonZero, "<>", "=")
                    toks(k) = New JetTok(JetTokKind.Number, "0")
                Else
                    toks(k) = New JetTok(JetTokKind.Number, If(isTrue, "1", "0"))
                End If
            Next
        End Sub

        Private Shared Function IndexOfWord(toks As List(Of JetTok), w As String, start As Integer, Optional atDepth0 As Boolean = True) As Integer
            Dim depth As Integer = 0
            For k As Integer = start To toks.Count - 1
                If toks(k).IsOp("(") Then depth += 1
                If toks(k).IsOp(")") Then depth -= 1
                If (depth = 0 OrElse Not atDepth0) AndAlso toks(k).IsWord(w) Then Return k
            Next
            Return -1
        End Function

        Private Shared Function FirstName(toks As List(Of JetTok), a As Integer, b As Integer) As JetTok
            For k As Integer = a To b - 1
                If IsName(toks(k)) Then Return toks(k)
            Next
            Return Nothing
        End Function

        Private Shared Function RewriteUpdate(toks As List(Of JetTok)) As List(Of JetTok)
            Dim setAt As Integer = IndexOfWord(toks, "SET", 1)
            If setAt < 0 Then Return toks
            Dim whereAt As Integer = IndexOfWord(toks, "WHERE", setAt + 1)
            Dim fromAt As Integer = IndexOfWord(toks, "FROM", setAt + 1)
            If fromAt > 0 AndAlso whereAt > 0 AndAlso fromAt > whereAt Then fromAt = -1
            Dim target As JetTok = FirstName(toks, 1, setAt)
            If target Is Nothing Then Return toks
            Dim joinInHead As Boolean = setAt > 2
            Dim setEnd As Integer = If(fromAt > 0, fromAt, If(whereAt > 0, whereAt, toks.Count))

            ' SET assignments without table qualifiers (SQLite takes none).
            Dim assigns As New List(Of JetTok)
            For k As Integer = setAt + 1 To setEnd - 1
                assigns.Add(toks(k))
            Next
            Dim depth As Integer = 0
            Dim atTarget As Boolean = True
            Dim a2 As New List(Of JetTok)
            Dim idx As Integer = 0
            While idx < assigns.Count
                Dim t As JetTok = assigns(idx)
                If t.IsOp("(") Then depth += 1
                If t.IsOp(")") Then depth -= 1
                If atTarget AndAlso depth = 0 AndAlso IsName(t) AndAlso idx + 2 < assigns.Count AndAlso assigns(idx + 1).IsOp(".") AndAlso IsName(assigns(idx + 2)) Then
                    a2.Add(assigns(idx + 2))
                    idx += 3
                    atTarget = False
                    Continue While
                End If
                If depth = 0 AndAlso t.IsOp("=") Then atTarget = False
                If depth = 0 AndAlso t.IsOp(",") Then atTarget = True
                a2.Add(t)
                idx += 1
            End While

            If Not joinInHead AndAlso fromAt < 0 Then
                Dim r As New List(Of JetTok)
                For k As Integer = 0 To setAt
                    r.Add(toks(k))
                Next
                r.AddRange(a2)
                For k As Integer = setEnd To toks.Count - 1
                    r.Add(toks(k))
                Next
                Return r
            End If

            ' Joined update → UPDATE target SET … WHERE target.rowid IN (SELECT target.rowid FROM <joins> [WHERE …])
            Dim fromPart As New List(Of JetTok)
            If joinInHead Then
                For k As Integer = 1 To setAt - 1
                    fromPart.Add(toks(k))
                Next
            Else
                For k As Integer = fromAt + 1 To If(whereAt > 0, whereAt, toks.Count) - 1
                    fromPart.Add(toks(k))
                Next
            End If
            Dim tname As New JetTok(target.Kind, target.Text)
            Dim res As New List(Of JetTok) From {New JetTok(JetTokKind.Word, "UPDATE"), tname, New JetTok(JetTokKind.Word, "SET")}
            res.AddRange(a2)
            res.Add(New JetTok(JetTokKind.Word, "WHERE"))
            res.Add(New JetTok(JetTokKind.Word, "rowid"))
            res.Add(New JetTok(JetTokKind.Word, "IN"))
            res.Add(New JetTok(JetTokKind.Op, "("))
            res.Add(New JetTok(JetTokKind.Word, "SELECT"))
            res.Add(tname)
            res.Add(New JetTok(JetTokKind.Op, "."))
            res.Add(New JetTok(JetTokKind.Word, "rowid"))
            res.Add(New JetTok(JetTokKind.Word, "FROM"))
            res.AddRange(fromPart)
            If whereAt > 0 Then
                For k As Integer = whereAt To toks.Count - 1
                    res.Add(toks(k))
                Next
            End If
            res.Add(New JetTok(JetTokKind.Op, ")"))
            Return res
        End Function

        Private Shared Function RewriteSelectInto(toks As List(Of JetTok)) As List(Of JetTok)
            Dim intoAt As Integer = IndexOfWord(toks, "INTO", 1)
            If intoAt < 0 OrElse intoAt + 1 >= toks.Count Then Return toks
            Dim fromAt As Integer = IndexOfWord(toks, "FROM", 1)
            If fromAt >= 0 AndAlso fromAt < intoAt Then Return toks
            ' CREATE TABLE … AS gives the new columns SQLite affinity names such as TEXT, NUM, INT
            ' or REAL, or no type, and no constraints or COLLATE clause. Jet's make-table query
            ' gives each new field the type of its source field.
            Dim r As New List(Of JetTok) From {New JetTok(JetTokKind.Word, "CREATE"), New JetTok(JetTokKind.Word, "TABLE"), toks(intoAt + 1), New JetTok(JetTokKind.Word, "AS")}
            For k As Integer = 0 To toks.Count - 1
                If k = intoAt OrElse k = intoAt + 1 Then Continue For
                r.Add(toks(k))
            Next
            Return r
        End Function

        ' ---------------------------------------------------------------- DDL

        ''' <summary>Jet column type text → the declared type kept in SQLite (MEMO gets text affinity as LONGTEXT).</summary>
        Public Shared Function MapDdlType(typeToks As List(Of JetTok)) As String
            Dim s As String = Join(typeToks)
            Dim u As String = s.ToUpperInvariant().Replace(" ", "")
            Select Case u
                Case "MEMO", "NOTE", "LONGCHAR"
                    Return "LONGTEXT"
                Case "TEXT", "STRING", "VARCHAR", "CHAR", "CHARACTER"
                    ' The declared size is kept only as part of the type text. SQLite stores
                    ' longer text without complaint, while Jet fails when the text is longer than
                    ' the field size.
                    Return "TEXT(255)"
            End Select
            Return s
        End Function

        Private Shared Function TranslateCreateTable(toks As List(Of JetTok)) As String
            ' CREATE TABLE t ;  → one placeholder column (SQLite needs one); dropped at the first ADD COLUMN.
            If toks.Count = 3 Then Return "CREATE TABLE " & toks(2).Text & " (" & PlaceholderColumn & " INTEGER)"
            Dim open As Integer = -1
            For k As Integer = 2 To toks.Count - 1
                If toks(k).IsOp("(") Then open = k : Exit For
            Next
            If open < 0 Then Return Join(toks)
            ' Split column definitions at depth-1 commas.
            Dim defs As New List(Of List(Of JetTok))
            Dim cur As New List(Of JetTok)
            Dim depth As Integer = 0
            Dim closeAt As Integer = toks.Count - 1
            For k As Integer = open + 1 To toks.Count - 1
                Dim t As JetTok = toks(k)
                If t.IsOp("(") Then depth += 1
                If t.IsOp(")") Then
                    If depth = 0 Then closeAt = k : Exit For
                    depth -= 1
                End If
                If t.IsOp(",") AndAlso depth = 0 Then
                    defs.Add(cur)
                    cur = New List(Of JetTok)
                Else
                    cur.Add(t)
                End If
            Next
            If cur.Count > 0 Then defs.Add(cur)
            Dim hasPk As Boolean = False
            For Each d As List(Of JetTok) In defs
                For Each t As JetTok In d
                    If t.IsWord("PRIMARY") Then hasPk = True
                Next
            Next
            Dim parts As New List(Of String)
            For Each d As List(Of JetTok) In defs
                parts.Add(ColumnDef(d, hasPk))
            Next
            Dim head As New List(Of JetTok)
            For k As Integer = 0 To open - 1
                head.Add(toks(k))
            Next
            Return Join(head) & " (" & String.Join(", ", parts) & ")"
        End Function

        ''' <summary>One column definition: name type [size] [NOT NULL] [CONSTRAINT x PRIMARY KEY …].</summary>
        Public Shared Function ColumnDef(d As List(Of JetTok), tableHasOtherPk As Boolean) As String
            If d.Count = 0 Then Return ""
            If d(0).IsWord("CONSTRAINT") OrElse d(0).IsWord("PRIMARY") OrElse d(0).IsWord("UNIQUE") OrElse d(0).IsWord("FOREIGN") Then Return Join(d)
            Dim name As JetTok = d(0)
            ' Type: words up to a constraint keyword, plus a (size).
            Dim k As Integer = 1
            Dim typeToks As New List(Of JetTok)
            While k < d.Count
                Dim t As JetTok = d(k)
                If t.IsWord("NOT") OrElse t.IsWord("NULL") OrElse t.IsWord("CONSTRAINT") OrElse t.IsWord("PRIMARY") OrElse t.IsWord("UNIQUE") OrElse t.IsWord("DEFAULT") OrElse t.IsWord("REFERENCES") OrElse t.IsWord("WITH") Then Exit While
                typeToks.Add(t)
                If t.IsOp("(") Then
                    k += 1
                    While k < d.Count
                        typeToks.Add(d(k))
                        If d(k).IsOp(")") Then Exit While
                        k += 1
                    End While
                End If
                k += 1
            End While
            Dim rest As New List(Of JetTok)
            Dim hasPrimary As Boolean = False
            While k < d.Count
                If d(k).IsWord("WITH") AndAlso k + 1 < d.Count AndAlso (d(k + 1).IsWord("COMPRESSION") OrElse d(k + 1).IsWord("COMP")) Then
                    k += 2
                    Continue While
                End If
                If d(k).IsWord("PRIMARY") Then hasPrimary = True
                rest.Add(d(k))
                k += 1
            End While
            Dim typeUpper As String = Join(typeToks).ToUpperInvariant()
            ' Jet's COUNTER(seed, increment) starts at the seed and steps by the increment. Only
            ' the word is looked at here, and SQLite's AUTOINCREMENT always numbers from 1 in
            ' steps of 1.
            Dim isCounter As Boolean = typeUpper.StartsWith("COUNTER") OrElse typeUpper.StartsWith("AUTOINCREMENT") OrElse typeUpper = "IDENTITY"
            If isCounter Then
                If hasPrimary Then
                    Return name.Text & " INTEGER " & Join(rest) & " AUTOINCREMENT"
                ElseIf Not tableHasOtherPk Then
                    Return name.Text & " INTEGER PRIMARY KEY AUTOINCREMENT " & Join(rest)
                Else
                    ' In a table whose primary key is another column, SQLite gives a plain INTEGER
                    ' column no value of its own, so rows left without a value hold NULL. Jet
                    ' numbers a COUNTER field on every insert, whatever the primary key.
                    Return name.Text & " INTEGER " & Join(rest)
                End If
            End If
            Dim mapped As String = MapDdlType(typeToks)
            Dim restText As String = Join(rest)
            ' SQLite's NOCASE folds only the ASCII letters A to Z. Jet also ignores case for
            ' accented and other non-ASCII letters, so such text compares with case here, and the
            ' same holds for the COLLATE NOCASE that comparisons get.
            If KindOf(mapped) = JetKind.Text AndAlso restText.IndexOf("COLLATE", StringComparison.OrdinalIgnoreCase) < 0 Then mapped &= " COLLATE NOCASE"
            Return (name.Text & " " & mapped & " " & restText).TrimEnd()
        End Function

        Private Shared Sub TranslateAlterTable(toks As List(Of JetTok), st As JetStatement)
            ' ALTER TABLE t ADD [COLUMN] def | DROP [COLUMN] c | ALTER [COLUMN] c type
            Dim table As JetTok = toks(2)
            st.AlterTable = table.Text
            Dim k As Integer = 3
            Dim verb As String = toks(k).Upper
            k += 1
            If k < toks.Count AndAlso toks(k).IsWord("COLUMN") Then k += 1
            Dim rest As New List(Of JetTok)
            For j As Integer = k To toks.Count - 1
                rest.Add(toks(j))
            Next
            Select Case verb
                Case "ADD"
                    If rest.Count > 0 AndAlso (rest(0).IsWord("CONSTRAINT") OrElse rest(0).IsWord("PRIMARY")) Then
                        st.NoOp = True ' indexes/keys added later: not kept by this stand-in
                        Return
                    End If
                    Dim typeUpper As String = If(rest.Count > 1, rest(1).Upper, "")
                    st.AlterColumn = If(rest.Count > 0, rest(0).Text, "")
                    If typeUpper = "COUNTER" OrElse typeUpper = "AUTOINCREMENT" Then
                        st.AlterAction = "ADDCOUNTER"
                    Else
                        st.AlterAction = "ADD"
                        st.Sql = "ALTER TABLE " & table.Text & " ADD COLUMN " & ColumnDef(rest, True)
                    End If
                Case "DROP"
                    If rest.Count > 0 AndAlso rest(0).IsWord("CONSTRAINT") Then
                        ' DROP CONSTRAINT does nothing in this stub, so the key or index stays in
                        ' place. Jet removes it.
                        st.NoOp = True
                        Return
                    End If
                    st.AlterAction = "DROPCOLUMN"
                    st.AlterColumn = If(rest.Count > 0, rest(0).Text, "")
                    st.Sql = "ALTER TABLE " & table.Text & " DROP COLUMN " & st.AlterColumn
                Case "ALTER"
                    st.AlterAction = "ALTERCOLUMN"
                    st.AlterColumn = If(rest.Count > 0, rest(0).Text, "")
                    Dim def As String = ColumnDef(rest, True)
                    st.AlterType = def.Substring(Math.Min(def.Length, st.AlterColumn.Length)).Trim()
                Case Else
                    st.Sql = Join(toks)
            End Select
        End Sub

    End Class

End Namespace
