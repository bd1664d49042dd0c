' Shows the Inventario table in a grid, imports rows into it from an Excel workbook, updates
' fields on the selected rows, and builds a summary print. Frm_Load builds the data source and
' does the first fill, and every later change ends by calling CaricaDataset_Inventario so the grid
' matches the database. The edits, the import and the print all use the shared oDataConnection,
' and each one opens it and closes it again. The Excel instance in oApp exists only while an
' import runs. The print first copies the chosen rows into a table in the local print database and
' then opens the report form.
Imports C1.Win.C1TrueDBGrid
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports C1.C1Excel
Imports CrystalDecisions.Shared

Public Class FrmInventario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Comes from oDataBase.dcDBConto8 at load and is then pointed at the server string. Each
    ''' operation opens and closes it itself, so it must already be closed when a new operation
    ''' starts, because OleDbConnection.Open throws on an open connection.
    ''' </summary>
    Dim oDataConnection As OleDbConnection 'Connessione a DBConto8
    ''' <summary>
    ''' Local print database connection, opened only while Stampa_RiepInventario fills
    ''' Riep_Inventario.
    ''' </summary>
    Dim dcDBStampa As OleDbConnection
    Dim daInventario As OleDbDataAdapter
    Dim oFrmStato As FrmStato
    ''' <summary>
    ''' Hidden Excel instance, created at the start of each import and quit in that handler's
    ''' Finally.
    ''' </summary>
    Dim oApp As Excel.Application

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sotto Mono/X il window manager non ingrandisce un form a bordo fisso: lo stato Maximized
        ' del progetto si ottiene dando al form l'area di lavoro dello schermo.
        If Me.WindowState = FormWindowState.Maximized Then Me.Bounds = Screen.PrimaryScreen.WorkingArea

        ToolStripStatusLabel1.Text = "Utente attivo: " & My.User.CurrentPrincipal.Identity.Name
        ToolStripStatusLabel2.Text = "Inizializzazione in corso..."
        ' Lets the status label repaint before the blocking load that follows.
        Application.DoEvents()

        ' oDataBase must exist before its connection and adapter are taken on the next lines.
        oDataBase = New DBDataSource
        oDataConnection = oDataBase.dcDBConto8

        dcDBStampa = New OleDbConnection
        dcDBStampa.ConnectionString = sConnectionStringDBLocale & "DBStampa.mdb"
        daInventario = oDataBase.daInventario

        ' The server connection string is assigned before the first fill below.
        oDataConnection.ConnectionString = sConnectionStringDBServer

        CaricaDataset_Inventario()

        editCentroSpesa_Numero.Text = My.Settings.CentroSpesa_Numero
        editCentroSpesa_Denominazione.Text = My.Settings.CentroSpesa_Denominazione
        editFileExcelInventario.Focus()

        ToolStripStatusLabel2.Text = ""
        ToolStripStatusLabel3.Text = "Stato di avanzamento"
        ToolStripProgressBar1.Value = 0
        Application.DoEvents()
    End Sub

    Private Sub CaricaDataset_Inventario()
        Try
            ' A maximum of 2 with value 1 shows a half-filled bar while the single load phase
            ' runs.
            ToolStripProgressBar1.Maximum = 2
            ToolStripStatusLabel3.Text = "Fase 1 di 1"
            ToolStripProgressBar1.Value = 1
            Application.DoEvents()
            ' Saves the current row so the cursor can be put back after the refill. For example,
            ' row 40 is restored only if the refilled grid still has at least 41 rows.
            Dim iRow As Integer = dgrInventario.Row
            LoadDataSet(daInventario, dsInventario)
            dgrInventario_FooterText()
            If iRow < dgrInventario.Splits(0).Rows.Count Then dgrInventario.Row = iRow
        Catch ex As Exception
            ' Errors are only shown, not rethrown, so callers carry on with the status and
            ' progress updates that follow.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Walks the rows of split 0, which after a filter are only the visible rows. It sums
    ''' valore_acquisizione into the footer, formatted as currency for the current culture, and puts
    ''' the row count in the caption. An empty grid shows a total of zero and a count of 0.
    ''' </summary>
    Private Sub dgrInventario_FooterText()
        Dim i As Integer = 0
        Dim dValore As Double = 0
        Do While i < dgrInventario.Splits(0).Rows.Count
            dValore = dValore + dgrInventario.Item(i, "valore_acquisizione")
            i = i + 1
        Loop
        dgrInventario.Columns("valore_acquisizione").FooterText = Format(dValore, "c")
        dgrInventario.Caption = "Elenco beni acquistati (Totale individuati " & dgrInventario.Splits(0).Rows.Count.ToString & ")"
    End Sub

    '=============================================================================
    ' EVENTI GESTIONE INVENTARIO 
    '=============================================================================

    Private Sub ImpostaUbicazioneBeneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaUbicazioneBeneToolStripMenuItem.Click
        Dim oFrmImpostaUbicazione As New FrmImpostaUbicazione

        ' The typed text is read after ShowDialog returns, and only when the dialog reports OK, so
        ' cancelling changes nothing.
        oFrmImpostaUbicazione.ShowDialog()
        If oFrmImpostaUbicazione.DialogResult = Windows.Forms.DialogResult.OK Then
            ImpostaUbicazione(oFrmImpostaUbicazione.editUbicazione.Text)
        End If
    End Sub

    Private Sub ImpostaCodbeneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaCodbeneToolStripMenuItem.Click
        ' The same value dialog is relabelled for the asset code. Its numeric value reaches
        ' ImpostaCodBene as a Double.
        Dim oFrmImpostaValore As New FrmImpostaValore
        oFrmImpostaValore.Text = "Imposta Cod.bene"
        oFrmImpostaValore.lblValore.Text = "Cod.bene"
        oFrmImpostaValore.neditValore.FormatType = C1.Win.C1Input.FormatTypeEnum.GeneralNumber

        oFrmImpostaValore.ShowDialog()
        If oFrmImpostaValore.DialogResult = Windows.Forms.DialogResult.OK Then
            ImpostaCodBene(oFrmImpostaValore.neditValore.Value)
        End If
    End Sub

    Private Sub ImpostaEsercizioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaEsercizioToolStripMenuItem.Click
        ' Relabelled for the financial year. The year is stored as a Double, and the print
        ' compares it with 2000.
        Dim oFrmImpostaValore As New FrmImpostaValore
        oFrmImpostaValore.Text = "Imposta Esercizio"
        oFrmImpostaValore.lblValore.Text = "Esercizio"
        oFrmImpostaValore.neditValore.FormatType = C1.Win.C1Input.FormatTypeEnum.GeneralNumber

        oFrmImpostaValore.ShowDialog()
        If oFrmImpostaValore.DialogResult = Windows.Forms.DialogResult.OK Then
            ImpostaEsercizio(oFrmImpostaValore.neditValore.Value)
        End If
    End Sub

    Private Sub ImpostaValoreBeneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaValoreBeneToolStripMenuItem.Click
        ' Uses the dialog's own labels; the number entered becomes the new valore_acquisizione of
        ' every selected row.
        Dim oFrmImpostaValore As New FrmImpostaValore

        oFrmImpostaValore.ShowDialog()
        If oFrmImpostaValore.DialogResult = Windows.Forms.DialogResult.OK Then
            ImpostaValore(oFrmImpostaValore.neditValore.Value)
        End If
    End Sub

    Private Sub ImpostaScaricoBeneScaricoSIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaScaricoBeneScaricoSIToolStripMenuItem.Click
        ' "S" and "N" are the two flg_scar values written here, and only rows with "N" reach the
        ' Riep_Inventario print.
        ImpostaScarico("S")
    End Sub

    Private Sub ImpostaScaricoBeneScaricoNOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaScaricoBeneScaricoNOToolStripMenuItem.Click
        ImpostaScarico("N")
    End Sub

    Private Sub ImpostaNoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaNoteToolStripMenuItem.Click
        ' The location dialog is reused with new labels to collect free note text.
        Dim oFrmImpostaUbicazione As New FrmImpostaUbicazione
        oFrmImpostaUbicazione.Text = "Imposta Note"
        oFrmImpostaUbicazione.lblUbicazione.Text = "Note"
        oFrmImpostaUbicazione.ShowDialog()
        If oFrmImpostaUbicazione.DialogResult = Windows.Forms.DialogResult.OK Then
            ImpostaNote(oFrmImpostaUbicazione.editUbicazione.Text)
        End If
    End Sub

    Private Sub AnnullaImpostazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnnullaImpostazioneToolStripMenuItem.Click
        ' "<>" is the same marker the import writes when no location is found: FetchCellStyle
        ' paints such cells red and the print skips those rows.
        ImpostaUbicazione("<>")
    End Sub

    Private Sub StampaElencoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaElencoToolStripMenuItem.Click
        StampaElenco(dgrInventario, "Elenco beni acquistati")
    End Sub

    Private Sub StampaRicognizioneInventarialeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaRicognizioneInventarialeToolStripMenuItem.Click
        Stampa_RiepInventario()
    End Sub

    Private Sub AggiornaGrigliaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AggiornaGrigliaToolStripMenuItem.Click
        ' Same status sequence as the end of Frm_Load, around a plain reload.
        ToolStripStatusLabel2.Text = "Inizializzazione in corso..."
        Application.DoEvents()

        CaricaDataset_Inventario()

        ToolStripStatusLabel2.Text = ""
        ToolStripStatusLabel3.Text = "Stato di avanzamento"
        ToolStripProgressBar1.Value = 0
        Application.DoEvents()
    End Sub

    '=============================================================================
    ' EVENTI GESTIONE IMPORTAZIONI 
    '=============================================================================

    Private Sub btnApriFileExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriFileExcelInventario.Click
        ' The button name is checked so that the chosen path lands in the matching text box. Only
        ' the inventory button is mapped, and if the dialog is cancelled the text box keeps its
        ' old value.
        Try
            With OpenFileDialog1
                .Title = "Seleziona il file excel da importare"
                .ShowReadOnly = False
                .CheckPathExists = True
                .CheckFileExists = True
                .Multiselect = False
                .Filter = "Tutti i files|*.xls"
                .FilterIndex = 2

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim oButton As Button = sender
                    Select Case oButton.Name
                        Case "btnApriFileExcelInventario" : editFileExcelInventario.Text = .FileName
                    End Select
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters here. Excel is started first. If the database cannot be opened, Excel is
    ''' quit and the error is rethrown to the outer Catch. The import runs only when the path is
    ''' non-empty and the file exists, and otherwise nothing is imported without any message. The
    ''' Finally always quits Excel and closes the connection before compaction, so this form no
    ''' longer holds the database open.
    ''' </summary>
    Private Sub btnAvviaImportazioneFileExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvviaImportazioneFileExcel.Click
        Try
            ToolStripStatusLabel2.Text = "Connessione in corso..."
            Application.DoEvents()

            oApp = New Excel.ApplicationClass
            oApp.Visible = False
            Try
                oDataConnection.Open()
            Catch
                oApp.Quit()
                oApp = Nothing
                Throw
            End Try

            Try
                If editFileExcelInventario.Text <> "" AndAlso File.Exists(editFileExcelInventario.Text) Then ElaboraFileC1Excel_Inventario()
            Catch exEx As Exception
                MessageBox.Show(exEx.Message)
            Finally
                oApp.Quit()
                oApp = Nothing
                oDataConnection.Close()
            End Try

            ToolStripStatusLabel2.Text = "Compattazione db in corso..."
            Application.DoEvents()
            ' A compaction error is only shown. The reload and the tab switch below still run.
            Try
                CompattaDataBase(sDriveServer & sPathServer & "\DBConto8", True, False)
            Catch exX As Exception
                MessageBox.Show(exX.Message)
            End Try

            ToolStripStatusLabel2.Text = "Caricamento dati..."
            Application.DoEvents()

            CaricaDataset_Inventario()

            ToolStripStatusLabel2.Text = ""
            ToolStripStatusLabel3.Text = "Stato di avanzamento"
            Application.DoEvents()

            TabContenitore1.SelectedTab = TabInventario

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Excel interop opens the chosen file and saves it in the Excel 97-95 format, under a fixed
    ''' name in the local Database folder. C1XLBook then loads that copy and reads only its first
    ''' sheet. Every sheet row becomes one upsert: an UPDATE is tried first, and an INSERT runs only
    ''' if no row was changed.
    ''' </summary>
    Private Sub ElaboraFileC1Excel_Inventario()
        Dim oBook As C1XLBook = New C1XLBook
        Dim oSheet As XLSheet
        Dim sNomeFileImportazione As String = "xInventario.xls"

        ToolStripStatusLabel2.Text = "Apertura file in corso..."
        Application.DoEvents()
        Dim oWorkBook As Excel.Workbook = oApp.Workbooks.Open(editFileExcelInventario.Text)
        oWorkBook.SaveAs(sDriveLocale & sPathLocale & "\Database\" & sNomeFileImportazione, Excel.XlFileFormat.xlExcel9795)
        ' The interop workbook is closed before C1XLBook loads the same file.
        oWorkBook.Close()

        oBook.Load(sDriveLocale & sPathLocale & "\Database\" & sNomeFileImportazione)
        oSheet = oBook.Sheets(0)

        Dim sSQL As String
        Dim iItemCount As Integer
        Dim iCursorPosition As Integer = 1
        Dim i As Integer
        Dim j As Integer
        Dim iPosStart As Integer
        Dim iPosEnd As Integer
        ToolStripStatusLabel2.Text = "Elaborazione file inventario..."
        Application.DoEvents()
        Try

            ' Every row from index 0 up to the count is processed as data, so no header row is
            ' skipped.
            iItemCount = oSheet.Rows.Count
            iCursorPosition = 1

            'eseguo l'inserimento sulla base dati
            ToolStripProgressBar1.Maximum = iItemCount
            ' Both commands are built once and reused, with only their parameter values changing
            ' for each row.
            Dim oInsertCommand As OleDbCommand = SQLDef_InsertInventario(oDataConnection)
            Dim oUpdateCommand As OleDbCommand = SQLDef_UpdateInventario(oDataConnection)
            For i = 0 To iItemCount - 1
                ToolStripStatusLabel3.Text = "Record " & (i + 1).ToString & " di " & iItemCount.ToString
                ToolStripProgressBar1.Value = i + 1
                Application.DoEvents()

                ' Insert parameter 0 is the location, taken from column 4 as the text between the
                ' first "<" and the last ">". For example, "Stanza <A12>" gives "A12", and a cell
                ' with no brackets gives "<>". A non-string cell, or a ">" before the first "<",
                ' throws here and is caught below, which ends the import at that row.
                If C1ExcelCellaVuota(oSheet, i, 4) Then 'Se la cella è vuota preimposto <> che indicherà il fatto che il bene non è individuato
                    oInsertCommand.Parameters(0).Value = "<>"
                Else 'Se la cella è valorizzata
                    iPosStart = DirectCast(oSheet.GetCell(i, 4).Value, String).IndexOf("<")
                    iPosEnd = DirectCast(oSheet.GetCell(i, 4).Value, String).LastIndexOf(">")
                    If iPosStart = -1 OrElse iPosEnd = -1 Then
                        oInsertCommand.Parameters(0).Value = "<>"
                    Else
                        oInsertCommand.Parameters(0).Value = DirectCast(oSheet.GetCell(i, 4).Value, String).Substring(iPosStart + 1, iPosEnd - iPosStart - 1)
                    End If
                End If

                ' iCursorPosition is 1 because parameter 0 is the location. Parameter j reads
                ' column j-1, converted by the type in aSchema_Inventario(j)(2), so parameter 1
                ' reads column 0 and parameter 2 reads column 1.
                For j = iCursorPosition To aSchema_Inventario.Length - 1
                    oInsertCommand.Parameters(j).Value = C1ExcelReadCell(oSheet, i, (j - iCursorPosition), aSchema_Inventario(j)(2))
                Next

                ' Insert parameters 1 to N-1 are copied in order to update parameters 0 to N-2,
                ' where N is the number of insert parameters. The location is never given to the
                ' update command, only to the insert.
                With oInsertCommand
                    j = iCursorPosition
                    Do While j < .Parameters.Count
                        oUpdateCommand.Parameters(j - iCursorPosition).Value = .Parameters(j).Value
                        j = j + 1
                    Loop

                    ' After the loop j equals N, so these four lines fill update parameters N-1,
                    ' N, N+1 and N+2 with the key columns. The update command must therefore hold
                    ' N+3 parameters in total. With N=20, the keys go to parameters 19 to 22.
                    oUpdateCommand.Parameters(j - iCursorPosition).Value = .Parameters("cod_categoria_k").Value
                    oUpdateCommand.Parameters(j - (iCursorPosition - 1)).Value = .Parameters("cod_gruppo_k").Value
                    oUpdateCommand.Parameters(j - (iCursorPosition - 2)).Value = .Parameters("cod_sottgrp_k").Value
                    oUpdateCommand.Parameters(j - (iCursorPosition - 3)).Value = .Parameters("cod_bene_k").Value

                    ' j is reused for the affected-row count. Zero means that no row matches the
                    ' four keys, so the row is inserted instead.
                    j = oUpdateCommand.ExecuteNonQuery
                End With
                If j = 0 Then
                    oInsertCommand.ExecuteNonQuery()
                End If
            Next
            ToolStripProgressBar1.Value = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' The temporary xls copy is deleted even when processing fails, after the book has
            ' been released.
            oBook.Dispose()
            'Lo elimino nella cartella del database in quanto non più necessario
            If File.Exists(sDriveLocale & sPathLocale & "\Database\" & sNomeFileImportazione) Then File.Delete(sDriveLocale & sPathLocale & "\Database\" & sNomeFileImportazione)
        End Try
    End Sub

    '=============================================================================
    ' EVENTI GESTIONE GRIGLIA 
    '=============================================================================

    Private Sub dgrInventario_FetchCellStyle(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchCellStyleEventArgs) Handles dgrInventario.FetchCellStyle
        ' Any cell whose value equals "<>" gets a red background, whatever its column. Every other
        ' cell gets white, so a recycled style never keeps a stale red.
        If dgrInventario.Item(e.Row, e.Column.Name) = "<>" Then
            e.CellStyle.BackColor = Color.Red
        Else
            e.CellStyle.BackColor = Color.White
        End If
    End Sub

    Private Sub dgrInventario_FilterChange(ByVal sender As Object, ByVal e As EventArgs) Handles dgrInventario.FilterChange
        Try
            ' The grid's filter bar becomes the binding source filter, and the footer is
            ' recomputed so that the total and count follow the visible rows.
            bsInventario.Filter = FiltraDataGrid(dgrInventario)
            dgrInventario_FooterText()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    '=============================================================================
    ' FUNZIONI DI GESTIONE DELL' INVENTARIO 
    '=============================================================================

    Private Sub ImpostaUbicazione(ByVal sIDUbicazione As String)
        ' Open is called before the Try, so a failure to connect goes to the calling click handler
        ' and not to the MessageBox below. One UPDATE runs per selected row, keyed on the ID in
        ' the grid, with no transaction, so rows updated before an error stay changed. The reload
        ' happens while the connection is still open, before the Finally closes it.
        If dgrInventario.SelectedRows.Count > 0 Then
            oDataConnection.Open()
            Try
                Dim oCommand As OleDbCommand
                Dim i As Integer
                Dim sSQL As String
                sSQL = "UPDATE Inventario SET IDUbicazione = ? WHERE ID = ?"
                oCommand = New OleDbCommand(sSQL, oDataConnection)
                ' The location column takes at most 5 characters, which is enough for the "<>"
                ' marker.
                oCommand.Parameters.Add(New OleDbParameter("IDUbicazione", OleDbType.VarWChar, 5, "IDUbicazione"))
                oCommand.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))
                For i = 0 To dgrInventario.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = sIDUbicazione
                    oCommand.Parameters(1).Value = dgrInventario.Item(dgrInventario.SelectedRows(i), "ID")
                    oCommand.ExecuteNonQuery()
                Next
                CaricaDataset_Inventario()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                oDataConnection.Close()
            End Try
        Else
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as ImpostaUbicazione. The code is sent as a Double, so a whole
    ''' number such as 42 is stored as 42.
    ''' </summary>
    Private Sub ImpostaCodBene(ByVal dCodBene As Double)
        If dgrInventario.SelectedRows.Count > 0 Then
            oDataConnection.Open()
            Try
                Dim oCommand As OleDbCommand
                Dim i As Integer
                Dim sSQL As String
                sSQL = "UPDATE Inventario SET cod_bene_k = ? WHERE ID = ?"

                oCommand = New OleDbCommand(sSQL, oDataConnection)
                oCommand.Parameters.Add(New OleDbParameter("cod_bene_k", OleDbType.Double, 0, "cod_bene_k"))
                oCommand.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))
                For i = 0 To dgrInventario.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = dCodBene
                    oCommand.Parameters(1).Value = dgrInventario.Item(dgrInventario.SelectedRows(i), "ID")
                    oCommand.ExecuteNonQuery()
                Next
                CaricaDataset_Inventario()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                oDataConnection.Close()
            End Try
        Else
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The year goes into anno_eserc, where the print's comparison with 2000 decides the shape of
    ''' the printed code.
    ''' </summary>
    Private Sub ImpostaEsercizio(ByVal dAnnoEsercizio As Double)
        If dgrInventario.SelectedRows.Count > 0 Then
            oDataConnection.Open()
            Try
                Dim oCommand As OleDbCommand
                Dim i As Integer
                Dim sSQL As String
                sSQL = "UPDATE Inventario SET anno_eserc = ? WHERE ID = ?"
                oCommand = New OleDbCommand(sSQL, oDataConnection)
                oCommand.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Double, 0, "anno_eserc"))
                oCommand.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))
                For i = 0 To dgrInventario.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = dAnnoEsercizio
                    oCommand.Parameters(1).Value = dgrInventario.Item(dgrInventario.SelectedRows(i), "ID")
                    oCommand.ExecuteNonQuery()
                Next
                CaricaDataset_Inventario()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                oDataConnection.Close()
            End Try
        Else
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The value is sent as Currency; after the reload the footer total picks up the new amounts.
    ''' </summary>
    Private Sub ImpostaValore(ByVal dValore As Double)
        If dgrInventario.SelectedRows.Count > 0 Then
            oDataConnection.Open()
            Try
                Dim oCommand As OleDbCommand
                Dim i As Integer
                Dim sSQL As String
                sSQL = "UPDATE Inventario SET valore_acquisizione = ? WHERE ID = ?"
                oCommand = New OleDbCommand(sSQL, oDataConnection)
                oCommand.Parameters.Add(New OleDbParameter("valore_acquisizione", OleDbType.Currency, 0, "valore_acquisizione"))
                oCommand.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))
                For i = 0 To dgrInventario.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = dValore
                    oCommand.Parameters(1).Value = dgrInventario.Item(dgrInventario.SelectedRows(i), "ID")
                    oCommand.ExecuteNonQuery()
                Next
                CaricaDataset_Inventario()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                oDataConnection.Close()
            End Try
        Else
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' flg_scar is a one-character field, and the print selects only rows where it equals 'N'.
    ''' </summary>
    Private Sub ImpostaScarico(ByVal sValore As String)
        If dgrInventario.SelectedRows.Count > 0 Then
            oDataConnection.Open()
            Try
                Dim oCommand As OleDbCommand
                Dim i As Integer
                Dim sSQL As String
                sSQL = "UPDATE Inventario SET flg_scar = ? WHERE ID = ?"
                oCommand = New OleDbCommand(sSQL, oDataConnection)
                oCommand.Parameters.Add(New OleDbParameter("flg_scar", OleDbType.VarWChar, 1, "flg_scar"))
                oCommand.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))
                For i = 0 To dgrInventario.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = sValore
                    oCommand.Parameters(1).Value = dgrInventario.Item(dgrInventario.SelectedRows(i), "ID")
                    oCommand.ExecuteNonQuery()
                Next
                CaricaDataset_Inventario()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                oDataConnection.Close()
            End Try
        Else
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub ImpostaNote(ByVal sNote As String)
        If dgrInventario.SelectedRows.Count > 0 Then
            oDataConnection.Open()
            Try
                Dim oCommand As OleDbCommand
                Dim i As Integer
                Dim sSQL As String
                ' Note is bracketed in the SQL, as in the print's INSERT, and the parameter allows
                ' up to 255 characters.
                sSQL = "UPDATE Inventario SET [Note] = ? WHERE ID = ?"
                oCommand = New OleDbCommand(sSQL, oDataConnection)
                oCommand.Parameters.Add(New OleDbParameter("Note", OleDbType.VarWChar, 255, "Note"))
                oCommand.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))
                For i = 0 To dgrInventario.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = sNote
                    oCommand.Parameters(1).Value = dgrInventario.Item(dgrInventario.SelectedRows(i), "ID")
                    oCommand.ExecuteNonQuery()
                Next
                CaricaDataset_Inventario()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                oDataConnection.Close()
            End Try
        Else
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    '=============================================================================
    ' FUNZIONI DI STAMPA 
    '=============================================================================

    Private Sub Stampa_RiepInventario()
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Elaborazione in corso ...", "")

        ' The state on entry is saved so the Finally closes the connection only if this method
        ' opened it.
        Dim iState As Integer = oDataConnection.State

        Dim aSchedaStampa As ArrayList = New ArrayList(5)
        ' Passed unchanged to the report form as its sort fields.
        Dim aSortFields As String() = {"-1", "-1"}

        Try
            If oDataConnection.State = ConnectionState.Closed Then oDataConnection.Open()

            dcDBStampa.Open()

            ' Riep_Inventario is emptied on every run, so the print holds only the rows written
            ' below.
            Dim oDelCommand As OleDbCommand = New OleDbCommand("DELETE FROM Riep_Inventario", dcDBStampa)
            oDelCommand.ExecuteNonQuery()
            oDelCommand.Dispose()

            Dim oInsertCommand As OleDbCommand = New OleDbCommand( _
                        "INSERT INTO Riep_Inventario " & _
                        "(IDUbicazione, CodBene, DescrizioneBene, [Note]) VALUES " & _
                        "(?, ?, ?, ?)", dcDBStampa)
            oInsertCommand.Parameters.Add(New OleDbParameter("IDUbicazione", OleDbType.VarWChar, 0, "IDUbicazione"))
            oInsertCommand.Parameters.Add(New OleDbParameter("CodBene", OleDbType.VarWChar, 0, "CodBene"))
            oInsertCommand.Parameters.Add(New OleDbParameter("DescrizioneBene", OleDbType.VarWChar, 0, "DescrizioneBene"))
            oInsertCommand.Parameters.Add(New OleDbParameter("Note", OleDbType.VarWChar, 0, "Note"))

            Dim oCommand As OleDbCommand
            Dim sSQL As String

            ' Only rows with flg_scar 'N' are read, ordered by location and then by code, and they
            ' are written to the print table in that order.
            sSQL = "SELECT * FROM Inventario " & _
                "WHERE flg_scar ='N' " & _
                "ORDER BY IDUbicazione, cod_bene_k"
            oCommand = New OleDbCommand(sSQL, oDataConnection)
            Dim oBeniReader As OleDbDataReader = oCommand.ExecuteReader

            Dim iCont As Integer = 0
            Do While oBeniReader.Read()
                ' Rows with an empty location or the "<>" marker are left out of the print table.
                If oBeniReader("IDUbicazione") <> "" AndAlso oBeniReader("IDUbicazione") <> "<>" Then

                    oInsertCommand.Parameters(0).Value = oBeniReader("IDUbicazione")
                    ' From year 2000 on, the printed code is sDip_CodSACInventario followed by the
                    ' code padded to 5 digits, so code 42 in 2005 becomes the prefix plus "00042".
                    ' Before 2000 the code is printed bare, as "42".
                    oInsertCommand.Parameters(1).Value = IIf(oBeniReader("anno_eserc") >= 2000, sDip_CodSACInventario & CType(oBeniReader("cod_bene_k"), String).PadLeft(5, "0"c), CType(oBeniReader("cod_bene_k"), String))
                    oInsertCommand.Parameters(2).Value = oBeniReader("desc_bene_mobiliare")
                    oInsertCommand.Parameters(3).Value = oBeniReader("note")
                    oInsertCommand.ExecuteNonQuery()
                End If

                ' The counter includes the skipped rows, so it tracks rows read, not rows printed.
                iCont = iCont + 1

                oFrmStato.lblAvanzamento.Text = "Elaborazione bene " & iCont.ToString
                Application.DoEvents()

            Loop

            oBeniReader.Close()

            'Parametri di stampa
            Dim oParamVal As ParameterDiscreteValue
            ' Each report parameter is stored as a pair of name and discrete value in
            ' aSchedaStampa. pAnno is the current four-digit year, and pMeseAnno is the month name
            ' and year passed through InizialeMaiuscola.
            oParamVal = New ParameterDiscreteValue
            oParamVal.Value = sDip_Intestazione1
            aSchedaStampa.Add(New Object() {"pIntestazione1", oParamVal})

            oParamVal = New ParameterDiscreteValue
            oParamVal.Value = sDip_Intestazione2
            aSchedaStampa.Add(New Object() {"pIntestazione2", oParamVal})

            oParamVal = New ParameterDiscreteValue
            oParamVal.Value = "Ateneo Esempio"
            aSchedaStampa.Add(New Object() {"pIntestazione3", oParamVal})

            oParamVal = New ParameterDiscreteValue
            oParamVal.Value = Format(Now(), "yyyy")
            aSchedaStampa.Add(New Object() {"pAnno", oParamVal})

            oParamVal = New ParameterDiscreteValue
            oParamVal.Value = InizialeMaiuscola(Format(Now(), "MMMM yyyy"))
            aSchedaStampa.Add(New Object() {"pMeseAnno", oParamVal})

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Return skips the report form, but the Finally below still closes the connections and
            ' the status window.
            Return
        Finally
            ' iState was read on entry, so a connection the caller left open stays open.
            If iState = ConnectionState.Closed Then oDataConnection.Close()
            dcDBStampa.Close()
            oFrmStato.Close()
        End Try

        ' The report opens modally only after both connections and the status window are closed.
        ' It receives the report name, the parameter pairs and the sort fields.
        Dim oFrmCRStampa As New FrmCRStampa
        'Assegnazione delle proprietà del form
        oFrmCRStampa.sCRReportName = sCR_Riep_Inventario
        oFrmCRStampa.aParametriDiscreti = aSchedaStampa
        oFrmCRStampa.aSortFields = aSortFields
        oFrmCRStampa.ShowDialog()
    End Sub
End Class
