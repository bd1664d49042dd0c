' Imports Excel workbooks into the database behind oDataConnection, row by row. One handler reads
' a fixed inventory workbook from the server folder and either sets location codes on existing
' inventory rows or inserts new ones. The other import path has three steps: a shared button
' handler writes a chosen file path into one text box per kind of data; the start handler opens a
' hidden Excel instance and the connection; it then runs the routine for each kind whose file
' exists. Each routine copies the chosen file into the local Database folder, converting Excel 95
' files to the 97-2003 format through Excel. It then reads the copy with C1Excel and tries an
' UPDATE per row, inserting only when no row changed. The routines depend on oApp and an open
' oDataConnection being set up first, and they fill the form-level year field used afterwards.
#Region " Imports "

Imports C1.C1Excel
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices.Marshal

#End Region

Partial Public Class FrmConto
    Inherits System.Windows.Forms.Form

#Region " Variabili a livello di modulo "

#End Region

#Region " Controlli "

#End Region

#Region " Procedure&Funzioni "

#Region " Procedure&Funzioni Pannello Contenitore "

    ''' <summary>
    ''' Reads Inventario.xls from the server folder with C1Excel and walks its first sheet. The
    ''' inventory code in column 0 decides the action: a "557-00" code updates the location of the
    ''' matching inventory row, and any other code inserts a new row. The workbook is deleted when
    ''' the method finishes.
    ''' </summary>
    Private Sub ImportaUbicazioniToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportaUbicazioniToolStripMenuItem.Click
        Dim sNomeFileExcel As String
        Dim oC1XLBook1 As New C1XLBook
        Dim oSheet1 As XLSheet
        Dim oCommand1 As OleDbCommand
        Dim oCommand2 As OleDbCommand
        Dim oCommand3 As OleDbCommand
        Dim iIndice As Integer
        Dim iNumRecPag1 As Integer
        Dim dIDBene As Double
        Dim sSQL As String
        Dim sNumInventario As String

        Me.ToolStripStatusLabel2.Text = "Apertura file in corso..."
        Application.DoEvents()

        sNomeFileExcel = "Inventario.xls"

        If System.IO.File.Exists(sDriveServer & sPathServer & "\Inventario.xls") = True Then
            oC1XLBook1.Load(sDriveServer & sPathServer & "\" & sNomeFileExcel)
            oSheet1 = oC1XLBook1.Sheets(0)

            Me.ToolStripStatusLabel2.Text = "Elaborazione file inventario..."
            Application.DoEvents()

            Try
                'Pagina 1
                iNumRecPag1 = oSheet1.Rows.Count - 1
                ' The progress bar maximum equals the number of data rows, so the loop's last
                ' value fills it exactly.
                ToolStripProgressBar1.Maximum = iNumRecPag1

                ' Opened inside the Try, so the Close in Finally runs even when Open itself fails.
                oDataConnection.Open()

                'SQL per la ricerca del record da inventario in base al valore chiave: Cod_bene
                sSQL = "SELECT ID FROM Inventario WHERE cod_bene_k = ?"
                oCommand1 = New OleDbCommand(sSQL, oDataConnection)
                ' The parameter is typed Double, so the key is matched as a number and leading
                ' zeros in the sheet do not matter.
                oCommand1.Parameters.Add(New OleDbParameter("cod_bene_k", OleDbType.Double, 0, "cod_bene_k"))

                'SQL per aggiornare il codice d'ubicazione di un record letto da inventario
                sSQL = "UPDATE Inventario SET IDUbicazione = ? WHERE ID = ?"
                oCommand2 = New OleDbCommand(sSQL, oDataConnection)
                ' The location value is text; every value placed here is first cut to 20
                ' characters with Strings.Left, which returns shorter strings unchanged.
                oCommand2.Parameters.Add(New OleDbParameter("IDUbicazione", OleDbType.VarWChar, 0, "IDUbicazione"))
                oCommand2.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))

                'SQL per l'inserimento in inventario di un nuovo record
                oCommand3 = SQLDef_InsertInventario(Me.oDataConnection)

                ' The loop starts at 1 and runs to Rows.Count - 1, so row 0 is never imported; a
                ' sheet with 101 rows gives 100 records.
                For iIndice = 1 To iNumRecPag1
                    Me.ToolStripStatusLabel3.Text = "Record " & iIndice.ToString & " di " & iNumRecPag1.ToString
                    Me.ToolStripProgressBar1.Value = iIndice
                    Application.DoEvents()

                    'N.Inventario e Ubicazione
                    sNumInventario = CStr(C1ExcelReadCell(oSheet1, iIndice, 0, "Stringa")).Replace(" ", "").Trim
                    ' The code has all spaces removed before this test, so "557-00 / 01234" is
                    ' handled like "557-00/01234". Codes of six characters or fewer skip the
                    ' prefix check and go to the insert in the outer Else.
                    If sNumInventario.Trim.Length > 6 Then
                        ' A code longer than six characters with any other prefix is not looked
                        ' up; it is inserted as a new inventory row.
                        If sNumInventario.Substring(0, 6) = "557-00" Then
                            ' The five characters after the seventh form the number, e.g.
                            ' "557-00/01234" gives 1234. A code shorter than 12 characters is
                            ' skipped; one not numeric there throws and the catch stops the
                            ' remaining rows.
                            If sNumInventario.Length < 12 Then Continue For
                            oCommand1.Parameters(0).Value = CDbl(sNumInventario.Substring(7, 5))
                            ' ExecuteScalar returns Nothing when no row matches, which becomes 0
                            ' here, so codes no longer in the inventory are skipped.
                            dIDBene = oCommand1.ExecuteScalar
                            'Se Null allora il bene non è più in inventario
                            If dIDBene > 0 Then
                                ' Column 3 holds the location text written to the matched row.
                                oCommand2.Parameters(0).Value = Strings.Left(C1ExcelReadCell(oSheet1, iIndice, 3, "Stringa"), 20)
                                oCommand2.Parameters(1).Value = dIDBene
                                oCommand2.ExecuteNonQuery()
                            End If
                        Else
                            ' The new row takes the location from column 3, the text of column 1
                            ' (trimmed, at most 255 characters) as parameter 5, and fixed values
                            ' for every other parameter. The positions follow the parameter order
                            ' built by SQLDef_InsertInventario.
                            oCommand3.Parameters(0).Value = Strings.Left(C1ExcelReadCell(oSheet1, iIndice, 3, "Stringa"), 20)
                            oCommand3.Parameters(1).Value = 0
                            oCommand3.Parameters(2).Value = ""
                            oCommand3.Parameters(3).Value = 0
                            oCommand3.Parameters(4).Value = 0
                            oCommand3.Parameters(5).Value = Strings.Left(C1ExcelReadCell(oSheet1, iIndice, 1, "Stringa").Trim, 255)
                            oCommand3.Parameters(6).Value = 57
                            oCommand3.Parameters(7).Value = 0
                            oCommand3.Parameters(8).Value = "N"
                            oCommand3.Parameters(9).Value = 0
                            oCommand3.Parameters(10).Value = ""
                            oCommand3.Parameters(11).Value = 0
                            oCommand3.Parameters(12).Value = 0
                            oCommand3.Parameters(13).Value = ""
                            oCommand3.Parameters(14).Value = ""
                            oCommand3.Parameters(15).Value = 0
                            oCommand3.Parameters(16).Value = ""
                            oCommand3.Parameters(17).Value = 0
                            oCommand3.Parameters(18).Value = ""
                            oCommand3.Parameters(19).Value = ""
                            oCommand3.Parameters(20).Value = ""
                            oCommand3.Parameters(21).Value = ""
                            oCommand3.Parameters(22).Value = ""
                            oCommand3.Parameters(23).Value = ""
                            oCommand3.Parameters(24).Value = 1900
                            ' The description joins the code and column 2, e.g. code "ABC1234" and
                            ' "Sedia" give "ABC1234 - Sedia", cut to 255 characters.
                            oCommand3.Parameters(25).Value = Strings.Left(sNumInventario & " - " & CStr(C1ExcelReadCell(oSheet1, iIndice, 2, "Stringa")).Trim, 255)
                            oCommand3.ExecuteNonQuery()
                        End If
                    Else
                        ' Same values as the insert above; only the description at parameter 25
                        ' differs.
                        oCommand3.Parameters(0).Value = Strings.Left(C1ExcelReadCell(oSheet1, iIndice, 3, "Stringa"), 20)
                        oCommand3.Parameters(1).Value = 0
                        oCommand3.Parameters(2).Value = ""
                        oCommand3.Parameters(3).Value = 0
                        oCommand3.Parameters(4).Value = 0
                        oCommand3.Parameters(5).Value = Strings.Left(C1ExcelReadCell(oSheet1, iIndice, 1, "Stringa").Trim, 255)
                        oCommand3.Parameters(6).Value = 57
                        oCommand3.Parameters(7).Value = 0
                        oCommand3.Parameters(8).Value = "N"
                        oCommand3.Parameters(9).Value = 0
                        oCommand3.Parameters(10).Value = ""
                        oCommand3.Parameters(11).Value = 0
                        oCommand3.Parameters(12).Value = 0
                        oCommand3.Parameters(13).Value = ""
                        oCommand3.Parameters(14).Value = ""
                        oCommand3.Parameters(15).Value = 0
                        oCommand3.Parameters(16).Value = ""
                        oCommand3.Parameters(17).Value = 0
                        oCommand3.Parameters(18).Value = ""
                        oCommand3.Parameters(19).Value = ""
                        oCommand3.Parameters(20).Value = ""
                        oCommand3.Parameters(21).Value = ""
                        oCommand3.Parameters(22).Value = ""
                        oCommand3.Parameters(23).Value = ""
                        oCommand3.Parameters(24).Value = 1900
                        ' The short code is not kept: code "12" with column 2 "Tavolo" gives "x -
                        ' Tavolo".
                        oCommand3.Parameters(25).Value = Strings.Left("x - " & CStr(C1ExcelReadCell(oSheet1, iIndice, 2, "Stringa")).Trim, 255)
                        oCommand3.ExecuteNonQuery()
                    End If
                Next

                ' Restores the status labels only after the last row; after an error they keep
                ' showing the failing row.
                Me.ToolStripStatusLabel2.Text = ""
                Me.ToolStripStatusLabel3.Text = "Stato di avanzamento"
                Application.DoEvents()

            Catch ex As Exception
                ' No transaction is set on these commands, so rows written before the error stay
                ' in the database and the rest of the sheet is not read.
                MessageBox.Show(ex.Message)
            Finally
                ' Runs on success and on error alike, so the connection is closed and the server
                ' workbook is deleted in both cases.
                oC1XLBook1.Dispose()
                oDataConnection.Close()

                'Cancello il file excel perchè ormai non mi serve più
                If System.IO.File.Exists(sDriveServer & sPathServer & "\" & sNomeFileExcel) = True Then
                    System.IO.File.Delete(sDriveServer & sPathServer & "\" & sNomeFileExcel)
                End If

            End Try
        Else
            ' When the file is missing nothing is opened and the database is not touched.
            MessageBox.Show("Il file " & sDriveServer & sPathServer & "\Inventario.xls non esiste", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation; only Yes calls ContoLivello_Delete, which receives the level-4 grid
    ''' and the name "ContoLivello4".
    ''' </summary>
    Private Sub CancellaToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancellaToolStripMenuItem8.Click
        Dim oRisp As DialogResult

        oRisp = MessageBox.Show("Sei sicuro di voler procedere alla cancellazione del conto?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If oRisp = Windows.Forms.DialogResult.Yes Then
            'Cancellazione del Conto
            ContoLivello_Delete(Me.dgrContoLivello4, "ContoLivello4")
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation as the level-4 handler, passing the level-6 grid and "ContoLivello6".
    ''' </summary>
    Private Sub CancellaToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancellaToolStripMenuItem9.Click
        Dim oRisp As DialogResult

        oRisp = MessageBox.Show("Sei sicuro di voler procedere alla cancellazione del conto?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If oRisp = Windows.Forms.DialogResult.Yes Then
            'Cancellazione del Conto
            ContoLivello_Delete(Me.dgrContoLivello6, "ContoLivello6")
        End If
    End Sub

    ''' <summary>
    ''' One handler serves ten browse buttons. It shows the form's OpenFileDialog restricted to .xls
    ''' files and writes the chosen path into the text box paired with the clicked button.
    ''' </summary>
    Private Sub btnApriFileExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriFileExcelConto8.Click, _
            btnApriFileExcelBilancioPreventivo.Click, btnApriFileExcelBilancioConsuntivo.Click, btnApriFileExcelInventario.Click, _
            btnApriFileExcelAssegnazioni.Click, btnApriFileExcelLiquidazioni.Click, btnApriFileExcelMandati.Click, _
            btnApriFileExcelImpegni.Click, btnApriFileExcelStoricizzazioni.Click, btnApriFileExcelRiaccertamenti.Click
        Dim obj As Button
        Dim oDialog1 As OpenFileDialog

        Try
            oDialog1 = Me.OpenFileDialog1
            oDialog1.Title = "Seleziona il file excel da importare"
            oDialog1.ShowReadOnly = False
            oDialog1.CheckPathExists = True
            oDialog1.CheckFileExists = True
            oDialog1.Multiselect = False
            oDialog1.Filter = "Tutti i files|*.xls"
            oDialog1.FilterIndex = 2

            If oDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The assignment converts sender to Button; every event in the Handles list comes
                ' from a Button, so the conversion holds.
                obj = sender

                ' The target box is chosen by the control's Name string, so renaming a button
                ' without updating its Case leaves the path unsaved. The start handler later reads
                ' the boxes filled here.
                Select Case obj.Name
                    Case "btnApriFileExcelImpegni"
                        editFileExcelImpegni.Text = oDialog1.FileName
                    Case "btnApriFileExcelLiquidazioni"
                        editFileExcelLiquidazioni.Text = oDialog1.FileName
                    Case "btnApriFileExcelRiaccertamenti"
                        editFileExcelRiaccertamenti.Text = oDialog1.FileName
                    Case "btnApriFileExcelStoricizzazioni"
                        editFileExcelStoricizzazioni.Text = oDialog1.FileName
                    Case "btnApriFileExcelMandati"
                        editFileExcelMandati.Text = oDialog1.FileName
                    Case "btnApriFileExcelAssegnazioni"
                        editFileExcelAssegnazioni.Text = oDialog1.FileName
                    Case "btnApriFileExcelInventario"
                        editFileExcelInventario.Text = oDialog1.FileName
                    Case "btnApriFileExcelConto8"
                        editFileExcelConto8.Text = oDialog1.FileName
                    Case "btnApriFileExcelBilancioPreventivo"
                        editFileExcelBilancioPreventivo.Text = oDialog1.FileName
                    Case "btnApriFileExcelBilancioConsuntivo"
                        editFileExcelBilancioConsuntivo.Text = oDialog1.FileName
                End Select

            End If
            ' Only the local reference is cleared; the dialog remains the form's component and
            ' keeps its settings for the next click.
            oDialog1 = Nothing

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the whole import. It starts Excel, opens the connection and processes each selected
    ''' file in a fixed order. It then recalculates the derived totals, closes Excel and the
    ''' connection, compacts the database and reloads the displayed data.
    ''' </summary>
    Private Sub btnAvviaImportazioneFileExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnAvviaImportazioneFileExcel.Click
        Try
            Me.ToolStripStatusLabel2.Text = "Connessione in corso..."
            Application.DoEvents()

            ' The hidden Excel instance is stored in oApp so each import routine can open and
            ' convert its workbook through it.
            Me.oApp = New Excel.ApplicationClass
            Me.oApp.Visible = False

            ' If the connection cannot open, Excel is quit first and the exception is rethrown to
            ' the outer Catch. Nothing is imported in that case.
            Try
                oDataConnection.Open()
            Catch
                CType(Me.oApp, Excel._Application).Quit()
                Me.oApp = Nothing
                Throw
            End Try

            ' A routine's errors inside its own Try are shown there and the next file still runs.
            ' An error raised before that Try, while opening, converting or copying the workbook,
            ' reaches this Catch and skips every later file.
            Try
                'Impegni
                If Me.editFileExcelImpegni.Text <> "" Then
                    If System.IO.File.Exists(Me.editFileExcelImpegni.Text) = True Then
                        ElaboraFileC1Excel_Impegni()
                    End If
                End If

                'Liquidazioni
                If Me.editFileExcelLiquidazioni.Text <> "" Then
                    If System.IO.File.Exists(Me.editFileExcelLiquidazioni.Text) = True Then
                        ElaboraFileC1Excel_Liquidazioni()
                    End If
                End If

                'Riaccertamenti
                If Me.editFileExcelRiaccertamenti.Text <> "" Then
                    If System.IO.File.Exists(Me.editFileExcelRiaccertamenti.Text) = True Then
                        ElaboraFileC1Excel_Riaccertamenti()
                    End If
                End If

                'Storicizzazioni
                If Me.editFileExcelStoricizzazioni.Text <> "" Then
                    If System.IO.File.Exists(Me.editFileExcelStoricizzazioni.Text) = True Then
                        ElaboraFileC1Excel_Storicizzazioni()
                    End If
                End If

                'Mandati
                If Me.editFileExcelMandati.Text <> "" Then
                    If System.IO.File.Exists(Me.editFileExcelMandati.Text) = True Then
                        ElaboraFileC1Excel_Mandati()
                    End If
                End If

                'Inventario
                If Me.editFileExcelInventario.Text <> "" Then
                    If System.IO.File.Exists(Me.editFileExcelInventario.Text) = True Then
                        ElaboraFileC1Excel_Inventario()
                    End If
                End If

                'Bilancio Assegnazioni
                If Me.editFileExcelAssegnazioni.Text <> "" Then
                    If System.IO.File.Exists(Me.editFileExcelAssegnazioni.Text) = True Then
                        ElaboraFileC1Excel_BilancioAssegnazioni()
                    End If
                End If

                'In base ai dati delle liquidazioni occorre aggiornare gli importi liquidati
                If Me.editFileExcelLiquidazioni.Text <> "" Then
                    If System.IO.File.Exists(Me.editFileExcelLiquidazioni.Text) = True Then
                        Impegni_CalcolaTotLiquidato()
                    End If
                End If

                'In base ai dati dei riaccertamenti occorre aggiornare gli importi delle variazioni
                If Me.editFileExcelRiaccertamenti.Text <> "" Then
                    ' Same rule for the variation totals, which depend on the re-assessment file.
                    If System.IO.File.Exists(Me.editFileExcelRiaccertamenti.Text) = True Then
                        Impegni_CalcolaTotVariazioni()
                    End If
                End If

            Catch ex As Exception
                Windows.Forms.MessageBox.Show(ex.Message)
            Finally
                ' Excel is quit and the connection closed whether or not an import failed.
                CType(Me.oApp, Excel._Application).Quit()
                Me.oApp = Nothing
                oDataConnection.Close()
            End Try


            Me.ToolStripStatusLabel2.Text = "Compattazione db in corso..."
            Application.DoEvents()

            ' Compaction is called only after the Finally above has closed the connection. A
            ' failure here is shown but does not stop the reload below.
            Try
                'Compatto il database
                CompattaDataBase(sDriveServer & sPathServer & "\DBConto8", True, False)
            Catch ex As Exception
                Windows.Forms.MessageBox.Show(ex.Message)
            End Try

            Me.ToolStripStatusLabel2.Text = "Caricamento dati..."
            Application.DoEvents()

            ' Only these two datasets are reloaded, then the commitments tab is shown.
            CaricaDataset_Impegni()
            CaricaDataset_Mandati()

            Me.ToolStripStatusLabel2.Text = ""
            Me.ToolStripStatusLabel3.Text = "Stato di avanzamento"
            Application.DoEvents()
            Me.TabContenitore1.SelectedTab = Me.TabImpegni

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#Region "Elaborazione Files Excel"

    ''' <summary>
    ''' Imports the commitments workbook. Each row is upserted by cod_impegno and anno_eserc, and
    ''' every key read from the sheet is collected. Afterwards, database rows for the same year
    ''' whose key is not in the file are deleted.
    ''' </summary>
    Private Sub ElaboraFileC1Excel_Impegni()
        Dim sNomeFileExcel As String
        Dim oC1XLBook1 As New C1XLBook
        Dim oSheet1 As XLSheet
        Dim oCommand1 As OleDbCommand
        Dim oCommand2 As OleDbCommand
        Dim oCommand3 As OleDbCommand
        Dim oCommand4 As OleDbCommand
        Dim oDataReader1 As OleDbDataReader
        Dim iIndice As Integer
        Dim iNumRecFoglio1 As Integer
        Dim iCol As Integer
        Dim iPos1 As Integer
        Dim iPos2 As Integer
        Dim sCodiceConto As String

        'Creazione di una lista di chiavi(cod_impegnu) (sN_op) qui caricate
        'da usare come riferimento in fase di uscita da questa procedura in modo
        'da individuare eventuali impegni annullati presenti nel db ma non qui
        Dim alChiaviImpegni As ArrayList
        ' Receives the count of rows changed by the UPDATE; zero means the row is new and must be
        ' inserted.
        Dim iCheckExecUpdate As Integer

        Me.ToolStripStatusLabel2.Text = "Apertura file in corso..."
        Application.DoEvents()


        'Copio il file excel da analizzare sulla directory locale e lo rinomino
        Dim oWorkBook As Excel.Workbook
        ' Fixed local file name; the Finally below deletes it so the next run can copy again.
        sNomeFileExcel = "xImpegni.xls"

        'Mi assicuro che se il file da elaborare è in formato Excel 95 sia trasformato in formato 97-2003
        oWorkBook = CType(Me.oApp, Excel._Application).Workbooks.Open(Me.editFileExcelImpegni.Text)
        ' An Excel 95 workbook is re-saved by Excel in the 97-2003 format under the local name.
        ' Any other format is copied as is.
        If oWorkBook.FileFormat = Excel.XlFileFormat.xlExcel7 Then
            oWorkBook.SaveAs(sDriveLocale & sPathLocale & "\Database\" & sNomeFileExcel, Excel.XlFileFormat.xlExcel8)
        Else
            ' File.Copy does not overwrite, so the target must not already exist when this runs.
            System.IO.File.Copy(Me.editFileExcelImpegni.Text, sDriveLocale & sPathLocale & "\Database\" & sNomeFileExcel)
        End If
        ' The workbook is closed before C1Excel loads the copy, while oApp stays running for the
        ' other routines.
        oWorkBook.Close()

        Try
            'Proseguo con l'analisi del file sulla direcory locale rinominato
            oC1XLBook1.Load(sDriveLocale & sPathLocale & "\Database\" & sNomeFileExcel)
            oSheet1 = oC1XLBook1.Sheets(0)

            Me.ToolStripStatusLabel2.Text = "Elaborazione file impegni..."
            Application.DoEvents()

            ' Unlike the inventory import, every row from 0 is processed, so a header row would be
            ' imported and its key collected too.
            iNumRecFoglio1 = oSheet1.Rows.Count
            iCol = 3
            alChiaviImpegni = New ArrayList
            ToolStripProgressBar1.Maximum = iNumRecFoglio1

            ' The four commands are built once and their parameter values are overwritten for each
            ' row.
            oCommand1 = SQLDef_InsertImpegno(Me.oDataConnection)
            oCommand2 = SQLDef_UpdateImpegno(Me.oDataConnection)
            oCommand3 = SQLDef_SelectImpegno(Me.oDataConnection)
            oCommand4 = SQLDef_DeleteImpegno(Me.oDataConnection)

            For iIndice = 0 To iNumRecFoglio1 - 1
                Me.ToolStripStatusLabel3.Text = "Record " & (iIndice + 1).ToString & " di " & iNumRecFoglio1.ToString
                Me.ToolStripProgressBar1.Value = iIndice + 1
                Application.DoEvents()

                'Memorizzo la chiave impegno per gestire al termine le cancellazioni degli impegni annullati
                alChiaviImpegni.Add(oSheet1.GetCell(iIndice, 0).Value)

                'Da N.Operazione estraggo il codice del Conto
                If C1ExcelCellaVuota(oSheet1, iIndice, 6) Then
                    ' Parameter 0 is the account code taken from column 6. An empty cell stores
                    ' "<>".
                    oCommand1.Parameters(0).Value = "<>"
                Else
                    ' The account code is the trimmed text between the first "<" and the last ">",
                    ' e.g. "123 <A45> x" gives "A45". If that text is empty, "<>" is stored. If ">"
                    ' comes before "<", Substring throws and the catch ends the whole file.
                    iPos1 = CType(oSheet1.GetCell(iIndice, 6).Value, String).IndexOf("<")
                    iPos2 = CType(oSheet1.GetCell(iIndice, 6).Value, String).LastIndexOf(">")

                    ' Without both brackets the code is "<>", e.g. "123 A45".
                    If iPos1 = -1 OrElse iPos2 = -1 Then
                        oCommand1.Parameters(0).Value = "<>"
                    Else
                        sCodiceConto = CType(oSheet1.GetCell(iIndice, 6).Value, String).Substring(iPos1 + 1, iPos2 - iPos1 - 1).Trim
                        If sCodiceConto = "" Then
                            oCommand1.Parameters(0).Value = "<>"
                        ElseIf sCodiceConto.Substring(0, 1) = "Z" Then
                            'Se risulta un conto inesistente allora se il codice classificazione
                            'non inizia con 8 (conto patrimoniale) allora è un conto di prova
                            If CType(oSheet1.GetCell(iIndice, 30).Value, String).Substring(0, 1) = "8" Then
                                ' A code starting with "Z" becomes "<>" when column 30 starts with
                                ' "8", e.g. "Z12" with "8.1". With "2.1" the code "Z12" is kept.
                                ' An empty column 30 throws and ends the file through the Catch.
                                oCommand1.Parameters(0).Value = "<>"
                            Else
                                oCommand1.Parameters(0).Value = sCodiceConto
                            End If
                        Else
                            oCommand1.Parameters(0).Value = sCodiceConto
                        End If
                    End If

                End If

                'Inizializzo parametri per update
                oCommand1.Parameters(1).Value = 0
                ' Parameters 1 and 2 are set to 0 and, like parameter 0, are only used by the
                ' INSERT.
                oCommand1.Parameters(2).Value = 0

                'Carico tutti gli altri dopo la N.Operazione
                For iCol = 3 To aSchema_Impegno.Length - 1
                    ' Parameter n reads sheet column n - 3 with the conversion named in the third
                    ' element of schema entry n. For example, parameter 5 takes column 2.
                    oCommand1.Parameters(iCol).Value = C1ExcelReadCell(oSheet1, iIndice, iCol - 3, aSchema_Impegno(iCol)(2))
                Next

                'Procedo con l'Update
                iCol = 3
                While iCol < oCommand1.Parameters.Count
                    ' Copies parameters 3 onward into the UPDATE from position 0, so the UPDATE
                    ' never changes the account code or the two zero fields. With 40 INSERT
                    ' parameters, UPDATE positions 0 to 36 are filled.
                    oCommand2.Parameters(iCol - 3).Value = oCommand1.Parameters(iCol).Value
                    iCol += 1
                End While

                'Aggiungo ai parametri per la condizione dell'update i due parameters
                'riguardanti il Where condition
                oCommand2.Parameters(iCol - 3).Value = oCommand1.Parameters("anno_eserc").Value
                ' After the copy iCol equals the INSERT parameter count, so with 40 parameters the
                ' WHERE values go to UPDATE positions 37 and 38.
                oCommand2.Parameters(iCol - 2).Value = oCommand1.Parameters("cod_impegno").Value

                iCheckExecUpdate = oCommand2.ExecuteNonQuery()

                'Inserisco il record se non già presente
                If iCheckExecUpdate = 0 Then
                    ' The INSERT runs only when the UPDATE matched no row, so re-importing the
                    ' same file updates rows instead of duplicating them.
                    oCommand1.ExecuteNonQuery()
                End If

                'Mi salvo l'annoeserc per qualche test al termine della procedura
                iAnnoEsercizio = oCommand1.Parameters("anno_eserc").Value

            Next

            ' The year used for the deletion is the one from the last row read, so the whole file
            ' is treated as a single financial year.
            Me.ToolStripProgressBar1.Value = 0

            'Procedura di eliminazione di impegni annullati e quindi non più presenti nel file
            Me.ToolStripStatusLabel2.Text = "Eliminazione impegni annullati..."
            Application.DoEvents()

            oCommand3.Parameters(0).Value = iAnnoEsercizio
            oDataReader1 = oCommand3.ExecuteReader

            While oDataReader1.Read
                ' ArrayList.IndexOf compares with Equals, so a key matches only when the sheet
                ' value and the database value have the same .NET type and value. Database rows of
                ' that year whose key is missing are deleted by ID.
                If alChiaviImpegni.IndexOf(oDataReader1.Item("cod_impegno")) = -1 Then
                    oCommand4.Parameters(0).Value = oDataReader1.Item("ID")
                    oCommand4.ExecuteNonQuery()
                End If
            End While


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' The C1 book is disposed and the local copy deleted whether the import finished or
            ' stopped on an error.
            oC1XLBook1.Dispose()

            'Cancello il file excel perchè ormai non mi serve più
            If System.IO.File.Exists(sDriveLocale & sPathLocale & "\Database\" & sNomeFileExcel) = True Then
                System.IO.File.Delete(sDriveLocale & sPathLocale & "\Database\" & sNomeFileExcel)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Imports the liquidations workbook with the same copy, convert and upsert steps as the
    ''' commitments import. Here every parameter maps directly to a sheet column. Rows missing from
    ''' the file are left in the database.
    ''' </summary>
    Private Sub ElaboraFileC1Excel_Liquidazioni()
        Dim sNomeFileExcel As String
        Dim oC1XLBook1 As New C1XLBook
        Dim oSheet1 As XLSheet
        Dim oCommand1 As OleDbCommand                      'SQLDef_InsertLiquidazione
        Dim oCommand2 As OleDbCommand                      'SQLDef_UpdateLiquidazione
        Dim iIndice As Integer
        Dim iNumRecFoglio1 As Integer
        Dim iCol As Integer
        Dim iCheckExecUpdate As Integer

        Me.ToolStripStatusLabel2.Text = "Apertura file in corso..."
        Application.DoEvents()

        'Copio il file excel da analizzare sulla directory locale e lo rinomino
        Dim oWorkBook As Excel.Workbook
        sNomeFileExcel = "xLiquidazioni.xls"

        'Mi assicuro che se il file da elaborare è in formato Excel 95 sia trasformato in formato 97-2003
        oWorkBook = CType(Me.oApp, Excel._Application).Workbooks.Open(Me.editFileExcelLiquidazioni.Text)
        If oWorkBook.FileFormat = Excel.XlFileFormat.xlExcel7 Then
            oWorkBook.SaveAs(sDriveLocale & sPathLocale & "\Database\" & sNomeFileExcel, Excel.XlFileFormat.xlExcel8)
        Else
            System.IO.File.Copy(Me.editFileExcelLiquidazioni.Text, sDriveLocale & sPathLocale & "\Database\" & sNomeFileExcel)
        End If
        oWorkBook.Close()

        Try
            'Proseguo con l'analisi del file sulla direcory locale rinominato
            oC1XLBook1.Load(sDriveLocale & sPathLocale & "\Database\" & sNomeFileExcel)
            oSheet1 = oC1XLBook1.Sheets(0)

            Me.ToolStripStatusLabel2.Text = "Elaborazione file liquidazioni..."
            Application.DoEvents()

            iNumRecFoglio1 = oSheet1.Rows.Count
            ToolStripProgressBar1.Maximum = iNumRecFoglio1

            oCommand1 = SQLDef_InsertLiquidazione(Me.oDataConnection)
            oCommand2 = SQLDef_UpdateLiquidazione(Me.oDataConnection)

            For iIndice = 0 To iNumRecFoglio1 - 1
                Me.ToolStripStatusLabel3.Text = "Record " & (iIndice + 1).ToString & " di " & iNumRecFoglio1.ToString
                ' The bar shows the zero-based index here, so it reaches Maximum - 1 on the last
                ' row.
                Me.ToolStripProgressBar1.Value = iIndice
                Application.DoEvents()

                'Carico i dati gestendoli in automatico in base allo schema dichiarato e se mi serve o no utilizzare
                'il tipo di colonna di riferimento di excel
                For iCol = 0 To aSchema_Liquidazione.Length - 1
                    ' Parameter n reads column n with the conversion named in schema entry n,
                    ' starting from column 0.
                    oCommand1.Parameters(iCol).Value = C1ExcelReadCell(oSheet1, iIndice, iCol, aSchema_Liquidazione(iCol)(2))
                Next

                'Procedo con l'Update
                iCol = 0
                While iCol < oCommand1.Parameters.Count
                    ' All INSERT parameters are copied at the same positions, so the UPDATE
                    ' rewrites every column.
                    oCommand2.Parameters(iCol).Value = oCommand1.Parameters(iCol).Value
                    iCol += 1
                End While

                'Aggiungo ai parametri per la condizione dell'update i due parameters
                'riguardanti il Where condition
                oCommand2.Parameters(iCol).Value = oCommand1.Parameters("anno_eserc").Value
                ' With 20 INSERT parameters the WHERE values go to UPDATE positions 20 and 21,
                ' after all the copied values.
                oCommand2.Parameters(iCol + 1).Value = oCommand1.Parameters("cod_liquidaz").Value

                iCheckExecUpdate = oCommand2.ExecuteNonQuery()

                'Inserisco il record se non già presente
                If iCheckExecUpdate = 0 Then
                    ' As for commitments, a row is inserted only when the UPDATE changed nothing.
                    oCommand1.ExecuteNonQuery()
                End If

                'Mi salvo l'annoeserc
                iAnnoEsercizio = oCommand1.Parameters("anno_eserc").Value

            Next iIndice

            Me.ToolStripProgressBar1.Value = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Disposes the C1 book and removes the local copy on success or error, so a later run
            ' can copy the file again.
            oC1XLBook1.Dispose()

            'Cancello il file excel perchè ormai non mi serve più
            If System.IO.File.Exists(sDriveLocale & sPathLocale & "\Database\" & sNomeFileExcel) = True Then
                System.IO.File.Delete(sDriveLocale & sPathLocale & "\Database\" & sNomeFileExcel)
            End If
        End Try

    End Sub

#End Region

#End Region

#End Region

End Class
