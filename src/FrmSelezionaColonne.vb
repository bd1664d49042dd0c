' Lists the names of the visible display columns from the grid's first split as pre-checked items,
' and reports the user's choice through DialogResult. The caller must assign dgr before the form
' loads, because Load reads it.
Imports C1.Win.C1TrueDBGrid
Public Class FrmSelezionaColonne

    Public dgr As C1TrueDBGrid
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Scorre tutte le colonne e aggiunge alla listbox le colonne visibili
        Dim i As Integer

        ' Repainting is suspended until EndUpdate, so the list draws once after all items are
        ' added.
        lvSelezionaColonna.BeginUpdate()
        lvSelezionaColonna.Items.Clear()

        ' Only split zero is read; hidden columns are skipped.
        For i = 0 To Me.dgr.Splits(0).DisplayColumns.Count - 1
            If Me.dgr.Splits(0).DisplayColumns(i).Visible = True Then

                Dim eLvItem As New ListViewItem(Me.dgr.Splits(0).DisplayColumns(i).Name)

                eLvItem.Checked = True

                lvSelezionaColonna.Items.Add(eLvItem)

            End If

        Next

        lvSelezionaColonna.EndUpdate()

    End Sub


    Private Sub btnSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleziona.Click
        ' Setting DialogResult before Close makes ShowDialog return OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
