' Stand-in for ComponentOne True DBGrid (C1.Win.C1TrueDBGrid.C1TrueDBGrid), written from what the
' program calls: a UserControl hosting a DataGridView bound to the grid's BindingSource, with a
' caption above the rows, a filter bar (one box per column), a footer row, unbound columns,
' per-cell styles, an add-new row of its own (Mono's bound DataGridView misplaces its new row)
' and the commit events of new and edited rows.
' The layout comes from PropBag: one column per line, "Caption|DataField|Visible|Format|FetchStyle"
' (DataField empty = unbound column; Visible and FetchStyle True/False; Format a .NET format
' string such as "c" or "d"; the last fields may be left out).
Imports System.ComponentModel
Imports System.Reflection

Namespace C1.Win.C1TrueDBGrid

    Public Class C1TrueDBGrid
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly lblTitolo As New Label
        Private ReadOnly pnlFiltri As New Panel
        Private WithEvents pnlNuova As New Panel
        Private WithEvents pnlPiede As New Panel
        Private WithEvents dgv As New VistaGriglia
        Private WithEvents mBs As BindingSource
        Private WithEvents mTabella As DataTable
        Private mOrigine As Object
        Private mProprieta As PropertyDescriptorCollection
        Private mListaProprieta, mListaColonne As Object
        Private mPropBag As String = ""
        Private mInizio As Boolean
        Private mAllowUpdate As Boolean = True
        Private mAllowAddNew As Boolean
        Private mSincronizza As Boolean
        Private mUltimaRiga As Integer = -1
        Private mRigaModificata As Integer = -1
        Private mValoreIniziale As Object
        Private mRigaConferma As Integer = -1
        Private mCorrente As Object
        Private mInizioDisposto As Integer

        Public ReadOnly Property Columns As New C1DataColumnCollection
        Public ReadOnly Property Splits As New SplitCollection
        Public ReadOnly Property SelectedRows As SelectedRowCollection
        Public ReadOnly Property Images As New List(Of Image)
        Public ReadOnly Property PrintInfo As PrintInfo
        Public ReadOnly Property PreviewInfo As New PreviewInfo
        ''' <summary>
        ''' AllowFilter is only stored and never read. Typing in the filter bar sets FilterText and
        ''' raises FilterChange, but the rows are never filtered. In C1, AllowFilter True makes the
        ''' grid filter its own data from the bar.
        ''' </summary>
        Public Property AllowFilter As Boolean = True
        ''' <summary>
        ''' GroupByCaption is only stored, and no grouping area is shown. C1 shows this text in its
        ''' group-by area.
        ''' </summary>
        Public Property GroupByCaption As String = ""

        Public Event FetchCellStyle As FetchCellStyleEventHandler
        Public Event FilterChange As EventHandler
        Public Event RowColChange As RowColChangeEventHandler
        Public Event UnboundColumnFetch As UnboundColumnFetchEventHandler
        Public Event BeforeInsert As CancelEventHandler
        Public Event BeforeUpdate As CancelEventHandler

        Public Sub New()
            Splits.Add(New GridSplit(Me))
            SelectedRows = New SelectedRowCollection(Me)
            PrintInfo = New PrintInfo(Me)
            With dgv
                .Dock = DockStyle.Fill
                .AutoGenerateColumns = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .AllowUserToAddRows = False
                .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
                .MultiSelect = True
                .RowHeadersWidth = 24
                .DefaultCellStyle.BackColor = Color.White
                .BackgroundColor = SystemColors.AppWorkspace
            End With
            lblTitolo.Dock = DockStyle.Top
            lblTitolo.Height = 18
            lblTitolo.TextAlign = ContentAlignment.MiddleCenter
            lblTitolo.BackColor = SystemColors.ActiveCaption
            lblTitolo.ForeColor = SystemColors.ActiveCaptionText
            lblTitolo.Font = New Font(Font, FontStyle.Bold)
            lblTitolo.Visible = False
            pnlFiltri.Dock = DockStyle.Top
            pnlFiltri.Height = 20
            pnlFiltri.Visible = False
            pnlNuova.Dock = DockStyle.Bottom
            pnlNuova.Height = 20
            pnlNuova.Visible = False
            pnlPiede.Dock = DockStyle.Bottom
            pnlPiede.Height = 18
            pnlPiede.BackColor = SystemColors.ControlLight
            pnlPiede.Visible = False
            ' L'ultimo aggiunto si aggancia per primo: titolo, barra dei filtri, piede, riga nuova, righe.
            Controls.Add(dgv)
            Controls.Add(pnlNuova)
            Controls.Add(pnlPiede)
            Controls.Add(pnlFiltri)
            Controls.Add(lblTitolo)
        End Sub

#Region "Proprietà"

        Public Property Caption As String
            Get
                Return lblTitolo.Text
            End Get
            Set(ByVal value As String)
                lblTitolo.Text = value
                lblTitolo.Visible = Not String.IsNullOrEmpty(value)
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return mOrigine
            End Get
            Set(ByVal value As Object)
                mOrigine = value
                mBs = TryCast(value, BindingSource)
                If mBs Is Nothing AndAlso value IsNot Nothing Then mBs = New BindingSource(value, "")
                mProprieta = Nothing
                mUltimaRiga = -1
                CostruisciColonne()
            End Set
        End Property

        ''' <summary>Il tracciato delle colonne (vedi l'intestazione del file).</summary>
        Public Property PropBag As String
            Get
                Return mPropBag
            End Get
            Set(ByVal value As String)
                mPropBag = If(value, "")
                Columns.Clear()
                Splits(0).DisplayColumns.Clear()
                ' Only this one-column-per-line format is read. A C1 layout, whose PropBag is XML,
                ' is not understood here.
                For Each riga As String In mPropBag.Split(New Char() {ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
                    Dim p() As String = riga.Split("|"c)
                    If p(0).Trim = "" Then Continue For
                    AggiungiColonna(p(0).Trim, If(p.Length > 1, p(1).Trim, ""), p.Length < 3 OrElse p(2).Trim.ToLower <> "false",
                                    If(p.Length > 3, p(3).Trim, ""), p.Length > 4 AndAlso p(4).Trim.ToLower = "true")
                Next
                CostruisciColonne()
            End Set
        End Property

        Public Property AllowUpdate As Boolean
            Get
                Return mAllowUpdate
            End Get
            Set(ByVal value As Boolean)
                mAllowUpdate = value
                dgv.ReadOnly = Not value
            End Set
        End Property

        Public Property AllowAddNew As Boolean
            Get
                Return mAllowAddNew
            End Get
            Set(ByVal value As Boolean)
                mAllowAddNew = value
                pnlNuova.Visible = value
            End Set
        End Property

        Public Property AlternatingRows As Boolean
            Get
                Return Not dgv.AlternatingRowsDefaultCellStyle.BackColor.IsEmpty
            End Get
            Set(ByVal value As Boolean)
                ' The alternating colour is fixed in this stub. In C1, AlternatingRows takes its
                ' colours from the grid's even and odd row styles.
                dgv.AlternatingRowsDefaultCellStyle.BackColor = If(value, Color.FromArgb(232, 238, 250), Color.Empty)
            End Set
        End Property

        Public Property FilterBar As Boolean
            Get
                Return pnlFiltri.Visible
            End Get
            Set(ByVal value As Boolean)
                pnlFiltri.Visible = value
            End Set
        End Property

        Public Property ColumnFooters As Boolean
            Get
                Return pnlPiede.Visible
            End Get
            Set(ByVal value As Boolean)
                pnlPiede.Visible = value
            End Set
        End Property

        ''' <summary>La riga corrente tra quelle mostrate.</summary>
        Public Property Row As Integer
            Get
                If mBs Is Nothing Then Return 0
                Return Math.Max(mBs.Position, 0)
            End Get
            Set(ByVal value As Integer)
                If mBs IsNot Nothing Then mBs.Position = value
            End Set
        End Property

        ''' <summary>La riga corrente; durante BeforeInsert/BeforeUpdate, la riga che si conferma.</summary>
        Public Property Bookmark As Integer
            Get
                If mRigaConferma >= 0 Then Return mRigaConferma
                Return Row
            End Get
            Set(ByVal value As Integer)
                Row = value
            End Set
        End Property

        ''' <summary>Il valore di una cella delle righe mostrate; la colonna per indice, intestazione
        ''' o campo. Le colonne non legate danno il testo di UnboundColumnFetch (Nothing se vuoto).</summary>
        Default Public ReadOnly Property Item(ByVal riga As Integer, ByVal colonna As Object) As Object
            Get
                Dim c As C1DataColumn
                If TypeOf colonna Is String Then
                    c = Columns.Cerca(CStr(colonna))
                    If c Is Nothing Then Return ValoreCampo(riga, CStr(colonna))
                Else
                    c = Columns(CInt(colonna))
                End If
                If c.DataField = "" Then
                    Dim v As Object = ValoreNonLegato(riga, c)
                    If v Is Nothing OrElse v Is DBNull.Value OrElse CStr(v) = "" Then Return Nothing
                    Return CStr(v)
                End If
                Return ValoreCampo(riga, c.DataField)
            End Get
        End Property

#End Region

#Region "Colonne e dati"

        Friend ReadOnly Property NumeroRighe As Integer
            Get
                If mBs Is Nothing Then Return 0
                ' La riga nuova in corso di inserimento non conta finché non è confermata.
                If mBs.Count > 0 AndAlso TypeOf mBs(mBs.Count - 1) Is DataRowView AndAlso DirectCast(mBs(mBs.Count - 1), DataRowView).IsNew Then Return mBs.Count - 1
                Return mBs.Count
            End Get
        End Property

        Private Sub AggiungiColonna(ByVal sCaption As String, ByVal sCampo As String, ByVal bVisibile As Boolean,
                                   ByVal sFormato As String, ByVal bStile As Boolean)
            Dim c As New C1DataColumn With {.Caption = sCaption, .DataField = sCampo, .Griglia = Me, .Formato = sFormato}
            c.Visuale = New C1DisplayColumn With {.Colonna = c, .FetchStyle = bStile}
            c.Visuale.Visible = bVisibile
            Columns.Add(c)
            Splits(0).DisplayColumns.Add(c.Visuale)
        End Sub

        Private Function Proprieta() As PropertyDescriptorCollection
            If mBs Is Nothing Then Return Nothing
            ' La BindingSource risolve la sua lista solo a fine inizializzazione: si rilegge se cambia.
            If mProprieta Is Nothing OrElse mListaProprieta IsNot mBs.List Then
                mListaProprieta = mBs.List
                mProprieta = mBs.GetItemProperties(Nothing)
            End If
            Return mProprieta
        End Function

        Private Function ValoreCampo(ByVal riga As Integer, ByVal campo As String) As Object
            Dim p As PropertyDescriptor = Proprieta().Find(campo, True)
            If p Is Nothing Then Throw New ArgumentException("Colonna inesistente: " & campo)
            Return p.GetValue(mBs(riga))
        End Function

        Private Function ValoreNonLegato(ByVal riga As Integer, ByVal c As C1DataColumn) As Object
            Dim e As New UnboundColumnFetchEventArgs(riga, c)
            RaiseEvent UnboundColumnFetch(Me, e)
            Return e.Value
        End Function

        ''' <summary>Il testo di una cella come la griglia lo mostra (formato, voci tradotte).</summary>
        Friend Function TestoCella(ByVal riga As Integer, ByVal c As C1DataColumn) As String
            Dim v As Object = If(c.DataField = "", ValoreNonLegato(riga, c), ValoreCampo(riga, c.DataField))
            Return Testo(v, c)
        End Function

        Private Shared Function Testo(ByVal v As Object, ByVal c As C1DataColumn) As String
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            If c.ValueItems.Translate Then
                For Each vi As ValueItem In c.ValueItems.Values
                    If vi.Value IsNot Nothing AndAlso vi.Value.ToString = v.ToString Then Return CStr(vi.DisplayValue)
                Next
            End If
            If c.Formato <> "" AndAlso TypeOf v Is IFormattable AndAlso Not TypeOf v Is String Then
                Return DirectCast(v, IFormattable).ToString(c.Formato, Nothing)
            End If
            Return v.ToString
        End Function

        ''' <summary>Ricrea le colonne della DataGridView e le caselle del filtro dal tracciato.</summary>
        Private Sub CostruisciColonne()
            If mInizio Then Return
            Dim props As PropertyDescriptorCollection = Proprieta()
            If mPropBag = "" AndAlso props IsNot Nothing Then
                Columns.Clear()
                Splits(0).DisplayColumns.Clear()
                For Each p As PropertyDescriptor In props
                    AggiungiColonna(p.Name, p.Name, True, "", False)
                Next
            End If
            dgv.DataSource = Nothing
            dgv.Columns.Clear()
            pnlFiltri.Controls.Clear()
            pnlNuova.Controls.Clear()
            pnlNuova.Controls.Add(New Label With {.Text = "*", .TextAlign = ContentAlignment.MiddleCenter, .Width = dgv.RowHeadersWidth, .Height = pnlNuova.Height})
            pnlFiltri.Controls.Add(New Label With {.Width = dgv.RowHeadersWidth, .Height = pnlFiltri.Height})
            For Each c As C1DataColumn In Columns
                Dim p As PropertyDescriptor = If(props Is Nothing OrElse c.DataField = "", Nothing, props.Find(c.DataField, True))
                Dim gc As DataGridViewColumn
                If p IsNot Nothing AndAlso p.PropertyType Is GetType(Boolean) Then
                    gc = New DataGridViewCheckBoxColumn
                Else
                    gc = New DataGridViewTextBoxColumn
                End If
                gc.HeaderText = c.Caption
                gc.SortMode = DataGridViewColumnSortMode.NotSortable
                gc.Tag = c
                If p IsNot Nothing Then
                    gc.DataPropertyName = p.Name
                    gc.DefaultCellStyle.Format = c.Formato
                Else
                    gc.ReadOnly = True
                End If
                If c.Formato = "c" OrElse c.Formato.StartsWith("n") Then gc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                gc.Visible = c.Visuale.Visible
                c.Visuale.ColonnaGriglia = gc
                dgv.Columns.Add(gc)
                Dim tb As New TextBox With {.Tag = c, .BorderStyle = BorderStyle.FixedSingle}
                AddHandler tb.TextChanged, AddressOf Filtro_TextChanged
                pnlFiltri.Controls.Add(tb)
                Dim nuovo As Control
                If TypeOf gc Is DataGridViewCheckBoxColumn Then
                    nuovo = New CheckBox With {.CheckAlign = ContentAlignment.MiddleCenter}
                Else
                    nuovo = New TextBox With {.BorderStyle = BorderStyle.FixedSingle, .Enabled = p IsNot Nothing}
                End If
                nuovo.Tag = c
                AddHandler nuovo.KeyDown, AddressOf Nuova_KeyDown
                pnlNuova.Controls.Add(nuovo)
            Next
            dgv.DataSource = mBs
            mListaColonne = If(mBs Is Nothing, Nothing, mBs.List)
            mTabella = If(TypeOf mListaColonne Is DataView, DirectCast(mListaColonne, DataView).Table, Nothing)
            DisponiBarre()
        End Sub

        ''' <summary>Allinea le caselle del filtro e il piede alle colonne visibili.</summary>
        Friend Sub DisponiBarre()
            Dim x As Integer = InizioColonne()
            mInizioDisposto = x
            For Each pnl As Panel In New Panel() {pnlFiltri, pnlNuova}
                Dim xc As Integer = x
                For Each tb As Control In pnl.Controls
                    If tb.Tag Is Nothing Then Continue For
                    Dim gc As DataGridViewColumn = DirectCast(tb.Tag, C1DataColumn).Visuale.ColonnaGriglia
                    tb.Visible = gc.Visible
                    If gc.Visible Then
                        tb.SetBounds(xc, 0, gc.Width, pnl.Height)
                        xc += gc.Width
                    End If
                Next
            Next
            pnlPiede.Invalidate()
        End Sub

        ''' <summary>La x della prima colonna, tenuto conto dello scorrimento orizzontale.</summary>
        Private Function InizioColonne() As Integer
            Dim prima As Integer = 0
            For Each gc As DataGridViewColumn In dgv.Columns
                If Not gc.Visible Then Continue For
                Dim r As Rectangle = dgv.GetColumnDisplayRectangle(gc.Index, False)
                If r.Width > 0 Then Return r.X - prima
                prima += gc.Width
            Next
            Return If(dgv.RowHeadersVisible, dgv.RowHeadersWidth, 0)
        End Function

        Friend Sub RidisegnaPiede()
            pnlPiede.Invalidate()
        End Sub

        ''' <summary>Riporta sulla DataGridView le righe di SelectedRows.</summary>
        Friend Sub MostraSelezione()
            mSincronizza = True
            Try
                dgv.ClearSelection()
                For Each i As Integer In SelectedRows.Righe
                    If i < dgv.Rows.Count Then dgv.Rows(i).Selected = True
                Next
            Finally
                mSincronizza = False
            End Try
        End Sub

#End Region

#Region "Eventi"

        Private Sub Filtro_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim tb As TextBox = DirectCast(sender, TextBox)
            DirectCast(tb.Tag, C1DataColumn).FilterText = tb.Text
            RaiseEvent FilterChange(Me, EventArgs.Empty)
        End Sub

        ''' <summary>RowColChange quando cambia la riga corrente (posizione o record).</summary>
        Private Sub mBs_CurrentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mBs.CurrentChanged, mBs.PositionChanged
            If Not dgv.Sposta Then dgv.TieniScorrimento()
            ControllaRigaCorrente()
        End Sub

        ''' <summary>
        ''' RowColChange is raised here only when the row or the current record changes, and only
        ''' through the BindingSource events. Moving to another column of the same row raises
        ''' nothing, unlike C1, which raises it for column changes too.
        ''' </summary>
        Private Sub ControllaRigaCorrente()
            If mInizio OrElse mBs Is Nothing Then Return
            Dim corrente As Object = If(mBs.Position >= 0 AndAlso mBs.Position < mBs.Count, mBs(mBs.Position), Nothing)
            If TypeOf corrente Is DataRowView Then corrente = DirectCast(corrente, DataRowView).Row
            If mBs.Position = mUltimaRiga AndAlso corrente Is mCorrente Then Return
            Dim ultima As Integer = mUltimaRiga
            mUltimaRiga = mBs.Position
            mCorrente = corrente
            Dim col As Integer = If(dgv.CurrentCell Is Nothing, 0, dgv.CurrentCell.ColumnIndex)
            ' LastCol receives the column of the cell now current, not the column that was left.
            ' In C1, LastCol is the previous column.
            RaiseEvent RowColChange(Me, New RowColChangeEventArgs(ultima, col))
        End Sub

        Private Sub mBs_DataMemberChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mBs.DataMemberChanged, mBs.DataSourceChanged
            If Not mInizio AndAlso mListaColonne IsNot mBs.List Then CostruisciColonne()
        End Sub

        Private Sub mBs_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs) Handles mBs.ListChanged
            If e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse e.ListChangedType = ListChangedType.PropertyDescriptorDeleted Then mProprieta = Nothing
            If Not mInizio AndAlso mListaColonne IsNot mBs.List Then CostruisciColonne()
            ControllaRigaCorrente()
        End Sub

        ''' <summary>Prima che la tabella si svuoti per essere ricaricata, la modifica in corso nella cella si
        ''' abbandona, come fa la griglia sostituita: le righe si ricaricano coi loro valori.</summary>
        Private Sub mTabella_TableClearing(ByVal sender As Object, ByVal e As DataTableClearEventArgs) Handles mTabella.TableClearing
            If Not dgv.IsCurrentCellInEditMode Then Return
            dgv.CancelEdit()
            dgv.EndEdit()
        End Sub

        Private Sub dgv_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgv.SelectionChanged
            If mSincronizza Then Return
            SelectedRows.Righe.Clear()
            For Each r As DataGridViewRow In dgv.SelectedRows
                If Not r.IsNewRow AndAlso r.Index < NumeroRighe Then SelectedRows.Righe.Add(r.Index)
            Next
            SelectedRows.Righe.Sort()
        End Sub

        ''' <summary>Il clic sul selettore rende corrente anche la riga, lasciando la selezione com'è.</summary>
        Private Sub dgv_SelettoreCliccato(ByVal riga As Integer) Handles dgv.SelettoreCliccato
            If riga < 0 OrElse riga >= NumeroRighe OrElse mBs.Position = riga Then Return
            Dim selezione As New List(Of Integer)(SelectedRows.Righe)
            mBs.Position = riga
            SelectedRows.Righe.Clear()
            SelectedRows.Righe.AddRange(selezione)
            MostraSelezione()
        End Sub

        Private Sub dgv_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dgv.CellFormatting
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.RowIndex >= NumeroRighe Then Return
            Dim c As C1DataColumn = TryCast(dgv.Columns(e.ColumnIndex).Tag, C1DataColumn)
            If c Is Nothing Then Return
            If c.DataField = "" OrElse c.ValueItems.Translate Then
                e.Value = TestoCella(e.RowIndex, c)
                e.FormattingApplied = True
            End If
            If c.Visuale.FetchStyle Then
                Dim st As Style = StileCella(e.RowIndex, c.Visuale, e.CellStyle)
                e.CellStyle.BackColor = st.BackColor
                e.CellStyle.ForeColor = st.ForeColor
                If st.Font IsNot Nothing Then e.CellStyle.Font = st.Font
            End If
        End Sub

        ''' <summary>Lo stile di una cella con FetchStyle, come lo fissa FetchCellStyle.</summary>
        Friend Function StileCella(ByVal riga As Integer, ByVal dc As C1DisplayColumn, Optional ByVal base As DataGridViewCellStyle = Nothing) As Style
            Dim st As New Style With {.BackColor = Color.White, .ForeColor = Color.Black}
            If base IsNot Nothing Then st.BackColor = base.BackColor : st.ForeColor = base.ForeColor : st.Font = base.Font
            RaiseEvent FetchCellStyle(Me, New FetchCellStyleEventArgs(riga, dc, st))
            Return st
        End Function

        Private Sub dgv_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles dgv.CellBeginEdit
            mValoreIniziale = dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        End Sub

        Private Sub dgv_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv.CellEndEdit
            If Not Object.Equals(dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, mValoreIniziale) Then mRigaModificata = e.RowIndex
        End Sub

        ''' <summary>Lasciata una riga modificata, la conferma (BeforeUpdate) avviene a cambio di riga
        ''' concluso, così i gestori possono ricaricare i dati.</summary>
        Private Sub dgv_RowValidated(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv.RowValidated
            LasciaRiga()
        End Sub

        Private Sub dgv_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgv.CurrentCellChanged
            If dgv.CurrentCell Is Nothing OrElse dgv.CurrentCell.RowIndex <> mRigaModificata Then LasciaRiga()
        End Sub

        Private Sub dgv_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles dgv.Leave
            LasciaRiga()
        End Sub

        Private Sub LasciaRiga()
            If mRigaModificata < 0 Then Return
            Dim riga As Integer = mRigaModificata
            mRigaModificata = -1
            If IsHandleCreated Then
                BeginInvoke(New Action(Of Integer, Boolean)(AddressOf ConfermaRiga), riga, False)
            Else
                ConfermaRiga(riga, False)
            End If
        End Sub

        ''' <summary>La riga di inserimento (AllowAddNew): Invio, o l'uscita dalla riga, la aggiunge ai
        ''' dati e la conferma come riga nuova.</summary>
        Private Sub Nuova_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : AggiungiRigaNuova()
        End Sub

        Private Sub pnlNuova_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles pnlNuova.Leave
            AggiungiRigaNuova()
        End Sub

        Private Sub AggiungiRigaNuova()
            Dim vuota As Boolean = True
            For Each ctl As Control In pnlNuova.Controls
                If TypeOf ctl Is TextBox AndAlso ctl.Text <> "" OrElse TypeOf ctl Is CheckBox AndAlso DirectCast(ctl, CheckBox).Checked Then vuota = False
            Next
            If vuota OrElse mBs Is Nothing Then Return
            Dim elemento As Object = mBs.AddNew()
            Try
                For Each ctl As Control In pnlNuova.Controls
                    Dim c As C1DataColumn = TryCast(ctl.Tag, C1DataColumn)
                    If c Is Nothing OrElse c.DataField = "" Then Continue For
                    Dim p As PropertyDescriptor = Proprieta().Find(c.DataField, True)
                    If TypeOf ctl Is CheckBox Then
                        p.SetValue(elemento, DirectCast(ctl, CheckBox).Checked)
                    ElseIf ctl.Text <> "" Then
                        Dim t As Type = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                        p.SetValue(elemento, Convert.ChangeType(ctl.Text, t))
                    End If
                Next
                If TypeOf elemento Is IEditableObject Then DirectCast(elemento, IEditableObject).EndEdit()
                mBs.EndEdit()
                mBs.ResetBindings(False)
            Catch ex As Exception
                If TypeOf elemento Is IEditableObject Then DirectCast(elemento, IEditableObject).CancelEdit()
                MessageBox.Show(ex.Message)
                Return
            End Try
            For Each ctl As Control In pnlNuova.Controls
                If TypeOf ctl Is TextBox Then ctl.Text = ""
                If TypeOf ctl Is CheckBox Then DirectCast(ctl, CheckBox).Checked = False
            Next
            Dim riga As DataRow = If(TypeOf elemento Is DataRowView, DirectCast(elemento, DataRowView).Row, Nothing)
            For i As Integer = mBs.Count - 1 To 0 Step -1
                If mBs(i) Is elemento OrElse (riga IsNot Nothing AndAlso TypeOf mBs(i) Is DataRowView AndAlso DirectCast(mBs(i), DataRowView).Row Is riga) Then ConfermaRiga(i, True) : Exit For
            Next
        End Sub

        Private Sub ConfermaRiga(ByVal riga As Integer, ByVal nuova As Boolean)
            If mBs Is Nothing Then Return
            ' The row is written to the data by EndEdit before BeforeInsert and BeforeUpdate run,
            ' and only after the move to another row has finished. In C1, these events come before
            ' the data is written, and Cancel keeps the edit pending on the row. Here, Cancel only
            ' calls RejectChanges on a DataRowView item, and other item types keep the new values.
            mBs.EndEdit()
            If riga < 0 OrElse riga >= mBs.Count Then Return
            Dim e As New CancelEventArgs
            mRigaConferma = riga
            Try
                ' BeforeInsert is raised after AddNew has already put the item in the list, not
                ' before the insertion as in C1.
                If nuova Then RaiseEvent BeforeInsert(Me, e)
                If Not e.Cancel Then RaiseEvent BeforeUpdate(Me, e)
            Finally
                mRigaConferma = -1
            End Try
            If e.Cancel AndAlso riga < mBs.Count AndAlso TypeOf mBs(riga) Is DataRowView Then DirectCast(mBs(riga), DataRowView).Row.RejectChanges()
        End Sub

        Private Sub dgv_Layout(ByVal sender As Object, ByVal e As EventArgs) Handles dgv.ColumnWidthChanged, dgv.RowHeadersWidthChanged, dgv.Resize
            DisponiBarre()
        End Sub

        ''' <summary>Allo scorrimento orizzontale, e a ogni disegno, riallinea filtri e piede se le colonne si sono spostate.</summary>
        Private Sub dgv_Paint(ByVal sender As Object, ByVal e As EventArgs) Handles dgv.Paint, dgv.Scroll
            If InizioColonne() <> mInizioDisposto Then DisponiBarre()
        End Sub

        Private Sub pnlPiede_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles pnlPiede.Paint
            Dim x As Integer = InizioColonne()
            ' Le colonne scorse a sinistra non si disegnano sopra i selettori di riga.
            e.Graphics.SetClip(New Rectangle(If(dgv.RowHeadersVisible, dgv.RowHeadersWidth, 0), 0, pnlPiede.Width, pnlPiede.Height))
            Using f As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                For Each c As C1DataColumn In Columns
                    Dim gc As DataGridViewColumn = c.Visuale.ColonnaGriglia
                    If gc Is Nothing OrElse Not gc.Visible Then Continue For
                    Dim r As New Rectangle(x, 0, gc.Width, pnlPiede.Height - 1)
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
                    e.Graphics.DrawString(c.FooterText, Font, SystemBrushes.ControlText, RectangleF.op_Implicit(r), f)
                    x += gc.Width
                Next
            End Using
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(ByVal e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            dgv.ContextMenuStrip = ContextMenuStrip
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInizio = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInizio = False
            CostruisciColonne()
        End Sub

#End Region

    End Class

    ''' <summary>La DataGridView interna: prende il fuoco al clic; il tasto destro apre il menu senza toccare la selezione
    ''' (quella di Mono altrimenti la sposta sulla cella cliccata).</summary>
    Friend Class VistaGriglia
        Inherits DataGridView
        Public Event SelettoreCliccato(ByVal riga As Integer)
        ''' <summary>Vero mentre la griglia stessa sposta la cella corrente (clic, tasti).</summary>
        Friend Sposta As Boolean
        Private mScorrimento As Integer = -1
        Private Shared ReadOnly CampoPrimaColonna As FieldInfo = GetType(DataGridView).GetField("first_col_index", BindingFlags.NonPublic Or BindingFlags.Instance)

        Public Sub New()
            AddHandler HorizontalScrollBar.Scroll, Sub(sender As Object, e As ScrollEventArgs) PrimaColonna(e.NewValue)
        End Sub

        ''' <summary>La DataGridView di Mono sceglie la prima colonna mostrata contando anche le colonne nascoste
        ''' e arrotondando per difetto, così a fine barra le ultime colonne restano fuori: qui la prima colonna
        ''' mostrata è la prima visibile che comincia dallo scorrimento in poi.</summary>
        Private Sub PrimaColonna(ByVal v As Integer)
            If CampoPrimaColonna Is Nothing Then Return
            Dim x As Integer = 0
            For Each gc As DataGridViewColumn In Columns
                If Not gc.Visible Then Continue For
                If x >= v Then
                    CampoPrimaColonna.SetValue(Me, gc.Index)
                    Invalidate()
                    OnScroll(New ScrollEventArgs(ScrollEventType.EndScroll, v, ScrollOrientation.HorizontalScroll))
                    Return
                End If
                x += gc.Width
            Next
        End Sub

        ''' <summary>Al ridimensionamento Mono riprende la prima colonna dalla barra: si ricorregge.</summary>
        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            PrimaColonna(HorizontalScrollBar.Value)
        End Sub

        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean,
                                                               ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            Sposta = True
            Try
                Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            Finally
                Sposta = False
            End Try
        End Function

        ''' <summary>A ogni cambio di posizione della lista che non viene da lei, anche a ogni Reset (filtro,
        ''' ricarica), la DataGridView di Mono porta in vista la colonna della cella corrente: lo scorrimento
        ''' orizzontale si rimette com'era a cambio finito.</summary>
        Friend Sub TieniScorrimento()
            If mScorrimento >= 0 OrElse HorizontalScrollingOffset = 0 OrElse Not IsHandleCreated Then Return
            mScorrimento = HorizontalScrollingOffset
            BeginInvoke(New MethodInvoker(AddressOf RimettiScorrimento))
        End Sub

        Private Sub RimettiScorrimento()
            Dim b As ScrollBar = HorizontalScrollBar
            Dim v As Integer = Math.Min(mScorrimento, Math.Max(b.Maximum - b.LargeChange + 1, 0))
            mScorrimento = -1
            If IsDisposed OrElse v = HorizontalScrollingOffset Then Return
            b.Value = v
            ' Mono ricava la prima colonna mostrata dalla barra solo allo scorrimento e al ridimensionamento.
            OnResize(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If Not Focused Then Focus()
            If e.Button = MouseButtons.Right Then Return
            MyBase.OnMouseDown(e)
            Dim h As HitTestInfo = HitTest(e.X, e.Y)
            If h.Type = DataGridViewHitTestType.RowHeader Then RaiseEvent SelettoreCliccato(h.RowIndex)
        End Sub
    End Class

End Namespace
