' Stand-in for the Access database engine (ACE OLE DB 12.0), which can't be had off Windows, where
' Mono's System.Data.OleDb throws NotImplementedException. It holds only the OleDb classes and
' members that Form1 calls, is compiled into Search.exe on non-Windows machines only, and hands the
' work on to SQLite through Mono.Data.Sqlite. Search.mdb is then an SQLite file made from
' src/Search.sql. Of Access SQL it adds what Form1's queries need: + joins text, and LIKE matches
' % and _ without regard to case, Cyrillic included.

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Connection As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(AccessLike))
        End Sub

        ' Opens the file named by Data Source, with the path as Form1 builds it (a backslash
        ' before Search.mdb).
        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            Dim file As String = CStr(builder("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Connection = New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Connection.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Command As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Command = New SqliteCommand(sql.Replace("+", "||"), connection.Connection)
        End Sub

        ' The ? markers are bound by position, whatever name a value is added with.
        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection(Command)
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Command.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly command As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            Me.command = command
        End Sub

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqliteParameter
            Dim parameter As New SqliteParameter()
            parameter.Value = value
            command.Parameters.Add(parameter)
            Return parameter
        End Function
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, connection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using adapter As New SqliteDataAdapter(SelectCommand.Command)
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' x LIKE pattern, as Access matches it: % any text, _ one character, case ignored.
    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class AccessLike
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
            Dim pattern As String = "^" & Regex.Escape(CStr(args(0))).Replace("%", ".*").Replace("_", ".") & "$"
            Return If(Regex.IsMatch(CStr(args(1)), pattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline), 1, 0)
        End Function
    End Class
End Namespace
