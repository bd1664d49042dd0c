<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInventario
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInventario))
        Me.lblCentroSpesa_Numero = New System.Windows.Forms.Label
        Me.editCentroSpesa_Numero = New System.Windows.Forms.TextBox
        Me.editCentroSpesa_Denominazione = New System.Windows.Forms.TextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabContenitore1 = New System.Windows.Forms.TabControl
        Me.TabImportazione = New System.Windows.Forms.TabPage
        Me.TabContenitoreImportazione = New System.Windows.Forms.TabControl
        Me.TabImportazioneExcel = New System.Windows.Forms.TabPage
        Me.editFileExcelInventario = New System.Windows.Forms.TextBox
        Me.lblFileExcelInventario = New System.Windows.Forms.Label
        Me.btnApriFileExcelInventario = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnAvviaImportazioneFileExcel = New System.Windows.Forms.Button
        Me.TabInventario = New System.Windows.Forms.TabPage
        Me.dgrInventario = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ImpostaUbicazioneBeneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostaValoreBeneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostaScaricoBeneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostaScaricoBeneScaricoSIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostaScaricoBeneScaricoNOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnnullaImpostazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.StampaElencoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.AggiornaGrigliaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostaCodbeneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostaEsercizioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostaNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.bsInventario = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsInventario = New Conto8.NET.dsInventario
        Me.StampaRicognizioneInventarialeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1.SuspendLayout()
        Me.TabContenitore1.SuspendLayout()
        Me.TabImportazione.SuspendLayout()
        Me.TabContenitoreImportazione.SuspendLayout()
        Me.TabImportazioneExcel.SuspendLayout()
        Me.TabInventario.SuspendLayout()
        CType(Me.dgrInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.bsInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCentroSpesa_Numero
        '
        Me.lblCentroSpesa_Numero.AutoSize = True
        Me.lblCentroSpesa_Numero.Location = New System.Drawing.Point(12, 18)
        Me.lblCentroSpesa_Numero.Name = "lblCentroSpesa_Numero"
        Me.lblCentroSpesa_Numero.Size = New System.Drawing.Size(82, 13)
        Me.lblCentroSpesa_Numero.TabIndex = 0
        Me.lblCentroSpesa_Numero.Text = "Centro di Spesa"
        '
        'editCentroSpesa_Numero
        '
        Me.editCentroSpesa_Numero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editCentroSpesa_Numero.ForeColor = System.Drawing.Color.Blue
        Me.editCentroSpesa_Numero.Location = New System.Drawing.Point(100, 15)
        Me.editCentroSpesa_Numero.Name = "editCentroSpesa_Numero"
        Me.editCentroSpesa_Numero.ReadOnly = True
        Me.editCentroSpesa_Numero.Size = New System.Drawing.Size(54, 20)
        Me.editCentroSpesa_Numero.TabIndex = 1
        Me.editCentroSpesa_Numero.TabStop = False
        '
        'editCentroSpesa_Denominazione
        '
        Me.editCentroSpesa_Denominazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editCentroSpesa_Denominazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editCentroSpesa_Denominazione.ForeColor = System.Drawing.Color.Blue
        Me.editCentroSpesa_Denominazione.Location = New System.Drawing.Point(160, 15)
        Me.editCentroSpesa_Denominazione.Name = "editCentroSpesa_Denominazione"
        Me.editCentroSpesa_Denominazione.ReadOnly = True
        Me.editCentroSpesa_Denominazione.Size = New System.Drawing.Size(528, 20)
        Me.editCentroSpesa_Denominazione.TabIndex = 2
        Me.editCentroSpesa_Denominazione.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 496)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(694, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(150, 17)
        Me.ToolStripStatusLabel1.Text = "Utente attivo:"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(150, 17)
        Me.ToolStripStatusLabel2.Text = "Inizializzazione in corso..."
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(116, 17)
        Me.ToolStripStatusLabel3.Text = "Stato di avanzamento"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.ForeColor = System.Drawing.Color.Green
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(260, 16)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabContenitore1
        '
        Me.TabContenitore1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabContenitore1.Controls.Add(Me.TabImportazione)
        Me.TabContenitore1.Controls.Add(Me.TabInventario)
        Me.TabContenitore1.Location = New System.Drawing.Point(12, 41)
        Me.TabContenitore1.Name = "TabContenitore1"
        Me.TabContenitore1.SelectedIndex = 0
        Me.TabContenitore1.Size = New System.Drawing.Size(676, 441)
        Me.TabContenitore1.TabIndex = 3
        '
        'TabImportazione
        '
        Me.TabImportazione.Controls.Add(Me.TabContenitoreImportazione)
        Me.TabImportazione.Location = New System.Drawing.Point(4, 22)
        Me.TabImportazione.Name = "TabImportazione"
        Me.TabImportazione.Padding = New System.Windows.Forms.Padding(3)
        Me.TabImportazione.Size = New System.Drawing.Size(668, 415)
        Me.TabImportazione.TabIndex = 0
        Me.TabImportazione.Text = "Importazione file"
        Me.TabImportazione.UseVisualStyleBackColor = True
        '
        'TabContenitoreImportazione
        '
        Me.TabContenitoreImportazione.Controls.Add(Me.TabImportazioneExcel)
        Me.TabContenitoreImportazione.Location = New System.Drawing.Point(9, 16)
        Me.TabContenitoreImportazione.Name = "TabContenitoreImportazione"
        Me.TabContenitoreImportazione.SelectedIndex = 0
        Me.TabContenitoreImportazione.Size = New System.Drawing.Size(644, 384)
        Me.TabContenitoreImportazione.TabIndex = 0
        '
        'TabImportazioneExcel
        '
        Me.TabImportazioneExcel.Controls.Add(Me.editFileExcelInventario)
        Me.TabImportazioneExcel.Controls.Add(Me.lblFileExcelInventario)
        Me.TabImportazioneExcel.Controls.Add(Me.btnApriFileExcelInventario)
        Me.TabImportazioneExcel.Controls.Add(Me.Label2)
        Me.TabImportazioneExcel.Controls.Add(Me.btnAvviaImportazioneFileExcel)
        Me.TabImportazioneExcel.Location = New System.Drawing.Point(4, 22)
        Me.TabImportazioneExcel.Name = "TabImportazioneExcel"
        Me.TabImportazioneExcel.Padding = New System.Windows.Forms.Padding(3)
        Me.TabImportazioneExcel.Size = New System.Drawing.Size(636, 358)
        Me.TabImportazioneExcel.TabIndex = 1
        Me.TabImportazioneExcel.Text = "File esportati in formato Excel"
        Me.TabImportazioneExcel.UseVisualStyleBackColor = True
        '
        'editFileExcelInventario
        '
        Me.editFileExcelInventario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editFileExcelInventario.Location = New System.Drawing.Point(131, 70)
        Me.editFileExcelInventario.Name = "editFileExcelInventario"
        Me.editFileExcelInventario.Size = New System.Drawing.Size(451, 20)
        Me.editFileExcelInventario.TabIndex = 21
        '
        'lblFileExcelInventario
        '
        Me.lblFileExcelInventario.AutoSize = True
        Me.lblFileExcelInventario.Location = New System.Drawing.Point(10, 73)
        Me.lblFileExcelInventario.Name = "lblFileExcelInventario"
        Me.lblFileExcelInventario.Size = New System.Drawing.Size(117, 13)
        Me.lblFileExcelInventario.TabIndex = 20
        Me.lblFileExcelInventario.Text = "File dei beni inventariati"
        '
        'btnApriFileExcelInventario
        '
        Me.btnApriFileExcelInventario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFileExcelInventario.Location = New System.Drawing.Point(588, 67)
        Me.btnApriFileExcelInventario.Name = "btnApriFileExcelInventario"
        Me.btnApriFileExcelInventario.Size = New System.Drawing.Size(26, 23)
        Me.btnApriFileExcelInventario.TabIndex = 22
        Me.btnApriFileExcelInventario.Text = "..."
        Me.btnApriFileExcelInventario.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(10, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(509, 57)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'btnAvviaImportazioneFileExcel
        '
        Me.btnAvviaImportazioneFileExcel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvviaImportazioneFileExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAvviaImportazioneFileExcel.Location = New System.Drawing.Point(525, 10)
        Me.btnAvviaImportazioneFileExcel.Name = "btnAvviaImportazioneFileExcel"
        Me.btnAvviaImportazioneFileExcel.Size = New System.Drawing.Size(89, 46)
        Me.btnAvviaImportazioneFileExcel.TabIndex = 1
        Me.btnAvviaImportazioneFileExcel.Text = "Avvia importazione"
        Me.btnAvviaImportazioneFileExcel.UseVisualStyleBackColor = True
        '
        'TabInventario
        '
        Me.TabInventario.Controls.Add(Me.dgrInventario)
        Me.TabInventario.Location = New System.Drawing.Point(4, 22)
        Me.TabInventario.Name = "TabInventario"
        Me.TabInventario.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInventario.Size = New System.Drawing.Size(668, 415)
        Me.TabInventario.TabIndex = 2
        Me.TabInventario.Text = "Gestione beni acquistati"
        Me.TabInventario.UseVisualStyleBackColor = True
        '
        'dgrInventario
        '
        Me.dgrInventario.AllowFilter = False
        Me.dgrInventario.AllowUpdate = False
        Me.dgrInventario.AlternatingRows = True
        Me.dgrInventario.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrInventario.Caption = "Elenco beni acquistati"
        Me.dgrInventario.ColumnFooters = True
        Me.dgrInventario.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgrInventario.DataSource = Me.bsInventario
        Me.dgrInventario.FilterBar = True
        Me.dgrInventario.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrInventario.Images.Add(CType(resources.GetObject("dgrInventario.Images"), System.Drawing.Image))
        Me.dgrInventario.Location = New System.Drawing.Point(6, 15)
        Me.dgrInventario.Name = "dgrInventario"
        Me.dgrInventario.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrInventario.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrInventario.PreviewInfo.ZoomFactor = 75
        Me.dgrInventario.PrintInfo.PageSettings = CType(resources.GetObject("dgrInventario.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrInventario.Size = New System.Drawing.Size(642, 394)
        Me.dgrInventario.TabIndex = 2
        Me.dgrInventario.Text = "C1TrueDBGrid1"
        Me.dgrInventario.PropBag = resources.GetString("dgrInventario.PropBag")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpostaUbicazioneBeneToolStripMenuItem, Me.ImpostaCodbeneToolStripMenuItem, Me.ImpostaEsercizioToolStripMenuItem, Me.ImpostaValoreBeneToolStripMenuItem, Me.ImpostaScaricoBeneToolStripMenuItem, Me.ImpostaNoteToolStripMenuItem, Me.AnnullaImpostazioneToolStripMenuItem, Me.ToolStripSeparator6, Me.StampaElencoToolStripMenuItem, Me.StampaRicognizioneInventarialeToolStripMenuItem, Me.ToolStripSeparator7, Me.AggiornaGrigliaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(252, 258)
        '
        'ImpostaUbicazioneBeneToolStripMenuItem
        '
        Me.ImpostaUbicazioneBeneToolStripMenuItem.Name = "ImpostaUbicazioneBeneToolStripMenuItem"
        Me.ImpostaUbicazioneBeneToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.ImpostaUbicazioneBeneToolStripMenuItem.Text = "Imposta ubicazione bene..."
        '
        'ImpostaValoreBeneToolStripMenuItem
        '
        Me.ImpostaValoreBeneToolStripMenuItem.Name = "ImpostaValoreBeneToolStripMenuItem"
        Me.ImpostaValoreBeneToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.ImpostaValoreBeneToolStripMenuItem.Text = "Imposta valore bene..."
        '
        'ImpostaScaricoBeneToolStripMenuItem
        '
        Me.ImpostaScaricoBeneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpostaScaricoBeneScaricoSIToolStripMenuItem, Me.ImpostaScaricoBeneScaricoNOToolStripMenuItem})
        Me.ImpostaScaricoBeneToolStripMenuItem.Name = "ImpostaScaricoBeneToolStripMenuItem"
        Me.ImpostaScaricoBeneToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.ImpostaScaricoBeneToolStripMenuItem.Text = "Imposta scarico bene"
        '
        'ImpostaScaricoBeneScaricoSIToolStripMenuItem
        '
        Me.ImpostaScaricoBeneScaricoSIToolStripMenuItem.Name = "ImpostaScaricoBeneScaricoSIToolStripMenuItem"
        Me.ImpostaScaricoBeneScaricoSIToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.ImpostaScaricoBeneScaricoSIToolStripMenuItem.Text = "Scarico SI"
        '
        'ImpostaScaricoBeneScaricoNOToolStripMenuItem
        '
        Me.ImpostaScaricoBeneScaricoNOToolStripMenuItem.Name = "ImpostaScaricoBeneScaricoNOToolStripMenuItem"
        Me.ImpostaScaricoBeneScaricoNOToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.ImpostaScaricoBeneScaricoNOToolStripMenuItem.Text = "Scarico NO"
        '
        'AnnullaImpostazioneToolStripMenuItem
        '
        Me.AnnullaImpostazioneToolStripMenuItem.Name = "AnnullaImpostazioneToolStripMenuItem"
        Me.AnnullaImpostazioneToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.AnnullaImpostazioneToolStripMenuItem.Text = "Annulla impostazione..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(248, 6)
        '
        'StampaElencoToolStripMenuItem
        '
        Me.StampaElencoToolStripMenuItem.Image = CType(resources.GetObject("StampaElencoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StampaElencoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaElencoToolStripMenuItem.Name = "StampaElencoToolStripMenuItem"
        Me.StampaElencoToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.StampaElencoToolStripMenuItem.Text = "Stampa elenco..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(248, 6)
        '
        'AggiornaGrigliaToolStripMenuItem
        '
        Me.AggiornaGrigliaToolStripMenuItem.Image = CType(resources.GetObject("AggiornaGrigliaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AggiornaGrigliaToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AggiornaGrigliaToolStripMenuItem.Name = "AggiornaGrigliaToolStripMenuItem"
        Me.AggiornaGrigliaToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.AggiornaGrigliaToolStripMenuItem.Text = "Aggiorna griglia..."
        '
        'ImpostaCodbeneToolStripMenuItem
        '
        Me.ImpostaCodbeneToolStripMenuItem.Name = "ImpostaCodbeneToolStripMenuItem"
        Me.ImpostaCodbeneToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.ImpostaCodbeneToolStripMenuItem.Text = "Imposta Cod.bene..."
        '
        'ImpostaEsercizioToolStripMenuItem
        '
        Me.ImpostaEsercizioToolStripMenuItem.Name = "ImpostaEsercizioToolStripMenuItem"
        Me.ImpostaEsercizioToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.ImpostaEsercizioToolStripMenuItem.Text = "Imposta Esercizio..."
        '
        'ImpostaNoteToolStripMenuItem
        '
        Me.ImpostaNoteToolStripMenuItem.Name = "ImpostaNoteToolStripMenuItem"
        Me.ImpostaNoteToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.ImpostaNoteToolStripMenuItem.Text = "Imposta Note..."
        '
        'bsInventario
        '
        Me.bsInventario.DataMember = "Inventario"
        Me.bsInventario.DataSource = Me.dsInventario
        '
        'dsInventario
        '
        Me.dsInventario.DataSetName = "dsInventario"
        Me.dsInventario.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StampaRicognizioneInventarialeToolStripMenuItem
        '
        Me.StampaRicognizioneInventarialeToolStripMenuItem.Name = "StampaRicognizioneInventarialeToolStripMenuItem"
        Me.StampaRicognizioneInventarialeToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.StampaRicognizioneInventarialeToolStripMenuItem.Text = "Stampa ricognizione inventariale..."
        '
        'FrmInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(694, 518)
        Me.Controls.Add(Me.TabContenitore1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.editCentroSpesa_Denominazione)
        Me.Controls.Add(Me.editCentroSpesa_Numero)
        Me.Controls.Add(Me.lblCentroSpesa_Numero)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmInventario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounting Analyzer.NET - Progetto e sviluppo Jalrilix Renrelia s.r.l."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabContenitore1.ResumeLayout(False)
        Me.TabImportazione.ResumeLayout(False)
        Me.TabContenitoreImportazione.ResumeLayout(False)
        Me.TabImportazioneExcel.ResumeLayout(False)
        Me.TabImportazioneExcel.PerformLayout()
        Me.TabInventario.ResumeLayout(False)
        CType(Me.dgrInventario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.bsInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsInventario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCentroSpesa_Numero As System.Windows.Forms.Label
    Friend WithEvents editCentroSpesa_Numero As System.Windows.Forms.TextBox
    Friend WithEvents editCentroSpesa_Denominazione As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabContenitore1 As System.Windows.Forms.TabControl
    Friend WithEvents TabImportazione As System.Windows.Forms.TabPage
    Friend WithEvents TabInventario As System.Windows.Forms.TabPage
    Friend WithEvents TabContenitoreImportazione As System.Windows.Forms.TabControl
    Friend WithEvents TabImportazioneExcel As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnAvviaImportazioneFileExcel As System.Windows.Forms.Button
    Friend WithEvents dsInventario As Conto8.NET.dsInventario
    Friend WithEvents bsInventario As System.Windows.Forms.BindingSource
    Friend WithEvents dgrInventario As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents editFileExcelInventario As System.Windows.Forms.TextBox
    Friend WithEvents lblFileExcelInventario As System.Windows.Forms.Label
    Friend WithEvents btnApriFileExcelInventario As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StampaElencoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaUbicazioneBeneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AnnullaImpostazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AggiornaGrigliaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaValoreBeneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaScaricoBeneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaScaricoBeneScaricoSIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaScaricoBeneScaricoNOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaCodbeneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaEsercizioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaNoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StampaRicognizioneInventarialeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
