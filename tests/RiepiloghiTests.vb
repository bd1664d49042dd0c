' I cinque "Genera riepilogo": il modello .xls scelto si riempie con i valori calcolati dai dati
' (del periodo scelto in FrmSelezionaPeriodo) e resta aperto in revisione, dove lo si salva.
Public Class RiepiloghiTests

    ''' <summary>Assegnazioni e impegni del 2008 su un conto (1.2.3.4, e al sesto livello 1.2.3.4.5.6, con due descrizioni
    ''' della voce), più righe fuori periodo e un impegno sul conto 1.2.3.45.</summary>
    Private Shared Sub PreparaBilancio()
        TestDb.Prepara()
        ' The description of the fourth-level account is what the preventivo and consuntivo
        ' reports print in column B.
        TestDb.Esegui("INSERT INTO ContoLivello4 (Conto, ContributoOrdinario, Descrizione) VALUES ('1.2.3.4', 0, 'Attrezzature')")
        ' Only 1.2.3.4.5.6 has ContributoOrdinario = 1, so it is the only row in the CO reports.
        TestDb.Esegui("INSERT INTO ContoLivello6 (Conto, ContributoOrdinario, Descrizione) VALUES ('1.2.3.4.5.6', 1, 'Contributo ordinario'), ('1.2.3.4.5.7', 0, 'Altro')")
        TestDb.Esegui("INSERT INTO BilancioAssegnazione (IDContoQuartoLivello, cod_assegn, data_assegn, tipo_assegn, imp_assegn, desc_voce, compute_0007) VALUES " &
                      "('001.002.003.004', 'A1', '2008-02-01 00:00:00', 'AM', 300, 'Voce', '1.2.3.4.5.6'), " &
                      "('001.002.003.004', 'A2', '2008-12-31 00:00:00', 'XX', 700, 'Voce bis', '1.2.3.4.5.6'), " &
                      "('001.002.003.004', 'A3', '2009-01-01 00:00:00', 'AM', 5000, 'Voce', '1.2.3.4.5.6'), " &
                      "('001.002.003.004', 'A4', '2008-05-01 00:00:00', 'AM', 80, 'Altra', '1.2.3.4.5.7')")
        TestDb.Esegui("INSERT INTO Impegno (IDNatura, TotLiquidato, TotVariazioni, cod_impegno, imp_impegno, imp_originario, anno_eserc, data_impegno, compute_0031) VALUES " &
                      "('<>', 0, 0, '2008/1', 450, 0, 2008, '2008-03-01 00:00:00', '1.2.3.4.5.6'), " &
                      "('<>', 0, 0, '2008/2', 900, 0, 2008, '2009-03-01 00:00:00', '1.2.3.4.5.6'), " &
                      "('<>', 0, 0, '2007/2', 7, 0, 2008, '2008-03-01 00:00:00', '1.2.3.4.5.6'), " &
                      "('<>', 0, 0, '2008/7', 60, 0, 2009, '2008-06-01 00:00:00', '1.2.3.4.5.6'), " &
                      "('<>', 0, 0, '2008/8', 11, 0, 2008, '2008-03-01 00:00:00', '1.2.3.45.6.7')")
    End Sub

    ''' <summary>Clicca il pulsante col periodo 2008 scelto nel dialogo e salva la cartella rimasta aperta in revisione.</summary>
    Private Shared Function Genera(ByVal sModello As String, ByVal azione As Action(Of FrmConto)) As String
        ' The model is a one-cell sheet. The same file goes into all three boxes, so whichever
        ' button runs finds its model.
        Dim sFile As String = Xls.Scrivi(sModello, {Riga(1, 0, "Riepilogo")})
        Dialoghi.Avvia()
        ' Dialoghi's timer runs this handler when FrmSelezionaPeriodo opens: it sets the 2008
        ' period and confirms it.
        Dialoghi.Quando(Of FrmSelezionaPeriodo)(Sub(p)
                                                    p.dtpDataDal.Value = #1/1/2008#
                                                    p.dtpDataAl.Value = #12/31/2008#
                                                    p.btnSeleziona.PerformClick()
                                                End Sub)
        Using f As New FrmConto
            f.Show()
            f.editFileExcelBilancioPreventivo.Text = sFile
            f.editFileExcelBilancioConsuntivo.Text = sFile
            f.editFileExcelConto8.Text = sFile
            azione(f)
        End Using
        Assert.Empty(Dialoghi.Messaggi)
        ' The filled workbook stays open in its review window after FrmConto is disposed. The
        ' values reach sFile only once it is saved there.
        SalvaInRevisione(sModello)
        Return sFile
    End Function

    ''' <summary>La finestra di revisione della cartella: elenca il foglio compilato (qui reso come testi
    ''' per riga); "Salva" la scrive sul file.</summary>
    Private Shared Function SalvaInRevisione(ByVal sModello As String) As List(Of String())
        ' The review window is found by its title "Excel - " plus the model name. Single throws if
        ' there is no such window or more than one.
        Dim fx As Form = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.Text = "Excel - " & sModello)
        Dim dgv As DataGridView = fx.Controls.OfType(Of DataGridView)().Single()
        Dim t As Date = Now
        ' Messages are pumped for up to five seconds, until the grid has at least seven rows.
        ' After that the rows are read as they are.
        Do While dgv.RowCount < 7 AndAlso Now < t.AddSeconds(5)
            Application.DoEvents()
        Loop
        Dim righe As List(Of String()) = (From r As DataGridViewRow In dgv.Rows Select (From c As DataGridViewCell In r.Cells Select CStr(c.Value)).ToArray()).ToList()
        ' StatusStrip derives from ToolStrip, so it is excluded to get the window's toolbar.
        Dim ts As ToolStrip = fx.Controls.OfType(Of ToolStrip)().Single(Function(x) Not TypeOf x Is StatusStrip)
        ' "Salva" is clicked before Close, so the file is written before the window goes away.
        ts.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Salva").PerformClick()
        fx.Close()
        Return righe
    End Function

    Private Shared Function RigaFoglio(ByVal sFile As String, ByVal iRiga As Integer, ByVal sColonne As String) As String
        ' Each character of sColonne is a column letter. For example, (sFile, 27, "CDFG") reads
        ' C27, D27, F27 and G27 and joins them with spaces. Missing cells become "", and numbers
        ' are printed in invariant form.
        Return String.Join(" ", From c In sColonne Select Convert.ToString(Xls.Cella(sFile, c & iRiga), Globalization.CultureInfo.InvariantCulture))
    End Function

    <Fact>
    Public Sub RiepilogoConto8_TotaliPerNaturaCompetenzaEResidui()
        TestDb.Prepara()
        ' C3 has competence 2008/1 (1000 minus 200 variazioni = 800, 500 liquidated) and residue
        ' 2007/4 (300, 100 liquidated). H7 is on account 8.9. A1 is on 4.1.
        TestDb.Esegui("INSERT INTO Impegno (IDNatura, TotLiquidato, TotVariazioni, cod_impegno, imp_impegno, imp_originario, anno_eserc, compute_0031) VALUES " &
                      "('C3', 500, 200, '2008/1', 1000, 0, 2008, '8.1'), ('C3', 100, 0, '2007/4', 300, 0, 2008, '8.1'), " &
                      "('H7', 5, 0, '2008/2', 10, 0, 2008, '8.9'), ('A1', 0, 0, '2008/3', 999, 0, 2008, '4.1')")
        ' Il modello tiene in C52 un totale per formula delle celle che il programma scrive; la formula
        ' in C50 lascia il posto al valore che il programma vi scrive.
        Dim sFile As String = Xls.Scrivi("conto8.xls", {Riga(1, 0, "Conto 8")}.Concat(Enumerable.Repeat(Riga(1), 48)).Concat({Riga(3, 2, "=SUM(C7:C45)"), Riga(1), Riga(3, 2, "=SUM(C7:C45)")}))
        Dialoghi.Avvia()
        Using f As New FrmConto
            f.Show()
            ' These two values must appear in C4 and C6.
            f.editCentroSpesa_Numero.Text = "42"
            f.editCentroSpesa_Denominazione.Text = "Dipartimento"
            f.editFileExcelConto8.Text = sFile
            f.btnGeneraRiepilogoExcelConto8.PerformClick()
        End Using
        Assert.Empty(Dialoghi.Messaggi)
        Dim aRighe As List(Of String()) = SalvaInRevisione("conto8.xls")
        ' Row 3, column 2 of the review grid is cell C4.
        Assert.Equal("42", aRighe(3)(2))
        Assert.Equal("42 Dipartimento", RigaFoglio(sFile, 4, "C") & " " & RigaFoglio(sFile, 6, "C"))
        ' C3 di competenza: impegnato meno variazioni e liquidato in C/D; residuo in F/G.
        Assert.Equal("800 500 300 100", RigaFoglio(sFile, 27, "CDFG"))
        ' H7 fills row 50, replacing the formula written there with 10 and 5.
        Assert.Equal("10 5 0 0", RigaFoglio(sFile, 50, "CDFG"))
        Assert.Equal("0 0 0 0", RigaFoglio(sFile, 16, "CDFG"))
        ' SUM(C7:C45) gives 800 because C27 is the only value in that range. C50 lies outside it.
        Assert.Equal("800", aRighe(51)(2))
        Assert.Equal("800", RigaFoglio(sFile, 52, "C"))
    End Sub

    <Fact>
    Public Sub RiepilogoConto8_NaturaSenzaVoceScartataConMessaggio()
        TestDb.Prepara()
        TestDb.Esegui("INSERT INTO Impegno (IDNatura, TotLiquidato, TotVariazioni, cod_impegno, imp_impegno, imp_originario, anno_eserc, compute_0031) VALUES " &
                      "('<>', 0, 0, '2008/5', 10, 0, 2008, '8.1')")
        Dim sFile As String = Xls.Scrivi("conto8.xls", {Riga(1, 0, "Conto 8")})
        Dialoghi.Avvia()
        Using f As New FrmConto
            f.Show()
            f.editFileExcelConto8.Text = sFile
            f.btnGeneraRiepilogoExcelConto8.PerformClick()
        End Using
        ' The impegno with nature "<>" is reported as "<> 2008/5" and left out of every row.
        Assert.Equal({"<> 2008/5"}, Dialoghi.Messaggi)
        SalvaInRevisione("conto8.xls")
        Assert.Equal("0 0 0 0", RigaFoglio(sFile, 16, "CDFG"))
    End Sub

    <Fact>
    Public Sub RiepilogoBilancioPreventivo_PerContoDelQuartoLivello()
        PreparaBilancio()
        Dim sFile As String = Genera("preventivo.xls", Sub(f) f.btnGeneraRiepilogoExcelBilancioPreventivo.PerformClick())
        ' Assegnato 1080 nel 2008 (380 AM): C 380, D 700; impegnato nell'esercizio 2008: E 450, F 630.
        Assert.Equal("1.2.3.4 Attrezzature 380 700 450 630", RigaFoglio(sFile, 7, "ABCDEF"))
        Assert.Equal("", RigaFoglio(sFile, 8, "A"))
    End Sub

    <Fact>
    Public Sub RiepilogoBilancioConsuntivo_PerContoDelQuartoLivello()
        PreparaBilancio()
        Dim sFile As String = Genera("consuntivo.xls", Sub(f) f.btnGeneraRiepilogoExcelBilancioConsuntivo.PerformClick())
        Assert.Equal("1.2.3.4 Attrezzature 1080 510", RigaFoglio(sFile, 7, "ABCD"))
    End Sub

    <Fact>
    Public Sub RiepilogoBilancioPreventivoCO_SoloVociDelContributoOrdinario()
        PreparaBilancio()
        Dim sFile As String = Genera("preventivoCO.xls", Sub(f) f.btnGeneraRiepilogoExcelBilancioPreventivoCO.PerformClick())
        ' 300 AM and 700 other, 450 impegnato, and F = 1000 − 450 = 550.
        Assert.Equal("1.2.3.4.5.6 Contributo ordinario 300 700 450 550", RigaFoglio(sFile, 7, "ABCDEF"))
        Assert.Equal("", RigaFoglio(sFile, 8, "A"))
    End Sub

    <Fact>
    Public Sub RiepilogoBilancioConsuntivoCO_SoloVociDelContributoOrdinario()
        PreparaBilancio()
        Dim sFile As String = Genera("consuntivoCO.xls", Sub(f) f.btnGeneraRiepilogoExcelBilancioConsuntivoCO.PerformClick())
        ' 1000 = 300 + 700, the two 2008 assegnazioni on 1.2.3.4.5.6.
        Assert.Equal("1.2.3.4.5.6 Contributo ordinario 1000 510", RigaFoglio(sFile, 7, "ABCD"))
        Assert.Equal("", RigaFoglio(sFile, 8, "A"))
    End Sub

    <Fact>
    Public Sub Riepiloghi_SenzaFileIndicato_Messaggio()
        TestDb.Prepara()
        Dim Finestre = Function() Application.OpenForms.Cast(Of Form)().Count(Function(x) x.Text.StartsWith("Excel - "))
        Dim nFinestre As Integer = Finestre()
        Dialoghi.Avvia()
        Using f As New FrmConto
            f.Show()
            For Each b As Button In {f.btnGeneraRiepilogoExcelConto8, f.btnGeneraRiepilogoExcelBilancioPreventivo, f.btnGeneraRiepilogoExcelBilancioConsuntivo,
                                     f.btnGeneraRiepilogoExcelBilancioPreventivoCO, f.btnGeneraRiepilogoExcelBilancioConsuntivoCO}
                ' The tab is reset before each click, so each button on its own must switch to
                ' TabImportazione.
                f.TabContenitore1.SelectedTab = f.TabImpegni
                b.PerformClick()
                Assert.Same(f.TabImportazione, f.TabContenitore1.SelectedTab)
            Next
        End Using
        ' The preventivo text appears twice because the CO preventivo button gives the same
        ' message.
        Assert.Equal({"Il file excel del conto8 non è stato indicato.", "Il file excel del bilancio preventivo non è stato indicato.",
                      "Il file excel del bilancio consuntivo non è stato indicato.", "Il file excel del bilancio preventivo non è stato indicato.",
                      "Il file excel del bilancio Consuntivo non è stato indicato."}, Dialoghi.Messaggi)
        ' No review window may open when the file is missing.
        Assert.Equal(nFinestre, Finestre())
    End Sub

End Class
