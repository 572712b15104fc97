' Stand-in for the Access/Jet engine behind System.Data.OleDb, which Mono does not implement (every
' call throws, and the finalizer of a real OleDbConnection ends the process). These classes have the
' same full names, so VB uses them in place of the ones in System.Data. They carry only the members
' that src/ uses and hand the SQL, unchanged, to SQLite through Mono.Data.Sqlite: the Data Source named
' in the connection string must be an SQLite file (Fixtures.mdb is built from src/Fixtures.sql).
' Provider and password are ignored. As with OLE DB, ? parameters bind by position, not by name.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection
        Private ReadOnly _file As String

        ''' <summary>Takes the file from "Data Source=..."; a '\' in it is read as a path separator.</summary>
        Public Sub New(connectionString As String)
            _file = ""
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    _file = pair(1).Trim().Replace("\"c, "/"c)
                End If
            Next
            ' FailIfMissing: SQLite must not create an empty file, also when Fill opens a closed connection.
            Dim builder As New SqliteConnectionStringBuilder()
            builder.DataSource = _file
            builder.FailIfMissing = True
            Inner = New SqliteConnection(builder.ConnectionString)
        End Sub

        ''' <summary>A missing file fails here, as it does with Jet.</summary>
        Public Sub Open()
            If Not IO.File.Exists(_file) Then
                Throw New IO.FileNotFoundException("Could not find file '" & _file & "'.", _file)
            End If
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Friend ReadOnly Inner As New SqliteCommand()
        Private _connection As OleDbConnection

        Public Property CommandType As CommandType
            Get
                Return Inner.CommandType
            End Get
            Set(value As CommandType)
                Inner.CommandType = value
            End Set
        End Property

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
                _connection = value
                Inner.Connection = If(value Is Nothing, Nothing, value.Inner)
            End Set
        End Property

        Public ReadOnly Property Parameters As New OleDbParameterCollection(Me)

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly _command As OleDbCommand

        Friend Sub New(command As OleDbCommand)
            _command = command
        End Sub

        ''' <summary>The name is not used: the value fills the next ? in the SQL.</summary>
        Public Sub AddWithValue(parameterName As String, value As Object)
            _command.Inner.Parameters.Add(New SqliteParameter() With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        ''' <summary>Fills (or adds) the named table of the DataSet with the rows of SelectCommand.</summary>
        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return New SqliteDataAdapter(SelectCommand.Inner).Fill(dataSet, srcTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Only named as the type of a field in src/; nothing is called on it.</summary>
    Public Class OleDbCommandBuilder
    End Class

End Namespace
