' Sostituisce System.Data.OleDb.OleDbConnection (provider Microsoft.Jet.OLEDB.4.0) con una connessione
' SQLite (Mono.Data.Sqlite) al file indicato da "Data Source" nella stringa di connessione Jet.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private sConnectionString As String = ""
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            sConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return sConnectionString
            End Get
            Set(ByVal value As String)
                sConnectionString = If(value, "")
            End Set
        End Property

        ''' <summary>Il file del database: la parte "Data Source" con le barre rovesciate volte in "/";
        ''' le altre parti (Provider, password del database) non servono a SQLite.</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                For Each sParte As String In sConnectionString.Split(";"c)
                    Dim i As Integer = sParte.IndexOf("="c)
                    If i > 0 AndAlso sParte.Substring(0, i).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                        Return sParte.Substring(i + 1).Trim().Replace("\"c, "/"c)
                    End If
                Next
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A fixed version string, whereas OleDbConnection reports the one given by the
                ' provider.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ''' <summary>Come Jet: errore se la connessione è già aperta o se il file non esiste (non lo crea).</summary>
        Public Overrides Sub Open()
            If Sqlite IsNot Nothing Then
                Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            End If
            Dim sFile As String = DataSource
            If sFile = "" OrElse Not File.Exists(sFile) Then
                Throw New OleDbException("Could not find file '" & sFile & "'.")
            End If
            Dim cn As New SqliteConnection("Data Source=" & sFile & ";Version=3")
            cn.Open()
            Sqlite = cn
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If Sqlite Is Nothing Then Return
            Sqlite.Dispose()
            Sqlite = Nothing
            OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            ' Transactions are not supported, so BeginTransaction always throws, unlike
            ' OleDbConnection, which starts one on the database.
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Errore segnalato dal provider.</summary>
    Public Class OleDbException
        Inherits DbException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
