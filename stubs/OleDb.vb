' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which this machine lacks and
' which Mono's System.Data.OleDb does not implement. It holds only the System.Data.OleDb members
' that the program calls and hands their work on to SQLite (Mono.Data.Sqlite), in the file that
' the connection string's DATA SOURCE names. Declared in the program's own source, these types
' take precedence over System.Data's.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date] = 7
    End Enum

    Public Class OleDbException
        Inherits Exception

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            ' Only the DATA SOURCE file is used, opened as a SQLite database; the PROVIDER key is
            ' ignored, unlike OleDb, which loads the provider it names.
            Sqlite = New SqliteConnection("Data Source=" & CStr(builder("data source")))
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly parameters As SqliteParameterCollection

        Friend Sub New(ByVal parameters As SqliteParameterCollection)
            Me.parameters = parameters
        End Sub

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqliteParameter
            Return parameters.AddWithValue(parameterName, value)
        End Function

        ' OleDbType has only the member that the program names, Date.
        Public Function Add(ByVal parameterName As String, ByVal type As OleDbType) As SqliteParameter
            Return parameters.Add(parameterName, DbType.DateTime)
        End Function

        ' An argument of another enum type, such as SqlDbType, binds here as the value.
        Public Function Add(ByVal parameterName As String, ByVal value As Object) As SqliteParameter
            Return parameters.AddWithValue(parameterName, value)
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Friend ReadOnly Sqlite As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Sqlite = New SqliteCommand(commandText, connection.Sqlite)
            Parameters = New OleDbParameterCollection(Sqlite.Parameters)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Try
                Return New OleDbDataReader(Sqlite.ExecuteReader())
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Function ExecuteNonQuery() As Integer
            Try
                Return Sqlite.ExecuteNonQuery()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.reader = reader
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Public Function GetString(ByVal ordinal As Integer) As String
            Return reader.GetString(ordinal)
        End Function

        Public Sub Close()
            reader.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly selectCommand As OleDbCommand
        Public InsertCommand As OleDbCommand
        Public UpdateCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal connectionString As String)
            selectCommand = New OleDbCommand(selectCommandText, New OleDbConnection(connectionString))
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return New SqliteDataAdapter(selectCommand.Sqlite).Fill(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim adapter As New SqliteDataAdapter()
            ' Only the insert and update commands are passed on; this stub adapter has no
            ' DeleteCommand, unlike OleDbDataAdapter.
            If InsertCommand IsNot Nothing Then adapter.InsertCommand = InsertCommand.Sqlite
            If UpdateCommand IsNot Nothing Then adapter.UpdateCommand = UpdateCommand.Sqlite
            Return adapter.Update(dataSet, srcTable)
        End Function
    End Class

End Namespace
