' Grafici di FrmConto (barre e torta per impegno e per categoria, Stampa, Copia), valori
' numerici di FrmImpostaValore, lettura delle celle .xls con C1ExcelReadCell.
Imports C1.Win.C1Chart
Imports NPOI.HSSF.UserModel

''' <summary>
''' Each test prepares the database with TestDb.Prepara, fills it where needed, and drives the forms
''' through their buttons and menu items. Dialogs are answered by handlers registered with
''' Dialoghi.Quando before the click that opens them.
''' </summary>
Public Class GraficiTests

    Private Shared Function Etichette(ByVal frm As FrmConto) As List(Of String)
        ' Each series gives one entry, its label, "=" and its first Y value. In the pie every
        ' slice is its own series, so the second entry ends in "=1200".
        Dim l As New List(Of String)
        Dim sl As ChartDataSeriesCollection = frm.C1Chart1.ChartGroups(0).ChartData.SeriesList
        For i As Integer = 0 To sl.Count - 1
            l.Add(sl(i).Label & "=" & sl(i).Y(0))
        Next
        Return l
    End Function

    ' Pixel non bianchi, contati a passi di 2.
    Private Shared Function NonBianchi(ByVal img As Bitmap) As Integer
        ' The count builds up in the function's own name, which starts at 0 and is returned at the
        ' end. Only every other column and row is read, so a 400 × 300 image gives at most 200 ×
        ' 150 = 30,000 samples.
        For x As Integer = 0 To img.Width - 1 Step 2
            For y As Integer = 0 To img.Height - 1 Step 2
                ' ARGB values are compared because a Color from GetPixel is unnamed and would not
                ' equal the named Color.White even when both are white.
                If img.GetPixel(x, y).ToArgb() <> Color.White.ToArgb() Then NonBianchi += 1
            Next
        Next
    End Function

    <Fact>
    Public Sub Grafici_SingoloImpegno_BarreTortaStampaCopia()
        TestDb.Prepara()
        ' The bar values are imp_impegno plus TotVariazioni: 1000 - 200 = 800 and 1200 + 0 = 1200,
        ' 2000 in all. So the shares are 800 / 2000 = 0.4 and 1200 / 2000 = 0.6.
        TestDb.Esegui("INSERT INTO Impegno (cod_impegno, causale, imp_impegno, TotVariazioni, IDNatura, imp_originario, TotLiquidato, anno_eserc) VALUES " &
                      "('2008/1', 'Acquisto di materiale di laboratorio', 1000, -200, 'C2', 1000, 0, 2008), ('2008/2', 'Missione', 1200, 0, 'A1', 1200, 0, 2008)")
        Dim oPagina As Image = Nothing
        Dialoghi.Avvia()
        Dialoghi.Quando(Of Form)(Sub(f)
                                     ' The form opened by Stampa holds the page in its single
                                     ' PictureBox. A copy is taken before Close so the test can
                                     ' still check the page once the form is gone.
                                     oPagina = f.Controls.OfType(Of PictureBox)().Single().Image.Clone()
                                     f.Close()
                                 End Sub)
        Using frm As New FrmConto
            frm.Show()
            frm.TabContenitore1.SelectedTab = frm.TabGrafici
            frm.btnGraficoBarre_SingoloImpegno.PerformClick()
            Dim oArea As Area = frm.C1Chart1.ChartArea
            Dim s As ChartDataSeries = frm.C1Chart1.ChartGroups(0).ChartData.SeriesList(0)
            Assert.Equal(Chart2DTypeEnum.Bar, frm.C1Chart1.ChartGroups(0).ChartType)
            ' Inverted swaps the chart's axes, so the bars run horizontally.
            Assert.True(oArea.Inverted)
            Assert.Equal(FormatEnum.NumericCurrency, oArea.AxisY.AnnoFormat)
            Assert.Equal({800.0, 1200.0}, {s.Y(0), s.Y(1)})
            ' Etichetta: codice, quota sul totale, causale troncata a 20 caratteri, importo.
            Dim sEtichetta As String = String.Format("2008/1 ({0})" & vbCrLf & "Acquisto di material ({1:c})", FormatPercent(0.4), 800)
            Assert.Equal(sEtichetta, frm.C1Chart1.ChartArea.AxisX.ValueLabels.Elenco(0).Value)

            frm.btnGraficoTorta_SingoloImpegno.PerformClick()
            Assert.Equal(Chart2DTypeEnum.Pie, frm.C1Chart1.ChartGroups(0).ChartType)
            ' "Missione" is shorter than 20 characters and stays whole; Etichette adds each
            ' slice's value after "=".
            Assert.Equal({sEtichetta & "=800", String.Format("2008/2 ({0})" & vbCrLf & "Missione ({1:c})=1200", FormatPercent(0.6), 1200)}, Etichette(frm))
            Assert.True(frm.C1Chart1.Legend.Visible)
            Assert.Equal("Grafico per singolo impegno", frm.C1Chart1.Legend.Text)

            ' Stampa opens the page form answered by the handler registered above, which fills
            ' oPagina.
            frm.btnGraficoStampa.PerformClick()
            Assert.NotNull(oPagina)

            ' The clipboard is emptied first so the bitmap read back can only come from Copia. Its
            ' "Bmp" data is read as a byte array and decoded from a stream.
            Clipboard.Clear()
            frm.btnCopia.PerformClick()
            Dim bmp As New Bitmap(New IO.MemoryStream(CType(Clipboard.GetData("Bmp"), Byte())))
            Assert.Equal(frm.C1Chart1.Size, bmp.Size)
            ' More than 1000 non-white samples shows that the copy, and below it the printed page,
            ' hold a drawn chart rather than a blank image.
            Assert.True(NonBianchi(bmp) > 1000)
            Assert.True(NonBianchi(oPagina) > 1000)
        End Using
        Assert.Empty(Dialoghi.Messaggi)
    End Sub

    <Fact>
    Public Sub Grafici_PerCategoria_SommaPerNaturaERicordaLeSpunte()
        TestDb.Prepara()
        TestDb.Esegui("INSERT INTO Impegno (cod_impegno, causale, imp_impegno, TotVariazioni, IDNatura, imp_originario, TotLiquidato, anno_eserc) VALUES " &
                      "('2008/1', 'a', 500, 0, 'B1', 0, 0, 2008), ('2008/2', 'b', 400, -100, 'B2', 0, 0, 2008), ('2008/3', 'c', 200, 0, 'C1', 0, 0, 2008), ('2008/4', 'd', 9000, 0, 'A1', 0, 0, 2008)")
        Dim aSpuntate As New List(Of String)
        Dialoghi.Avvia()
        ' Prima volta: il gruppo "Spese diverse" intero (B1..B6) e la sola voce C1.
        Dialoghi.Quando(Of FrmSelezionaNatura)(Sub(f)
                                                   ' Checking the group node brings in all six of its
                                                   ' entries, so B3 to B6 appear with 0 alongside B1,
                                                   ' B2 and the C1 entry checked on the next line.
                                                   f.tvNatura.Nodes(1).Checked = True
                                                   f.tvNatura.Nodes(2).Nodes(0).Checked = True
                                                   f.btnSeleziona.PerformClick()
                                               End Sub)
        Using frm As New FrmConto
            frm.Show()
            frm.TabContenitore1.SelectedTab = frm.TabGrafici
            frm.btnGraficoTorta_CategoriaImpegno.PerformClick()
            Dim aAttese As New List(Of String)
            For Each v As Object() In {New Object() {"B1", 500}, New Object() {"B2", 300}, New Object() {"B3", 0}, New Object() {"B4", 0}, New Object() {"B5", 0}, New Object() {"B6", 0}, New Object() {"C1", 200}}
                ' Each expected label is code, share and amount as currency, then "=" and the
                ' value as Etichette writes it; B2, for example, has FormatPercent(300 / 1000) and
                ' 300.
                aAttese.Add(String.Format("{0} ({1}) ({2:c})={2}", v(0), FormatPercent(v(1) / 1000), v(1)))
            Next
            Assert.Equal(aAttese, Etichette(frm))

            ' Annulla lascia le spunte di prima.
            Dialoghi.Quando(Of FrmSelezionaNatura)(Sub(f) f.btnAnnulla.PerformClick())
            frm.btnGraficoBarre_CategoriaImpegno.PerformClick()

            ' Di nuovo: il dialogo riapre con le voci spuntate prima; gli importi non si sommano ai precedenti.
            Dialoghi.Quando(Of FrmSelezionaNatura)(Sub(f)
                                                       For Each n As TreeNode In f.tvNatura.Nodes
                                                           For Each c As TreeNode In n.Nodes
                                                               If c.Checked Then aSpuntate.Add(CStr(c.Tag))
                                                           Next
                                                       Next
                                                       f.btnSeleziona.PerformClick()
                                                   End Sub)
            frm.btnGraficoBarre_CategoriaImpegno.PerformClick()
            ' The ticked entries read from the reopened dialog are the same seven as the first
            ' selection, so Annulla kept them.
            Assert.Equal({"B1", "B2", "B3", "B4", "B5", "B6", "C1"}, aSpuntate)
            Dim s As ChartDataSeries = frm.C1Chart1.ChartGroups(0).ChartData.SeriesList(0)
            Assert.Equal(7, s.PointData.Length)
            ' These are 500, 300 and 200 again, not 1000, 600 and 400, so the second chart does
            ' not add to the totals of the first.
            Assert.Equal({500.0, 300.0, 200.0}, {s.Y(0), s.Y(1), s.Y(6)})
            ' The axis label is the expected pie label for C1 without its "=200" suffix.
            Assert.Equal(aAttese(6).Split("="c)(0), frm.C1Chart1.ChartArea.AxisX.ValueLabels.Elenco(6).Value)
        End Using
        Assert.Empty(Dialoghi.Messaggi)
    End Sub

    <Fact>
    Public Sub ImpostaValore_CodBeneEsercizio_NumeroScritto()
        TestDb.Prepara()
        TestDb.Esegui("INSERT INTO Inventario (IDUbicazione, cod_bene_k, desc_bene_mobiliare, flg_scar, anno_eserc, valore_acquisizione) VALUES " &
                      "('A1', 7, 'Tavolo', 'N', 1998, 10), ('A1', 8, 'Sedia', 'N', 1998, 20)")
        Dialoghi.Avvia()
        Using frm As New FrmInventario
            frm.Show()
            ' Each entry is the menu item to click, the number to type and the column that must
            ' end up holding it.
            For Each v As Object() In {New Object() {frm.ImpostaValoreBeneToolStripMenuItem, 1234.5, "valore_acquisizione"},
                                       New Object() {frm.ImpostaCodbeneToolStripMenuItem, 4321, "cod_bene_k"},
                                       New Object() {frm.ImpostaEsercizioToolStripMenuItem, 2007, "anno_eserc"}}
                ' String.Format uses the current culture, so 1234.5 is typed with that culture's
                ' decimal separator.
                Dim sTesto As String = String.Format("{0}", v(1))
                ' Si seleziona la riga della sedia (la griglia ricaricata perde la selezione).
                For i As Integer = 0 To 1
                    ' Each of the two grid rows is compared by ID with the Sedia row in the
                    ' database, and the matching row is added to the selection whatever the grid's
                    ' order.
                    If frm.dgrInventario.Item(i, "ID") = TestDb.Valore("SELECT ID FROM Inventario WHERE desc_bene_mobiliare = 'Sedia'") Then frm.dgrInventario.SelectedRows.Add(i)
                Next
                Dialoghi.Quando(Of FrmImpostaValore)(Sub(f)
                                                         ' Focus goes to the box before typing and to the
                                                         ' button before the click, as a user's click on the
                                                         ' button would move it.
                                                         f.neditValore.Focus()
                                                         f.neditValore.Text = sTesto
                                                         f.btnSeleziona.Focus()
                                                         f.btnSeleziona.PerformClick()
                                                     End Sub)
                CType(v(0), ToolStripMenuItem).PerformClick()
                ' Both sides are converted to Double, so the integer columns compare with 4321 and
                ' 2007 whatever numeric type the query returns.
                Assert.Equal(CDbl(v(1)), CDbl(TestDb.Valore("SELECT " & v(2) & " FROM Inventario WHERE desc_bene_mobiliare = 'Sedia'")))
            Next
            ' Annulla non cambia nulla.
            Dialoghi.Quando(Of FrmImpostaValore)(Sub(f)
                                                     f.neditValore.Text = "99"
                                                     f.btnAnnulla.PerformClick()
                                                 End Sub)
            frm.ImpostaValoreBeneToolStripMenuItem.PerformClick()
            ' Still the 1234.5 set in the first pass, not 99.
            Assert.Equal(1234.5, CDbl(TestDb.Valore("SELECT valore_acquisizione FROM Inventario WHERE desc_bene_mobiliare = 'Sedia'")))
        End Using
        ' Tavolo is the only row left with cod_bene_k 7 after Sedia's changed to 4321. It keeps
        ' its value 10, so the menu items changed only the selected row.
        Assert.Equal(10.0, CDbl(TestDb.Valore("SELECT valore_acquisizione FROM Inventario WHERE cod_bene_k = 7")))
        Assert.Empty(Dialoghi.Messaggi)
    End Sub

    <Fact>
    Public Sub LetturaXls_CelleConTipoEVuote()
        TestDb.Prepara()
        Dim sFile As String = IO.Path.Combine(TestDb.Cartella, "prova.xls")
        ' The workbook is written with NPOI and read back with C1XLBook, so C1ExcelReadCell is
        ' tested on a file made by another library.
        Dim wb As New HSSFWorkbook
        Dim sh = wb.CreateSheet("Foglio1")
        Dim r = sh.CreateRow(0)
        r.CreateCell(0).SetCellValue("2008/12")
        r.CreateCell(1).SetCellValue(1234.5)
        Dim cData = r.CreateCell(2)
        ' An Excel date is stored as a number; the dd/mm/yyyy format is what marks the cell as a
        ' date for the reader.
        cData.SetCellValue(New DateTime(2008, 3, 15))
        Dim st = wb.CreateCellStyle()
        st.DataFormat = wb.CreateDataFormat().GetFormat("dd/mm/yyyy")
        cData.CellStyle = st
        r.CreateCell(3).CellStyle = st      ' presente ma vuota
        ' Row 1 is never created while row 2 is, so the sheet has a gap and three rows in all.
        sh.CreateRow(2).CreateCell(0).SetCellValue("ultima")
        Using fs As New IO.FileStream(sFile, IO.FileMode.Create)
            wb.Write(fs)
        End Using

        Dim oBook As New C1.C1Excel.C1XLBook
        oBook.Load(sFile)
        Dim oSheet As C1.C1Excel.XLSheet = oBook.Sheets(0)
        ' The count runs to the last row, index 2, although row 1 has no cells.
        Assert.Equal(3, oSheet.Rows.Count)
        Assert.Equal("2008/12", C1ExcelReadCell(oSheet, 0, 0, "Stringa"))
        Assert.Equal(1234.5, C1ExcelReadCell(oSheet, 0, 1, "Numero"))
        Assert.Equal(New DateTime(2008, 3, 15), C1ExcelReadCell(oSheet, 0, 2, "Data"))
        ' Vuote: cella presente senza valore, cella assente, riga assente.
        For Each c As Integer() In {New Integer() {0, 3}, New Integer() {0, 9}, New Integer() {1, 0}}
            Assert.Equal("", C1ExcelReadCell(oSheet, c(0), c(1), "Stringa"))
            Assert.Equal(0, C1ExcelReadCell(oSheet, c(0), c(1), "Numero"))
            Assert.Equal(DBNull.Value, C1ExcelReadCell(oSheet, c(0), c(1), "Data"))
        Next
        ' Reading the missing row did not create it: the cell is still Nothing after all the
        ' reads.
        Assert.Null(oSheet.GetCell(1, 0))
        oBook.Dispose()
    End Sub

End Class
