' Totals the money columns of the form's grids into their footers and handles the form's
' context-menu commands. Each footer routine walks the rows of its grid's first split and adds the
' named cells into Double running totals. It then writes each total as a currency string into the
' column footer, and the row count into the grid caption or the tab title. The menu handlers do
' little work of their own: they pass a fixed code, a grid plus title, or a value taken from a
' modal dialog to ImpostaNatura, StampaElenco, ImpostaUbicazione, ImpostaCodBene,
' ImpostaEsercizio, ImpostaValore, ImpostaScarico or ImpostaNote. The refresh command reloads the
' impegni and mandati datasets and resets the status bar.
Imports System.Data.SqlClient
Imports C1.C1Excel
Imports C1.Win.C1Input
Imports C1.Win.C1TrueDBGrid

Partial Public Class FrmConto
    Inherits System.Windows.Forms.Form

#Region "Dichiarazioni"


    ''' <summary>
    ''' Recomputes the footers of the impegni grid and its caption count. The footer values and the
    ''' caption count come from the same Splits(0).Rows.Count, so they describe the same set of
    ''' rows. With no rows the loop never runs, every footer shows a zero currency amount and the
    ''' caption reads "Totale individuati 0".
    ''' </summary>
    Private Sub dgrImpegni_FooterText()
        Dim conta As Integer = 0
        Dim TotOriginario As Double = 0
        Dim Totimp_impegno As Double = 0
        Dim TotLiquidato As Double = 0
        Dim TotVariazioni As Double = 0
        Dim TotDisponibilità As Double = 0
        Dim TotLiquidatoComp As Double = 0
        Dim TotResiduo_imp As Double = 0
        Dim TotLiquidatoComp_Res As Double = 0
        Dim TotDisponibilità_Res As Double = 0
        ' Rows are read by index through the grid's default indexer with a column caption, so each
        ' column name below must match a column the grid actually has.
        While conta < dgrImpegni.Splits(0).Rows.Count
            TotOriginario += dgrImpegni(conta, "imp_originario")
            Totimp_impegno += dgrImpegni(conta, "imp_impegno")
            TotLiquidato += dgrImpegni(conta, "TotLiquidato")
            TotVariazioni += dgrImpegni(conta, "TotVariazioni")
            TotDisponibilità += dgrImpegni(conta, "Disponibilità")
            ' The two competence columns are added only when "Comp. impegnato" is not the empty
            ' string, so a row with a blank competence amount adds nothing to either competence
            ' total, even if its "Comp. liquidato" cell holds a value.
            If dgrImpegni(conta, "Comp. impegnato") <> "" Then
                TotResiduo_imp += dgrImpegni(conta, "Comp. impegnato")
                TotLiquidatoComp += dgrImpegni(conta, "Comp. liquidato")
            End If
            ' Same rule for the residual pair: "Resid. impegnato" decides whether both residual
            ' cells of this row are added.
            If dgrImpegni(conta, "Resid. impegnato") <> "" Then
                TotDisponibilità_Res += dgrImpegni(conta, "Resid. impegnato")
                TotLiquidatoComp_Res += dgrImpegni(conta, "Resid. liquidato")
            End If


            conta += 1
        End While
        ' Format with "c" uses the current culture's currency format. For example, rows with
        ' imp_originario 100.5 and 200 give a footer of 300.5 written with that culture's currency
        ' symbol and decimals.
        dgrImpegni.Columns("imp_originario").FooterText = Format(TotOriginario, "c")
        dgrImpegni.Columns("imp_impegno").FooterText = Format(Totimp_impegno, "c")
        dgrImpegni.Columns("TotLiquidato").FooterText = Format(TotLiquidato, "c")
        dgrImpegni.Columns("TotVariazioni").FooterText = Format(TotVariazioni, "c")
        dgrImpegni.Columns("Disponibilità").FooterText = Format(TotDisponibilità, "c")
        ' The totals are matched to footers by these assignments, not by their variable names:
        ' TotResiduo_imp fills "Comp. impegnato" and TotDisponibilità_Res fills "Resid.
        ' impegnato". Keep this pairing in step with the accumulations above when changing either
        ' side.
        dgrImpegni.Columns("Comp. impegnato").FooterText = Format(TotResiduo_imp, "c")
        dgrImpegni.Columns("Comp. liquidato").FooterText = Format(TotLiquidatoComp, "c")
        dgrImpegni.Columns("Resid. impegnato").FooterText = Format(TotDisponibilità_Res, "c")
        dgrImpegni.Columns("Resid. liquidato").FooterText = Format(TotLiquidatoComp_Res, "c")
        ' The impegni count goes into the grid caption. The detail grids below write their counts
        ' into the text of their tab page instead.
        dgrImpegni.Caption = "Elenco impegni (Totale individuati " & dgrImpegni.Splits(0).Rows.Count.ToString & ")"
    End Sub
    ''' <summary>
    ''' Sums imp_liquidaz over every row of the liquidazioni grid under the impegni tab and shows
    ''' the count in that tab's title.
    ''' </summary>
    Private Sub dgrLiquidazioniImpegni_FooterText()
        Dim conta As Integer = 0
        Dim Totimp_liquidazione As Double = 0
        While conta < dgrLiquidazioniImpegni.Splits(0).Rows.Count
            Totimp_liquidazione += dgrLiquidazioniImpegni(conta, "imp_liquidaz")
            conta += 1
        End While
        dgrLiquidazioniImpegni.Columns("imp_liquidaz").FooterText = Format(Totimp_liquidazione, "c")
        TabLiquidazioniImpegni.Text = "Liquidazioni (Totale individuate " & dgrLiquidazioniImpegni.Splits(0).Rows.Count.ToString & ")"
    End Sub
    ''' <summary>
    ''' Same single-column total as the impegni liquidazioni, but for the liquidazioni grid linked
    ''' to mandati. Its result goes to TabLiquidazioniMandati.
    ''' </summary>
    Private Sub dgrLiquidazioniMandati_FooterText()
        Dim conta As Integer = 0
        Dim Totimp_liquidaz As Double = 0
        While conta < dgrLiquidazioniMandati.Splits(0).Rows.Count
            Totimp_liquidaz += dgrLiquidazioniMandati(conta, "imp_liquidaz")
            conta += 1
        End While
        dgrLiquidazioniMandati.Columns("imp_liquidaz").FooterText = Format(Totimp_liquidaz, "c")
        TabLiquidazioniMandati.Text = "Liquidazioni (Totale individuate " & dgrLiquidazioniMandati.Splits(0).Rows.Count.ToString & ")"
    End Sub
    ''' <summary>
    ''' Totals the purchase value of the inventory rows linked to mandati. An empty grid shows a
    ''' zero footer and "Totale individuati 0" on the tab.
    ''' </summary>
    Private Sub dgrInventarioMandati_FooterText()
        Dim conta As Integer = 0
        Dim Totvalore_acquisizione As Double = 0
        While conta < dgrInventarioMandati.Splits(0).Rows.Count
            Totvalore_acquisizione += dgrInventarioMandati(conta, "valore_acquisizione")
            conta += 1
        End While
        dgrInventarioMandati.Columns("valore_acquisizione").FooterText = Format(Totvalore_acquisizione, "c")
        TabInventarioMandati.Text = "Beni acquistati (Totale individuati " & dgrInventarioMandati.Splits(0).Rows.Count.ToString & ")"
    End Sub
    ''' <summary>
    ''' Recomputes the mandati grid footers: the mandate amount, the paid amount, expenses and eight
    ''' withholding columns, each with its own running total.
    ''' </summary>
    Private Sub dgrMandati_FooterText()
        Dim conta As Integer = 0
        Dim Totimp_mandato As Double = 0
        Dim Totimp_pagato As Double = 0
        Dim Totimp_spese As Double = 0
        Dim Totrit_irpef As Double = 0
        Dim Totrit_acc As Double = 0
        Dim Totrit_prev As Double = 0
        Dim Totrit_inpdap As Double = 0
        Dim Totrit_irap As Double = 0
        Dim Totrit_inps As Double = 0
        Dim Totrit_ant As Double = 0
        ' Every row adds all ten columns unconditionally, unlike the impegni routine, which skips
        ' blank competence and residual cells.
        While conta < dgrMandati.Splits(0).Rows.Count
            Totimp_mandato += dgrMandati(conta, "imp_mandato")
            Totimp_pagato += dgrMandati(conta, "imp_pagato")
            Totimp_spese += dgrMandati(conta, "imp_spese")
            Totrit_irpef += dgrMandati(conta, "rit_irpef")
            Totrit_acc += dgrMandati(conta, "rit_acc")
            Totrit_prev += dgrMandati(conta, "rit_prev")
            Totrit_inpdap += dgrMandati(conta, "rit_inpdap")
            Totrit_irap += dgrMandati(conta, "rit_irap")
            Totrit_inps += dgrMandati(conta, "rit_inps")
            Totrit_ant += dgrMandati(conta, "rit_ant")

            conta += 1
        End While
        ' Each footer is written from the total accumulated for the column of the same name,
        ' formatted as current-culture currency.
        dgrMandati.Columns("imp_mandato").FooterText = Format(Totimp_mandato, "c")
        dgrMandati.Columns("imp_pagato").FooterText = Format(Totimp_pagato, "c")
        dgrMandati.Columns("imp_spese").FooterText = Format(Totimp_spese, "c")
        dgrMandati.Columns("rit_irpef").FooterText = Format(Totrit_irpef, "c")
        dgrMandati.Columns("rit_acc").FooterText = Format(Totrit_acc, "c")
        dgrMandati.Columns("rit_prev").FooterText = Format(Totrit_prev, "c")
        dgrMandati.Columns("rit_inpdap").FooterText = Format(Totrit_inpdap, "c")
        dgrMandati.Columns("rit_irap").FooterText = Format(Totrit_irap, "c")
        dgrMandati.Columns("rit_inps").FooterText = Format(Totrit_inps, "c")
        dgrMandati.Columns("rit_ant").FooterText = Format(Totrit_ant, "c")
        ' The mandati count goes into the grid caption, as for impegni.
        dgrMandati.Caption = "Elenco mandati (Totale individuati " & dgrMandati.Splits(0).Rows.Count.ToString & ")"
    End Sub
    ''' <summary>
    ''' Sums imp_variaz over the riaccertamenti grid and puts the count in its tab title.
    ''' </summary>
    Private Sub dgrRiaccertamenti_FooterText()
        Dim conta As Integer = 0
        Dim Totimp_variaz As Double = 0
        While conta < dgrRiaccertamenti.Splits(0).Rows.Count
            Totimp_variaz += dgrRiaccertamenti(conta, "imp_variaz")
            conta += 1
        End While
        dgrRiaccertamenti.Columns("imp_variaz").FooterText = Format(Totimp_variaz, "c")
        TabRiaccertamenti.Text = "Riaccertamenti (Totale individuati " & dgrRiaccertamenti.Splits(0).Rows.Count.ToString & ")"
    End Sub
    ''' <summary>
    ''' Same computation over the storicizzazioni grid. It uses the same column name imp_variaz, but
    ''' its own grid and tab.
    ''' </summary>
    Private Sub dgrStoricizzazioni_FooterText()
        Dim conta As Integer = 0
        Dim Totimp_variaz As Double = 0
        While conta < dgrStoricizzazioni.Splits(0).Rows.Count
            Totimp_variaz += dgrStoricizzazioni(conta, "imp_variaz")
            conta += 1
        End While
        dgrStoricizzazioni.Columns("imp_variaz").FooterText = Format(Totimp_variaz, "c")
        TabStoricizzazioni.Text = "Storicizzazioni (Totale individuate " & dgrStoricizzazioni.Splits(0).Rows.Count.ToString & ")"
    End Sub
    ''' <summary>
    ''' Each of the menu handlers down to Z99 passes one fixed string code to ImpostaNatura. The
    ''' menu item chosen alone decides the code, and nothing else is read from the form here.
    ''' </summary>
    Private Sub MissioniERimborsiSpeseDiTrasfertaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MissioniERimborsiSpeseDiTrasfertaToolStripMenuItem.Click
        ImpostaNatura("A1")
    End Sub

    Private Sub SpeseDiRappresentanzaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeseDiRappresentanzaToolStripMenuItem.Click
        ImpostaNatura("B1")
    End Sub

    Private Sub IniziativeVarieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IniziativeVarieToolStripMenuItem.Click
        ImpostaNatura("B2")
    End Sub

    Private Sub ConferenzeEScambiCulturaliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConferenzeEScambiCulturaliToolStripMenuItem.Click
        ImpostaNatura("B3")
    End Sub

    Private Sub OrganizzazioneCongressiEConvegniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrganizzazioneCongressiEConvegniToolStripMenuItem.Click
        ImpostaNatura("B4")
    End Sub

    Private Sub ViaggiDiIstruzioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViaggiDiIstruzioneToolStripMenuItem.Click
        ImpostaNatura("B5")
    End Sub

    Private Sub IniziativeCulturaliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IniziativeCulturaliToolStripMenuItem.Click
        ImpostaNatura("B6")
    End Sub

    Private Sub ConsulenzeEPrestazioniEsterneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsulenzeEPrestazioniEsterneToolStripMenuItem.Click
        ImpostaNatura("C1")
    End Sub

    Private Sub MaterialeDiConsumoLaboratoriEUfficiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaterialeDiConsumoLaboratoriEUfficiToolStripMenuItem.Click
        ImpostaNatura("C2")
    End Sub

    Private Sub SpesePostaliESpedizioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpesePostaliESpedizioniToolStripMenuItem.Click
        ImpostaNatura("C3")
    End Sub

    Private Sub TrasportoEFacchinaggioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrasportoEFacchinaggioToolStripMenuItem.Click
        ImpostaNatura("C4")
    End Sub


    ''' <summary>
    ''' The codes are a letter followed by one or more digits, grouped by letter: A, B1 to B6, C1 to
    ''' C7, D, E, F, G, H1 to H7 and Z.
    ''' </summary>
    Private Sub AssicurazioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssicurazioniToolStripMenuItem.Click
        ImpostaNatura("C5")
    End Sub

    Private Sub PubblicazioniEStampeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PubblicazioniEStampeToolStripMenuItem.Click
        ImpostaNatura("C6")
    End Sub

    Private Sub NoleggioFotocopiatriciEdAltreAttrezzatureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoleggioFotocopiatriciEdAltreAttrezzatureToolStripMenuItem.Click
        ImpostaNatura("C7")
    End Sub

    Private Sub ManutenzioneERiparazioniApparecchiatureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManutenzioneERiparazioniApparecchiatureToolStripMenuItem.Click
        ImpostaNatura("D1")
    End Sub

    Private Sub ManutenzioneRiparazioneEsercizioVeicoliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManutenzioneRiparazioneEsercizioVeicoliToolStripMenuItem.Click
        ImpostaNatura("D2")
    End Sub

    Private Sub TelefoniacollegamentiInformaticiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TelefoniacollegamentiInformaticiToolStripMenuItem.Click
        ImpostaNatura("E1")
    End Sub

    Private Sub LocazioneImmobiliESpeseCondominialiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocazioneImmobiliESpeseCondominialiToolStripMenuItem.Click
        ImpostaNatura("F1")
    End Sub

    Private Sub LocazioneMezziDiTrasportoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocazioneMezziDiTrasportoToolStripMenuItem.Click
        ImpostaNatura("F2")
    End Sub

    Private Sub CanoniLeasingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CanoniLeasingToolStripMenuItem.Click
        ImpostaNatura("F3")
    End Sub

    Private Sub RestituzioneERimborsiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestituzioneERimborsiToolStripMenuItem.Click
        ImpostaNatura("G1")
    End Sub

    Private Sub AcquistoVeicoliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcquistoVeicoliToolStripMenuItem.Click
        ImpostaNatura("H1")
    End Sub

    Private Sub AcquistoMobiliEdAltriArrediToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcquistoMobiliEdAltriArrediToolStripMenuItem.Click
        ImpostaNatura("H2")
    End Sub

    Private Sub AcquistoApparecchiatureInformToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcquistoApparecchiatureInformToolStripMenuItem.Click
        ImpostaNatura("H3")
    End Sub

    Private Sub AcquistoApparecchiatureTecnicoscientificheToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcquistoApparecchiatureTecnicoscientificheToolStripMenuItem.Click
        ImpostaNatura("H4")
    End Sub

    Private Sub AcquistoMaterialeBibliograficoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcquistoMaterialeBibliograficoToolStripMenuItem.Click
        ImpostaNatura("H5")
    End Sub

    Private Sub AcquistoAltriBeniESoftwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcquistoAltriBeniESoftwareToolStripMenuItem.Click
        ImpostaNatura("H6")
    End Sub

    Private Sub RestauroEConservazMaterialeBibliogrArtisticoEMusealeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestauroEConservazMaterialeBibliogrArtisticoEMusealeToolStripMenuItem.Click
        ImpostaNatura("H7")
    End Sub

    Private Sub AssegniDiRicercToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssegniDiRicercToolStripMenuItem.Click
        ImpostaNatura("Z1")
    End Sub

    Private Sub BorseDiCollaborazioneStudentiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorseDiCollaborazioneStudentiToolStripMenuItem.Click
        ImpostaNatura("Z2")
    End Sub

    Private Sub BorseDiStudioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorseDiStudioToolStripMenuItem.Click
        ImpostaNatura("Z3")
    End Sub

    Private Sub CompensiPersonaleart66ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompensiPersonaleart66ToolStripMenuItem.Click
        ImpostaNatura("Z4")
    End Sub

    Private Sub FCAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCAToolStripMenuItem.Click
        ImpostaNatura("Z5")
    End Sub

    Private Sub ManutennzioneEdiliziaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManutennzioneEdiliziaToolStripMenuItem.Click
        ImpostaNatura("Z6")
    End Sub

    Private Sub PartiteDiGiroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartiteDiGiroToolStripMenuItem.Click
        ImpostaNatura("Z7")
    End Sub

    Private Sub TrasferimentiAziendaPoliclinicoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrasferimentiAziendaPoliclinicoToolStripMenuItem.Click
        ImpostaNatura("Z8")
    End Sub

    Private Sub TrasferimentiPerAttivitàCommercialeDiRicercaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrasferimentiPerAttivitàCommercialeDiRicercaToolStripMenuItem.Click
        ImpostaNatura("Z9")
    End Sub

    ''' <summary>
    ''' The codes are strings, so "Z10" follows "Z9" as a separate value, not as a number. Anything
    ''' that orders them as text puts "Z10" before "Z2".
    ''' </summary>
    Private Sub VersamentiIVAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersamentiIVAToolStripMenuItem.Click
        ImpostaNatura("Z10")
    End Sub

    Private Sub AnticipazioniSpeseInContantiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnticipazioniSpeseInContantiToolStripMenuItem.Click
        ImpostaNatura("Z11")
    End Sub

    Private Sub FormazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormazioneToolStripMenuItem.Click
        ImpostaNatura("Z12")
    End Sub

    Private Sub VigilanzaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VigilanzaToolStripMenuItem.Click
        ImpostaNatura("Z13")
    End Sub

    Private Sub SpeseNonClassificabiliInAltreVociToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeseNonClassificabiliInAltreVociToolStripMenuItem.Click
        ' Z99 is the highest code passed here and skips Z14 to Z98.
        ImpostaNatura("Z99")
    End Sub

    Private Sub AnnullaImpostazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnnullaImpostazioneToolStripMenuItem.Click
        ' The cancel item passes "<>" instead of a letter-and-digit code. How that value is
        ' treated is decided inside ImpostaNatura.
        ImpostaNatura("<>")
    End Sub

    ''' <summary>
    ''' Prints the impegni grid with a fixed title. StampaElenco receives the grid itself, so it
    ''' prints whatever rows the grid holds at that moment.
    ''' </summary>
    Private Sub StampaElencoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaElencoToolStripMenuItem.Click
        StampaElenco(dgrImpegni, "Elenco impegni")
    End Sub

    ''' <summary>
    ''' Handles two menu items with the same refresh sequence.
    ''' </summary>
    Private Sub AggiornaGrigliaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AggiornaGrigliaToolStripMenuItem.Click, AggiornaGrigliaToolStripMenuItem5.Click
        ToolStripStatusLabel2.Text = "Inizializzazione in corso..."
        ' DoEvents lets the status label repaint before the dataset loads, which run on the UI
        ' thread and would otherwise keep the old text on screen until they finish.
        Application.DoEvents()
        ' Impegni are loaded before mandati. Both calls finish before the status text is cleared
        ' and the progress bar is set back to zero.
        CaricaDataset_Impegni()
        CaricaDataset_Mandati()
        ToolStripStatusLabel2.Text = ""
        ToolStripStatusLabel3.Text = "Stato di avanzamento"
        ToolStripProgressBar1.Value = 0
        ' A second DoEvents makes the reset status label, caption and progress bar visible at
        ' once.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' When the "all" checkbox is ticked the title is generic. Otherwise the title names the
    ''' impegno of the row at dgrImpegni.Bookmark, the current row of the master grid.
    ''' </summary>
    Private Sub StampaElencoToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaElencoToolStripMenuItem2.Click
        If chkLiquidazioniImpegni_Tutte.Checked Then
            StampaElenco(dgrLiquidazioniImpegni, "Elenco liquidazioni")
        Else
            ' The impegno code is read from the cod_impegno column of the current row. If the user
            ' has moved the master grid, the title follows that new row.
            StampaElenco(dgrLiquidazioniImpegni, "Elenco liquidazioni - Impegno: " + dgrImpegni(dgrImpegni.Bookmark, "cod_impegno"))
        End If
    End Sub


    ''' <summary>
    ''' Same pattern as the liquidazioni print: the checkbox picks a generic title or one naming the
    ''' current impegno.
    ''' </summary>
    Private Sub StampaElencoToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaElencoToolStripMenuItem3.Click
        If chkRiaccertamenti_Tutti.Checked Then
            StampaElenco(dgrRiaccertamenti, "Elenco riaccertamenti")
        Else
            StampaElenco(dgrRiaccertamenti, "Elenco riaccertamenti - Impegno: " + dgrImpegni(dgrImpegni.Bookmark, "cod_impegno"))
        End If
    End Sub

    ''' <summary>
    ''' Storicizzazioni print: the title names the current impegno unless chkStoricizzazioni_Tutte
    ''' is ticked.
    ''' </summary>
    Private Sub StampaElencoToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaElencoToolStripMenuItem4.Click
        If chkStoricizzazioni_Tutte.Checked Then
            StampaElenco(dgrStoricizzazioni, "Elenco storicizzazioni")
        Else
            StampaElenco(dgrStoricizzazioni, "Elenco storicizzazioni - Impegno: " + dgrImpegni(dgrImpegni.Bookmark, "cod_impegno"))
        End If
    End Sub

    ''' <summary>
    ''' Prints the mandati grid with a fixed title.
    ''' </summary>
    Private Sub StampaElencoToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaElencoToolStripMenuItem5.Click
        StampaElenco(dgrMandati, "Elenco mandati")
    End Sub

    ''' <summary>
    ''' For liquidazioni linked to mandati, the title names the mandate from the cod_mandato column
    ''' of dgrMandati's current row unless chkLiquidazioniMandati_Tutte is ticked.
    ''' </summary>
    Private Sub StampaElencoToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaElencoToolStripMenuItem6.Click
        If chkLiquidazioniMandati_Tutte.Checked Then
            StampaElenco(dgrLiquidazioniMandati, "Elenco liquidazioni")
        Else
            StampaElenco(dgrLiquidazioniMandati, "Elenco liquidazioni - Mandato: " + dgrMandati(dgrMandati.Bookmark, "cod_mandato"))
        End If
    End Sub
    ''' <summary>
    ''' Shows the location dialog modally. Only an OK result passes the edited text to
    ''' ImpostaUbicazione; any other result leaves the data untouched.
    ''' </summary>
    Private Sub ImpostaUbicazioneBeneToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaUbicazioneBeneToolStripMenuItem7.Click
        Dim frmImpedit As New FrmImpostaUbicazione
        frmImpedit.ShowDialog()
        If frmImpedit.DialogResult = Windows.Forms.DialogResult.OK Then
            ImpostaUbicazione(frmImpedit.editUbicazione.Text)
        End If

    End Sub

    ''' <summary>
    ''' Reuses the generic value dialog and relabels it for the asset code. The field is set to
    ''' GeneralNumber format before ShowDialog so that it shows plain numbers rather than the
    ''' dialog's default format.
    ''' </summary>
    Private Sub ImpostaCodbeneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaCodbeneToolStripMenuItem.Click
        Dim frmImpedit As New FrmImpostaValore
        frmImpedit.Text = "Imposta Cod.bene"
        frmImpedit.lblValore.Text = "Cod.bene"
        frmImpedit.neditValore.FormatType = FormatTypeEnum.GeneralNumber
        frmImpedit.ShowDialog()
        If frmImpedit.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The numeric editor's Value is passed as it stands, and ImpostaCodBene is called only
            ' after an OK result.
            ImpostaCodBene(frmImpedit.neditValore.Value)
        End If
    End Sub

    ''' <summary>
    ''' Same dialog set up for the financial year, again in GeneralNumber format, and applied only
    ''' on OK.
    ''' </summary>
    Private Sub ImpostaEsercizioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaEsercizioToolStripMenuItem.Click
        Dim frmImpedit As New FrmImpostaValore
        frmImpedit.Text = "Imposta Esercizio"
        frmImpedit.lblValore.Text = "Esercizio"
        frmImpedit.neditValore.FormatType = FormatTypeEnum.GeneralNumber
        frmImpedit.ShowDialog()
        If frmImpedit.DialogResult = Windows.Forms.DialogResult.OK Then
            ImpostaEsercizio(frmImpedit.neditValore.Value)
        End If
    End Sub

    ''' <summary>
    ''' Asset value uses the value dialog with its own default caption, label and format, since none
    ''' are changed here. Its Value goes to ImpostaValore only on OK.
    ''' </summary>
    Private Sub ImpostaValoreBeneToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaValoreBeneToolStripMenuItem7.Click
        Dim frmImpedit As New FrmImpostaValore
        frmImpedit.ShowDialog()
        If frmImpedit.DialogResult = Windows.Forms.DialogResult.OK Then
            ImpostaValore(frmImpedit.neditValore.Value)
        End If
    End Sub

    ''' <summary>
    ''' Sets the write-off flag to "S". Its companion below sets "N"; no dialog is shown for either.
    ''' </summary>
    Private Sub ImpostaScaricoBeneScaricoSIToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaScaricoBeneScaricoSIToolStripMenuItem7.Click
        ImpostaScarico("S")
    End Sub

    Private Sub ImpostaScaricoBeneScaricoNOToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaScaricoBeneScaricoNOToolStripMenuItem7.Click
        ImpostaScarico("N")
    End Sub

    ''' <summary>
    ''' Reuses the location dialog for notes by changing its title and label. The text is still read
    ''' from editUbicazione and goes to ImpostaNote only on OK.
    ''' </summary>
    Private Sub ImpostaNoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostaNoteToolStripMenuItem.Click
        Dim frmImpedit As New FrmImpostaUbicazione
        frmImpedit.Text = "Imposta Note"
        frmImpedit.lblUbicazione.Text = "Note"
        frmImpedit.ShowDialog()
        If frmImpedit.DialogResult = Windows.Forms.DialogResult.OK Then
            ImpostaNote(frmImpedit.editUbicazione.Text)
        End If

    End Sub

    ''' <summary>
    ''' Prints the purchased assets. Unless chkInventarioMandati_Tutto is ticked, the title names
    ''' the mandate from dgrMandati's current row, since these assets are tied to mandati, not
    ''' impegni.
    ''' </summary>
    Private Sub StampaElencoToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaElencoToolStripMenuItem7.Click
        If chkInventarioMandati_Tutto.Checked Then
            StampaElenco(dgrInventarioMandati, "Elenco beni acquistati")
        Else
            StampaElenco(dgrInventarioMandati, "Elenco beni acquistati - Mandato: " + dgrMandati(dgrMandati.Bookmark, "cod_mandato"))
        End If
    End Sub


#End Region

End Class
