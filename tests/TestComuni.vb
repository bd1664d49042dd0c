' Aiuti comuni dei test: database di prova costruito dagli script dello schema e risposta
' automatica alle finestre modali (MessageBox e dialoghi del programma) durante un test.
Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

Public Module TestDb
    Public Cartella As String

    ''' <summary>La cartella src/ del repository, cercata risalendo da quella dei test.</summary>
    Public Function CartellaSrc() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        Do While d IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(d, "src", "Database"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        Loop
        Return Path.Combine(d, "src")
    End Function

    ''' <summary>Crea una cartella dati nuova (DBConto8.mdb, Database/DBStampa.mdb, CRReports/)
    ''' dagli script dello schema e vi punta le variabili globali del programma.</summary>
    Public Sub Prepara()
        Cartella = Path.Combine(Path.GetTempPath(), "conto8test_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Cartella, "Database"))
        Dim src As String = CartellaSrc()
        CreaDaScript(Path.Combine(Cartella, "DBConto8.mdb"), Path.Combine(src, "Database", "DBConto8.sql"))
        CreaDaScript(Path.Combine(Cartella, "Database", "DBStampa.mdb"), Path.Combine(src, "Database", "DBStampa.sql"))
        If Directory.Exists(Path.Combine(src, "CRReports")) Then
            Directory.CreateDirectory(Path.Combine(Cartella, "CRReports"))
            For Each f As String In Directory.GetFiles(Path.Combine(src, "CRReports"))
                File.Copy(f, Path.Combine(Cartella, "CRReports", Path.GetFileName(f)))
            Next
        End If
        sDriveServer = "" : sPathServer = Cartella
        sDriveLocale = "" : sPathLocale = Cartella
        sConnectionStringDBServer = sDBProvider & Cartella & "\" & sDBName & ".mdb; " & sDBPassword
        sConnectionStringDBLocale = sDBProvider & Cartella & "\" & "Database" & "\"
    End Sub

    Private Sub CreaDaScript(ByVal sFile As String, ByVal sScript As String)
        Using cn As New SqliteConnection("Data Source=" & sFile)
            cn.Open()
            Using cmd As New SqliteCommand(File.ReadAllText(sScript), cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Esegue un comando sul database di prova (DBConto8.mdb, o sFile).</summary>
    Public Function Esegui(ByVal sSQL As String, Optional ByVal sFile As String = Nothing) As Integer
        Using cn As New SqliteConnection("Data Source=" & If(sFile, Path.Combine(Cartella, "DBConto8.mdb")))
            cn.Open()
            Using cmd As New SqliteCommand(sSQL, cn)
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    ''' <summary>Il primo valore del risultato di una query sul database di prova.</summary>
    Public Function Valore(ByVal sSQL As String, Optional ByVal sFile As String = Nothing) As Object
        Using cn As New SqliteConnection("Data Source=" & If(sFile, Path.Combine(Cartella, "DBConto8.mdb")))
            cn.Open()
            Using cmd As New SqliteCommand(sSQL, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Module

Public Module Dialoghi
    ''' <summary>I testi delle MessageBox comparse, nell'ordine.</summary>
    Public Messaggi As New List(Of String)
    ''' <summary>La risposta data alle MessageBox.</summary>
    Public Risposta As DialogResult = DialogResult.OK
    Private ReadOnly Gestori As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly Visti As New HashSet(Of Form)
    Private WithEvents oTimer As Timer

    ''' <summary>Da chiamare all'inizio del test: svuota i messaggi e avvia la risposta automatica.</summary>
    Public Sub Avvia(Optional ByVal r As DialogResult = DialogResult.OK)
        Messaggi.Clear() : Gestori.Clear() : Visti.Clear()
        Risposta = r
        ' Un timer nuovo per ogni test: scatta solo nel ciclo dei messaggi del thread che lo crea.
        If oTimer IsNot Nothing Then oTimer.Dispose()
        oTimer = New Timer() : oTimer.Interval = 100
        oTimer.Start()
    End Sub

    ''' <summary>Quando si apre un form del tipo T, l'azione viene eseguita una volta su di esso.</summary>
    Public Sub Quando(Of T As Form)(ByVal azione As Action(Of T))
        Gestori(GetType(T).FullName) = Sub(f) azione(CType(f, T))
    End Sub

    Private Sub oTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles oTimer.Tick
        Dim aperti As New List(Of Form)
        For Each f As Form In Application.OpenForms
            aperti.Add(f)
        Next
        For Each f As Form In aperti
            If Not f.Visible OrElse Visti.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Visti.Add(f)
                Dim fi As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messaggi.Add(CStr(fi.GetValue(f)))
                f.DialogResult = Risposta
            ElseIf Gestori.ContainsKey(f.GetType().FullName) Then
                Visti.Add(f)
                Gestori(f.GetType().FullName)(f)
            End If
        Next
    End Sub
End Module
