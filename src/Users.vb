Imports System.Data.OleDb
Imports System.Security.Principal

''' <summary>
''' Utenti del programma, dalla tabella Users (ID, UserName, Password) di DBConto8.mdb.
''' dc è la connessione (chiusa) da usare; ogni verifica la apre e la richiude.
''' </summary>
Public Class Users
    Public dc As OleDbConnection

    ''' <summary>Vero se nome utente e password corrispondono a una riga di Users.</summary>
    Public Function IsLogin(ByVal sUserName As String, ByVal sPassword As String) As Boolean
        Return CercaUtente(sUserName, sPassword) IsNot Nothing
    End Function

    ''' <summary>L'utente riconosciuto, con il nome registrato in Users; Nothing se non c'è.</summary>
    Public Function GetLogin(ByVal sUserName As String, ByVal sPassword As String) As IPrincipal
        Dim sNome As String = CercaUtente(sUserName, sPassword)
        If sNome Is Nothing Then Return Nothing
        Return New GenericPrincipal(New GenericIdentity(sNome), New String() {})
    End Function

    Private Function CercaUtente(ByVal sUserName As String, ByVal sPassword As String) As String
        dc.Open()
        Try
            Dim oCommand As New OleDbCommand("SELECT UserName FROM Users WHERE UserName = ? AND Password = ?", dc)
            oCommand.Parameters.Add(New OleDbParameter("UserName", OleDbType.VarWChar, 255, "UserName"))
            oCommand.Parameters.Add(New OleDbParameter("Password", OleDbType.VarWChar, 255, "Password"))
            oCommand.Parameters(0).Value = sUserName
            oCommand.Parameters(1).Value = sPassword
            Dim oNome As Object = oCommand.ExecuteScalar()
            If oNome Is Nothing OrElse oNome Is DBNull.Value Then Return Nothing
            Return CStr(oNome)
        Finally
            dc.Close()
        End Try
    End Function
End Class
