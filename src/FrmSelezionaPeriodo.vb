''' <summary>
''' Dialog whose two buttons set DialogResult to OK or Cancel and then close, so a caller using
''' ShowDialog can tell confirmation from cancellation.
''' </summary>
Public Class FrmSelezionaPeriodo

    Private Sub btnSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleziona.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
