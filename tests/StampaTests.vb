' Stampa ricognizione inventariale: Riep_Inventario in DBStampa e anteprima del report.
Public Class StampaTests

    <Fact>
    Public Sub RicognizioneInventariale_SoloBeniUbicatiNonScaricati()
        TestDb.Prepara()
        ' Only B2/42 and A1/7 qualify. Bene 8 is discharged ('S'), and benes 9 and 10 have
        ' location "<>" or an empty one.
        TestDb.Esegui("INSERT INTO Inventario (IDUbicazione, cod_bene_k, desc_bene_mobiliare, flg_scar, anno_eserc, note, valore_acquisizione) VALUES " &
                      "('B2', 42, 'Sedia', 'N', 2005, 'rotta', 1), ('A1', 7, 'Tavolo', 'N', 1998, '', 1), " &
                      "('A1', 8, 'Scaricato', 'S', 2003, '', 1), ('<>', 9, 'Non ubicato', 'N', 2004, '', 1), ('', 10, 'Vuoto', 'N', 2004, '', 1)")
        Dim sParametri As String = Nothing
        Dim aRighe As New List(Of String)
        Dim bStatoAperto As Boolean = True
        Dialoghi.Avvia()
        ' When the report form opens, the handler checks whether FrmStato is still open, reads the
        ' parameter label and the grid rows, then closes the form.
        Dialoghi.Quando(Of FrmCRStampa)(
            Sub(f)
                bStatoAperto = Application.OpenForms.OfType(Of FrmStato)().Any()
                Dim oVisore As Control = f.CrystalReportViewer1
                sParametri = oVisore.Controls.OfType(Of Label)().Single().Text
                Dim dgr As DataGridView = oVisore.Controls.OfType(Of TabControl)().Single().TabPages(0).Controls.OfType(Of DataGridView)().Single()
                For Each r As DataGridViewRow In dgr.Rows
                    aRighe.Add(r.Cells("IDUbicazione").Value & " " & r.Cells("CodBene").Value & " " & r.Cells("DescrizioneBene").Value)
                Next
                f.Close()
            End Sub)
        Using frm As New FrmInventario
            frm.Show()
            frm.StampaRicognizioneInventarialeToolStripMenuItem.PerformClick()
        End Using

        Dim sStampa As String = IO.Path.Combine(TestDb.Cartella, "Database", "DBStampa.mdb")
        Assert.Equal(2L, TestDb.Valore("SELECT COUNT(*) FROM Riep_Inventario", sStampa))
        ' CodBene is sDip_CodSACInventario followed by the code padded to five digits, so 42
        ' becomes …00042.
        Assert.Equal("rotta", TestDb.Valore("SELECT [Note] FROM Riep_Inventario WHERE CodBene = '" & sDip_CodSACInventario & "00042'", sStampa))
        Assert.Equal({"A1 7 Tavolo", "B2 " & sDip_CodSACInventario & "00042 Sedia"}, aRighe)
        Assert.Contains("pIntestazione1: " & sDip_Intestazione1 & vbCrLf, sParametri)
        Assert.Contains("pIntestazione2: " & sDip_Intestazione2 & vbCrLf, sParametri)
        Assert.Contains("pMeseAnno: " & InizialeMaiuscola(Format(Now(), "MMMM yyyy")), sParametri)
        ' The progress form must already be closed when the preview appears.
        Assert.False(bStatoAperto)
        Assert.Empty(Dialoghi.Messaggi)
    End Sub

End Class
