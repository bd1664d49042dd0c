Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsImpegno"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsImpegno
    Inherits Global.System.Data.DataSet
    
    Private tableImpegno As ImpegnoDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Impegno")) Is Nothing) Then
                MyBase.Tables.Add(New ImpegnoDataTable(ds.Tables("Impegno")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Impegno() As ImpegnoDataTable
        Get
            Return Me.tableImpegno
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsImpegno = CType(MyBase.Clone,dsImpegno)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Impegno")) Is Nothing) Then
                MyBase.Tables.Add(New ImpegnoDataTable(ds.Tables("Impegno")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableImpegno = CType(MyBase.Tables("Impegno"),ImpegnoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImpegno) Is Nothing) Then
                Me.tableImpegno.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsImpegno"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsImpegno.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableImpegno = New ImpegnoDataTable()
        MyBase.Tables.Add(Me.tableImpegno)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeImpegno() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsImpegno = New dsImpegno()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub ImpegnoRowChangeEventHandler(ByVal sender As Object, ByVal e As ImpegnoRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ImpegnoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIDNatura As Global.System.Data.DataColumn
        
        Private columnTotLiquidato As Global.System.Data.DataColumn
        
        Private columnTotVariazioni As Global.System.Data.DataColumn
        
        Private columncod_impegno As Global.System.Data.DataColumn
        
        Private columncod_sogg As Global.System.Data.DataColumn
        
        Private columndenominazione As Global.System.Data.DataColumn
        
        Private columnimp_impegno As Global.System.Data.DataColumn
        
        Private columndata_impegno As Global.System.Data.DataColumn
        
        Private columndata_autoriz_imp As Global.System.Data.DataColumn
        
        Private columncausale As Global.System.Data.DataColumn
        
        Private columnprogr_impegno As Global.System.Data.DataColumn
        
        Private columntipo_autoriz As Global.System.Data.DataColumn
        
        Private columncod_centro_spesa As Global.System.Data.DataColumn
        
        Private columnanno_eserc As Global.System.Data.DataColumn
        
        Private columntipo_bilancio As Global.System.Data.DataColumn
        
        Private columncod_stato As Global.System.Data.DataColumn
        
        Private columncod_tipo_sogg As Global.System.Data.DataColumn
        
        Private columncod_cc As Global.System.Data.DataColumn
        
        Private columndata_cambio As Global.System.Data.DataColumn
        
        Private columncod_blocco_peren As Global.System.Data.DataColumn
        
        Private columndata_perenzione As Global.System.Data.DataColumn
        
        Private columnimp_originario As Global.System.Data.DataColumn
        
        Private columndata_estinz As Global.System.Data.DataColumn
        
        Private columnprogr_impegno_anno_prec As Global.System.Data.DataColumn
        
        Private columnspese_banca As Global.System.Data.DataColumn
        
        Private columnind_est As Global.System.Data.DataColumn
        
        Private columnimp_disponibile As Global.System.Data.DataColumn
        
        Private columntipo_impegno As Global.System.Data.DataColumn
        
        Private columncod_tipo_voce As Global.System.Data.DataColumn
        
        Private columncod_voce As Global.System.Data.DataColumn
        
        Private columnmov_interno As Global.System.Data.DataColumn
        
        Private columncod_mandato_auto As Global.System.Data.DataColumn
        
        Private columndesc_voce As Global.System.Data.DataColumn
        
        Private columncompute_0031 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Impegno"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDNaturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDNatura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotLiquidatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotLiquidato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotVariazioniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotVariazioni
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_impegnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_impegno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_soggColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_sogg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property denominazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndenominazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imp_impegnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimp_impegno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property data_impegnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_impegno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property data_autoriz_impColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_autoriz_imp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property causaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncausale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property progr_impegnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogr_impegno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipo_autorizColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipo_autoriz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_centro_spesaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_centro_spesa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property anno_esercColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanno_eserc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipo_bilancioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipo_bilancio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_statoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_stato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_tipo_soggColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_tipo_sogg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_ccColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_cc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property data_cambioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_cambio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_blocco_perenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_blocco_peren
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property data_perenzioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_perenzione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imp_originarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimp_originario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property data_estinzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_estinz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property progr_impegno_anno_precColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogr_impegno_anno_prec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property spese_bancaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspese_banca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ind_estColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnind_est
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imp_disponibileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimp_disponibile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipo_impegnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipo_impegno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_tipo_voceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_tipo_voce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_voceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_voce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mov_internoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmov_interno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_mandato_autoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_mandato_auto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property desc_voceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndesc_voce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property compute_0031Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncompute_0031
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ImpegnoRow
            Get
                Return CType(Me.Rows(index),ImpegnoRow)
            End Get
        End Property
        
        Public Event ImpegnoRowChanging As ImpegnoRowChangeEventHandler
        
        Public Event ImpegnoRowChanged As ImpegnoRowChangeEventHandler
        
        Public Event ImpegnoRowDeleting As ImpegnoRowChangeEventHandler
        
        Public Event ImpegnoRowDeleted As ImpegnoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddImpegnoRow(ByVal row As ImpegnoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddImpegnoRow(ByVal IDNatura As String, ByVal TotLiquidato As Decimal, ByVal TotVariazioni As Decimal, ByVal cod_impegno As String, ByVal cod_sogg As Double, ByVal denominazione As String, ByVal imp_impegno As Decimal, ByVal data_impegno As Date, ByVal data_autoriz_imp As Date, ByVal causale As String, ByVal progr_impegno As Double, ByVal tipo_autoriz As String, ByVal cod_centro_spesa As Double, ByVal anno_eserc As Double, ByVal tipo_bilancio As String, ByVal cod_stato As Double, ByVal cod_tipo_sogg As String, ByVal cod_cc As Double, ByVal data_cambio As Date, ByVal cod_blocco_peren As String, ByVal data_perenzione As Date, ByVal imp_originario As Decimal, ByVal data_estinz As Date, ByVal progr_impegno_anno_prec As Double, ByVal spese_banca As Decimal, ByVal ind_est As String, ByVal imp_disponibile As Decimal, ByVal tipo_impegno As String, ByVal cod_tipo_voce As String, ByVal cod_voce As Double, ByVal mov_interno As String, ByVal cod_mandato_auto As String, ByVal desc_voce As String, ByVal compute_0031 As String) As ImpegnoRow
            Dim rowImpegnoRow As ImpegnoRow = CType(Me.NewRow,ImpegnoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IDNatura, TotLiquidato, TotVariazioni, cod_impegno, cod_sogg, denominazione, imp_impegno, data_impegno, data_autoriz_imp, causale, progr_impegno, tipo_autoriz, cod_centro_spesa, anno_eserc, tipo_bilancio, cod_stato, cod_tipo_sogg, cod_cc, data_cambio, cod_blocco_peren, data_perenzione, imp_originario, data_estinz, progr_impegno_anno_prec, spese_banca, ind_est, imp_disponibile, tipo_impegno, cod_tipo_voce, cod_voce, mov_interno, cod_mandato_auto, desc_voce, compute_0031}
            rowImpegnoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowImpegnoRow)
            Return rowImpegnoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As ImpegnoRow
            Return CType(Me.Rows.Find(New Object() {ID}),ImpegnoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ImpegnoDataTable = CType(MyBase.Clone,ImpegnoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ImpegnoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDNatura = MyBase.Columns("IDNatura")
            Me.columnTotLiquidato = MyBase.Columns("TotLiquidato")
            Me.columnTotVariazioni = MyBase.Columns("TotVariazioni")
            Me.columncod_impegno = MyBase.Columns("cod_impegno")
            Me.columncod_sogg = MyBase.Columns("cod_sogg")
            Me.columndenominazione = MyBase.Columns("denominazione")
            Me.columnimp_impegno = MyBase.Columns("imp_impegno")
            Me.columndata_impegno = MyBase.Columns("data_impegno")
            Me.columndata_autoriz_imp = MyBase.Columns("data_autoriz_imp")
            Me.columncausale = MyBase.Columns("causale")
            Me.columnprogr_impegno = MyBase.Columns("progr_impegno")
            Me.columntipo_autoriz = MyBase.Columns("tipo_autoriz")
            Me.columncod_centro_spesa = MyBase.Columns("cod_centro_spesa")
            Me.columnanno_eserc = MyBase.Columns("anno_eserc")
            Me.columntipo_bilancio = MyBase.Columns("tipo_bilancio")
            Me.columncod_stato = MyBase.Columns("cod_stato")
            Me.columncod_tipo_sogg = MyBase.Columns("cod_tipo_sogg")
            Me.columncod_cc = MyBase.Columns("cod_cc")
            Me.columndata_cambio = MyBase.Columns("data_cambio")
            Me.columncod_blocco_peren = MyBase.Columns("cod_blocco_peren")
            Me.columndata_perenzione = MyBase.Columns("data_perenzione")
            Me.columnimp_originario = MyBase.Columns("imp_originario")
            Me.columndata_estinz = MyBase.Columns("data_estinz")
            Me.columnprogr_impegno_anno_prec = MyBase.Columns("progr_impegno_anno_prec")
            Me.columnspese_banca = MyBase.Columns("spese_banca")
            Me.columnind_est = MyBase.Columns("ind_est")
            Me.columnimp_disponibile = MyBase.Columns("imp_disponibile")
            Me.columntipo_impegno = MyBase.Columns("tipo_impegno")
            Me.columncod_tipo_voce = MyBase.Columns("cod_tipo_voce")
            Me.columncod_voce = MyBase.Columns("cod_voce")
            Me.columnmov_interno = MyBase.Columns("mov_interno")
            Me.columncod_mandato_auto = MyBase.Columns("cod_mandato_auto")
            Me.columndesc_voce = MyBase.Columns("desc_voce")
            Me.columncompute_0031 = MyBase.Columns("compute_0031")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDNatura = New Global.System.Data.DataColumn("IDNatura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDNatura)
            Me.columnTotLiquidato = New Global.System.Data.DataColumn("TotLiquidato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotLiquidato)
            Me.columnTotVariazioni = New Global.System.Data.DataColumn("TotVariazioni", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotVariazioni)
            Me.columncod_impegno = New Global.System.Data.DataColumn("cod_impegno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_impegno)
            Me.columncod_sogg = New Global.System.Data.DataColumn("cod_sogg", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_sogg)
            Me.columndenominazione = New Global.System.Data.DataColumn("denominazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndenominazione)
            Me.columnimp_impegno = New Global.System.Data.DataColumn("imp_impegno", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimp_impegno)
            Me.columndata_impegno = New Global.System.Data.DataColumn("data_impegno", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_impegno)
            Me.columndata_autoriz_imp = New Global.System.Data.DataColumn("data_autoriz_imp", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_autoriz_imp)
            Me.columncausale = New Global.System.Data.DataColumn("causale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncausale)
            Me.columnprogr_impegno = New Global.System.Data.DataColumn("progr_impegno", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogr_impegno)
            Me.columntipo_autoriz = New Global.System.Data.DataColumn("tipo_autoriz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_autoriz)
            Me.columncod_centro_spesa = New Global.System.Data.DataColumn("cod_centro_spesa", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_centro_spesa)
            Me.columnanno_eserc = New Global.System.Data.DataColumn("anno_eserc", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnanno_eserc)
            Me.columntipo_bilancio = New Global.System.Data.DataColumn("tipo_bilancio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_bilancio)
            Me.columncod_stato = New Global.System.Data.DataColumn("cod_stato", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_stato)
            Me.columncod_tipo_sogg = New Global.System.Data.DataColumn("cod_tipo_sogg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_tipo_sogg)
            Me.columncod_cc = New Global.System.Data.DataColumn("cod_cc", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_cc)
            Me.columndata_cambio = New Global.System.Data.DataColumn("data_cambio", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_cambio)
            Me.columncod_blocco_peren = New Global.System.Data.DataColumn("cod_blocco_peren", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_blocco_peren)
            Me.columndata_perenzione = New Global.System.Data.DataColumn("data_perenzione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_perenzione)
            Me.columnimp_originario = New Global.System.Data.DataColumn("imp_originario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimp_originario)
            Me.columndata_estinz = New Global.System.Data.DataColumn("data_estinz", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_estinz)
            Me.columnprogr_impegno_anno_prec = New Global.System.Data.DataColumn("progr_impegno_anno_prec", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogr_impegno_anno_prec)
            Me.columnspese_banca = New Global.System.Data.DataColumn("spese_banca", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspese_banca)
            Me.columnind_est = New Global.System.Data.DataColumn("ind_est", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnind_est)
            Me.columnimp_disponibile = New Global.System.Data.DataColumn("imp_disponibile", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimp_disponibile)
            Me.columntipo_impegno = New Global.System.Data.DataColumn("tipo_impegno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_impegno)
            Me.columncod_tipo_voce = New Global.System.Data.DataColumn("cod_tipo_voce", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_tipo_voce)
            Me.columncod_voce = New Global.System.Data.DataColumn("cod_voce", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_voce)
            Me.columnmov_interno = New Global.System.Data.DataColumn("mov_interno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmov_interno)
            Me.columncod_mandato_auto = New Global.System.Data.DataColumn("cod_mandato_auto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_mandato_auto)
            Me.columndesc_voce = New Global.System.Data.DataColumn("desc_voce", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesc_voce)
            Me.columncompute_0031 = New Global.System.Data.DataColumn("compute_0031", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompute_0031)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnIDNatura.MaxLength = 5
            Me.columncod_impegno.MaxLength = 255
            Me.columndenominazione.MaxLength = 255
            Me.columncausale.MaxLength = 255
            Me.columntipo_autoriz.MaxLength = 255
            Me.columntipo_bilancio.MaxLength = 255
            Me.columncod_tipo_sogg.MaxLength = 255
            Me.columncod_blocco_peren.MaxLength = 255
            Me.columnind_est.MaxLength = 255
            Me.columntipo_impegno.MaxLength = 255
            Me.columncod_tipo_voce.MaxLength = 255
            Me.columnmov_interno.MaxLength = 255
            Me.columncod_mandato_auto.MaxLength = 255
            Me.columndesc_voce.MaxLength = 255
            Me.columncompute_0031.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewImpegnoRow() As ImpegnoRow
            Return CType(Me.NewRow,ImpegnoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ImpegnoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ImpegnoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ImpegnoRowChangedEvent) Is Nothing) Then
                RaiseEvent ImpegnoRowChanged(Me, New ImpegnoRowChangeEvent(CType(e.Row,ImpegnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ImpegnoRowChangingEvent) Is Nothing) Then
                RaiseEvent ImpegnoRowChanging(Me, New ImpegnoRowChangeEvent(CType(e.Row,ImpegnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ImpegnoRowDeletedEvent) Is Nothing) Then
                RaiseEvent ImpegnoRowDeleted(Me, New ImpegnoRowChangeEvent(CType(e.Row,ImpegnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ImpegnoRowDeletingEvent) Is Nothing) Then
                RaiseEvent ImpegnoRowDeleting(Me, New ImpegnoRowChangeEvent(CType(e.Row,ImpegnoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveImpegnoRow(ByVal row As ImpegnoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsImpegno = New dsImpegno()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ImpegnoDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ImpegnoRow
        Inherits Global.System.Data.DataRow
        
        Private tableImpegno As ImpegnoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableImpegno = CType(Me.Table,ImpegnoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableImpegno.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableImpegno.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDNatura() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.IDNaturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDNatura' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.IDNaturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotLiquidato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.TotLiquidatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotLiquidato' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.TotLiquidatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotVariazioni() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.TotVariazioniColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TotVariazioni' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.TotVariazioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_impegno() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.cod_impegnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_impegno' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.cod_impegnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_sogg() As Double
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.cod_soggColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_sogg' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.cod_soggColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property denominazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.denominazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'denominazione' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.denominazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imp_impegno() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.imp_impegnoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'imp_impegno' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.imp_impegnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data_impegno() As Date
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.data_impegnoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_impegno' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.data_impegnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data_autoriz_imp() As Date
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.data_autoriz_impColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_autoriz_imp' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.data_autoriz_impColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property causale() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.causaleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'causale' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.causaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property progr_impegno() As Double
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.progr_impegnoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'progr_impegno' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.progr_impegnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipo_autoriz() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.tipo_autorizColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tipo_autoriz' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.tipo_autorizColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_centro_spesa() As Double
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.cod_centro_spesaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_centro_spesa' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.cod_centro_spesaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property anno_eserc() As Double
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.anno_esercColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'anno_eserc' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.anno_esercColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipo_bilancio() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.tipo_bilancioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tipo_bilancio' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.tipo_bilancioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_stato() As Double
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.cod_statoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_stato' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.cod_statoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_tipo_sogg() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.cod_tipo_soggColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_tipo_sogg' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.cod_tipo_soggColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_cc() As Double
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.cod_ccColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_cc' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.cod_ccColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data_cambio() As Date
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.data_cambioColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_cambio' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.data_cambioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_blocco_peren() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.cod_blocco_perenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_blocco_peren' nella tabella 'Impegno' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.cod_blocco_perenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data_perenzione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.data_perenzioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_perenzione' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.data_perenzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imp_originario() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.imp_originarioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'imp_originario' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.imp_originarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data_estinz() As Date
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.data_estinzColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_estinz' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.data_estinzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property progr_impegno_anno_prec() As Double
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.progr_impegno_anno_precColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'progr_impegno_anno_prec' nella tabella 'Impegno' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.progr_impegno_anno_precColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property spese_banca() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.spese_bancaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'spese_banca' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.spese_bancaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ind_est() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.ind_estColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ind_est' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.ind_estColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imp_disponibile() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.imp_disponibileColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'imp_disponibile' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.imp_disponibileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipo_impegno() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.tipo_impegnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tipo_impegno' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.tipo_impegnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_tipo_voce() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.cod_tipo_voceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_tipo_voce' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.cod_tipo_voceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_voce() As Double
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.cod_voceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_voce' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.cod_voceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mov_interno() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.mov_internoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'mov_interno' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.mov_internoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_mandato_auto() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.cod_mandato_autoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_mandato_auto' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.cod_mandato_autoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property desc_voce() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.desc_voceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'desc_voce' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.desc_voceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property compute_0031() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpegno.compute_0031Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'compute_0031' nella tabella 'Impegno' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpegno.compute_0031Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNaturaNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.IDNaturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNaturaNull()
            Me(Me.tableImpegno.IDNaturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotLiquidatoNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.TotLiquidatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotLiquidatoNull()
            Me(Me.tableImpegno.TotLiquidatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotVariazioniNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.TotVariazioniColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotVariazioniNull()
            Me(Me.tableImpegno.TotVariazioniColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_impegnoNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.cod_impegnoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_impegnoNull()
            Me(Me.tableImpegno.cod_impegnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_soggNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.cod_soggColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_soggNull()
            Me(Me.tableImpegno.cod_soggColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdenominazioneNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.denominazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdenominazioneNull()
            Me(Me.tableImpegno.denominazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isimp_impegnoNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.imp_impegnoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setimp_impegnoNull()
            Me(Me.tableImpegno.imp_impegnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdata_impegnoNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.data_impegnoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdata_impegnoNull()
            Me(Me.tableImpegno.data_impegnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdata_autoriz_impNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.data_autoriz_impColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdata_autoriz_impNull()
            Me(Me.tableImpegno.data_autoriz_impColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscausaleNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.causaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcausaleNull()
            Me(Me.tableImpegno.causaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprogr_impegnoNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.progr_impegnoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprogr_impegnoNull()
            Me(Me.tableImpegno.progr_impegnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istipo_autorizNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.tipo_autorizColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settipo_autorizNull()
            Me(Me.tableImpegno.tipo_autorizColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_centro_spesaNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.cod_centro_spesaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_centro_spesaNull()
            Me(Me.tableImpegno.cod_centro_spesaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isanno_esercNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.anno_esercColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setanno_esercNull()
            Me(Me.tableImpegno.anno_esercColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istipo_bilancioNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.tipo_bilancioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settipo_bilancioNull()
            Me(Me.tableImpegno.tipo_bilancioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_statoNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.cod_statoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_statoNull()
            Me(Me.tableImpegno.cod_statoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_tipo_soggNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.cod_tipo_soggColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_tipo_soggNull()
            Me(Me.tableImpegno.cod_tipo_soggColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_ccNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.cod_ccColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_ccNull()
            Me(Me.tableImpegno.cod_ccColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdata_cambioNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.data_cambioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdata_cambioNull()
            Me(Me.tableImpegno.data_cambioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_blocco_perenNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.cod_blocco_perenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_blocco_perenNull()
            Me(Me.tableImpegno.cod_blocco_perenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdata_perenzioneNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.data_perenzioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdata_perenzioneNull()
            Me(Me.tableImpegno.data_perenzioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isimp_originarioNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.imp_originarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setimp_originarioNull()
            Me(Me.tableImpegno.imp_originarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdata_estinzNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.data_estinzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdata_estinzNull()
            Me(Me.tableImpegno.data_estinzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprogr_impegno_anno_precNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.progr_impegno_anno_precColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprogr_impegno_anno_precNull()
            Me(Me.tableImpegno.progr_impegno_anno_precColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isspese_bancaNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.spese_bancaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setspese_bancaNull()
            Me(Me.tableImpegno.spese_bancaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isind_estNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.ind_estColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setind_estNull()
            Me(Me.tableImpegno.ind_estColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isimp_disponibileNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.imp_disponibileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setimp_disponibileNull()
            Me(Me.tableImpegno.imp_disponibileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istipo_impegnoNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.tipo_impegnoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settipo_impegnoNull()
            Me(Me.tableImpegno.tipo_impegnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_tipo_voceNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.cod_tipo_voceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_tipo_voceNull()
            Me(Me.tableImpegno.cod_tipo_voceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_voceNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.cod_voceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_voceNull()
            Me(Me.tableImpegno.cod_voceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismov_internoNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.mov_internoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmov_internoNull()
            Me(Me.tableImpegno.mov_internoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_mandato_autoNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.cod_mandato_autoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_mandato_autoNull()
            Me(Me.tableImpegno.cod_mandato_autoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdesc_voceNull() As Boolean
            Return Me.IsNull(Me.tableImpegno.desc_voceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdesc_voceNull()
            Me(Me.tableImpegno.desc_voceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscompute_0031Null() As Boolean
            Return Me.IsNull(Me.tableImpegno.compute_0031Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcompute_0031Null()
            Me(Me.tableImpegno.compute_0031Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ImpegnoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ImpegnoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ImpegnoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ImpegnoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
