' Loads the form's data at startup and reloads the master and detail grids. Frm_Load creates a
' DBDataSource, copies its connection and data adapters into form fields, and sets the connection
' string. It then fills the account grids, then the commitment (impegni) grid, then the
' payment-order (mandati) grid. Each master loader advances the status-bar progress through
' numbered phases and then reloads its detail datasets. Those detail queries are filtered by the
' master grid's current row or, when an "all" checkbox is ticked, by a year control and "%". The
' connection string must be in place before any loader runs, and every master must be loaded
' before its details read its bookmark.
Partial Public Class FrmConto
	Inherits System.Windows.Forms.Form

	'
	'Legge parametri di configurazione utente ed inizializza variabili/struttura dataset
	'
	Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' Sotto Mono/X il window manager non ingrandisce un form a bordo fisso: lo stato Maximized
		' del progetto si ottiene dando al form l'area di lavoro dello schermo.
		If Me.WindowState = FormWindowState.Maximized Then Me.Bounds = Screen.PrimaryScreen.WorkingArea

		ToolStripStatusLabel1.Text = "Utente attivo: " & My.User.CurrentPrincipal.Identity.Name
		ToolStripStatusLabel2.Text = "Inizializzazione in corso..."
		' DoEvents lets the status bar repaint before the blocking database loads start.
		Application.DoEvents()

		oDataBase = New DBDataSource

		' All adapters come from the same DBDataSource instance, so this connection is the one
		' whose string is set below before any load.
		oDataConnection = oDataBase.dcDBConto8
		daImpegno = oDataBase.daImpegno
		daLiquidazioneImpegni = oDataBase.daLiquidazioneImpegni
		daLiquidazioneMandati = oDataBase.daLiquidazioniMandati
		daInventarioMandati = oDataBase.daInventarioMandati
		daMandato = oDataBase.daMandato
		daRiaccertamento = oDataBase.daRiaccertamento
		daStoricizzazione = oDataBase.daStoricizzazione
		daContoLivello4 = oDataBase.daContoLivello4
		daContoLivello6 = oDataBase.daContoLivello6

		oDataConnection.ConnectionString = sConnectionStringDBServer

		' Order matters: Mandati resets the progress maximum to 2 after Impegni set it to 4, so
		' the bar ends showing the Mandati phases.
		CaricaDataSet_Conti()
		CaricaDataset_Impegni()
		CaricaDataset_Mandati()

		editCentroSpesa_Numero.Text = My.Settings.CentroSpesa_Numero
		editCentroSpesa_Denominazione.Text = My.Settings.CentroSpesa_Denominazione

		' Only the exact string "No" hides the inventory controls; any other setting leaves them
		' visible.
		If My.Settings.Inventario_Abilita = "No" Then
			lblFileExcelInventario.Visible = False
			editFileExcelInventario.Visible = False
			btnApriFileExcelInventario.Visible = False
		End If
		editFileExcelImpegni.Focus()
		ToolStripStatusLabel2.Text = ""
		ToolStripStatusLabel3.Text = "Stato di avanzamento"
		ToolStripProgressBar1.Value = 0
		Application.DoEvents()

	End Sub

	Private Sub CaricaDataSet_Conti()
		Call LoadDataSet(daContoLivello4, dsContoLivello4)
		Call LoadDataSet(daContoLivello6, dsContoLivello6)
		' The caption count is the split's row count minus one, e.g. 11 grid rows display "Totale
		' individuati 10".
		dgrContoLivello4.Caption = "Descrizione Conto al quarto livello (Totale individuati " & (dgrContoLivello4.Splits(0).Rows.Count - 1).ToString & ")"
		dgrContoLivello6.Caption = "Descrizione Conto al sesto livello (Totale individuati " & (dgrContoLivello6.Splits(0).Rows.Count - 1).ToString & ")"
	End Sub
	Private Sub CaricaDataset_Impegni()
		Dim RowImpegni As Integer

		Try
			ToolStripProgressBar1.Maximum = 4
			ToolStripStatusLabel3.Text = "Fase 1 di 4"
			ToolStripProgressBar1.Value = 1
			Application.DoEvents()

			' The current row index is saved so selection survives the reload; if the grid now has
			' fewer rows (old row 7, 5 rows), the row is not restored.
			RowImpegni = dgrImpegni.Row
			LoadDataSet(daImpegno, dsImpegno)
			dgrImpegni_FooterText()
			If RowImpegni < dgrImpegni.Splits(0).Rows.Count Then
				dgrImpegni.Row = RowImpegni
			End If

			ToolStripStatusLabel3.Text = "Fase 2 di 4"
			ToolStripProgressBar1.Value = 2
			Application.DoEvents()

			' Phases 2–4 run after the master reload because each reads the selected commitment
			' through dgrImpegni.Bookmark.
			CaricaDataSet_LiquidazioniImpegni()
			ToolStripStatusLabel3.Text = "Fase 3 di 4"
			ToolStripProgressBar1.Value = 3
			Application.DoEvents()

			CaricaDataSet_Riaccertamenti()
			ToolStripStatusLabel3.Text = "Fase 4 di 4"
			ToolStripProgressBar1.Value = 4
			Application.DoEvents()

			CaricaDataSet_Storicizzazioni()
		Catch ex As Exception
			' Any exception aborts the remaining phases and leaves the progress bar at the last
			' phase reached.
			MessageBox.Show(ex.Message)
		End Try
	End Sub

	Private Sub CaricaDataset_Mandati()
		Dim RowMandati As Integer

		Try
			ToolStripProgressBar1.Maximum = 2
			ToolStripStatusLabel3.Text = "Fase 1 di 2"
			ToolStripProgressBar1.Value = 1
			Application.DoEvents()

			RowMandati = dgrMandati.Row
			LoadDataSet(daMandato, dsMandato)
			dgrMandati_FooterText()
			If RowMandati < dgrMandati.Splits(0).Rows.Count Then
				dgrMandati.Row = RowMandati
			End If

			ToolStripStatusLabel3.Text = "Fase 2 di 2"
			ToolStripProgressBar1.Value = 2
			Application.DoEvents()
			CaricaDataSet_LiquidazioniMandati()
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
	End Sub

	Private Sub CaricaDataSet_LiquidazioniImpegni()

		' With an empty master grid the detail dataset is cleared instead of queried, so no stale
		' rows remain and no bookmark is read.
		If dgrImpegni.Splits(0).Rows.Count > 0 Then
			If chkLiquidazioniImpegni_Tutte.Checked = False Then
				' Filters by year and code of the commitment at the grid's bookmark.
				daLiquidazioneImpegni.SelectCommand.Parameters("anno_eserc").Value = dgrImpegni(dgrImpegni.Bookmark, "anno_eserc")
				daLiquidazioneImpegni.SelectCommand.Parameters("cod_impegno").Value = dgrImpegni(dgrImpegni.Bookmark, "cod_impegno")
			Else
				' In "all" mode the year comes from the up-down control and the code parameter
				' gets the string "%".
				daLiquidazioneImpegni.SelectCommand.Parameters("anno_eserc").Value = nudLiquidazioniImpegniAnnoEsercizio.Value
				daLiquidazioneImpegni.SelectCommand.Parameters("cod_impegno").Value = "%"
			End If
			LoadDataSet(daLiquidazioneImpegni, dsLiquidazioneImpegni)
		Else
			dsLiquidazioneImpegni.Clear()
		End If
		' The footer is refreshed in both branches, including after a clear.
		dgrLiquidazioniImpegni_FooterText()

	End Sub
	Private Sub CaricaDataSet_Riaccertamenti()

		If dgrImpegni.Splits(0).Rows.Count > 0 Then
			If chkRiaccertamenti_Tutti.Checked = False Then
				' Reassessments are filtered by commitment code only; no year parameter is set.
				daRiaccertamento.SelectCommand.Parameters("cod_impegno").Value = dgrImpegni(dgrImpegni.Bookmark, "cod_impegno")
			Else
				daRiaccertamento.SelectCommand.Parameters("cod_impegno").Value = "%"
			End If
			LoadDataSet(daRiaccertamento, dsRiaccertamento)
		Else
			dsRiaccertamento.Clear()
		End If
		dgrRiaccertamenti_FooterText()

	End Sub
	Private Sub CaricaDataSet_Storicizzazioni()

		If dgrImpegni.Splits(0).Rows.Count > 0 Then
			If chkStoricizzazioni_Tutte.Checked = False Then
				daStoricizzazione.SelectCommand.Parameters("cod_impegno").Value = dgrImpegni(dgrImpegni.Bookmark, "cod_impegno")
			Else
				daStoricizzazione.SelectCommand.Parameters("cod_impegno").Value = "%"
			End If
			LoadDataSet(daStoricizzazione, dsStoricizzazione)
		Else
			dsStoricizzazione.Clear()
		End If
		dgrStoricizzazioni_FooterText()

	End Sub

	Private Sub CaricaDataSet_LiquidazioniMandati()


		If dgrMandati.Splits(0).Rows.Count > 0 Then


			If chkLiquidazioniMandati_Tutte.Checked = False Then
				' Same pattern as the commitment liquidations, keyed on the selected payment
				' order's year and code.
				daLiquidazioneMandati.SelectCommand.Parameters("anno_eserc").Value = dgrMandati(dgrMandati.Bookmark, "anno_eserc")
				daLiquidazioneMandati.SelectCommand.Parameters("cod_mandato").Value = dgrMandati(dgrMandati.Bookmark, "cod_mandato")
			Else
				daLiquidazioneMandati.SelectCommand.Parameters("anno_eserc").Value = nudLiquidazioniMandatiAnnoEsercizio.Value
				daLiquidazioneMandati.SelectCommand.Parameters("cod_mandato").Value = "%"
			End If
			LoadDataSet(daLiquidazioneMandati, dsLiquidazioneMandati)

		Else
			dsLiquidazioneMandati.Clear()
		End If
		dgrLiquidazioniMandati_FooterText()

	End Sub

	Private Sub CaricaDataSet_InventarioMandati()


		' Inventory rows follow the same master/detail rule, taking the year from
		' nudInventarioMandatiAnnoEsercizio in "all" mode.
		If dgrMandati.Splits(0).Rows.Count > 0 Then


			If chkInventarioMandati_Tutto.Checked = False Then
				daInventarioMandati.SelectCommand.Parameters("anno_eserc").Value = dgrMandati(dgrMandati.Bookmark, "anno_eserc")
				daInventarioMandati.SelectCommand.Parameters("cod_mandato").Value = dgrMandati(dgrMandati.Bookmark, "cod_mandato")
			Else
				daInventarioMandati.SelectCommand.Parameters("anno_eserc").Value = nudInventarioMandatiAnnoEsercizio.Value
				daInventarioMandati.SelectCommand.Parameters("cod_mandato").Value = "%"
			End If
			LoadDataSet(daInventarioMandati, dsInventarioMandati)

		Else

			dsInventarioMandati.Clear()
		End If
		dgrInventarioMandati_FooterText()

	End Sub
End Class
