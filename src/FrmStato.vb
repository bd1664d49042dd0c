''' <summary>
''' Sets the caption, message and progress labels, shows the window modelessly, then pumps pending
''' messages so it paints before the caller's work continues.
''' </summary>
Public Class FrmStato
    Public Overloads Sub Show(ByVal sIntestazione As String, ByVal sMessaggio As String, ByVal sAvanzamento As String)
        Me.Text = sIntestazione
        Me.lblStato.Text = sMessaggio
        Me.lblAvanzamento.Text = sAvanzamento
        Me.Show()
        Application.DoEvents()
    End Sub
End Class
