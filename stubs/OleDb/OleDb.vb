' A small working replacement for the System.Data.OleDb classes that the program calls. Mono's OleDb
' is not implemented and the Jet engine can't be had here, so the work is handed to SQLite through
' Mono.Data.Sqlite: lgz.mdb is an SQLite database. It is compiled into the program's own assembly, where
' Visual Basic takes it over the same types in System.Data.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        LongVarChar = 203
    End Enum

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        ''' <summary>Takes Data Source from the connection string and leaves Provider aside.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim builder As New Global.System.Data.Common.DbConnectionStringBuilder
            builder.ConnectionString = connectionString
            Dim path As String = CStr(builder("Data Source")).Replace("\"c, Global.System.IO.Path.DirectorySeparatorChar)
            Sqlite = New SqliteConnection("Data Source=" & path & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal type As OleDbType)
            ParameterName = name
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Items As New Global.System.Collections.Generic.List(Of OleDbParameter)

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, OleDbType.LongVarChar) With {.Value = value})
        End Function

        Public Function Add(ByVal parameter As OleDbParameter) As OleDbParameter
            Items.Add(parameter)
            Return parameter
        End Function

        Public Sub Clear()
            Items.Clear()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements Global.System.IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            CommandText = sql
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' The parameters go to SQLite in the order they were added; SQLite binds them to the ?
        ''' placeholders by position, as OleDb does, and ignores the ones beyond the placeholders.
        ''' </summary>
        Friend Function ToSqlite() As SqliteCommand
            Dim command As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each p As OleDbParameter In Parameters.Items
                command.Parameters.Add(New SqliteParameter(p.ParameterName, p.Value))
            Next
            Return command
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToSqlite().ExecuteReader())
        End Function

        Public Sub Dispose() Implements Global.System.IDisposable.Dispose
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
        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, connection)
        End Sub

        ''' <summary>Opens a closed connection for the query and closes it again.</summary>
        Public Function Fill(ByVal table As DataTable) As Integer
            Dim connection As SqliteConnection = SelectCommand.Connection.Sqlite
            Dim opened As Boolean = connection.State = ConnectionState.Closed
            If opened Then connection.Open()
            Try
                Dim before As Integer = table.Rows.Count
                Using command As SqliteCommand = SelectCommand.ToSqlite(), reader As SqliteDataReader = command.ExecuteReader()
                    table.Load(reader)
                End Using
                Return table.Rows.Count - before
            Finally
                If opened Then connection.Close()
            End Try
        End Function
    End Class

End Namespace
