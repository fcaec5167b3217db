' Stand-in for System.Data.OleDb and the Access (ACE) engine, which Mono lacks: only the members
' the forms call, handing the work on to Mono.Data.Sqlite over the file that the connection
' string's Data Source names. SQLite has no database password, so that key is ignored.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Unlike OleDbConnection, this class is not IDisposable and has no Dispose, so it cannot be
    ''' used in a Using block.
    ''' </summary>
    Public Class OleDbConnection
        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(connectionString As String)
            Dim builder As New DbConnectionStringBuilder() With {.ConnectionString = connectionString}
            ' Only Data Source is read, with backslashes turned to slashes; Provider and the other
            ' keys are dropped rather than used as OleDbConnection uses them.
            Inner = New SqliteConnection("Data Source=" & builder("Data Source").ToString().Replace("\", "/") & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Inner As New SqliteCommand()
        Private _connection As OleDbConnection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String
            Get
                Return Inner.CommandText
            End Get
            Set(value As String)
                Inner.CommandText = value
            End Set
        End Property

        Public Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(value As OleDbConnection)
                ' Setting Nothing throws here, where OleDbCommand accepts a null connection.
                _connection = value
                Inner.Connection = value.Inner
            End Set
        End Property

        ' SQLite binds each ? by position, whatever name the parameter was added under, as OLE DB does.
        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Inner As DbDataReader

        Friend Sub New(reader As DbDataReader)
            Inner = reader
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return Inner(ordinal)
            End Get
        End Property

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, connection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, connection)
        End Sub

        ' Fill opens a closed connection itself and closes it again afterwards.
        Public Function Fill(dataTable As DataTable) As Integer
            Return New SqliteDataAdapter(SelectCommand.Inner).Fill(dataTable)
        End Function

        Public Function Fill(dataSet As DataSet) As Integer
            Return New SqliteDataAdapter(SelectCommand.Inner).Fill(dataSet)
        End Function

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return New SqliteDataAdapter(SelectCommand.Inner).Fill(dataSet, srcTable)
        End Function
    End Class

End Namespace
