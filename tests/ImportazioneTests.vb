' Importazione dei file .xls ("Avvia importazione" di FrmConto e di FrmInventario) e
' "Importa ubicazioni" dal file Inventario.xls della cartella del server.
Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

''' <summary>File .xls di prova fatti con NPOI, come le esportazioni della contabilità.</summary>
Public Module Xls
    ''' <summary>Scrive il primo foglio dalla riga 0: testo ("=..." è una formula), numeri, date (in formato data);
    ''' Nothing lascia la cella vuota.</summary>
    Public Function Scrivi(ByVal sNome As String, ByVal righe As IEnumerable(Of Object())) As String
        ' The file is written inside TestDb.Cartella, so TestDb.Prepara must run first. The full
        ' path is returned so a test can put it straight into a form's text box.
        Dim sFile As String = Path.Combine(TestDb.Cartella, sNome)
        Dim wb As New HSSFWorkbook
        Dim sh As ISheet = wb.CreateSheet("Foglio1")
        Dim stData As ICellStyle = wb.CreateCellStyle()
        ' A single date style is shared by every Date cell. Without it, a Date value would be
        ' stored as a bare serial number with no date format.
        stData.DataFormat = wb.CreateDataFormat().GetFormat("dd/mm/yyyy")
        Dim r As Integer = 0
        ' Sheet rows follow the order of righe, one per input array, starting at row 0. An array
        ' of only Nothing still creates an empty row.
        For Each riga As Object() In righe
            Dim rr As IRow = sh.CreateRow(r)
            For c As Integer = 0 To riga.Length - 1
                ' Nothing creates no cell at all, not an empty-text cell. Reading that column back
                ' later gives a missing cell.
                If riga(c) Is Nothing Then Continue For
                ' A leading "=" marks a formula. The "=" is stripped because SetCellFormula takes
                ' the expression without it, so "=SUM(C7:C45)" becomes SUM(C7:C45).
                If TypeOf riga(c) Is String AndAlso CStr(riga(c)).StartsWith("=") Then
                    rr.CreateCell(c).SetCellFormula(CStr(riga(c)).Substring(1))
                ElseIf TypeOf riga(c) Is String Then
                    rr.CreateCell(c).SetCellValue(CStr(riga(c)))
                ElseIf TypeOf riga(c) Is Date Then
                    rr.CreateCell(c).SetCellValue(CDate(riga(c)))
                    rr.GetCell(c).CellStyle = stData
                Else
                    ' Every other value goes through CDbl, so Integer, Decimal and Double all
                    ' become numeric cells. A value CDbl cannot convert throws here.
                    rr.CreateCell(c).SetCellValue(CDbl(riga(c)))
                End If
            Next
            r += 1
        Next
        ' FileMode.Create overwrites an existing file, so several calls in one test can reuse a
        ' name.
        Using fs As New FileStream(sFile, FileMode.Create)
            wb.Write(fs)
        End Using
        Return sFile
    End Function

    ''' <summary>Una riga di iColonne celle vuote con i valori dati alle colonne indicate (colonna, valore, ...).</summary>
    Public Function Riga(ByVal iColonne As Integer, ByVal ParamArray valori As Object()) As Object()
        ' The array holds iColonne slots, all Nothing. valori is read as (column, value) pairs, so
        ' Riga(3, 2, "x") gives {Nothing, Nothing, "x"}. A column index of iColonne or more, or an
        ' odd count of valori, throws IndexOutOfRangeException.
        Dim r(iColonne - 1) As Object
        For i As Integer = 0 To valori.Length - 1 Step 2
            r(CInt(valori(i))) = valori(i + 1)
        Next
        Return r
    End Function

    ''' <summary>Il valore di una cella ("C4") del primo foglio di un file .xls.</summary>
    Public Function Cella(ByVal sFile As String, ByVal sIndirizzo As String) As Object
        Using fs As New FileStream(sFile, FileMode.Open, FileAccess.Read)
            ' Only the first sheet is read, and the file is opened for reading only.
            Dim sh As ISheet = New HSSFWorkbook(fs).GetSheetAt(0)
            ' CellReference parses the address zero-based: "C4" becomes row 3, column 2.
            Dim a As New NPOI.SS.Util.CellReference(sIndirizzo)
            ' A missing row and a missing cell both give Nothing, so unwritten cells read back as
            ' Nothing.
            Dim c As ICell = If(sh.GetRow(a.Row) Is Nothing, Nothing, sh.GetRow(a.Row).GetCell(a.Col))
            If c Is Nothing Then Return Nothing
            If c.CellType = CellType.String Then Return c.StringCellValue
            ' Every non-text cell is read through NumericCellValue and returned as a Double.
            Return c.NumericCellValue
        End Using
    End Function

    ''' <summary>Scrive una cartella Excel 5.0/95 (BIFF5) con testi e numeri nel primo foglio.</summary>
    Public Function Scrivi95(ByVal sNome As String, ByVal righe As IList(Of Object())) As String
        ' Code page 1252 uses one byte per character, so the String.Length written as the length
        ' prefix matches the byte count that follows.
        Dim enc As Text.Encoding = Text.Encoding.GetEncoding(1252)
        Dim ms As New MemoryStream, w As New BinaryWriter(ms)
        ' Each record is a 16-bit id, a 16-bit payload length and then the payload, all going into
        ' ms through w. A payload over 65535 bytes overflows CUShort and throws.
        Dim Rec = Sub(sid As Integer, dati As Byte())
                      w.Write(CUShort(sid)) : w.Write(CUShort(dati.Length)) : w.Write(dati)
                  End Sub
        ' Every header built here has the same eight bytes except the third, which is the tipo
        ' argument.
        Dim Bof = Function(tipo As Integer) New Byte() {0, 5, CByte(tipo), 0, &H6C, 9, &HC9, 7}
        ' The records keep a fixed order: a first group closed by the empty &HA record, then a
        ' second group opened by Bof(&H10) that holds the cells.
        Rec(&H809, Bof(5))
        Rec(&HE0, New Byte(15) {})
        Rec(&H85, New Byte() {0, 0, 0, 0, 0, 0, 1, Asc("F")})
        Rec(&HA, New Byte() {})
        Rec(&H809, Bof(&H10))
        For r As Integer = 0 To righe.Count - 1
            For c As Integer = 0 To righe(r).Length - 1
                Dim v As Object = righe(r)(c)
                ' Each cell payload starts with six bytes: the row and the column as 16-bit
                ' values, then two zero bytes. A row or column above 65535 overflows CUShort.
                Dim testa As Byte() = BitConverter.GetBytes(CUShort(r)).Concat(BitConverter.GetBytes(CUShort(c))).Concat(New Byte() {0, 0}).ToArray()
                If TypeOf v Is String Then
                    ' A text cell is the six-byte prefix, then the character count, then the code
                    ' page 1252 bytes.
                    Rec(&H204, testa.Concat(BitConverter.GetBytes(CUShort(CStr(v).Length))).Concat(enc.GetBytes(CStr(v))).ToArray())
                ElseIf v IsNot Nothing Then
                    ' Any other non-Nothing value goes through CDbl and is written as eight bytes.
                    ' Nothing writes no record, so that cell stays absent.
                    Rec(&H203, testa.Concat(BitConverter.GetBytes(CDbl(v))).ToArray())
                End If
            Next
        Next
        ' This empty &HA record closes the cell group, just as the one written earlier closes the
        ' first group.
        Rec(&HA, New Byte() {})
        ' The raw record stream is not yet a file. It is stored as a stream named "Book" inside a
        ' compound document, which WriteFileSystem then writes to disk.
        Dim fs As New NPOI.POIFS.FileSystem.NPOIFSFileSystem()
        fs.CreateDocument(New MemoryStream(ms.ToArray()), "Book")
        Dim sFile As String = Path.Combine(TestDb.Cartella, sNome)
        Using f As FileStream = File.Create(sFile)
            fs.WriteFileSystem(f)
        End Using
        Return sFile
    End Function
