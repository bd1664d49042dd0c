Imports System
Imports System.Security.Principal
Imports System.Data.OleDb
Public Class FrmLogin
    ''' <summary>
    ''' Failed attempts since this form opened; it is never reset, so three misses in total close
    ''' the dialog.
    ''' </summary>
    Private intLoginAttempts As Integer

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim strUsername As String
        Dim strPassword As String
        Dim objIdentity As GenericIdentity
        Dim objPrincipal As GenericPrincipal
        Dim dc As New System.Data.OleDb.OleDbConnection
        Dim objUser As New Users

        'Get the User Name and Password entered into the form
        strUsername = CStr(Me.editUsername.Text)
        strPassword = CStr(Me.editPassword.Text)
        dc.ConnectionString = sConnectionStringDBServer
        objUser.dc = dc

        'Check to see if this is an authorized user
        If objUser.IsLogin(strUsername, strPassword) Then
            objPrincipal = CType(objUser.GetLogin(strUsername, strPassword), GenericPrincipal)

            'set the “Principal object”, which stores the user security object, to the global security object
            My.User.CurrentPrincipal = objPrincipal

            'Show an authenticating user message box
            MessageBox.Show(My.User.CurrentPrincipal.Identity.Name & " autenticato con successo!", _
                "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The login is hidden, not closed, while the chosen screen runs modally; Close below
            ' runs only after that screen returns.
            Me.Visible = False
            ' Only the exact text "No" opens the billing screen; any other value opens the stock
            ' screen.
            If My.Settings.Inventario_Postazione = "No" Then
                Dim fConto As New FrmConto
                fConto.ShowDialog()
            Else
                Dim fInventario As New FrmInventario
                fInventario.ShowDialog()
            End If
            Me.Close()

        Else
            'updated the count
            intLoginAttempts = intLoginAttempts + 1

            ' Attempts one and two show a warning and allow a retry; the third closes the dialog.
            If intLoginAttempts >= 3 Then
                'Show a max number of attempts message box
                MessageBox.Show("E' stato raggiunto il numero massimo di tentativi", _
                "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()
            Else
                'Show an unknown User message Dialog Box with a Warning Box Icon
                MessageBox.Show("Utente sconosciuto. Riprovare con un altro Nome Utente e Password", _
                "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

End Class
