''' <summary>
''' Holds the program-wide constants, shared state and the column maps for spreadsheet imports
''' (Impegno, Liquidazione, Mandato, Riaccertamento, Storicizzazione, Inventario,
''' BilancioAssegnazione). Each map is a jagged String array whose rows are read through the aSchema
''' enum as field name, column letter and value type. A row with an empty letter is a field that has
''' no spreadsheet column. The C1XLS constants give zero-based column positions, not row indices
''' into the arrays. Because this is a Module, every member is shared, so there is one copy for the
''' whole program.
''' </summary>
Module ModVarGlobaliApp

    ''' <summary>
    ''' Declared Const, so it is fixed at compile time, while the Public fields further down are
    ''' plain variables that any code can reassign.
    ''' </summary>
    Public Const APP_NAME As String = "Conto8.NET"

    ''' <summary>
    ''' Kept as a one-character String rather than a Char, so it can be joined to or compared with
    ''' other strings without conversion.
    ''' </summary>
    Public Const CAR_OR As String = "|"
    ''' <summary>
    ''' Differs from CAR_OR, so text holding both markers can still tell them apart.
    ''' </summary>
    Public Const CAR_AND As String = "^"

    ''' <summary>
    ''' Equals NATURA_DELIM_SX &amp; NATURA_DELIM_DX with nothing between: "&lt;" &amp; "" &amp;
    ''' "&gt;" gives "&lt;&gt;". A value wrapped in the delimiters with empty content therefore
    ''' matches this marker. Changing either delimiter without changing this constant breaks that
    ''' match.
    ''' </summary>
    Public Const NATURA_NON_IDENTIFICATA As String = "<>"
    ''' <summary>
    ''' Left delimiter, used together with NATURA_DELIM_DX to wrap a value; for example "&lt;" &amp;
    ''' "X" &amp; "&gt;" gives "&lt;X&gt;".
    ''' </summary>
    Public Const NATURA_DELIM_SX As String = "<"
    ''' <summary>
    ''' Must stay in step with NATURA_NON_IDENTIFICATA, whose text is the two delimiters joined.
    ''' </summary>
    Public Const NATURA_DELIM_DX As String = ">"
    ''' <summary>
    ''' Follows the same rule as NATURA_NON_IDENTIFICATA: its text is UBICAZIONE_DELIM_SX followed
    ''' directly by UBICAZIONE_DELIM_DX.
    ''' </summary>
    Public Const UBICAZIONE_NON_IDENTIFICATA As String = "<>"
    ''' <summary>
    ''' Uses the same character as NATURA_DELIM_SX, so a "&lt;...&gt;" string on its own does not
    ''' show which of the two kinds it is.
    ''' </summary>
    Public Const UBICAZIONE_DELIM_SX As String = "<"
    ''' <summary>
    ''' Kept separate from NATURA_DELIM_DX so either can change on its own, provided
    ''' UBICAZIONE_NON_IDENTIFICATA changes with it.
    ''' </summary>
    Public Const UBICAZIONE_DELIM_DX As String = ">"

    ''' <summary>
    ''' A variable, not a Const, so it can be overwritten at run time, and every reader sees the
    ''' latest assignment.
    ''' </summary>
    Public sWebAzienda As String = "http://www.azienda.example"

    ''' <summary>
    ''' Shared reference that stays Nothing until some code assigns it; any member access before
    ''' then raises NullReferenceException.
    ''' </summary>
    Public oDataBase As DBDataSource

    ''' <summary>
    ''' As an Integer it reads 0 until assigned, so an unassigned value cannot be told apart from an
    ''' explicitly stored 0.
    ''' </summary>
    Public iIDUsers As Integer

    'contiene riferimento al RPT
    Public sCR_Riep_Inventario As String = "CR_RiepInventario.rpt"

    'ATTENZIONE: ATTENZIONE STOI DATI SERVONO PER CARICARE/CONTROLLARE/SCARICARE
    'I FILES IMPORTATI DA XLS
    Public Enum aSchema
        ''' <summary>
        ''' Index of the field name inside each schema row; for example,
        ''' aSchema_Impegno(3)(aSchema.Campo) is "cod_impegno".
        ''' </summary>
        Campo = 0
        ''' <summary>
        ''' Index of the column letter. For aSchema_Impegno(0) it is "", meaning IDNatura has no
        ''' source column.
        ''' </summary>
        Colonna = 1
        ''' <summary>
        ''' Index of the value type. The schemas use only "Numero", "Stringa" and "Data", so code
        ''' reading this slot needs to handle just those three texts.
        ''' </summary>
        TipoValore = 2
    End Enum

    'ATTENZIONE!!!!! SONO AGGIUNTE 4 COLONNE FINALI!!!!
    Public aSchema_Impegno As String()() = { _
    New String() {"IDNatura", "", "Numero"}, _
    New String() {"TotLiquidato", "", "Numero"}, _
    New String() {"TotVariazioni", "", "Numero"}, _
    New String() {"cod_impegno", "A", "Stringa"}, _
    New String() {"cod_sogg", "B", "Numero"}, _
    New String() {"denominazione", "C", "Stringa"}, _
    New String() {"imp_impegno", "D", "Numero"}, _
    New String() {"data_impegno", "E", "Data"}, _
    New String() {"data_autoriz_imp", "F", "Data"}, _
    New String() {"causale", "G", "Stringa"}, _
    New String() {"progr_impegno", "H", "Numero"}, _
    New String() {"tipo_autoriz", "I", "Stringa"}, _
    New String() {"cod_centro_spesa", "J", "Numero"}, _
    New String() {"anno_eserc", "K", "Numero"}, _
    New String() {"tipo_bilancio", "L", "Stringa"}, _
    New String() {"cod_stato", "M", "Numero"}, _
    New String() {"cod_tipo_sogg", "N", "Stringa"}, _
    New String() {"cod_cc", "O", "Numero"}, _
    New String() {"data_cambio", "P", "Data"}, _
    New String() {"cod_blocco_peren", "Q", "Stringa"}, _
    New String() {"data_perenzione", "R", "Data"}, _
    New String() {"imp_originario", "S", "Numero"}, _
    New String() {"data_estinz", "T", "Data"}, _
    New String() {"progr_impegno_anno_prec", "U", "Numero"}, _
    New String() {"spese_banca", "V", "Numero"}, _
    New String() {"ind_est", "W", "Stringa"}, _
    New String() {"imp_disponibile", "X", "Numero"}, _
    New String() {"tipo_impegno", "Y", "Stringa"}, _
    New String() {"cod_tipo_voce", "Z", "Stringa"}, _
    New String() {"cod_voce", "AA", "Numero"}, _
    New String() {"mov_interno", "AB", "Stringa"}, _
    New String() {"cod_mandato_auto", "AC", "Stringa"}, _
    New String() {"desc_voce", "AD", "Stringa"}, _
    New String() {"compute_0031", "AE", "Stringa"}}

    ''' <summary>
    ''' Zero-based position of column A, not a row index. cod_impegno sits at row 3 of
    ''' aSchema_Impegno because IDNatura, TotLiquidato and TotVariazioni come first, yet its letter
    ''' A gives 0.
    ''' </summary>
    Public Const C1XLS_IMPEGNO_cod_impegno As Integer = 0
    ''' <summary>
    ''' Column G counted from A = 0: A, B, C, D, E, F, G gives 6. The row index of causale in
    ''' aSchema_Impegno is 9, so the two must not be swapped.
    ''' </summary>
    Public Const C1XLS_IMPEGNO_causale As Integer = 6
    ''' <summary>
    ''' Column AE: A to Z give 0 to 25 and AA is 26, so AE is 26 + 4 = 30. This is the last column
    ''' of aSchema_Impegno.
    ''' </summary>
    Public Const C1XLS_IMPEGNO_compute_0031 As Integer = 30

    'ATTENZIONE!!!!! SONO AGGIUNTE 4 COLONNE FINALI!!!!
    Public aSchema_Liquidazione As String()() = { _
    New String() {"progr_impegno", "A", "Numero"}, _
    New String() {"cod_impegno", "B", "Stringa"}, _
    New String() {"progr_liquidaz", "C", "Numero"}, _
    New String() {"cod_liquidaz", "D", "Stringa"}, _
    New String() {"cod_sogg", "E", "Numero"}, _
    New String() {"denominazione", "F", "Stringa"}, _
    New String() {"imp_liquidaz", "G", "Numero"}, _
    New String() {"data_emis", "H", "Data"}, _
    New String() {"cod_mandato", "I", "Stringa"}, _
    New String() {"tipo_doc", "J", "Stringa"}, _
    New String() {"causale", "K", "Stringa"}, _
    New String() {"cod_centro_spesa", "L", "Numero"}, _
    New String() {"anno_eserc", "M", "Numero"}, _
    New String() {"tipo_bilancio", "N", "Stringa"}, _
    New String() {"cod_prestaz", "O", "Numero"}, _
    New String() {"cod_tipo_sogg", "P", "Stringa"}, _
    New String() {"cod_coordinate", "Q", "Numero"}, _
    New String() {"cod_stato", "R", "Numero"}, _
    New String() {"cod_cc", "S", "Numero"}, _
    New String() {"natura_fatt", "T", "Stringa"}, _
    New String() {"cod_missione", "U", "Stringa"}, _
    New String() {"cod_anticipo", "V", "Stringa"}, _
    New String() {"data_estinz", "W", "Data"}, _
    New String() {"cod_tipo_voce", "X", "Stringa"}, _
    New String() {"prot_parc", "Y", "Stringa"}, _
    New String() {"cod_voce", "Z", "Numero"}, _
    New String() {"prot_fattura", "AA", "Stringa"}, _
    New String() {"cod_e_conto", "AB", "Numero"}, _
    New String() {"prot_doc", "AC", "Stringa"}, _
    New String() {"ind_econ", "AD", "Stringa"}, _
    New String() {"cod_mandato_auto", "AE", "Stringa"}, _
    New String() {"cod_subimp", "AF", "Stringa"}, _
    New String() {"desc_voce", "AG", "Stringa"}, _
    New String() {"compute_0034", "AH", "Stringa"}}


    'ATTENZIONE!!!!! SONO AGGIUNTE 4 COLONNE FINALI!!!!
    Public aSchema_Mandato As String()() = { _
    New String() {"progr_mandato", "A", "Numero"}, _
    New String() {"cod_mandato", "B", "Stringa"}, _
    New String() {"denominazione", "C", "Stringa"}, _
    New String() {"imp_mandato", "D", "Numero"}, _
    New String() {"desc_mandato", "E", "Data"}, _
    New String() {"data_estinz", "F", "Data"}, _
    New String() {"data_emis", "G", "Data"}, _
    New String() {"data_annulla", "H", "Data"}, _
    New String() {"data_validazione", "I", "Data"}, _
    New String() {"ind_stampa", "J", "Stringa"}, _
    New String() {"ind_fondo_econ", "K", "Stringa"}, _
    New String() {"imp_ritenute", "L", "Numero"}, _
    New String() {"ind_collettivo", "M", "Stringa"}, _
    New String() {"rit_irpef", "N", "Numero"}, _
    New String() {"rit_acc", "O", "Numero"}, _
    New String() {"rit_prev", "P", "Numero"}, _
    New String() {"rit_inpdap", "Q", "Numero"}, _
    New String() {"rit_irap", "R", "Numero"}, _
    New String() {"cod_voce", "S", "Numero"}, _
    New String() {"rit_inps", "T", "Numero"}, _
    New String() {"ind_fluban", "U", "Stringa"}, _
    New String() {"st_stanziamento", "V", "Numero"}, _
    New String() {"st_emessi", "W", "Numero"}, _
    New String() {"st_disponibile", "X", "Numero"}, _
    New String() {"cod_sogg", "Y", "Numero"}, _
    New String() {"cod_centro_spesa", "Z", "Numero"}, _
    New String() {"anno_eserc", "AA", "Numero"}, _
    New String() {"tipo_bilancio", "AB", "Stringa"}, _
    New String() {"cod_stato", "AC", "Numero"}, _
    New String() {"cod_coordinate", "AD", "Numero"}, _
    New String() {"cod_tipo_sogg", "AE", "Stringa"}, _
    New String() {"imp_pagato", "AF", "Numero"}, _
    New String() {"desc_cons", "AG", "Stringa"}, _
    New String() {"rit_ant", "AH", "Numero"}, _
    New String() {"cod_tipo_voce", "AI", "Stringa"}, _
    New String() {"cod_impegno", "AJ", "Stringa"}, _
    New String() {"tipo_mandato", "AK", "Stringa"}, _
    New String() {"ind_automatismo", "AL", "Stringa"}, _
    New String() {"note", "AM", "Stringa"}, _
    New String() {"ind_regol", "AN", "Stringa"}, _
    New String() {"giro_fondo", "AO", "Stringa"}, _
    New String() {"imp_spese", "AP", "Numero"}, _
    New String() {"utente", "AQ", "Stringa"}, _
    New String() {"cod_tipo_voce_auto", "AR", "Stringa"}, _
    New String() {"cod_voce_auto", "AS", "Numero"}, _
    New String() {"cod_impegno_auto", "AT", "Stringa"}, _
    New String() {"mov_collegati", "AU", "Stringa"}, _
    New String() {"cod_bollo", "AV", "Numero"}, _
    New String() {"desc_voce", "AW", "Stringa"}, _
    New String() {"compute_0050", "AX", "Stringa"}, _
    New String() {"ind_invio", "AY", "Stringa"}, _
    New String() {"ind_prod", "AZ", "Stringa"}, _
    New String() {"compute_0053", "BA", "Stringa"}}

    'ATTENZIONE!!!!! SONO AGGIUNTE 2 COLONNE FINALI!!!!
    Public aSchema_Riaccertamento As String()() = { _
    New String() {"cod_var_movim", "A", "Numero"}, _
    New String() {"data_variazione", "B", "Data"}, _
    New String() {"cod_impegno", "C", "Stringa"}, _
    New String() {"cod_accert", "D", "Stringa"}, _
    New String() {"provvedimento", "E", "Stringa"}, _
    New String() {"imp_variaz", "F", "Numero"}, _
    New String() {"data_approv_var", "G", "Data"}, _
    New String() {"cod_voce", "H", "Numero"}, _
    New String() {"compute_0009", "I", "Stringa"}, _
    New String() {"desc_voce", "J", "Stringa"}}

    'ATTENZIONE!!!!! SONO AGGIUNTE 2 COLONNE FINALI!!!!
    Public aSchema_Storicizzazione As String()() = { _
    New String() {"cod_var_movim", "A", "Numero"}, _
    New String() {"data_variazione", "B", "Data"}, _
    New String() {"imp_variaz", "C", "Numero"}, _
    New String() {"cod_impegno", "D", "Stringa"}, _
    New String() {"provvedimento", "E", "Stringa"}, _
    New String() {"data_approv_var", "F", "Data"}, _
    New String() {"cod_accert", "G", "Stringa"}, _
    New String() {"cod_voce", "H", "Numero"}, _
    New String() {"desc_voce", "I", "Stringa"}, _
    New String() {"voce", "J", "Stringa"}}

    'ATTENZIONE!!!!! SONO AGGIUNTE 14 COLONNE FINALI!!!!
    Public aSchema_Inventario As String()() = { _
    New String() {"IDUbicazione", "", "Stringa"}, _
    New String() {"cod_categoria_k", "A", "Numero"}, _
    New String() {"cod_gruppo_k", "B", "Stringa"}, _
    New String() {"cod_sottgrp_k", "C", "Numero"}, _
    New String() {"cod_bene_k", "D", "Numero"}, _
    New String() {"desc_bene_mobiliare", "E", "Stringa"}, _
    New String() {"cod_centro_spesa", "F", "Numero"}, _
    New String() {"valore_acquisizione", "G", "Numero"}, _
    New String() {"flg_scar", "H", "Stringa"}, _
    New String() {"cod_cons_att", "I", "Numero"}, _
    New String() {"denominazione", "J", "Stringa"}, _
    New String() {"cod_buono_carico", "K", "Numero"}, _
    New String() {"cod_forn", "L", "Numero"}, _
    New String() {"cod_tipo_forn", "M", "Stringa"}, _
    New String() {"denominazione_fornitore", "N", "Stringa"}, _
    New String() {"val_tot", "O", "Numero"}, _
    New String() {"prot_fattura", "P", "Stringa"}, _
    New String() {"progr_mandato", "Q", "Numero"}, _
    New String() {"marca", "R", "Stringa"}, _
    New String() {"matricola", "S", "Stringa"}, _
    New String() {"modello", "T", "Stringa"}, _
    New String() {"cod_uff", "U", "Stringa"}, _
    New String() {"cod_ubic_mob", "V", "Stringa"}, _
    New String() {"cod_mandato", "W", "Stringa"}, _
    New String() {"anno_eserc", "X", "Numero"}, _
    New String() {"note", "Y", "Stringa"}}

    'ATTENZIONE!!!!! SONO AGGIUNTE 2 COLONNE FINALI!!!!
    Public aSchema_BilancioAssegnazione As String()() = { _
    New String() {"IDContoQuartoLivello", "", "Stringa"}, _
    New String() {"cod_assegn", "A", "Stringa"}, _
    New String() {"data_assegn", "B", "Data"}, _
    New String() {"tipo_assegn", "C", "Stringa"}, _
    New String() {"cod_accert", "D", "Stringa"}, _
    New String() {"imp_assegn", "E", "Numero"}, _
    New String() {"desc_voce", "F", "Stringa"}, _
    New String() {"compute_0007", "G", "Stringa"}}

    ''' <summary>
    ''' Column E gives 4. The row index of desc_bene_mobiliare in aSchema_Inventario is 5, because
    ''' IDUbicazione, which has no column, takes row 0.
    ''' </summary>
    Public Const C1XLS_INVENTARIO_desc_bene_mobiliare As Integer = 4

    ''' <summary>
    ''' Unlike the schema arrays, which are Public variables whose rows can be replaced at run time,
    ''' this value is a Const fixed at compile time.
    ''' </summary>
    Public Const BILANCIOXLS_OFFSET_RIGA As Integer = 7

End Module
