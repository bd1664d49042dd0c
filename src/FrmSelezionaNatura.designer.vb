<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelezionaNatura
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelezionaNatura))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Missioni e rimborsi spese di trasferta")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Spese per attività istituzionale", New System.Windows.Forms.TreeNode() {TreeNode1})
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Spese di rappresentanza")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Iniziative varie")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Conferenze e scambi culturali")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Organizzazione congressi e convegni")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Viaggi di istruzione")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Iniziative culturali")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Spese diverse per attività istituzionale", New System.Windows.Forms.TreeNode() {TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7})
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Consulenze e prestazioni esterne")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Materiale di consumo laboratori e uffici")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Spese postali e spedizioni")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Trasporti e facchinaggio")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Assicurazioni")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pubblicazioni e stampe")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Noleggio fotocopiatrici ed altre attrezzature")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Acquisizione di beni di consumo e servizi", New System.Windows.Forms.TreeNode() {TreeNode10, TreeNode11, TreeNode12, TreeNode13, TreeNode14, TreeNode15, TreeNode16})
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Manutenzione e riparazioni apparecchiature")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Manutenzione, riparazione, esercizio veicoli")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Manutenzione e gestione strutture", New System.Windows.Forms.TreeNode() {TreeNode18, TreeNode19})
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Telefonia/collegamenti informatici")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Utenze e canoni", New System.Windows.Forms.TreeNode() {TreeNode21})
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Locazioni immobili e spese condominiali")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Locazione mezzi di trasporto")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Canoni leasing")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Locazioni passive", New System.Windows.Forms.TreeNode() {TreeNode23, TreeNode24, TreeNode25})
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Restituzioni e rimborsi")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Altre spese correnti", New System.Windows.Forms.TreeNode() {TreeNode27})
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Acquisto veicoli")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Acquisto mobili ed altri arredi")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Acquisto apparecchiature informatiche")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Acquisto apparecchiature tecnico-scientifiche")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Acquisto materiale bibliografico")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Acquisto altri beni mobili e software")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Restauro e conservaz. materiale bibliogr., artistico o museale")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Acquisto e manutenzione beni mobili", New System.Windows.Forms.TreeNode() {TreeNode29, TreeNode30, TreeNode31, TreeNode32, TreeNode33, TreeNode34, TreeNode35})
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Assegni di ricerca")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Borse di collaborazione studenti")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Borse di studio")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Compensi personale (art.66)")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("F.C.A.")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Manutenzione edilizia")
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Partite di giro")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Trasferimenti Azienda Policlinico")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Trasferimenti per attività commerciale di ricerca")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Versamenti I.V.A.")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Anticipazioni spese in contanti")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Formazione")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vigilanza")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Spese non classificabili in altre voci")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Codici personalizzati", New System.Windows.Forms.TreeNode() {TreeNode37, TreeNode38, TreeNode39, TreeNode40, TreeNode41, TreeNode42, TreeNode43, TreeNode44, TreeNode45, TreeNode46, TreeNode47, TreeNode48, TreeNode49, TreeNode50})
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSeleziona = New System.Windows.Forms.Button
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.tvNatura = New System.Windows.Forms.TreeView
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Magenta
        Me.ImageList1.Images.SetKeyName(0, "OK.bmp")
        Me.ImageList1.Images.SetKeyName(1, "BuilderDialog_delete.bmp")
        '
        'btnSeleziona
        '
        Me.btnSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleziona.ImageIndex = 0
        Me.btnSeleziona.ImageList = Me.ImageList1
        Me.btnSeleziona.Location = New System.Drawing.Point(12, 272)
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.Size = New System.Drawing.Size(89, 29)
        Me.btnSeleziona.TabIndex = 1
        Me.btnSeleziona.Text = "Seleziona"
        Me.btnSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleziona.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSeleziona.UseVisualStyleBackColor = True
        '
        'btnAnnulla
        '
        Me.btnAnnulla.ImageIndex = 1
        Me.btnAnnulla.ImageList = Me.ImageList1
        Me.btnAnnulla.Location = New System.Drawing.Point(314, 272)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(89, 29)
        Me.btnAnnulla.TabIndex = 2
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'tvNatura
        '
        Me.tvNatura.CheckBoxes = True
        Me.tvNatura.Location = New System.Drawing.Point(12, 12)
        Me.tvNatura.Name = "tvNatura"
        TreeNode1.Name = "Nodo8"
        TreeNode1.Tag = "A1"
        TreeNode1.Text = "Missioni e rimborsi spese di trasferta"
        TreeNode9.Name = "Nodo0"
        TreeNode9.Tag = "A1"
        TreeNode9.Text = "Spese per attività istituzionale"
        TreeNode2.Name = "Nodo9"
        TreeNode2.Tag = "B1"
        TreeNode2.Text = "Spese di rappresentanza"
        TreeNode3.Name = "Nodo10"
        TreeNode3.Tag = "B2"
        TreeNode3.Text = "Iniziative varie"
        TreeNode4.Name = "Nodo11"
        TreeNode4.Tag = "B3"
        TreeNode4.Text = "Conferenze e scambi culturali"
        TreeNode5.Name = "Nodo12"
        TreeNode5.Tag = "B4"
        TreeNode5.Text = "Organizzazione congressi e convegni"
        TreeNode6.Name = "Nodo13"
        TreeNode6.Tag = "B5"
        TreeNode6.Text = "Viaggi di istruzione"
        TreeNode7.Name = "Nodo14"
        TreeNode7.Tag = "B6"
        TreeNode7.Text = "Iniziative culturali"
        TreeNode8.Name = "Nodo1"
        TreeNode8.Tag = "B1;B2;B3;B4;B5;B6"
        TreeNode8.Text = "Spese diverse per attività istituzionale"
        TreeNode10.Name = "Nodo15"
        TreeNode10.Tag = "C1"
        TreeNode10.Text = "Consulenze e prestazioni esterne"
        TreeNode11.Name = "Nodo16"
        TreeNode11.Tag = "C2"
        TreeNode11.Text = "Materiale di consumo laboratori e uffici"
        TreeNode12.Name = "Nodo17"
        TreeNode12.Tag = "C3"
        TreeNode12.Text = "Spese postali e spedizioni"
        TreeNode13.Name = "Nodo18"
        TreeNode13.Tag = "C4"
        TreeNode13.Text = "Trasporti e facchinaggio"
        TreeNode14.Name = "Nodo19"
        TreeNode14.Tag = "C5"
        TreeNode14.Text = "Assicurazioni"
        TreeNode15.Name = "Nodo20"
        TreeNode15.Tag = "C6"
        TreeNode15.Text = "Pubblicazioni e stampe"
        TreeNode16.Name = "Nodo21"
        TreeNode16.Tag = "C7"
        TreeNode16.Text = "Noleggio fotocopiatrici ed altre attrezzature"
        TreeNode17.Name = "Nodo2"
        TreeNode17.Tag = "C1;C2;C3;C4;C5;C6;C7"
        TreeNode17.Text = "Acquisizione di beni di consumo e servizi"
        TreeNode18.Name = "Nodo22"
        TreeNode18.Tag = "D1"
        TreeNode18.Text = "Manutenzione e riparazioni apparecchiature"
        TreeNode19.Name = "Nodo23"
        TreeNode19.Tag = "D2"
        TreeNode19.Text = "Manutenzione, riparazione, esercizio veicoli"
        TreeNode20.Name = "Nodo3"
        TreeNode20.Tag = "D1;D2"
        TreeNode20.Text = "Manutenzione e gestione strutture"
        TreeNode21.Name = "Nodo24"
        TreeNode21.Tag = "E1"
        TreeNode21.Text = "Telefonia/collegamenti informatici"
        TreeNode22.Name = "Nodo4"
        TreeNode22.Tag = "E1"
        TreeNode22.Text = "Utenze e canoni"
        TreeNode23.Name = "Nodo25"
        TreeNode23.Tag = "F1"
        TreeNode23.Text = "Locazioni immobili e spese condominiali"
        TreeNode24.Name = "Nodo26"
        TreeNode24.Tag = "F2"
        TreeNode24.Text = "Locazione mezzi di trasporto"
        TreeNode25.Name = "Nodo27"
        TreeNode25.Tag = "F3"
        TreeNode25.Text = "Canoni leasing"
        TreeNode26.Name = "Nodo5"
        TreeNode26.Tag = "F1;F2;F3"
        TreeNode26.Text = "Locazioni passive"
        TreeNode27.Name = "Nodo28"
        TreeNode27.Tag = "G1"
        TreeNode27.Text = "Restituzioni e rimborsi"
        TreeNode28.Name = "Nodo6"
        TreeNode28.Tag = "G1"
        TreeNode28.Text = "Altre spese correnti"
        TreeNode29.Name = "Nodo29"
        TreeNode29.Tag = "H1"
        TreeNode29.Text = "Acquisto veicoli"
        TreeNode30.Name = "Nodo30"
        TreeNode30.Tag = "H2"
        TreeNode30.Text = "Acquisto mobili ed altri arredi"
        TreeNode31.Name = "Nodo31"
        TreeNode31.Tag = "H3"
        TreeNode31.Text = "Acquisto apparecchiature informatiche"
        TreeNode32.Name = "Nodo32"
        TreeNode32.Tag = "H4"
        TreeNode32.Text = "Acquisto apparecchiature tecnico-scientifiche"
        TreeNode33.Name = "Nodo33"
        TreeNode33.Tag = "H5"
        TreeNode33.Text = "Acquisto materiale bibliografico"
        TreeNode34.Name = "Nodo34"
        TreeNode34.Tag = "H6"
        TreeNode34.Text = "Acquisto altri beni mobili e software"
        TreeNode35.Name = "Nodo35"
        TreeNode35.Tag = "H7"
        TreeNode35.Text = "Restauro e conservaz. materiale bibliogr., artistico o museale"
        TreeNode36.Name = "Nodo7"
        TreeNode36.Tag = "H1;H2;H3;H4;H5;H6;H7"
        TreeNode36.Text = "Acquisto e manutenzione beni mobili"
        TreeNode37.Name = "Nodo1"
        TreeNode37.Tag = "Z1"
        TreeNode37.Text = "Assegni di ricerca"
        TreeNode38.Name = "Nodo2"
        TreeNode38.Tag = "Z2"
        TreeNode38.Text = "Borse di collaborazione studenti"
        TreeNode39.Name = "Nodo3"
        TreeNode39.Tag = "Z3"
        TreeNode39.Text = "Borse di studio"
        TreeNode40.Name = "Nodo4"
        TreeNode40.Tag = "Z4"
        TreeNode40.Text = "Compensi personale (art.66)"
        TreeNode41.Name = "Nodo5"
        TreeNode41.Tag = "Z5"
        TreeNode41.Text = "F.C.A."
        TreeNode42.Name = "Nodo6"
        TreeNode42.Tag = "Z6"
        TreeNode42.Text = "Manutenzione edilizia"
        TreeNode43.Name = "Nodo7"
        TreeNode43.Tag = "Z7"
        TreeNode43.Text = "Partite di giro"
        TreeNode44.Name = "Nodo8"
        TreeNode44.Tag = "Z8"
        TreeNode44.Text = "Trasferimenti Azienda Policlinico"
        TreeNode45.Name = "Nodo9"
        TreeNode45.Tag = "Z9"
        TreeNode45.Text = "Trasferimenti per attività commerciale di ricerca"
        TreeNode46.Name = "Nodo10"
        TreeNode46.Tag = "Z10"
        TreeNode46.Text = "Versamenti I.V.A."
        TreeNode47.Name = "Nodo11"
        TreeNode47.Tag = "Z11"
        TreeNode47.Text = "Anticipazioni spese in contanti"
        TreeNode48.Name = "Nodo12"
        TreeNode48.Tag = "Z12"
        TreeNode48.Text = "Formazione"
        TreeNode49.Name = "Nodo13"
        TreeNode49.Tag = "Z13"
        TreeNode49.Text = "Vigilanza"
        TreeNode50.Name = "Nodo99"
        TreeNode50.Tag = "Z99"
        TreeNode50.Text = "Spese non classificabili in altre voci"
        TreeNode51.Name = "Nodo0"
        TreeNode51.Tag = "Z1;Z2;Z3;Z4;Z5;Z6;Z7;Z8;Z9;Z10;Z11;Z12;Z13;Z99"
        TreeNode51.Text = "Codici personalizzati"
        Me.tvNatura.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode9, TreeNode8, TreeNode17, TreeNode20, TreeNode22, TreeNode26, TreeNode28, TreeNode36, TreeNode51})
        Me.tvNatura.Size = New System.Drawing.Size(389, 241)
        Me.tvNatura.TabIndex = 0
        '
        'FrmSelezionaNatura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(415, 313)
        Me.ControlBox = False
        Me.Controls.Add(Me.tvNatura)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnSeleziona)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmSelezionaNatura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona la natura"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnSeleziona As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents tvNatura As System.Windows.Forms.TreeView
End Class
