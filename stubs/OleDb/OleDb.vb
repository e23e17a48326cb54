' Stand-in for the OLE DB provider, which Mono does not implement (and no Access engine runs here).
' The program's OleDb.* calls bind to this library off Windows; it runs their SQL on the SQLite
' file that the connection string's Data Source names, through Mono.Data.Sqlite.
' Only the members the program calls.
Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Friend ReadOnly Sqlite As SqliteConnection
    Public ReadOnly Property ConnectionString As String

    Public Sub New(ByVal connectionString As String)
        Me.ConnectionString = connectionString
        Dim builder As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
        ' SQLite is native code and takes the path as written, so backslashes become separators here.
        Sqlite = New SqliteConnection("Data Source=" & CStr(builder("Data Source")).Replace("\"c, "/"c))
    End Sub

    Public ReadOnly Property State As ConnectionState
        Get
            Return Sqlite.State
        End Get
    End Property

    Public Sub Open()
        Sqlite.Open()
    End Sub

    Public Sub Close()
        Sqlite.Close()
    End Sub
End Class

Public Class OleDbCommand
    Friend ReadOnly Sqlite As SqliteCommand

    Public ReadOnly Property Parameters As OleDbParameterCollection

    Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
        Sqlite = New SqliteCommand(commandText, connection.Sqlite)
        Parameters = New OleDbParameterCollection(Sqlite.Parameters)
    End Sub

    Public Function ExecuteScalar() As Object
        Return Sqlite.ExecuteScalar()
    End Function
End Class

''' <summary>Positional parameters, bound to the SQL's ? marks in the order they are added.</summary>
Public Class OleDbParameterCollection
    Private ReadOnly parameters As SqliteParameterCollection

    Friend Sub New(ByVal parameters As SqliteParameterCollection)
        Me.parameters = parameters
    End Sub

    ' The name is left empty for SQLite: OLE DB binds by position, whatever the name.
    Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
        parameters.AddWithValue("", value)
    End Sub
End Class

Public Class OleDbDataAdapter
    Private ReadOnly command As OleDbCommand

    Public Sub New(ByVal selectCommand As OleDbCommand)
        command = selectCommand
    End Sub

    Public Function Fill(ByVal dataSet As DataSet) As Integer
        Return New SqliteDataAdapter(command.Sqlite).Fill(dataSet)
    End Function
End Class
