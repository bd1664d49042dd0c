Partial Class FrmConto
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgrMandati As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents bsLiquidazioneMandati As System.Windows.Forms.BindingSource
    Friend WithEvents dsLiquidazioneMandati As Conto8.NET.dsLiquidazione
    Friend WithEvents TabContenitoreMandati_L As System.Windows.Forms.TabControl
    Friend WithEvents TabLiquidazioniMandati As System.Windows.Forms.TabPage
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StampaElencoToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StampaElencoToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StampaElencoToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StampaElencoToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabGrafici As System.Windows.Forms.TabPage
    Friend WithEvents C1Chart1 As C1.Win.C1Chart.C1Chart
    Friend WithEvents btnGraficoBarre_SingoloImpegno As System.Windows.Forms.Button
    Friend WithEvents btnGraficoTorta_SingoloImpegno As System.Windows.Forms.Button
    Friend WithEvents btnGraficoStampa As System.Windows.Forms.Button
    Friend WithEvents btnCopia As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnGraficoBarre_CategoriaImpegno As System.Windows.Forms.Button
    Friend WithEvents btnGraficoTorta_CategoriaImpegno As System.Windows.Forms.Button
    Friend WithEvents CodiciPersonalizzatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AssegniDiRicercToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BorseDiCollaborazioneStudentiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BorseDiStudioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompensiPersonaleart66ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FCAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutennzioneEdiliziaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartiteDiGiroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrasferimentiAziendaPoliclinicoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrasferimentiPerAttivitàCommercialeDiRicercaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersamentiIVAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeseNonClassificabiliInAltreVociToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AggiornaGrigliaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AggiornaGrigliaToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnGeneraRiepilogoExcelBilancioPreventivo As System.Windows.Forms.Button
    Friend WithEvents editFileExcelBilancioPreventivo As System.Windows.Forms.TextBox

End Class
