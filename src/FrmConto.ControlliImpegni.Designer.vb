Partial Class FrmConto
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblCentroSpesa_Numero As System.Windows.Forms.Label
    Friend WithEvents editCentroSpesa_Numero As System.Windows.Forms.TextBox
    Friend WithEvents editCentroSpesa_Denominazione As System.Windows.Forms.TextBox
    Friend WithEvents dgrImpegni As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents bsImpegno As System.Windows.Forms.BindingSource
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SpesePerAttivitàIstituzionaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MissioniERimborsiSpeseDiTrasfertaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeseDiversePerAttivitàIstituzionaliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeseDiRappresentanzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IniziativeVarieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConferenzeEScambiCulturaliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrganizzazioneCongressiEConvegniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViaggiDiIstruzioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IniziativeCulturaliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcquisizioneDiBeniDiConsumoEServiziToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsulenzeEPrestazioniEsterneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaterialeDiConsumoLaboratoriEUfficiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpesePostaliESpedizioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrasportoEFacchinaggioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssicurazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PubblicazioniEStampeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoleggioFotocopiatriciEdAltreAttrezzatureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutenzioneEGestioneStruttureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutenzioneERiparazioniApparecchiatureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutenzioneRiparazioneEsercizioVeicoliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtenzeECanoniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TelefoniacollegamentiInformaticiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocazioniPassiveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocazioneImmobiliESpeseCondominialiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocazioneMezziDiTrasportoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CanoniLeasingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AltreSpeseCorrentiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
