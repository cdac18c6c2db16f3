' Stand-in for the Jet OLE DB provider: the System.Data.OleDb classes and members the program
' calls, declared under the framework's own names so they take the place of Mono's empty ones.
' The work is handed to SQLite (Mono.Data.Sqlite); the connection string's Data Source is the
' database file, with |DataDirectory| and backslashes mapped here.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As New SqliteConnection
        Private _connectionString As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Only Data Source is used; Provider and the other keys are Jet's.
        ''' </summary>
        Public Property ConnectionString() As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
                For Each part As String In value.Split(";"c)
                    Dim pair() As String = part.Split(New Char() {"="c}, 2)
                    ' Nothing here checks for a Provider key, which the framework's
                    ' OleDbConnection requires.
                    If pair.Length = 2 AndAlso pair(0).Trim.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                        Dim dataDirectory As String = If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), AppDomain.CurrentDomain.BaseDirectory)
                        Dim file As String = pair(1).Trim.Replace("|DataDirectory|", dataDirectory.TrimEnd("/"c, "\"c)).Replace("\", "/")
                        ' If several parts name Data Source, the last one wins; a string with none
                        ' leaves Inner's connection string as it was.
                        Inner.ConnectionString = "Data Source=" & file
                    End If
                Next
            End Set
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Friend ReadOnly Inner As New SqliteCommand
        Private _connection As OleDbConnection

        Public Property Connection() As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
                Inner.Connection = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Public Property CommandText() As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        Public Property CommandType() As CommandType
            Get
                Return Inner.CommandType
            End Get
            Set(ByVal value As CommandType)
                Inner.CommandType = value
            End Set
        End Property

        ''' <summary>
        ''' Like OLE DB, SQLite binds "?" placeholders by position.
        ''' </summary>
        Public ReadOnly Property Parameters() As SqliteParameterCollection
            Get
                ' Parameters added here are SQLite parameters, unlike the framework class, whose
                ' collection holds OleDbParameter objects.
                Return Inner.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly _reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            _reader = reader
        End Sub

        Public Function Read() As Boolean
            Return _reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return _reader(name)
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Inherits DataAdapter

        ''' <summary>
        ''' These are public fields, where the framework class has properties; only Fill is
        ''' provided, so Insert, Delete and Update commands are kept but never run.
        ''' </summary>
        Public SelectCommand, InsertCommand, DeleteCommand, UpdateCommand As OleDbCommand

        ''' <summary>
        ''' Runs SelectCommand and fills the table through this adapter's table mappings.
        ''' </summary>
        Public Overloads Function Fill(ByVal dataTable As DataTable) As Integer
            ' With no SelectCommand this throws a NullReferenceException, where the framework
            ' throws an InvalidOperationException.
            Using adapter As New SqliteDataAdapter(SelectCommand.Inner)
                For Each mapping As DataTableMapping In TableMappings
                    Dim copy As DataTableMapping = adapter.TableMappings.Add(mapping.SourceTable, mapping.DataSetTable)
                    For Each column As DataColumnMapping In mapping.ColumnMappings
                        copy.ColumnMappings.Add(column.SourceColumn, column.DataSetColumn)
                    Next
                Next
                Return adapter.Fill(dataTable)
            End Using
        End Function
    End Class

End Namespace
