' Stand-in for the Windows OLE DB provider, which Mono does not have (its OleDbConnection throws
' "OleDb is not implemented"). It holds only the members the program calls and hands each call on
' to SQLite through Mono.Data.Sqlite: the connection string's Data Source names the SQLite file,
' and "?" parameters bind by position, as in OLE DB. VB takes these types over System.Data's.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim parts As New Common.DbConnectionStringBuilder()
            parts.ConnectionString = connectionString
            Connection = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = parts("Data Source")}.ConnectionString)
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>
        ''' The name is not used: the values bind to the "?" marks in the order they are added.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly command As SqliteCommand
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            command = New SqliteCommand(cmdText, connection.Connection)
        End Sub

        Private Function Bound() As SqliteCommand
            command.Parameters.Clear()
            For Each value As Object In Parameters.Values
                command.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return command
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Bound().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Bound().ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.reader = reader
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return reader.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return reader(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return reader(name)
            End Get
        End Property

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Public Sub Close()
            reader.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            adapter = New SqliteDataAdapter(selectCommandText, selectConnection.Connection)
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return adapter.Fill(dataTable)
        End Function
    End Class
End Namespace
