' Exports a period summary of assignment and commitment totals into an existing Excel workbook,
' writes one field in bulk to the selected rows of the commitments or inventory grid, and builds
' the label/amount data behind the bar and pie charts. The export reads assignment totals for each
' code on oDataConnection. For each code with an entry in htContoLivello6_CO, it sums commitments
' through a second connection and fills one sheet row. The bulk-update methods share one pattern:
' open oDataConnection, run one parameterized UPDATE per selected row by ID, reload the dataset,
' and close the connection in Finally. The chart-data functions return an ArrayList of {label,
' amount} pairs that GeneraGraficoBarre or GeneraGraficoTorta draws.
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Runtime.InteropServices
Imports C1.C1Excel



Partial Public Class FrmConto
    Inherits System.Windows.Forms.Form

#Region " Variabili private "
    ' Connessione al database di Conto8
#End Region

#Region " Designer Code - Componenti, controlli e variabili del modulo Designer"
#End Region

    Private Sub btnGeneraRiepilogoExcelBilancioConsuntivoCO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGeneraRiepilogoExcelBilancioConsuntivoCO.Click
        ' The path must name an existing file before anything else runs; otherwise the user is
        ' sent back to the import tab with the path box focused.
        If editFileExcelBilancioConsuntivo.Text = "" OrElse Not File.Exists(editFileExcelBilancioConsuntivo.Text) Then
            MessageBox.Show("Il file excel del bilancio Consuntivo non è stato indicato.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TabContenitore1.SelectedTab = TabImportazione
            editFileExcelBilancioConsuntivo.Focus()
            Exit Sub
        End If

        Dim oWorkbook As Excel.Workbook
        Dim oWorksheet As Excel.Worksheet
        Dim oCommand As OleDb.OleDbCommand
        Dim oDataReader, oDataReader2 As OleDb.OleDbDataReader
        Dim oDB_Connection As OleDb.OleDbConnection
        Dim sQuery As String
        Dim iRow As Integer
        Dim dTotaleImpegni As Double

        ' The code-to-description lookup is rebuilt on every click, restricted to rows where
        ' ContributoOrdinario is true. Only codes it maps to a non-empty value reach the sheet.
        htContoLivello6_CO = ElencoConto(oDataConnection, "ContoLivello6", "ContributoOrdinario = True")

        Dim oFrmSelezionaPeriodo As New FrmSelezionaPeriodo
        ' The period defaults to the whole previous calendar year, from 1 January to 31 December
        ' of the current year minus one.
        oFrmSelezionaPeriodo.dtpDataDal.Value = DateSerial(Now.Year - 1, 1, 1)
        oFrmSelezionaPeriodo.dtpDataAl.Value = DateSerial(Now.Year - 1, 12, 31)
        oFrmSelezionaPeriodo.ShowDialog()

        If oFrmSelezionaPeriodo.DialogResult = DialogResult.OK Then
            ToolStripStatusLabel2.Text = "Elaborazione in corso..."
            Application.DoEvents()

            ' A second connection with the same connection string serves the per-code commitment
            ' query while the outer reader keeps oDataConnection busy.
            oDB_Connection = New OleDb.OleDbConnection
            oDB_Connection.ConnectionString = oDataConnection.ConnectionString
            oDB_Connection.Open()

            Try
                ' oDataConnection must be closed on entry, because Open is called here and again
                ' closed in Finally.
                oDataConnection.Open()

                ' Grouping on the code alone gives one row per code, with one of its
                ' descriptions, even when the code is stored with two descriptions.
                sQuery = "SELECT compute_0007, MIN(desc_voce), SUM(imp_assegn) As 'TotaleConto' FROM BilancioAssegnazione WHERE data_assegn >= ? AND data_assegn <= ? GROUP BY compute_0007 ORDER BY compute_0007"
                oCommand = New OleDb.OleDbCommand(sQuery, oDataConnection)
                oCommand.Parameters.Add(New OleDb.OleDbParameter("data_assegn1", OleDb.OleDbType.DBDate, 0, "data_assegn1"))
                oCommand.Parameters.Add(New OleDb.OleDbParameter("data_assegn2", OleDb.OleDbType.DBDate, 0, "data_assegn2"))
                oCommand.Parameters(0).Value = oFrmSelezionaPeriodo.dtpDataDal.Value
                oCommand.Parameters(1).Value = oFrmSelezionaPeriodo.dtpDataAl.Value
                oDataReader = oCommand.ExecuteReader


                ToolStripStatusLabel2.Text = "Connessione Excel in corso..."
                Application.DoEvents()

                ' Excel starts visible and the workbook stays open with the data written into it.
                ' This method never saves or closes it, which leaves that to the user.
                oApp = New Excel.Application
                oApp.Visible = True
                oWorkbook = oApp.Workbooks.Open(editFileExcelBilancioConsuntivo.Text)
                ' Only the first sheet of the workbook is filled.
                oWorksheet = oWorkbook.Sheets(1)

                ToolStripStatusLabel2.Text = "Compilazione file in corso..."
                Application.DoEvents()

                ' Writing starts at sheet row 7. A row is used only when a code passes the filter
                ' below, so skipped codes leave no gaps.
                iRow = 7
                While oDataReader.Read
                    ' The Count guard skips every code when the lookup is empty.
                    If htContoLivello6_CO.Count > 0 AndAlso htContoLivello6_CO(oDataReader.Item(0)) <> "" Then
                        ' On top of the date range, commitments must have a cod_impegno that
                        ' starts with the start date's year. That year is concatenated into the
                        ' LIKE pattern as text.
                        sQuery = "SELECT SUM(imp_impegno) FROM Impegno WHERE compute_0031 = ? AND cod_impegno LIKE '" & oFrmSelezionaPeriodo.dtpDataDal.Value.Year.ToString & "%' AND data_impegno >= ? AND data_impegno <= ?"
                        oCommand = New OleDb.OleDbCommand(sQuery, oDB_Connection)
                        ' The outer query's compute_0007 code is matched against the Impegno
                        ' column compute_0031.
                        oCommand.Parameters.Add(New OleDb.OleDbParameter("compute_0031", oDataReader.Item(0)))
                        oCommand.Parameters.Add(New OleDb.OleDbParameter("data_impegno1", OleDb.OleDbType.DBDate, 0, "data_impegno1"))
                        oCommand.Parameters.Add(New OleDb.OleDbParameter("data_impegno2", OleDb.OleDbType.DBDate, 0, "data_impegno2"))
                        oCommand.Parameters(1).Value = oFrmSelezionaPeriodo.dtpDataDal.Value
                        oCommand.Parameters(2).Value = oFrmSelezionaPeriodo.dtpDataAl.Value
                        oDataReader2 = oCommand.ExecuteReader

                        While oDataReader2.Read
                            ' SUM returns a single row, and that row is NULL when nothing matches,
                            ' so each code sets dTotaleImpegni to its own total or to 0.
                            dTotaleImpegni = IIf(oDataReader2.Item(0) Is DBNull.Value, 0, oDataReader2.Item(0))
                        End While
                        oDataReader2.Close()

                        ' Each row holds the code in A, the lookup's description in B (not the
                        ' MIN(desc_voce) from the query), the assignment total in C, and the
                        ' commitment total in D.
                        oWorksheet.Range("A" & iRow.ToString).Value = oDataReader.Item(0)
                        oWorksheet.Range("B" & iRow.ToString).Value = htContoLivello6_CO(oDataReader.Item(0))
                        oWorksheet.Range("C" & iRow.ToString).Value = oDataReader.Item(2)
                        oWorksheet.Range("D" & iRow.ToString).Value = dTotaleImpegni

                        iRow += 1
                    End If
                End While
                oDataReader.Close()
            Catch ex As Exception
                ' An error at any step is only shown as a message. Rows already written stay in
                ' the open workbook, and both connections are still closed in Finally.
                MessageBox.Show(ex.Message)
            Finally
                oDataConnection.Close()
                oDB_Connection.Close()
            End Try

            ToolStripStatusLabel2.Text = ""
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Sets IDNatura on every selected commitment after a Yes/No confirmation. Codes that start
    ''' with "Z" are refused, one message per row, for rows whose Conto starts with "8". The other
    ''' selected rows are still updated.
    ''' </summary>
    Private Sub ImpostaNatura(ByVal sIDNatura As String)
        Dim oCommand As OleDb.OleDbCommand
        Dim sQuery As String
        Dim i As Integer
        Dim bEsegui As Boolean

        'verifico se le righe sono state selezionate
        If dgrImpegni.SelectedRows.Count > 0 Then
            ' Choosing No leaves the data untouched and the connection unopened.
            If MessageBox.Show("Sei sicuro di voler applicare la natura <" & sIDNatura & "> a " & dgrImpegni.SelectedRows.Count.ToString & " impegno/i ?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                oDataConnection.Open()

                Try
                    sQuery = "UPDATE Impegno SET IDNatura = ? WHERE ID = ?"
                    ' One command is prepared once and reused for every row; only its parameter
                    ' values change between executions.
                    oCommand = New OleDb.OleDbCommand(sQuery, oDataConnection)
                    oCommand.Parameters.Add(New OleDb.OleDbParameter("IDNatura", OleDb.OleDbType.VarWChar, 5, "IDNatura"))
                    oCommand.Parameters.Add(New OleDb.OleDbParameter("ID", OleDb.OleDbType.Integer, 0, "ID"))

                    For i = 0 To dgrImpegni.SelectedRows.Count - 1
                        bEsegui = True
                        'verifico se sto assegnando un codice di natura personalizzato a impegni collegati al conto 8
                        If sIDNatura.Substring(0, 1) = "Z" AndAlso DirectCast(dgrImpegni.Item(dgrImpegni.SelectedRows.Item(i), "Conto"), String).Substring(0, 1) = "8" Then
                            MessageBox.Show("I codici personalizzati non possono essere applicati ad impegni collegati al conto 8", "Impegno " + dgrImpegni.Item(dgrImpegni.SelectedRows.Item(i), "Impegno"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            bEsegui = False
                        End If

                        If bEsegui Then
                            ' Update the parameters we defined earlier.
                            oCommand.Parameters(0).Value = sIDNatura
                            ' The second parameter takes the ID column of the i-th selected grid
                            ' row, so each UPDATE touches exactly that record.
                            oCommand.Parameters(1).Value = dgrImpegni.Item(dgrImpegni.SelectedRows.Item(i), "ID")
                            oCommand.ExecuteNonQuery()
                        End If
                    Next i

                    'ricarico i dataset
                    CaricaDataset_Impegni()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    oDataConnection.Close()
                End Try
            End If
        Else
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Writes sIDUbicazione into IDUbicazione for every selected inventory row, with no
    ''' confirmation, then reloads the inventory dataset. With no selection it only shows a message.
    ''' </summary>
    Private Sub ImpostaUbicazione(ByVal sIDUbicazione As String)
        Dim oCommand As OleDb.OleDbCommand
        Dim sQuery As String
        Dim i As Integer

        'verifico se le righe sono state selezionate
        If dgrInventarioMandati.SelectedRows.Count > 0 Then
            oDataConnection.Open()

            Try
                sQuery = "UPDATE Inventario SET IDUbicazione = ? WHERE ID = ?"
                oCommand = New OleDb.OleDbCommand(sQuery, oDataConnection)
                ' The location code is declared as a text parameter of size 5.
                oCommand.Parameters.Add(New OleDb.OleDbParameter("IDUbicazione", OleDb.OleDbType.VarWChar, 5, "IDUbicazione"))
                oCommand.Parameters.Add(New OleDb.OleDbParameter("ID", OleDb.OleDbType.Integer, 0, "ID"))

                For i = 0 To dgrInventarioMandati.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = sIDUbicazione
                    oCommand.Parameters(1).Value = dgrInventarioMandati.Item(dgrInventarioMandati.SelectedRows.Item(i), "ID")
                    ' Each selected row is updated in turn. If one fails, the rows before it stay
                    ' updated and the reload is skipped.
                    oCommand.ExecuteNonQuery()
                Next i

                'ricarico i dataset
                CaricaDataSet_InventarioMandati()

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
    ''' Writes the same cod_bene_k value, as a Double, into every selected inventory row, then
    ''' reloads the inventory dataset.
    ''' </summary>
    Private Sub ImpostaCodBene(ByVal dCodBene As Double)
        Dim oCommand As OleDb.OleDbCommand
        Dim sQuery As String
        Dim i As Integer

        'verifico se le righe sono state selezionate
        If dgrInventarioMandati.SelectedRows.Count > 0 Then
            oDataConnection.Open()

            Try
                sQuery = "UPDATE Inventario SET cod_bene_k = ? WHERE ID = ?"
                oCommand = New OleDb.OleDbCommand(sQuery, oDataConnection)
                oCommand.Parameters.Add(New OleDb.OleDbParameter("cod_bene_k", OleDb.OleDbType.Double, 0, "cod_bene_k"))
                oCommand.Parameters.Add(New OleDb.OleDbParameter("ID", OleDb.OleDbType.Integer, 0, "ID"))

                For i = 0 To dgrInventarioMandati.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = dCodBene
                    oCommand.Parameters(1).Value = dgrInventarioMandati.Item(dgrInventarioMandati.SelectedRows.Item(i), "ID")
                    oCommand.ExecuteNonQuery()
                Next i

                'ricarico i dataset
                CaricaDataSet_InventarioMandati()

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
    ''' Writes the same anno_eserc value, passed as a Double, into every selected inventory row,
    ''' then reloads the inventory dataset.
    ''' </summary>
    Private Sub ImpostaEsercizio(ByVal dAnnoEsercizio As Double)
        Dim oCommand As OleDb.OleDbCommand
        Dim sQuery As String
        Dim i As Integer

        'verifico se le righe sono state selezionate
        If dgrInventarioMandati.SelectedRows.Count > 0 Then
            oDataConnection.Open()

            Try
                sQuery = "UPDATE Inventario SET anno_eserc = ? WHERE ID = ?"
                oCommand = New OleDb.OleDbCommand(sQuery, oDataConnection)
                oCommand.Parameters.Add(New OleDb.OleDbParameter("anno_eserc", OleDb.OleDbType.Double, 0, "anno_eserc"))
                oCommand.Parameters.Add(New OleDb.OleDbParameter("ID", OleDb.OleDbType.Integer, 0, "ID"))

                For i = 0 To dgrInventarioMandati.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = dAnnoEsercizio
                    oCommand.Parameters(1).Value = dgrInventarioMandati.Item(dgrInventarioMandati.SelectedRows.Item(i), "ID")
                    oCommand.ExecuteNonQuery()
                Next i

                'ricarico i dataset
                CaricaDataSet_InventarioMandati()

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
    ''' Writes the same acquisition value into every selected inventory row. The Double argument is
    ''' bound as an OleDb Currency parameter.
    ''' </summary>
    Private Sub ImpostaValore(ByVal dValore As Double)
        Dim oCommand As OleDb.OleDbCommand
        Dim sQuery As String
        Dim i As Integer

        'verifico se le righe sono state selezionate
        If dgrInventarioMandati.SelectedRows.Count > 0 Then
            oDataConnection.Open()

            Try
                sQuery = "UPDATE Inventario SET valore_acquisizione = ? WHERE ID = ?"
                oCommand = New OleDb.OleDbCommand(sQuery, oDataConnection)
                oCommand.Parameters.Add(New OleDb.OleDbParameter("valore_acquisizione", OleDb.OleDbType.Currency, 0, "valore_acquisizione"))
                oCommand.Parameters.Add(New OleDb.OleDbParameter("ID", OleDb.OleDbType.Integer, 0, "ID"))

                For i = 0 To dgrInventarioMandati.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = dValore
                    oCommand.Parameters(1).Value = dgrInventarioMandati.Item(dgrInventarioMandati.SelectedRows.Item(i), "ID")
                    oCommand.ExecuteNonQuery()
                Next i

                'ricarico i dataset
                CaricaDataSet_InventarioMandati()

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
    ''' Sets flg_scar on every selected inventory row to sValore, a text parameter declared with
    ''' size 1, then reloads the inventory dataset.
    ''' </summary>
    Private Sub ImpostaScarico(ByVal sValore As String)
        Dim oCommand As OleDb.OleDbCommand
        Dim sQuery As String
        Dim i As Integer

        'verifico se le righe sono state selezionate
        If dgrInventarioMandati.SelectedRows.Count > 0 Then
            oDataConnection.Open()

            Try
                sQuery = "UPDATE Inventario SET flg_scar = ? WHERE ID = ?"
                oCommand = New OleDb.OleDbCommand(sQuery, oDataConnection)
                oCommand.Parameters.Add(New OleDb.OleDbParameter("flg_scar", OleDb.OleDbType.VarWChar, 1, "flg_scar"))
                oCommand.Parameters.Add(New OleDb.OleDbParameter("ID", OleDb.OleDbType.Integer, 0, "ID"))

                For i = 0 To dgrInventarioMandati.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = sValore
                    oCommand.Parameters(1).Value = dgrInventarioMandati.Item(dgrInventarioMandati.SelectedRows.Item(i), "ID")
                    oCommand.ExecuteNonQuery()
                Next i

                'ricarico i dataset
                CaricaDataSet_InventarioMandati()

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
    ''' Overwrites the notes of every selected inventory row with sNote, a text parameter declared
    ''' with size 255.
    ''' </summary>
    Private Sub ImpostaNote(ByVal sNote As String)
        Dim oCommand As OleDb.OleDbCommand
        Dim sQuery As String
        Dim i As Integer

        'verifico se le righe sono state selezionate
        If dgrInventarioMandati.SelectedRows.Count > 0 Then
            oDataConnection.Open()

            Try
                ' The square brackets quote Note as a column identifier in the SQL.
                sQuery = "UPDATE Inventario SET [Note] = ? WHERE ID = ?"
                oCommand = New OleDb.OleDbCommand(sQuery, oDataConnection)
                oCommand.Parameters.Add(New OleDb.OleDbParameter("Note", OleDb.OleDbType.VarWChar, 255, "Note"))
                oCommand.Parameters.Add(New OleDb.OleDbParameter("ID", OleDb.OleDbType.Integer, 0, "ID"))

                For i = 0 To dgrInventarioMandati.SelectedRows.Count - 1
                    oCommand.Parameters(0).Value = sNote
                    oCommand.Parameters(1).Value = dgrInventarioMandati.Item(dgrInventarioMandati.SelectedRows.Item(i), "ID")
                    oCommand.ExecuteNonQuery()
                Next i

                'ricarico i dataset
                CaricaDataSet_InventarioMandati()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                oDataConnection.Close()
            End Try
        Else
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#Region " Grafici -  Barre "
    ''' <summary>
    ''' The chart data is recomputed from the grid on every click, so the chart reflects the grid's
    ''' current rows.
    ''' </summary>
    Private Sub GraficoBarre_SingoloImpegno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGraficoBarre_SingoloImpegno.Click
        GeneraGraficoBarre(DatiGrafico_SingoloImpegno, "Grafico per singolo impegno")
    End Sub

    ''' <summary>
    ''' The category data shows a nature selection dialog first. If it is cancelled, an empty list
    ''' is charted.
    ''' </summary>
    Private Sub GraficoBarre_CategoriaImpegno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGraficoBarre_CategoriaImpegno.Click
        GeneraGraficoBarre(DatiGrafico_CategoriaImpegno, "Grafico per categoria impegno")
    End Sub
#End Region

#Region " Torta "
    ''' <summary>
    ''' This uses the same per-commitment data as the bar chart, drawn as a pie.
    ''' </summary>
    Private Sub btnGraficoTorta_SingoloImpegno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraficoTorta_SingoloImpegno.Click
        GeneraGraficoTorta(DatiGrafico_SingoloImpegno, "Grafico per singolo impegno")
    End Sub

    ''' <summary>
    ''' As with the category bar chart, cancelling the nature dialog yields an empty list.
    ''' </summary>
    Private Sub btnGraficoTorta_CategoriaImpegno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraficoTorta_CategoriaImpegno.Click
        GeneraGraficoTorta(DatiGrafico_CategoriaImpegno, "Grafico per categoria impegno")
    End Sub
#End Region

    ''' <summary>
    ''' Builds one {label, amount} pair per row of the grid's first split. Two passes are needed
    ''' because each label shows a percentage of the grand total, which is known only after the
    ''' first pass.
    ''' </summary>
    Private Function DatiGrafico_SingoloImpegno() As System.Collections.ArrayList
        Dim oArrayDatiGrafico As New ArrayList
        Dim dTotaleImporteFinale As Double
        Dim dImportoFinale As Double
        Dim sVoci As String
        Dim i As Integer

        While i < dgrImpegni.Splits(0).Rows.Count
            ' A commitment's final amount is its imp_impegno plus TotVariazioni. For example, 250
            ' with variations of 50 gives 300.
            dImportoFinale = dgrImpegni.Item(i, "imp_impegno") + dgrImpegni.Item(i, "TotVariazioni")
            dTotaleImporteFinale += dgrImpegni.Item(i, "imp_impegno") + dgrImpegni.Item(i, "TotVariazioni")

            ' The label is left empty here and filled in the second pass, once the total is known.
            oArrayDatiGrafico.Add(New Object() {"", dImportoFinale})
            i = i + 1
        End While

        i = 0
        While i < oArrayDatiGrafico.Count
            ' The label is the commitment code, its share of the total, a line break, the first 20
            ' characters of causale, and the amount in currency format. For example, rows of 300
            ' and 100 give a total of 400, so the first label shows 75% and the second 25%.
            sVoci = String.Format("{0} ({1:c})", dgrImpegni.Item(i, "cod_impegno") + " (" + FormatPercent(oArrayDatiGrafico(i)(1) / dTotaleImporteFinale) + ")" + vbCrLf + Strings.Left(CStr(dgrImpegni.Item(i, "causale")), 20), dgrImpegni.Item(i, "imp_impegno") + dgrImpegni.Item(i, "TotVariazioni"))
            oArrayDatiGrafico(i)(0) = sVoci
            i = i + 1
        End While

        Return oArrayDatiGrafico
    End Function

#Region " Grafico - Categoria impegno"
    ''' <summary>
    ''' Totals final amounts by nature code for the codes chosen in a dialog and returns one {label,
    ''' amount} pair per code. The aNaturaSelezionata field is a flat list of code and amount slots,
    ''' passed into the dialog and read back from it.
    ''' </summary>
    Private Function DatiGrafico_CategoriaImpegno() As System.Collections.ArrayList
        Dim oFrmSelezionaNatura As FrmSelezionaNatura
        Dim oArrayDatiGrafico As New ArrayList
        Dim dTotaleImporteFinale As Double = 0
        Dim dImportoFinale As Double
        Dim i, IndexNatura As Integer
        Dim sVoci As String

        oFrmSelezionaNatura = New FrmSelezionaNatura
        oFrmSelezionaNatura.aNaturaSelezionata = aNaturaSelezionata
        oFrmSelezionaNatura.ShowDialog()

        If oFrmSelezionaNatura.DialogResult = DialogResult.OK Then
            ' The dialog's list replaces the field, so the selection is kept for the next chart.
            aNaturaSelezionata = oFrmSelezionaNatura.aNaturaSelezionata

            i = 0
            While i < dgrImpegni.Splits(0).Rows.Count
                'Controllo se è uno dei codici di natura che ricerco
                IndexNatura = aNaturaSelezionata.IndexOf(dgrImpegni.Item(i, "IDNatura"))

                If IndexNatura <> -1 Then
                    ' Amounts are added to whatever the slot already holds. For example, ["A", 0,
                    ' "B", 0] with rows A 100, B 300 and A 100 becomes ["A", 200, "B", 300], with
                    ' a total of 500.
                    aNaturaSelezionata(IndexNatura + 1) += dgrImpegni.Item(i, "imp_impegno") + dgrImpegni.Item(i, "TotVariazioni")
                    ' Only rows with a selected nature count toward the total, so the percentages
                    ' are shares of the selected categories alone.
                    dTotaleImporteFinale += dgrImpegni.Item(i, "imp_impegno") + dgrImpegni.Item(i, "TotVariazioni")
                End If

                i = i + 1
            End While

            'Ridimensiono l'array che conteneva le voci selezionate
            oArrayDatiGrafico = New ArrayList(CInt(aNaturaSelezionata.Count / 2))

            i = 0
            While i < aNaturaSelezionata.Count
                'La voce verrà chiamata come il codice di natura seguito dalla percentuale sul totale
                sVoci = String.Format("{0} ({1:c})", aNaturaSelezionata(i) + " (" + FormatPercent(aNaturaSelezionata(i + 1) / dTotaleImporteFinale) + ")", aNaturaSelezionata(i + 1))
                dImportoFinale = CDbl(aNaturaSelezionata(i + 1))

                oArrayDatiGrafico.Add(New Object() {sVoci, dImportoFinale})
                ' The step is 2 because each code is followed by its amount slot.
                i = i + 2
            End While
        End If

        Return oArrayDatiGrafico
    End Function
#End Region

#Region " Funzione comune grafico "

    ''' <summary>
    ''' Draws a single bar series from the {label, amount} pairs. Point i sits at X = i with the
    ''' amount as Y, and the X axis shows each pair's label at its position. The chart is reset
    ''' first, so nothing from an earlier chart remains.
    ''' </summary>
    Private Sub GeneraGraficoBarre(ByVal aDatiGrafico As System.Collections.ArrayList, ByVal sTitoloLegenda As String)
        Dim oAxisY As C1.Win.C1Chart.Axis
        Dim oAxisX As C1.Win.C1Chart.Axis
        Dim cdsc As C1.Win.C1Chart.ChartDataSeriesCollection
        Dim oChartDataSeries1 As C1.Win.C1Chart.ChartDataSeries
        Dim i As Integer

        'Reset grafico
        C1Chart1.Reset()

        'Imposto le proprietà generali del grafico
        C1Chart1.BackColor = Color.White
        ' Inverted swaps the X and Y axes, so the bars run horizontally with the labels along the
        ' vertical side.
        C1Chart1.ChartArea.Inverted = True
        C1Chart1.ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Bar

        cdsc = C1Chart1.ChartGroups(0).ChartData.SeriesList
        'Rimuovo eventuali serie presenti
        cdsc.Clear()

        oChartDataSeries1 = cdsc.AddNewSeries()
        oChartDataSeries1.Label = sTitoloLegenda

        ' The point count is set before X(i) and Y(i) are assigned, so every index from 0 to Count
        ' - 1 exists.
        oChartDataSeries1.PointData.Length = aDatiGrafico.Count

        ' Addestro la serie con i dati all'interno dell'Array
        i = 0
        While i < aDatiGrafico.Count
            oChartDataSeries1.X(i) = i
            oChartDataSeries1.Y(i) = aDatiGrafico(i)(1)
            i = i + 1
        End While

        'Indico qua i valori dell'asse X (attraverso la proprietà delle 'annotazioni')
        oAxisX = C1Chart1.ChartArea.AxisX
        ' ValueLabels makes the axis show only the text added for each X position instead of
        ' numeric ticks.
        oAxisX.AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels

        i = 0
        While i < aDatiGrafico.Count
            oAxisX.ValueLabels.Add(i, CStr(aDatiGrafico(i)(0)))
            i = i + 1
        End While

        'Attributi che definiscono come il grafico verrà mostrato
        oAxisY = C1Chart1.ChartArea.AxisY
        ' Amounts on the value axis are formatted as currency.
        oAxisY.AnnoFormat = C1.Win.C1Chart.FormatEnum.NumericCurrency

    End Sub

#End Region

End Class
