' Le griglie di FrmConto e FrmInventario: righe sotto le intestazioni con piedi e conteggi,
' dettagli che seguono impegno e mandato correnti, barra dei filtri (regole di FiltraDataGrid),
' celle "<>" in rosso, natura e inventario sulle righe selezionate, Stampa elenco, Aggiorna
' griglia, conti di livello 4 e 6.
Imports System.Reflection
Imports C1.Win.C1TrueDBGrid

''' <summary>
''' Each test rebuilds the same fixture with Dati, opens FrmConto or FrmInventario and drives it
''' like a user would: it clicks row selectors, moves the current cell, types into filter boxes and
''' clicks menu items. It then checks grid captions, footers, the database and the messages Dialoghi
''' captured. Attendi sits after every step whose effect arrives through queued window messages.
''' </summary>
Public Class GrigliaTests

    ''' <summary>Conti, quattro impegni (2022/7 residuo su conto 8, 2023/3 su conto 8 senza natura),
    ''' liquidazioni, variazioni, due mandati e tre beni.</summary>
    Private Shared Sub Dati()
        ' The amounts below are chosen so the footers can be checked by hand. imp_impegno sums to
        ' 250 + 1000.25 + 50 + 120 = 1420.25, and TotLiquidato to 100 + 300 + 20 + 0 = 420, so
        ' Disponibilità totals 1420.25 − 420 = 1000.25. For row 0 (2022/7) that is 250 − 100 =
        ' 150.
        TestDb.Prepara()
        TestDb.Esegui("INSERT INTO ContoLivello4 (Conto, ContributoOrdinario, Descrizione) VALUES ('1.2.3.4', 0, 'Spese correnti'), ('8.1.1.1', 1, 'Patrimoniale')")
        TestDb.Esegui("INSERT INTO ContoLivello6 (Conto, ContributoOrdinario, Descrizione) VALUES ('1.2.3.4.5.6', 1, 'Missioni')")
        ' Three codes begin with 2023, so the "2023" prefix filter keeps 1000.25 + 50 + 120 =
        ' 1170.25 (Comp. impegnato). 2022/7 alone makes up the residual columns: 250 impegnato and
        ' 100 liquidato. Two rows have natura '<>' for the red-cell test, and two accounts start
        ' with 8 for the refused natura.
        TestDb.Esegui("INSERT INTO Impegno (IDNatura, cod_impegno, anno_eserc, imp_impegno, imp_originario, data_impegno, TotLiquidato, TotVariazioni, causale, compute_0031) VALUES " &
                      "('C2', '2022/7', 2023, 250, 300, '2022-11-15 00:00:00', 100, 0, 'Materiale', '8.1.1.1.2.3'), " &
                      "('A1', '2023/1', 2023, 1000.25, 1000.25, '2023-02-01 00:00:00', 300, -10, 'Missione', '1.2.3.4.5.6'), " &
                      "('<>', '2023/2', 2023, 50, 50, '2023-03-01 00:00:00', 20, 4, 'Cancelleria', '1.2.3.4.5.7'), " &
                      "('<>', '2023/3', 2023, 120, 120, '2023-05-10 00:00:00', 0, 0, 'Manutenzione', '8.1.1.1.2.4')")
        ' Liquidations link impegni to mandati. M1 has only L1, while M2 has L2 and L3, which is
        ' what the detail grid shows when the current mandato moves to row 1.
        TestDb.Esegui("INSERT INTO Liquidazione (cod_liquidaz, cod_impegno, anno_eserc, imp_liquidaz, cod_mandato, data_emis) VALUES " &
                      "('L1', '2023/1', 2023, 300, 'M1', '2023-04-01 00:00:00'), ('L2', '2023/2', 2023, 20, 'M2', '2023-05-01 00:00:00'), ('L3', '2022/7', 2023, 100, 'M2', '2023-05-03 00:00:00')")
        ' 2023/2 has exactly one riaccertamento. The Tutti box must therefore raise the count from
        ' 1 to 2 by showing the row of 2023/1 too.
        TestDb.Esegui("INSERT INTO Riaccertamento (cod_impegno, imp_variaz, data_variazione) VALUES ('2023/1', -10, '2023-06-01 00:00:00'), ('2023/2', 4, '2023-06-01 00:00:00')")
        ' 2023/1 is the only impegno with a storicizzazione. Its amount of 7 is what the ">100"
        ' filter later removes.
        TestDb.Esegui("INSERT INTO Storicizzazione (cod_impegno, imp_variaz, data_variazione) VALUES ('2023/1', 7, '2023-07-01 00:00:00')")
        ' imp_mandato sums to 300 + 120 = 420, the footer of the mandati grid.
        TestDb.Esegui("INSERT INTO Mandato (cod_mandato, anno_eserc, imp_mandato, data_emis, imp_pagato, imp_spese, rit_irpef, rit_acc, rit_prev, rit_inpdap, rit_irap, rit_inps, rit_ant) VALUES " &
                      "('M1', 2023, 300, '2023-04-02 00:00:00', 300, 0, 0, 0, 0, 0, 0, 0, 0), ('M2', 2023, 120, '2023-05-02 00:00:00', 100, 2, 20, 0, 0, 0, 0, 0, 0)")
        ' M1 holds beni 7 and 8 (120.5 + 80 = 200.5), shown when the form opens. M2 holds bene 9,
        ' and all three add up to 1150.5. Bene 8 has ubicazione '<>'.
        TestDb.Esegui("INSERT INTO Inventario (IDUbicazione, cod_bene_k, desc_bene_mobiliare, valore_acquisizione, flg_scar, anno_eserc, cod_mandato, note) VALUES " &
                      "('A12', 7, 'Tavolo', 120.5, 'N', 2023, 'M1', ''), ('<>', 8, 'Sedia', 80, 'N', 2023, 'M1', ''), ('B3', 9, 'Computer', 950, 'N', 2023, 'M2', '')")
    End Sub

    ''' <summary>La tabella delle righe dentro la griglia.</summary>
    Private Shared Function Vista(ByVal g As C1TrueDBGrid) As DataGridView
        ' First throws if the grid has no child DataGridView, so a layout change fails loudly here
        ' rather than in the asserts.
        Return g.Controls.OfType(Of DataGridView)().First()
    End Function

    ''' <summary>La casella di una colonna nella barra dei filtri o, con bNuova, nella riga di inserimento.</summary>
    Private Shared Function Casella(ByVal g As C1TrueDBGrid, ByVal sCaption As String, Optional ByVal bNuova As Boolean = False) As TextBox
        ' Panels docked at the bottom hold the insertion row, and the others hold the filter bar;
        ' comparing the Dock test with bNuova picks one kind. Each box is found through the
        ' C1DataColumn in its Tag, matched on Caption, and First throws when no caption matches.
        Return g.Controls.OfType(Of Panel)().Where(Function(p) (p.Dock = DockStyle.Bottom) = bNuova) _
                .SelectMany(Function(p) p.Controls.OfType(Of TextBox)()).First(Function(t) DirectCast(t.Tag, C1DataColumn).Caption = sCaption)
    End Function

    ''' <summary>Seleziona le righe dai loro selettori, come col clic sull'intestazione di riga.</summary>
    Private Shared Sub Seleziona(ByVal g As C1TrueDBGrid, ByVal ParamArray righe As Integer())
        ' Clearing first means only the rows listed end up selected. With no rows passed, the
        ' selection is empty, which drives the "Nessuna riga selezionata." cases.
        Vista(g).ClearSelection()
        For Each r As Integer In righe
            Vista(g).Rows(r).Selected = True
        Next
    End Sub

    ''' <summary>Porta la cella corrente sulla riga, come col clic su una sua cella.</summary>
    Private Shared Sub VaiARiga(ByVal g As C1TrueDBGrid, ByVal riga As Integer)
        ' Setting CurrentCell moves the grid's current row. Attendi then lets the handlers that
        ' reload the detail tabs run before anything is checked.
        Vista(g).CurrentCell = Vista(g).Rows(riga).Cells(1)
        Attendi()
    End Sub

    ''' <summary>
    ''' Pumps the message queue several times so work posted during the previous step, such as
    ''' reloads, repaints or committed edits, has finished before the next assert.
    ''' </summary>
    Private Shared Sub Attendi()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    Private Shared Function Righe(ByVal ds As DataSet, ByVal sCampo As String) As String()
        ' Returns the field from every row of the first table in row order. CStr throws on a
        ' DBNull value, so the field must be filled in every row.
        Return ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(sCampo))).ToArray()
    End Function

    <Fact>
    Public Sub FrmConto_RigheSottoLeIntestazioniConPiediEConteggi()
        Dati()
        Dialoghi.Avvia()
        Using frm As New FrmConto
            frm.Show()
            Dim v As DataGridView = Vista(frm.dgrImpegni)
            Assert.Equal(4, v.Rows.Count)
            ' Only visible columns count, so hidden key columns in front do not shift the expected
            ' headers.
            Assert.Equal({"Natura", "Impegno", "Esercizio"}, v.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Take(3).Select(Function(c) c.HeaderText))
            Assert.Equal("2022/7", frm.dgrImpegni(0, "Impegno"))
            Assert.Equal("Elenco impegni (Totale individuati 4)", frm.dgrImpegni.Caption)
            ' Format with "c" uses the test's current culture, so the expected text matches a
            ' footer formatted the same way.
            Assert.Equal(Format(1420.25, "c"), frm.dgrImpegni.Columns("imp_impegno").FooterText)
            Assert.Equal(Format(420, "c"), frm.dgrImpegni.Columns("Totale liquidato").FooterText)
            ' Colonne calcolate: disponibilità, competenza (impegni dell'anno) e residui.
            Assert.Equal(Format(1000.25, "c"), frm.dgrImpegni.Columns("Disponibilità").FooterText)
            ' Only impegni of the year count as competenza: 1000.25 + 50 + 120 = 1170.25, leaving
            ' 2022/7 out.
            Assert.Equal(Format(1170.25, "c"), frm.dgrImpegni.Columns("Comp. impegnato").FooterText)
            Assert.Equal(Format(250, "c"), frm.dgrImpegni.Columns("Resid. impegnato").FooterText)
            Assert.Equal(Format(100, "c"), frm.dgrImpegni.Columns("Resid. liquidato").FooterText)
            ' 2022/7 is a residual, so its competenza cell is empty rather than zero.
            Assert.Null(frm.dgrImpegni(0, "Comp. impegnato"))
            Assert.Equal(150D, CDec(frm.dgrImpegni(0, "Disponibilità")))
            Assert.Equal("Elenco mandati (Totale individuati 2)", frm.dgrMandati.Caption)
            Assert.Equal(Format(420, "c"), frm.dgrMandati.Columns("Imp. mandato").FooterText)
            ' I beni del mandato corrente si caricano già all'apertura.
            Assert.Equal("Beni acquistati (Totale individuati 2)", frm.TabInventarioMandati.Text)
            ' The current mandato at opening is row 0, M1, whose beni are 120.5 + 80.
            Assert.Equal(Format(200.5, "c"), frm.dgrInventarioMandati.Columns("Valore").FooterText)
            Assert.Equal("Descrizione Conto al quarto livello (Totale individuati 2)", frm.dgrContoLivello4.Caption)
            Assert.Equal("Descrizione Conto al sesto livello (Totale individuati 1)", frm.dgrContoLivello6.Caption)
            Assert.Empty(Dialoghi.Messaggi)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FrmConto_CambioDiImpegnoOMandatoEBoxTutti_RicaricanoIDettagli()
        Dati()
        Dialoghi.Avvia()
        Using frm As New FrmConto
            frm.Show()
            ' Row 2 is 2023/2, which has one liquidation (L2), one riaccertamento (+4) and no
            ' storicizzazioni.
            VaiARiga(frm.dgrImpegni, 2)
            Assert.Equal({"L2"}, Righe(frm.dsLiquidazioneImpegni, "cod_liquidaz"))
            Assert.Equal("Liquidazioni (Totale individuate 1)", frm.TabLiquidazioniImpegni.Text)
            Assert.Equal("Riaccertamenti (Totale individuati 1)", frm.TabRiaccertamenti.Text)
            Assert.Equal("Storicizzazioni (Totale individuate 0)", frm.TabStoricizzazioni.Text)
            ' Ticking Tutti reloads the riaccertamenti without the current-impegno restriction, so
            ' both rows in the fixture appear.
            frm.chkRiaccertamenti_Tutti.Checked = True
            Assert.Equal(2, frm.dsRiaccertamento.Tables(0).Rows.Count)

            ' Row 1 of the mandati grid is M2, so liquidations L2 and L3 and bene 9 follow it.
            VaiARiga(frm.dgrMandati, 1)
            Assert.Equal({"L2", "L3"}, Righe(frm.dsLiquidazioneMandati, "cod_liquidaz"))
            Assert.Equal({"Computer"}, Righe(frm.dsInventarioMandati, "desc_bene_mobiliare"))
            frm.nudInventarioMandatiAnnoEsercizio.Value = 2023
            ' With year 2023 and Tutto ticked, the list is no longer limited to M2, so all three
            ' beni are counted.
            frm.chkInventarioMandati_Tutto.Checked = True
            Assert.Equal("Beni acquistati (Totale individuati 3)", frm.TabInventarioMandati.Text)
            Assert.Empty(Dialoghi.Messaggi)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FrmConto_BarraFiltri_RestringonoRighePiediEDettagli()
        Dati()
        Dialoghi.Avvia()
        Using frm As New FrmConto
            frm.Show()
            Dim g As C1TrueDBGrid = frm.dgrImpegni
            ' A plain value is a prefix match, so "2023" drops 2022/7 and leaves three rows
            ' totalling 1170.25.
            Casella(g, "Impegno").Text = "2023"
            Assert.Equal("Elenco impegni (Totale individuati 3)", g.Caption)
            Assert.Equal(Format(1170.25, "c"), g.Columns("imp_impegno").FooterText)
            ' The date filter combines with the Impegno one. Of the three 2023 impegni, only
            ' 2023/3 (10 May) is on or after 1 April, and it has no liquidations.
            Casella(g, "Data impegno").Text = ">=01/04/2023"
            Assert.Equal(1, Vista(g).Rows.Count)
            Assert.Equal("Elenco impegni (Totale individuati 1)", g.Caption)
            Assert.Equal("2023/3", g(0, "Impegno"))
            Assert.Equal("Liquidazioni (Totale individuate 0)", frm.TabLiquidazioniImpegni.Text)

            Casella(g, "Data impegno").Text = ""
            ' With only the "2023" filter left, row 0 is 2023/1, the impegno with one
            ' storicizzazione.
            VaiARiga(g, 0)
            Assert.Equal("Storicizzazioni (Totale individuate 1)", frm.TabStoricizzazioni.Text)
            ' A filter on a detail grid changes only that tab's count: the riaccertamenti of
            ' 2023/1 are still 1.
            Casella(frm.dgrStoricizzazioni, "Imp. variaz.").Text = ">100"
            Assert.Equal("Storicizzazioni (Totale individuate 0)", frm.TabStoricizzazioni.Text)
            Assert.Equal("Riaccertamenti (Totale individuati 1)", frm.TabRiaccertamenti.Text)
            Assert.Empty(Dialoghi.Messaggi)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FrmConto_CelleSenzaNaturaInRosso()
        Dati()
        Dialoghi.Avvia()
        Using frm As New FrmConto
            frm.Show()
            ' The tab is brought to front so the grid is laid out and can be drawn to a bitmap.
            frm.TabContenitore1.SelectedTab = frm.TabImpegni
            Dim v As DataGridView = Vista(frm.dgrImpegni)
            ' Draws the whole grid into a bitmap and reads one pixel of column 1 in the given row.
            ' The pixel sits 5 pixels inside the cell's right edge at mid-height, so it shows the
            ' cell background.
            Dim Colore = Function(riga As Integer) As Color
                             Dim r As Rectangle = v.GetCellDisplayRectangle(1, riga, False)
                             Using bmp As New Bitmap(v.Width, v.Height)
                                 v.DrawToBitmap(bmp, New Rectangle(0, 0, v.Width, v.Height))
                                 Return bmp.GetPixel(r.Right - 5, r.Top + r.Height \ 2)
                             End Using
                         End Function
            ' Riga 1 (A1, a righe alterne) bianca; filtrando i "<>", la seconda riga (non corrente) è rossa.
            Assert.Equal(Color.White.ToArgb(), Colore(1).ToArgb())
            ' "<" is a prefix match that keeps only 2023/2 and 2023/3, both '<>'. Row 1 is then
            ' 2023/3, not the current row, so no selection colour covers it.
            Casella(frm.dgrImpegni, "Natura").Text = "<"
            Attendi()
            Assert.Equal(Color.Red.ToArgb(), Colore(1).ToArgb())
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FrmConto_NaturaDalMenuSulleRigheSelezionate()
        Dati()
        Using frm As New FrmConto
            frm.Show()
            frm.TabContenitore1.SelectedTab = frm.TabImpegni
            ' 2023/1 (conto 1...) prende il codice Z1; 2023/3 (conto 8) lo rifiuta.
            Seleziona(frm.dgrImpegni, 1, 3)
            ' Avvia restarts the capture of messages, and its argument is the answer given to
            ' confirmation boxes. Yes lets the change go through after the "Sei sicuro" question.
            Dialoghi.Avvia(DialogResult.Yes)
            frm.AssegniDiRicercToolStripMenuItem.PerformClick()
            Assert.Equal({"Sei sicuro di voler applicare la natura <Z1> a 2 impegno/i ?",
                          "I codici personalizzati non possono essere applicati ad impegni collegati al conto 8"}, Dialoghi.Messaggi)
            Assert.Equal("Z1", TestDb.Valore("SELECT IDNatura FROM Impegno WHERE cod_impegno = '2023/1'"))
            Assert.Equal("<>", TestDb.Valore("SELECT IDNatura FROM Impegno WHERE cod_impegno = '2023/3'"))

            Seleziona(frm.dgrImpegni, 0)
            ' Row 0 is 2022/7, whose natura 'C2' goes back to '<>'.
            frm.AnnullaImpostazioneToolStripMenuItem.PerformClick()
            Assert.Equal("<>", TestDb.Valore("SELECT IDNatura FROM Impegno WHERE cod_impegno = '2022/7'"))

            ' With nothing selected, the menu item only reports the empty selection.
            Seleziona(frm.dgrImpegni)
            Dialoghi.Avvia()
            frm.MissioniERimborsiSpeseDiTrasfertaToolStripMenuItem.PerformClick()
            Assert.Equal({"Nessuna riga selezionata."}, Dialoghi.Messaggi)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FrmConto_BeniDelMandato_UbicazioneScaricoNoteSulleRigheSelezionate()
        Dati()
        Using frm As New FrmConto
            frm.Show()
            frm.TabContenitore1.SelectedTab = frm.TabMandati
            ' At opening the current mandato is M1, so this grid shows beni 7 (row 0) and 8 (row
            ' 1).
            frm.TabContenitoreMandati_L.SelectedTab = frm.TabInventarioMandati
            Dim g As C1TrueDBGrid = frm.dgrInventarioMandati
            Dialoghi.Avvia()
            ' Quando registers what to do when a FrmImpostaUbicazione is shown: type the value and
            ' confirm it. The same dialog later supplies the note text.
            Dialoghi.Quando(Of FrmImpostaUbicazione)(Sub(f)
                                                         f.editUbicazione.Text = "C7"
                                                         f.btnSeleziona.PerformClick()
                                                     End Sub)
            Seleziona(g, 1)
            ' Only the selected bene 8 changes, and bene 7 keeps A12.
            frm.ImpostaUbicazioneBeneToolStripMenuItem7.PerformClick()
            Assert.Equal("C7", TestDb.Valore("SELECT IDUbicazione FROM Inventario WHERE cod_bene_k = 8"))
            Assert.Equal("A12", TestDb.Valore("SELECT IDUbicazione FROM Inventario WHERE cod_bene_k = 7"))
            Seleziona(g, 0, 1)
            frm.ImpostaScaricoBeneScaricoSIToolStripMenuItem7.PerformClick()
            ' Both selected beni are now marked scaricati. No other fixture row has 'S', so the
            ' count is 2.
            Assert.Equal(2L, TestDb.Valore("SELECT COUNT(*) FROM Inventario WHERE flg_scar = 'S'"))
            Dialoghi.Quando(Of FrmImpostaUbicazione)(Sub(f)
                                                         f.editUbicazione.Text = "DA RIPARARE"
                                                         f.btnSeleziona.PerformClick()
                                                     End Sub)
            Seleziona(g, 0)
            frm.ImpostaNoteToolStripMenuItem.PerformClick()
            Assert.Equal("DA RIPARARE", TestDb.Valore("SELECT note FROM Inventario WHERE cod_bene_k = 7"))
            Assert.Empty(Dialoghi.Messaggi)
            Seleziona(g)
            frm.ImpostaScaricoBeneScaricoNOToolStripMenuItem7.PerformClick()
            Assert.Equal({"Nessuna riga selezionata."}, Dialoghi.Messaggi)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StampaElenco_SceltaColonneEAnteprimaSenzaLeEscluse()
        Dati()
        Using frm As New FrmConto
            frm.Show()
            Dim colonne As List(Of String) = Nothing, pagine As Integer = 0
            Dialoghi.Avvia()
            ' Unticking Causale in the column chooser should drop it from the preview only.
            Dialoghi.Quando(Of FrmSelezionaColonne)(Sub(f)
                                                        f.lvSelezionaColonna.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Causale").Checked = False
                                                        f.btnSeleziona.PerformClick()
                                                    End Sub)
            Dialoghi.Quando(Of AnteprimaStampa)(Sub(f)
                                                    colonne = f.Colonne
                                                    pagine = f.Pagine.Count
                                                    f.Close()
                                                End Sub)
            frm.StampaElencoToolStripMenuItem.PerformClick()
            Assert.True(pagine > 0)
            ' The preview keeps the grid's column order, leaves out the hidden ID column and
            ' includes computed columns such as Resid. liquidato.
            Assert.Equal({"Natura", "Impegno"}, colonne.Take(2))
            Assert.DoesNotContain("Causale", colonne)
            Assert.DoesNotContain("ID", colonne)
            Assert.Contains("Resid. liquidato", colonne)
            ' The choice affects printing only; the grid column stays visible.
            Assert.True(frm.dgrImpegni.Splits(0).DisplayColumns("Causale").Visible)

            ' Annulla nella scelta delle colonne: nessuna anteprima.
            colonne = Nothing
            Dialoghi.Avvia()
            ' Cancelling the column chooser must stop before the preview, so the AnteprimaStampa
            ' handler never runs and colonne stays Nothing.
            Dialoghi.Quando(Of FrmSelezionaColonne)(Sub(f) f.btnAnnulla.PerformClick())
            Dialoghi.Quando(Of AnteprimaStampa)(Sub(f)
                                                    colonne = f.Colonne
                                                    f.Close()
                                                End Sub)
            frm.StampaElencoToolStripMenuItem5.PerformClick()
            ' Pending messages are drained so a preview shown late would still have set colonne
            ' before the check.
            Attendi()
            Assert.Null(colonne)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AggiornaGriglia_RicaricaImpegniEMandatiSullaStessaRiga()
        Dati()
        Dialoghi.Avvia()
        Using frm As New FrmConto
            frm.Show()
            ' The current row is set to 2023/2 before the refresh, to check that the refresh keeps
            ' it.
            VaiARiga(frm.dgrImpegni, 2)
            TestDb.Esegui("INSERT INTO Impegno (IDNatura, cod_impegno, anno_eserc, imp_impegno, imp_originario, TotLiquidato, TotVariazioni, compute_0031) VALUES ('B1', '2023/9', 2023, 5, 5, 0, 0, '1.2')")
            TestDb.Esegui("INSERT INTO Mandato (cod_mandato, anno_eserc, imp_mandato, imp_pagato, imp_spese, rit_irpef, rit_acc, rit_prev, rit_inpdap, rit_irap, rit_inps, rit_ant) VALUES ('M3', 2023, 1, 1, 0, 0, 0, 0, 0, 0, 0, 0)")
            ' One click reloads both grids, which picks up the new impegno and mandato (5 and 3).
            frm.AggiornaGrigliaToolStripMenuItem5.PerformClick()
            Assert.Equal("Elenco impegni (Totale individuati 5)", frm.dgrImpegni.Caption)
            Assert.Equal("Elenco mandati (Totale individuati 3)", frm.dgrMandati.Caption)
            ' The refresh keeps the current row index, and the liquidations show the detail still
            ' follows 2023/2.
            Assert.Equal(2, frm.dgrImpegni.Row)
            Assert.Equal({"L2"}, Righe(frm.dsLiquidazioneImpegni, "cod_liquidaz"))
            Assert.Empty(Dialoghi.Messaggi)
            frm.Close()
        End Using
    End Sub

    ''' <summary>Scrive una riga nella riga di inserimento e preme Invio.</summary>
    Private Shared Sub Inserisci(ByVal g As C1TrueDBGrid, ByVal sConto As String, ByVal sDescrizione As String)
        ' The insertion row fills Conto first, then Descrizione, where the Enter key is handled.
        Casella(g, "Conto", True).Text = sConto
        Dim tb As TextBox = Casella(g, "Descrizione", True)
        tb.Text = sDescrizione
        ' OnKeyDown is Protected on Control, so reflection calls it to raise the box's KeyDown
        ' handlers with Enter, as a real key press would.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tb, {New KeyEventArgs(Keys.Enter)})
        Attendi()
    End Sub

    <Fact>
    Public Sub ContiLivello4e6_InserimentoDoppioneModificaCancellazione()
        Dati()
        Using frm As New FrmConto
            frm.Show()
            frm.TabContenitore1.SelectedTab = frm.TabConto
            ' Yes answers any confirmation, but the duplicate check below still has to refuse.
            Dialoghi.Avvia(DialogResult.Yes)
            Inserisci(frm.dgrContoLivello4, "1.2.3.5", "Nuovo")
            Assert.Equal("Nuovo", TestDb.Valore("SELECT Descrizione FROM ContoLivello4 WHERE Conto = '1.2.3.5'"))
            Assert.Equal("Descrizione Conto al quarto livello (Totale individuati 3)", frm.dgrContoLivello4.Caption)
            ' The duplicate is refused with one message and no second row.
            Inserisci(frm.dgrContoLivello4, "1.2.3.4", "Doppione")
            Assert.Equal({"Conto già presente in archivio."}, Dialoghi.Messaggi)
            Assert.Equal(1L, TestDb.Valore("SELECT COUNT(*) FROM ContoLivello4 WHERE Conto = '1.2.3.4'"))
            Inserisci(frm.dgrContoLivello6, "1.2.3.4.5.8", "Cancelleria")
            Assert.Equal("Cancelleria", TestDb.Valore("SELECT Descrizione FROM ContoLivello6 WHERE Conto = '1.2.3.4.5.8'"))

            ' Modifica nella cella, confermata lasciando la riga (1.2.3.5 è la seconda).
            Dim v As DataGridView = Vista(frm.dgrContoLivello4)
            ' The column index is looked up by header, so column order in the grid layout does not
            ' matter.
            Dim iDescr As Integer = v.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText = "Descrizione").Index
            v.CurrentCell = v.Rows(1).Cells(iDescr)
            v.BeginEdit(True)
            v.EditingControl.Text = "Rinominato"
            ' Moving the current cell to another row ends the edit, and the form saves the change
            ' at that point.
            v.CurrentCell = v.Rows(0).Cells(iDescr)
            Attendi()
            Assert.Equal("Rinominato", TestDb.Valore("SELECT Descrizione FROM ContoLivello4 WHERE Conto = '1.2.3.5'"))

            ' Cancellazione con l'editor della cella aperto, poi un nuovo inserimento.
            VaiARiga(frm.dgrContoLivello4, 1)
            ' The editor is opened on purpose: deletion must close it before the row goes away.
            v.BeginEdit(True)
            Dialoghi.Avvia(DialogResult.Yes)
            frm.CancellaToolStripMenuItem8.PerformClick()
            Assert.Equal({"Sei sicuro di voler procedere alla cancellazione del conto?"}, Dialoghi.Messaggi)
            Assert.Equal(0L, TestDb.Valore("SELECT COUNT(*) FROM ContoLivello4 WHERE Conto = '1.2.3.5'"))
            Assert.Equal("Descrizione Conto al quarto livello (Totale individuati 2)", frm.dgrContoLivello4.Caption)
            Assert.False(v.IsCurrentCellInEditMode)
            Assert.Equal("8.1.1.1", v.Rows(1).Cells(1).FormattedValue)
            Dialoghi.Avvia()
            ' Avvia without an answer shows that a plain insert asks nothing: no message is
            ' recorded.
            Inserisci(frm.dgrContoLivello4, "4.01", "Trasferimenti")
            Assert.Equal("Trasferimenti", TestDb.Valore("SELECT Descrizione FROM ContoLivello4 WHERE Conto = '4.01'"))
            Assert.Empty(Dialoghi.Messaggi)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FrmInventario_CaricaBeniConTotale()
        Dati()
        Dialoghi.Avvia()
        Using frm As New FrmInventario
            frm.Show()
            frm.TabContenitore1.SelectedTab = frm.TabInventario
            Assert.Equal("Elenco beni acquistati (Totale individuati 3)", frm.dgrInventario.Caption)
            ' 120.5 + 80 + 950 = 1150.5 across all three beni.
            Assert.Equal(Format(1150.5, "c"), frm.dgrInventario.Columns("valore_acquisizione").FooterText)
            ' The rows come in the order "<>", A12, B3, which puts bene 8 on row 0 and bene 9 on
            ' row 2.
            Assert.Equal({"<>", "A12", "B3"}, Enumerable.Range(0, 3).Select(Function(i) CStr(frm.dgrInventario(i, "Ubicazione"))))
            Assert.Empty(Dialoghi.Messaggi)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FrmInventario_ImpostazioniSulleRigheSelezionate()
        Dati()
        Using frm As New FrmInventario
            frm.Show()
            frm.TabContenitore1.SelectedTab = frm.TabInventario
            Dialoghi.Avvia()
            Dialoghi.Quando(Of FrmImpostaUbicazione)(Sub(f)
                                                         f.editUbicazione.Text = "D4"
                                                         f.btnSeleziona.PerformClick()
                                                     End Sub)
            ' Rows 0 and 2 are beni 8 and 9, and bene 7 on row 1 is left alone.
            Seleziona(frm.dgrInventario, 0, 2)
            frm.ImpostaUbicazioneBeneToolStripMenuItem.PerformClick()
            ' The expected values follow the order of the codes 8, 7, 9.
            Assert.Equal({"D4", "A12", "D4"}, {8, 7, 9}.Select(Function(c) CStr(TestDb.Valore("SELECT IDUbicazione FROM Inventario WHERE cod_bene_k = " & c))))
            ' After the reload, the asserts show bene 7 (A12) on row 0, so clearing resets its
            ' ubicazione to '<>'.
            Seleziona(frm.dgrInventario, 0)
            frm.AnnullaImpostazioneToolStripMenuItem.PerformClick()
            ' Once that is cleared, row 1 holds bene 8, which is the one marked scaricato.
            Seleziona(frm.dgrInventario, 1)
            frm.ImpostaScaricoBeneScaricoSIToolStripMenuItem.PerformClick()
            Assert.Equal("<>", TestDb.Valore("SELECT IDUbicazione FROM Inventario WHERE cod_bene_k = 7"))
            Assert.Equal("S", TestDb.Valore("SELECT flg_scar FROM Inventario WHERE cod_bene_k = 8"))
            Dialoghi.Quando(Of FrmImpostaUbicazione)(Sub(f)
                                                         f.editUbicazione.Text = "NOTA"
                                                         f.btnSeleziona.PerformClick()
                                                     End Sub)
            ' Row 2 is now bene 9, which receives the note.
            Seleziona(frm.dgrInventario, 2)
            frm.ImpostaNoteToolStripMenuItem.PerformClick()
            Assert.Equal("NOTA", TestDb.Valore("SELECT note FROM Inventario WHERE cod_bene_k = 9"))
            Assert.Empty(Dialoghi.Messaggi)
            Seleziona(frm.dgrInventario)
            frm.AnnullaImpostazioneToolStripMenuItem.PerformClick()
            Assert.Equal({"Nessuna riga selezionata."}, Dialoghi.Messaggi)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FrmInventario_FiltroStampaElencoEAggiornaGriglia()
        Dati()
        Using frm As New FrmInventario
            frm.Show()
            frm.TabContenitore1.SelectedTab = frm.TabInventario
            Dim g As C1TrueDBGrid = frm.dgrInventario
            Dialoghi.Avvia()
            ' ">=100" keeps 120.5 and 950: two beni totalling 1070.5.
            Casella(g, "Valore").Text = ">=100"
            Assert.Equal("Elenco beni acquistati (Totale individuati 2)", g.Caption)
            Assert.Equal(Format(1070.5, "c"), g.Columns("Valore").FooterText)
            Dim colonne As List(Of String) = Nothing
            Dialoghi.Quando(Of FrmSelezionaColonne)(Sub(f) f.btnSeleziona.PerformClick())
            Dialoghi.Quando(Of AnteprimaStampa)(Sub(f)
                                                    colonne = f.Colonne
                                                    f.Close()
                                                End Sub)
            frm.StampaElencoToolStripMenuItem.PerformClick()
            ' With every column kept, the preview starts with these three columns.
            Assert.Equal({"Ubicazione", "CAT", "GR"}, colonne.Take(3))
            TestDb.Esegui("INSERT INTO Inventario (IDUbicazione, cod_bene_k, desc_bene_mobiliare, valore_acquisizione, flg_scar, anno_eserc, cod_mandato) VALUES ('E1', 10, 'Armadio', 300, 'N', 2023, 'M3')")
            ' The refresh keeps the ">=100" filter: the new 300 bene joins 120.5 and 950, giving
            ' 3, not 4.
            frm.AggiornaGrigliaToolStripMenuItem.PerformClick()
            Assert.Equal("Elenco beni acquistati (Totale individuati 3)", g.Caption)
            Assert.Empty(Dialoghi.Messaggi)
            frm.Close()
        End Using
    End Sub

    ''' <summary>Una griglia con le colonne date e il testo nella barra dei filtri.</summary>
    Private Shared Function Filtro(ByVal ParamArray colonne As String()) As String
        ' A fresh grid is used only to feed FiltraDataGrid, and Using disposes it afterwards.
        Using g As New C1TrueDBGrid
            ' Each argument is split at its first "=". The part before it becomes one line of
            ' PropBag in the form "Caption|field". For "Denominazione|denominazione==D'Amico" that
            ' line is "Denominazione|denominazione", and the filter text is "=D'Amico".
            g.PropBag = String.Join(vbCrLf, colonne.Select(Function(c) c.Split("="c)(0)))
            For i As Integer = 0 To colonne.Length - 1
                ' Filter texts are assigned by position, so the i-th argument fills the i-th
                ' column described in PropBag.
                g.Columns(i).FilterText = colonne(i).Substring(colonne(i).IndexOf("="c) + 1)
            Next
            ' Trim removes the spacing around the result, so the asserts compare only the
            ' expression.
            Return FiltraDataGrid(g).Trim()
        End Using
    End Function

    <Fact>
    Public Sub FiltraDataGrid_RegoleDiTestoNumeroDataEColonneNonElencate()
        ' Testo: prefisso, "=" esatto (apici raddoppiati), "%" come schema, "|" per alternative.
        Assert.Equal("causale like 'Miss*'", Filtro("Causale|causale=Miss"))
        Assert.Equal("denominazione = 'D''Amico'", Filtro("Denominazione|denominazione==D'Amico"))
        Assert.Equal("( c like 'ab*' OR c = 'cd' OR c like 'x%')", Filtro("Conto|c=ab|=cd|x%"))
        ' A leading "|" gives no alternatives: it stays inside a single prefix match.
        Assert.Equal("c like '|ab*'", Filtro("Conto|c=|ab"))
        ' Numeri: operatori, intervallo con "^", testo non numerico.
        Assert.Equal("i >= 100", Filtro("Imp. impegno|i=>=100"))
        Assert.Equal("i <> 5", Filtro("Imp. impegno|i=<>5"))
        Assert.Equal("( i > 10 AND i <= 20)", Filtro("Valore|i=>10^<=20"))
        ' Text that is not a number after an operator gives the neutral term "i <> 0" instead of
        ' an error.
        Assert.Equal("i <> 0", Filtro("Valore|i=>=abc"))
        ' Un importo scritto all'italiana (migliaia col punto, decimali con la virgola).
        Assert.Equal("i >= 1500.5", Filtro("Imp. impegno|i=>=1.500,5"))
        ' Date: lette nella cultura corrente, scritte mese/giorno/anno.
        Assert.Equal("d = #12/31/2020#", Filtro("Data impegno|d=31/12/2020"))
        Assert.Equal("( d >= #03/01/2023# AND d < #04/01/2023#)", Filtro("Data emis.|d=>=01/03/2023^<01/04/2023"))
        ' An unreadable date gives the neutral date term, the same shape used for a number that
        ' cannot be read.
        Assert.Equal("d <> #01/01/1800#", Filtro("Data emis.|d=3x/12/2020"))
        ' Nell'intervallo, la data che si sta ancora scrivendo dà il termine neutro.
        Assert.Equal("c like '20*' AND ( d <> #01/01/1800# AND d < #04/01/2023#)", Filtro("Impegno|c=20", "Data emis.|d=0^<01/04/2023"))
        ' Più colonne in AND; una data incompleta o una colonna non elencata non aggiungono nulla.
        Assert.Equal("c like '20*' AND i < 3", Filtro("Impegno|c=20", "Data impegno|d=01/03", "Descrizione|x=abc", "Esercizio|i=<3"))
    End Sub

End Class
