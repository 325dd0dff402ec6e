' Stand-in for System.Data.OleDb with the Jet (Access) provider, which Mono does not have: the
' members the program calls, handing the SQL to SQLite through Mono.Data.Sqlite. Each command opens
' the file on its own and a reader holds its rows in memory, so a reader or connection left open
' never locks the file against a later write, as under Jet.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Public ReadOnly Property State As ConnectionState
        Friend DataSource As String

        ' The Data Source of a Jet connection string, quoted or not, as a path of this machine.
        Friend Shared Function DataSourceOf(ByVal connectionString As String) As String
            Return Regex.Match(connectionString, "Data Source\s*=\s*'?([^;']*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim.Replace("\", "/")
        End Function

        Public Sub Open()
            DataSource = DataSourceOf(ConnectionString)
            If Not IO.File.Exists(DataSource) Then Throw New IO.FileNotFoundException("Could not find file '" & DataSource & "'.")
            _State = ConnectionState.Open
        End Sub

        Public Sub Close()
            _State = ConnectionState.Closed
        End Sub

        Public Sub Dispose()
            Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    ' Bound by position to the "?" marks; the names only serve to find a parameter again.
    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            Return AddWithValue(name, Nothing)
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Add(New OleDbParameter With {.ParameterName = name, .Value = value})
            Return Item(Count - 1)
        End Function

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As OleDbParameter
            Get
                Return Find(Function(p) p.ParameterName = name)
            End Get
        End Property
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public Property CommandTimeout As Integer = 30
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Private Function Run(Of T)(ByVal execute As Func(Of SqliteCommand, T)) As T
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is not open.")
            Using con As New SqliteConnection("Data Source=" & Connection.DataSource & ";Default Timeout=" & CommandTimeout), cmd As SqliteCommand = con.CreateCommand()
                con.Open()
                ' A Jet parameter query called by name: SQLite views take no parameters, so the
                ' database keeps its SQL in Parameter_Queries.
                Dim saved As Match = Regex.Match(CommandText, "^\s*SELECT \* FROM (\w+)\s*$", RegexOptions.IgnoreCase)
                If saved.Success And Parameters.Count > 0 Then
                    cmd.CommandText = "SELECT Query_Sql FROM Parameter_Queries WHERE Query_Name = ?"
                    cmd.Parameters.Add(New SqliteParameter With {.Value = saved.Groups(1).Value})
                    cmd.CommandText = "SELECT * FROM (" & cmd.ExecuteScalar().ToString & ")"
                    cmd.Parameters.Clear()
                Else
                    cmd.CommandText = CommandText
                End If
                For Each p As OleDbParameter In Parameters
                    cmd.Parameters.Add(New SqliteParameter With {.Value = p.Value})
                Next
                Return execute(cmd)
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return Run(Function(cmd) New OleDbDataReader(cmd.ExecuteReader()))
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Run(Function(cmd) cmd.ExecuteNonQuery())
        End Function

        Public Function ExecuteScalar() As Object
            Return Run(Function(cmd) cmd.ExecuteScalar())
        End Function

        Public Sub Dispose()
        End Sub
    End Class

    ' All rows are read when the command runs; columns are found by name whatever their case.
    Public Class OleDbDataReader
        Private ReadOnly names As New List(Of String)
        Private ReadOnly rows As New List(Of Object())
        Private position As Integer = -1

        Friend Sub New(ByVal reader As SqliteDataReader)
            For i As Integer = 0 To reader.FieldCount - 1
                names.Add(reader.GetName(i))
            Next
            While reader.Read()
                Dim values(reader.FieldCount - 1) As Object
                reader.GetValues(values)
                rows.Add(values)
            End While
            reader.Close()
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return rows.Count > 0
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return names.Count
            End Get
        End Property

        Public Function GetName(ByVal ordinal As Integer) As String
            Return names(ordinal)
        End Function

        Public Function Read() As Boolean
            position += 1
            Return position < rows.Count
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim ordinal As Integer = names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                If ordinal < 0 Then Throw New IndexOutOfRangeException(name)
                Return rows(position)(ordinal)
            End Get
        End Property

        Public Sub Close()
        End Sub
    End Class

End Namespace
