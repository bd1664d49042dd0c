Partial Class FrmConto
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConto))
        Me.lblCentroSpesa_Numero = New System.Windows.Forms.Label()
        Me.editCentroSpesa_Numero = New System.Windows.Forms.TextBox()
        Me.editCentroSpesa_Denominazione = New System.Windows.Forms.TextBox()
        Me.dgrImpegni = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SpesePerAttivitàIstituzionaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MissioniERimborsiSpeseDiTrasfertaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeseDiversePerAttivitàIstituzionaliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeseDiRappresentanzaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IniziativeVarieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConferenzeEScambiCulturaliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrganizzazioneCongressiEConvegniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViaggiDiIstruzioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IniziativeCulturaliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcquisizioneDiBeniDiConsumoEServiziToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsulenzeEPrestazioniEsterneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaterialeDiConsumoLaboratoriEUfficiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpesePostaliESpedizioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrasportoEFacchinaggioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssicurazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PubblicazioniEStampeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoleggioFotocopiatriciEdAltreAttrezzatureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutenzioneEGestioneStruttureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutenzioneERiparazioniApparecchiatureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutenzioneRiparazioneEsercizioVeicoliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtenzeECanoniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TelefoniacollegamentiInformaticiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocazioniPassiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocazioneImmobiliESpeseCondominialiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocazioneMezziDiTrasportoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CanoniLeasingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AltreSpeseCorrentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestituzioneERimborsiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcquistoEManutenzioneBeniMobiliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcquistoVeicoliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcquistoMobiliEdAltriArrediToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcquistoApparecchiatureInformToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcquistoApparecchiatureTecnicoscientificheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcquistoMaterialeBibliograficoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcquistoAltriBeniESoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestauroEConservazMaterialeBibliogrArtisticoEMusealeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CodiciPersonalizzatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssegniDiRicercToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BorseDiCollaborazioneStudentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BorseDiStudioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompensiPersonaleart66ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FCAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutennzioneEdiliziaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartiteDiGiroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrasferimentiAziendaPoliclinicoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrasferimentiPerAttivitàCommercialeDiRicercaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersamentiIVAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnticipazioniSpeseInContantiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VigilanzaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeseNonClassificabiliInAltreVociToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AnnullaImpostazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.StampaElencoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AggiornaGrigliaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsImpegno = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsImpegno = New dsImpegno()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.editFileExcelConto8 = New System.Windows.Forms.TextBox()
        Me.lblFileExcelConto8 = New System.Windows.Forms.Label()
        Me.btnApriFileExcelConto8 = New System.Windows.Forms.Button()
        Me.btnGeneraRiepilogoExcelConto8 = New System.Windows.Forms.Button()
        Me.dgrLiquidazioniImpegni = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StampaElencoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsLiquidazioneImpegni = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsLiquidazioneImpegni = New dsLiquidazione()
        Me.chkLiquidazioniImpegni_Tutte = New System.Windows.Forms.CheckBox()
        Me.TabContenitoreImpegni_LRS = New System.Windows.Forms.TabControl()
        Me.TabLiquidazioniImpegni = New System.Windows.Forms.TabPage()
        Me.nudLiquidazioniImpegniAnnoEsercizio = New System.Windows.Forms.NumericUpDown()
        Me.TabRiaccertamenti = New System.Windows.Forms.TabPage()
        Me.dgrRiaccertamenti = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StampaElencoToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsRiaccertamento = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsRiaccertamento = New dsRiaccertamento()
        Me.chkRiaccertamenti_Tutti = New System.Windows.Forms.CheckBox()
        Me.TabStoricizzazioni = New System.Windows.Forms.TabPage()
        Me.dgrStoricizzazioni = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StampaElencoToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsStoricizzazione = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsStoricizzazione = New dsStoricizzazione()
        Me.chkStoricizzazioni_Tutte = New System.Windows.Forms.CheckBox()
        Me.TabContenitore1 = New System.Windows.Forms.TabControl()
        Me.TabImportazione = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.editFileExcelInventario = New System.Windows.Forms.TextBox()
        Me.lblFileExcelInventario = New System.Windows.Forms.Label()
        Me.btnApriFileExcelInventario = New System.Windows.Forms.Button()
        Me.editFileExcelAssegnazioni = New System.Windows.Forms.TextBox()
        Me.lblFileExcelAssegnazioni = New System.Windows.Forms.Label()
        Me.btnApriFileExcelAssegnazioni = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.editFileExcelImpegni = New System.Windows.Forms.TextBox()
        Me.editFileExcelMandati = New System.Windows.Forms.TextBox()
        Me.btnAvviaImportazioneFileExcel = New System.Windows.Forms.Button()
        Me.btnApriFileExcelLiquidazioni = New System.Windows.Forms.Button()
        Me.lblFileExcelMandati = New System.Windows.Forms.Label()
        Me.lblFileExcelLiquidazioni = New System.Windows.Forms.Label()
        Me.btnApriFileExcelMandati = New System.Windows.Forms.Button()
        Me.editFileExcelLiquidazioni = New System.Windows.Forms.TextBox()
        Me.editFileExcelStoricizzazioni = New System.Windows.Forms.TextBox()
        Me.btnApriFileExcelImpegni = New System.Windows.Forms.Button()
        Me.lblFileExcelStoricizzazioni = New System.Windows.Forms.Label()
        Me.lblFileExcelImpegni = New System.Windows.Forms.Label()
        Me.btnApriFileExcelStoricizzazioni = New System.Windows.Forms.Button()
        Me.btnApriFileExcelRiaccertamenti = New System.Windows.Forms.Button()
        Me.editFileExcelRiaccertamenti = New System.Windows.Forms.TextBox()
        Me.lblFileExcelRiaccertamenti = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.editFileExcelBilancioConsuntivo = New System.Windows.Forms.TextBox()
        Me.lblFileExcelBilancioConsuntivo = New System.Windows.Forms.Label()
        Me.btnApriFileExcelBilancioConsuntivo = New System.Windows.Forms.Button()
        Me.editFileExcelBilancioPreventivo = New System.Windows.Forms.TextBox()
        Me.lblFileExcelBilancioPreventivo = New System.Windows.Forms.Label()
        Me.btnApriFileExcelBilancioPreventivo = New System.Windows.Forms.Button()
        Me.TabConto = New System.Windows.Forms.TabPage()
        Me.dgrContoLivello6 = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.ContextMenuStrip9 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CancellaToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsContoLivello6 = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsContoLivello6 = New dsContoLivello6()
        Me.dgrContoLivello4 = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.ContextMenuStrip8 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CancellaToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsContoLivello4 = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsContoLivello4 = New dsContoLivello4()
        Me.TabImpegni = New System.Windows.Forms.TabPage()
        Me.TabMandati = New System.Windows.Forms.TabPage()
        Me.TabContenitoreMandati_L = New System.Windows.Forms.TabControl()
        Me.TabLiquidazioniMandati = New System.Windows.Forms.TabPage()
        Me.nudLiquidazioniMandatiAnnoEsercizio = New System.Windows.Forms.NumericUpDown()
        Me.chkLiquidazioniMandati_Tutte = New System.Windows.Forms.CheckBox()
        Me.dgrLiquidazioniMandati = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.ContextMenuStrip6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StampaElencoToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsLiquidazioneMandati = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsLiquidazioneMandati = New dsLiquidazione()
        Me.TabInventarioMandati = New System.Windows.Forms.TabPage()
        Me.nudInventarioMandatiAnnoEsercizio = New System.Windows.Forms.NumericUpDown()
        Me.chkInventarioMandati_Tutto = New System.Windows.Forms.CheckBox()
        Me.dgrInventarioMandati = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.ContextMenuStrip7 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ImpostaUbicazioneBeneToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostaCodbeneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostaEsercizioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostaValoreBeneToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostaScaricoBeneToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostaScaricoBeneScaricoSIToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostaScaricoBeneScaricoNOToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostaNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportaUbicazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.StampaElencoToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsInventarioMandati = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsInventarioMandati = New dsInventario()
        Me.dgrMandati = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StampaElencoToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AggiornaGrigliaToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsMandato = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsMandato = New dsMandato()
        Me.TabGrafici = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnGraficoTorta_CategoriaImpegno = New System.Windows.Forms.Button()
        Me.btnGraficoTorta_SingoloImpegno = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnGraficoBarre_CategoriaImpegno = New System.Windows.Forms.Button()
        Me.btnGraficoBarre_SingoloImpegno = New System.Windows.Forms.Button()
        Me.btnCopia = New System.Windows.Forms.Button()
        Me.btnGraficoStampa = New System.Windows.Forms.Button()
        Me.C1Chart1 = New C1.Win.C1Chart.C1Chart()
        Me.btnGeneraRiepilogoExcelBilancioPreventivo = New System.Windows.Forms.Button()
        Me.btnGeneraRiepilogoExcelBilancioConsuntivo = New System.Windows.Forms.Button()
        Me.btnGeneraRiepilogoExcelBilancioPreventivoCO = New System.Windows.Forms.Button()
        Me.btnGeneraRiepilogoExcelBilancioConsuntivoCO = New System.Windows.Forms.Button()
        CType(Me.dgrImpegni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.bsImpegno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsImpegno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.dgrLiquidazioniImpegni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.bsLiquidazioneImpegni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsLiquidazioneImpegni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabContenitoreImpegni_LRS.SuspendLayout()
        Me.TabLiquidazioniImpegni.SuspendLayout()
        CType(Me.nudLiquidazioniImpegniAnnoEsercizio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRiaccertamenti.SuspendLayout()
        CType(Me.dgrRiaccertamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        CType(Me.bsRiaccertamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsRiaccertamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabStoricizzazioni.SuspendLayout()
        CType(Me.dgrStoricizzazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip4.SuspendLayout()
        CType(Me.bsStoricizzazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsStoricizzazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabContenitore1.SuspendLayout()
        Me.TabImportazione.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabConto.SuspendLayout()
        CType(Me.dgrContoLivello6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip9.SuspendLayout()
        CType(Me.bsContoLivello6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsContoLivello6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrContoLivello4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip8.SuspendLayout()
        CType(Me.bsContoLivello4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsContoLivello4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabImpegni.SuspendLayout()
        Me.TabMandati.SuspendLayout()
        Me.TabContenitoreMandati_L.SuspendLayout()
        Me.TabLiquidazioniMandati.SuspendLayout()
        CType(Me.nudLiquidazioniMandatiAnnoEsercizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrLiquidazioniMandati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip6.SuspendLayout()
        CType(Me.bsLiquidazioneMandati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsLiquidazioneMandati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabInventarioMandati.SuspendLayout()
        CType(Me.nudInventarioMandatiAnnoEsercizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrInventarioMandati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip7.SuspendLayout()
        CType(Me.bsInventarioMandati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsInventarioMandati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrMandati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip5.SuspendLayout()
        CType(Me.bsMandato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMandato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabGrafici.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'dgrImpegni
        '
        Me.dgrImpegni.AllowFilter = False
        Me.dgrImpegni.AllowUpdate = False
        Me.dgrImpegni.AlternatingRows = True
        Me.dgrImpegni.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrImpegni.Caption = "Elenco impegni"
        Me.dgrImpegni.ColumnFooters = True
        Me.dgrImpegni.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgrImpegni.DataSource = Me.bsImpegno
        Me.dgrImpegni.FilterBar = True
        Me.dgrImpegni.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrImpegni.Images.Add(CType(resources.GetObject("dgrImpegni.Images"), System.Drawing.Image))
        Me.dgrImpegni.Location = New System.Drawing.Point(6, 15)
        Me.dgrImpegni.Name = "dgrImpegni"
        Me.dgrImpegni.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrImpegni.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrImpegni.PreviewInfo.ZoomFactor = 75.0R
        Me.dgrImpegni.PrintInfo.PageSettings = CType(resources.GetObject("dgrImpegni.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrImpegni.Size = New System.Drawing.Size(656, 128)
        Me.dgrImpegni.TabIndex = 0
        Me.dgrImpegni.Text = "C1TrueDBGrid1"
        Me.dgrImpegni.PropBag = resources.GetString("dgrImpegni.PropBag")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpesePerAttivitàIstituzionaleToolStripMenuItem, Me.SpeseDiversePerAttivitàIstituzionaliToolStripMenuItem, Me.AcquisizioneDiBeniDiConsumoEServiziToolStripMenuItem, Me.ManutenzioneEGestioneStruttureToolStripMenuItem, Me.UtenzeECanoniToolStripMenuItem, Me.LocazioniPassiveToolStripMenuItem, Me.AltreSpeseCorrentiToolStripMenuItem, Me.AcquistoEManutenzioneBeniMobiliToolStripMenuItem, Me.ToolStripSeparator1, Me.CodiciPersonalizzatiToolStripMenuItem, Me.ToolStripSeparator3, Me.AnnullaImpostazioneToolStripMenuItem, Me.ToolStripSeparator2, Me.StampaElencoToolStripMenuItem, Me.ToolStripSeparator4, Me.AggiornaGrigliaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(290, 292)
        '
        'SpesePerAttivitàIstituzionaleToolStripMenuItem
        '
        Me.SpesePerAttivitàIstituzionaleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MissioniERimborsiSpeseDiTrasfertaToolStripMenuItem})
        Me.SpesePerAttivitàIstituzionaleToolStripMenuItem.Name = "SpesePerAttivitàIstituzionaleToolStripMenuItem"
        Me.SpesePerAttivitàIstituzionaleToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.SpesePerAttivitàIstituzionaleToolStripMenuItem.Text = "A. Spese per attività istituzionale"
        '
        'MissioniERimborsiSpeseDiTrasfertaToolStripMenuItem
        '
        Me.MissioniERimborsiSpeseDiTrasfertaToolStripMenuItem.Name = "MissioniERimborsiSpeseDiTrasfertaToolStripMenuItem"
        Me.MissioniERimborsiSpeseDiTrasfertaToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.MissioniERimborsiSpeseDiTrasfertaToolStripMenuItem.Text = "1. Missioni e rimborsi spese di trasferta"
        '
        'SpeseDiversePerAttivitàIstituzionaliToolStripMenuItem
        '
        Me.SpeseDiversePerAttivitàIstituzionaliToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeseDiRappresentanzaToolStripMenuItem, Me.IniziativeVarieToolStripMenuItem, Me.ConferenzeEScambiCulturaliToolStripMenuItem, Me.OrganizzazioneCongressiEConvegniToolStripMenuItem, Me.ViaggiDiIstruzioneToolStripMenuItem, Me.IniziativeCulturaliToolStripMenuItem})
        Me.SpeseDiversePerAttivitàIstituzionaliToolStripMenuItem.Name = "SpeseDiversePerAttivitàIstituzionaliToolStripMenuItem"
        Me.SpeseDiversePerAttivitàIstituzionaliToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.SpeseDiversePerAttivitàIstituzionaliToolStripMenuItem.Text = "B. Spese diverse per attività istituzionali"
        '
        'SpeseDiRappresentanzaToolStripMenuItem
        '
        Me.SpeseDiRappresentanzaToolStripMenuItem.Name = "SpeseDiRappresentanzaToolStripMenuItem"
        Me.SpeseDiRappresentanzaToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.SpeseDiRappresentanzaToolStripMenuItem.Text = "1. Spese di rappresentanza"
        '
        'IniziativeVarieToolStripMenuItem
        '
        Me.IniziativeVarieToolStripMenuItem.Name = "IniziativeVarieToolStripMenuItem"
        Me.IniziativeVarieToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.IniziativeVarieToolStripMenuItem.Text = "2. Iniziative varie"
        '
        'ConferenzeEScambiCulturaliToolStripMenuItem
        '
        Me.ConferenzeEScambiCulturaliToolStripMenuItem.Name = "ConferenzeEScambiCulturaliToolStripMenuItem"
        Me.ConferenzeEScambiCulturaliToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.ConferenzeEScambiCulturaliToolStripMenuItem.Text = "3. Conferenze e scambi culturali"
        '
        'OrganizzazioneCongressiEConvegniToolStripMenuItem
        '
        Me.OrganizzazioneCongressiEConvegniToolStripMenuItem.Name = "OrganizzazioneCongressiEConvegniToolStripMenuItem"
        Me.OrganizzazioneCongressiEConvegniToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.OrganizzazioneCongressiEConvegniToolStripMenuItem.Text = "4. Organizzazione congressi e convegni"
        '
        'ViaggiDiIstruzioneToolStripMenuItem
        '
        Me.ViaggiDiIstruzioneToolStripMenuItem.Name = "ViaggiDiIstruzioneToolStripMenuItem"
        Me.ViaggiDiIstruzioneToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.ViaggiDiIstruzioneToolStripMenuItem.Text = "5. Viaggi di istruzione"
        '
        'IniziativeCulturaliToolStripMenuItem
        '
        Me.IniziativeCulturaliToolStripMenuItem.Name = "IniziativeCulturaliToolStripMenuItem"
        Me.IniziativeCulturaliToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.IniziativeCulturaliToolStripMenuItem.Text = "6. Iniziative culturali"
        '
        'AcquisizioneDiBeniDiConsumoEServiziToolStripMenuItem
        '
        Me.AcquisizioneDiBeniDiConsumoEServiziToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConsulenzeEPrestazioniEsterneToolStripMenuItem, Me.MaterialeDiConsumoLaboratoriEUfficiToolStripMenuItem, Me.SpesePostaliESpedizioniToolStripMenuItem, Me.TrasportoEFacchinaggioToolStripMenuItem, Me.AssicurazioniToolStripMenuItem, Me.PubblicazioniEStampeToolStripMenuItem, Me.NoleggioFotocopiatriciEdAltreAttrezzatureToolStripMenuItem})
        Me.AcquisizioneDiBeniDiConsumoEServiziToolStripMenuItem.Name = "AcquisizioneDiBeniDiConsumoEServiziToolStripMenuItem"
        Me.AcquisizioneDiBeniDiConsumoEServiziToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.AcquisizioneDiBeniDiConsumoEServiziToolStripMenuItem.Text = "C. Acquisizione di beni di consumo e servizi"
        '
        'ConsulenzeEPrestazioniEsterneToolStripMenuItem
        '
        Me.ConsulenzeEPrestazioniEsterneToolStripMenuItem.Name = "ConsulenzeEPrestazioniEsterneToolStripMenuItem"
        Me.ConsulenzeEPrestazioniEsterneToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.ConsulenzeEPrestazioniEsterneToolStripMenuItem.Text = "1. Consulenze e prestazioni esterne"
        '
        'MaterialeDiConsumoLaboratoriEUfficiToolStripMenuItem
        '
        Me.MaterialeDiConsumoLaboratoriEUfficiToolStripMenuItem.Name = "MaterialeDiConsumoLaboratoriEUfficiToolStripMenuItem"
        Me.MaterialeDiConsumoLaboratoriEUfficiToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.MaterialeDiConsumoLaboratoriEUfficiToolStripMenuItem.Text = "2. Materiale di consumo laboratori e uffici"
        '
        'SpesePostaliESpedizioniToolStripMenuItem
        '
        Me.SpesePostaliESpedizioniToolStripMenuItem.Name = "SpesePostaliESpedizioniToolStripMenuItem"
        Me.SpesePostaliESpedizioniToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.SpesePostaliESpedizioniToolStripMenuItem.Text = "3. Spese postali e spedizioni"
        '
        'TrasportoEFacchinaggioToolStripMenuItem
        '
        Me.TrasportoEFacchinaggioToolStripMenuItem.Name = "TrasportoEFacchinaggioToolStripMenuItem"
        Me.TrasportoEFacchinaggioToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.TrasportoEFacchinaggioToolStripMenuItem.Text = "4. Trasporto e facchinaggio"
        '
        'AssicurazioniToolStripMenuItem
        '
        Me.AssicurazioniToolStripMenuItem.Name = "AssicurazioniToolStripMenuItem"
        Me.AssicurazioniToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.AssicurazioniToolStripMenuItem.Text = "5. Assicurazioni"
        '
        'PubblicazioniEStampeToolStripMenuItem
        '
        Me.PubblicazioniEStampeToolStripMenuItem.Name = "PubblicazioniEStampeToolStripMenuItem"
        Me.PubblicazioniEStampeToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.PubblicazioniEStampeToolStripMenuItem.Text = "6. Pubblicazioni e stampe"
        '
        'NoleggioFotocopiatriciEdAltreAttrezzatureToolStripMenuItem
        '
        Me.NoleggioFotocopiatriciEdAltreAttrezzatureToolStripMenuItem.Name = "NoleggioFotocopiatriciEdAltreAttrezzatureToolStripMenuItem"
        Me.NoleggioFotocopiatriciEdAltreAttrezzatureToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.NoleggioFotocopiatriciEdAltreAttrezzatureToolStripMenuItem.Text = "7. Noleggio fotocopiatrici ed altre attrezzature"
        '
        'ManutenzioneEGestioneStruttureToolStripMenuItem
        '
        Me.ManutenzioneEGestioneStruttureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManutenzioneERiparazioniApparecchiatureToolStripMenuItem, Me.ManutenzioneRiparazioneEsercizioVeicoliToolStripMenuItem})
        Me.ManutenzioneEGestioneStruttureToolStripMenuItem.Name = "ManutenzioneEGestioneStruttureToolStripMenuItem"
        Me.ManutenzioneEGestioneStruttureToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.ManutenzioneEGestioneStruttureToolStripMenuItem.Text = "D. Manutenzione e gestione strutture"
        '
        'ManutenzioneERiparazioniApparecchiatureToolStripMenuItem
        '
        Me.ManutenzioneERiparazioniApparecchiatureToolStripMenuItem.Name = "ManutenzioneERiparazioniApparecchiatureToolStripMenuItem"
        Me.ManutenzioneERiparazioniApparecchiatureToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.ManutenzioneERiparazioniApparecchiatureToolStripMenuItem.Text = "1. Manutenzione e riparazioni apparecchiature"
        '
        'ManutenzioneRiparazioneEsercizioVeicoliToolStripMenuItem
        '
        Me.ManutenzioneRiparazioneEsercizioVeicoliToolStripMenuItem.Name = "ManutenzioneRiparazioneEsercizioVeicoliToolStripMenuItem"
        Me.ManutenzioneRiparazioneEsercizioVeicoliToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.ManutenzioneRiparazioneEsercizioVeicoliToolStripMenuItem.Text = "2. Manutenzione, riparazione, esercizio veicoli"
        '
        'UtenzeECanoniToolStripMenuItem
        '
        Me.UtenzeECanoniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TelefoniacollegamentiInformaticiToolStripMenuItem})
        Me.UtenzeECanoniToolStripMenuItem.Name = "UtenzeECanoniToolStripMenuItem"
        Me.UtenzeECanoniToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.UtenzeECanoniToolStripMenuItem.Text = "E. Utenze e canoni"
        '
        'TelefoniacollegamentiInformaticiToolStripMenuItem
        '
        Me.TelefoniacollegamentiInformaticiToolStripMenuItem.Name = "TelefoniacollegamentiInformaticiToolStripMenuItem"
        Me.TelefoniacollegamentiInformaticiToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.TelefoniacollegamentiInformaticiToolStripMenuItem.Text = "1. Telefonia/collegamenti informatici"
        '
        'LocazioniPassiveToolStripMenuItem
        '
        Me.LocazioniPassiveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LocazioneImmobiliESpeseCondominialiToolStripMenuItem, Me.LocazioneMezziDiTrasportoToolStripMenuItem, Me.CanoniLeasingToolStripMenuItem})
        Me.LocazioniPassiveToolStripMenuItem.Name = "LocazioniPassiveToolStripMenuItem"
        Me.LocazioniPassiveToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.LocazioniPassiveToolStripMenuItem.Text = "F. Locazioni passive"
        '
        'LocazioneImmobiliESpeseCondominialiToolStripMenuItem
        '
        Me.LocazioneImmobiliESpeseCondominialiToolStripMenuItem.Name = "LocazioneImmobiliESpeseCondominialiToolStripMenuItem"
        Me.LocazioneImmobiliESpeseCondominialiToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.LocazioneImmobiliESpeseCondominialiToolStripMenuItem.Text = "1. Locazione immobili e spese condominiali"
        '
        'LocazioneMezziDiTrasportoToolStripMenuItem
        '
        Me.LocazioneMezziDiTrasportoToolStripMenuItem.Name = "LocazioneMezziDiTrasportoToolStripMenuItem"
        Me.LocazioneMezziDiTrasportoToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.LocazioneMezziDiTrasportoToolStripMenuItem.Text = "2. Locazione mezzi di trasporto"
        '
        'CanoniLeasingToolStripMenuItem
        '
        Me.CanoniLeasingToolStripMenuItem.Name = "CanoniLeasingToolStripMenuItem"
        Me.CanoniLeasingToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.CanoniLeasingToolStripMenuItem.Text = "3. Canoni leasing"
        '
        'AltreSpeseCorrentiToolStripMenuItem
        '
        Me.AltreSpeseCorrentiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestituzioneERimborsiToolStripMenuItem})
        Me.AltreSpeseCorrentiToolStripMenuItem.Name = "AltreSpeseCorrentiToolStripMenuItem"
        Me.AltreSpeseCorrentiToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.AltreSpeseCorrentiToolStripMenuItem.Text = "G. Altre spese correnti"
        '
        'RestituzioneERimborsiToolStripMenuItem
        '
        Me.RestituzioneERimborsiToolStripMenuItem.Name = "RestituzioneERimborsiToolStripMenuItem"
        Me.RestituzioneERimborsiToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.RestituzioneERimborsiToolStripMenuItem.Text = "1. Restituzione e rimborsi"
        '
        'AcquistoEManutenzioneBeniMobiliToolStripMenuItem
        '
        Me.AcquistoEManutenzioneBeniMobiliToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcquistoVeicoliToolStripMenuItem, Me.AcquistoMobiliEdAltriArrediToolStripMenuItem, Me.AcquistoApparecchiatureInformToolStripMenuItem, Me.AcquistoApparecchiatureTecnicoscientificheToolStripMenuItem, Me.AcquistoMaterialeBibliograficoToolStripMenuItem, Me.AcquistoAltriBeniESoftwareToolStripMenuItem, Me.RestauroEConservazMaterialeBibliogrArtisticoEMusealeToolStripMenuItem})
        Me.AcquistoEManutenzioneBeniMobiliToolStripMenuItem.Name = "AcquistoEManutenzioneBeniMobiliToolStripMenuItem"
        Me.AcquistoEManutenzioneBeniMobiliToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.AcquistoEManutenzioneBeniMobiliToolStripMenuItem.Text = "H. Acquisto e manutenzione beni mobili"
        '
        'AcquistoVeicoliToolStripMenuItem
        '
        Me.AcquistoVeicoliToolStripMenuItem.Name = "AcquistoVeicoliToolStripMenuItem"
        Me.AcquistoVeicoliToolStripMenuItem.Size = New System.Drawing.Size(387, 22)
        Me.AcquistoVeicoliToolStripMenuItem.Text = "1. Acquisto veicoli"
        '
        'AcquistoMobiliEdAltriArrediToolStripMenuItem
        '
        Me.AcquistoMobiliEdAltriArrediToolStripMenuItem.Name = "AcquistoMobiliEdAltriArrediToolStripMenuItem"
        Me.AcquistoMobiliEdAltriArrediToolStripMenuItem.Size = New System.Drawing.Size(387, 22)
        Me.AcquistoMobiliEdAltriArrediToolStripMenuItem.Text = "2. Acquisto mobili ed altri arredi"
        '
        'AcquistoApparecchiatureInformToolStripMenuItem
        '
        Me.AcquistoApparecchiatureInformToolStripMenuItem.Name = "AcquistoApparecchiatureInformToolStripMenuItem"
        Me.AcquistoApparecchiatureInformToolStripMenuItem.Size = New System.Drawing.Size(387, 22)
        Me.AcquistoApparecchiatureInformToolStripMenuItem.Text = "3. Acquisto apparecchiature informatiche"
        '
        'AcquistoApparecchiatureTecnicoscientificheToolStripMenuItem
        '
        Me.AcquistoApparecchiatureTecnicoscientificheToolStripMenuItem.Name = "AcquistoApparecchiatureTecnicoscientificheToolStripMenuItem"
        Me.AcquistoApparecchiatureTecnicoscientificheToolStripMenuItem.Size = New System.Drawing.Size(387, 22)
        Me.AcquistoApparecchiatureTecnicoscientificheToolStripMenuItem.Text = "4. Acquisto apparecchiature tecnico-scientifiche"
        '
        'AcquistoMaterialeBibliograficoToolStripMenuItem
        '
        Me.AcquistoMaterialeBibliograficoToolStripMenuItem.Name = "AcquistoMaterialeBibliograficoToolStripMenuItem"
        Me.AcquistoMaterialeBibliograficoToolStripMenuItem.Size = New System.Drawing.Size(387, 22)
        Me.AcquistoMaterialeBibliograficoToolStripMenuItem.Text = "5. Acquisto materiale bibliografico"
        '
        'AcquistoAltriBeniESoftwareToolStripMenuItem
        '
        Me.AcquistoAltriBeniESoftwareToolStripMenuItem.Name = "AcquistoAltriBeniESoftwareToolStripMenuItem"
        Me.AcquistoAltriBeniESoftwareToolStripMenuItem.Size = New System.Drawing.Size(387, 22)
        Me.AcquistoAltriBeniESoftwareToolStripMenuItem.Text = "6. Acquisto altri beni e software"
        '
        'RestauroEConservazMaterialeBibliogrArtisticoEMusealeToolStripMenuItem
        '
        Me.RestauroEConservazMaterialeBibliogrArtisticoEMusealeToolStripMenuItem.Name = "RestauroEConservazMaterialeBibliogrArtisticoEMusealeToolStripMenuItem"
        Me.RestauroEConservazMaterialeBibliogrArtisticoEMusealeToolStripMenuItem.Size = New System.Drawing.Size(387, 22)
        Me.RestauroEConservazMaterialeBibliogrArtisticoEMusealeToolStripMenuItem.Text = "7. Restauro e conservaz. materiale bibliogr. artistico e museale"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(286, 6)
        '
        'CodiciPersonalizzatiToolStripMenuItem
        '
        Me.CodiciPersonalizzatiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AssegniDiRicercToolStripMenuItem, Me.BorseDiCollaborazioneStudentiToolStripMenuItem, Me.BorseDiStudioToolStripMenuItem, Me.CompensiPersonaleart66ToolStripMenuItem, Me.FCAToolStripMenuItem, Me.ManutennzioneEdiliziaToolStripMenuItem, Me.PartiteDiGiroToolStripMenuItem, Me.TrasferimentiAziendaPoliclinicoToolStripMenuItem, Me.TrasferimentiPerAttivitàCommercialeDiRicercaToolStripMenuItem, Me.VersamentiIVAToolStripMenuItem, Me.AnticipazioniSpeseInContantiToolStripMenuItem, Me.FormazioneToolStripMenuItem, Me.VigilanzaToolStripMenuItem, Me.SpeseNonClassificabiliInAltreVociToolStripMenuItem})
        Me.CodiciPersonalizzatiToolStripMenuItem.Name = "CodiciPersonalizzatiToolStripMenuItem"
        Me.CodiciPersonalizzatiToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.CodiciPersonalizzatiToolStripMenuItem.Text = "Codici personalizzati"
        '
        'AssegniDiRicercToolStripMenuItem
        '
        Me.AssegniDiRicercToolStripMenuItem.Name = "AssegniDiRicercToolStripMenuItem"
        Me.AssegniDiRicercToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.AssegniDiRicercToolStripMenuItem.Text = "Assegni di ricerca"
        '
        'BorseDiCollaborazioneStudentiToolStripMenuItem
        '
        Me.BorseDiCollaborazioneStudentiToolStripMenuItem.Name = "BorseDiCollaborazioneStudentiToolStripMenuItem"
        Me.BorseDiCollaborazioneStudentiToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.BorseDiCollaborazioneStudentiToolStripMenuItem.Text = "Borse di collaborazione studenti"
        '
        'BorseDiStudioToolStripMenuItem
        '
        Me.BorseDiStudioToolStripMenuItem.Name = "BorseDiStudioToolStripMenuItem"
        Me.BorseDiStudioToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.BorseDiStudioToolStripMenuItem.Text = "Borse di studio"
        '
        'CompensiPersonaleart66ToolStripMenuItem
        '
        Me.CompensiPersonaleart66ToolStripMenuItem.Name = "CompensiPersonaleart66ToolStripMenuItem"
        Me.CompensiPersonaleart66ToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.CompensiPersonaleart66ToolStripMenuItem.Text = "Compensi personale (art.66)"
        '
        'FCAToolStripMenuItem
        '
        Me.FCAToolStripMenuItem.Name = "FCAToolStripMenuItem"
        Me.FCAToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.FCAToolStripMenuItem.Text = "F.C.A."
        '
        'ManutennzioneEdiliziaToolStripMenuItem
        '
        Me.ManutennzioneEdiliziaToolStripMenuItem.Name = "ManutennzioneEdiliziaToolStripMenuItem"
        Me.ManutennzioneEdiliziaToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.ManutennzioneEdiliziaToolStripMenuItem.Text = "Manutenzione edilizia"
        '
        'PartiteDiGiroToolStripMenuItem
        '
        Me.PartiteDiGiroToolStripMenuItem.Name = "PartiteDiGiroToolStripMenuItem"
        Me.PartiteDiGiroToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.PartiteDiGiroToolStripMenuItem.Text = "Partite di giro"
        '
        'TrasferimentiAziendaPoliclinicoToolStripMenuItem
        '
        Me.TrasferimentiAziendaPoliclinicoToolStripMenuItem.Name = "TrasferimentiAziendaPoliclinicoToolStripMenuItem"
        Me.TrasferimentiAziendaPoliclinicoToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.TrasferimentiAziendaPoliclinicoToolStripMenuItem.Text = "Trasferimenti Azienda Policlinico"
        '
        'TrasferimentiPerAttivitàCommercialeDiRicercaToolStripMenuItem
        '
        Me.TrasferimentiPerAttivitàCommercialeDiRicercaToolStripMenuItem.Name = "TrasferimentiPerAttivitàCommercialeDiRicercaToolStripMenuItem"
        Me.TrasferimentiPerAttivitàCommercialeDiRicercaToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.TrasferimentiPerAttivitàCommercialeDiRicercaToolStripMenuItem.Text = "Trasferimenti per attività commerciale di ricerca"
        '
        'VersamentiIVAToolStripMenuItem
        '
        Me.VersamentiIVAToolStripMenuItem.Name = "VersamentiIVAToolStripMenuItem"
        Me.VersamentiIVAToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.VersamentiIVAToolStripMenuItem.Text = "Versamenti I.V.A."
        '
        'AnticipazioniSpeseInContantiToolStripMenuItem
        '
        Me.AnticipazioniSpeseInContantiToolStripMenuItem.Name = "AnticipazioniSpeseInContantiToolStripMenuItem"
        Me.AnticipazioniSpeseInContantiToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.AnticipazioniSpeseInContantiToolStripMenuItem.Text = "Anticipazioni spese in contanti"
        '
        'FormazioneToolStripMenuItem
        '
        Me.FormazioneToolStripMenuItem.Name = "FormazioneToolStripMenuItem"
        Me.FormazioneToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.FormazioneToolStripMenuItem.Text = "Formazione"
        '
        'VigilanzaToolStripMenuItem
        '
        Me.VigilanzaToolStripMenuItem.Name = "VigilanzaToolStripMenuItem"
        Me.VigilanzaToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.VigilanzaToolStripMenuItem.Text = "Vigilanza"
        '
        'SpeseNonClassificabiliInAltreVociToolStripMenuItem
        '
        Me.SpeseNonClassificabiliInAltreVociToolStripMenuItem.Name = "SpeseNonClassificabiliInAltreVociToolStripMenuItem"
        Me.SpeseNonClassificabiliInAltreVociToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.SpeseNonClassificabiliInAltreVociToolStripMenuItem.Text = "Spese non classificabili in altre voci"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(286, 6)
        '
        'AnnullaImpostazioneToolStripMenuItem
        '
        Me.AnnullaImpostazioneToolStripMenuItem.Name = "AnnullaImpostazioneToolStripMenuItem"
        Me.AnnullaImpostazioneToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.AnnullaImpostazioneToolStripMenuItem.Text = "Annulla impostazione..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(286, 6)
        '
        'StampaElencoToolStripMenuItem
        '
        Me.StampaElencoToolStripMenuItem.Image = CType(resources.GetObject("StampaElencoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StampaElencoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaElencoToolStripMenuItem.Name = "StampaElencoToolStripMenuItem"
        Me.StampaElencoToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.StampaElencoToolStripMenuItem.Text = "Stampa elenco..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(286, 6)
        '
        'AggiornaGrigliaToolStripMenuItem
        '
        Me.AggiornaGrigliaToolStripMenuItem.Image = CType(resources.GetObject("AggiornaGrigliaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AggiornaGrigliaToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AggiornaGrigliaToolStripMenuItem.Name = "AggiornaGrigliaToolStripMenuItem"
        Me.AggiornaGrigliaToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.AggiornaGrigliaToolStripMenuItem.Text = "Aggiorna griglia..."
        '
        'bsImpegno
        '
        Me.bsImpegno.DataMember = "Impegno"
        Me.bsImpegno.DataSource = Me.dsImpegno
        '
        'dsImpegno
        '
        Me.dsImpegno.DataSetName = "dsImpegno2"
        Me.dsImpegno.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 496)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(694, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 9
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
        'editFileExcelConto8
        '
        Me.editFileExcelConto8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editFileExcelConto8.Location = New System.Drawing.Point(125, 19)
        Me.editFileExcelConto8.Name = "editFileExcelConto8"
        Me.editFileExcelConto8.Size = New System.Drawing.Size(461, 20)
        Me.editFileExcelConto8.TabIndex = 1
        '
        'lblFileExcelConto8
        '
        Me.lblFileExcelConto8.AutoSize = True
        Me.lblFileExcelConto8.Location = New System.Drawing.Point(6, 22)
        Me.lblFileExcelConto8.Name = "lblFileExcelConto8"
        Me.lblFileExcelConto8.Size = New System.Drawing.Size(77, 13)
        Me.lblFileExcelConto8.TabIndex = 0
        Me.lblFileExcelConto8.Text = "File del Conto8"
        '
        'btnApriFileExcelConto8
        '
        Me.btnApriFileExcelConto8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFileExcelConto8.Location = New System.Drawing.Point(592, 16)
        Me.btnApriFileExcelConto8.Name = "btnApriFileExcelConto8"
        Me.btnApriFileExcelConto8.Size = New System.Drawing.Size(26, 23)
        Me.btnApriFileExcelConto8.TabIndex = 2
        Me.btnApriFileExcelConto8.Text = "..."
        Me.btnApriFileExcelConto8.UseVisualStyleBackColor = True
        '
        'btnGeneraRiepilogoExcelConto8
        '
        Me.btnGeneraRiepilogoExcelConto8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGeneraRiepilogoExcelConto8.Location = New System.Drawing.Point(12, 463)
        Me.btnGeneraRiepilogoExcelConto8.Name = "btnGeneraRiepilogoExcelConto8"
        Me.btnGeneraRiepilogoExcelConto8.Size = New System.Drawing.Size(64, 30)
        Me.btnGeneraRiepilogoExcelConto8.TabIndex = 4
        Me.btnGeneraRiepilogoExcelConto8.Text = "Conto8"
        Me.btnGeneraRiepilogoExcelConto8.UseVisualStyleBackColor = True
        '
        'dgrLiquidazioniImpegni
        '
        Me.dgrLiquidazioniImpegni.AllowFilter = False
        Me.dgrLiquidazioniImpegni.AllowUpdate = False
        Me.dgrLiquidazioniImpegni.AlternatingRows = True
        Me.dgrLiquidazioniImpegni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrLiquidazioniImpegni.ColumnFooters = True
        Me.dgrLiquidazioniImpegni.ContextMenuStrip = Me.ContextMenuStrip2
        Me.dgrLiquidazioniImpegni.DataSource = Me.bsLiquidazioneImpegni
        Me.dgrLiquidazioniImpegni.FilterBar = True
        Me.dgrLiquidazioniImpegni.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrLiquidazioniImpegni.Images.Add(CType(resources.GetObject("dgrLiquidazioniImpegni.Images"), System.Drawing.Image))
        Me.dgrLiquidazioniImpegni.Location = New System.Drawing.Point(6, 29)
        Me.dgrLiquidazioniImpegni.Name = "dgrLiquidazioniImpegni"
        Me.dgrLiquidazioniImpegni.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrLiquidazioniImpegni.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrLiquidazioniImpegni.PreviewInfo.ZoomFactor = 75.0R
        Me.dgrLiquidazioniImpegni.PrintInfo.PageSettings = CType(resources.GetObject("dgrLiquidazioniImpegni.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrLiquidazioniImpegni.Size = New System.Drawing.Size(636, 165)
        Me.dgrLiquidazioniImpegni.TabIndex = 2
        Me.dgrLiquidazioniImpegni.Text = "C1TrueDBGrid1"
        Me.dgrLiquidazioniImpegni.PropBag = resources.GetString("dgrLiquidazioniImpegni.PropBag")
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StampaElencoToolStripMenuItem2})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(168, 26)
        '
        'StampaElencoToolStripMenuItem2
        '
        Me.StampaElencoToolStripMenuItem2.Image = CType(resources.GetObject("StampaElencoToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.StampaElencoToolStripMenuItem2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaElencoToolStripMenuItem2.Name = "StampaElencoToolStripMenuItem2"
        Me.StampaElencoToolStripMenuItem2.Size = New System.Drawing.Size(167, 22)
        Me.StampaElencoToolStripMenuItem2.Text = "Stampa elenco..."
        '
        'bsLiquidazioneImpegni
        '
        Me.bsLiquidazioneImpegni.DataMember = "Liquidazione"
        Me.bsLiquidazioneImpegni.DataSource = Me.dsLiquidazioneImpegni
        '
        'dsLiquidazioneImpegni
        '
        Me.dsLiquidazioneImpegni.DataSetName = "dsLiquidazione"
        Me.dsLiquidazioneImpegni.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'chkLiquidazioniImpegni_Tutte
        '
        Me.chkLiquidazioniImpegni_Tutte.AutoSize = True
        Me.chkLiquidazioniImpegni_Tutte.Location = New System.Drawing.Point(6, 6)
        Me.chkLiquidazioniImpegni_Tutte.Name = "chkLiquidazioniImpegni_Tutte"
        Me.chkLiquidazioniImpegni_Tutte.Size = New System.Drawing.Size(147, 17)
        Me.chkLiquidazioniImpegni_Tutte.TabIndex = 0
        Me.chkLiquidazioniImpegni_Tutte.Text = "Mostra tutte le liquidazioni"
        Me.chkLiquidazioniImpegni_Tutte.UseVisualStyleBackColor = True
        '
        'TabContenitoreImpegni_LRS
        '
        Me.TabContenitoreImpegni_LRS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabContenitoreImpegni_LRS.Controls.Add(Me.TabLiquidazioniImpegni)
        Me.TabContenitoreImpegni_LRS.Controls.Add(Me.TabRiaccertamenti)
        Me.TabContenitoreImpegni_LRS.Controls.Add(Me.TabStoricizzazioni)
        Me.TabContenitoreImpegni_LRS.Location = New System.Drawing.Point(6, 149)
        Me.TabContenitoreImpegni_LRS.Name = "TabContenitoreImpegni_LRS"
        Me.TabContenitoreImpegni_LRS.SelectedIndex = 0
        Me.TabContenitoreImpegni_LRS.Size = New System.Drawing.Size(656, 226)
        Me.TabContenitoreImpegni_LRS.TabIndex = 1
        '
        'TabLiquidazioniImpegni
        '
        Me.TabLiquidazioniImpegni.Controls.Add(Me.nudLiquidazioniImpegniAnnoEsercizio)
        Me.TabLiquidazioniImpegni.Controls.Add(Me.dgrLiquidazioniImpegni)
        Me.TabLiquidazioniImpegni.Controls.Add(Me.chkLiquidazioniImpegni_Tutte)
        Me.TabLiquidazioniImpegni.Location = New System.Drawing.Point(4, 22)
        Me.TabLiquidazioniImpegni.Name = "TabLiquidazioniImpegni"
        Me.TabLiquidazioniImpegni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabLiquidazioniImpegni.Size = New System.Drawing.Size(648, 200)
        Me.TabLiquidazioniImpegni.TabIndex = 0
        Me.TabLiquidazioniImpegni.Text = "Liquidazioni"
        Me.TabLiquidazioniImpegni.UseVisualStyleBackColor = True
        '
        'nudLiquidazioniImpegniAnnoEsercizio
        '
        Me.nudLiquidazioniImpegniAnnoEsercizio.Location = New System.Drawing.Point(159, 5)
        Me.nudLiquidazioniImpegniAnnoEsercizio.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.nudLiquidazioniImpegniAnnoEsercizio.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.nudLiquidazioniImpegniAnnoEsercizio.Name = "nudLiquidazioniImpegniAnnoEsercizio"
        Me.nudLiquidazioniImpegniAnnoEsercizio.Size = New System.Drawing.Size(56, 20)
        Me.nudLiquidazioniImpegniAnnoEsercizio.TabIndex = 1
        Me.nudLiquidazioniImpegniAnnoEsercizio.Value = New Decimal(New Integer() {2006, 0, 0, 0})
        Me.nudLiquidazioniImpegniAnnoEsercizio.Visible = False
        '
        'TabRiaccertamenti
        '
        Me.TabRiaccertamenti.Controls.Add(Me.dgrRiaccertamenti)
        Me.TabRiaccertamenti.Controls.Add(Me.chkRiaccertamenti_Tutti)
        Me.TabRiaccertamenti.Location = New System.Drawing.Point(4, 22)
        Me.TabRiaccertamenti.Name = "TabRiaccertamenti"
        Me.TabRiaccertamenti.Size = New System.Drawing.Size(648, 200)
        Me.TabRiaccertamenti.TabIndex = 2
        Me.TabRiaccertamenti.Text = "Riaccertamenti"
        Me.TabRiaccertamenti.UseVisualStyleBackColor = True
        '
        'dgrRiaccertamenti
        '
        Me.dgrRiaccertamenti.AllowFilter = False
        Me.dgrRiaccertamenti.AllowUpdate = False
        Me.dgrRiaccertamenti.AlternatingRows = True
        Me.dgrRiaccertamenti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrRiaccertamenti.ColumnFooters = True
        Me.dgrRiaccertamenti.ContextMenuStrip = Me.ContextMenuStrip3
        Me.dgrRiaccertamenti.DataSource = Me.bsRiaccertamento
        Me.dgrRiaccertamenti.FilterBar = True
        Me.dgrRiaccertamenti.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrRiaccertamenti.Images.Add(CType(resources.GetObject("dgrRiaccertamenti.Images"), System.Drawing.Image))
        Me.dgrRiaccertamenti.Location = New System.Drawing.Point(6, 29)
        Me.dgrRiaccertamenti.Name = "dgrRiaccertamenti"
        Me.dgrRiaccertamenti.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrRiaccertamenti.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrRiaccertamenti.PreviewInfo.ZoomFactor = 75.0R
        Me.dgrRiaccertamenti.PrintInfo.PageSettings = CType(resources.GetObject("dgrRiaccertamenti.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrRiaccertamenti.Size = New System.Drawing.Size(636, 165)
        Me.dgrRiaccertamenti.TabIndex = 1
        Me.dgrRiaccertamenti.Text = "C1TrueDBGrid1"
        Me.dgrRiaccertamenti.PropBag = resources.GetString("dgrRiaccertamenti.PropBag")
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StampaElencoToolStripMenuItem3})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(168, 26)
        '
        'StampaElencoToolStripMenuItem3
        '
        Me.StampaElencoToolStripMenuItem3.Image = CType(resources.GetObject("StampaElencoToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.StampaElencoToolStripMenuItem3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaElencoToolStripMenuItem3.Name = "StampaElencoToolStripMenuItem3"
        Me.StampaElencoToolStripMenuItem3.Size = New System.Drawing.Size(167, 22)
        Me.StampaElencoToolStripMenuItem3.Text = "Stampa elenco..."
        '
        'bsRiaccertamento
        '
        Me.bsRiaccertamento.DataMember = "Riaccertamento"
        Me.bsRiaccertamento.DataSource = Me.dsRiaccertamento
        '
        'dsRiaccertamento
        '
        Me.dsRiaccertamento.DataSetName = "dsRiaccertamento"
        Me.dsRiaccertamento.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'chkRiaccertamenti_Tutti
        '
        Me.chkRiaccertamenti_Tutti.AutoSize = True
        Me.chkRiaccertamenti_Tutti.Location = New System.Drawing.Point(6, 6)
        Me.chkRiaccertamenti_Tutti.Name = "chkRiaccertamenti_Tutti"
        Me.chkRiaccertamenti_Tutti.Size = New System.Drawing.Size(152, 17)
        Me.chkRiaccertamenti_Tutti.TabIndex = 0
        Me.chkRiaccertamenti_Tutti.Text = "Mostra tutti i riaccertamenti"
        Me.chkRiaccertamenti_Tutti.UseVisualStyleBackColor = True
        '
        'TabStoricizzazioni
        '
        Me.TabStoricizzazioni.Controls.Add(Me.dgrStoricizzazioni)
        Me.TabStoricizzazioni.Controls.Add(Me.chkStoricizzazioni_Tutte)
        Me.TabStoricizzazioni.Location = New System.Drawing.Point(4, 22)
        Me.TabStoricizzazioni.Name = "TabStoricizzazioni"
        Me.TabStoricizzazioni.Size = New System.Drawing.Size(648, 200)
        Me.TabStoricizzazioni.TabIndex = 3
        Me.TabStoricizzazioni.Text = "Storicizzazioni"
        Me.TabStoricizzazioni.UseVisualStyleBackColor = True
        '
        'dgrStoricizzazioni
        '
        Me.dgrStoricizzazioni.AllowFilter = False
        Me.dgrStoricizzazioni.AllowUpdate = False
        Me.dgrStoricizzazioni.AlternatingRows = True
        Me.dgrStoricizzazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrStoricizzazioni.ColumnFooters = True
        Me.dgrStoricizzazioni.ContextMenuStrip = Me.ContextMenuStrip4
        Me.dgrStoricizzazioni.DataSource = Me.bsStoricizzazione
        Me.dgrStoricizzazioni.FilterBar = True
        Me.dgrStoricizzazioni.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrStoricizzazioni.Images.Add(CType(resources.GetObject("dgrStoricizzazioni.Images"), System.Drawing.Image))
        Me.dgrStoricizzazioni.Location = New System.Drawing.Point(6, 29)
        Me.dgrStoricizzazioni.Name = "dgrStoricizzazioni"
        Me.dgrStoricizzazioni.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrStoricizzazioni.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrStoricizzazioni.PreviewInfo.ZoomFactor = 75.0R
        Me.dgrStoricizzazioni.PrintInfo.PageSettings = CType(resources.GetObject("dgrStoricizzazioni.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrStoricizzazioni.Size = New System.Drawing.Size(636, 165)
        Me.dgrStoricizzazioni.TabIndex = 1
        Me.dgrStoricizzazioni.Text = "C1TrueDBGrid1"
        Me.dgrStoricizzazioni.PropBag = resources.GetString("dgrStoricizzazioni.PropBag")
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StampaElencoToolStripMenuItem4})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(168, 26)
        '
        'StampaElencoToolStripMenuItem4
        '
        Me.StampaElencoToolStripMenuItem4.Image = CType(resources.GetObject("StampaElencoToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.StampaElencoToolStripMenuItem4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaElencoToolStripMenuItem4.Name = "StampaElencoToolStripMenuItem4"
        Me.StampaElencoToolStripMenuItem4.Size = New System.Drawing.Size(167, 22)
        Me.StampaElencoToolStripMenuItem4.Text = "Stampa elenco..."
        '
        'bsStoricizzazione
        '
        Me.bsStoricizzazione.DataMember = "Storicizzazione"
        Me.bsStoricizzazione.DataSource = Me.dsStoricizzazione
        '
        'dsStoricizzazione
        '
        Me.dsStoricizzazione.DataSetName = "dsStoricizzazione"
        Me.dsStoricizzazione.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'chkStoricizzazioni_Tutte
        '
        Me.chkStoricizzazioni_Tutte.AutoSize = True
        Me.chkStoricizzazioni_Tutte.Location = New System.Drawing.Point(6, 6)
        Me.chkStoricizzazioni_Tutte.Name = "chkStoricizzazioni_Tutte"
        Me.chkStoricizzazioni_Tutte.Size = New System.Drawing.Size(160, 17)
        Me.chkStoricizzazioni_Tutte.TabIndex = 0
        Me.chkStoricizzazioni_Tutte.Text = "Mostra tutte le storicizzazioni"
        Me.chkStoricizzazioni_Tutte.UseVisualStyleBackColor = True
        '
        'TabContenitore1
        '
        Me.TabContenitore1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabContenitore1.Controls.Add(Me.TabImportazione)
        Me.TabContenitore1.Controls.Add(Me.TabConto)
        Me.TabContenitore1.Controls.Add(Me.TabImpegni)
        Me.TabContenitore1.Controls.Add(Me.TabMandati)
        Me.TabContenitore1.Controls.Add(Me.TabGrafici)
        Me.TabContenitore1.Location = New System.Drawing.Point(12, 41)
        Me.TabContenitore1.Name = "TabContenitore1"
        Me.TabContenitore1.SelectedIndex = 0
        Me.TabContenitore1.Size = New System.Drawing.Size(676, 420)
        Me.TabContenitore1.TabIndex = 3
        '
        'TabImportazione
        '
        Me.TabImportazione.Controls.Add(Me.GroupBox4)
        Me.TabImportazione.Controls.Add(Me.GroupBox2)
        Me.TabImportazione.Location = New System.Drawing.Point(4, 22)
        Me.TabImportazione.Name = "TabImportazione"
        Me.TabImportazione.Padding = New System.Windows.Forms.Padding(3)
        Me.TabImportazione.Size = New System.Drawing.Size(668, 394)
        Me.TabImportazione.TabIndex = 0
        Me.TabImportazione.Text = "Importazione file"
        Me.TabImportazione.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.editFileExcelInventario)
        Me.GroupBox4.Controls.Add(Me.lblFileExcelInventario)
        Me.GroupBox4.Controls.Add(Me.btnApriFileExcelInventario)
        Me.GroupBox4.Controls.Add(Me.editFileExcelAssegnazioni)
        Me.GroupBox4.Controls.Add(Me.lblFileExcelAssegnazioni)
        Me.GroupBox4.Controls.Add(Me.btnApriFileExcelAssegnazioni)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.editFileExcelImpegni)
        Me.GroupBox4.Controls.Add(Me.editFileExcelMandati)
        Me.GroupBox4.Controls.Add(Me.btnAvviaImportazioneFileExcel)
        Me.GroupBox4.Controls.Add(Me.btnApriFileExcelLiquidazioni)
        Me.GroupBox4.Controls.Add(Me.lblFileExcelMandati)
        Me.GroupBox4.Controls.Add(Me.lblFileExcelLiquidazioni)
        Me.GroupBox4.Controls.Add(Me.btnApriFileExcelMandati)
        Me.GroupBox4.Controls.Add(Me.editFileExcelLiquidazioni)
        Me.GroupBox4.Controls.Add(Me.editFileExcelStoricizzazioni)
        Me.GroupBox4.Controls.Add(Me.btnApriFileExcelImpegni)
        Me.GroupBox4.Controls.Add(Me.lblFileExcelStoricizzazioni)
        Me.GroupBox4.Controls.Add(Me.lblFileExcelImpegni)
        Me.GroupBox4.Controls.Add(Me.btnApriFileExcelStoricizzazioni)
        Me.GroupBox4.Controls.Add(Me.btnApriFileExcelRiaccertamenti)
        Me.GroupBox4.Controls.Add(Me.editFileExcelRiaccertamenti)
        Me.GroupBox4.Controls.Add(Me.lblFileExcelRiaccertamenti)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(640, 277)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'editFileExcelInventario
        '
        Me.editFileExcelInventario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editFileExcelInventario.Location = New System.Drawing.Point(127, 218)
        Me.editFileExcelInventario.Name = "editFileExcelInventario"
        Me.editFileExcelInventario.Size = New System.Drawing.Size(459, 20)
        Me.editFileExcelInventario.TabIndex = 20
        '
        'lblFileExcelInventario
        '
        Me.lblFileExcelInventario.AutoSize = True
        Me.lblFileExcelInventario.Location = New System.Drawing.Point(6, 221)
        Me.lblFileExcelInventario.Name = "lblFileExcelInventario"
        Me.lblFileExcelInventario.Size = New System.Drawing.Size(117, 13)
        Me.lblFileExcelInventario.TabIndex = 19
        Me.lblFileExcelInventario.Text = "File dei beni inventariati"
        '
        'btnApriFileExcelInventario
        '
        Me.btnApriFileExcelInventario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFileExcelInventario.Location = New System.Drawing.Point(592, 215)
        Me.btnApriFileExcelInventario.Name = "btnApriFileExcelInventario"
        Me.btnApriFileExcelInventario.Size = New System.Drawing.Size(26, 23)
        Me.btnApriFileExcelInventario.TabIndex = 21
        Me.btnApriFileExcelInventario.Text = "..."
        Me.btnApriFileExcelInventario.UseVisualStyleBackColor = True
        '
        'editFileExcelAssegnazioni
        '
        Me.editFileExcelAssegnazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editFileExcelAssegnazioni.Location = New System.Drawing.Point(127, 192)
        Me.editFileExcelAssegnazioni.Name = "editFileExcelAssegnazioni"
        Me.editFileExcelAssegnazioni.Size = New System.Drawing.Size(459, 20)
        Me.editFileExcelAssegnazioni.TabIndex = 17
        '
        'lblFileExcelAssegnazioni
        '
        Me.lblFileExcelAssegnazioni.AutoSize = True
        Me.lblFileExcelAssegnazioni.Location = New System.Drawing.Point(6, 195)
        Me.lblFileExcelAssegnazioni.Name = "lblFileExcelAssegnazioni"
        Me.lblFileExcelAssegnazioni.Size = New System.Drawing.Size(112, 13)
        Me.lblFileExcelAssegnazioni.TabIndex = 16
        Me.lblFileExcelAssegnazioni.Text = "File delle assegnazioni"
        '
        'btnApriFileExcelAssegnazioni
        '
        Me.btnApriFileExcelAssegnazioni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFileExcelAssegnazioni.Location = New System.Drawing.Point(592, 189)
        Me.btnApriFileExcelAssegnazioni.Name = "btnApriFileExcelAssegnazioni"
        Me.btnApriFileExcelAssegnazioni.Size = New System.Drawing.Size(26, 23)
        Me.btnApriFileExcelAssegnazioni.TabIndex = 18
        Me.btnApriFileExcelAssegnazioni.Text = "..."
        Me.btnApriFileExcelAssegnazioni.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(612, 44)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'editFileExcelImpegni
        '
        Me.editFileExcelImpegni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editFileExcelImpegni.Location = New System.Drawing.Point(127, 62)
        Me.editFileExcelImpegni.Name = "editFileExcelImpegni"
        Me.editFileExcelImpegni.Size = New System.Drawing.Size(459, 20)
        Me.editFileExcelImpegni.TabIndex = 2
        '
        'editFileExcelMandati
        '
        Me.editFileExcelMandati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editFileExcelMandati.Location = New System.Drawing.Point(127, 114)
        Me.editFileExcelMandati.Name = "editFileExcelMandati"
        Me.editFileExcelMandati.Size = New System.Drawing.Size(459, 20)
        Me.editFileExcelMandati.TabIndex = 8
        '
        'btnAvviaImportazioneFileExcel
        '
        Me.btnAvviaImportazioneFileExcel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvviaImportazioneFileExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAvviaImportazioneFileExcel.Location = New System.Drawing.Point(125, 244)
        Me.btnAvviaImportazioneFileExcel.Name = "btnAvviaImportazioneFileExcel"
        Me.btnAvviaImportazioneFileExcel.Size = New System.Drawing.Size(461, 27)
        Me.btnAvviaImportazioneFileExcel.TabIndex = 22
        Me.btnAvviaImportazioneFileExcel.Text = "Avvia importazione"
        Me.btnAvviaImportazioneFileExcel.UseVisualStyleBackColor = True
        '
        'btnApriFileExcelLiquidazioni
        '
        Me.btnApriFileExcelLiquidazioni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFileExcelLiquidazioni.Location = New System.Drawing.Point(592, 85)
        Me.btnApriFileExcelLiquidazioni.Name = "btnApriFileExcelLiquidazioni"
        Me.btnApriFileExcelLiquidazioni.Size = New System.Drawing.Size(26, 23)
        Me.btnApriFileExcelLiquidazioni.TabIndex = 6
        Me.btnApriFileExcelLiquidazioni.Text = "..."
        Me.btnApriFileExcelLiquidazioni.UseVisualStyleBackColor = True
        '
        'lblFileExcelMandati
        '
        Me.lblFileExcelMandati.AutoSize = True
        Me.lblFileExcelMandati.Location = New System.Drawing.Point(6, 117)
        Me.lblFileExcelMandati.Name = "lblFileExcelMandati"
        Me.lblFileExcelMandati.Size = New System.Drawing.Size(80, 13)
        Me.lblFileExcelMandati.TabIndex = 7
        Me.lblFileExcelMandati.Text = "File dei mandati"
        '
        'lblFileExcelLiquidazioni
        '
        Me.lblFileExcelLiquidazioni.AutoSize = True
        Me.lblFileExcelLiquidazioni.Location = New System.Drawing.Point(6, 91)
        Me.lblFileExcelLiquidazioni.Name = "lblFileExcelLiquidazioni"
        Me.lblFileExcelLiquidazioni.Size = New System.Drawing.Size(102, 13)
        Me.lblFileExcelLiquidazioni.TabIndex = 4
        Me.lblFileExcelLiquidazioni.Text = "File delle liquidazioni"
        '
        'btnApriFileExcelMandati
        '
        Me.btnApriFileExcelMandati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFileExcelMandati.Location = New System.Drawing.Point(592, 111)
        Me.btnApriFileExcelMandati.Name = "btnApriFileExcelMandati"
        Me.btnApriFileExcelMandati.Size = New System.Drawing.Size(26, 23)
        Me.btnApriFileExcelMandati.TabIndex = 9
        Me.btnApriFileExcelMandati.Text = "..."
        Me.btnApriFileExcelMandati.UseVisualStyleBackColor = True
        '
        'editFileExcelLiquidazioni
        '
        Me.editFileExcelLiquidazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editFileExcelLiquidazioni.Location = New System.Drawing.Point(127, 88)
        Me.editFileExcelLiquidazioni.Name = "editFileExcelLiquidazioni"
        Me.editFileExcelLiquidazioni.Size = New System.Drawing.Size(459, 20)
        Me.editFileExcelLiquidazioni.TabIndex = 5
        '
        'editFileExcelStoricizzazioni
        '
        Me.editFileExcelStoricizzazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editFileExcelStoricizzazioni.Location = New System.Drawing.Point(127, 166)
        Me.editFileExcelStoricizzazioni.Name = "editFileExcelStoricizzazioni"
        Me.editFileExcelStoricizzazioni.Size = New System.Drawing.Size(459, 20)
        Me.editFileExcelStoricizzazioni.TabIndex = 14
        '
        'btnApriFileExcelImpegni
        '
        Me.btnApriFileExcelImpegni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFileExcelImpegni.Location = New System.Drawing.Point(592, 59)
        Me.btnApriFileExcelImpegni.Name = "btnApriFileExcelImpegni"
        Me.btnApriFileExcelImpegni.Size = New System.Drawing.Size(26, 23)
        Me.btnApriFileExcelImpegni.TabIndex = 3
        Me.btnApriFileExcelImpegni.Text = "..."
        Me.btnApriFileExcelImpegni.UseVisualStyleBackColor = True
        '
        'lblFileExcelStoricizzazioni
        '
        Me.lblFileExcelStoricizzazioni.AutoSize = True
        Me.lblFileExcelStoricizzazioni.Location = New System.Drawing.Point(6, 169)
        Me.lblFileExcelStoricizzazioni.Name = "lblFileExcelStoricizzazioni"
        Me.lblFileExcelStoricizzazioni.Size = New System.Drawing.Size(115, 13)
        Me.lblFileExcelStoricizzazioni.TabIndex = 13
        Me.lblFileExcelStoricizzazioni.Text = "File delle storicizzazioni"
        '
        'lblFileExcelImpegni
        '
        Me.lblFileExcelImpegni.AutoSize = True
        Me.lblFileExcelImpegni.Location = New System.Drawing.Point(6, 65)
        Me.lblFileExcelImpegni.Name = "lblFileExcelImpegni"
        Me.lblFileExcelImpegni.Size = New System.Drawing.Size(87, 13)
        Me.lblFileExcelImpegni.TabIndex = 1
        Me.lblFileExcelImpegni.Text = "File degli impegni"
        '
        'btnApriFileExcelStoricizzazioni
        '
        Me.btnApriFileExcelStoricizzazioni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFileExcelStoricizzazioni.Location = New System.Drawing.Point(592, 163)
        Me.btnApriFileExcelStoricizzazioni.Name = "btnApriFileExcelStoricizzazioni"
        Me.btnApriFileExcelStoricizzazioni.Size = New System.Drawing.Size(26, 23)
        Me.btnApriFileExcelStoricizzazioni.TabIndex = 15
        Me.btnApriFileExcelStoricizzazioni.Text = "..."
        Me.btnApriFileExcelStoricizzazioni.UseVisualStyleBackColor = True
        '
        'btnApriFileExcelRiaccertamenti
        '
        Me.btnApriFileExcelRiaccertamenti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFileExcelRiaccertamenti.Location = New System.Drawing.Point(592, 137)
        Me.btnApriFileExcelRiaccertamenti.Name = "btnApriFileExcelRiaccertamenti"
        Me.btnApriFileExcelRiaccertamenti.Size = New System.Drawing.Size(26, 23)
        Me.btnApriFileExcelRiaccertamenti.TabIndex = 12
        Me.btnApriFileExcelRiaccertamenti.Text = "..."
        Me.btnApriFileExcelRiaccertamenti.UseVisualStyleBackColor = True
        '
        'editFileExcelRiaccertamenti
        '
        Me.editFileExcelRiaccertamenti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editFileExcelRiaccertamenti.Location = New System.Drawing.Point(127, 140)
        Me.editFileExcelRiaccertamenti.Name = "editFileExcelRiaccertamenti"
        Me.editFileExcelRiaccertamenti.Size = New System.Drawing.Size(459, 20)
        Me.editFileExcelRiaccertamenti.TabIndex = 11
        '
        'lblFileExcelRiaccertamenti
        '
        Me.lblFileExcelRiaccertamenti.AutoSize = True
        Me.lblFileExcelRiaccertamenti.Location = New System.Drawing.Point(6, 143)
        Me.lblFileExcelRiaccertamenti.Name = "lblFileExcelRiaccertamenti"
        Me.lblFileExcelRiaccertamenti.Size = New System.Drawing.Size(109, 13)
        Me.lblFileExcelRiaccertamenti.TabIndex = 10
        Me.lblFileExcelRiaccertamenti.Text = "File dei riaccertamenti"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.editFileExcelBilancioConsuntivo)
        Me.GroupBox2.Controls.Add(Me.lblFileExcelBilancioConsuntivo)
        Me.GroupBox2.Controls.Add(Me.btnApriFileExcelBilancioConsuntivo)
        Me.GroupBox2.Controls.Add(Me.editFileExcelBilancioPreventivo)
        Me.GroupBox2.Controls.Add(Me.lblFileExcelBilancioPreventivo)
        Me.GroupBox2.Controls.Add(Me.btnApriFileExcelBilancioPreventivo)
        Me.GroupBox2.Controls.Add(Me.editFileExcelConto8)
        Me.GroupBox2.Controls.Add(Me.lblFileExcelConto8)
        Me.GroupBox2.Controls.Add(Me.btnApriFileExcelConto8)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 289)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(640, 100)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "File excel da compilare (necessario Office 2002 (XP) o succ.)"
        '
        'editFileExcelBilancioConsuntivo
        '
        Me.editFileExcelBilancioConsuntivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editFileExcelBilancioConsuntivo.Location = New System.Drawing.Point(125, 71)
        Me.editFileExcelBilancioConsuntivo.Name = "editFileExcelBilancioConsuntivo"
        Me.editFileExcelBilancioConsuntivo.Size = New System.Drawing.Size(461, 20)
        Me.editFileExcelBilancioConsuntivo.TabIndex = 7
        '
        'lblFileExcelBilancioConsuntivo
        '
        Me.lblFileExcelBilancioConsuntivo.AutoSize = True
        Me.lblFileExcelBilancioConsuntivo.Location = New System.Drawing.Point(6, 74)
        Me.lblFileExcelBilancioConsuntivo.Name = "lblFileExcelBilancioConsuntivo"
        Me.lblFileExcelBilancioConsuntivo.Size = New System.Drawing.Size(110, 13)
        Me.lblFileExcelBilancioConsuntivo.TabIndex = 6
        Me.lblFileExcelBilancioConsuntivo.Text = "File del Bilancio Cons."
        '
        'btnApriFileExcelBilancioConsuntivo
        '
        Me.btnApriFileExcelBilancioConsuntivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFileExcelBilancioConsuntivo.Location = New System.Drawing.Point(592, 68)
        Me.btnApriFileExcelBilancioConsuntivo.Name = "btnApriFileExcelBilancioConsuntivo"
        Me.btnApriFileExcelBilancioConsuntivo.Size = New System.Drawing.Size(26, 23)
        Me.btnApriFileExcelBilancioConsuntivo.TabIndex = 8
        Me.btnApriFileExcelBilancioConsuntivo.Text = "..."
        Me.btnApriFileExcelBilancioConsuntivo.UseVisualStyleBackColor = True
        '
        'editFileExcelBilancioPreventivo
        '
        Me.editFileExcelBilancioPreventivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.editFileExcelBilancioPreventivo.Location = New System.Drawing.Point(125, 45)
        Me.editFileExcelBilancioPreventivo.Name = "editFileExcelBilancioPreventivo"
        Me.editFileExcelBilancioPreventivo.Size = New System.Drawing.Size(461, 20)
        Me.editFileExcelBilancioPreventivo.TabIndex = 4
        '
        'lblFileExcelBilancioPreventivo
        '
        Me.lblFileExcelBilancioPreventivo.AutoSize = True
        Me.lblFileExcelBilancioPreventivo.Location = New System.Drawing.Point(6, 48)
        Me.lblFileExcelBilancioPreventivo.Name = "lblFileExcelBilancioPreventivo"
        Me.lblFileExcelBilancioPreventivo.Size = New System.Drawing.Size(108, 13)
        Me.lblFileExcelBilancioPreventivo.TabIndex = 3
        Me.lblFileExcelBilancioPreventivo.Text = "File del Bilancio Prev."
        '
        'btnApriFileExcelBilancioPreventivo
        '
        Me.btnApriFileExcelBilancioPreventivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFileExcelBilancioPreventivo.Location = New System.Drawing.Point(592, 42)
        Me.btnApriFileExcelBilancioPreventivo.Name = "btnApriFileExcelBilancioPreventivo"
        Me.btnApriFileExcelBilancioPreventivo.Size = New System.Drawing.Size(26, 23)
        Me.btnApriFileExcelBilancioPreventivo.TabIndex = 5
        Me.btnApriFileExcelBilancioPreventivo.Text = "..."
        Me.btnApriFileExcelBilancioPreventivo.UseVisualStyleBackColor = True
        '
        'TabConto
        '
        Me.TabConto.Controls.Add(Me.dgrContoLivello6)
        Me.TabConto.Controls.Add(Me.dgrContoLivello4)
        Me.TabConto.Location = New System.Drawing.Point(4, 22)
        Me.TabConto.Name = "TabConto"
        Me.TabConto.Size = New System.Drawing.Size(668, 394)
        Me.TabConto.TabIndex = 4
        Me.TabConto.Text = "Descrizioni Conti"
        Me.TabConto.UseVisualStyleBackColor = True
        '
        'dgrContoLivello6
        '
        Me.dgrContoLivello6.AllowAddNew = True
        Me.dgrContoLivello6.AllowFilter = False
        Me.dgrContoLivello6.AlternatingRows = True
        Me.dgrContoLivello6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrContoLivello6.Caption = "Descrizioni conti al sesto livello"
        Me.dgrContoLivello6.ContextMenuStrip = Me.ContextMenuStrip9
        Me.dgrContoLivello6.DataSource = Me.bsContoLivello6
        Me.dgrContoLivello6.FilterBar = True
        Me.dgrContoLivello6.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrContoLivello6.Images.Add(CType(resources.GetObject("dgrContoLivello6.Images"), System.Drawing.Image))
        Me.dgrContoLivello6.Location = New System.Drawing.Point(6, 277)
        Me.dgrContoLivello6.Name = "dgrContoLivello6"
        Me.dgrContoLivello6.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrContoLivello6.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrContoLivello6.PreviewInfo.ZoomFactor = 75.0R
        Me.dgrContoLivello6.PrintInfo.PageSettings = CType(resources.GetObject("dgrContoLivello6.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrContoLivello6.Size = New System.Drawing.Size(646, 103)
        Me.dgrContoLivello6.TabIndex = 2
        Me.dgrContoLivello6.Text = "C1TrueDBGrid1"
        Me.dgrContoLivello6.PropBag = resources.GetString("dgrContoLivello6.PropBag")
        '
        'ContextMenuStrip9
        '
        Me.ContextMenuStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CancellaToolStripMenuItem9})
        Me.ContextMenuStrip9.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip9.Size = New System.Drawing.Size(138, 26)
        '
        'CancellaToolStripMenuItem9
        '
        Me.CancellaToolStripMenuItem9.Image = CType(resources.GetObject("CancellaToolStripMenuItem9.Image"), System.Drawing.Image)
        Me.CancellaToolStripMenuItem9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CancellaToolStripMenuItem9.Name = "CancellaToolStripMenuItem9"
        Me.CancellaToolStripMenuItem9.Size = New System.Drawing.Size(137, 22)
        Me.CancellaToolStripMenuItem9.Text = "Cancella..."
        '
        'bsContoLivello6
        '
        Me.bsContoLivello6.DataMember = "ContoLivello6"
        Me.bsContoLivello6.DataSource = Me.dsContoLivello6
        '
        'dsContoLivello6
        '
        Me.dsContoLivello6.DataSetName = "dsContoLivello6"
        Me.dsContoLivello6.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgrContoLivello4
        '
        Me.dgrContoLivello4.AllowAddNew = True
        Me.dgrContoLivello4.AllowFilter = False
        Me.dgrContoLivello4.AlternatingRows = True
        Me.dgrContoLivello4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrContoLivello4.Caption = "Descrizioni conti al quarto livello"
        Me.dgrContoLivello4.ContextMenuStrip = Me.ContextMenuStrip8
        Me.dgrContoLivello4.DataSource = Me.bsContoLivello4
        Me.dgrContoLivello4.FilterBar = True
        Me.dgrContoLivello4.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrContoLivello4.Images.Add(CType(resources.GetObject("dgrContoLivello4.Images"), System.Drawing.Image))
        Me.dgrContoLivello4.Location = New System.Drawing.Point(6, 15)
        Me.dgrContoLivello4.Name = "dgrContoLivello4"
        Me.dgrContoLivello4.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrContoLivello4.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrContoLivello4.PreviewInfo.ZoomFactor = 75.0R
        Me.dgrContoLivello4.PrintInfo.PageSettings = CType(resources.GetObject("dgrContoLivello4.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrContoLivello4.Size = New System.Drawing.Size(646, 256)
        Me.dgrContoLivello4.TabIndex = 1
        Me.dgrContoLivello4.Text = "C1TrueDBGrid1"
        Me.dgrContoLivello4.PropBag = resources.GetString("dgrContoLivello4.PropBag")
        '
        'ContextMenuStrip8
        '
        Me.ContextMenuStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CancellaToolStripMenuItem8})
        Me.ContextMenuStrip8.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip8.Size = New System.Drawing.Size(138, 26)
        '
        'CancellaToolStripMenuItem8
        '
        Me.CancellaToolStripMenuItem8.Image = CType(resources.GetObject("CancellaToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.CancellaToolStripMenuItem8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CancellaToolStripMenuItem8.Name = "CancellaToolStripMenuItem8"
        Me.CancellaToolStripMenuItem8.Size = New System.Drawing.Size(137, 22)
        Me.CancellaToolStripMenuItem8.Text = "Cancella..."
        '
        'bsContoLivello4
        '
        Me.bsContoLivello4.DataMember = "ContoLivello4"
        Me.bsContoLivello4.DataSource = Me.dsContoLivello4
        '
        'dsContoLivello4
        '
        Me.dsContoLivello4.DataSetName = "dsContoLivello4"
        Me.dsContoLivello4.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabImpegni
        '
        Me.TabImpegni.Controls.Add(Me.dgrImpegni)
        Me.TabImpegni.Controls.Add(Me.TabContenitoreImpegni_LRS)
        Me.TabImpegni.Location = New System.Drawing.Point(4, 22)
        Me.TabImpegni.Name = "TabImpegni"
        Me.TabImpegni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabImpegni.Size = New System.Drawing.Size(668, 394)
        Me.TabImpegni.TabIndex = 1
        Me.TabImpegni.Text = "Gestione impegni"
        Me.TabImpegni.UseVisualStyleBackColor = True
        '
        'TabMandati
        '
        Me.TabMandati.Controls.Add(Me.TabContenitoreMandati_L)
        Me.TabMandati.Controls.Add(Me.dgrMandati)
        Me.TabMandati.Location = New System.Drawing.Point(4, 22)
        Me.TabMandati.Name = "TabMandati"
        Me.TabMandati.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMandati.Size = New System.Drawing.Size(668, 394)
        Me.TabMandati.TabIndex = 2
        Me.TabMandati.Text = "Gestione mandati"
        Me.TabMandati.UseVisualStyleBackColor = True
        '
        'TabContenitoreMandati_L
        '
        Me.TabContenitoreMandati_L.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabContenitoreMandati_L.Controls.Add(Me.TabLiquidazioniMandati)
        Me.TabContenitoreMandati_L.Controls.Add(Me.TabInventarioMandati)
        Me.TabContenitoreMandati_L.Location = New System.Drawing.Point(6, 149)
        Me.TabContenitoreMandati_L.Name = "TabContenitoreMandati_L"
        Me.TabContenitoreMandati_L.SelectedIndex = 0
        Me.TabContenitoreMandati_L.Size = New System.Drawing.Size(662, 226)
        Me.TabContenitoreMandati_L.TabIndex = 1
        '
        'TabLiquidazioniMandati
        '
        Me.TabLiquidazioniMandati.Controls.Add(Me.nudLiquidazioniMandatiAnnoEsercizio)
        Me.TabLiquidazioniMandati.Controls.Add(Me.chkLiquidazioniMandati_Tutte)
        Me.TabLiquidazioniMandati.Controls.Add(Me.dgrLiquidazioniMandati)
        Me.TabLiquidazioniMandati.Location = New System.Drawing.Point(4, 22)
        Me.TabLiquidazioniMandati.Name = "TabLiquidazioniMandati"
        Me.TabLiquidazioniMandati.Padding = New System.Windows.Forms.Padding(3)
        Me.TabLiquidazioniMandati.Size = New System.Drawing.Size(654, 200)
        Me.TabLiquidazioniMandati.TabIndex = 0
        Me.TabLiquidazioniMandati.Text = "Liquidazioni"
        Me.TabLiquidazioniMandati.UseVisualStyleBackColor = True
        '
        'nudLiquidazioniMandatiAnnoEsercizio
        '
        Me.nudLiquidazioniMandatiAnnoEsercizio.Location = New System.Drawing.Point(159, 5)
        Me.nudLiquidazioniMandatiAnnoEsercizio.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.nudLiquidazioniMandatiAnnoEsercizio.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.nudLiquidazioniMandatiAnnoEsercizio.Name = "nudLiquidazioniMandatiAnnoEsercizio"
        Me.nudLiquidazioniMandatiAnnoEsercizio.Size = New System.Drawing.Size(56, 20)
        Me.nudLiquidazioniMandatiAnnoEsercizio.TabIndex = 1
        Me.nudLiquidazioniMandatiAnnoEsercizio.Value = New Decimal(New Integer() {2006, 0, 0, 0})
        Me.nudLiquidazioniMandatiAnnoEsercizio.Visible = False
        '
        'chkLiquidazioniMandati_Tutte
        '
        Me.chkLiquidazioniMandati_Tutte.AutoSize = True
        Me.chkLiquidazioniMandati_Tutte.Location = New System.Drawing.Point(6, 6)
        Me.chkLiquidazioniMandati_Tutte.Name = "chkLiquidazioniMandati_Tutte"
        Me.chkLiquidazioniMandati_Tutte.Size = New System.Drawing.Size(147, 17)
        Me.chkLiquidazioniMandati_Tutte.TabIndex = 0
        Me.chkLiquidazioniMandati_Tutte.Text = "Mostra tutte le liquidazioni"
        Me.chkLiquidazioniMandati_Tutte.UseVisualStyleBackColor = True
        '
        'dgrLiquidazioniMandati
        '
        Me.dgrLiquidazioniMandati.AllowFilter = False
        Me.dgrLiquidazioniMandati.AllowUpdate = False
        Me.dgrLiquidazioniMandati.AlternatingRows = True
        Me.dgrLiquidazioniMandati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrLiquidazioniMandati.ColumnFooters = True
        Me.dgrLiquidazioniMandati.ContextMenuStrip = Me.ContextMenuStrip6
        Me.dgrLiquidazioniMandati.DataSource = Me.bsLiquidazioneMandati
        Me.dgrLiquidazioniMandati.FilterBar = True
        Me.dgrLiquidazioniMandati.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrLiquidazioniMandati.Images.Add(CType(resources.GetObject("dgrLiquidazioniMandati.Images"), System.Drawing.Image))
        Me.dgrLiquidazioniMandati.Location = New System.Drawing.Point(6, 29)
        Me.dgrLiquidazioniMandati.Name = "dgrLiquidazioniMandati"
        Me.dgrLiquidazioniMandati.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrLiquidazioniMandati.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrLiquidazioniMandati.PreviewInfo.ZoomFactor = 75.0R
        Me.dgrLiquidazioniMandati.PrintInfo.PageSettings = CType(resources.GetObject("dgrLiquidazioniMandati.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrLiquidazioniMandati.Size = New System.Drawing.Size(642, 165)
        Me.dgrLiquidazioniMandati.TabIndex = 2
        Me.dgrLiquidazioniMandati.Text = "C1TrueDBGrid1"
        Me.dgrLiquidazioniMandati.PropBag = resources.GetString("dgrLiquidazioniMandati.PropBag")
        '
        'ContextMenuStrip6
        '
        Me.ContextMenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StampaElencoToolStripMenuItem6})
        Me.ContextMenuStrip6.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip6.Size = New System.Drawing.Size(168, 26)
        '
        'StampaElencoToolStripMenuItem6
        '
        Me.StampaElencoToolStripMenuItem6.Image = CType(resources.GetObject("StampaElencoToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.StampaElencoToolStripMenuItem6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaElencoToolStripMenuItem6.Name = "StampaElencoToolStripMenuItem6"
        Me.StampaElencoToolStripMenuItem6.Size = New System.Drawing.Size(167, 22)
        Me.StampaElencoToolStripMenuItem6.Text = "Stampa elenco..."
        '
        'bsLiquidazioneMandati
        '
        Me.bsLiquidazioneMandati.DataMember = "Liquidazione"
        Me.bsLiquidazioneMandati.DataSource = Me.dsLiquidazioneMandati
        '
        'dsLiquidazioneMandati
        '
        Me.dsLiquidazioneMandati.DataSetName = "dsLiquidazione"
        Me.dsLiquidazioneMandati.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabInventarioMandati
        '
        Me.TabInventarioMandati.Controls.Add(Me.nudInventarioMandatiAnnoEsercizio)
        Me.TabInventarioMandati.Controls.Add(Me.chkInventarioMandati_Tutto)
        Me.TabInventarioMandati.Controls.Add(Me.dgrInventarioMandati)
        Me.TabInventarioMandati.Location = New System.Drawing.Point(4, 22)
        Me.TabInventarioMandati.Name = "TabInventarioMandati"
        Me.TabInventarioMandati.Size = New System.Drawing.Size(654, 200)
        Me.TabInventarioMandati.TabIndex = 1
        Me.TabInventarioMandati.Text = "Beni acquistati"
        Me.TabInventarioMandati.UseVisualStyleBackColor = True
        '
        'nudInventarioMandatiAnnoEsercizio
        '
        Me.nudInventarioMandatiAnnoEsercizio.Location = New System.Drawing.Point(166, 5)
        Me.nudInventarioMandatiAnnoEsercizio.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.nudInventarioMandatiAnnoEsercizio.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.nudInventarioMandatiAnnoEsercizio.Name = "nudInventarioMandatiAnnoEsercizio"
        Me.nudInventarioMandatiAnnoEsercizio.Size = New System.Drawing.Size(56, 20)
        Me.nudInventarioMandatiAnnoEsercizio.TabIndex = 1
        Me.nudInventarioMandatiAnnoEsercizio.Value = New Decimal(New Integer() {2006, 0, 0, 0})
        Me.nudInventarioMandatiAnnoEsercizio.Visible = False
        '
        'chkInventarioMandati_Tutto
        '
        Me.chkInventarioMandati_Tutto.AutoSize = True
        Me.chkInventarioMandati_Tutto.Location = New System.Drawing.Point(6, 6)
        Me.chkInventarioMandati_Tutto.Name = "chkInventarioMandati_Tutto"
        Me.chkInventarioMandati_Tutto.Size = New System.Drawing.Size(154, 17)
        Me.chkInventarioMandati_Tutto.TabIndex = 0
        Me.chkInventarioMandati_Tutto.Text = "Mostra tutti i beni acquistati"
        Me.chkInventarioMandati_Tutto.UseVisualStyleBackColor = True
        '
        'dgrInventarioMandati
        '
        Me.dgrInventarioMandati.AllowFilter = False
        Me.dgrInventarioMandati.AllowUpdate = False
        Me.dgrInventarioMandati.AlternatingRows = True
        Me.dgrInventarioMandati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrInventarioMandati.ColumnFooters = True
        Me.dgrInventarioMandati.ContextMenuStrip = Me.ContextMenuStrip7
        Me.dgrInventarioMandati.DataSource = Me.bsInventarioMandati
        Me.dgrInventarioMandati.FilterBar = True
        Me.dgrInventarioMandati.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrInventarioMandati.Images.Add(CType(resources.GetObject("dgrInventarioMandati.Images"), System.Drawing.Image))
        Me.dgrInventarioMandati.Location = New System.Drawing.Point(6, 29)
        Me.dgrInventarioMandati.Name = "dgrInventarioMandati"
        Me.dgrInventarioMandati.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrInventarioMandati.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrInventarioMandati.PreviewInfo.ZoomFactor = 75.0R
        Me.dgrInventarioMandati.PrintInfo.PageSettings = CType(resources.GetObject("dgrInventarioMandati.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrInventarioMandati.Size = New System.Drawing.Size(642, 165)
        Me.dgrInventarioMandati.TabIndex = 2
        Me.dgrInventarioMandati.Text = "C1TrueDBGrid1"
        Me.dgrInventarioMandati.PropBag = resources.GetString("dgrInventarioMandati.PropBag")
        '
        'ContextMenuStrip7
        '
        Me.ContextMenuStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpostaUbicazioneBeneToolStripMenuItem7, Me.ImpostaCodbeneToolStripMenuItem, Me.ImpostaEsercizioToolStripMenuItem, Me.ImpostaValoreBeneToolStripMenuItem7, Me.ImpostaScaricoBeneToolStripMenuItem7, Me.ImpostaNoteToolStripMenuItem, Me.ImportaUbicazioniToolStripMenuItem, Me.ToolStripSeparator6, Me.StampaElencoToolStripMenuItem7})
        Me.ContextMenuStrip7.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip7.Size = New System.Drawing.Size(217, 186)
        '
        'ImpostaUbicazioneBeneToolStripMenuItem7
        '
        Me.ImpostaUbicazioneBeneToolStripMenuItem7.Name = "ImpostaUbicazioneBeneToolStripMenuItem7"
        Me.ImpostaUbicazioneBeneToolStripMenuItem7.Size = New System.Drawing.Size(216, 22)
        Me.ImpostaUbicazioneBeneToolStripMenuItem7.Text = "Imposta ubicazione bene..."
        '
        'ImpostaCodbeneToolStripMenuItem
        '
        Me.ImpostaCodbeneToolStripMenuItem.Name = "ImpostaCodbeneToolStripMenuItem"
        Me.ImpostaCodbeneToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ImpostaCodbeneToolStripMenuItem.Text = "Imposta Cod.bene..."
        '
        'ImpostaEsercizioToolStripMenuItem
        '
        Me.ImpostaEsercizioToolStripMenuItem.Name = "ImpostaEsercizioToolStripMenuItem"
        Me.ImpostaEsercizioToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ImpostaEsercizioToolStripMenuItem.Text = "Imposta Esercizio..."
        '
        'ImpostaValoreBeneToolStripMenuItem7
        '
        Me.ImpostaValoreBeneToolStripMenuItem7.Name = "ImpostaValoreBeneToolStripMenuItem7"
        Me.ImpostaValoreBeneToolStripMenuItem7.Size = New System.Drawing.Size(216, 22)
        Me.ImpostaValoreBeneToolStripMenuItem7.Text = "Imposta valore bene..."
        '
        'ImpostaScaricoBeneToolStripMenuItem7
        '
        Me.ImpostaScaricoBeneToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpostaScaricoBeneScaricoSIToolStripMenuItem7, Me.ImpostaScaricoBeneScaricoNOToolStripMenuItem7})
        Me.ImpostaScaricoBeneToolStripMenuItem7.Name = "ImpostaScaricoBeneToolStripMenuItem7"
        Me.ImpostaScaricoBeneToolStripMenuItem7.Size = New System.Drawing.Size(216, 22)
        Me.ImpostaScaricoBeneToolStripMenuItem7.Text = "Imposta scarico bene"
        '
        'ImpostaScaricoBeneScaricoSIToolStripMenuItem7
        '
        Me.ImpostaScaricoBeneScaricoSIToolStripMenuItem7.Name = "ImpostaScaricoBeneScaricoSIToolStripMenuItem7"
        Me.ImpostaScaricoBeneScaricoSIToolStripMenuItem7.Size = New System.Drawing.Size(137, 22)
        Me.ImpostaScaricoBeneScaricoSIToolStripMenuItem7.Text = "Scarico SI"
        '
        'ImpostaScaricoBeneScaricoNOToolStripMenuItem7
        '
        Me.ImpostaScaricoBeneScaricoNOToolStripMenuItem7.Name = "ImpostaScaricoBeneScaricoNOToolStripMenuItem7"
        Me.ImpostaScaricoBeneScaricoNOToolStripMenuItem7.Size = New System.Drawing.Size(137, 22)
        Me.ImpostaScaricoBeneScaricoNOToolStripMenuItem7.Text = "Scarico NO"
        '
        'ImpostaNoteToolStripMenuItem
        '
        Me.ImpostaNoteToolStripMenuItem.Name = "ImpostaNoteToolStripMenuItem"
        Me.ImpostaNoteToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ImpostaNoteToolStripMenuItem.Text = "Imposta Note..."
        '
        'ImportaUbicazioniToolStripMenuItem
        '
        Me.ImportaUbicazioniToolStripMenuItem.Name = "ImportaUbicazioniToolStripMenuItem"
        Me.ImportaUbicazioniToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ImportaUbicazioniToolStripMenuItem.Text = "Importa ubicazioni"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(213, 6)
        '
        'StampaElencoToolStripMenuItem7
        '
        Me.StampaElencoToolStripMenuItem7.Image = CType(resources.GetObject("StampaElencoToolStripMenuItem7.Image"), System.Drawing.Image)
        Me.StampaElencoToolStripMenuItem7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaElencoToolStripMenuItem7.Name = "StampaElencoToolStripMenuItem7"
        Me.StampaElencoToolStripMenuItem7.Size = New System.Drawing.Size(216, 22)
        Me.StampaElencoToolStripMenuItem7.Text = "Stampa elenco..."
        '
        'bsInventarioMandati
        '
        Me.bsInventarioMandati.DataMember = "Inventario"
        Me.bsInventarioMandati.DataSource = Me.dsInventarioMandati
        '
        'dsInventarioMandati
        '
        Me.dsInventarioMandati.DataSetName = "dsInventario"
        Me.dsInventarioMandati.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgrMandati
        '
        Me.dgrMandati.AllowFilter = False
        Me.dgrMandati.AllowUpdate = False
        Me.dgrMandati.AlternatingRows = True
        Me.dgrMandati.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgrMandati.Caption = "Elenco mandati"
        Me.dgrMandati.ColumnFooters = True
        Me.dgrMandati.ContextMenuStrip = Me.ContextMenuStrip5
        Me.dgrMandati.DataSource = Me.bsMandato
        Me.dgrMandati.FilterBar = True
        Me.dgrMandati.GroupByCaption = "Drag a column header here to group by that column"
        Me.dgrMandati.Images.Add(CType(resources.GetObject("dgrMandati.Images"), System.Drawing.Image))
        Me.dgrMandati.Location = New System.Drawing.Point(6, 15)
        Me.dgrMandati.Name = "dgrMandati"
        Me.dgrMandati.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.dgrMandati.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.dgrMandati.PreviewInfo.ZoomFactor = 75.0R
        Me.dgrMandati.PrintInfo.PageSettings = CType(resources.GetObject("dgrMandati.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.dgrMandati.Size = New System.Drawing.Size(656, 128)
        Me.dgrMandati.TabIndex = 0
        Me.dgrMandati.Text = "C1TrueDBGrid1"
        Me.dgrMandati.PropBag = resources.GetString("dgrMandati.PropBag")
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StampaElencoToolStripMenuItem5, Me.ToolStripSeparator5, Me.AggiornaGrigliaToolStripMenuItem5})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(172, 54)
        '
        'StampaElencoToolStripMenuItem5
        '
        Me.StampaElencoToolStripMenuItem5.Image = CType(resources.GetObject("StampaElencoToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.StampaElencoToolStripMenuItem5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaElencoToolStripMenuItem5.Name = "StampaElencoToolStripMenuItem5"
        Me.StampaElencoToolStripMenuItem5.Size = New System.Drawing.Size(171, 22)
        Me.StampaElencoToolStripMenuItem5.Text = "Stampa elenco..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(168, 6)
        '
        'AggiornaGrigliaToolStripMenuItem5
        '
        Me.AggiornaGrigliaToolStripMenuItem5.Image = CType(resources.GetObject("AggiornaGrigliaToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.AggiornaGrigliaToolStripMenuItem5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AggiornaGrigliaToolStripMenuItem5.Name = "AggiornaGrigliaToolStripMenuItem5"
        Me.AggiornaGrigliaToolStripMenuItem5.Size = New System.Drawing.Size(171, 22)
        Me.AggiornaGrigliaToolStripMenuItem5.Text = "Aggiorna griglia..."
        '
        'bsMandato
        '
        Me.bsMandato.DataMember = "Mandato"
        Me.bsMandato.DataSource = Me.dsMandato
        '
        'dsMandato
        '
        Me.dsMandato.DataSetName = "dsMandato"
        Me.dsMandato.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabGrafici
        '
        Me.TabGrafici.Controls.Add(Me.GroupBox3)
        Me.TabGrafici.Controls.Add(Me.GroupBox1)
        Me.TabGrafici.Controls.Add(Me.btnCopia)
        Me.TabGrafici.Controls.Add(Me.btnGraficoStampa)
        Me.TabGrafici.Controls.Add(Me.C1Chart1)
        Me.TabGrafici.Location = New System.Drawing.Point(4, 22)
        Me.TabGrafici.Name = "TabGrafici"
        Me.TabGrafici.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGrafici.Size = New System.Drawing.Size(668, 394)
        Me.TabGrafici.TabIndex = 3
        Me.TabGrafici.Text = "Grafici"
        Me.TabGrafici.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.btnGraficoTorta_CategoriaImpegno)
        Me.GroupBox3.Controls.Add(Me.btnGraficoTorta_SingoloImpegno)
        Me.GroupBox3.Location = New System.Drawing.Point(558, 113)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(104, 101)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Grafico a torta"
        '
        'btnGraficoTorta_CategoriaImpegno
        '
        Me.btnGraficoTorta_CategoriaImpegno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGraficoTorta_CategoriaImpegno.Location = New System.Drawing.Point(7, 59)
        Me.btnGraficoTorta_CategoriaImpegno.Name = "btnGraficoTorta_CategoriaImpegno"
        Me.btnGraficoTorta_CategoriaImpegno.Size = New System.Drawing.Size(92, 34)
        Me.btnGraficoTorta_CategoriaImpegno.TabIndex = 1
        Me.btnGraficoTorta_CategoriaImpegno.Text = "Categoria impegno"
        Me.btnGraficoTorta_CategoriaImpegno.UseVisualStyleBackColor = True
        '
        'btnGraficoTorta_SingoloImpegno
        '
        Me.btnGraficoTorta_SingoloImpegno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGraficoTorta_SingoloImpegno.Location = New System.Drawing.Point(7, 19)
        Me.btnGraficoTorta_SingoloImpegno.Name = "btnGraficoTorta_SingoloImpegno"
        Me.btnGraficoTorta_SingoloImpegno.Size = New System.Drawing.Size(92, 34)
        Me.btnGraficoTorta_SingoloImpegno.TabIndex = 0
        Me.btnGraficoTorta_SingoloImpegno.Text = "Singolo impegno"
        Me.btnGraficoTorta_SingoloImpegno.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnGraficoBarre_CategoriaImpegno)
        Me.GroupBox1.Controls.Add(Me.btnGraficoBarre_SingoloImpegno)
        Me.GroupBox1.Location = New System.Drawing.Point(559, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(104, 101)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grafico a barre"
        '
        'btnGraficoBarre_CategoriaImpegno
        '
        Me.btnGraficoBarre_CategoriaImpegno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGraficoBarre_CategoriaImpegno.Location = New System.Drawing.Point(6, 59)
        Me.btnGraficoBarre_CategoriaImpegno.Name = "btnGraficoBarre_CategoriaImpegno"
        Me.btnGraficoBarre_CategoriaImpegno.Size = New System.Drawing.Size(92, 34)
        Me.btnGraficoBarre_CategoriaImpegno.TabIndex = 1
        Me.btnGraficoBarre_CategoriaImpegno.Text = "Categoria impegno"
        Me.btnGraficoBarre_CategoriaImpegno.UseVisualStyleBackColor = True
        '
        'btnGraficoBarre_SingoloImpegno
        '
        Me.btnGraficoBarre_SingoloImpegno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGraficoBarre_SingoloImpegno.Location = New System.Drawing.Point(6, 19)
        Me.btnGraficoBarre_SingoloImpegno.Name = "btnGraficoBarre_SingoloImpegno"
        Me.btnGraficoBarre_SingoloImpegno.Size = New System.Drawing.Size(92, 34)
        Me.btnGraficoBarre_SingoloImpegno.TabIndex = 0
        Me.btnGraficoBarre_SingoloImpegno.Text = "Singolo impegno"
        Me.btnGraficoBarre_SingoloImpegno.UseVisualStyleBackColor = True
        '
        'btnCopia
        '
        Me.btnCopia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopia.Location = New System.Drawing.Point(559, 348)
        Me.btnCopia.Name = "btnCopia"
        Me.btnCopia.Size = New System.Drawing.Size(99, 34)
        Me.btnCopia.TabIndex = 4
        Me.btnCopia.Text = "Copia"
        Me.btnCopia.UseVisualStyleBackColor = True
        '
        'btnGraficoStampa
        '
        Me.btnGraficoStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGraficoStampa.Location = New System.Drawing.Point(559, 308)
        Me.btnGraficoStampa.Name = "btnGraficoStampa"
        Me.btnGraficoStampa.Size = New System.Drawing.Size(99, 34)
        Me.btnGraficoStampa.TabIndex = 3
        Me.btnGraficoStampa.Text = "Stampa"
        Me.btnGraficoStampa.UseVisualStyleBackColor = True
        '
        'C1Chart1
        '
        Me.C1Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1Chart1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1Chart1.Interaction.Enabled = True
        Me.C1Chart1.Location = New System.Drawing.Point(6, 6)
        Me.C1Chart1.Name = "C1Chart1"
        Me.C1Chart1.PropBag = resources.GetString("C1Chart1.PropBag")
        Me.C1Chart1.Size = New System.Drawing.Size(546, 376)
        Me.C1Chart1.TabIndex = 0
        Me.C1Chart1.ToolTip.Enabled = True
        '
        'btnGeneraRiepilogoExcelBilancioPreventivo
        '
        Me.btnGeneraRiepilogoExcelBilancioPreventivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGeneraRiepilogoExcelBilancioPreventivo.Location = New System.Drawing.Point(82, 463)
        Me.btnGeneraRiepilogoExcelBilancioPreventivo.Name = "btnGeneraRiepilogoExcelBilancioPreventivo"
        Me.btnGeneraRiepilogoExcelBilancioPreventivo.Size = New System.Drawing.Size(110, 30)
        Me.btnGeneraRiepilogoExcelBilancioPreventivo.TabIndex = 5
        Me.btnGeneraRiepilogoExcelBilancioPreventivo.Text = "Bilancio Preventivo"
        Me.btnGeneraRiepilogoExcelBilancioPreventivo.UseVisualStyleBackColor = True
        '
        'btnGeneraRiepilogoExcelBilancioConsuntivo
        '
        Me.btnGeneraRiepilogoExcelBilancioConsuntivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGeneraRiepilogoExcelBilancioConsuntivo.Location = New System.Drawing.Point(198, 463)
        Me.btnGeneraRiepilogoExcelBilancioConsuntivo.Name = "btnGeneraRiepilogoExcelBilancioConsuntivo"
        Me.btnGeneraRiepilogoExcelBilancioConsuntivo.Size = New System.Drawing.Size(110, 30)
        Me.btnGeneraRiepilogoExcelBilancioConsuntivo.TabIndex = 6
        Me.btnGeneraRiepilogoExcelBilancioConsuntivo.Text = "Bilancio Consuntivo"
        Me.btnGeneraRiepilogoExcelBilancioConsuntivo.UseVisualStyleBackColor = True
        '
        'btnGeneraRiepilogoExcelBilancioPreventivoCO
        '
        Me.btnGeneraRiepilogoExcelBilancioPreventivoCO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGeneraRiepilogoExcelBilancioPreventivoCO.Location = New System.Drawing.Point(314, 463)
        Me.btnGeneraRiepilogoExcelBilancioPreventivoCO.Name = "btnGeneraRiepilogoExcelBilancioPreventivoCO"
        Me.btnGeneraRiepilogoExcelBilancioPreventivoCO.Size = New System.Drawing.Size(110, 30)
        Me.btnGeneraRiepilogoExcelBilancioPreventivoCO.TabIndex = 7
        Me.btnGeneraRiepilogoExcelBilancioPreventivoCO.Text = "Bilancio Prev. CO"
        Me.btnGeneraRiepilogoExcelBilancioPreventivoCO.UseVisualStyleBackColor = True
        '
        'btnGeneraRiepilogoExcelBilancioConsuntivoCO
        '
        Me.btnGeneraRiepilogoExcelBilancioConsuntivoCO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGeneraRiepilogoExcelBilancioConsuntivoCO.Location = New System.Drawing.Point(430, 463)
        Me.btnGeneraRiepilogoExcelBilancioConsuntivoCO.Name = "btnGeneraRiepilogoExcelBilancioConsuntivoCO"
        Me.btnGeneraRiepilogoExcelBilancioConsuntivoCO.Size = New System.Drawing.Size(110, 30)
        Me.btnGeneraRiepilogoExcelBilancioConsuntivoCO.TabIndex = 8
        Me.btnGeneraRiepilogoExcelBilancioConsuntivoCO.Text = "Bilancio Cons. CO"
        Me.btnGeneraRiepilogoExcelBilancioConsuntivoCO.UseVisualStyleBackColor = True
        '
        'FrmConto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(694, 518)
        Me.Controls.Add(Me.btnGeneraRiepilogoExcelBilancioPreventivoCO)
        Me.Controls.Add(Me.btnGeneraRiepilogoExcelBilancioConsuntivoCO)
        Me.Controls.Add(Me.TabContenitore1)
        Me.Controls.Add(Me.btnGeneraRiepilogoExcelConto8)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.editCentroSpesa_Denominazione)
        Me.Controls.Add(Me.editCentroSpesa_Numero)
        Me.Controls.Add(Me.lblCentroSpesa_Numero)
        Me.Controls.Add(Me.btnGeneraRiepilogoExcelBilancioPreventivo)
        Me.Controls.Add(Me.btnGeneraRiepilogoExcelBilancioConsuntivo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmConto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounting Analyzer.NET - Progetto e sviluppo Studio Esempio s.r.l. - 05.06." & _
            "2010"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgrImpegni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.bsImpegno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsImpegno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.dgrLiquidazioniImpegni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.bsLiquidazioneImpegni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsLiquidazioneImpegni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabContenitoreImpegni_LRS.ResumeLayout(False)
        Me.TabLiquidazioniImpegni.ResumeLayout(False)
        Me.TabLiquidazioniImpegni.PerformLayout()
        CType(Me.nudLiquidazioniImpegniAnnoEsercizio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRiaccertamenti.ResumeLayout(False)
        Me.TabRiaccertamenti.PerformLayout()
        CType(Me.dgrRiaccertamenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        CType(Me.bsRiaccertamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsRiaccertamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabStoricizzazioni.ResumeLayout(False)
        Me.TabStoricizzazioni.PerformLayout()
        CType(Me.dgrStoricizzazioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip4.ResumeLayout(False)
        CType(Me.bsStoricizzazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsStoricizzazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabContenitore1.ResumeLayout(False)
        Me.TabImportazione.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabConto.ResumeLayout(False)
        CType(Me.dgrContoLivello6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip9.ResumeLayout(False)
        CType(Me.bsContoLivello6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsContoLivello6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrContoLivello4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip8.ResumeLayout(False)
        CType(Me.bsContoLivello4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsContoLivello4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabImpegni.ResumeLayout(False)
        Me.TabMandati.ResumeLayout(False)
        Me.TabContenitoreMandati_L.ResumeLayout(False)
        Me.TabLiquidazioniMandati.ResumeLayout(False)
        Me.TabLiquidazioniMandati.PerformLayout()
        CType(Me.nudLiquidazioniMandatiAnnoEsercizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrLiquidazioniMandati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip6.ResumeLayout(False)
        CType(Me.bsLiquidazioneMandati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsLiquidazioneMandati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInventarioMandati.ResumeLayout(False)
        Me.TabInventarioMandati.PerformLayout()
        CType(Me.nudInventarioMandatiAnnoEsercizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrInventarioMandati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip7.ResumeLayout(False)
        CType(Me.bsInventarioMandati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsInventarioMandati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrMandati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip5.ResumeLayout(False)
        CType(Me.bsMandato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMandato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabGrafici.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
