''' <summary>
''' Gathers helpers for the application's forms: fixing the case of a word, compacting and backing
''' up the Access database file, filling grid value lists, reading Excel cells, printing a grid, and
''' turning a grid's filter row into a filter expression. The database helpers share module-level
''' settings for provider, password, drive, path and database name, which are only read here.
''' CreaBackupDataBase closes the caller's connection around CompattaDataBase, because compaction
''' needs the file free, and then reopens it. FiltraDataGrid maps each filtered column's caption to
''' a type and hands date and number terms to FiltraDataGrid_Date and FiltraDataGrid_Integer,
''' joining the terms with AND.
''' </summary>
Module ModFunzioniUtili

    ''' <summary>
    ''' Splits the text into its first character and the rest and cases them separately, so "rOSSI"
    ''' gives "Rossi". An empty string makes Substring(0, 1) throw, so callers must pass at least
    ''' one character.
    ''' </summary>
    Function InizialeMaiuscola(ByVal sValore As String) As String
        '-------------------------------------------------------
        'Imposta la prima lettera MAIUSCOLA e le successive minuscole
        '-------------------------------------------------------
        Return sValore.Substring(0, 1).ToUpper + sValore.Substring(1, sValore.Length - 1).ToLower

    End Function

    ''' <summary>
    ''' sDBName is a path without extension: the source is sDBName &amp; ".mdb" and the temporary
    ''' target is sDBName &amp; "2.mdb". Returns True only when compaction, delete and rename all
    ''' succeed. Any failure returns False and shows a message box only if bMostraErrore is set.
    ''' </summary>
    Function CompattaDataBase(ByVal sDBName As String, ByVal bPassword As Boolean, ByVal bMostraErrore As Boolean) As Boolean
        '------------------------------------------------------------
        'Deve essere chiamata quando il db è chiuso, non deve avere
        'connessioni aperte, altrimenti da errore
        '------------------------------------------------------------

        Dim rc As Boolean = False
        ' The JRO engine compacts by writing a new file, so the original is replaced only after
        ' the copy has been fully written.
        Dim oDBEngine As JRO.JetEngine

        Try
            oDBEngine = New JRO.JetEngine
            ' Both connection strings are the shared provider prefix plus the file name, with the
            ' shared password text appended only when bPassword is True. The source and the target
            ' therefore open with the same credentials.
            oDBEngine.CompactDatabase((sDBProvider & sDBName & ".mdb; ") + IIf(bPassword, sDBPassword, ""), _
                                      (sDBProvider & sDBName & "2.mdb; ") + IIf(bPassword, sDBPassword, ""))

            'Cancello il database originale e rinomino quello compattato
            System.IO.File.Delete(sDBName & ".mdb")
            ' The compacted file takes the original name only after the original has been deleted.
            ' If the delete throws, the rename is skipped and the "2.mdb" copy is left beside the
            ' original.
            Rename(sDBName & "2.mdb", sDBName & ".mdb")

            ' This is reached only when every step above has completed without an exception.
            rc = True

        Catch ex As Exception

            ' Errors are swallowed either way. The flag only chooses whether the user sees them.
            If bMostraErrore Then MessageBox.Show(ex.Message, "Eccezione", _
                                                  MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            oDBEngine = Nothing
            ' The result is assigned in Finally so that the function returns rc on both the
            ' success path and the error path.
            CompattaDataBase = rc
        End Try

    End Function

    ''' <summary>
    ''' Has no Try block, so errors from the file operations or the zip go to the caller. It returns
    ''' True whenever it gets to the end. All paths are built from the shared drive, path and
    ''' database-name settings.
    ''' </summary>
    Function CreaBackupDataBase(ByVal dc As OleDb.OleDbConnection) As Boolean
        '--------------------------------------------------------
        'dc -> connessione da usare (è già aperta e va lasciata aperta)
        '--------------------------------------------------------

        'Cancello eventuali backup precedenti
        System.IO.File.Delete(sDriveServer & sPathServer & "\" & sDBName & "Mnt.mdb")
        ' File.Delete does not throw when the file is missing, so a first run with no earlier
        ' backup passes these two lines.
        System.IO.File.Delete(sDriveServer & sPathServer & "\" & sDBName & "Mnt.zip")

        'Ripulisce e compatta database (la compattazione vuole il db senza connessioni aperte)
        dc.Close()
        ' Gets the full path without extension, because CompattaDataBase appends ".mdb" itself.
        ' Its own errors are shown and swallowed, so the backup goes on with whatever .mdb file is
        ' present.
        CompattaDataBase(sDriveServer & sPathServer & "\" & sDBName, True, True)
        ' Reopens the connection so that the caller gets it back open, as the method's contract
        ' requires.
        dc.Open()

        'Copio il database
        System.IO.File.Copy(sDriveServer & sPathServer & "\" & sDBName & ".mdb", _
                            sDriveServer & sPathServer & "\" & sDBName & "Mnt.mdb")

        'Comprimo
        Dim oZip As C1.C1Zip.C1ZipFile
        ' The zip gets the same base name as the copy with the "Mnt" suffix, so each run replaces
        ' the previous backup pair once the deletes above have run.
        oZip = New C1.C1Zip.C1ZipFile
        ' The archive is created first and the entry added afterwards. The "Mnt.mdb" copy stays on
        ' disk next to the zip.
        oZip.Create(sDriveServer & sPathServer & "\" & sDBName & "Mnt" & ".zip")

        ' Only the copy is archived, not the live database, so the zip holds the compacted state
        ' from just before the copy.
        With oZip.Entries
            .Add(sDriveServer & sPathServer & "\" & sDBName & "Mnt" & ".mdb")
        End With

        Return True

    End Function

    ''' <summary>
    ''' Each element of aArray must itself be indexable, with (0) as the stored value and (1) as the
    ''' text shown. For example, {{3, "Roma"}} makes the grid show "Roma" in place of 3. Items are
    ''' appended to the column's existing list.
    ''' </summary>
    Sub CaricaC1DataGridDaArray(ByVal sColonna As String, ByVal aArray As Array, ByRef dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        'Prevede che array.0 = ID, array.1 = Descrizione
        Dim i As Integer
        ' The item created here only serves as the target of the outer With. Each loop pass builds
        ' a fresh item, so every added entry is a separate object.
        Dim oVI As New C1.Win.C1TrueDBGrid.ValueItem

        With oVI
            ' With an empty array the loop does nothing, but Translate is still switched on below.
            For i = 0 To aArray.Length - 1
                With dgr.Columns(sColonna).ValueItems.Values()
                    ' A new item is needed on every pass. Reusing one object would add the same
                    ' reference repeatedly, and every entry would end with the last pair.
                    oVI = New C1.Win.C1TrueDBGrid.ValueItem
                    With oVI
                        .Value = aArray(i)(0)
                        .DisplayValue = aArray(i)(1)
                    End With
                    .Add(oVI)
                End With
            Next
            ' Translate makes the grid show each DisplayValue in place of the matching stored
            ' Value in that column.
            dgr.Columns(sColonna).ValueItems.Translate = True
            'RICARICA CORRETTAMENTE SOLO SE SVUOTO LA COLLECTION (per limitazione c1)
            'OK: OVI si svuota alla fine del with
        End With
    End Sub

    ''' <summary>
    ''' Works like CaricaC1DataGridDaArray but reads each row of the table. The table must have
    ''' columns named "ID" and "Descrizione", or the row lookups throw.
    ''' </summary>
    Sub CaricaC1DataGridDaDataTable(ByVal sColonna As String, ByVal dtDataTable As DataTable, ByRef dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        'Prevede che la colonna ID = valore, la colonna Descrizione = testo mostrato
        Dim i As Integer
        Dim oVI As New C1.Win.C1TrueDBGrid.ValueItem

        With oVI
            For i = 0 To dtDataTable.Rows.Count - 1
                With dgr.Columns(sColonna).ValueItems.Values()
                    ' A new item is created on each pass for the same reason as in the array
                    ' version: each added entry must be a separate object.
                    oVI = New C1.Win.C1TrueDBGrid.ValueItem
                    With oVI
                        .Value = dtDataTable.Rows(i)("ID")
                        .DisplayValue = dtDataTable.Rows(i)("Descrizione")
                    End With
                    .Add(oVI)
                End With
            Next
            ' Set after the loop, so the column translates values even when the table has no rows.
            dgr.Columns(sColonna).ValueItems.Translate = True
            'RICARICA CORRETTAMENTE SOLO SE SVUOTO LA COLLECTION (per limitazione c1)
            'OK: OVI si svuota alla fine del with
        End With
    End Sub

    ''' <summary>
    ''' The OrElse chain short-circuits: a missing cell is tested before its Value is read, which
    ''' avoids a null reference. Returns True for a missing cell, a Nothing value or a DBNull value.
    ''' </summary>
    Function C1ExcelCellaVuota(ByVal oSheet As C1.C1Excel.XLSheet, ByVal iRow As Integer, ByVal iCol As Integer) As Boolean
        Return oSheet.GetCell(iRow, iCol) Is Nothing OrElse _
           oSheet.GetCell(iRow, iCol).Value Is Nothing OrElse _
           oSheet.GetCell(iRow, iCol).Value Is DBNull.Value
    End Function

    ''' <summary>
    ''' Gives each format a default for empty cells: "Stringa" and unknown formats give "", "Numero"
    ''' gives 0 and "Data" gives DBNull. A non-empty cell's value is returned as stored, whatever
    ''' format is asked for.
    ''' </summary>
    Function C1ExcelReadCell(ByVal oSheet As C1.C1Excel.XLSheet, ByVal iRow As Integer, ByVal iCol As Integer, ByVal sFormatoCella As String) As Object
        'Tratta eventuali errori di cella vuota
        If C1ExcelCellaVuota(oSheet, iRow, iCol) Then
            'errore: 'cella vuota
            Select Case sFormatoCella
                Case "Stringa"
                    C1ExcelReadCell = ""
                Case "Numero"
                    C1ExcelReadCell = 0
                Case "Data"
                    C1ExcelReadCell = DBNull.Value
                Case Else
                    C1ExcelReadCell = ""
            End Select
        Else 'SE OK:
            ' No conversion happens here, so a "Numero" cell that holds text comes back as that
            ' text.
            C1ExcelReadCell = oSheet.GetCell(iRow, iCol).Value
        End If

    End Function

    ''' <summary>
    ''' Lets the user pick columns in a modal dialog, hides the unchecked ones and the ID column,
    ''' opens the grid's print preview, and then makes visible again every column listed in the
    ''' dialog.
    ''' </summary>
    Sub StampaElenco(ByVal dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal sIntestazione As String)
        Dim ff As System.Drawing.Font
        Dim i As Integer
        Dim frm As New FrmSelezionaColonne

        ' The form needs the grid before ShowDialog so that it can list the grid's columns for
        ' selection.
        frm.dgr = dgr   'Passa il dataGrid al form
        frm.ShowDialog() 'Mostra il form di selezione delle colonne
        If frm.DialogResult = DialogResult.OK Then
            'Escude le colonne che non si vogliono visualizzare
            i = 0
            ' Each list item's Text is used as a display column name, so the dialog's items must
            ' match the grid's column names exactly.
            While i < frm.lvSelezionaColonna.Items.Count
                If frm.lvSelezionaColonna.Items(i).Checked = False Then
                    ' Hiding is temporary and lasts only for this print. The loop after
                    ' PrintPreview undoes it.
                    dgr.Splits(0).DisplayColumns(frm.lvSelezionaColonna.Items(i).Text).Visible = False
                End If
                i = i + 1
            End While
            'Escude la colonna ID
            dgr.Splits(0).DisplayColumns("ID").Visible = False
            'Imposta i parametri della stampa e stampa
            With dgr.PrintInfo
                ' Keeps the current header font's name and size and only switches it to italic.
                ff = New System.Drawing.Font(.PageHeaderStyle.Font.Name, .PageHeaderStyle.Font.Size, Drawing.FontStyle.Italic)
                .PageHeaderStyle.Font = ff
                .PageHeader = sIntestazione
                .RepeatColumnHeaders = True
                ' The date and time are taken once, when the preview is set up, and placed before
                ' the page marker.
                .PageFooter = Now() & " - Pagina: \p"
                .UseGridColors = True
                ' Preview comes before the restore loop, so the printed layout reflects the hidden
                ' columns.
                .PrintPreview()
            End With
            'Ripristina le colonne escluse per la stampa
            i = 0
            While i < frm.lvSelezionaColonna.Items.Count
                ' Every listed column ends up visible, even one that was hidden before the call.
                ' The ID column stays hidden unless the list contains it.
                dgr.Splits(0).DisplayColumns(frm.lvSelezionaColonna.Items(i).Text).Visible = True
                i = i + 1
            End While
        End If

    End Sub


    ''' <summary>
    ''' Builds a view over the table without changing the table. An empty sRowFilter keeps all rows
    ''' and an empty sSort keeps table order. A filter that DataView cannot parse throws when it is
    ''' assigned.
    ''' </summary>
    Function FiltraDataTable(ByVal dt As DataTable, ByVal sRowFilter As String, ByVal sSort As String) As DataView
        Dim dv As New DataView

        dv.Table = dt
        dv.RowFilter = sRowFilter
        dv.Sort = sSort
        FiltraDataTable = dv

    End Function

    ''' <summary>
    ''' Designed for chaining validations: pass the previous result as lFormValidoPrec, and once one
    ''' check fails the chain stays False. For example, "" = "" shows sMessaggio on the control and
    ''' returns False, and a later call with differing values passes that False on.
    ''' </summary>
    Function SetError(ByVal oErrorProvider As ErrorProvider, ByVal xControl As Object, ByVal xValore As Object, _
                      ByVal xValoreConfronto As Object, ByVal sMessaggio As String, ByVal lFormValidoPrec As Boolean) As Boolean
        ' Compares two Objects with late-bound equality, so the comparison follows the runtime
        ' types of the values passed.
        If xValore = xValoreConfronto Then
            oErrorProvider.SetError(xControl, sMessaggio)
            ' An error is only ever set here. When the values differ, no error already on the
            ' control is cleared.
            SetError = False
        Else
            'Alcune forme per cui procedo all'uso di questa funzion dche prevedono che il form sia corretto
            'Sono procedute da una variabile in cui memorizzo lo status della validazione
            SetError = lFormValidoPrec
        End If

    End Function

    ''' <summary>
    ''' Returns an expression in DataView filter syntax built from every column whose FilterText is
    ''' non-empty, with terms joined by AND. Returns an empty string when no column has filter text.
    ''' A caption outside the lists below adds no term.
    ''' </summary>
    Function FiltraDataGrid(ByVal dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid) As String
        'Funzione generica, che può essere legata all'utilizzo di un qualsiasi data grid.
        'Se ci sono dei valori presenti nell'apposita riga, viene costruita una condizione
        'con cui filtrare i valori del data grid
        '----------------------------------------------------------------------------

        Dim sb As New Text.StringBuilder
        Dim col As C1.Win.C1TrueDBGrid.C1DataColumn
        Dim arrValore As ArrayList
        Dim sFil() As String
        Dim sTipo As String
        Dim i As Integer
        Dim dv As New DataView

        arrValore = New ArrayList

        For Each col In dgr.Columns
            If col.FilterText.Length > 0 Then

                ' The caption alone decides how the text is read: as text, as a number, or as a
                ' date.
                Select Case col.Caption
                    Case _
                        "Natura", "Impegno", "Denominazione", "Causale", _
                        "Descrizione voce", "Conto", "Liquidazione", "Mandato", _
                        "Missione", _
                        "Prot. parcella", "Prot. fattura", "Prot. docum.", "Descrizione mandato", _
                        "Note", "Provvedimento", _
                        "Ubicazione", "GR", "Descrizione bene", "Scaricato", _
                        "Denominazione beneficiario", _
                        "Cod. tipo forn.", "Denominazione fornitore", _
                        "Marca", "Matricola", "Modello", "Note"
                        sTipo = "String"
                    Case _
                        "Totale liquidato", "Totale variazioni", "Soggetto", _
                        "Imp. impegno", _
                        "Esercizio", "Imp. originario", "Imp. liquidazione", _
                        "Imp. mandato", _
                        "Imp. pagato", "Imp. spese", "Imp. ritenute", _
                        "Rit. IRPEF", "Rit. ACC.", "Rit. PREV.", "Rit. INPDAP", _
                        "Rit. IRAP", "Rit. INPS", "Rit. ANT.", _
                        "Stanziamento", "Emesso", "Disponibile", "Imp. variaz.", _
                        "CAT", "SGR", "Cod. bene", "Valore", _
                        "Buono di carico", _
                        "Cod. forn."
                        sTipo = "Integer"
                    Case _
                        "Data impegno", "Data autoriz.", "Data estinz.", "Data emis.", _
                        "Data annulla.", "Data validaz.", "Data variaz.", "Data approv."
                        sTipo = "Date"
                    Case Else
                        sTipo = ""
                End Select

                Select Case sTipo
                    Case "DataTable"
                        If dv.Count > 0 Then
                            If sb.Length > 0 Then sb.Append(" AND ")
                            i = 0
                            sb.Append("( ")
                            While i < dv.Count
                                If i > 0 Then sb.Append(" OR ")
                                sb.Append(col.DataField & " = " & CStr(dv(i)("ID")))
                                i = i + 1
                            End While
                            sb.Append(") ")
                        Else
                            'non ci sono valori
                            If sb.Length > 0 Then sb.Append(" AND ")
                            sb.Append("(" & col.DataField & " = -1)")
                        End If
                    Case "Array"
                        If arrValore.Count > 0 Then
                            If sb.Length > 0 Then sb.Append(" AND ")
                            i = 0
                            sb.Append("( ")
                            While i < arrValore.Count
                                If i > 0 Then sb.Append(" OR ")
                                sb.Append((col.DataField & " = ") + arrValore(i))
                                i = i + 1
                            End While
                            sb.Append(") ")
                        Else
                            'non ci sono valori
                            If sb.Length > 0 Then sb.Append(" AND ")
                            sb.Append("(" & col.DataField & " = -1)")
                        End If
                    Case "String"
                        ' Adds AND before the column's term only when an earlier column already
                        ' wrote one.
                        If sb.Length > 0 Then sb.Append(" AND ")
                        If col.Caption <> "ID" Then
                            ' IndexOf > 0 means a "|" at position zero does not split the text.
                            ' For example, "|abc" is treated as one prefix term.
                            If col.FilterText.IndexOf("|") > 0 Then
                                ' The alternatives are ORed. For example, "ros|=Bianchi" on
                                ' Denominazione gives "( Denominazione like 'ros*' OR
                                ' Denominazione = 'Bianchi') ".
                                sFil = col.FilterText.Split("|")    'per array con operatori multipli
                                i = 0
                                sb.Append("( ")
                                While i < sFil.Length
                                    If i > 0 Then sb.Append(" OR ")
                                    ' A term with "%" is used as the user's own pattern, a leading
                                    ' "=" asks for exact equality, and anything else becomes a
                                    ' prefix match with a trailing "*".
                                    If sFil(i).IndexOf("%") <> -1 Then
                                        ' Single quotes are doubled so that a name like "D'Amico"
                                        ' stays inside the quoted literal.
                                        sb.Append(col.DataField & " like '" & sFil(i).Replace("'", "''") & "'")
                                    ElseIf Left(sFil(i), 1) = "=" Then
                                        ' The quotes are doubled before Substring(1), but the
                                        ' leading "=" is still the first character, so only that
                                        ' character is dropped.
                                        sb.Append(col.DataField & " = '" & sFil(i).Replace("'", "''").Substring(1) & "'")
                                    Else
                                        sb.Append(col.DataField & " like '" & sFil(i).Replace("'", "''") & "*'")
                                    End If
                                    i = i + 1
                                End While
                                sb.Append(") ")
                            Else
                                If col.FilterText.IndexOf("%") <> -1 Then
                                    sb.Append(col.DataField & " like '" & col.FilterText.Replace("'", "''") & "'")
                                ElseIf Left(col.FilterText, 1) = "=" Then
                                    sb.Append(col.DataField & " = '" & col.FilterText.Replace("'", "''").Substring(1) & "'")
                                Else
                                    sb.Append(col.DataField & " like '" & col.FilterText.Replace("'", "''") & "*'")
                                End If
                            End If
                        Else
                            sb.Append(col.DataField & " <> 0")
                        End If
                    Case "Date"
                        ' Adds AND only when this column will write a term: either a full date of
                        ' at least ten characters or a "^" range. A single date still being typed
                        ' is skipped, and no dangling AND is left.
                        If sb.Length > 0 AndAlso (col.FilterText.Length >= 10 OrElse col.FilterText.IndexOf("^") > 0) Then sb.Append(" AND ")
                        If col.Caption <> "ID" Then
                            'ricerca data giusta
                            If col.FilterText.IndexOf("^") > 0 Then
                                ' The two parts are joined with AND, so
                                ' ">=01/01/2020^<=31/12/2020" gives "( Field >= #01/01/2020# AND
                                ' Field <= #12/31/2020#) " when the culture reads the day first.
                                sFil = col.FilterText.Split("^")    'per array con 2 date tra
                                'di cui so l'ordine è a step crescendo
                                i = 0
                                sb.Append("( ")
                                While i < sFil.Length
                                    ' A date still being typed (under ten characters) gives the
                                    ' neutral term, so the range always has two terms.
                                    If i > 0 Then sb.Append(" AND ")
                                    sb.Append(FiltraDataGrid_Date(IIf(sFil(i).Length >= 10, sFil(i), ""), col.DataField))
                                    i = i + 1
                                End While
                                sb.Append(") ")
                            Else
                                ' Shorter text is ignored until the date is complete, so partial
                                ' typing does not filter on a wrong date.
                                If col.FilterText.Length >= 10 Then
                                    sb.Append(FiltraDataGrid_Date(col.FilterText, col.DataField))
                                End If
                            End If
                        Else
                            sb.Append(col.DataField & " <> 0")
                        End If
                    Case "Integer"
                        ' Unlike dates, numbers always write a term, so this AND is added
                        ' unconditionally once sb has content.
                        If sb.Length > 0 Then sb.Append(" AND ")
                        If col.Caption <> "ID" Then
                            'ricerco perl numeri >< se data numerica è < di quella maggiore....
                            If col.FilterText.IndexOf("^") > 0 Then
                                ' Each part goes through FiltraDataGrid_Integer and the parts are
                                ' joined with AND. For example, ">=100^<500" gives "( Field >= 100
                                ' AND Field < 500) ".
                                sFil = col.FilterText.Split("^")    'per array con 2 date tra
                                'so ordine sia a step crescente
                                i = 0
                                sb.Append("( ")
                                While i < sFil.Length
                                    If i > 0 Then sb.Append(" AND ")
                                    sb.Append(FiltraDataGrid_Integer(sFil(i), col.DataField))
                                    i = i + 1
                                End While
                                sb.Append(") ")
                            Else
                                ' A single value may still carry an operator prefix, which
                                ' FiltraDataGrid_Integer interprets.
                                sb.Append(FiltraDataGrid_Integer(col.FilterText, col.DataField))
                            End If
                        Else
                            sb.Append(col.DataField & " <> 0")
                        End If
                    Case Else
                        ' in questa maniera se i campi non rientrano in condizione
                        'il filtro non viene applicato
                End Select
            End If
        Next
        FiltraDataGrid = sb.ToString

    End Function

    ''' <summary>
    ''' Reads an optional operator (&gt;=, &gt;, &lt;=, &lt;&gt;, &lt;) and then a date. A valid
    ''' date becomes a comparison with a #MM/dd/yyyy# literal. Any text that IsDate rejects gives
    ''' "Field &lt;&gt; #01/01/1800#", which still adds a term to the caller's AND chain.
    ''' </summary>
    Function FiltraDataGrid_Date(ByVal sFilterText As String, ByVal sDataField As String) As String
        Dim sDate As String = ""

        ' Two-character operators are tested before their one-character forms, so ">=" is not read
        ' as ">" followed by "=date".
        If sFilterText.Length > 0 AndAlso sFilterText.Substring(0, 1) = ">" Then
            ' The length check keeps Substring(0, 2) from throwing when the text is a lone ">".
            If sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = ">=" Then
                sDate = Right(sFilterText, sFilterText.Length - 2)
                If IsDate(sDate) Then
                    ' The date is parsed with the current culture but written month-first, the
                    ' order the # literal in the expression expects.
                    FiltraDataGrid_Date = sDataField & " >= #" & Format(CDate(sDate), "MM/dd/yyyy") & "#"
                Else
                    FiltraDataGrid_Date = sDataField & " <> #01/01/1800#"
                End If
            Else
                sDate = Right(sFilterText, sFilterText.Length - 1)
                If IsDate(sDate) Then
                    FiltraDataGrid_Date = sDataField & " > #" & Format(CDate(sDate), "MM/dd/yyyy") & "#"
                Else
                    FiltraDataGrid_Date = sDataField & " <> #01/01/1800#"
                End If
            End If
        ElseIf sFilterText.Length > 0 AndAlso sFilterText.Substring(0, 1) = "<" Then
            If sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = "<=" Then
                sDate = Right(sFilterText, sFilterText.Length - 2)
                If IsDate(sDate) Then
                    FiltraDataGrid_Date = sDataField & " <= #" & Format(CDate(sDate), "MM/dd/yyyy") & "#"
                Else
                    FiltraDataGrid_Date = sDataField & " <> #01/01/1800#"
                End If
            ElseIf sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = "<>" Then
                sDate = Right(sFilterText, sFilterText.Length - 2)
                If IsDate(sDate) Then
                    FiltraDataGrid_Date = sDataField & " <> #" & Format(CDate(sDate), "MM/dd/yyyy") & "#"
                Else
                    FiltraDataGrid_Date = sDataField & " <> #01/01/1800#"
                End If
            Else
                sDate = Right(sFilterText, sFilterText.Length - 1)
                If IsDate(sDate) Then
                    FiltraDataGrid_Date = sDataField & " < #" & Format(CDate(sDate), "MM/dd/yyyy") & "#"
                Else
                    FiltraDataGrid_Date = sDataField & " <> #01/01/1800#"
                End If
            End If
        ElseIf IsDate(sFilterText) Then
            ' Text with no operator means equality on that day, for example "05/03/2021" gives
            ' "Field = #03/05/2021#" in a day-first culture.
            FiltraDataGrid_Date = sDataField & " = #" & Format(CDate(sFilterText), "MM/dd/yyyy") & "#"
        Else
            FiltraDataGrid_Date = sDataField & " <> #01/01/1800#"
        End If

    End Function

    ''' <summary>
    ''' Mirrors FiltraDataGrid_Date for numbers: an optional operator and then a value checked with
    ''' IsNumeric. Invalid text such as a lone "&gt;" (Right returns "") gives "Field &lt;&gt; 0",
    ''' which drops rows whose value is zero.
    ''' </summary>
    Function FiltraDataGrid_Integer(ByVal sFilterText As String, ByVal sDataField As String) As String

        Dim sNumero As String = ""

        If sFilterText.Length > 0 AndAlso sFilterText.Substring(0, 1) = ">" Then
            ' The two-character operators are checked first, so ">=5" gives "Field >= 5" and not a
            ' failed parse of "=5".
            If sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = ">=" Then
                sNumero = Right(sFilterText, sFilterText.Length - 2)
                If IsNumeric(sNumero) Then
                    ' Converting through CDbl and invariant output turns "1,5" typed in an Italian
                    ' culture into "1.5" in the expression.
                    FiltraDataGrid_Integer = sDataField & " >= " & CDbl(sNumero).ToString(Globalization.CultureInfo.InvariantCulture)
                Else
                    FiltraDataGrid_Integer = sDataField & " <> 0"
                End If
            Else
                sNumero = Right(sFilterText, sFilterText.Length - 1)
                If IsNumeric(sNumero) Then
                    FiltraDataGrid_Integer = sDataField & " > " & CDbl(sNumero).ToString(Globalization.CultureInfo.InvariantCulture)
                Else
                    FiltraDataGrid_Integer = sDataField & " <> 0"
                End If
            End If
        ElseIf sFilterText.Length > 0 AndAlso sFilterText.Substring(0, 1) = "<" Then
            If sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = "<=" Then
                sNumero = Right(sFilterText, sFilterText.Length - 2)
                If IsNumeric(sNumero) Then
                    FiltraDataGrid_Integer = sDataField & " <= " & CDbl(sNumero).ToString(Globalization.CultureInfo.InvariantCulture)
                Else
                    FiltraDataGrid_Integer = sDataField & " <> 0"
                End If
            ElseIf sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = "<>" Then
                ' "<>7" gives "Field <> 7". Without this branch, the bare "<" case would try to
                ' parse ">7" and fall back to "<> 0".
                sNumero = Right(sFilterText, sFilterText.Length - 2)
                If IsNumeric(sNumero) Then
                    FiltraDataGrid_Integer = sDataField & " <> " & CDbl(sNumero).ToString(Globalization.CultureInfo.InvariantCulture)
                Else
                    FiltraDataGrid_Integer = sDataField & " <> 0"
                End If
            Else
                sNumero = Right(sFilterText, sFilterText.Length - 1)
                If IsNumeric(sNumero) Then
                    FiltraDataGrid_Integer = sDataField & " < " & CDbl(sNumero).ToString(Globalization.CultureInfo.InvariantCulture)
                Else
                    FiltraDataGrid_Integer = sDataField & " <> 0"
                End If
            End If
        ElseIf IsNumeric(sFilterText) Then
            ' Once IsNumeric accepts the text, the number is written with "." for decimals, as the
            ' expression wants, whatever the culture it was typed in.
            FiltraDataGrid_Integer = sDataField & " = " & CDbl(sFilterText).ToString(Globalization.CultureInfo.InvariantCulture)
        Else
            ' Non-numeric text yields a term rather than nothing, so the AND that FiltraDataGrid
            ' has already added stays valid.
            FiltraDataGrid_Integer = sDataField & " <> 0"
        End If

    End Function

    ''' <summary>
    ''' Returns a Hashtable from Conto to Descrizione for the rows of sTabella that match
    ''' sClausolaWhere, which is inserted verbatim after WHERE. The connection is left in the state
    ''' it was in on entry.
    ''' </summary>
    Function ElencoConto(ByVal dc As OleDb.OleDbConnection, ByVal sTabella As String, ByVal sClausolaWhere As String) As Hashtable
        Dim dc1 As OleDb.OleDbCommand
        Dim dr1 As OleDb.OleDbDataReader
        Dim iOldState As Integer

        iOldState = dc.State
        ' The connection is opened only if it was closed, and the Finally block closes it again
        ' only in that case. A caller's open connection is left open.
        If iOldState = ConnectionState.Closed Then dc.Open()

        ElencoConto = New Hashtable
        Try
            Dim sSQL As String = "SELECT Conto, Descrizione FROM " & sTabella & " WHERE " & sClausolaWhere
            dc1 = New OleDb.OleDbCommand(sSQL, dc)
            dr1 = dc1.ExecuteReader()
            While dr1.Read()
                ' Hashtable.Add throws on a repeated Conto. The Catch then shows the message and
                ' returns the entries read so far.
                ElencoConto.Add(dr1(0), dr1(1))
            End While
            Return ElencoConto
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return ElencoConto
        Finally
            ' The reader may never have been created if the command failed, so it is closed only
            ' when it exists.
            If Not dr1 Is Nothing Then dr1.Close()
            If iOldState = ConnectionState.Closed Then dc.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns True when sTabella has a row whose Conto equals sConto and whose first ID is greater
    ''' than zero. Errors are shown in a message box and return False.
    ''' </summary>
    Function EsisteConto(ByVal dc As OleDb.OleDbConnection, ByVal sTabella As String, ByVal sConto As String) As Boolean
        Dim dcm As OleDb.OleDbCommand
        Dim iOldState As Integer

        iOldState = dc.State
        If iOldState = ConnectionState.Closed Then dc.Open()

        Try
            Dim sSQL As String = "SELECT ID FROM " & sTabella & " WHERE Conto = ?"
            dcm = New OleDb.OleDbCommand(sSQL, dc)
            ' OleDb binds "?" markers by position, so this single parameter fills the only marker.
            ' The value is passed as data and not spliced into the SQL.
            dcm.Parameters.Add(New OleDb.OleDbParameter("Conto", OleDb.OleDbType.VarWChar, 0, "Conto"))
            dcm.Parameters(0).Value = sConto

            ' ExecuteScalar gives the ID of the first matching row, or Nothing when none match.
            ' Late-bound comparison treats Nothing as zero, so no match returns False.
            Return dcm.ExecuteScalar > 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        Finally
            ' Restores the connection state found on entry, as ElencoConto does.
            If iOldState = ConnectionState.Closed Then dc.Close()
        End Try
    End Function

End Module
