' Sostituto di ComponentOne C1.C1Zip (C1ZipFile): crea un archivio .zip e vi aggiunge file
' attraverso System.IO.Compression.
Imports System.IO
Imports System.IO.Compression

Namespace C1.C1Zip

    Public Class C1ZipFile
        Private sArchivio As String
        Private oVoci As New C1ZipEntryCollection(Me)

        ''' <summary>Crea un archivio vuoto (sostituisce un file con lo stesso nome).</summary>
        Public Sub Create(ByVal sFileName As String)
            sArchivio = sFileName
            Using fs As New FileStream(sFileName, FileMode.Create)
                Using z As New ZipArchive(fs, ZipArchiveMode.Create)
                End Using
            End Using
        End Sub

        Public ReadOnly Property Entries As C1ZipEntryCollection
            Get
                Return oVoci
            End Get
        End Property

        Friend ReadOnly Property FileName As String
            Get
                Return sArchivio
            End Get
        End Property
    End Class

    Public Class C1ZipEntryCollection
        Private oZip As C1ZipFile

        Friend Sub New(ByVal oFile As C1ZipFile)
            oZip = oFile
        End Sub

        ''' <summary>Aggiunge il file all'archivio, compresso, col solo nome del file.</summary>
        Public Sub Add(ByVal sFileName As String)
            Dim sNome As String = sFileName.Substring(sFileName.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
            Using fs As New FileStream(oZip.FileName, FileMode.Open, FileAccess.ReadWrite)
                Using z As New ZipArchive(fs, ZipArchiveMode.Update)
                    z.CreateEntryFromFile(sFileName, sNome, CompressionLevel.Optimal)
                End Using
            End Using
        End Sub
    End Class

End Namespace
