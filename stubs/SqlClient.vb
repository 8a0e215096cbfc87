' Stand-in for SQL Server, which this machine lacks: the System.Data.SqlClient members that
' frmOverzicht calls, handing the work on to SQLite (Mono.Data.Sqlite). The catalog that the
' connection string names is kept in the SQLite file <catalog>.mdb in the working folder, so the
' catalog subscriptions is the file that the Jet stand-in (OleDb.vb) serves. Declared in the
' program's own source, these types take precedence over System.Data's.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Public Class SqlConnection
        Friend ReadOnly Sqlite As New SqliteConnection()

        Public WriteOnly Property ConnectionString() As String
            Set(ByVal value As String)
                Dim builder As New DbConnectionStringBuilder()
                builder.ConnectionString = value
                Sqlite.ConnectionString = "Data Source=" & CStr(builder("initial catalog")) & ".mdb"
            End Set
        End Property
    End Class

    Public Class SqlParameter
        Friend ReadOnly Sqlite As SqliteParameter

        ' SQLite's columns take any type: the value's own type is bound, and dbType and size go unused.
        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal sourceColumn As String)
            Sqlite = New SqliteParameter(parameterName)
            Sqlite.SourceColumn = sourceColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal direction As ParameterDirection, _
                       ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, _
                       ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, sourceColumn)
            Sqlite.Direction = direction
            Sqlite.SourceVersion = sourceVersion
            Sqlite.Value = value
        End Sub
    End Class

    Public Class SqlParameterCollection
        Private ReadOnly parameters As SqliteParameterCollection

        Friend Sub New(ByVal parameters As SqliteParameterCollection)
            Me.parameters = parameters
        End Sub

        Public Function Add(ByVal value As SqlParameter) As SqlParameter
            parameters.Add(value.Sqlite)
            Return value
        End Function
    End Class

    Public Class SqlCommand
        Friend ReadOnly Sqlite As New SqliteCommand()
        Public ReadOnly Parameters As New SqlParameterCollection(Sqlite.Parameters)

        ' T-SQL's @@IDENTITY is SQLite's last_insert_rowid().
        Public WriteOnly Property CommandText() As String
            Set(ByVal value As String)
                Sqlite.CommandText = value.Replace("@@IDENTITY", "last_insert_rowid()")
            End Set
        End Property

        Public WriteOnly Property Connection() As SqlConnection
            Set(ByVal value As SqlConnection)
                Sqlite.Connection = value.Sqlite
            End Set
        End Property
    End Class

    Public Class SqlDataAdapter
        Private ReadOnly adapter As New SqliteDataAdapter()

        Public ReadOnly Property TableMappings() As DataTableMappingCollection
            Get
                Return adapter.TableMappings
            End Get
        End Property

        Public WriteOnly Property SelectCommand() As SqlCommand
            Set(ByVal value As SqlCommand)
                adapter.SelectCommand = value.Sqlite
            End Set
        End Property

        Public WriteOnly Property InsertCommand() As SqlCommand
            Set(ByVal value As SqlCommand)
                adapter.InsertCommand = value.Sqlite
            End Set
        End Property

        Public WriteOnly Property UpdateCommand() As SqlCommand
            Set(ByVal value As SqlCommand)
                adapter.UpdateCommand = value.Sqlite
            End Set
        End Property

        Public WriteOnly Property DeleteCommand() As SqlCommand
            Set(ByVal value As SqlCommand)
                adapter.DeleteCommand = value.Sqlite
            End Set
        End Property

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return adapter.Fill(dataSet)
        End Function

        Public Function Update(ByVal dataSet As DataSet) As Integer
            Return adapter.Update(dataSet)
        End Function
    End Class

End Namespace