End Module

''' <summary>
''' Each test builds a new database with TestDb.Prepara, drives FrmConto or FrmInventario through
''' their buttons, and checks the tables with direct SQLite queries.
''' </summary>
Public Class ImportazioneTests

    ' Colonne delle esportazioni, nell'ordine degli aSchema_* di ModVarGlobaliApp.
    Private Shared Function Impegno(ByVal sCod As String, ByVal dImporto As Double, ByVal sCausale As String, Optional ByVal sClass As String = "8.1.2.3") As Object()
        ' These 31 columns are an impegno row. The causale at column 6 is the text that may carry
        ' a nature in angle brackets, and column 30 is the classification, which the nature test
        ' shows is checked when the code starts with Z.
        Return Riga(31, 0, sCod, 2, "Ditta " & sCod, 3, dImporto, 4, #3/1/2008#, 6, sCausale, 10, 2008.0, 30, sClass)
    End Function

    Private Shared Function Liquidazione(ByVal sCodImpegno As String, ByVal sCod As String, ByVal dImporto As Double) As Object()
        ' Column 1 links the liquidazione to an impegno code. The amounts of all linked rows are
        ' added into TotLiquidato, so 250 + 150.5 gives 400.5.
        Return Riga(34, 1, sCodImpegno, 3, sCod, 6, dImporto, 7, #4/1/2008#, 12, 2008.0)
    End Function

    Private Shared Function Riaccertamento(ByVal dCod As Double, ByVal dtData As Date, ByVal sCodImpegno As String, ByVal dImporto As Double) As Object()
        ' Column 2 links the row to an impegno. The date at column 1 matters: in the full import
        ' test, only the 2008 row's -200 reaches TotVariazioni.
        Return Riga(10, 0, dCod, 1, dtData, 2, sCodImpegno, 5, dImporto)
    End Function

    Private Shared Function Mandato(ByVal sCod As String, ByVal dImporto As Double) As Object()
        Return Riga(53, 1, sCod, 2, "Ditta", 3, dImporto, 6, #5/1/2008#, 26, 2008.0)
    End Function

    Private Shared Function Bene(ByVal dCodBene As Double, ByVal sDescrizione As String, ByVal dValore As Double) As Object()
        ' The first four values (1, "G", 1, code) match the cod_*_k fields of the Inventario rows
        ' the tests insert. That lets Bene(7, …) find bene 7 as an existing row.
        Return Riga(25, 0, 1.0, 1, "G", 2, 1.0, 3, dCodBene, 4, sDescrizione, 6, dValore, 7, "N", 23, 2008.0)
    End Function

    <Fact>
    Public Sub AvviaImportazione_InserisceAggiornaCancellaRicalcolaECompatta()
        TestDb.Prepara()
        ' 2008/1 will be updated and must keep nature C3. 2008/9 is missing from the file and must
        ' be deleted. 2007/5 belongs to another year and must survive.
        TestDb.Esegui("INSERT INTO Impegno (IDNatura, TotLiquidato, TotVariazioni, cod_impegno, imp_impegno, imp_originario, anno_eserc) VALUES " &
                      "('C3', 0, 0, '2008/1', 100, 0, 2008), ('<>', 0, 0, '2008/9', 50, 0, 2008), ('<>', 0, 0, '2007/5', 70, 0, 2007)")
        TestDb.Esegui("INSERT INTO Inventario (IDUbicazione, cod_categoria_k, cod_gruppo_k, cod_sottgrp_k, cod_bene_k, valore_acquisizione) VALUES ('A1', 1, 'G', 1, 7, 10)")
        ' Pagine libere che la compattazione toglie.
        TestDb.Esegui("CREATE TABLE Zavorra (x); INSERT INTO Zavorra VALUES (randomblob(300000)); DROP TABLE Zavorra")
        Assert.NotEqual(0L, TestDb.Valore("PRAGMA freelist_count"))

        ' Dialoghi.Avvia runs before any form opens, so every MessageBox is recorded and answered
        ' automatically.
        Dialoghi.Avvia()
        Using f As New FrmConto
            f.Show()
            ' 2008/1 carries "<B1>" in its causale, yet the existing nature C3 must stay, because
            ' an update does not overwrite the nature.
            f.editFileExcelImpegni.Text = Xls.Scrivi("impegni.xls", {Impegno("2008/1", 1000, "Spese <B1>"), Impegno("2008/2", 300, "Acquisto")})
            f.editFileExcelLiquidazioni.Text = Xls.Scrivi("liquidazioni.xls", {Liquidazione("2008/1", "L1", 250), Liquidazione("2008/1", "L2", 150.5)})
            ' Both riaccertamenti are stored, but TotVariazioni of 2008/1 must end at -200. The
            ' 999 row dated 2007 does not count.
            f.editFileExcelRiaccertamenti.Text = Xls.Scrivi("riacc.xls", {Riaccertamento(1, #6/1/2008#, "2008/1", -200), Riaccertamento(2, #6/1/2007#, "2008/1", 999)})
            f.editFileExcelStoricizzazioni.Text = Xls.Scrivi("storic.xls", {Riga(10, 0, 1.0, 1, #7/1/2008#, 2, 40.0, 3, "2008/2")})
            f.editFileExcelMandati.Text = Xls.Scrivi("mandati.xls", {Mandato("M1", 250)})
            ' Bene 8 takes location B2 from "<B2>". Bene 9 has no description and gets "<>".
            f.editFileExcelInventario.Text = Xls.Scrivi("inventario.xls", {Bene(7, "Tavolo", 20), Bene(8, "Sedia <B2>", 5), Bene(9, Nothing, 3)})
            f.editFileExcelAssegnazioni.Text = Xls.Scrivi("assegn.xls", {Riga(7, 0, "AS1", 1, #2/1/2008#, 2, "AM", 4, 500.0, 5, "Voce", 6, "1.2.3.4")})
            ' PerformClick runs the whole import synchronously, so every check below sees the
            ' finished result.
            f.btnAvviaImportazioneFileExcel.PerformClick()

            Assert.Empty(Dialoghi.Messaggi)
            ' Aggiornato (natura e conto tenuti), inserito, annullato cancellato, altro anno tenuto.
            Assert.Equal("2007/5 2008/1 2008/2", String.Join(" ", From r In Righe("SELECT cod_impegno FROM Impegno ORDER BY cod_impegno") Select r(0)))
            Assert.Equal(1000D, TestDb.Valore("SELECT imp_impegno FROM Impegno WHERE cod_impegno = '2008/1'"))
            Assert.Equal("C3", TestDb.Valore("SELECT IDNatura FROM Impegno WHERE cod_impegno = '2008/1'"))
            ' 250 + 150.5 from the two liquidazioni of 2008/1.
            Assert.Equal(400.5D, TestDb.Valore("SELECT TotLiquidato FROM Impegno WHERE cod_impegno = '2008/1'"))
            Assert.Equal(-200D, TestDb.Valore("SELECT TotVariazioni FROM Impegno WHERE cod_impegno = '2008/1'"))
            Assert.Equal(2L, TestDb.Valore("SELECT COUNT(*) FROM Liquidazione"))
            Assert.Equal(2L, TestDb.Valore("SELECT COUNT(*) FROM Riaccertamento"))
            Assert.Equal(40D, TestDb.Valore("SELECT imp_variaz FROM Storicizzazione WHERE cod_impegno = '2008/2'"))
            Assert.Equal(250D, TestDb.Valore("SELECT imp_mandato FROM Mandato WHERE cod_mandato = 'M1'"))
            ' Il bene esistente prende i nuovi valori ma tiene l'ubicazione; il nuovo la prende da < >.
            Assert.Equal("A1 20", String.Join(" ", Righe("SELECT IDUbicazione, valore_acquisizione FROM Inventario WHERE cod_bene_k = 7")(0)))
            Assert.Equal("B2", TestDb.Valore("SELECT IDUbicazione FROM Inventario WHERE cod_bene_k = 8"))
            Assert.Equal("<>", TestDb.Valore("SELECT IDUbicazione FROM Inventario WHERE cod_bene_k = 9"))
            Assert.Equal("001.002.003.004", TestDb.Valore("SELECT IDContoQuartoLivello FROM BilancioAssegnazione WHERE cod_assegn = 'AS1'"))
            ' Compattato: nessuna pagina libera, nessuna copia rimasta; niente file temporanei.
            Assert.Equal(0L, TestDb.Valore("PRAGMA freelist_count"))
            ' The compaction must not leave a DBConto82.mdb copy in the data folder.
            Assert.False(File.Exists(Path.Combine(TestDb.Cartella, "DBConto82.mdb")))
            ' Temporary x*.xls files in the Database folder must be gone once the import ends.
            Assert.Empty(Directory.GetFiles(Path.Combine(TestDb.Cartella, "Database"), "x*.xls"))
            ' Griglie ricaricate.
            Assert.Equal(3, f.dgrImpegni.Splits(0).Rows.Count)
            Assert.Equal(1, f.dgrMandati.Splits(0).Rows.Count)
            Assert.Same(f.TabImpegni, f.TabContenitore1.SelectedTab)
        End Using
    End Sub

    <Fact>
    Public Sub ImportazioneImpegni_NaturaDalTestoTraParentesiAngolari()
        TestDb.Prepara()
        Dialoghi.Avvia()
        Using f As New FrmConto
            f.Show()
            ' The cases cover spaces inside the brackets (trimmed to C2), no tag, Z01 on
            ' classification "8.1" (rejected), Z02 on "4.1" (kept), an empty "<>", and a causale
            ' of Nothing. Every case without a valid code ends as "<>".
            f.editFileExcelImpegni.Text = Xls.Scrivi("impegni.xls", {
                Impegno("2008/1", 1, "Spese <  C2 > varie"), Impegno("2008/2", 1, "Senza natura"),
                Impegno("2008/3", 1, "Prova <Z01>", "8.1"), Impegno("2008/4", 1, "Prova <Z02>", "4.1"),
                Impegno("2008/5", 1, "Spese <>"), Impegno("2008/6", 1, Nothing)})
            f.btnAvviaImportazioneFileExcel.PerformClick()
        End Using
        Assert.Empty(Dialoghi.Messaggi)
        ' Un codice Z su un conto 8 (classificazione che inizia per 8) non vale.
        Assert.Equal("2008/1 C2|2008/2 <>|2008/3 <>|2008/4 Z02|2008/5 <>|2008/6 <>",
                     String.Join("|", From r In Righe("SELECT cod_impegno, IDNatura FROM Impegno ORDER BY cod_impegno") Select r(0) & " " & r(1)))
    End Sub

    <Fact>
    Public Sub ImportazioneMandati_FileExcel95RisalvatoEImportato()
        TestDb.Prepara()
        ' The Excel 95 file must be accepted: the expected amount 123.25 shows the value survives
        ' the re-save and the import.
        Dim sFile As String = Xls.Scrivi95("mandati95.xls", {Riga(53, 1, "M7", 3, 123.25, 26, 2008.0), Riga(53, 1, "M8", 3, 10.0, 26, 2008.0)})
        Dialoghi.Avvia()
        Using f As New FrmConto
            f.Show()
            f.editFileExcelMandati.Text = sFile
            f.btnAvviaImportazioneFileExcel.PerformClick()
        End Using
        Assert.Empty(Dialoghi.Messaggi)
        ' The amount is formatted with InvariantCulture so the expected "123.25" does not depend
        ' on the machine's decimal separator.
        Assert.Equal("M7 123.25|M8 10", String.Join("|", From r In Righe("SELECT cod_mandato, imp_mandato FROM Mandato ORDER BY cod_mandato") Select r(0) & " " & CDec(r(1)).ToString(Globalization.CultureInfo.InvariantCulture)))
        Assert.Empty(Directory.GetFiles(Path.Combine(TestDb.Cartella, "Database"), "x*.xls"))
    End Sub

    <Fact>
    Public Sub ImportazioneImpegni_FileTemporaneoRimastoFermaLeImportazioniSeguenti()
        TestDb.Prepara()
        ' An xImpegni.xls left in the Database folder must stop the import with a message that
        ' names it.
        File.WriteAllText(Path.Combine(TestDb.Cartella, "Database", "xImpegni.xls"), "")
        Dialoghi.Avvia()
        Using f As New FrmConto
            f.Show()
            f.editFileExcelImpegni.Text = Xls.Scrivi("impegni.xls", {Impegno("2008/1", 1, "x")})
            f.editFileExcelMandati.Text = Xls.Scrivi("mandati.xls", {Mandato("M1", 1)})
            f.btnAvviaImportazioneFileExcel.PerformClick()
        End Using
        ' Exactly one message appears, and nothing is imported: not even the separate mandati
        ' file, which comes after impegni.
        Assert.Single(Dialoghi.Messaggi)
        Assert.Contains("xImpegni.xls", Dialoghi.Messaggi(0))
        Assert.Equal(0L, TestDb.Valore("SELECT COUNT(*) FROM Impegno"))
        Assert.Equal(0L, TestDb.Valore("SELECT COUNT(*) FROM Mandato"))
    End Sub

    <Fact>
    Public Sub FrmInventario_AvviaImportazione_AggiornaEInserisceIBeni()
        TestDb.Prepara()
        TestDb.Esegui("INSERT INTO Inventario (IDUbicazione, cod_categoria_k, cod_gruppo_k, cod_sottgrp_k, cod_bene_k, valore_acquisizione) VALUES ('A1', 1, 'G', 1, 7, 10)")
        Dialoghi.Avvia()
        Using f As New FrmInventario
            f.Show()
            ' Bene 7 is existing, so it keeps A1 despite "<C9>". Bene 8 gets B2. Bene 9 has no tag
            ' and bene 10 has a description of Nothing, so both get "<>".
            f.editFileExcelInventario.Text = Xls.Scrivi("inventario.xls", {Bene(7, "Tavolo <C9>", 20), Bene(8, "Sedia <B2>", 5), Bene(9, "Armadio", 7), Bene(10, Nothing, 3)})
            f.btnAvviaImportazioneFileExcel.PerformClick()
            Assert.Empty(Dialoghi.Messaggi)
            Assert.Equal("7 A1 20|8 B2 5|9 <> 7|10 <> 3", String.Join("|", From r In Righe("SELECT cod_bene_k, IDUbicazione, valore_acquisizione FROM Inventario ORDER BY cod_bene_k") Select r(0) & " " & r(1) & " " & r(2)))
            Assert.Equal(4, f.dgrInventario.Splits(0).Rows.Count)
        End Using
        Assert.Empty(Directory.GetFiles(Path.Combine(TestDb.Cartella, "Database"), "x*.xls"))
    End Sub

    <Fact>
    Public Sub ImportaUbicazioni_DalFileInventarioDelServer()
        TestDb.Prepara()
        ' The existing bene 1234 starts without a location, so the import must fill it in.
        TestDb.Esegui("INSERT INTO Inventario (IDUbicazione, cod_bene_k, desc_bene_mobiliare) VALUES ('<>', 1234, 'Tavolo')")
        ' The file sits in TestDb.Cartella, which Prepara set as the server path. The first row is
        ' a header. "557-00 / 01234" must match bene 1234 despite the spaces. 09999 matches no
        ' bene, and "557-00/12" is a short code. "123" has no prefix.
        Dim sFile As String = Xls.Scrivi("Inventario.xls", {
            New Object() {"N.inventario", "Descrizione", "Note", "Ubicazione"},
            New Object() {"557-00 / 01234", "Tavolo", "", "Aula 5"},
            New Object() {"557-00/09999", "Non più in inventario", "", "Aula 6"},
            New Object() {"557-00/12", "Codice corto", "", "Aula 7"},
            New Object() {"123", "Sedia", "S1", "Laboratorio"}})
        Dialoghi.Avvia()
        Using f As New FrmConto
            f.Show()
            ' The command must be reachable from the context menu of the inventory-mandati grid.
            Assert.Contains(f.ImportaUbicazioniToolStripMenuItem, f.dgrInventarioMandati.ContextMenuStrip.Items.Cast(Of ToolStripItem)())
            f.ImportaUbicazioniToolStripMenuItem.PerformClick()
            Assert.Empty(Dialoghi.Messaggi)
            ' After a successful import, the file is no longer at its path.
            Assert.False(File.Exists(sFile))
            ' Senza file: il messaggio.
            f.ImportaUbicazioniToolStripMenuItem.PerformClick()
        End Using
        ' Only two rows remain: bene 1234 gets Aula 5, and the "123" line becomes a new row with
        ' cod_bene_k 0. The 09999 and 12 lines add nothing.
        Assert.Equal("1234 Aula 5 Tavolo |0 Laboratorio Sedia x - S1",
                     String.Join("|", From r In Righe("SELECT cod_bene_k, IDUbicazione, desc_bene_mobiliare, [note] FROM Inventario ORDER BY ID") Select r(0) & " " & r(1) & " " & r(2) & " " & r(3)))
        ' The path in the message joins the server folder and the file name with a backslash.
        Assert.Equal({"Il file " & TestDb.Cartella & "\Inventario.xls non esiste"}, Dialoghi.Messaggi)
    End Sub

    ''' <summary>Le righe di una query sul database di prova.</summary>
    Friend Shared Function Righe(ByVal sSQL As String) As List(Of Object())
        Dim l As New List(Of Object())
        ' The test database is opened directly, without the program's connection string. Each row
        ' comes back as an Object array of the raw SQLite values.
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(TestDb.Cartella, "DBConto8.mdb"))
            cn.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(sSQL, cn), dr = cmd.ExecuteReader()
                While dr.Read()
                    Dim r(dr.FieldCount - 1) As Object
                    dr.GetValues(r)
                    l.Add(r)
                End While
            End Using
        End Using
        Return l
    End Function

End Class
