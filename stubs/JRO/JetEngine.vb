' Sta al posto di JRO.JetEngine (Microsoft Jet and Replication Objects): CompactDatabase scrive
' la copia compattata del database, qui un file SQLite, con VACUUM INTO. I due argomenti sono
' stringhe di connessione Jet; se ne usa il "Data Source=", con le barre rovesciate mutate in "/".
Imports System.IO
Imports Mono.Data.Sqlite

Namespace JRO

    Public Class JetEngine

        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim sOrigine As String = FileDi(SourceConnection)
            Dim sDestinazione As String = FileDi(Destconnection)
            If Not File.Exists(sOrigine) Then Throw New FileNotFoundException("Impossibile trovare il file '" & sOrigine & "'.", sOrigine)
            If File.Exists(sDestinazione) Then Throw New IOException("Il database '" & sDestinazione & "' esiste già.")
            Using cn As New SqliteConnection("Data Source=" & sOrigine)
                cn.Open()
                Using cmd As New SqliteCommand("VACUUM INTO ?", cn)
                    cmd.Parameters.Add(New SqliteParameter With {.Value = sDestinazione})
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            ' Il file non resta aperto da connessioni in attesa nel pool: il chiamante lo cancella subito dopo.
            SqliteConnection.ClearAllPools()
        End Sub

        Private Shared Function FileDi(ByVal sConnessione As String) As String
            For Each sParte As String In sConnessione.Split(";"c)
                Dim i As Integer = sParte.IndexOf("="c)
                If i > 0 AndAlso sParte.Substring(0, i).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return sParte.Substring(i + 1).Trim().Replace("\", "/")
                End If
            Next
            Throw New ArgumentException("Nella stringa di connessione manca Data Source.")
        End Function

    End Class

End Namespace
