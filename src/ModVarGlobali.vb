' Copies working-environment settings from My.Settings into shared variables when the module
' initializes, then builds Jet OLE DB connection strings for a server database and a local folder
' from them. Later fields read earlier ones, so declaration order matters.
Option Explicit On

Module ModVarGlobali
    '##ModelId=3B59C4EE0109
    'Variabili globali relative all'ambiente di lavoro
    Public sDriveServer As String = My.Settings.DriveServer
    Public sPathServer As String = My.Settings.PathServer
    Public sDriveLocale As String = My.Settings.DriveLocale
    Public sPathLocale As String = My.Settings.PathLocale
    Public sDip_Intestazione1 As String = My.Settings.Dip_Intestazione1
    Public sDip_Intestazione2 As String = My.Settings.Dip_Intestazione2
    Public sDip_CodSACInventario As String = My.Settings.Dip_CodSACInventario

    'Variabili Applicazione
    Public sPathApplicazione As String = System.Environment.CurrentDirectory

    'Variabile globale per accedere a qualsiasi database
    '##ModelId=3B59C4EE0119
    Public sDBProvider As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
    Public sDBPassword As String = "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
    Public sDBName As String = "DBConto8"
    ''' <summary>
    ''' With drive X: and path \Dati, this yields Data Source=X:\Dati\DBConto8.mdb; followed by the
    ''' password clause.
    ''' </summary>
    Public sConnectionStringDBServer As String = sDBProvider & sDriveServer & sPathServer & "\" & sDBName & ".mdb; " & sDBPassword
    ''' <summary>
    ''' Ends at the Database folder with a trailing backslash, and has no file name or password
    ''' clause.
    ''' </summary>
    Public sConnectionStringDBLocale As String = sDBProvider & sDriveLocale & sPathLocale & "\" & "Database" & "\"
End Module
