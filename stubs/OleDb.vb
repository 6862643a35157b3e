' Stand-in for System.Data.OleDb with Jet's OLE DB provider, which can't be had here: only the
' classes and members the program calls, handing the work on to SQLite (Mono.Data.Sqlite). The
' Data Source of the Jet connection string names the SQLite file; Jet's password and its other
' options are ignored. JetSql turns the Jet SQL that the program sends into SQLite's.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private mstrConnectionString As String
        Friend Sqlite As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetFormat))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return mstrConnectionString
            End Get
            Set(ByVal value As String)
                mstrConnectionString = value
                Sqlite = New SqliteConnection("Data Source=" & DataSource(value) & ";FailIfMissing=True")
            End Set
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        ' The file named by a Jet connection string, its backslashes turned into this system's
        ' separator.
        Friend Shared Function DataSource(ByVal connectionString As String) As String
            Dim m As Match = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
            Return m.Groups(1).Value.Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function
    End Class

    Public Class OleDbCommand
        Private mCommand As New SqliteCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection

        Public ReadOnly Property Parameters() As SqliteParameterCollection
            Get
                Return mCommand.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Prepared().ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepared().ExecuteReader())
        End Function

        ' The SQLite command for the current text and connection, with the Jet SQL translated.
        Friend Function Prepared() As SqliteCommand
            mCommand.Connection = Connection.Sqlite
            mCommand.CommandText = JetSql.Translate(CommandText, Connection.Sqlite)
            Return mCommand
        End Function
    End Class

    Public Class OleDbDataReader
        Private mReader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            mReader = reader
        End Sub

        Public Function Read() As Boolean
            Return mReader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mReader(name)
            End Get
        End Property

        Public Sub Close()
            mReader.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend HasBuilder As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Property SelectCommand As OleDbCommand

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Adapter().Fill(dataTable)
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter().Fill(dataSet, srcTable)
        End Function

        ' Like Jet's command builder, the commands are made from the select; they find a row by
        ' its key alone.
        Public Function Update(ByVal dataTable As DataTable) As Integer
            Dim da As SqliteDataAdapter = Adapter()
            If HasBuilder Then
                Dim cb As New SqliteCommandBuilder(da)
                cb.ConflictOption = ConflictOption.OverwriteChanges
            End If
            Return da.Update(dataTable)
        End Function

        Private Function Adapter() As SqliteDataAdapter
            Return New SqliteDataAdapter(SelectCommand.Prepared())
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Public Sub New(ByVal adapter As OleDbDataAdapter)
            adapter.HasBuilder = True
        End Sub
    End Class

    ' Access's Format(value, pattern) for the date patterns the program's SQL uses ('m/d/yyyy',
    ' 'mm/dd/yyyy'); it takes the place of SQLite's own format(), which is printf.
    <SqliteFunction(Name:="format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetFormat
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return DBNull.Value
            Dim dt As Date = JetSql.ParseDate(args(0).ToString, CultureInfo.InvariantCulture)
            Return dt.ToString(args(1).ToString.Replace("m", "M"), CultureInfo.InvariantCulture)
        End Function
    End Class

    ' Jet SQL as the program writes it, turned into SQLite SQL. Text inside quotes is never
    ' rewritten: literals are set aside first and put back at the end.
    Friend Module JetSql
        Private Const Mark As Char = ChrW(1)
        Private ReadOnly Literal As New Regex("'(?:[^']|'')*'|#[^#]*#")
        Private ReadOnly Operand As String = "(?:" & Mark & "\d+" & Mark & "|\[[^\]]+\]|[\w.]+)"

        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

        Friend Function Translate(ByVal sql As String, ByVal cnn As SqliteConnection) As String
            Dim literals As New List(Of String)
            sql = Literal.Replace(sql, Function(m As Match)
                                          Dim s As String = m.Value
                                          ' #date# is month-first text, whatever the locale
                                          If s.StartsWith("#") Then s = "'" & ParseDate(s.Trim("#"c), CultureInfo.InvariantCulture).ToString(DateFormat) & "'"
                                          literals.Add(s)
                                          Return Mark & (literals.Count - 1) & Mark
                                      End Function)

            sql = Regex.Replace(sql, "\bDELETE\s+\*\s+FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)

            Dim top As Match = Regex.Match(sql, "^\s*SELECT\s+TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)
            If top.Success Then sql = "SELECT " & sql.Substring(top.Length) & " LIMIT " & top.Groups(1).Value

            ' Jet's & joins text and takes Null as ""
            sql = Regex.Replace(sql, Operand & "(?:\s*&\s*" & Operand & ")+",
                                Function(m As Match) "(" & Regex.Replace(m.Value, Operand, "IFNULL($0,'')").Replace("&", "||") & ")")

            ' Jet matches the columns of INSERT INTO X SELECT * FROM Y by name
            Dim ins As Match = Regex.Match(sql, "^\s*INSERT\s+INTO\s+\[?(\w+)\]?\s+SELECT\s+\*\s+FROM\s+\[?(\w+)\]?", RegexOptions.IgnoreCase)
            If ins.Success Then
                Dim target As Dictionary(Of String, String) = Columns(cnn, ins.Groups(1).Value)
                Dim names As New List(Of String)
                For Each col As String In Columns(cnn, ins.Groups(2).Value).Keys
                    If Not target.ContainsKey(col) Then Throw New InvalidOperationException("The INSERT INTO statement contains the following unknown field name: '" & col & "'.")
                    names.Add("[" & col & "]")
                Next
                Dim list As String = String.Join(", ", names)
                sql = "INSERT INTO [" & ins.Groups(1).Value & "] (" & list & ") SELECT " & list & " FROM [" & ins.Groups(2).Value & "]" & sql.Substring(ins.Length)
            End If

            ' Jet reads date text set into a Date/Time column in the machine's own date format
            Dim upd As Match = Regex.Match(sql, "^\s*UPDATE\s+\[?(\w+)\]?", RegexOptions.IgnoreCase)
            If upd.Success Then
                Dim types As Dictionary(Of String, String) = Columns(cnn, upd.Groups(1).Value)
                For Each m As Match In Regex.Matches(sql, "\[?(\w+)\]?\s*=\s*" & Mark & "(\d+)" & Mark)
                    Dim type As String = Nothing
                    If types.TryGetValue(m.Groups(1).Value, type) AndAlso type = "DATETIME" Then
                        Dim i As Integer = CInt(m.Groups(2).Value)
                        Dim text As String = literals(i).Substring(1, literals(i).Length - 2)
                        literals(i) = "'" & ParseDate(text, CultureInfo.CurrentCulture).ToString(DateFormat) & "'"
                    End If
                Next
            End If

            Return Regex.Replace(sql, Mark & "(\d+)" & Mark, Function(m As Match) literals(CInt(m.Groups(1).Value)))
        End Function

        ' Stored dates are SQLite's own text; other text is read in the given culture.
        Friend Function ParseDate(ByVal text As String, ByVal culture As CultureInfo) As Date
            Dim dt As Date
            If Date.TryParseExact(text, {DateFormat, DateFormat & ".FFFFFFF"}, CultureInfo.InvariantCulture, DateTimeStyles.None, dt) Then Return dt
            If Date.TryParse(text, culture, DateTimeStyles.None, dt) Then Return dt
            Throw New InvalidCastException("Data type mismatch in criteria expression.")
        End Function

        ' Column name to declared type, in the table's order.
        Private Function Columns(ByVal cnn As SqliteConnection, ByVal table As String) As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Using cmd As New SqliteCommand("PRAGMA table_info([" & table & "])", cnn)
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    While rd.Read()
                        result.Add(rd("name").ToString, rd("type").ToString.ToUpperInvariant)
                    End While
                End Using
            End Using
            Return result
        End Function
    End Module

End Namespace
