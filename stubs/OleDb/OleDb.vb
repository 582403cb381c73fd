' Stand-in for the Access database engine (System.Data.OleDb with Microsoft.ACE.OLEDB.12.0), built
' into SwatchAble only off Windows, where Mono has no OleDb. It holds the members SwatchAble calls
' and hands them on to SQLite through Mono.Data.Sqlite: the connection string's Data Source is the
' SQLite file, and "?" placeholders bind by position, as in OleDb.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim xBuilder As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Sqlite = New SqliteConnection("Data Source=" & CStr(xBuilder("Data Source")))
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Sqlite As SqliteCommand

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Sqlite = New SqliteCommand(commandText, connection.Sqlite)
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection(Sqlite.Parameters)
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Sqlite.ExecuteNonQuery()
        End Function

        Public Sub Dispose()
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly xParameters As SqliteParameterCollection

        Friend Sub New(ByVal parameters As SqliteParameterCollection)
            xParameters = parameters
        End Sub

        ''' <summary>OleDb binds parameters by their order, so the name is not used.</summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqliteParameter
            Dim xParameter As New SqliteParameter With {.Value = value}
            xParameters.Add(xParameter)
            Return xParameter
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using xAdapter As New SqliteDataAdapter(SelectCommand.Sqlite)
                Return xAdapter.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class

End Namespace
