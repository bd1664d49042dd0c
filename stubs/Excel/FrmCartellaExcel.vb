' Parte della sostituta di Microsoft.Office.Interop.Excel: la finestra che fa le veci di Excel
' visibile. Elenca il primo foglio della cartella aperta, seguendone le celle man mano che il
' programma le scrive, e la salva con "Salva" (sul file aperto) o "Salva con nome...".
Imports NPOI.SS.UserModel

Namespace Microsoft.Office.Interop.Excel

    Friend Class FrmCartellaExcel
        Inherits Form

        Private WithEvents oWorkbook As Workbook
        Private WithEvents oTimer As New Timer With {.Interval = 200}
        Private WithEvents mnuSalva As New ToolStripButton("Salva")
        Private WithEvents mnuSalvaConNome As New ToolStripButton("Salva con nome...")
        Private ReadOnly dgvFoglio As New DataGridView
        Private ReadOnly lblStato As New ToolStripStatusLabel
        Private bDaAggiornare As Boolean = True

        Friend Sub New(ByVal wb As Workbook)
            oWorkbook = wb
            Text = "Excel - " & System.IO.Path.GetFileName(wb.Percorso)
            Size = New Size(800, 600)
            With dgvFoglio
                .Dock = DockStyle.Fill
                ' The grid cannot be edited, unlike the visible Excel window, where the user types
                ' into the cells.
                .ReadOnly = True
                .AllowUserToAddRows = False
                .RowHeadersWidth = 60
            End With
            Dim ts As New ToolStrip
            ts.Items.AddRange(New ToolStripItem() {mnuSalva, mnuSalvaConNome})
            Dim ss As New StatusStrip
            ss.Items.Add(lblStato)
            Controls.Add(dgvFoglio)
            Controls.Add(ts)
            Controls.Add(ss)
            oTimer.Start()
        End Sub

        Private Sub oWorkbook_Modificata() Handles oWorkbook.Modificata
            bDaAggiornare = True
        End Sub

        ''' <summary>Ricopia nella griglia il primo foglio, con le colonne A, B, ... e le righe numerate da 1;
        ''' le formule mostrano il risultato, ricalcolato sui valori scritti.</summary>
        Private Sub oTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles oTimer.Tick
            If Not bDaAggiornare Then Return
            bDaAggiornare = False
            ' Only the first sheet is shown, while Excel shows every sheet of the workbook as a
            ' tab.
            Dim sh As ISheet = oWorkbook.Book.GetSheetAt(0)
            Dim fmt As New DataFormatter
            Dim ev As IFormulaEvaluator = oWorkbook.Book.GetCreationHelper().CreateFormulaEvaluator()
            Dim iColonne As Integer = 0
            For r As Integer = 0 To sh.LastRowNum
                If sh.GetRow(r) IsNot Nothing Then iColonne = Math.Max(iColonne, sh.GetRow(r).LastCellNum)
            Next
            dgvFoglio.Rows.Clear()
            dgvFoglio.ColumnCount = iColonne
            For c As Integer = 0 To iColonne - 1
                dgvFoglio.Columns(c).HeaderText = NPOI.SS.Util.CellReference.ConvertNumToColString(c)
                dgvFoglio.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            For r As Integer = 0 To sh.LastRowNum
                Dim riga(iColonne - 1) As Object
                Dim rr As IRow = sh.GetRow(r)
                If rr IsNot Nothing Then
                    For c As Integer = 0 To iColonne - 1
                        If rr.GetCell(c) IsNot Nothing Then riga(c) = fmt.FormatCellValue(rr.GetCell(c), ev)
                    Next
                End If
                dgvFoglio.Rows(dgvFoglio.Rows.Add(riga)).HeaderCell.Value = (r + 1).ToString
            Next
        End Sub

        Private Sub mnuSalva_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSalva.Click
            Salva(oWorkbook.Percorso)
        End Sub

        Private Sub mnuSalvaConNome_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSalvaConNome.Click
            ' Only the .xls format is offered, whereas Excel's Save As dialog lists several file
            ' types.
            Using dlg As New SaveFileDialog With {.Filter = "Cartella di Excel 97-2003|*.xls", .FileName = System.IO.Path.GetFileName(oWorkbook.Percorso)}
                If dlg.ShowDialog(Me) = DialogResult.OK Then Salva(dlg.FileName)
            End Using
        End Sub

        Private Sub Salva(ByVal sFile As String)
            Try
                oWorkbook.SaveAs(sFile)
                Text = "Excel - " & System.IO.Path.GetFileName(sFile)
                lblStato.Text = "Salvato in " & sFile
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Excel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            oTimer.Dispose()
            MyBase.OnFormClosed(e)
        End Sub
    End Class

End Namespace
