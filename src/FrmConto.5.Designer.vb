Partial Class FrmConto
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblFileExcelBilancioPreventivo As System.Windows.Forms.Label
    Friend WithEvents btnApriFileExcelBilancioPreventivo As System.Windows.Forms.Button
    Friend WithEvents dsInventarioMandati As Conto8.NET.dsInventario
    Friend WithEvents bsInventarioMandati As System.Windows.Forms.BindingSource
    Friend WithEvents TabInventarioMandati As System.Windows.Forms.TabPage
    Friend WithEvents chkInventarioMandati_Tutto As System.Windows.Forms.CheckBox
    Friend WithEvents dgrInventarioMandati As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents ContextMenuStrip7 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StampaElencoToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nudInventarioMandatiAnnoEsercizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudLiquidazioniImpegniAnnoEsercizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudLiquidazioniMandatiAnnoEsercizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents ImpostaUbicazioneBeneToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImpostaValoreBeneToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaScaricoBeneToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaScaricoBeneScaricoSIToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaScaricoBeneScaricoNOToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnGeneraRiepilogoExcelBilancioConsuntivo As System.Windows.Forms.Button
    Friend WithEvents editFileExcelBilancioConsuntivo As System.Windows.Forms.TextBox
    Friend WithEvents lblFileExcelBilancioConsuntivo As System.Windows.Forms.Label
    Friend WithEvents btnApriFileExcelBilancioConsuntivo As System.Windows.Forms.Button
    Friend WithEvents btnGeneraRiepilogoExcelBilancioPreventivoCO As System.Windows.Forms.Button
    Friend WithEvents btnGeneraRiepilogoExcelBilancioConsuntivoCO As System.Windows.Forms.Button
    Friend WithEvents TabConto As System.Windows.Forms.TabPage
    Friend WithEvents dgrContoLivello4 As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents dsContoLivello4 As Conto8.NET.dsContoLivello4
    Friend WithEvents dsContoLivello6 As Conto8.NET.dsContoLivello6
    Friend WithEvents bsContoLivello4 As System.Windows.Forms.BindingSource
    Friend WithEvents dgrContoLivello6 As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents bsContoLivello6 As System.Windows.Forms.BindingSource
    Friend WithEvents ContextMenuStrip8 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CancellaToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip9 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CancellaToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents editFileExcelInventario As System.Windows.Forms.TextBox
    Friend WithEvents lblFileExcelInventario As System.Windows.Forms.Label
    Friend WithEvents btnApriFileExcelInventario As System.Windows.Forms.Button
    Friend WithEvents editFileExcelAssegnazioni As System.Windows.Forms.TextBox
    Friend WithEvents lblFileExcelAssegnazioni As System.Windows.Forms.Label
    Friend WithEvents btnApriFileExcelAssegnazioni As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
