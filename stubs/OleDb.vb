' Stand-in for the Microsoft Access (Jet OLE DB) provider, which is not on Linux: Mono's
' System.Data.OleDb throws NotImplementedException. Only the members the program calls are here;
' they hand the work on to SQLite through Mono.Data.Sqlite. Compiled only where the real provider
' is absent (see the .vbproj).
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Sqlite As SqliteConnection

        ''' <summary>
        ''' Opens the file named by Data Source; like Jet, it fails when the file is missing. The Jet
        ''' database password has no SQLite counterpart and is left unused.
        ''' </summary>
        Public Sub New(connectionString As String)
            Dim partes As New DbConnectionStringBuilder() With {.ConnectionString = connectionString}
            Dim arquivo As String = CStr(partes("Data Source"))
            Sqlite = New SqliteConnection("Data Source=" & arquivo & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Function OpenAsync() As Task
            Return Sqlite.OpenAsync()
        End Function

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly comando As SqliteCommand

        Public Sub New(sql As String, connection As OleDbConnection)
            comando = New SqliteCommand(sql, connection.Sqlite)
        End Sub

        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return comando.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return comando.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(comando.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            comando.Dispose()
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly leitor As SqliteDataReader

        Friend Sub New(leitor As SqliteDataReader)
            Me.leitor = leitor
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return leitor.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return leitor(name)
            End Get
        End Property

        Public Function Read() As Boolean
            Return leitor.Read()
        End Function

        Public Function IsDBNull(ordinal As Integer) As Boolean
            Return leitor.IsDBNull(ordinal)
        End Function

        Public Function GetOrdinal(name As String) As Integer
            Return leitor.GetOrdinal(name)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            leitor.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly adaptador As SqliteDataAdapter

        Public Sub New(sql As String, connection As OleDbConnection)
            adaptador = New SqliteDataAdapter(sql, connection.Sqlite)
        End Sub

        Public Function Fill(dataTable As DataTable) As Integer
            Return adaptador.Fill(dataTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            adaptador.Dispose()
        End Sub
    End Class

End Namespace
