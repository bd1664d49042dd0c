'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsMandato"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsMandato
    Inherits Global.System.Data.DataSet
    
    Private tableMandato As MandatoDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Mandato")) Is Nothing) Then
                MyBase.Tables.Add(New MandatoDataTable(ds.Tables("Mandato")))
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
    Public ReadOnly Property Mandato() As MandatoDataTable
        Get
            Return Me.tableMandato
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
        Dim cln As dsMandato = CType(MyBase.Clone,dsMandato)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("Mandato")) Is Nothing) Then
                MyBase.Tables.Add(New MandatoDataTable(ds.Tables("Mandato")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tableMandato = CType(MyBase.Tables("Mandato"),MandatoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMandato) Is Nothing) Then
                Me.tableMandato.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsMandato"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsMandato.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMandato = New MandatoDataTable
        MyBase.Tables.Add(Me.tableMandato)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMandato() As Boolean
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
        Dim ds As dsMandato = New dsMandato
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub MandatoRowChangeEventHandler(ByVal sender As Object, ByVal e As MandatoRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MandatoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnprogr_mandato As Global.System.Data.DataColumn
        
        Private columncod_mandato As Global.System.Data.DataColumn
        
        Private columndenominazione As Global.System.Data.DataColumn
        
        Private columnimp_mandato As Global.System.Data.DataColumn
        
        Private columndesc_mandato As Global.System.Data.DataColumn
        
        Private columndata_estinz As Global.System.Data.DataColumn
        
        Private columndata_emis As Global.System.Data.DataColumn
        
        Private columndata_annulla As Global.System.Data.DataColumn
        
        Private columndata_validazione As Global.System.Data.DataColumn
        
        Private columnind_stampa As Global.System.Data.DataColumn
        
        Private columnind_fondo_econ As Global.System.Data.DataColumn
        
        Private columnimp_ritenute As Global.System.Data.DataColumn
        
        Private columnind_collettivo As Global.System.Data.DataColumn
        
        Private columnrit_irpef As Global.System.Data.DataColumn
        
        Private columnrit_acc As Global.System.Data.DataColumn
        
        Private columnrit_prev As Global.System.Data.DataColumn
        
        Private columnrit_inpdap As Global.System.Data.DataColumn
        
        Private columnrit_irap As Global.System.Data.DataColumn
        
        Private columncod_voce As Global.System.Data.DataColumn
        
        Private columnrit_inps As Global.System.Data.DataColumn
        
        Private columnind_fluban As Global.System.Data.DataColumn
        
        Private columnst_stanziamento As Global.System.Data.DataColumn
        
        Private columnst_emessi As Global.System.Data.DataColumn
        
        Private columnst_disponibile As Global.System.Data.DataColumn
        
        Private columncod_sogg As Global.System.Data.DataColumn
        
        Private columncod_centro_spesa As Global.System.Data.DataColumn
        
        Private columnanno_eserc As Global.System.Data.DataColumn
        
        Private columntipo_bilancio As Global.System.Data.DataColumn
        
        Private columncod_stato As Global.System.Data.DataColumn
        
        Private columncod_coordinate As Global.System.Data.DataColumn
        
        Private columncod_tipo_sogg As Global.System.Data.DataColumn
        
        Private columnimp_pagato As Global.System.Data.DataColumn
        
        Private columndesc_cons As Global.System.Data.DataColumn
        
        Private columnrit_ant As Global.System.Data.DataColumn
        
        Private columncod_tipo_voce As Global.System.Data.DataColumn
        
        Private columncod_impegno As Global.System.Data.DataColumn
        
        Private columntipo_mandato As Global.System.Data.DataColumn
        
        Private columnind_automatismo As Global.System.Data.DataColumn
        
        Private columnnote As Global.System.Data.DataColumn
        
        Private columnind_regol As Global.System.Data.DataColumn
        
        Private columngiro_fondo As Global.System.Data.DataColumn
        
        Private columnimp_spese As Global.System.Data.DataColumn
        
        Private columnutente As Global.System.Data.DataColumn
        
        Private columncod_tipo_voce_auto As Global.System.Data.DataColumn
        
        Private columncod_voce_auto As Global.System.Data.DataColumn
        
        Private columncod_impegno_auto As Global.System.Data.DataColumn
        
        Private columnmov_collegati As Global.System.Data.DataColumn
        
        Private columncod_bollo As Global.System.Data.DataColumn
        
        Private columndesc_voce As Global.System.Data.DataColumn
        
        Private columncompute_0050 As Global.System.Data.DataColumn
        
        Private columnind_invio As Global.System.Data.DataColumn
        
        Private columnind_prod As Global.System.Data.DataColumn
        
        Private columncompute_0053 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Mandato"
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
        Public ReadOnly Property progr_mandatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogr_mandato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_mandatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_mandato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property denominazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndenominazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imp_mandatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimp_mandato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property desc_mandatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndesc_mandato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property data_estinzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_estinz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property data_emisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_emis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property data_annullaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_annulla
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property data_validazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_validazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ind_stampaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnind_stampa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ind_fondo_econColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnind_fondo_econ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imp_ritenuteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimp_ritenute
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ind_collettivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnind_collettivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rit_irpefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrit_irpef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rit_accColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrit_acc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rit_prevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrit_prev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rit_inpdapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrit_inpdap
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rit_irapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrit_irap
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_voceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_voce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rit_inpsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrit_inps
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ind_flubanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnind_fluban
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property st_stanziamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_stanziamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property st_emessiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_emessi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property st_disponibileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnst_disponibile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_soggColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_sogg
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
        Public ReadOnly Property cod_coordinateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_coordinate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_tipo_soggColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_tipo_sogg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imp_pagatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimp_pagato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property desc_consColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndesc_cons
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rit_antColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrit_ant
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_tipo_voceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_tipo_voce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_impegnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_impegno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipo_mandatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipo_mandato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ind_automatismoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnind_automatismo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property noteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ind_regolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnind_regol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property giro_fondoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngiro_fondo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imp_speseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimp_spese
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property utenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnutente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_tipo_voce_autoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_tipo_voce_auto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_voce_autoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_voce_auto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_impegno_autoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_impegno_auto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mov_collegatiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmov_collegati
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_bolloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_bollo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property desc_voceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndesc_voce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property compute_0050Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncompute_0050
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ind_invioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnind_invio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ind_prodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnind_prod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property compute_0053Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncompute_0053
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MandatoRow
            Get
                Return CType(Me.Rows(index),MandatoRow)
            End Get
        End Property
        
        Public Event MandatoRowChanging As MandatoRowChangeEventHandler
        
        Public Event MandatoRowChanged As MandatoRowChangeEventHandler
        
        Public Event MandatoRowDeleting As MandatoRowChangeEventHandler
        
        Public Event MandatoRowDeleted As MandatoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMandatoRow(ByVal row As MandatoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMandatoRow( _
                    ByVal progr_mandato As Double,  _
                    ByVal cod_mandato As String,  _
                    ByVal denominazione As String,  _
                    ByVal imp_mandato As Decimal,  _
                    ByVal desc_mandato As String,  _
                    ByVal data_estinz As Date,  _
                    ByVal data_emis As Date,  _
                    ByVal data_annulla As Date,  _
                    ByVal data_validazione As Date,  _
                    ByVal ind_stampa As String,  _
                    ByVal ind_fondo_econ As String,  _
                    ByVal imp_ritenute As Decimal,  _
                    ByVal ind_collettivo As String,  _
                    ByVal rit_irpef As Decimal,  _
                    ByVal rit_acc As Decimal,  _
                    ByVal rit_prev As Decimal,  _
                    ByVal rit_inpdap As Decimal,  _
                    ByVal rit_irap As Decimal,  _
                    ByVal cod_voce As Double,  _
                    ByVal rit_inps As Decimal,  _
                    ByVal ind_fluban As String,  _
                    ByVal st_stanziamento As Decimal,  _
                    ByVal st_emessi As Decimal,  _
                    ByVal st_disponibile As Decimal,  _
                    ByVal cod_sogg As Double,  _
                    ByVal cod_centro_spesa As Double,  _
                    ByVal anno_eserc As Double,  _
                    ByVal tipo_bilancio As String,  _
                    ByVal cod_stato As Double,  _
                    ByVal cod_coordinate As Double,  _
                    ByVal cod_tipo_sogg As String,  _
                    ByVal imp_pagato As Decimal,  _
                    ByVal desc_cons As String,  _
                    ByVal rit_ant As Decimal,  _
                    ByVal cod_tipo_voce As String,  _
                    ByVal cod_impegno As String,  _
                    ByVal tipo_mandato As String,  _
                    ByVal ind_automatismo As String,  _
                    ByVal note As String,  _
                    ByVal ind_regol As String,  _
                    ByVal giro_fondo As String,  _
                    ByVal imp_spese As Decimal,  _
                    ByVal utente As String,  _
                    ByVal cod_tipo_voce_auto As String,  _
                    ByVal cod_voce_auto As Double,  _
                    ByVal cod_impegno_auto As String,  _
                    ByVal mov_collegati As String,  _
                    ByVal cod_bollo As Double,  _
                    ByVal desc_voce As String,  _
                    ByVal compute_0050 As String,  _
                    ByVal ind_invio As String,  _
                    ByVal ind_prod As String,  _
                    ByVal compute_0053 As String) As MandatoRow
            Dim rowMandatoRow As MandatoRow = CType(Me.NewRow,MandatoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, progr_mandato, cod_mandato, denominazione, imp_mandato, desc_mandato, data_estinz, data_emis, data_annulla, data_validazione, ind_stampa, ind_fondo_econ, imp_ritenute, ind_collettivo, rit_irpef, rit_acc, rit_prev, rit_inpdap, rit_irap, cod_voce, rit_inps, ind_fluban, st_stanziamento, st_emessi, st_disponibile, cod_sogg, cod_centro_spesa, anno_eserc, tipo_bilancio, cod_stato, cod_coordinate, cod_tipo_sogg, imp_pagato, desc_cons, rit_ant, cod_tipo_voce, cod_impegno, tipo_mandato, ind_automatismo, note, ind_regol, giro_fondo, imp_spese, utente, cod_tipo_voce_auto, cod_voce_auto, cod_impegno_auto, mov_collegati, cod_bollo, desc_voce, compute_0050, ind_invio, ind_prod, compute_0053}
            rowMandatoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMandatoRow)
            Return rowMandatoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As MandatoRow
            Return CType(Me.Rows.Find(New Object() {ID}),MandatoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MandatoDataTable = CType(MyBase.Clone,MandatoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MandatoDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnprogr_mandato = MyBase.Columns("progr_mandato")
            Me.columncod_mandato = MyBase.Columns("cod_mandato")
            Me.columndenominazione = MyBase.Columns("denominazione")
            Me.columnimp_mandato = MyBase.Columns("imp_mandato")
            Me.columndesc_mandato = MyBase.Columns("desc_mandato")
            Me.columndata_estinz = MyBase.Columns("data_estinz")
            Me.columndata_emis = MyBase.Columns("data_emis")
            Me.columndata_annulla = MyBase.Columns("data_annulla")
            Me.columndata_validazione = MyBase.Columns("data_validazione")
            Me.columnind_stampa = MyBase.Columns("ind_stampa")
            Me.columnind_fondo_econ = MyBase.Columns("ind_fondo_econ")
            Me.columnimp_ritenute = MyBase.Columns("imp_ritenute")
            Me.columnind_collettivo = MyBase.Columns("ind_collettivo")
            Me.columnrit_irpef = MyBase.Columns("rit_irpef")
            Me.columnrit_acc = MyBase.Columns("rit_acc")
            Me.columnrit_prev = MyBase.Columns("rit_prev")
            Me.columnrit_inpdap = MyBase.Columns("rit_inpdap")
            Me.columnrit_irap = MyBase.Columns("rit_irap")
            Me.columncod_voce = MyBase.Columns("cod_voce")
            Me.columnrit_inps = MyBase.Columns("rit_inps")
            Me.columnind_fluban = MyBase.Columns("ind_fluban")
            Me.columnst_stanziamento = MyBase.Columns("st_stanziamento")
            Me.columnst_emessi = MyBase.Columns("st_emessi")
            Me.columnst_disponibile = MyBase.Columns("st_disponibile")
            Me.columncod_sogg = MyBase.Columns("cod_sogg")
            Me.columncod_centro_spesa = MyBase.Columns("cod_centro_spesa")
            Me.columnanno_eserc = MyBase.Columns("anno_eserc")
            Me.columntipo_bilancio = MyBase.Columns("tipo_bilancio")
            Me.columncod_stato = MyBase.Columns("cod_stato")
            Me.columncod_coordinate = MyBase.Columns("cod_coordinate")
            Me.columncod_tipo_sogg = MyBase.Columns("cod_tipo_sogg")
            Me.columnimp_pagato = MyBase.Columns("imp_pagato")
            Me.columndesc_cons = MyBase.Columns("desc_cons")
            Me.columnrit_ant = MyBase.Columns("rit_ant")
            Me.columncod_tipo_voce = MyBase.Columns("cod_tipo_voce")
            Me.columncod_impegno = MyBase.Columns("cod_impegno")
            Me.columntipo_mandato = MyBase.Columns("tipo_mandato")
            Me.columnind_automatismo = MyBase.Columns("ind_automatismo")
            Me.columnnote = MyBase.Columns("note")
            Me.columnind_regol = MyBase.Columns("ind_regol")
            Me.columngiro_fondo = MyBase.Columns("giro_fondo")
            Me.columnimp_spese = MyBase.Columns("imp_spese")
            Me.columnutente = MyBase.Columns("utente")
            Me.columncod_tipo_voce_auto = MyBase.Columns("cod_tipo_voce_auto")
            Me.columncod_voce_auto = MyBase.Columns("cod_voce_auto")
            Me.columncod_impegno_auto = MyBase.Columns("cod_impegno_auto")
            Me.columnmov_collegati = MyBase.Columns("mov_collegati")
            Me.columncod_bollo = MyBase.Columns("cod_bollo")
            Me.columndesc_voce = MyBase.Columns("desc_voce")
            Me.columncompute_0050 = MyBase.Columns("compute_0050")
            Me.columnind_invio = MyBase.Columns("ind_invio")
            Me.columnind_prod = MyBase.Columns("ind_prod")
            Me.columncompute_0053 = MyBase.Columns("compute_0053")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnprogr_mandato = New Global.System.Data.DataColumn("progr_mandato", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogr_mandato)
            Me.columncod_mandato = New Global.System.Data.DataColumn("cod_mandato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_mandato)
            Me.columndenominazione = New Global.System.Data.DataColumn("denominazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndenominazione)
            Me.columnimp_mandato = New Global.System.Data.DataColumn("imp_mandato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimp_mandato)
            Me.columndesc_mandato = New Global.System.Data.DataColumn("desc_mandato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesc_mandato)
            Me.columndata_estinz = New Global.System.Data.DataColumn("data_estinz", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_estinz)
            Me.columndata_emis = New Global.System.Data.DataColumn("data_emis", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_emis)
            Me.columndata_annulla = New Global.System.Data.DataColumn("data_annulla", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_annulla)
            Me.columndata_validazione = New Global.System.Data.DataColumn("data_validazione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_validazione)
            Me.columnind_stampa = New Global.System.Data.DataColumn("ind_stampa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnind_stampa)
            Me.columnind_fondo_econ = New Global.System.Data.DataColumn("ind_fondo_econ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnind_fondo_econ)
            Me.columnimp_ritenute = New Global.System.Data.DataColumn("imp_ritenute", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimp_ritenute)
            Me.columnind_collettivo = New Global.System.Data.DataColumn("ind_collettivo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnind_collettivo)
            Me.columnrit_irpef = New Global.System.Data.DataColumn("rit_irpef", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrit_irpef)
            Me.columnrit_acc = New Global.System.Data.DataColumn("rit_acc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrit_acc)
            Me.columnrit_prev = New Global.System.Data.DataColumn("rit_prev", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrit_prev)
            Me.columnrit_inpdap = New Global.System.Data.DataColumn("rit_inpdap", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrit_inpdap)
            Me.columnrit_irap = New Global.System.Data.DataColumn("rit_irap", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrit_irap)
            Me.columncod_voce = New Global.System.Data.DataColumn("cod_voce", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_voce)
            Me.columnrit_inps = New Global.System.Data.DataColumn("rit_inps", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrit_inps)
            Me.columnind_fluban = New Global.System.Data.DataColumn("ind_fluban", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnind_fluban)
            Me.columnst_stanziamento = New Global.System.Data.DataColumn("st_stanziamento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnst_stanziamento)
            Me.columnst_emessi = New Global.System.Data.DataColumn("st_emessi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnst_emessi)
            Me.columnst_disponibile = New Global.System.Data.DataColumn("st_disponibile", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnst_disponibile)
            Me.columncod_sogg = New Global.System.Data.DataColumn("cod_sogg", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_sogg)
            Me.columncod_centro_spesa = New Global.System.Data.DataColumn("cod_centro_spesa", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_centro_spesa)
            Me.columnanno_eserc = New Global.System.Data.DataColumn("anno_eserc", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnanno_eserc)
            Me.columntipo_bilancio = New Global.System.Data.DataColumn("tipo_bilancio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_bilancio)
            Me.columncod_stato = New Global.System.Data.DataColumn("cod_stato", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_stato)
            Me.columncod_coordinate = New Global.System.Data.DataColumn("cod_coordinate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_coordinate)
            Me.columncod_tipo_sogg = New Global.System.Data.DataColumn("cod_tipo_sogg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_tipo_sogg)
            Me.columnimp_pagato = New Global.System.Data.DataColumn("imp_pagato", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimp_pagato)
            Me.columndesc_cons = New Global.System.Data.DataColumn("desc_cons", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesc_cons)
            Me.columnrit_ant = New Global.System.Data.DataColumn("rit_ant", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrit_ant)
            Me.columncod_tipo_voce = New Global.System.Data.DataColumn("cod_tipo_voce", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_tipo_voce)
            Me.columncod_impegno = New Global.System.Data.DataColumn("cod_impegno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_impegno)
            Me.columntipo_mandato = New Global.System.Data.DataColumn("tipo_mandato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_mandato)
            Me.columnind_automatismo = New Global.System.Data.DataColumn("ind_automatismo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnind_automatismo)
            Me.columnnote = New Global.System.Data.DataColumn("note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnote)
            Me.columnind_regol = New Global.System.Data.DataColumn("ind_regol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnind_regol)
            Me.columngiro_fondo = New Global.System.Data.DataColumn("giro_fondo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngiro_fondo)
            Me.columnimp_spese = New Global.System.Data.DataColumn("imp_spese", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimp_spese)
            Me.columnutente = New Global.System.Data.DataColumn("utente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnutente)
            Me.columncod_tipo_voce_auto = New Global.System.Data.DataColumn("cod_tipo_voce_auto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_tipo_voce_auto)
            Me.columncod_voce_auto = New Global.System.Data.DataColumn("cod_voce_auto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_voce_auto)
            Me.columncod_impegno_auto = New Global.System.Data.DataColumn("cod_impegno_auto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_impegno_auto)
            Me.columnmov_collegati = New Global.System.Data.DataColumn("mov_collegati", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmov_collegati)
            Me.columncod_bollo = New Global.System.Data.DataColumn("cod_bollo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_bollo)
            Me.columndesc_voce = New Global.System.Data.DataColumn("desc_voce", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesc_voce)
            Me.columncompute_0050 = New Global.System.Data.DataColumn("compute_0050", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompute_0050)
            Me.columnind_invio = New Global.System.Data.DataColumn("ind_invio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnind_invio)
            Me.columnind_prod = New Global.System.Data.DataColumn("ind_prod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnind_prod)
            Me.columncompute_0053 = New Global.System.Data.DataColumn("compute_0053", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompute_0053)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columncod_mandato.MaxLength = 255
            Me.columndenominazione.MaxLength = 255
            Me.columndesc_mandato.MaxLength = 255
            Me.columnind_stampa.MaxLength = 255
            Me.columnind_fondo_econ.MaxLength = 255
            Me.columnind_collettivo.MaxLength = 255
            Me.columnind_fluban.MaxLength = 255
            Me.columntipo_bilancio.MaxLength = 255
            Me.columncod_tipo_sogg.MaxLength = 255
            Me.columndesc_cons.MaxLength = 255
            Me.columncod_tipo_voce.MaxLength = 255
            Me.columncod_impegno.MaxLength = 255
            Me.columntipo_mandato.MaxLength = 255
            Me.columnind_automatismo.MaxLength = 255
            Me.columnnote.MaxLength = 255
            Me.columnind_regol.MaxLength = 255
            Me.columngiro_fondo.MaxLength = 255
            Me.columnutente.MaxLength = 255
            Me.columncod_tipo_voce_auto.MaxLength = 255
            Me.columncod_impegno_auto.MaxLength = 255
            Me.columnmov_collegati.MaxLength = 255
            Me.columndesc_voce.MaxLength = 255
            Me.columncompute_0050.MaxLength = 255
            Me.columnind_invio.MaxLength = 255
            Me.columnind_prod.MaxLength = 255
            Me.columncompute_0053.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMandatoRow() As MandatoRow
            Return CType(Me.NewRow,MandatoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MandatoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MandatoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MandatoRowChangedEvent) Is Nothing) Then
                RaiseEvent MandatoRowChanged(Me, New MandatoRowChangeEvent(CType(e.Row,MandatoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MandatoRowChangingEvent) Is Nothing) Then
                RaiseEvent MandatoRowChanging(Me, New MandatoRowChangeEvent(CType(e.Row,MandatoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MandatoRowDeletedEvent) Is Nothing) Then
                RaiseEvent MandatoRowDeleted(Me, New MandatoRowChangeEvent(CType(e.Row,MandatoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MandatoRowDeletingEvent) Is Nothing) Then
                RaiseEvent MandatoRowDeleting(Me, New MandatoRowChangeEvent(CType(e.Row,MandatoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMandatoRow(ByVal row As MandatoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsMandato = New dsMandato
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "MandatoDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MandatoRow
        Inherits Global.System.Data.DataRow
        
        Private tableMandato As MandatoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMandato = CType(Me.Table,MandatoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableMandato.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableMandato.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property progr_mandato() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMandato.progr_mandatoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'progr_mandato' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.progr_mandatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_mandato() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_mandatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_mandato' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_mandatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property denominazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.denominazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'denominazione' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.denominazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imp_mandato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.imp_mandatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'imp_mandato' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.imp_mandatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property desc_mandato() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.desc_mandatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'desc_mandato' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.desc_mandatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data_estinz() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMandato.data_estinzColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_estinz' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.data_estinzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data_emis() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMandato.data_emisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_emis' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.data_emisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data_annulla() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMandato.data_annullaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_annulla' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.data_annullaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data_validazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMandato.data_validazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_validazione' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.data_validazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ind_stampa() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.ind_stampaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ind_stampa' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.ind_stampaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ind_fondo_econ() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.ind_fondo_econColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ind_fondo_econ' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.ind_fondo_econColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imp_ritenute() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.imp_ritenuteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'imp_ritenute' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.imp_ritenuteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ind_collettivo() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.ind_collettivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ind_collettivo' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.ind_collettivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rit_irpef() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.rit_irpefColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rit_irpef' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.rit_irpefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rit_acc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.rit_accColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rit_acc' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.rit_accColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rit_prev() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.rit_prevColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rit_prev' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.rit_prevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rit_inpdap() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.rit_inpdapColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rit_inpdap' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.rit_inpdapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rit_irap() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.rit_irapColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rit_irap' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.rit_irapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_voce() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_voceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_voce' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_voceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rit_inps() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.rit_inpsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rit_inps' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.rit_inpsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ind_fluban() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.ind_flubanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ind_fluban' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.ind_flubanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property st_stanziamento() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.st_stanziamentoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st_stanziamento' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.st_stanziamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property st_emessi() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.st_emessiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st_emessi' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.st_emessiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property st_disponibile() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.st_disponibileColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'st_disponibile' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.st_disponibileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_sogg() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_soggColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_sogg' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_soggColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_centro_spesa() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_centro_spesaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_centro_spesa' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_centro_spesaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property anno_eserc() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMandato.anno_esercColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'anno_eserc' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.anno_esercColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipo_bilancio() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.tipo_bilancioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tipo_bilancio' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.tipo_bilancioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_stato() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_statoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_stato' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_statoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_coordinate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_coordinateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_coordinate' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_coordinateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_tipo_sogg() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_tipo_soggColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_tipo_sogg' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_tipo_soggColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imp_pagato() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.imp_pagatoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'imp_pagato' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.imp_pagatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property desc_cons() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.desc_consColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'desc_cons' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.desc_consColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rit_ant() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.rit_antColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rit_ant' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.rit_antColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_tipo_voce() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_tipo_voceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_tipo_voce' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_tipo_voceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_impegno() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_impegnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_impegno' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_impegnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipo_mandato() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.tipo_mandatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tipo_mandato' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.tipo_mandatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ind_automatismo() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.ind_automatismoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ind_automatismo' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.ind_automatismoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property note() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.noteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'note' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.noteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ind_regol() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.ind_regolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ind_regol' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.ind_regolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property giro_fondo() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.giro_fondoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'giro_fondo' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.giro_fondoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imp_spese() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMandato.imp_speseColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'imp_spese' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.imp_speseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property utente() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.utenteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'utente' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.utenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_tipo_voce_auto() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_tipo_voce_autoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_tipo_voce_auto' nella tabella 'Mandato' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_tipo_voce_autoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_voce_auto() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_voce_autoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_voce_auto' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_voce_autoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_impegno_auto() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_impegno_autoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_impegno_auto' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_impegno_autoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mov_collegati() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.mov_collegatiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'mov_collegati' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.mov_collegatiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_bollo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMandato.cod_bolloColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_bollo' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.cod_bolloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property desc_voce() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.desc_voceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'desc_voce' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.desc_voceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property compute_0050() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.compute_0050Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'compute_0050' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.compute_0050Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ind_invio() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.ind_invioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ind_invio' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.ind_invioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ind_prod() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.ind_prodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ind_prod' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.ind_prodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property compute_0053() As String
            Get
                Try 
                    Return CType(Me(Me.tableMandato.compute_0053Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'compute_0053' nella tabella 'Mandato' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMandato.compute_0053Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprogr_mandatoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.progr_mandatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprogr_mandatoNull()
            Me(Me.tableMandato.progr_mandatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_mandatoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_mandatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_mandatoNull()
            Me(Me.tableMandato.cod_mandatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdenominazioneNull() As Boolean
            Return Me.IsNull(Me.tableMandato.denominazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdenominazioneNull()
            Me(Me.tableMandato.denominazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isimp_mandatoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.imp_mandatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setimp_mandatoNull()
            Me(Me.tableMandato.imp_mandatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdesc_mandatoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.desc_mandatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdesc_mandatoNull()
            Me(Me.tableMandato.desc_mandatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdata_estinzNull() As Boolean
            Return Me.IsNull(Me.tableMandato.data_estinzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdata_estinzNull()
            Me(Me.tableMandato.data_estinzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdata_emisNull() As Boolean
            Return Me.IsNull(Me.tableMandato.data_emisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdata_emisNull()
            Me(Me.tableMandato.data_emisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdata_annullaNull() As Boolean
            Return Me.IsNull(Me.tableMandato.data_annullaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdata_annullaNull()
            Me(Me.tableMandato.data_annullaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdata_validazioneNull() As Boolean
            Return Me.IsNull(Me.tableMandato.data_validazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdata_validazioneNull()
            Me(Me.tableMandato.data_validazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isind_stampaNull() As Boolean
            Return Me.IsNull(Me.tableMandato.ind_stampaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setind_stampaNull()
            Me(Me.tableMandato.ind_stampaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isind_fondo_econNull() As Boolean
            Return Me.IsNull(Me.tableMandato.ind_fondo_econColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setind_fondo_econNull()
            Me(Me.tableMandato.ind_fondo_econColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isimp_ritenuteNull() As Boolean
            Return Me.IsNull(Me.tableMandato.imp_ritenuteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setimp_ritenuteNull()
            Me(Me.tableMandato.imp_ritenuteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isind_collettivoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.ind_collettivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setind_collettivoNull()
            Me(Me.tableMandato.ind_collettivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrit_irpefNull() As Boolean
            Return Me.IsNull(Me.tableMandato.rit_irpefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrit_irpefNull()
            Me(Me.tableMandato.rit_irpefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrit_accNull() As Boolean
            Return Me.IsNull(Me.tableMandato.rit_accColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrit_accNull()
            Me(Me.tableMandato.rit_accColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrit_prevNull() As Boolean
            Return Me.IsNull(Me.tableMandato.rit_prevColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrit_prevNull()
            Me(Me.tableMandato.rit_prevColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrit_inpdapNull() As Boolean
            Return Me.IsNull(Me.tableMandato.rit_inpdapColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrit_inpdapNull()
            Me(Me.tableMandato.rit_inpdapColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrit_irapNull() As Boolean
            Return Me.IsNull(Me.tableMandato.rit_irapColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrit_irapNull()
            Me(Me.tableMandato.rit_irapColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_voceNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_voceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_voceNull()
            Me(Me.tableMandato.cod_voceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrit_inpsNull() As Boolean
            Return Me.IsNull(Me.tableMandato.rit_inpsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrit_inpsNull()
            Me(Me.tableMandato.rit_inpsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isind_flubanNull() As Boolean
            Return Me.IsNull(Me.tableMandato.ind_flubanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setind_flubanNull()
            Me(Me.tableMandato.ind_flubanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isst_stanziamentoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.st_stanziamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setst_stanziamentoNull()
            Me(Me.tableMandato.st_stanziamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isst_emessiNull() As Boolean
            Return Me.IsNull(Me.tableMandato.st_emessiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setst_emessiNull()
            Me(Me.tableMandato.st_emessiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isst_disponibileNull() As Boolean
            Return Me.IsNull(Me.tableMandato.st_disponibileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setst_disponibileNull()
            Me(Me.tableMandato.st_disponibileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_soggNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_soggColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_soggNull()
            Me(Me.tableMandato.cod_soggColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_centro_spesaNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_centro_spesaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_centro_spesaNull()
            Me(Me.tableMandato.cod_centro_spesaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isanno_esercNull() As Boolean
            Return Me.IsNull(Me.tableMandato.anno_esercColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setanno_esercNull()
            Me(Me.tableMandato.anno_esercColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istipo_bilancioNull() As Boolean
            Return Me.IsNull(Me.tableMandato.tipo_bilancioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settipo_bilancioNull()
            Me(Me.tableMandato.tipo_bilancioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_statoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_statoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_statoNull()
            Me(Me.tableMandato.cod_statoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_coordinateNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_coordinateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_coordinateNull()
            Me(Me.tableMandato.cod_coordinateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_tipo_soggNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_tipo_soggColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_tipo_soggNull()
            Me(Me.tableMandato.cod_tipo_soggColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isimp_pagatoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.imp_pagatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setimp_pagatoNull()
            Me(Me.tableMandato.imp_pagatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdesc_consNull() As Boolean
            Return Me.IsNull(Me.tableMandato.desc_consColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdesc_consNull()
            Me(Me.tableMandato.desc_consColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isrit_antNull() As Boolean
            Return Me.IsNull(Me.tableMandato.rit_antColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setrit_antNull()
            Me(Me.tableMandato.rit_antColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_tipo_voceNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_tipo_voceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_tipo_voceNull()
            Me(Me.tableMandato.cod_tipo_voceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_impegnoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_impegnoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_impegnoNull()
            Me(Me.tableMandato.cod_impegnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istipo_mandatoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.tipo_mandatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settipo_mandatoNull()
            Me(Me.tableMandato.tipo_mandatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isind_automatismoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.ind_automatismoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setind_automatismoNull()
            Me(Me.tableMandato.ind_automatismoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnoteNull() As Boolean
            Return Me.IsNull(Me.tableMandato.noteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnoteNull()
            Me(Me.tableMandato.noteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isind_regolNull() As Boolean
            Return Me.IsNull(Me.tableMandato.ind_regolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setind_regolNull()
            Me(Me.tableMandato.ind_regolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isgiro_fondoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.giro_fondoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setgiro_fondoNull()
            Me(Me.tableMandato.giro_fondoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isimp_speseNull() As Boolean
            Return Me.IsNull(Me.tableMandato.imp_speseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setimp_speseNull()
            Me(Me.tableMandato.imp_speseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsutenteNull() As Boolean
            Return Me.IsNull(Me.tableMandato.utenteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetutenteNull()
            Me(Me.tableMandato.utenteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_tipo_voce_autoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_tipo_voce_autoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_tipo_voce_autoNull()
            Me(Me.tableMandato.cod_tipo_voce_autoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_voce_autoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_voce_autoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_voce_autoNull()
            Me(Me.tableMandato.cod_voce_autoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_impegno_autoNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_impegno_autoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_impegno_autoNull()
            Me(Me.tableMandato.cod_impegno_autoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismov_collegatiNull() As Boolean
            Return Me.IsNull(Me.tableMandato.mov_collegatiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmov_collegatiNull()
            Me(Me.tableMandato.mov_collegatiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_bolloNull() As Boolean
            Return Me.IsNull(Me.tableMandato.cod_bolloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_bolloNull()
            Me(Me.tableMandato.cod_bolloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdesc_voceNull() As Boolean
            Return Me.IsNull(Me.tableMandato.desc_voceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdesc_voceNull()
            Me(Me.tableMandato.desc_voceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscompute_0050Null() As Boolean
            Return Me.IsNull(Me.tableMandato.compute_0050Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcompute_0050Null()
            Me(Me.tableMandato.compute_0050Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isind_invioNull() As Boolean
            Return Me.IsNull(Me.tableMandato.ind_invioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setind_invioNull()
            Me(Me.tableMandato.ind_invioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isind_prodNull() As Boolean
            Return Me.IsNull(Me.tableMandato.ind_prodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setind_prodNull()
            Me(Me.tableMandato.ind_prodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscompute_0053Null() As Boolean
            Return Me.IsNull(Me.tableMandato.compute_0053Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcompute_0053Null()
            Me(Me.tableMandato.compute_0053Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MandatoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MandatoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MandatoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MandatoRow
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
