' Stand-in for SQL Server Compact (System.Data.SqlServerCe), the handheld's local database.
' That library is Windows-only and can't be had here, so this file replaces it with a small
' working stand-in over SQLite, through Mono's ADO.NET provider Mono.Data.Sqlite. It has only
' the members the program calls. It takes the SQL Server Compact dialect that the program and
' the office system's import file use, translates it for SQLite, and gives values back typed
' as SQL Server Compact gives them (NUMERIC(p,s) as Decimal with s decimals, DATETIME as Date,
' INT as Integer).

Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Data.Common
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Public Property ConnectionString As String = ""
        Friend Db As SqliteConnection
        ' Declared column types per table, read from SQLite when first needed and dropped on DDL.
        Private ReadOnly declared As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)

        Public Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = SqlCeEngine.FileOf(ConnectionString)
            If Not IO.File.Exists(file) Then
                Throw New SqlCeException("The database file cannot be found. Check the path to the database. [ Data Source = " & file & " ]")
            End If
            Dim c As New SqliteConnection("Data Source=" & file)
            Try
                c.Open()
                ' The import runs one statement per line, each its own transaction; skipping the
                ' sync to disk after each keeps it fast.
                Using p As SqliteCommand = c.CreateCommand()
                    p.CommandText = "PRAGMA synchronous=OFF"
                    p.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                c.Dispose()
                Throw New SqlCeException(ex.Message, ex)
            End Try
            Db = c
        End Sub

        Public Sub Close()
            If Db Is Nothing Then Return
            Db.Dispose()
            Db = Nothing
            declared.Clear()
        End Sub

        Friend Sub ForgetTypes()
            declared.Clear()
        End Sub

        ' The declared type of table.column, "" when unknown.
        Friend Function ColumnType(table As String, column As String) As String
            Dim cols As Dictionary(Of String, String) = Nothing
            If Not declared.TryGetValue(table, cols) Then
                cols = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Using p As SqliteCommand = Db.CreateCommand()
                    p.CommandText = "PRAGMA table_info(""" & table.Replace("""", """""") & """)"
                    Using r As SqliteDataReader = p.ExecuteReader()
                        While r.Read()
                            cols(Convert.ToString(r("name"), CultureInfo.InvariantCulture)) = Convert.ToString(r("type"), CultureInfo.InvariantCulture)
                        End While
                    End Using
                End Using
                declared(table) = cols
            End If
            Dim t As String = Nothing
            Return If(cols.TryGetValue(column, t), t, "")
        End Function
    End Class

    Public Class SqlCeEngine
        Public Property LocalConnectionString As String = ""

        ' Makes the empty database file; an empty file is an empty SQLite database.
        Public Sub CreateDatabase()
            Dim file As String = FileOf(LocalConnectionString)
            If IO.File.Exists(file) Then Throw New SqlCeException("The database file already exists. [ File name = " & file & " ]")
            Try
                IO.File.Create(file).Dispose()
            Catch ex As Exception
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Sub

        ' The file named by "Data Source=...". The program builds it as AppPath & "\WELVINIX.sdf",
        ' so backslashes become slashes: the file File.Exists sees under MONO_IOMAP=all.
        Friend Shared Function FileOf(connectionString As String) As String
            Dim m As Match = Regex.Match(If(connectionString, ""), "Data\s*Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase)
            Return m.Groups(1).Value.Trim().Trim(""""c).Replace("\"c, "/"c)
        End Function
    End Class

    Public Class SqlCeParameter
        Public Property ParameterName As String = ""
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(parameterName As String, value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Private ReadOnly items As New List(Of SqlCeParameter)

        Public Function Add(value As SqlCeParameter) As SqlCeParameter
            items.Add(value)
            Return value
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As SqlCeParameter
            Return Add(New SqlCeParameter(parameterName, value))
        End Function

        Public Sub Clear()
            items.Clear()
        End Sub

        Friend Function Find(name As String) As SqlCeParameter
            For Each p As SqlCeParameter In items
                If String.Equals(If(p.ParameterName, "").TrimStart("@"c), name.TrimStart("@"c), StringComparison.OrdinalIgnoreCase) Then Return p
            Next
            Return Nothing
        End Function
    End Class

    ' Each execution makes a fresh SQLite command and reads a result whole, so the program may
    ' change CommandText while readers from this command are open, and keep several readers open
    ' on one connection.
    Public Class SqlCeCommand
        Public Property CommandText As String = ""
        Public Property Connection As SqlCeConnection
        Public ReadOnly Property Parameters As New SqlCeParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As SqlCeConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = Prepare()
                Try
                    Return c.ExecuteNonQuery()
                Catch ex As Exception
                    Throw New SqlCeException(ex.Message, ex)
                Finally
                    If Regex.IsMatch(If(CommandText, ""), "^\s*(CREATE|DROP|ALTER)\b", RegexOptions.IgnoreCase) Then Connection.ForgetTypes()
                End Try
            End Using
        End Function

        Public Function ExecuteReader() As SqlCeDataReader
            Using c As SqliteCommand = Prepare()
                Try
                    Using r As SqliteDataReader = c.ExecuteReader()
                        Return New SqlCeDataReader(r)
                    End Using
                Catch ex As Exception
                    Throw New SqlCeException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Sub Dispose()
        End Sub

        ' Translates the text and binds the @names it uses; other parameters in the collection
        ' are left alone.
        Private Function Prepare() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Db Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim used As New List(Of String)
            Dim sql As String = SqlCeDialect.Translate(If(CommandText, ""), used)
            Dim table As String = Nothing
            Dim targets As Dictionary(Of String, String) = SqlCeDialect.Targets(If(CommandText, ""), table)
            Dim c As SqliteCommand = Connection.Db.CreateCommand()
            c.CommandText = sql
            For Each name As String In used
                Dim p As SqlCeParameter = Parameters.Find(name)
                If p Is Nothing Then
                    c.Dispose()
                    Throw New SqlCeException("The parameter " & name & " was not supplied a value.")
                End If
                Dim column As String = Nothing
                Dim type As String = If(targets.TryGetValue(name, column), Connection.ColumnType(table, column), "")
                c.Parameters.Add(New SqliteParameter(name, SqlCeDialect.ToStored(p.Value, type)))
            Next
            Return c
        End Function
    End Class

    Public Class SqlCeDataReader
        Private ReadOnly names As String()
        Private ReadOnly types As String()
        Friend ReadOnly Rows As New List(Of Object())
        Private current As Integer = -1
        Private closed As Boolean

        Friend Sub New(r As SqliteDataReader)
            ReDim names(r.FieldCount - 1)
            ReDim types(r.FieldCount - 1)
            For i As Integer = 0 To r.FieldCount - 1
                names(i) = r.GetName(i)
                types(i) = If(r.GetDataTypeName(i), "")
            Next
            While r.Read()
                Dim row(r.FieldCount - 1) As Object
                For i As Integer = 0 To r.FieldCount - 1
                    row(i) = SqlCeDialect.FromStored(Raw(r, i), types(i))
                Next
                Rows.Add(row)
            End While
        End Sub

        ' Mono's reader turns values by the declared type; a text it can't take is read as text.
        Private Shared Function Raw(r As SqliteDataReader, i As Integer) As Object
            If r.IsDBNull(i) Then Return DBNull.Value
            Try
                Return r.GetValue(i)
            Catch ex As Exception
                Return r.GetString(i)
            End Try
        End Function

        Public Function Read() As Boolean
            If closed Then Throw New InvalidOperationException("The reader is closed.")
            If current < Rows.Count Then current += 1
            Return current < Rows.Count
        End Function

        Public Sub Close()
            closed = True
        End Sub

        Public ReadOnly Property FieldCount As Integer
            Get
                Return names.Length
            End Get
        End Property

        Public Function GetName(ordinal As Integer) As String
            Return names(ordinal)
        End Function

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                If closed OrElse current < 0 OrElse current >= Rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
                Return Rows(current)(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                For i As Integer = 0 To names.Length - 1
                    If String.Equals(names(i), name, StringComparison.OrdinalIgnoreCase) Then Return Item(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        ' The .NET type of a column: that of its values, or of its declared type when all are NULL.
        Friend Function ColumnType(ordinal As Integer) As Type
            Dim found As Type = Nothing
            For Each row As Object() In Rows
                If TypeOf row(ordinal) Is DBNull Then Continue For
                If found Is Nothing Then
                    found = row(ordinal).GetType()
                ElseIf found IsNot row(ordinal).GetType() Then
                    Return GetType(Object)
                End If
            Next
            Return If(found, SqlCeDialect.TypeOfDeclared(types(ordinal)))
        End Function
    End Class

    Public Class SqlCeDataAdapter
        Public Property SelectCommand As SqlCeCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As SqlCeCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Function Fill(dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Dim t As DataTable = If(dataSet.Tables.Contains(srcTable), dataSet.Tables(srcTable), dataSet.Tables.Add(srcTable))
            Return Fill(t)
        End Function

        ' Adds the result's rows to the table, adding the columns it lacks.
        Public Function Fill(dataTable As DataTable) As Integer
            Dim r As SqlCeDataReader = SelectCommand.ExecuteReader()
            Dim cols(r.FieldCount - 1) As DataColumn
            Dim taken As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 0 To r.FieldCount - 1
                Dim name As String = r.GetName(i)
                If name = "" Then name = "Column" & (i + 1).ToString(CultureInfo.InvariantCulture)
                Dim unique As String = name
                Dim n As Integer = 0
                While taken.Contains(unique)
                    n += 1
                    unique = name & n.ToString(CultureInfo.InvariantCulture)
                End While
                taken.Add(unique)
                cols(i) = If(dataTable.Columns.Contains(unique), dataTable.Columns(unique), dataTable.Columns.Add(unique, r.ColumnType(i)))
            Next
            dataTable.BeginLoadData()
            For Each values As Object() In r.Rows
                Dim row As DataRow = dataTable.NewRow()
                For i As Integer = 0 To cols.Length - 1
                    row(cols(i)) = values(i)
                Next
                dataTable.Rows.Add(row)
            Next
            dataTable.EndLoadData()
            r.Close()
            Return r.Rows.Count
        End Function
    End Class

    Public Class SqlCeException
        Inherits DbException

        Public ReadOnly Property Errors As SqlCeErrorCollection

        ' Mono's messages begin "SQLite error" on a line of their own; the second line says what.
        Friend Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message.Substring(If(TypeOf inner Is SqliteException, message.IndexOf(vbLf) + 1, 0)), inner)
            Errors = New SqlCeErrorCollection(New List(Of SqlCeError) From {New SqlCeError(Me.Message)})
        End Sub
    End Class

    Public Class SqlCeErrorCollection
        Inherits ReadOnlyCollection(Of SqlCeError)

        Friend Sub New(list As IList(Of SqlCeError))
            MyBase.New(list)
        End Sub
    End Class

    Public Class SqlCeError
        Public ReadOnly Property Message As String

        Friend Sub New(message As String)
            Me.Message = message
        End Sub
    End Class

    ' SQL Server Compact's dialect as the program uses it, turned into SQLite's, and values
    ' turned between the two.
    Friend Module SqlCeDialect
        Private Const Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
        Private ReadOnly ConvertDate As New Regex("\bCONVERT\s*\(\s*N?(?:VAR)?CHAR\s*\(\s*\d+\s*\)\s*,\s*([^,()]+?)\s*,\s*(103|3)\s*\)", Opt)
        Private ReadOnly TextType As New Regex("^\s*(?:N?VARCHAR|N?CHAR|NTEXT|TEXT)\b(?:\s*\(\s*(?:\d+|MAX)\s*\))?", Opt)
        Private ReadOnly NumericType As New Regex("^\s*(?:NUMERIC|DECIMAL)\b\s*(?:\(\s*\d+\s*(?:,\s*(\d+)\s*)?\))?", Opt)
        Private ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture
        Private ReadOnly IsoFormats As String() = {"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm", "yyyy-MM-dd"}
        ' SQLite's tables, shown as INFORMATION_SCHEMA.TABLES is; names compare case-insensitively.
        Private Const TablesView As String = "(SELECT name COLLATE NOCASE AS TABLE_NAME, 'TABLE' AS TABLE_TYPE FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite!_%' ESCAPE '!')"

        ' The SQLite text for a statement; the @names it uses are added to used.
        Function Translate(sql As String, used As List(Of String)) As String
            If Regex.IsMatch(sql, "^\s*CREATE\s+TABLE\b", Opt) Then sql = CreateTable(sql)
            Dim ddl As Boolean = Regex.IsMatch(sql, "^\s*(CREATE|ALTER)\b", Opt)
            Dim out As New StringBuilder()
            Dim code As New StringBuilder()
            Dim i As Integer = 0
            While i < sql.Length
                Dim ch As Char = sql(i)
                If ch = "'"c OrElse ch = """"c OrElse ch = "["c Then
                    ' A quoted string, name or [name] is copied as it is.
                    out.Append(Rewrite(code.ToString(), ddl))
                    code.Clear()
                    Dim close As Char = If(ch = "["c, "]"c, ch)
                    Dim j As Integer = i + 1
                    While j < sql.Length
                        If sql(j) = close Then
                            If close <> "]"c AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = close Then
                                j += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        j += 1
                    End While
                    j = Math.Min(j, sql.Length - 1)
                    out.Append(sql, i, j - i + 1)
                    i = j + 1
                ElseIf ch = "+"c AndAlso NextToString(sql, i) Then
                    code.Append("||")
                    i += 1
                ElseIf (ch = "N"c OrElse ch = "n"c) AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "'"c AndAlso (i = 0 OrElse Not IsWordChar(sql(i - 1))) Then
                    i += 1
                ElseIf ch = "@"c Then
                    Dim m As Match = Regex.Match(sql.Substring(i), "^@\w+")
                    If m.Success AndAlso Not used.Exists(Function(u) String.Equals(u, m.Value, StringComparison.OrdinalIgnoreCase)) Then used.Add(m.Value)
                    Dim n As Integer = Math.Max(m.Length, 1)
                    code.Append(sql, i, n)
                    i += n
                Else
                    code.Append(ch)
                    i += 1
                End If
            End While
            out.Append(Rewrite(code.ToString(), ddl))
            Return out.ToString()
        End Function

        Private Function IsWordChar(c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c OrElse c = "$"c
        End Function

        ' A + joins strings when a string stands right before or after it: a quoted string, or
        ' a call of a function that gives a string, as in '1.'+NCHAR(13)+NCHAR(10)+'2.'.
        Private ReadOnly StringFunctions As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {"NCHAR", "CHAR", "RTRIM", "LTRIM", "SUBSTRING", "UPPER", "LOWER", "REPLACE"}

        Private Function NextToString(sql As String, plus As Integer) As Boolean
            Dim j As Integer = plus - 1
            While j >= 0 AndAlso Char.IsWhiteSpace(sql(j))
                j -= 1
            End While
            If j >= 0 AndAlso sql(j) = "'"c Then Return True
            If j >= 0 AndAlso sql(j) = ")"c Then
                Dim depth As Integer = 0
                While j >= 0
                    If sql(j) = ")"c Then depth += 1
                    If sql(j) = "("c Then depth -= 1
                    If depth = 0 Then Exit While
                    j -= 1
                End While
                j -= 1
                While j >= 0 AndAlso Char.IsWhiteSpace(sql(j))
                    j -= 1
                End While
                Dim e As Integer = j
                While j >= 0 AndAlso IsWordChar(sql(j))
                    j -= 1
                End While
                If e > j AndAlso StringFunctions.Contains(sql.Substring(j + 1, e - j)) Then Return True
            End If
            j = plus + 1
            While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j))
                j += 1
            End While
            If j < sql.Length AndAlso sql(j) = "'"c Then Return True
            If j + 1 < sql.Length AndAlso (sql(j) = "N"c OrElse sql(j) = "n"c) AndAlso sql(j + 1) = "'"c Then Return True
            Dim m As Match = Regex.Match(sql.Substring(j), "^(\w+)\s*\(")
            Return m.Success AndAlso StringFunctions.Contains(m.Groups(1).Value)
        End Function

        ' Functions and names outside quotes; in CREATE and ALTER, NCHAR(n) is a type.
        Private Function Rewrite(code As String, ddl As Boolean) As String
            If code.Length = 0 Then Return code
            code = ConvertDate.Replace(code, Function(m As Match) If(m.Groups(2).Value = "3",
                "(strftime('%d/%m/', " & m.Groups(1).Value & ") || substr(strftime('%Y', " & m.Groups(1).Value & "), 3))",
                "strftime('%d/%m/%Y', " & m.Groups(1).Value & ")"))
            code = Regex.Replace(code, "\bGETDATE\s*\(\s*\)", "(datetime('now', 'localtime'))", Opt)
            code = Regex.Replace(code, "\bSUBSTRING\s*\(", "substr(", Opt)
            If Not ddl Then code = Regex.Replace(code, "\bN?CHAR\s*\(", "char(", Opt)
            code = Regex.Replace(code, "\bINFORMATION_SCHEMA\s*\.\s*TABLES\b", TablesView, Opt)
            Return code
        End Function

        ' CREATE TABLE: an IDENTITY column numbers the rows, text columns compare as SQL Server
        ' Compact does, without regard to case. Other types are kept, so SQLite keeps them as the
        ' declared types that tell how to read the values back.
        Private Function CreateTable(sql As String) As String
            Dim open As Integer = sql.IndexOf("("c)
            Dim close As Integer = sql.LastIndexOf(")"c)
            If open < 0 OrElse close < open Then Return sql
            Dim items As List(Of String) = SplitTop(sql.Substring(open + 1, close - open - 1))
            Dim identity As Boolean = items.Exists(Function(c) Regex.IsMatch(c, "^\s*\S+\s+\w+\b.*\bIDENTITY\b", Opt))
            Dim cols As New List(Of String)
            For Each item As String In items
                Dim t As String = item.Trim()
                Dim m As Match = Regex.Match(t, "^(\S+)\s+(.*)$", Opt)
                If Regex.IsMatch(t, "^(CONSTRAINT\s+\S+\s+)?PRIMARY\s+KEY\b", Opt) Then
                    ' The IDENTITY column is the key now; another key stays unique.
                    cols.Add(If(identity, Regex.Replace(t, "PRIMARY\s+KEY", "UNIQUE", Opt), t))
                ElseIf Not m.Success OrElse Regex.IsMatch(t, "^(CONSTRAINT|UNIQUE|FOREIGN|CHECK)\b", Opt) Then
                    cols.Add(t)
                ElseIf Regex.IsMatch(m.Groups(2).Value, "\bIDENTITY\b", Opt) Then
                    cols.Add(m.Groups(1).Value & " INTEGER PRIMARY KEY AUTOINCREMENT")
                Else
                    Dim rest As String = m.Groups(2).Value
                    If identity Then rest = Regex.Replace(rest, "\bPRIMARY\s+KEY\b", "UNIQUE", Opt)
                    If Not Regex.IsMatch(rest, "\bCOLLATE\b", Opt) Then rest = TextType.Replace(rest, "$0 COLLATE NOCASE", 1)
                    cols.Add(m.Groups(1).Value & " " & rest)
                End If
            Next
            Return sql.Substring(0, open + 1) & String.Join(", ", cols) & sql.Substring(close)
        End Function

        ' Splits on the commas outside parentheses and quotes.
        Private Function SplitTop(s As String) As List(Of String)
            Dim parts As New List(Of String)
            Dim depth As Integer = 0
            Dim quote As Char = Nothing
            Dim start As Integer = 0
            For i As Integer = 0 To s.Length - 1
                Dim c As Char = s(i)
                If quote <> Nothing Then
                    If c = quote Then quote = Nothing
                ElseIf c = "'"c OrElse c = """"c Then
                    quote = c
                ElseIf c = "("c Then
                    depth += 1
                ElseIf c = ")"c Then
                    depth -= 1
                ElseIf c = ","c AndAlso depth = 0 Then
                    parts.Add(s.Substring(start, i - start))
                    start = i + 1
                End If
            Next
            parts.Add(s.Substring(start))
            Return parts
        End Function

        ' The column each @name is written to, in INSERT INTO t (cols) VALUES (...) and in
        ' UPDATE t SET col=@name; table gets t.
        Function Targets(sql As String, ByRef table As String) As Dictionary(Of String, String)
            Dim map As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim m As Match = Regex.Match(sql, "^\s*INSERT\s+INTO\s+([^\s(]+)\s*\((.*?)\)\s*VALUES\s*\((.*)\)\s*;?\s*$", Opt)
            If m.Success Then
                table = Bare(m.Groups(1).Value)
                Dim cols As List(Of String) = SplitTop(m.Groups(2).Value)
                Dim vals As List(Of String) = SplitTop(m.Groups(3).Value)
                For k As Integer = 0 To Math.Min(cols.Count, vals.Count) - 1
                    If Regex.IsMatch(vals(k), "^\s*@\w+\s*$") Then map(vals(k).Trim()) = Bare(cols(k))
                Next
                Return map
            End If
            m = Regex.Match(sql, "^\s*UPDATE\s+(\S+)\s+SET\s+(.*?)(\s+WHERE\s.*)?$", Opt)
            If m.Success Then
                table = Bare(m.Groups(1).Value)
                For Each a As String In SplitTop(m.Groups(2).Value)
                    Dim am As Match = Regex.Match(a, "^\s*([^\s=]+)\s*=\s*(@\w+)\s*$")
                    If am.Success Then map(am.Groups(2).Value) = Bare(am.Groups(1).Value)
                Next
            End If
            Return map
        End Function

        Private Function Bare(name As String) As String
            name = name.Trim()
            name = name.Substring(name.LastIndexOf("."c) + 1)
            Return name.Trim("["c, "]"c, """"c)
        End Function

        Private Function IsDateType(type As String) As Boolean
            Return Regex.IsMatch(type, "^\s*(SMALL)?DATE", Opt)
        End Function

        Private Function IsNumberType(type As String) As Boolean
            Return Regex.IsMatch(type, "^\s*(NUMERIC|DECIMAL|INT|INTEGER|BIGINT|SMALLINT|TINYINT|FLOAT|REAL|MONEY|BIT)\b", Opt)
        End Function

        Private Function TryDate(s As String, ByRef d As Date) As Boolean
            Return Date.TryParseExact(s.Trim(), IsoFormats, Invariant, DateTimeStyles.None, d) OrElse
                Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d)
        End Function

        Private Function Iso(d As Date) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", Invariant)
        End Function

        ' A parameter value as SQLite stores it; columnType is that of the column it is written to.
        ' Dates are ISO text; a text written to a DATETIME column that reads as a date in the
        ' current culture is stored as ISO text too, and one written to a number column that reads
        ' as a number only in the current culture ("3,5") as that number.
        Function ToStored(value As Object, columnType As String) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return DBNull.Value
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.DateTime
                    Return Iso(DirectCast(value, Date))
                Case TypeCode.Boolean
                    Return If(DirectCast(value, Boolean), 1L, 0L)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64
                    Return Convert.ToInt64(value, Invariant)
                Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal, TypeCode.UInt64
                    Return Convert.ToDouble(value, Invariant)
                Case TypeCode.String
                    Dim s As String = DirectCast(value, String)
                    Dim d As Date
                    If IsDateType(columnType) AndAlso TryDate(s, d) Then Return Iso(d)
                    Dim x As Double
                    If IsNumberType(columnType) AndAlso Not Double.TryParse(s, NumberStyles.Float, Invariant, x) AndAlso
                        Double.TryParse(s, NumberStyles.Float, CultureInfo.CurrentCulture, x) Then Return x
                    Return s
                Case Else
                    Return Convert.ToString(value, Invariant)
            End Select
        End Function

        ' A stored value as SQL Server Compact gives it, by the column's declared type ("" for an
        ' expression): NUMERIC(p,s) as Decimal with exactly s decimals, DATETIME as Date, INT and
        ' whole numbers of expressions such as COUNT(*) as Integer.
        Function FromStored(v As Object, declaredType As String) As Object
            If TypeOf v Is DBNull Then Return v
            Dim m As Match = NumericType.Match(declaredType)
            If m.Success Then
                Dim scale As Integer = If(m.Groups(1).Success, Math.Min(CInt(m.Groups(1).Value), 28), 0)
                Dim d As Decimal
                If TypeOf v Is String Then
                    If Not Decimal.TryParse(DirectCast(v, String), NumberStyles.Float, Invariant, d) Then Return v
                Else
                    d = Convert.ToDecimal(v, Invariant)
                End If
                ' Adding a zero with s decimals gives the sum s decimals.
                Return Decimal.Round(d, scale, MidpointRounding.AwayFromZero) + New Decimal(0, 0, 0, False, CByte(scale))
            End If
            If IsDateType(declaredType) Then
                Dim d As Date
                If TypeOf v Is String AndAlso TryDate(DirectCast(v, String), d) Then Return d
                Return v
            End If
            If TypeOf v Is Long AndAlso (declaredType.Trim() = "" OrElse Regex.IsMatch(declaredType, "^\s*INT", Opt)) Then
                Dim n As Long = DirectCast(v, Long)
                If n >= Integer.MinValue AndAlso n <= Integer.MaxValue Then Return CInt(n)
            End If
            Return v
        End Function

        ' The .NET type for a declared type, for a column that holds only NULLs.
        Function TypeOfDeclared(declaredType As String) As Type
            If NumericType.IsMatch(declaredType) Then Return GetType(Decimal)
            If IsDateType(declaredType) Then Return GetType(Date)
            If Regex.IsMatch(declaredType, "^\s*INT", Opt) Then Return GetType(Integer)
            If Regex.IsMatch(declaredType, "^\s*(FLOAT|REAL)", Opt) Then Return GetType(Double)
            Return GetType(String)
        End Function
    End Module

End Namespace
