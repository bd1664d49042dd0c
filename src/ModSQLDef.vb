Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Data.ODBC
Imports System.Data.OleDb
Imports C1.C1Excel
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1Input


''' <summary>
''' Builds the OleDb commands a data adapter can use to write each grid's rows back. OleDb binds "?"
''' markers by position and ignores parameter names. In every function below, the Parameters.Add
''' calls must follow the exact order of the markers in the SQL text. Adding, dropping or moving a
''' column means changing the SQL text and the parameter list together.
''' </summary>
Module ModSQLDef

'Impegno
    Public Function SQLDef_InsertImpegno(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' Impegno insert: 34 columns, 34 markers and 34 parameters, all in the same order. ID is
        ' not in the column list, so the table has to supply it, since the delete below finds rows
        ' only by ID.
        Dim SQLInsert As String = "INSERT INTO Impegno (IDNatura, TotLiquidato, TotVariazioni, cod_impegno, cod_sogg, denominazione, imp_impegno, data_impegno, data_autoriz_imp, causale, progr_impegno, tipo_autoriz, cod_centro_spesa, anno_eserc, tipo_bilancio, cod_stato, cod_tipo_sogg, cod_cc, data_cambio, cod_blocco_peren, data_perenzione, imp_originario, data_estinz, progr_impegno_anno_prec, spese_banca, ind_est, imp_disponibile, tipo_impegno, cod_tipo_voce, cod_voce, mov_interno, cod_mandato_auto, desc_voce, compute_0031) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' The command is only tied to dc here and the connection is not opened. Whoever runs it,
        ' usually a data adapter during Update, must have dc open or leave the opening to the
        ' adapter. Each call builds a new command with its own parameter collection, so two
        ' adapters never share parameters.
        Dim s As OleDbCommand = New OleDbCommand(SQLInsert, dc)
        
        ' Size 5 limits this value to five characters, while the other text parameters here allow
        ' 255.
        s.Parameters.Add(New OleDbParameter("IDNatura", OleDbType.VarWChar, 5, "IDNatura"))
        ' Currency travels as a whole number of ten-thousandths. For example, 1234.5 is sent as
        ' 12345000, so only four decimal places can be carried. The range is roughly plus or minus
        ' 922 trillion.
        s.Parameters.Add(New OleDbParameter("TotLiquidato", OleDbType.Currency, 0, "TotLiquidato"))
        ' The last constructor argument names the row column the value is read from. During an
        ' adapter Update, the value sent is that column's current value in the row being saved, so
        ' the table passed in needs a column with exactly this name.
        s.Parameters.Add(New OleDbParameter("TotVariazioni", OleDbType.Currency, 0, "TotVariazioni"))
        ' cod_impegno is the fourth column and the fourth marker. As text it keeps leading zeros,
        ' so a code typed as 007 is stored as 007. The Decimal cod_sogg below would send the same
        ' entry as the number 7.
        s.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))
        ' Decimal parameters carry the value as a number, so a code like 7 is sent as 7 and not as
        ' the text "7".
        s.Parameters.Add(New OleDbParameter("cod_sogg", OleDbType.Decimal, 0, "cod_sogg"))
        s.Parameters.Add(New OleDbParameter("denominazione", OleDbType.VarWChar, 255, "denominazione"))
        ' A DBNull amount in the row is sent as SQL NULL, not as zero. A column that refuses NULL
        ' makes the whole insert fail.
        s.Parameters.Add(New OleDbParameter("imp_impegno", OleDbType.Currency, 0, "imp_impegno"))
        ' DBDate carries only year, month and day, so any time of day in the row value is not
        ' sent.
        s.Parameters.Add(New OleDbParameter("data_impegno", OleDbType.DBDate, 0, "data_impegno"))
        ' This date is bound date-only like data_impegno. Two rows stamped at different times on
        ' the same day therefore send the same value.
        s.Parameters.Add(New OleDbParameter("data_autoriz_imp", OleDbType.DBDate, 0, "data_autoriz_imp"))
        s.Parameters.Add(New OleDbParameter("causale", OleDbType.VarWChar, 255, "causale"))
        ' The constructor only records the type and reads no value. A value that cannot be turned
        ' into a number fails when the command runs, not here.
        s.Parameters.Add(New OleDbParameter("progr_impegno", OleDbType.Decimal, 0, "progr_impegno"))
        s.Parameters.Add(New OleDbParameter("tipo_autoriz", OleDbType.VarWChar, 255, "tipo_autoriz"))
        s.Parameters.Add(New OleDbParameter("cod_centro_spesa", OleDbType.Decimal, 0, "cod_centro_spesa"))
        ' anno_eserc is written here. The update and the select below both look rows up by it, so
        ' a row inserted under the wrong year can only be found later under that wrong year.
        s.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        s.Parameters.Add(New OleDbParameter("tipo_bilancio", OleDbType.VarWChar, 255, "tipo_bilancio"))
        s.Parameters.Add(New OleDbParameter("cod_stato", OleDbType.Decimal, 0, "cod_stato"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_sogg", OleDbType.VarWChar, 255, "cod_tipo_sogg"))
        s.Parameters.Add(New OleDbParameter("cod_cc", OleDbType.Decimal, 0, "cod_cc"))
        s.Parameters.Add(New OleDbParameter("data_cambio", OleDbType.DBDate, 0, "data_cambio"))
        s.Parameters.Add(New OleDbParameter("cod_blocco_peren", OleDbType.VarWChar, 255, "cod_blocco_peren"))
        s.Parameters.Add(New OleDbParameter("data_perenzione", OleDbType.DBDate, 0, "data_perenzione"))
        s.Parameters.Add(New OleDbParameter("imp_originario", OleDbType.Currency, 0, "imp_originario"))
        s.Parameters.Add(New OleDbParameter("data_estinz", OleDbType.DBDate, 0, "data_estinz"))
        ' progr_impegno_anno_prec sits between a date and a currency amount because it is the 24th
        ' name in the column list. Its place in this list follows that position, not its type.
        s.Parameters.Add(New OleDbParameter("progr_impegno_anno_prec", OleDbType.Decimal, 0, "progr_impegno_anno_prec"))
        ' Example of why order matters: if spese_banca and ind_est were swapped here, the amount
        ' would go to ind_est's marker and the text to spese_banca's. The result is either a
        ' conversion error or data stored in the wrong columns.
        s.Parameters.Add(New OleDbParameter("spese_banca", OleDbType.Currency, 0, "spese_banca"))
        s.Parameters.Add(New OleDbParameter("ind_est", OleDbType.VarWChar, 255, "ind_est"))
        ' imp_disponibile is sent exactly as the row holds it. Nothing here works it out from
        ' imp_impegno or the totals.
        s.Parameters.Add(New OleDbParameter("imp_disponibile", OleDbType.Currency, 0, "imp_disponibile"))
        s.Parameters.Add(New OleDbParameter("tipo_impegno", OleDbType.VarWChar, 255, "tipo_impegno"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_voce", OleDbType.VarWChar, 255, "cod_tipo_voce"))
        s.Parameters.Add(New OleDbParameter("cod_voce", OleDbType.Decimal, 0, "cod_voce"))
        ' mov_interno and the other flag-like text fields are bound as free text up to 255
        ' characters. Nothing here limits them to a fixed set of values.
        s.Parameters.Add(New OleDbParameter("mov_interno", OleDbType.VarWChar, 255, "mov_interno"))
        s.Parameters.Add(New OleDbParameter("cod_mandato_auto", OleDbType.VarWChar, 255, "cod_mandato_auto"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        ' This must stay last, matching the last marker in the VALUES list.
        s.Parameters.Add(New OleDbParameter("compute_0031", OleDbType.VarWChar, 255, "compute_0031"))
        
        ' No parameter has a Value yet. An adapter fills them from each added row and runs the
        ' command once for each such row.
        Return s
    End Function
    
    ''' <summary>
    ''' Unlike the insert, the SET list leaves out IDNatura, TotLiquidato and TotVariazioni. An
    ''' update therefore leaves those three stored columns as they are.
    ''' </summary>
    Public Function SQLDef_UpdateImpegno(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' The SET list rewrites both key columns, anno_eserc and cod_impegno. The WHERE clause
        ' therefore takes its values from the separate anno_eserc_orig and cod_impegno_orig row
        ' columns, so a row whose year or code was edited can still be found. That gives 31 SET
        ' markers plus 2 WHERE markers, for 33 parameters.
        Dim SQLUpdate As String = "UPDATE Impegno SET cod_impegno = ?, cod_sogg = ?, denominazione = ?, imp_impegno = ?, data_impegno = ?, data_autoriz_imp = ?, causale = ?, progr_impegno = ?, tipo_autoriz = ?, cod_centro_spesa = ?, anno_eserc = ?, tipo_bilancio = ?, cod_stato = ?, cod_tipo_sogg = ?, cod_cc = ?, data_cambio = ?, cod_blocco_peren = ?, data_perenzione = ?, imp_originario = ?, data_estinz = ?, progr_impegno_anno_prec = ?, spese_banca = ?, ind_est = ?, imp_disponibile = ?, tipo_impegno = ?, cod_tipo_voce = ?, cod_voce = ?, mov_interno = ?, cod_mandato_auto = ?, desc_voce = ?, compute_0031 = ? WHERE anno_eserc = ? AND cod_impegno = ?"
        Dim s As OleDbCommand = New OleDbCommand(SQLUpdate, dc)
        
        ' From here to compute_0031 the list is the insert list without its first three entries,
        ' in the same order. The two blocks can be checked against each other line by line.
        s.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))
        s.Parameters.Add(New OleDbParameter("cod_sogg", OleDbType.Decimal, 0, "cod_sogg"))
        s.Parameters.Add(New OleDbParameter("denominazione", OleDbType.VarWChar, 255, "denominazione"))
        s.Parameters.Add(New OleDbParameter("imp_impegno", OleDbType.Currency, 0, "imp_impegno"))
        s.Parameters.Add(New OleDbParameter("data_impegno", OleDbType.DBDate, 0, "data_impegno"))
        s.Parameters.Add(New OleDbParameter("data_autoriz_imp", OleDbType.DBDate, 0, "data_autoriz_imp"))
        s.Parameters.Add(New OleDbParameter("causale", OleDbType.VarWChar, 255, "causale"))
        s.Parameters.Add(New OleDbParameter("progr_impegno", OleDbType.Decimal, 0, "progr_impegno"))
        s.Parameters.Add(New OleDbParameter("tipo_autoriz", OleDbType.VarWChar, 255, "tipo_autoriz"))
        s.Parameters.Add(New OleDbParameter("cod_centro_spesa", OleDbType.Decimal, 0, "cod_centro_spesa"))
        ' This is the year written into the row. The year used to find the row comes from
        ' anno_eserc_orig at the end, so the table needs both columns.
        s.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        s.Parameters.Add(New OleDbParameter("tipo_bilancio", OleDbType.VarWChar, 255, "tipo_bilancio"))
        s.Parameters.Add(New OleDbParameter("cod_stato", OleDbType.Decimal, 0, "cod_stato"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_sogg", OleDbType.VarWChar, 255, "cod_tipo_sogg"))
        s.Parameters.Add(New OleDbParameter("cod_cc", OleDbType.Decimal, 0, "cod_cc"))
        s.Parameters.Add(New OleDbParameter("data_cambio", OleDbType.DBDate, 0, "data_cambio"))
        s.Parameters.Add(New OleDbParameter("cod_blocco_peren", OleDbType.VarWChar, 255, "cod_blocco_peren"))
        s.Parameters.Add(New OleDbParameter("data_perenzione", OleDbType.DBDate, 0, "data_perenzione"))
        s.Parameters.Add(New OleDbParameter("imp_originario", OleDbType.Currency, 0, "imp_originario"))
        s.Parameters.Add(New OleDbParameter("data_estinz", OleDbType.DBDate, 0, "data_estinz"))
        s.Parameters.Add(New OleDbParameter("progr_impegno_anno_prec", OleDbType.Decimal, 0, "progr_impegno_anno_prec"))
        s.Parameters.Add(New OleDbParameter("spese_banca", OleDbType.Currency, 0, "spese_banca"))
        s.Parameters.Add(New OleDbParameter("ind_est", OleDbType.VarWChar, 255, "ind_est"))
        ' imp_disponibile is rewritten on each update with whatever the row holds. It is not
        ' worked out from the other amounts here.
        s.Parameters.Add(New OleDbParameter("imp_disponibile", OleDbType.Currency, 0, "imp_disponibile"))
        s.Parameters.Add(New OleDbParameter("tipo_impegno", OleDbType.VarWChar, 255, "tipo_impegno"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_voce", OleDbType.VarWChar, 255, "cod_tipo_voce"))
        s.Parameters.Add(New OleDbParameter("cod_voce", OleDbType.Decimal, 0, "cod_voce"))
        s.Parameters.Add(New OleDbParameter("mov_interno", OleDbType.VarWChar, 255, "mov_interno"))
        s.Parameters.Add(New OleDbParameter("cod_mandato_auto", OleDbType.VarWChar, 255, "cod_mandato_auto"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        s.Parameters.Add(New OleDbParameter("compute_0031", OleDbType.VarWChar, 255, "compute_0031"))
        ' These two must come after all SET parameters and in WHERE order: year, then code. If
        ' either holds DBNull, comparing against NULL is never true and no row changes. An adapter
        ' reports a zero-row update as a DBConcurrencyException.
        s.Parameters.Add(New OleDbParameter("anno_eserc_orig", OleDbType.Decimal, 0, "anno_eserc_orig"))
        ' cod_impegno_orig is bound as text of up to 255 characters, like the cod_impegno SET
        ' parameter, so the WHERE compares text with text. Example: a code edited from A1 to A2
        ' sends A2 in SET and A1 here, so the stored A1 row is the one rewritten.
        s.Parameters.Add(New OleDbParameter("cod_impegno_orig", OleDbType.VarWChar, 255, "cod_impegno_orig"))
        
        ' If several stored rows share the same year and code, each of them gets this row's
        ' values, because nothing else narrows the WHERE.
        Return s
    End Function
    
    ''' <summary>
    ''' This select lists the IDs and codes of one year. A table filled from it can supply the ID
    ''' values that the delete below matches on.
    ''' </summary>
    Public Function SQLDef_SelectImpegno(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' Returns only ID and cod_impegno for one anno_eserc value, so a table filled from it has
        ' just those two columns.
        Dim SQLSelect As String = "SELECT ID, cod_impegno FROM Impegno WHERE anno_eserc = ?"
        ' Only the anno_eserc value narrows the result. The SQL has no ORDER BY, so the database
        ' decides the row order.
        Dim s As OleDbCommand = New OleDbCommand(SQLSelect, dc)
        
        ' The caller sets this parameter's Value before running the command. The source column
        ' matters only when an adapter reads values from a row.
        s.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        
        ' A DBNull Value returns no rows, because anno_eserc = NULL is never true.
        Return s
    End Function
    
    ''' <summary>
    ''' Unlike the updates, the delete matches on ID and not on the year and code. Editing
    ''' cod_impegno or anno_eserc in a row does not change which stored record it deletes.
    ''' </summary>
    Public Function SQLDef_DeleteImpegno(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' Deletes by ID alone, so the table being saved must have ID loaded. A row whose ID
        ' matches nothing deletes nothing, and an adapter reports that as a concurrency error.
        Dim SQLDelete As String = "DELETE FROM Impegno WHERE ID = ?"
        Dim s As OleDbCommand = New OleDbCommand(SQLDelete, dc)
        
        ' ID is bound as a 32-bit Integer, so no ID above 2147483647 can be sent through this
        ' parameter.
        s.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))
        
        Return s
    End Function
    
'Liquidazione
    Public Function SQLDef_InsertLiquidazione(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' Liquidazione insert: 34 columns, markers and parameters, all in one order.
        Dim SQLInsert As String = "INSERT INTO Liquidazione (progr_impegno, cod_impegno, progr_liquidaz, cod_liquidaz, cod_sogg, denominazione, imp_liquidaz, data_emis, cod_mandato, tipo_doc, causale, cod_centro_spesa, anno_eserc, tipo_bilancio, cod_prestaz, cod_tipo_sogg, cod_coordinate, cod_stato, cod_cc, natura_fatt, cod_missione, cod_anticipo, data_estinz, cod_tipo_voce, prot_parc, cod_voce, prot_fattura, cod_e_conto, prot_doc, ind_econ, cod_mandato_auto, cod_subimp, desc_voce, compute_0034) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' Every Liquidazione column written on insert is also written by the update below, with
        ' the same 34 parameters in the same order.
        Dim s As OleDbCommand = New OleDbCommand(SQLInsert, dc)
        
        ' progr_impegno (numeric) and cod_impegno (text) are bound separately. Nothing here checks
        ' that they point to the same Impegno row.
        s.Parameters.Add(New OleDbParameter("progr_impegno", OleDbType.Decimal, 0, "progr_impegno"))
        s.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))
        s.Parameters.Add(New OleDbParameter("progr_liquidaz", OleDbType.Decimal, 0, "progr_liquidaz"))
        s.Parameters.Add(New OleDbParameter("cod_liquidaz", OleDbType.VarWChar, 255, "cod_liquidaz"))
        s.Parameters.Add(New OleDbParameter("cod_sogg", OleDbType.Decimal, 0, "cod_sogg"))
        s.Parameters.Add(New OleDbParameter("denominazione", OleDbType.VarWChar, 255, "denominazione"))
        ' imp_liquidaz is sent as it stands. Nothing here compares it with the related Impegno
        ' totals.
        s.Parameters.Add(New OleDbParameter("imp_liquidaz", OleDbType.Currency, 0, "imp_liquidaz"))
        s.Parameters.Add(New OleDbParameter("data_emis", OleDbType.DBDate, 0, "data_emis"))
        s.Parameters.Add(New OleDbParameter("cod_mandato", OleDbType.VarWChar, 255, "cod_mandato"))
        s.Parameters.Add(New OleDbParameter("tipo_doc", OleDbType.VarWChar, 255, "tipo_doc"))
        s.Parameters.Add(New OleDbParameter("causale", OleDbType.VarWChar, 255, "causale"))
        s.Parameters.Add(New OleDbParameter("cod_centro_spesa", OleDbType.Decimal, 0, "cod_centro_spesa"))
        s.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        s.Parameters.Add(New OleDbParameter("tipo_bilancio", OleDbType.VarWChar, 255, "tipo_bilancio"))
        s.Parameters.Add(New OleDbParameter("cod_prestaz", OleDbType.Decimal, 0, "cod_prestaz"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_sogg", OleDbType.VarWChar, 255, "cod_tipo_sogg"))
        s.Parameters.Add(New OleDbParameter("cod_coordinate", OleDbType.Decimal, 0, "cod_coordinate"))
        s.Parameters.Add(New OleDbParameter("cod_stato", OleDbType.Decimal, 0, "cod_stato"))
        s.Parameters.Add(New OleDbParameter("cod_cc", OleDbType.Decimal, 0, "cod_cc"))
        s.Parameters.Add(New OleDbParameter("natura_fatt", OleDbType.VarWChar, 255, "natura_fatt"))
        s.Parameters.Add(New OleDbParameter("cod_missione", OleDbType.VarWChar, 255, "cod_missione"))
        s.Parameters.Add(New OleDbParameter("cod_anticipo", OleDbType.VarWChar, 255, "cod_anticipo"))
        s.Parameters.Add(New OleDbParameter("data_estinz", OleDbType.DBDate, 0, "data_estinz"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_voce", OleDbType.VarWChar, 255, "cod_tipo_voce"))
        s.Parameters.Add(New OleDbParameter("prot_parc", OleDbType.VarWChar, 255, "prot_parc"))
        s.Parameters.Add(New OleDbParameter("cod_voce", OleDbType.Decimal, 0, "cod_voce"))
        s.Parameters.Add(New OleDbParameter("prot_fattura", OleDbType.VarWChar, 255, "prot_fattura"))
        ' cod_e_conto is numeric while prot_fattura and prot_doc around it are text. A protocol
        ' such as 12/A can be stored, but this account code must be a number.
        s.Parameters.Add(New OleDbParameter("cod_e_conto", OleDbType.Decimal, 0, "cod_e_conto"))
        s.Parameters.Add(New OleDbParameter("prot_doc", OleDbType.VarWChar, 255, "prot_doc"))
        s.Parameters.Add(New OleDbParameter("ind_econ", OleDbType.VarWChar, 255, "ind_econ"))
        s.Parameters.Add(New OleDbParameter("cod_mandato_auto", OleDbType.VarWChar, 255, "cod_mandato_auto"))
        s.Parameters.Add(New OleDbParameter("cod_subimp", OleDbType.VarWChar, 255, "cod_subimp"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        s.Parameters.Add(New OleDbParameter("compute_0034", OleDbType.VarWChar, 255, "compute_0034"))
        
        Return s
    End Function
    
    ''' <summary>
    ''' A row is found by year and cod_liquidaz alone, and progr_liquidaz and cod_impegno take no
    ''' part in the match. Two liquidations sharing a year and code are therefore updated together
    ''' with the same values.
    ''' </summary>
    Public Function SQLDef_UpdateLiquidazione(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' Same key pattern as the Impegno update. Both anno_eserc and cod_liquidaz are also set,
        ' so the WHERE takes anno_eserc_orig and cod_liquidaz_orig. That gives 34 SET markers plus
        ' 2 WHERE markers, for 36 parameters.
        Dim SQLUpdate As String = "UPDATE Liquidazione SET progr_impegno = ?, cod_impegno = ?, progr_liquidaz = ?, cod_liquidaz = ?, cod_sogg = ?, denominazione = ?, imp_liquidaz = ?, data_emis = ?, cod_mandato = ?, tipo_doc = ?, causale = ?, cod_centro_spesa = ?, anno_eserc = ?, tipo_bilancio = ?, cod_prestaz = ?, cod_tipo_sogg = ?, cod_coordinate = ?, cod_stato = ?, cod_cc = ?, natura_fatt = ?, cod_missione = ?, cod_anticipo = ?, data_estinz = ?, cod_tipo_voce = ?, prot_parc = ?, cod_voce = ?, prot_fattura = ?, cod_e_conto = ?, prot_doc = ?, ind_econ = ?, cod_mandato_auto = ?, cod_subimp = ?, desc_voce = ?, compute_0034 = ? WHERE anno_eserc = ? AND cod_liquidaz = ?"
        Dim s As OleDbCommand = New OleDbCommand(SQLUpdate, dc)
        
        ' From here to compute_0034 the list matches the insert's entry for entry. Only the two
        ' trailing key parameters are extra.
        s.Parameters.Add(New OleDbParameter("progr_impegno", OleDbType.Decimal, 0, "progr_impegno"))
        s.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))
        s.Parameters.Add(New OleDbParameter("progr_liquidaz", OleDbType.Decimal, 0, "progr_liquidaz"))
        s.Parameters.Add(New OleDbParameter("cod_liquidaz", OleDbType.VarWChar, 255, "cod_liquidaz"))
        s.Parameters.Add(New OleDbParameter("cod_sogg", OleDbType.Decimal, 0, "cod_sogg"))
        s.Parameters.Add(New OleDbParameter("denominazione", OleDbType.VarWChar, 255, "denominazione"))
        s.Parameters.Add(New OleDbParameter("imp_liquidaz", OleDbType.Currency, 0, "imp_liquidaz"))
        s.Parameters.Add(New OleDbParameter("data_emis", OleDbType.DBDate, 0, "data_emis"))
        s.Parameters.Add(New OleDbParameter("cod_mandato", OleDbType.VarWChar, 255, "cod_mandato"))
        s.Parameters.Add(New OleDbParameter("tipo_doc", OleDbType.VarWChar, 255, "tipo_doc"))
        s.Parameters.Add(New OleDbParameter("causale", OleDbType.VarWChar, 255, "causale"))
        s.Parameters.Add(New OleDbParameter("cod_centro_spesa", OleDbType.Decimal, 0, "cod_centro_spesa"))
        ' This is the new year written to the row. A changed year reaches the stored row only
        ' because anno_eserc_orig still carries the old one for the WHERE.
        s.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        s.Parameters.Add(New OleDbParameter("tipo_bilancio", OleDbType.VarWChar, 255, "tipo_bilancio"))
        s.Parameters.Add(New OleDbParameter("cod_prestaz", OleDbType.Decimal, 0, "cod_prestaz"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_sogg", OleDbType.VarWChar, 255, "cod_tipo_sogg"))
        s.Parameters.Add(New OleDbParameter("cod_coordinate", OleDbType.Decimal, 0, "cod_coordinate"))
        s.Parameters.Add(New OleDbParameter("cod_stato", OleDbType.Decimal, 0, "cod_stato"))
        s.Parameters.Add(New OleDbParameter("cod_cc", OleDbType.Decimal, 0, "cod_cc"))
        s.Parameters.Add(New OleDbParameter("natura_fatt", OleDbType.VarWChar, 255, "natura_fatt"))
        s.Parameters.Add(New OleDbParameter("cod_missione", OleDbType.VarWChar, 255, "cod_missione"))
        s.Parameters.Add(New OleDbParameter("cod_anticipo", OleDbType.VarWChar, 255, "cod_anticipo"))
        s.Parameters.Add(New OleDbParameter("data_estinz", OleDbType.DBDate, 0, "data_estinz"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_voce", OleDbType.VarWChar, 255, "cod_tipo_voce"))
        s.Parameters.Add(New OleDbParameter("prot_parc", OleDbType.VarWChar, 255, "prot_parc"))
        s.Parameters.Add(New OleDbParameter("cod_voce", OleDbType.Decimal, 0, "cod_voce"))
        s.Parameters.Add(New OleDbParameter("prot_fattura", OleDbType.VarWChar, 255, "prot_fattura"))
        s.Parameters.Add(New OleDbParameter("cod_e_conto", OleDbType.Decimal, 0, "cod_e_conto"))
        s.Parameters.Add(New OleDbParameter("prot_doc", OleDbType.VarWChar, 255, "prot_doc"))
        s.Parameters.Add(New OleDbParameter("ind_econ", OleDbType.VarWChar, 255, "ind_econ"))
        s.Parameters.Add(New OleDbParameter("cod_mandato_auto", OleDbType.VarWChar, 255, "cod_mandato_auto"))
        s.Parameters.Add(New OleDbParameter("cod_subimp", OleDbType.VarWChar, 255, "cod_subimp"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        s.Parameters.Add(New OleDbParameter("compute_0034", OleDbType.VarWChar, 255, "compute_0034"))
        ' These must stay after compute_0034 and in WHERE order: year, then code.
        s.Parameters.Add(New OleDbParameter("anno_eserc_orig", OleDbType.Decimal, 0, "anno_eserc_orig"))
        ' This is text up to 255 characters, like cod_liquidaz. A code edited from L1 to L2 sends
        ' L2 at the fourth SET marker and L1 here, so the L1 row is found.
        s.Parameters.Add(New OleDbParameter("cod_liquidaz_orig", OleDbType.VarWChar, 255, "cod_liquidaz_orig"))
        
        Return s
    End Function
    
'Mandato
    Public Function SQLDef_InsertMandato(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' Mandato insert: 53 columns, markers and parameters. The note column is bracket-quoted in
        ' the SQL so that the provider reads it only as a column name. Keep the brackets whenever
        ' this text is edited.
        Dim SQLInsert As String = "INSERT INTO Mandato (progr_mandato, cod_mandato, denominazione, imp_mandato, desc_mandato, data_estinz, data_emis, data_annulla, data_validazione, ind_stampa, ind_fondo_econ, imp_ritenute, ind_collettivo, rit_irpef, rit_acc, rit_prev, rit_inpdap, rit_irap, cod_voce, rit_inps, ind_fluban, st_stanziamento, st_emessi, st_disponibile, cod_sogg, cod_centro_spesa, anno_eserc, tipo_bilancio, cod_stato, cod_coordinate, cod_tipo_sogg, imp_pagato, desc_cons, rit_ant, cod_tipo_voce, cod_impegno, tipo_mandato, ind_automatismo, [note], ind_regol, giro_fondo, imp_spese, utente, cod_tipo_voce_auto, cod_voce_auto, cod_impegno_auto, mov_collegati, cod_bollo, desc_voce, compute_0050, ind_invio, ind_prod, compute_0053) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' Mandato has the longest lists here, so a miscount is easiest to make. A missing
        ' parameter leaves a marker without a value, and a misplaced one shifts each later value
        ' into the wrong column.
        Dim s As OleDbCommand = New OleDbCommand(SQLInsert, dc)
        
        s.Parameters.Add(New OleDbParameter("progr_mandato", OleDbType.Decimal, 0, "progr_mandato"))
        s.Parameters.Add(New OleDbParameter("cod_mandato", OleDbType.VarWChar, 255, "cod_mandato"))
        s.Parameters.Add(New OleDbParameter("denominazione", OleDbType.VarWChar, 255, "denominazione"))
        ' imp_mandato and the withholding amounts below (rit_irpef, rit_acc, rit_prev, rit_inpdap,
        ' rit_irap, rit_inps, rit_ant) are each bound on their own. Nothing here checks that they
        ' add up to imp_ritenute.
        s.Parameters.Add(New OleDbParameter("imp_mandato", OleDbType.Currency, 0, "imp_mandato"))
        s.Parameters.Add(New OleDbParameter("desc_mandato", OleDbType.VarWChar, 255, "desc_mandato"))
        s.Parameters.Add(New OleDbParameter("data_estinz", OleDbType.DBDate, 0, "data_estinz"))
        s.Parameters.Add(New OleDbParameter("data_emis", OleDbType.DBDate, 0, "data_emis"))
        ' A DBNull in data_annulla or data_validazione is sent as NULL, so the column stays empty
        ' on insert.
        s.Parameters.Add(New OleDbParameter("data_annulla", OleDbType.DBDate, 0, "data_annulla"))
        s.Parameters.Add(New OleDbParameter("data_validazione", OleDbType.DBDate, 0, "data_validazione"))
        ' The ind_ columns are free text up to 255 characters and are stored as the row gives
        ' them. Nothing here limits them to particular values.
        s.Parameters.Add(New OleDbParameter("ind_stampa", OleDbType.VarWChar, 255, "ind_stampa"))
        s.Parameters.Add(New OleDbParameter("ind_fondo_econ", OleDbType.VarWChar, 255, "ind_fondo_econ"))
        s.Parameters.Add(New OleDbParameter("imp_ritenute", OleDbType.Currency, 0, "imp_ritenute"))
        s.Parameters.Add(New OleDbParameter("ind_collettivo", OleDbType.VarWChar, 255, "ind_collettivo"))
        s.Parameters.Add(New OleDbParameter("rit_irpef", OleDbType.Currency, 0, "rit_irpef"))
        s.Parameters.Add(New OleDbParameter("rit_acc", OleDbType.Currency, 0, "rit_acc"))
        s.Parameters.Add(New OleDbParameter("rit_prev", OleDbType.Currency, 0, "rit_prev"))
        s.Parameters.Add(New OleDbParameter("rit_inpdap", OleDbType.Currency, 0, "rit_inpdap"))
        s.Parameters.Add(New OleDbParameter("rit_irap", OleDbType.Currency, 0, "rit_irap"))
        s.Parameters.Add(New OleDbParameter("cod_voce", OleDbType.Decimal, 0, "cod_voce"))
        s.Parameters.Add(New OleDbParameter("rit_inps", OleDbType.Currency, 0, "rit_inps"))
        s.Parameters.Add(New OleDbParameter("ind_fluban", OleDbType.VarWChar, 255, "ind_fluban"))
        ' The three st_ amounts are stored exactly as the row holds them. None of them is worked
        ' out from the others in this code.
        s.Parameters.Add(New OleDbParameter("st_stanziamento", OleDbType.Currency, 0, "st_stanziamento"))
        s.Parameters.Add(New OleDbParameter("st_emessi", OleDbType.Currency, 0, "st_emessi"))
        s.Parameters.Add(New OleDbParameter("st_disponibile", OleDbType.Currency, 0, "st_disponibile"))
        s.Parameters.Add(New OleDbParameter("cod_sogg", OleDbType.Decimal, 0, "cod_sogg"))
        s.Parameters.Add(New OleDbParameter("cod_centro_spesa", OleDbType.Decimal, 0, "cod_centro_spesa"))
        ' anno_eserc is Decimal here, as in Impegno and Liquidazione, while the Inventario
        ' functions bind it as Double.
        s.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        s.Parameters.Add(New OleDbParameter("tipo_bilancio", OleDbType.VarWChar, 255, "tipo_bilancio"))
        s.Parameters.Add(New OleDbParameter("cod_stato", OleDbType.Decimal, 0, "cod_stato"))
        s.Parameters.Add(New OleDbParameter("cod_coordinate", OleDbType.Decimal, 0, "cod_coordinate"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_sogg", OleDbType.VarWChar, 255, "cod_tipo_sogg"))
        s.Parameters.Add(New OleDbParameter("imp_pagato", OleDbType.Currency, 0, "imp_pagato"))
        s.Parameters.Add(New OleDbParameter("desc_cons", OleDbType.VarWChar, 255, "desc_cons"))
        s.Parameters.Add(New OleDbParameter("rit_ant", OleDbType.Currency, 0, "rit_ant"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_voce", OleDbType.VarWChar, 255, "cod_tipo_voce"))
        s.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))
        s.Parameters.Add(New OleDbParameter("tipo_mandato", OleDbType.VarWChar, 255, "tipo_mandato"))
        s.Parameters.Add(New OleDbParameter("ind_automatismo", OleDbType.VarWChar, 255, "ind_automatismo"))
        ' The parameter name and source column stay plain "note", since only the SQL text needs
        ' the brackets and names play no part in binding.
        s.Parameters.Add(New OleDbParameter("note", OleDbType.VarWChar, 255, "note"))
        s.Parameters.Add(New OleDbParameter("ind_regol", OleDbType.VarWChar, 255, "ind_regol"))
        s.Parameters.Add(New OleDbParameter("giro_fondo", OleDbType.VarWChar, 255, "giro_fondo"))
        s.Parameters.Add(New OleDbParameter("imp_spese", OleDbType.Currency, 0, "imp_spese"))
        ' utente is read from the row like any other column. This command does not fill it in
        ' itself.
        s.Parameters.Add(New OleDbParameter("utente", OleDbType.VarWChar, 255, "utente"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_voce_auto", OleDbType.VarWChar, 255, "cod_tipo_voce_auto"))
        ' The _auto columns use the same types as their plain counterparts: cod_tipo_voce_auto is
        ' text, cod_voce_auto is Decimal and cod_impegno_auto is text.
        s.Parameters.Add(New OleDbParameter("cod_voce_auto", OleDbType.Decimal, 0, "cod_voce_auto"))
        s.Parameters.Add(New OleDbParameter("cod_impegno_auto", OleDbType.VarWChar, 255, "cod_impegno_auto"))
        s.Parameters.Add(New OleDbParameter("mov_collegati", OleDbType.VarWChar, 255, "mov_collegati"))
        s.Parameters.Add(New OleDbParameter("cod_bollo", OleDbType.Decimal, 0, "cod_bollo"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        s.Parameters.Add(New OleDbParameter("compute_0050", OleDbType.VarWChar, 255, "compute_0050"))
        s.Parameters.Add(New OleDbParameter("ind_invio", OleDbType.VarWChar, 255, "ind_invio"))
        s.Parameters.Add(New OleDbParameter("ind_prod", OleDbType.VarWChar, 255, "ind_prod"))
        ' compute_0053 closes the list as the 53rd column and marker. compute_0050 comes three
        ' places earlier, ahead of ind_invio and ind_prod.
        s.Parameters.Add(New OleDbParameter("compute_0053", OleDbType.VarWChar, 255, "compute_0053"))
        
        Return s
    End Function
    
    ''' <summary>
    ''' The SET list is the insert list in the same order, so the only extra parameters are the two
    ''' for the WHERE.
    ''' </summary>
    Public Function SQLDef_UpdateMandato(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' That gives 53 SET markers plus 2 WHERE markers, for 55 parameters. Both anno_eserc and
        ' cod_mandato are rewritten in SET, so the WHERE uses their _orig copies, as in the
        ' updates above.
        Dim SQLUpdate As String = "UPDATE Mandato SET progr_mandato = ?, cod_mandato = ?, denominazione = ?, imp_mandato = ?, desc_mandato = ?, data_estinz = ?, data_emis = ?, data_annulla = ?, data_validazione = ?, ind_stampa = ?, ind_fondo_econ = ?, imp_ritenute = ?, ind_collettivo = ?, rit_irpef = ?, rit_acc = ?, rit_prev = ?, rit_inpdap = ?, rit_irap = ?, cod_voce = ?, rit_inps = ?, ind_fluban = ?, st_stanziamento = ?, st_emessi = ?, st_disponibile = ?, cod_sogg = ?, cod_centro_spesa = ?, anno_eserc = ?, tipo_bilancio = ?, cod_stato = ?, cod_coordinate = ?, cod_tipo_sogg = ?, imp_pagato = ?, desc_cons = ?, rit_ant = ?, cod_tipo_voce = ?, cod_impegno = ?, tipo_mandato = ?, ind_automatismo = ?, [note] = ?, ind_regol = ?, giro_fondo = ?, imp_spese = ?, utente = ?, cod_tipo_voce_auto = ?, cod_voce_auto = ?, cod_impegno_auto = ?, mov_collegati = ?, cod_bollo = ?, desc_voce = ?, compute_0050 = ?, ind_invio = ?, ind_prod = ?, compute_0053 = ? WHERE anno_eserc = ? AND cod_mandato = ?"
        Dim s As OleDbCommand = New OleDbCommand(SQLUpdate, dc)
        
        s.Parameters.Add(New OleDbParameter("progr_mandato", OleDbType.Decimal, 0, "progr_mandato"))
        s.Parameters.Add(New OleDbParameter("cod_mandato", OleDbType.VarWChar, 255, "cod_mandato"))
        s.Parameters.Add(New OleDbParameter("denominazione", OleDbType.VarWChar, 255, "denominazione"))
        s.Parameters.Add(New OleDbParameter("imp_mandato", OleDbType.Currency, 0, "imp_mandato"))
        s.Parameters.Add(New OleDbParameter("desc_mandato", OleDbType.VarWChar, 255, "desc_mandato"))
        s.Parameters.Add(New OleDbParameter("data_estinz", OleDbType.DBDate, 0, "data_estinz"))
        s.Parameters.Add(New OleDbParameter("data_emis", OleDbType.DBDate, 0, "data_emis"))
        s.Parameters.Add(New OleDbParameter("data_annulla", OleDbType.DBDate, 0, "data_annulla"))
        s.Parameters.Add(New OleDbParameter("data_validazione", OleDbType.DBDate, 0, "data_validazione"))
        s.Parameters.Add(New OleDbParameter("ind_stampa", OleDbType.VarWChar, 255, "ind_stampa"))
        s.Parameters.Add(New OleDbParameter("ind_fondo_econ", OleDbType.VarWChar, 255, "ind_fondo_econ"))
        s.Parameters.Add(New OleDbParameter("imp_ritenute", OleDbType.Currency, 0, "imp_ritenute"))
        s.Parameters.Add(New OleDbParameter("ind_collettivo", OleDbType.VarWChar, 255, "ind_collettivo"))
        s.Parameters.Add(New OleDbParameter("rit_irpef", OleDbType.Currency, 0, "rit_irpef"))
        s.Parameters.Add(New OleDbParameter("rit_acc", OleDbType.Currency, 0, "rit_acc"))
        s.Parameters.Add(New OleDbParameter("rit_prev", OleDbType.Currency, 0, "rit_prev"))
        s.Parameters.Add(New OleDbParameter("rit_inpdap", OleDbType.Currency, 0, "rit_inpdap"))
        s.Parameters.Add(New OleDbParameter("rit_irap", OleDbType.Currency, 0, "rit_irap"))
        s.Parameters.Add(New OleDbParameter("cod_voce", OleDbType.Decimal, 0, "cod_voce"))
        s.Parameters.Add(New OleDbParameter("rit_inps", OleDbType.Currency, 0, "rit_inps"))
        s.Parameters.Add(New OleDbParameter("ind_fluban", OleDbType.VarWChar, 255, "ind_fluban"))
        s.Parameters.Add(New OleDbParameter("st_stanziamento", OleDbType.Currency, 0, "st_stanziamento"))
        s.Parameters.Add(New OleDbParameter("st_emessi", OleDbType.Currency, 0, "st_emessi"))
        s.Parameters.Add(New OleDbParameter("st_disponibile", OleDbType.Currency, 0, "st_disponibile"))
        s.Parameters.Add(New OleDbParameter("cod_sogg", OleDbType.Decimal, 0, "cod_sogg"))
        s.Parameters.Add(New OleDbParameter("cod_centro_spesa", OleDbType.Decimal, 0, "cod_centro_spesa"))
        ' This is the new year written to the row. The old year travels in anno_eserc_orig so the
        ' stored row can still be found.
        s.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Decimal, 0, "anno_eserc"))
        s.Parameters.Add(New OleDbParameter("tipo_bilancio", OleDbType.VarWChar, 255, "tipo_bilancio"))
        s.Parameters.Add(New OleDbParameter("cod_stato", OleDbType.Decimal, 0, "cod_stato"))
        s.Parameters.Add(New OleDbParameter("cod_coordinate", OleDbType.Decimal, 0, "cod_coordinate"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_sogg", OleDbType.VarWChar, 255, "cod_tipo_sogg"))
        s.Parameters.Add(New OleDbParameter("imp_pagato", OleDbType.Currency, 0, "imp_pagato"))
        s.Parameters.Add(New OleDbParameter("desc_cons", OleDbType.VarWChar, 255, "desc_cons"))
        s.Parameters.Add(New OleDbParameter("rit_ant", OleDbType.Currency, 0, "rit_ant"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_voce", OleDbType.VarWChar, 255, "cod_tipo_voce"))
        s.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))
        s.Parameters.Add(New OleDbParameter("tipo_mandato", OleDbType.VarWChar, 255, "tipo_mandato"))
        s.Parameters.Add(New OleDbParameter("ind_automatismo", OleDbType.VarWChar, 255, "ind_automatismo"))
        s.Parameters.Add(New OleDbParameter("note", OleDbType.VarWChar, 255, "note"))
        s.Parameters.Add(New OleDbParameter("ind_regol", OleDbType.VarWChar, 255, "ind_regol"))
        s.Parameters.Add(New OleDbParameter("giro_fondo", OleDbType.VarWChar, 255, "giro_fondo"))
        s.Parameters.Add(New OleDbParameter("imp_spese", OleDbType.Currency, 0, "imp_spese"))
        s.Parameters.Add(New OleDbParameter("utente", OleDbType.VarWChar, 255, "utente"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_voce_auto", OleDbType.VarWChar, 255, "cod_tipo_voce_auto"))
        s.Parameters.Add(New OleDbParameter("cod_voce_auto", OleDbType.Decimal, 0, "cod_voce_auto"))
        s.Parameters.Add(New OleDbParameter("cod_impegno_auto", OleDbType.VarWChar, 255, "cod_impegno_auto"))
        s.Parameters.Add(New OleDbParameter("mov_collegati", OleDbType.VarWChar, 255, "mov_collegati"))
        s.Parameters.Add(New OleDbParameter("cod_bollo", OleDbType.Decimal, 0, "cod_bollo"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        s.Parameters.Add(New OleDbParameter("compute_0050", OleDbType.VarWChar, 255, "compute_0050"))
        s.Parameters.Add(New OleDbParameter("ind_invio", OleDbType.VarWChar, 255, "ind_invio"))
        s.Parameters.Add(New OleDbParameter("ind_prod", OleDbType.VarWChar, 255, "ind_prod"))
        s.Parameters.Add(New OleDbParameter("compute_0053", OleDbType.VarWChar, 255, "compute_0053"))
        ' These must stay after compute_0053 and in WHERE order: year, then code.
        s.Parameters.Add(New OleDbParameter("anno_eserc_orig", OleDbType.Decimal, 0, "anno_eserc_orig"))
        ' A code edited from M1 to M2 sends M2 at the second SET marker and M1 here. If both the
        ' year and the code change, the row is found by the old pair.
        s.Parameters.Add(New OleDbParameter("cod_mandato_orig", OleDbType.VarWChar, 255, "cod_mandato_orig"))
        
        ' Two stored Mandato rows sharing the old year and code would both be overwritten with
        ' this row's values.
        Return s
    End Function
    
'Riaccertamento
    Public Function SQLDef_InsertRiaccertamento(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' Riaccertamento insert: 10 columns and 10 parameters in matching order.
        Dim SQLInsert As String = "INSERT INTO Riaccertamento (cod_var_movim, data_variazione, cod_impegno, cod_accert, provvedimento, imp_variaz, data_approv_var, cod_voce, compute_0009, desc_voce) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' The ten parameters are five texts of up to 255 characters, two Decimals, two date-only
        ' values and one Currency amount.
        Dim s As OleDbCommand = New OleDbCommand(SQLInsert, dc)
        
        s.Parameters.Add(New OleDbParameter("cod_var_movim", OleDbType.Decimal, 0, "cod_var_movim"))
        ' data_variazione is one of the three columns the update matches on, and it is sent
        ' date-only. Two variations on the same day for the same movement and commitment share
        ' that key.
        s.Parameters.Add(New OleDbParameter("data_variazione", OleDbType.DBDate, 0, "data_variazione"))
        s.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))
        s.Parameters.Add(New OleDbParameter("cod_accert", OleDbType.VarWChar, 255, "cod_accert"))
        s.Parameters.Add(New OleDbParameter("provvedimento", OleDbType.VarWChar, 255, "provvedimento"))
        s.Parameters.Add(New OleDbParameter("imp_variaz", OleDbType.Currency, 0, "imp_variaz"))
        s.Parameters.Add(New OleDbParameter("data_approv_var", OleDbType.DBDate, 0, "data_approv_var"))
        s.Parameters.Add(New OleDbParameter("cod_voce", OleDbType.Decimal, 0, "cod_voce"))
        ' Here compute_0009 comes before desc_voce, unlike Impegno and Liquidazione where
        ' desc_voce comes before the compute_ column. The order follows only this table's column
        ' list.
        s.Parameters.Add(New OleDbParameter("compute_0009", OleDbType.VarWChar, 255, "compute_0009"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        
        Return s
    End Function
    
    ''' <summary>
    ''' cod_accert, provvedimento, imp_variaz and the other non-key columns are written but take no
    ''' part in finding the row.
    ''' </summary>
    Public Function SQLDef_UpdateRiaccertamento(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' A row is identified by three columns: cod_var_movim, data_variazione and cod_impegno.
        ' All three are rewritten in SET, so three _orig values feed the WHERE. That gives 10 SET
        ' markers plus 3 WHERE markers, for 13 parameters.
        Dim SQLUpdate As String = "UPDATE Riaccertamento SET cod_var_movim = ?, data_variazione = ?, cod_impegno = ?, cod_accert = ?, provvedimento = ?, imp_variaz = ?, data_approv_var = ?, cod_voce = ?, compute_0009 = ?, desc_voce = ? WHERE cod_var_movim = ? AND data_variazione = ? AND cod_impegno = ?"
        Dim s As OleDbCommand = New OleDbCommand(SQLUpdate, dc)
        
        s.Parameters.Add(New OleDbParameter("cod_var_movim", OleDbType.Decimal, 0, "cod_var_movim"))
        ' This parameter and data_variazione_orig both use DBDate, so the date that finds the row
        ' and the date written back are bound the same way.
        s.Parameters.Add(New OleDbParameter("data_variazione", OleDbType.DBDate, 0, "data_variazione"))
        s.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))
        s.Parameters.Add(New OleDbParameter("cod_accert", OleDbType.VarWChar, 255, "cod_accert"))
        s.Parameters.Add(New OleDbParameter("provvedimento", OleDbType.VarWChar, 255, "provvedimento"))
        s.Parameters.Add(New OleDbParameter("imp_variaz", OleDbType.Currency, 0, "imp_variaz"))
        s.Parameters.Add(New OleDbParameter("data_approv_var", OleDbType.DBDate, 0, "data_approv_var"))
        s.Parameters.Add(New OleDbParameter("cod_voce", OleDbType.Decimal, 0, "cod_voce"))
        s.Parameters.Add(New OleDbParameter("compute_0009", OleDbType.VarWChar, 255, "compute_0009"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        ' These three must stay last and in the WHERE order shown. Their types must match the SET
        ' parameters for the same columns.
        s.Parameters.Add(New OleDbParameter("cod_var_movim_orig", OleDbType.Decimal, 0, "cod_var_movim_orig"))
        ' DBDate sends only the day of the old value, so only the day takes part in the match.
        s.Parameters.Add(New OleDbParameter("data_variazione_orig", OleDbType.DBDate, 0, "data_variazione_orig"))
        ' Example: a commitment code changed from C1 to C2 sends C2 at the third SET marker and C1
        ' here. With the other two _orig values unchanged, the C1 row is the one found.
        s.Parameters.Add(New OleDbParameter("cod_impegno_orig", OleDbType.VarWChar, 255, "cod_impegno_orig"))
        
        Return s
    End Function
    
'Radiazioni su impegno
    Public Function SQLDef_InsertStoricizzazioni(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' Storicizzazione insert: 10 columns and 10 parameters in matching order.
        Dim SQLInsert As String = "INSERT INTO Storicizzazione (cod_var_movim, data_variazione, imp_variaz, cod_impegno, provvedimento, data_approv_var, cod_accert, cod_voce, desc_voce, voce) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' Storicizzazione holds nine of Riaccertamento's columns plus voce in place of
        ' compute_0009, but in a different order. Its parameters must follow this list, not the
        ' Riaccertamento one.
        Dim s As OleDbCommand = New OleDbCommand(SQLInsert, dc)
        
        s.Parameters.Add(New OleDbParameter("cod_var_movim", OleDbType.Decimal, 0, "cod_var_movim"))
        s.Parameters.Add(New OleDbParameter("data_variazione", OleDbType.DBDate, 0, "data_variazione"))
        ' imp_variaz is third here but sixth in Riaccertamento. A parameter block copied between
        ' the two functions would bind it to the wrong marker.
        s.Parameters.Add(New OleDbParameter("imp_variaz", OleDbType.Currency, 0, "imp_variaz"))
        s.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))
        s.Parameters.Add(New OleDbParameter("provvedimento", OleDbType.VarWChar, 255, "provvedimento"))
        s.Parameters.Add(New OleDbParameter("data_approv_var", OleDbType.DBDate, 0, "data_approv_var"))
        s.Parameters.Add(New OleDbParameter("cod_accert", OleDbType.VarWChar, 255, "cod_accert"))
        s.Parameters.Add(New OleDbParameter("cod_voce", OleDbType.Decimal, 0, "cod_voce"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        ' voce is text up to 255 characters and is bound apart from the Decimal cod_voce and the
        ' text desc_voce.
        s.Parameters.Add(New OleDbParameter("voce", OleDbType.VarWChar, 255, "voce"))
        
        Return s
    End Function
    
    ''' <summary>
    ''' cod_var_movim is not in the WHERE, unlike Riaccertamento. Two rows with the same day and
    ''' commitment are both rewritten even if their cod_var_movim values differ.
    ''' </summary>
    Public Function SQLDef_UpdateStoricizzazioni(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' That gives 10 SET markers plus 2 WHERE markers, for 12 parameters. Both matched columns
        ' are also rewritten in SET, so the WHERE takes data_variazione_orig and cod_impegno_orig.
        Dim SQLUpdate As String = "UPDATE Storicizzazione SET cod_var_movim = ?, data_variazione = ?, imp_variaz = ?, cod_impegno = ?, provvedimento = ?, data_approv_var = ?, cod_accert = ?, cod_voce = ?, desc_voce = ?, voce = ? WHERE data_variazione = ? AND cod_impegno = ?"
        Dim s As OleDbCommand = New OleDbCommand(SQLUpdate, dc)
        
        ' cod_var_movim is still written by SET, so an edit to it is saved. It has no _orig copy
        ' because it is not used to find the row.
        s.Parameters.Add(New OleDbParameter("cod_var_movim", OleDbType.Decimal, 0, "cod_var_movim"))
        s.Parameters.Add(New OleDbParameter("data_variazione", OleDbType.DBDate, 0, "data_variazione"))
        s.Parameters.Add(New OleDbParameter("imp_variaz", OleDbType.Currency, 0, "imp_variaz"))
        s.Parameters.Add(New OleDbParameter("cod_impegno", OleDbType.VarWChar, 255, "cod_impegno"))
        s.Parameters.Add(New OleDbParameter("provvedimento", OleDbType.VarWChar, 255, "provvedimento"))
        s.Parameters.Add(New OleDbParameter("data_approv_var", OleDbType.DBDate, 0, "data_approv_var"))
        s.Parameters.Add(New OleDbParameter("cod_accert", OleDbType.VarWChar, 255, "cod_accert"))
        s.Parameters.Add(New OleDbParameter("cod_voce", OleDbType.Decimal, 0, "cod_voce"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        s.Parameters.Add(New OleDbParameter("voce", OleDbType.VarWChar, 255, "voce"))
        ' These must stay last, date first and then commitment code, as in the WHERE.
        s.Parameters.Add(New OleDbParameter("data_variazione_orig", OleDbType.DBDate, 0, "data_variazione_orig"))
        ' Example: moving a row from day D1 to day D2 sends D2 at the second marker and D1 here,
        ' so the stored D1 row for that commitment is the one updated.
        s.Parameters.Add(New OleDbParameter("cod_impegno_orig", OleDbType.VarWChar, 255, "cod_impegno_orig"))
        
        Return s
    End Function
    
'Inventario
    Public Function SQLDef_InsertInventario(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' Inventario insert: 26 columns, markers and parameters. The text parameters here are
        ' given size 0, so each one's size is taken from its value rather than capped at 255 as in
        ' the other tables.
        Dim SQLInsert As String = "INSERT INTO Inventario (IDUbicazione, cod_categoria_k, cod_gruppo_k, cod_sottgrp_k, cod_bene_k, desc_bene_mobiliare, cod_centro_spesa, valore_acquisizione, flg_scar, cod_cons_att, denominazione, cod_buono_carico, cod_forn, cod_tipo_forn, denominazione_fornitore, val_tot, prot_fattura, progr_mandato, marca, matricola, modello, cod_uff, cod_ubic_mob, cod_mandato, anno_eserc, [note]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' Numbers here are bound as Double rather than Decimal. A Double holds whole numbers
        ' exactly only up to 9007199254740992, so larger codes would be rounded.
        Dim s As OleDbCommand = New OleDbCommand(SQLInsert, dc)
        
        ' IDUbicazione is written only on insert, and the update leaves it as it is.
        s.Parameters.Add(New OleDbParameter("IDUbicazione", OleDbType.VarWChar, 0, "IDUbicazione"))
        ' cod_categoria_k is the first key part. In the update its new value goes first in SET,
        ' and its old value is the first of the four WHERE values.
        s.Parameters.Add(New OleDbParameter("cod_categoria_k", OleDbType.Double, 0, "cod_categoria_k"))
        ' cod_gruppo_k is text while the other parts of the four-part key are Double. The update
        ' must keep the same types for the key and its _orig copy.
        s.Parameters.Add(New OleDbParameter("cod_gruppo_k", OleDbType.VarWChar, 0, "cod_gruppo_k"))
        s.Parameters.Add(New OleDbParameter("cod_sottgrp_k", OleDbType.Double, 0, "cod_sottgrp_k"))
        s.Parameters.Add(New OleDbParameter("cod_bene_k", OleDbType.Double, 0, "cod_bene_k"))
        ' With size 0 the length comes from the value when the command runs, so a 300-character
        ' description is sent whole. Whether it fits depends on the column.
        s.Parameters.Add(New OleDbParameter("desc_bene_mobiliare", OleDbType.VarWChar, 0, "desc_bene_mobiliare"))
        s.Parameters.Add(New OleDbParameter("cod_centro_spesa", OleDbType.Double, 0, "cod_centro_spesa"))
        ' This is the same four-decimal Currency encoding used elsewhere; an acquisition value of
        ' 350.75 goes as 3507500.
        s.Parameters.Add(New OleDbParameter("valore_acquisizione", OleDbType.Currency, 0, "valore_acquisizione"))
        ' flg_scar is plain text, and nothing here limits it to particular values.
        s.Parameters.Add(New OleDbParameter("flg_scar", OleDbType.VarWChar, 0, "flg_scar"))
        s.Parameters.Add(New OleDbParameter("cod_cons_att", OleDbType.Double, 0, "cod_cons_att"))
        s.Parameters.Add(New OleDbParameter("denominazione", OleDbType.VarWChar, 0, "denominazione"))
        s.Parameters.Add(New OleDbParameter("cod_buono_carico", OleDbType.Double, 0, "cod_buono_carico"))
        s.Parameters.Add(New OleDbParameter("cod_forn", OleDbType.Double, 0, "cod_forn"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_forn", OleDbType.VarWChar, 0, "cod_tipo_forn"))
        s.Parameters.Add(New OleDbParameter("denominazione_fornitore", OleDbType.VarWChar, 0, "denominazione_fornitore"))
        ' val_tot is stored as the row holds it and is not worked out from valore_acquisizione
        ' here.
        s.Parameters.Add(New OleDbParameter("val_tot", OleDbType.Currency, 0, "val_tot"))
        s.Parameters.Add(New OleDbParameter("prot_fattura", OleDbType.VarWChar, 0, "prot_fattura"))
        ' progr_mandato and cod_mandato are bound here as Double and as text without a size limit.
        ' The Mandato functions bind the same names as Decimal and as 255-character text.
        s.Parameters.Add(New OleDbParameter("progr_mandato", OleDbType.Double, 0, "progr_mandato"))
        s.Parameters.Add(New OleDbParameter("marca", OleDbType.VarWChar, 0, "marca"))
        s.Parameters.Add(New OleDbParameter("matricola", OleDbType.VarWChar, 0, "matricola"))
        s.Parameters.Add(New OleDbParameter("modello", OleDbType.VarWChar, 0, "modello"))
        s.Parameters.Add(New OleDbParameter("cod_uff", OleDbType.VarWChar, 0, "cod_uff"))
        s.Parameters.Add(New OleDbParameter("cod_ubic_mob", OleDbType.VarWChar, 0, "cod_ubic_mob"))
        s.Parameters.Add(New OleDbParameter("cod_mandato", OleDbType.VarWChar, 0, "cod_mandato"))
        ' anno_eserc is Double here. A year is a small whole number, so it goes through without
        ' rounding.
        s.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Double, 0, "anno_eserc"))
        ' The SQL text brackets [note], but this parameter uses the bare name and source column,
        ' as in the Mandato functions.
        s.Parameters.Add(New OleDbParameter("note", OleDbType.VarWChar, 0, "note"))
        
        Return s
    End Function
    
    ''' <summary>
    ''' A row is found only when all four _orig values match. A DBNull in any one of them matches
    ''' nothing, because = NULL is never true.
    ''' </summary>
    Public Function SQLDef_UpdateInventario(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' The row is found by a four-part key: cod_categoria_k, cod_gruppo_k, cod_sottgrp_k and
        ' cod_bene_k. All four are also rewritten in SET, so their _orig copies drive the WHERE.
        ' That gives 25 SET markers plus 4 WHERE markers, for 29 parameters.
        Dim SQLUpdate As String = "UPDATE Inventario SET cod_categoria_k = ?, cod_gruppo_k = ?, cod_sottgrp_k = ?, cod_bene_k = ?, desc_bene_mobiliare = ?, cod_centro_spesa = ?, valore_acquisizione = ?, flg_scar = ?, cod_cons_att = ?, denominazione = ?, cod_buono_carico = ?, cod_forn = ?, cod_tipo_forn = ?, denominazione_fornitore = ?, val_tot = ?, prot_fattura = ?, progr_mandato = ?, marca = ?, matricola = ?, modello = ?, cod_uff = ?, cod_ubic_mob = ?, cod_mandato = ?, anno_eserc = ?, [note] = ? WHERE cod_categoria_k = ? AND cod_gruppo_k = ? AND cod_sottgrp_k = ? AND cod_bene_k = ?"
        Dim s As OleDbCommand = New OleDbCommand(SQLUpdate, dc)
        
        ' From here on the list is the insert list without its first entry, so the first SET
        ' parameter is the insert's second.
        s.Parameters.Add(New OleDbParameter("cod_categoria_k", OleDbType.Double, 0, "cod_categoria_k"))
        ' This text key part has size 0, so its length comes from the value. Its WHERE copy,
        ' cod_gruppo_k_orig, is bound the same way.
        s.Parameters.Add(New OleDbParameter("cod_gruppo_k", OleDbType.VarWChar, 0, "cod_gruppo_k"))
        s.Parameters.Add(New OleDbParameter("cod_sottgrp_k", OleDbType.Double, 0, "cod_sottgrp_k"))
        s.Parameters.Add(New OleDbParameter("cod_bene_k", OleDbType.Double, 0, "cod_bene_k"))
        s.Parameters.Add(New OleDbParameter("desc_bene_mobiliare", OleDbType.VarWChar, 0, "desc_bene_mobiliare"))
        s.Parameters.Add(New OleDbParameter("cod_centro_spesa", OleDbType.Double, 0, "cod_centro_spesa"))
        s.Parameters.Add(New OleDbParameter("valore_acquisizione", OleDbType.Currency, 0, "valore_acquisizione"))
        s.Parameters.Add(New OleDbParameter("flg_scar", OleDbType.VarWChar, 0, "flg_scar"))
        s.Parameters.Add(New OleDbParameter("cod_cons_att", OleDbType.Double, 0, "cod_cons_att"))
        s.Parameters.Add(New OleDbParameter("denominazione", OleDbType.VarWChar, 0, "denominazione"))
        s.Parameters.Add(New OleDbParameter("cod_buono_carico", OleDbType.Double, 0, "cod_buono_carico"))
        s.Parameters.Add(New OleDbParameter("cod_forn", OleDbType.Double, 0, "cod_forn"))
        s.Parameters.Add(New OleDbParameter("cod_tipo_forn", OleDbType.VarWChar, 0, "cod_tipo_forn"))
        s.Parameters.Add(New OleDbParameter("denominazione_fornitore", OleDbType.VarWChar, 0, "denominazione_fornitore"))
        s.Parameters.Add(New OleDbParameter("val_tot", OleDbType.Currency, 0, "val_tot"))
        s.Parameters.Add(New OleDbParameter("prot_fattura", OleDbType.VarWChar, 0, "prot_fattura"))
        s.Parameters.Add(New OleDbParameter("progr_mandato", OleDbType.Double, 0, "progr_mandato"))
        s.Parameters.Add(New OleDbParameter("marca", OleDbType.VarWChar, 0, "marca"))
        s.Parameters.Add(New OleDbParameter("matricola", OleDbType.VarWChar, 0, "matricola"))
        s.Parameters.Add(New OleDbParameter("modello", OleDbType.VarWChar, 0, "modello"))
        s.Parameters.Add(New OleDbParameter("cod_uff", OleDbType.VarWChar, 0, "cod_uff"))
        s.Parameters.Add(New OleDbParameter("cod_ubic_mob", OleDbType.VarWChar, 0, "cod_ubic_mob"))
        s.Parameters.Add(New OleDbParameter("cod_mandato", OleDbType.VarWChar, 0, "cod_mandato"))
        s.Parameters.Add(New OleDbParameter("anno_eserc", OleDbType.Double, 0, "anno_eserc"))
        s.Parameters.Add(New OleDbParameter("note", OleDbType.VarWChar, 0, "note"))
        ' These must stay last, in WHERE order. Their types mirror the SET parameters for the same
        ' columns: Double, text, Double, Double.
        s.Parameters.Add(New OleDbParameter("cod_categoria_k_orig", OleDbType.Double, 0, "cod_categoria_k_orig"))
        ' Example: moving an item from group G1 to G2 sends G2 at the second SET marker and G1
        ' here. The category, subgroup and item values are sent unchanged.
        s.Parameters.Add(New OleDbParameter("cod_gruppo_k_orig", OleDbType.VarWChar, 0, "cod_gruppo_k_orig"))
        s.Parameters.Add(New OleDbParameter("cod_sottgrp_k_orig", OleDbType.Double, 0, "cod_sottgrp_k_orig"))
        s.Parameters.Add(New OleDbParameter("cod_bene_k_orig", OleDbType.Double, 0, "cod_bene_k_orig"))
        
        Return s
    End Function
    
'BilancioAssegnazioni
    Public Function SQLDef_InsertBilancioAssegnazioni(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' BilancioAssegnazione insert: 8 columns, markers and parameters.
        Dim SQLInsert As String = "INSERT INTO BilancioAssegnazione (IDContoQuartoLivello, cod_assegn, data_assegn, tipo_assegn, cod_accert, imp_assegn, desc_voce, compute_0007) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        ' IDContoQuartoLivello is bound as 255-character text, not as a number. Of the eight
        ' parameters, only imp_assegn is Currency and only data_assegn is a date.
        Dim s As OleDbCommand = New OleDbCommand(SQLInsert, dc)
        
        s.Parameters.Add(New OleDbParameter("IDContoQuartoLivello", OleDbType.VarWChar, 255, "IDContoQuartoLivello"))
        s.Parameters.Add(New OleDbParameter("cod_assegn", OleDbType.VarWChar, 255, "cod_assegn"))
        ' The insert binds data_assegn date-only, while the update binds it as Date with the time
        ' of day. A value with a time of day is sent without it here and with it by the update.
        s.Parameters.Add(New OleDbParameter("data_assegn", OleDbType.DBDate, 0, "data_assegn"))
        s.Parameters.Add(New OleDbParameter("tipo_assegn", OleDbType.VarWChar, 255, "tipo_assegn"))
        s.Parameters.Add(New OleDbParameter("cod_accert", OleDbType.VarWChar, 255, "cod_accert"))
        ' imp_assegn is sent on the same four-decimal Currency scale as the other amounts.
        s.Parameters.Add(New OleDbParameter("imp_assegn", OleDbType.Currency, 0, "imp_assegn"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        s.Parameters.Add(New OleDbParameter("compute_0007", OleDbType.VarWChar, 255, "compute_0007"))
        
        Return s
    End Function
    
    ''' <summary>
    ''' With a one-column key, two stored rows sharing the old cod_assegn would both be rewritten
    ''' with this row's values.
    ''' </summary>
    Public Function SQLDef_UpdateBilancioAssegnazioni(ByVal dc As OleDbConnection) As OleDbCommand
        
        ' cod_assegn alone identifies the row. It is also rewritten in SET, so cod_assegn_orig
        ' supplies the single WHERE marker. That gives 8 SET markers plus 1 WHERE marker, for 9
        ' parameters.
        Dim SQLUpdate As String = "UPDATE BilancioAssegnazione SET IDContoQuartoLivello = ?, cod_assegn = ?, data_assegn = ?, tipo_assegn = ?, cod_accert = ?, imp_assegn = ?, desc_voce = ?, compute_0007 = ? WHERE cod_assegn = ?"
        Dim s As OleDbCommand = New OleDbCommand(SQLUpdate, dc)
        
        ' IDContoQuartoLivello is rewritten on each update with whatever the row holds. It plays
        ' no part in finding the row.
        s.Parameters.Add(New OleDbParameter("IDContoQuartoLivello", OleDbType.VarWChar, 255, "IDContoQuartoLivello"))
        ' This is the new cod_assegn written to the row. The value used to find the row comes from
        ' cod_assegn_orig, the last parameter.
        s.Parameters.Add(New OleDbParameter("cod_assegn", OleDbType.VarWChar, 255, "cod_assegn"))
        ' OleDbType.Date carries the time of day along with the date, so here the full value of
        ' data_assegn is sent.
        s.Parameters.Add(New OleDbParameter("data_assegn", OleDbType.Date, 0, "data_assegn"))
        s.Parameters.Add(New OleDbParameter("tipo_assegn", OleDbType.VarWChar, 255, "tipo_assegn"))
        s.Parameters.Add(New OleDbParameter("cod_accert", OleDbType.VarWChar, 255, "cod_accert"))
        s.Parameters.Add(New OleDbParameter("imp_assegn", OleDbType.Currency, 0, "imp_assegn"))
        s.Parameters.Add(New OleDbParameter("desc_voce", OleDbType.VarWChar, 255, "desc_voce"))
        s.Parameters.Add(New OleDbParameter("compute_0007", OleDbType.VarWChar, 255, "compute_0007"))
        ' VarChar binds this key as non-Unicode text. It must stay last to match the only WHERE
        ' marker.
        s.Parameters.Add(New OleDbParameter("cod_assegn_orig", OleDbType.VarChar, 255, "cod_assegn_orig"))
        
        ' Example: recoding an assignment from A1 to A2 sends A2 at the second marker and A1 at
        ' the ninth, so the A1 row is found and renamed.
        Return s
    End Function
    
End Module
