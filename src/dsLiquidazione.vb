'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsLiquidazione"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsLiquidazione
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed shortcut to the one table this set creates. InitClass sets it on construction, and
    ''' InitVars re-reads it from Tables after cloning, deserialization or a table removal. If no
    ''' table named Liquidazione exists at that moment, it is left as Nothing.
    ''' </summary>
    Private tableLiquidazione As LiquidazioneDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. The base DataSet never
    ''' sees this field, which is why Clone copies it by hand. It starts as IncludeSchema, the mode
    ''' under which both deserialization paths rebuild the typed table from an embedded schema
    ''' instead of reading it straight into the instance.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit wrap InitClass so the table, its columns and the unique constraint
        ' on ID are added as one initialization batch.
        Me.BeginInit
        Me.InitClass
        ' One handler serves both the Tables and Relations collections. It only acts on removals,
        ' so adding collections later does not disturb the cached table field.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' The handlers are attached after InitClass, so the Tables.Add done inside InitClass does
        ' not reach SchemaChanged.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing false asks the base not to build the schema from the payload itself. This
        ' constructor then takes one of two paths: the binary path just below, or the XML schema
        ' path after it.
        MyBase.New(info, context, false)
        ' For a binary payload the base constructor has already restored the tables.
        ' InitVars(false) only re-points tableLiquidazione, because the table's own
        ' deserialization constructor has already bound its column fields.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' The early return skips the XML schema parsing and GetSerializationData, which only
            ' the XML-based payload needs.
            Return
        End If
        ' In the XML-based payload the schema arrives as an XML string stored under the key
        ' XmlSchema. Both branches below parse that string.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' When the schema is embedded, it is read into a throwaway plain DataSet first. That lets
        ' the typed table class be created by hand instead of letting ReadXmlSchema create an
        ' untyped table under the same name.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' Only a table named Liquidazione is wrapped in the typed class. If the schema lacks
            ' it, nothing is added here, and after InitVars the typed field stays Nothing.
            If (Not (ds.Tables("Liquidazione")) Is Nothing) Then
                ' The wrapping constructor copies only table-level settings such as name, prefix
                ' and capacity. The columns are filled in by the Merge below.
                MyBase.Tables.Add(New LiquidazioneDataTable(ds.Tables("Liquidazione")))
            End If
            ' DataSetName, Prefix, Namespace, Locale and CaseSensitive are copied from the parsed
            ' schema, so the instance keeps the settings it was serialized with rather than the
            ' defaults from InitClass.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is copied too, so a set serialized with constraints off is
            ' restored with them off.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add adds the schema's columns to the typed table of
            ' the same name, and adds any other tables unchanged. The typed table must already be
            ' in Tables, or Merge would create a plain DataTable instead.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Runs after Merge because the column fields can only be bound by name once the
            ' columns exist.
            Me.InitVars
        Else
            ' Without an embedded-schema mode, the schema string is read directly into this
            ' instance.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is read only after the schema is in place on either branch, so values land in
        ' existing typed columns.
        Me.GetSerializationData(info, context)
        ' The handlers are attached again because this constructor does not go through the public
        ' one that normally attaches them.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Liquidazione() As LiquidazioneDataTable
        Get
            ' Returns the cached field rather than looking it up, so it reflects the last
            ' InitClass or InitVars run. After the table is removed from Tables it returns
            ' Nothing.
            Return Me.tableLiquidazione
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' A plain read of the private field. Clone and InitClass both go through this
            ' property.
            Return Me._schemaSerializationMode
        End Get
        Set
            ' The value is stored without any check. The serialization code reads it back through
            ' DetermineSchemaSerializationMode and the property itself.
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Shadows replaces the base property only to attach the Hidden designer attribute. It
            ' returns the same collection the base holds, so adding or removing through it still
            ' reaches SchemaChanged.
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Same pattern as Tables: the base collection is returned unchanged, with the designer
            ' told not to serialize it.
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' Rebuilds the typed schema through the same InitClass path the public constructor uses,
        ' again inside BeginInit and EndInit, so a set initialized this way has the same table and
        ' constraint.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies the schema without rows. The result is cast back to the typed
        ' class so its typed fields can be bound next.
        Dim cln As dsLiquidazione = CType(MyBase.Clone,dsLiquidazione)
        ' Re-reads tableLiquidazione and every column field from the clone's own collections, so
        ' the clone's typed accessors point at the clone's table and columns.
        cln.InitVars
        ' The mode lives in a private field the base Clone knows nothing about, so it has to be
        ' copied explicitly.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False keeps the designer from writing out the Tables collection; the typed
        ' class rebuilds its table itself in InitClass.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Same reasoning as ShouldSerializeTables, applied to relations.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' The reader is inspected to decide whether the incoming XML carries a schema that has to
        ' be honoured.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the existing tables and relations first, so the typed table is rebuilt
            ' from the incoming schema instead of merged into the old one.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Here ReadXml loads schema and rows together into the throwaway set. This differs
            ' from the constructor, where only the schema is read and the rows come later from
            ' GetSerializationData.
            ds.ReadXml(reader)
            If (Not (ds.Tables("Liquidazione")) Is Nothing) Then
                ' As in the constructor, the Liquidazione table is rebuilt as a typed table before
                ' Merge, so merged rows become LiquidazioneRow objects.
                MyBase.Tables.Add(New LiquidazioneDataTable(ds.Tables("Liquidazione")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Because the throwaway set holds data this time, this Merge brings the rows across as
            ' well as the columns.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binds the typed fields after the columns and rows exist.
            Me.InitVars
        Else
            ' Without an embedded schema, the XML is read straight into this instance and its
            ' existing typed table.
            Me.ReadXml(reader)
            ' Rebinds the typed fields in case the read added or replaced columns.
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is written to memory and parsed back, to turn the DataSet's own schema output
        ' into an XmlSchema object.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinding to position 0 is required. After writing, the stream sits at its end, and the
        ' reader would find nothing to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        ' The parameterless overload also rebinds the table's column fields. Clone, XML reading
        ' and SchemaChanged call this overload; the binary deserialization constructor calls
        ' InitVars(False) instead.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The table is looked up by name. A missing table yields Nothing. A table with that name
        ' that is not a LiquidazioneDataTable makes the CType throw InvalidCastException.
        Me.tableLiquidazione = CType(MyBase.Tables("Liquidazione"),LiquidazioneDataTable)
        ' With False, only the dataset-level field is refreshed. This serves the binary path,
        ' where the table has already bound its own columns.
        If (initTable = true) Then
            ' The Nothing check lets InitVars run safely after the table has been removed.
            If (Not (Me.tableLiquidazione) Is Nothing) Then
                Me.tableLiquidazione.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        ' DataSetName becomes the root element name when the set is written as XML, matching the
        ' XmlRoot attribute on the class.
        Me.DataSetName = "dsLiquidazione"
        Me.Prefix = ""
        ' This namespace is the target namespace of the written schema. GetTypedDataSetSchema
        ' reuses it for its wildcard, and GetTypedTableSchema uses it as a fixed attribute value.
        Me.Namespace = "http://tempuri.org/dsLiquidazione.xsd"
        ' With constraints enforced, the unique primary key on ID is checked each time a row is
        ' added or its ID changes.
        Me.EnforceConstraints = true
        ' The assignment goes through the overridden property, so it lands in the private field.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table is created with its full column set here. Adding it to Tables then makes it
        ' visible to the base serialization and Merge code.
        Me.tableLiquidazione = New LiquidazioneDataTable()
        MyBase.Tables.Add(Me.tableLiquidazione)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLiquidazione() As Boolean
        ' Private and always False, so the designer never serializes the Liquidazione property's
        ' contents separately from the set.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only Remove actions matter; Add and Refresh are ignored. For example, Tables.Remove of
        ' the Liquidazione table triggers InitVars, which finds no table and sets
        ' tableLiquidazione to Nothing.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A fresh instance is built only to produce the schema, so the result never depends on the
        ' caller's data.
        Dim ds As dsLiquidazione = New dsLiquidazione()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' The full dataset schema is added to the caller's schema set, so anything referring to
        ' this type can resolve its elements.
        xs.Add(ds.GetSchemaSerializable)
        ' The returned complex type holds just one wildcard. The real structure lives in the
        ' schema added above.
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' The wildcard is limited to the dataset's own namespace.
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    ''' <summary>
    ''' One signature shared by the table's four typed row events. It carries the table as sender
    ''' and a LiquidazioneRowChangeEvent with the typed row and its action.
    ''' </summary>
    Public Delegate Sub LiquidazioneRowChangeEventHandler(ByVal sender As Object, ByVal e As LiquidazioneRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LiquidazioneDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' ID column: Integer, auto-increment, non-null, unique, and the primary key. Like every
        ''' column field, it is set by InitClass for a new table and by InitVars after clone or
        ''' deserialization. The row getters read through these fields, so they must be bound before
        ''' any row property is used.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A Double column. Like every numeric and date column here, it allows DBNull and has no
        ''' MaxLength.
        ''' </summary>
        Private columnprogr_impegno As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A String column limited to 255 characters by InitClass, as every String column here is.
        ''' </summary>
        Private columncod_impegno As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A Double column; it sits at ItemArray position 3.
        ''' </summary>
        Private columnprogr_liquidaz As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A String column at position 4, limited to 255 characters.
        ''' </summary>
        Private columncod_liquidaz As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A Double column at position 5 that can hold DBNull.
        ''' </summary>
        Private columncod_sogg As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A String column at position 6, limited to 255 characters.
        ''' </summary>
        Private columndenominazione As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The only Decimal column in the table, at position 7. Decimal keeps amounts exact where
        ''' Double would round.
        ''' </summary>
        Private columnimp_liquidaz As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A Date column at position 8. It is one of two Date columns, the other being data_estinz.
        ''' </summary>
        Private columndata_emis As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A String column at position 9, limited to 255 characters.
        ''' </summary>
        Private columncod_mandato As Global.System.Data.DataColumn
        
        Private columntipo_doc As Global.System.Data.DataColumn
        
        Private columncausale As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A Double column at position 12.
        ''' </summary>
        Private columncod_centro_spesa As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A Double column at position 13, so a value such as 2020 is read back as 2020.0.
        ''' </summary>
        Private columnanno_eserc As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A String column at position 14, limited to 255 characters.
        ''' </summary>
        Private columntipo_bilancio As Global.System.Data.DataColumn
        
        Private columncod_prestaz As Global.System.Data.DataColumn
        
        Private columncod_tipo_sogg As Global.System.Data.DataColumn
        
        Private columncod_coordinate As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A Double column at position 18.
        ''' </summary>
        Private columncod_stato As Global.System.Data.DataColumn
        
        Private columncod_cc As Global.System.Data.DataColumn
        
        Private columnnatura_fatt As Global.System.Data.DataColumn
        
        Private columncod_missione As Global.System.Data.DataColumn
        
        Private columncod_anticipo As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The second Date column, at position 23.
        ''' </summary>
        Private columndata_estinz As Global.System.Data.DataColumn
        
        Private columncod_tipo_voce As Global.System.Data.DataColumn
        
        Private columnprot_parc As Global.System.Data.DataColumn
        
        Private columncod_voce As Global.System.Data.DataColumn
        
        Private columnprot_fattura As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A Double column at position 28.
        ''' </summary>
        Private columncod_e_conto As Global.System.Data.DataColumn
        
        Private columnprot_doc As Global.System.Data.DataColumn
        
        Private columnind_econ As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A String column at position 31, limited to 255 characters.
        ''' </summary>
        Private columncod_mandato_auto As Global.System.Data.DataColumn
        
        Private columncod_subimp As Global.System.Data.DataColumn
        
        Private columndesc_voce As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The last column, at ItemArray position 34, so rows have 35 values counting ID at
        ''' position 0. It is a String column limited to 255 characters.
        ''' </summary>
        Private columncompute_0034 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The table name is set before InitClass and is the name the dataset's InitVars looks
            ' up. Renaming the table would leave the typed field Nothing after the next rebinding.
            Me.TableName = "Liquidazione"
            Me.BeginInit
            ' As in the dataset, BeginInit and EndInit wrap the column and constraint setup.
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' Copies only table-level metadata from a schema-only table. Columns and rows are not
            ' copied; the caller's Merge supplies them.
            Me.TableName = table.TableName
            ' The passed table must belong to a DataSet, because its DataSet settings are read
            ' here. A setting is copied only when it differs from the DataSet's, so otherwise the
            ' typed table keeps inheriting from whatever set it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by name. For example, a table at it-IT inside a set at en-US
            ' gets its own Locale, while matching names leave it inherited.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, as they are not inherited
            ' from the set.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base deserialization restores columns and rows. InitVars then binds the typed
            ' column fields to them by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the bound field, which is Nothing until InitClass or InitVars has run.
                ' The same holds for every column property below.
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property progr_impegnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogr_impegno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_impegnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_impegno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property progr_liquidazColumn() As Global.System.Data.DataColumn
            Get
                ' Used by LiquidazioneRow to read and write the value, and to test or set DBNull.
                Return Me.columnprogr_liquidaz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_liquidazColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_liquidaz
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
        Public ReadOnly Property imp_liquidazColumn() As Global.System.Data.DataColumn
            Get
                ' The row getter casts values from this column to Decimal.
                Return Me.columnimp_liquidaz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property data_emisColumn() As Global.System.Data.DataColumn
            Get
                ' The row getter casts values from this column to Date.
                Return Me.columndata_emis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_mandatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_mandato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipo_docColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipo_doc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property causaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncausale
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
        Public ReadOnly Property cod_prestazColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_prestaz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_tipo_soggColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_tipo_sogg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_coordinateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_coordinate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_statoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_stato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_ccColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_cc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property natura_fattColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnatura_fatt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_missioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_missione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_anticipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_anticipo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property data_estinzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_estinz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_tipo_voceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_tipo_voce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property prot_parcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprot_parc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_voceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_voce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property prot_fatturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprot_fattura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_e_contoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_e_conto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property prot_docColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprot_doc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ind_econColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnind_econ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_mandato_autoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_mandato_auto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_subimpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_subimp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property desc_voceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndesc_voce
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property compute_0034Column() As Global.System.Data.DataColumn
            Get
                ' The last column property, returning the field for ItemArray position 34.
                Return Me.columncompute_0034
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including rows marked Deleted that have not
                ' yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LiquidazioneRow
            Get
                ' An index outside the rows throws from the Rows indexer. The cast always succeeds
                ' because NewRowFromBuilder only ever creates LiquidazioneRow objects.
                Return CType(Me.Rows(index),LiquidazioneRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised after the base RowChanging event, carrying the typed row and the DataRowAction.
        ''' </summary>
        Public Event LiquidazioneRowChanging As LiquidazioneRowChangeEventHandler
        
        ''' <summary>
        ''' Raised after the base RowChanged event, once the change has been applied.
        ''' </summary>
        Public Event LiquidazioneRowChanged As LiquidazioneRowChangeEventHandler
        
        ''' <summary>
        ''' Raised before a row is deleted, after the base RowDeleting event.
        ''' </summary>
        Public Event LiquidazioneRowDeleting As LiquidazioneRowChangeEventHandler
        
        ''' <summary>
        ''' Raised after a row is deleted, after the base RowDeleted event.
        ''' </summary>
        Public Event LiquidazioneRowDeleted As LiquidazioneRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLiquidazioneRow(ByVal row As LiquidazioneRow)
            ' Adds a row built with NewLiquidazioneRow. The unique constraint on ID and the
            ' 255-character limits are checked when the row is added.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLiquidazioneRow( _
                    ByVal progr_impegno As Double,  _
                    ByVal cod_impegno As String,  _
                    ByVal progr_liquidaz As Double,  _
                    ByVal cod_liquidaz As String,  _
                    ByVal cod_sogg As Double,  _
                    ByVal denominazione As String,  _
                    ByVal imp_liquidaz As Decimal,  _
                    ByVal data_emis As Date,  _
                    ByVal cod_mandato As String,  _
                    ByVal tipo_doc As String,  _
                    ByVal causale As String,  _
                    ByVal cod_centro_spesa As Double,  _
                    ByVal anno_eserc As Double,  _
                    ByVal tipo_bilancio As String,  _
                    ByVal cod_prestaz As Double,  _
                    ByVal cod_tipo_sogg As String,  _
                    ByVal cod_coordinate As Double,  _
                    ByVal cod_stato As Double,  _
                    ByVal cod_cc As Double,  _
                    ByVal natura_fatt As String,  _
                    ByVal cod_missione As String,  _
                    ByVal cod_anticipo As String,  _
                    ByVal data_estinz As Date,  _
                    ByVal cod_tipo_voce As String,  _
                    ByVal prot_parc As String,  _
                    ByVal cod_voce As Double,  _
                    ByVal prot_fattura As String,  _
                    ByVal cod_e_conto As Double,  _
                    ByVal prot_doc As String,  _
                    ByVal ind_econ As String,  _
                    ByVal cod_mandato_auto As String,  _
                    ByVal cod_subimp As String,  _
                    ByVal desc_voce As String,  _
                    ByVal compute_0034 As String) As LiquidazioneRow
            ' NewRow gives a detached typed row that already holds the next auto-increment ID.
            Dim rowLiquidazioneRow As LiquidazioneRow = CType(Me.NewRow,LiquidazioneRow)
            ' The values must follow the column order in InitClass. Position 0 is Nothing, which
            ' leaves the auto-assigned ID in place. For example, imp_liquidaz goes to position 7
            ' and compute_0034 to position 34.
            Dim columnValuesArray() As Object = New Object() {Nothing, progr_impegno, cod_impegno, progr_liquidaz, cod_liquidaz, cod_sogg, denominazione, imp_liquidaz, data_emis, cod_mandato, tipo_doc, causale, cod_centro_spesa, anno_eserc, tipo_bilancio, cod_prestaz, cod_tipo_sogg, cod_coordinate, cod_stato, cod_cc, natura_fatt, cod_missione, cod_anticipo, data_estinz, cod_tipo_voce, prot_parc, cod_voce, prot_fattura, cod_e_conto, prot_doc, ind_econ, cod_mandato_auto, cod_subimp, desc_voce, compute_0034}
            ' Setting ItemArray assigns every column in one step, so the 255-character limits and
            ' the column types are checked here.
            rowLiquidazioneRow.ItemArray = columnValuesArray
            ' The row is added only after all values are set, so the Add events report a complete
            ' row.
            Me.Rows.Add(rowLiquidazioneRow)
            Return rowLiquidazioneRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As LiquidazioneRow
            ' Find works because InitClass made ID the primary key through the unique constraint.
            ' For example, FindByID(5) returns the row whose ID is 5, or Nothing when no row has
            ' that ID.
            Return CType(Me.Rows.Find(New Object() {ID}),LiquidazioneRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates the underlying DataRow objects, including rows marked Deleted.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the column schema and constraints, but not rows.
            Dim cln As LiquidazioneDataTable = CType(MyBase.Clone,LiquidazioneDataTable)
            ' Binds the clone's column fields to its own columns, so its typed row properties
            ' work.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base class calls this when it needs a new instance, for example during Clone or
            ' Copy, so the copy is again a LiquidazioneDataTable.
            Return New LiquidazioneDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Each lookup is by column name. A column missing from the collection leaves its field
            ' Nothing, and the matching row property then fails when used.
            Me.columnID = MyBase.Columns("ID")
            Me.columnprogr_impegno = MyBase.Columns("progr_impegno")
            Me.columncod_impegno = MyBase.Columns("cod_impegno")
            Me.columnprogr_liquidaz = MyBase.Columns("progr_liquidaz")
            Me.columncod_liquidaz = MyBase.Columns("cod_liquidaz")
            Me.columncod_sogg = MyBase.Columns("cod_sogg")
            Me.columndenominazione = MyBase.Columns("denominazione")
            Me.columnimp_liquidaz = MyBase.Columns("imp_liquidaz")
            Me.columndata_emis = MyBase.Columns("data_emis")
            Me.columncod_mandato = MyBase.Columns("cod_mandato")
            Me.columntipo_doc = MyBase.Columns("tipo_doc")
            Me.columncausale = MyBase.Columns("causale")
            Me.columncod_centro_spesa = MyBase.Columns("cod_centro_spesa")
            Me.columnanno_eserc = MyBase.Columns("anno_eserc")
            Me.columntipo_bilancio = MyBase.Columns("tipo_bilancio")
            Me.columncod_prestaz = MyBase.Columns("cod_prestaz")
            Me.columncod_tipo_sogg = MyBase.Columns("cod_tipo_sogg")
            Me.columncod_coordinate = MyBase.Columns("cod_coordinate")
            Me.columncod_stato = MyBase.Columns("cod_stato")
            Me.columncod_cc = MyBase.Columns("cod_cc")
            Me.columnnatura_fatt = MyBase.Columns("natura_fatt")
            Me.columncod_missione = MyBase.Columns("cod_missione")
            Me.columncod_anticipo = MyBase.Columns("cod_anticipo")
            Me.columndata_estinz = MyBase.Columns("data_estinz")
            Me.columncod_tipo_voce = MyBase.Columns("cod_tipo_voce")
            Me.columnprot_parc = MyBase.Columns("prot_parc")
            Me.columncod_voce = MyBase.Columns("cod_voce")
            Me.columnprot_fattura = MyBase.Columns("prot_fattura")
            Me.columncod_e_conto = MyBase.Columns("cod_e_conto")
            Me.columnprot_doc = MyBase.Columns("prot_doc")
            Me.columnind_econ = MyBase.Columns("ind_econ")
            Me.columncod_mandato_auto = MyBase.Columns("cod_mandato_auto")
            Me.columncod_subimp = MyBase.Columns("cod_subimp")
            Me.columndesc_voce = MyBase.Columns("desc_voce")
            Me.columncompute_0034 = MyBase.Columns("compute_0034")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Columns are added in this order, and that order defines the ItemArray positions
            ' AddLiquidazioneRow relies on. The column types set here are the types the row
            ' getters cast to.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnprogr_impegno = New Global.System.Data.DataColumn("progr_impegno", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogr_impegno)
            Me.columncod_impegno = New Global.System.Data.DataColumn("cod_impegno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_impegno)
            Me.columnprogr_liquidaz = New Global.System.Data.DataColumn("progr_liquidaz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogr_liquidaz)
            Me.columncod_liquidaz = New Global.System.Data.DataColumn("cod_liquidaz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_liquidaz)
            Me.columncod_sogg = New Global.System.Data.DataColumn("cod_sogg", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_sogg)
            Me.columndenominazione = New Global.System.Data.DataColumn("denominazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndenominazione)
            ' The only Decimal column, matching the Decimal parameter of AddLiquidazioneRow.
            Me.columnimp_liquidaz = New Global.System.Data.DataColumn("imp_liquidaz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimp_liquidaz)
            ' Date column. Its row getter casts to Date and throws StrongTypingException on
            ' DBNull.
            Me.columndata_emis = New Global.System.Data.DataColumn("data_emis", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_emis)
            Me.columncod_mandato = New Global.System.Data.DataColumn("cod_mandato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_mandato)
            Me.columntipo_doc = New Global.System.Data.DataColumn("tipo_doc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_doc)
            Me.columncausale = New Global.System.Data.DataColumn("causale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncausale)
            Me.columncod_centro_spesa = New Global.System.Data.DataColumn("cod_centro_spesa", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_centro_spesa)
            Me.columnanno_eserc = New Global.System.Data.DataColumn("anno_eserc", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnanno_eserc)
            Me.columntipo_bilancio = New Global.System.Data.DataColumn("tipo_bilancio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo_bilancio)
            Me.columncod_prestaz = New Global.System.Data.DataColumn("cod_prestaz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_prestaz)
            Me.columncod_tipo_sogg = New Global.System.Data.DataColumn("cod_tipo_sogg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_tipo_sogg)
            Me.columncod_coordinate = New Global.System.Data.DataColumn("cod_coordinate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_coordinate)
            Me.columncod_stato = New Global.System.Data.DataColumn("cod_stato", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_stato)
            Me.columncod_cc = New Global.System.Data.DataColumn("cod_cc", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_cc)
            Me.columnnatura_fatt = New Global.System.Data.DataColumn("natura_fatt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnatura_fatt)
            Me.columncod_missione = New Global.System.Data.DataColumn("cod_missione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_missione)
            Me.columncod_anticipo = New Global.System.Data.DataColumn("cod_anticipo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_anticipo)
            Me.columndata_estinz = New Global.System.Data.DataColumn("data_estinz", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_estinz)
            Me.columncod_tipo_voce = New Global.System.Data.DataColumn("cod_tipo_voce", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_tipo_voce)
            Me.columnprot_parc = New Global.System.Data.DataColumn("prot_parc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprot_parc)
            Me.columncod_voce = New Global.System.Data.DataColumn("cod_voce", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_voce)
            Me.columnprot_fattura = New Global.System.Data.DataColumn("prot_fattura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprot_fattura)
            Me.columncod_e_conto = New Global.System.Data.DataColumn("cod_e_conto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_e_conto)
            Me.columnprot_doc = New Global.System.Data.DataColumn("prot_doc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprot_doc)
            Me.columnind_econ = New Global.System.Data.DataColumn("ind_econ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnind_econ)
            Me.columncod_mandato_auto = New Global.System.Data.DataColumn("cod_mandato_auto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_mandato_auto)
            Me.columncod_subimp = New Global.System.Data.DataColumn("cod_subimp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_subimp)
            Me.columndesc_voce = New Global.System.Data.DataColumn("desc_voce", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesc_voce)
            Me.columncompute_0034 = New Global.System.Data.DataColumn("compute_0034", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompute_0034)
            ' The True argument marks the constraint as the primary key, which sets PrimaryKey to
            ' ID and lets FindByID use Rows.Find.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' With the default seed and step, the first three rows get IDs 0, 1 and 2.
            Me.columnID.AutoIncrement = true
            ' ID can never be DBNull, which is why the ID getter has no Try block.
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            ' Every String column is capped at 255 characters. Assigning a 256-character value
            ' throws when the value is set. The numeric and date columns have no cap.
            Me.columncod_impegno.MaxLength = 255
            Me.columncod_liquidaz.MaxLength = 255
            Me.columndenominazione.MaxLength = 255
            Me.columncod_mandato.MaxLength = 255
            Me.columntipo_doc.MaxLength = 255
            Me.columncausale.MaxLength = 255
            Me.columntipo_bilancio.MaxLength = 255
            Me.columncod_tipo_sogg.MaxLength = 255
            Me.columnnatura_fatt.MaxLength = 255
            Me.columncod_missione.MaxLength = 255
            Me.columncod_anticipo.MaxLength = 255
            Me.columncod_tipo_voce.MaxLength = 255
            Me.columnprot_parc.MaxLength = 255
            Me.columnprot_fattura.MaxLength = 255
            Me.columnprot_doc.MaxLength = 255
            Me.columnind_econ.MaxLength = 255
            Me.columncod_mandato_auto.MaxLength = 255
            Me.columncod_subimp.MaxLength = 255
            Me.columndesc_voce.MaxLength = 255
            Me.columncompute_0034.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLiquidazioneRow() As LiquidazioneRow
            ' Returns a detached row with the next ID. It only becomes part of the table once
            ' passed to AddLiquidazioneRow.
            Return CType(Me.NewRow,LiquidazioneRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Called by the base whenever a row is created, so every row in this table is a
            ' LiquidazioneRow. The casts in Item and in the event methods depend on this.
            Return New LiquidazioneRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row class to use when it creates row arrays.
            Return GetType(LiquidazioneRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base event runs first, then the typed event, so typed handlers see the row after
            ' the base handlers.
            MyBase.OnRowChanged(e)
            RaiseEvent LiquidazioneRowChanged(Me, New LiquidazioneRowChangeEvent(CType(e.Row,LiquidazioneRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The typed Changing event is raised while the change is still pending, after the base
            ' handlers have run.
            MyBase.OnRowChanging(e)
            RaiseEvent LiquidazioneRowChanging(Me, New LiquidazioneRowChangeEvent(CType(e.Row,LiquidazioneRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after the base deletion notification. The row passed on is already in the
            ' Deleted state.
            MyBase.OnRowDeleted(e)
            RaiseEvent LiquidazioneRowDeleted(Me, New LiquidazioneRowChangeEvent(CType(e.Row,LiquidazioneRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the delete takes effect, so handlers can still read the row's current
            ' values.
            MyBase.OnRowDeleting(e)
            RaiseEvent LiquidazioneRowDeleting(Me, New LiquidazioneRowChangeEvent(CType(e.Row,LiquidazioneRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLiquidazioneRow(ByVal row As LiquidazioneRow)
            ' Rows.Remove deletes the row and accepts the change at once, so no Deleted row is
            ' left behind. Calling Delete on the row instead keeps the deletion pending.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the schema type describing this table: an inline schema followed by diffgram
            ' content.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A temporary dataset supplies the full schema and namespace, independent of any
            ' existing data.
            Dim ds As dsLiquidazione = New dsLiquidazione()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard allows the table's inline schema, in the XML Schema namespace. It
            ' may appear zero or more times.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' A minimum of zero means the inline schema is optional.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates the matched content only where a matching declaration is
            ' known.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard takes the diffgram element in the DataSet diffgram namespace,
            ' where row data and change state are carried.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' A minimum of one means the diffgram element is required.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' A fixed attribute carrying the dataset namespace, so consumers can match the table
            ' to its schema.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' A fixed attribute naming the typed table class.
            attribute2.FixedValue = "LiquidazioneDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LiquidazioneRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed reference to the owning table, set once in the constructor. Every property
        ''' reads its column through it.
        ''' </summary>
        Private tableLiquidazione As LiquidazioneDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The builder supplies the owning table. The cast succeeds because only
            ' LiquidazioneDataTable.NewRowFromBuilder creates these rows.
            Me.tableLiquidazione = CType(Me.Table,LiquidazioneDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                ' There is no Try block here: ID is non-null and auto-incremented, so a row built
                ' by the table always has a value.
                Return CType(Me(Me.tableLiquidazione.IDColumn),Integer)
            End Get
            Set
                ' A new ID must still be unique among the table's rows, or the primary key
                ' constraint rejects it.
                Me(Me.tableLiquidazione.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property progr_impegno() As Double
            Get
                Try 
                    ' Casting DBNull to Double throws InvalidCastException, which is rethrown as
                    ' StrongTypingException naming the column and the table. Call
                    ' Isprogr_impegnoNull first to avoid this.
                    Return CType(Me(Me.tableLiquidazione.progr_impegnoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'progr_impegno' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                ' The setter takes a Double, so it cannot store DBNull; Setprogr_impegnoNull does
                ' that.
                Me(Me.tableLiquidazione.progr_impegnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_impegno() As String
            Get
                Try 
                    ' Even this String getter throws on DBNull instead of returning Nothing,
                    ' because the Visual Basic conversion from DBNull to String fails.
                    Return CType(Me(Me.tableLiquidazione.cod_impegnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_impegno' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                ' A value longer than 255 characters is rejected by the column's MaxLength.
                Me(Me.tableLiquidazione.cod_impegnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property progr_liquidaz() As Double
            Get
                Try 
                    ' Same DBNull handling as progr_impegno: the InvalidCastException is turned
                    ' into a StrongTypingException naming progr_liquidaz.
                    Return CType(Me(Me.tableLiquidazione.progr_liquidazColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'progr_liquidaz' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.progr_liquidazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_liquidaz() As String
            Get
                Try 
                    ' Throws StrongTypingException on DBNull. Use Iscod_liquidazNull to test
                    ' first.
                    Return CType(Me(Me.tableLiquidazione.cod_liquidazColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_liquidaz' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_liquidazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_sogg() As Double
            Get
                Try 
                    ' The column is Double, so a value stored as 42 comes back as 42.0.
                    Return CType(Me(Me.tableLiquidazione.cod_soggColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_sogg' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_soggColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property denominazione() As String
            Get
                Try 
                    ' Throws StrongTypingException on DBNull, like the other String getters.
                    Return CType(Me(Me.tableLiquidazione.denominazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'denominazione' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.denominazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imp_liquidaz() As Decimal
            Get
                Try 
                    ' Casts to Decimal, so the amount keeps its exact decimal digits. For example,
                    ' 1234.56 is returned as 1234.56.
                    Return CType(Me(Me.tableLiquidazione.imp_liquidazColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'imp_liquidaz' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                ' The setter takes a Decimal, so no rounding happens on the way in.
                Me(Me.tableLiquidazione.imp_liquidazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data_emis() As Date
            Get
                Try 
                    ' Casts to Date. DBNull throws StrongTypingException; Isdata_emisNull tests
                    ' for it.
                    Return CType(Me(Me.tableLiquidazione.data_emisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_emis' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.data_emisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_mandato() As String
            Get
                Try 
                    ' Throws StrongTypingException on DBNull. Check Iscod_mandatoNull first.
                    Return CType(Me(Me.tableLiquidazione.cod_mandatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_mandato' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_mandatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipo_doc() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming tipo_doc.
                    Return CType(Me(Me.tableLiquidazione.tipo_docColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tipo_doc' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.tipo_docColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property causale() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming causale.
                    Return CType(Me(Me.tableLiquidazione.causaleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'causale' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.causaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_centro_spesa() As Double
            Get
                Try 
                    ' Double column. DBNull leads to StrongTypingException naming
                    ' cod_centro_spesa.
                    Return CType(Me(Me.tableLiquidazione.cod_centro_spesaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_centro_spesa' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_centro_spesaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property anno_eserc() As Double
            Get
                Try 
                    ' Double column, so the value is returned with a fractional part of zero for
                    ' whole numbers.
                    Return CType(Me(Me.tableLiquidazione.anno_esercColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'anno_eserc' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.anno_esercColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipo_bilancio() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming tipo_bilancio.
                    Return CType(Me(Me.tableLiquidazione.tipo_bilancioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tipo_bilancio' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.tipo_bilancioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_prestaz() As Double
            Get
                Try 
                    ' Double column. DBNull leads to StrongTypingException.
                    Return CType(Me(Me.tableLiquidazione.cod_prestazColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_prestaz' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_prestazColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_tipo_sogg() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming cod_tipo_sogg.
                    Return CType(Me(Me.tableLiquidazione.cod_tipo_soggColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_tipo_sogg' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_tipo_soggColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_coordinate() As Double
            Get
                Try 
                    ' Double column. DBNull leads to StrongTypingException naming cod_coordinate.
                    Return CType(Me(Me.tableLiquidazione.cod_coordinateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_coordinate' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_coordinateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_stato() As Double
            Get
                Try 
                    ' Double column. DBNull leads to StrongTypingException naming cod_stato.
                    Return CType(Me(Me.tableLiquidazione.cod_statoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_stato' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_statoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_cc() As Double
            Get
                Try 
                    ' Double column. DBNull leads to StrongTypingException naming cod_cc.
                    Return CType(Me(Me.tableLiquidazione.cod_ccColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_cc' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_ccColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property natura_fatt() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming natura_fatt.
                    Return CType(Me(Me.tableLiquidazione.natura_fattColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'natura_fatt' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.natura_fattColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_missione() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming cod_missione.
                    Return CType(Me(Me.tableLiquidazione.cod_missioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_missione' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_missioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_anticipo() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming cod_anticipo.
                    Return CType(Me(Me.tableLiquidazione.cod_anticipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_anticipo' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_anticipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property data_estinz() As Date
            Get
                Try 
                    ' The second Date getter. DBNull leads to StrongTypingException;
                    ' Isdata_estinzNull tests for it.
                    Return CType(Me(Me.tableLiquidazione.data_estinzColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_estinz' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.data_estinzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_tipo_voce() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming cod_tipo_voce.
                    Return CType(Me(Me.tableLiquidazione.cod_tipo_voceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_tipo_voce' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_tipo_voceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prot_parc() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming prot_parc.
                    Return CType(Me(Me.tableLiquidazione.prot_parcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'prot_parc' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.prot_parcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_voce() As Double
            Get
                Try 
                    ' Double column. DBNull leads to StrongTypingException naming cod_voce.
                    Return CType(Me(Me.tableLiquidazione.cod_voceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_voce' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_voceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prot_fattura() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming prot_fattura.
                    Return CType(Me(Me.tableLiquidazione.prot_fatturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'prot_fattura' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.prot_fatturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_e_conto() As Double
            Get
                Try 
                    ' Double column. DBNull leads to StrongTypingException naming cod_e_conto.
                    Return CType(Me(Me.tableLiquidazione.cod_e_contoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_e_conto' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_e_contoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property prot_doc() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming prot_doc.
                    Return CType(Me(Me.tableLiquidazione.prot_docColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'prot_doc' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.prot_docColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ind_econ() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming ind_econ.
                    Return CType(Me(Me.tableLiquidazione.ind_econColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ind_econ' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.ind_econColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_mandato_auto() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming cod_mandato_auto.
                    Return CType(Me(Me.tableLiquidazione.cod_mandato_autoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_mandato_auto' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_mandato_autoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_subimp() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming cod_subimp.
                    Return CType(Me(Me.tableLiquidazione.cod_subimpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cod_subimp' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.cod_subimpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property desc_voce() As String
            Get
                Try 
                    ' DBNull leads to StrongTypingException naming desc_voce.
                    Return CType(Me(Me.tableLiquidazione.desc_voceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'desc_voce' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLiquidazione.desc_voceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property compute_0034() As String
            Get
                Try 
                    ' The last column's getter. DBNull leads to StrongTypingException naming
                    ' compute_0034.
                    Return CType(Me(Me.tableLiquidazione.compute_0034Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'compute_0034' nella tabella 'Liquidazione' è DBNull.", e)
                End Try
            End Get
            Set
                ' Like the other String setters, it is bound by the 255-character MaxLength.
                Me(Me.tableLiquidazione.compute_0034Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprogr_impegnoNull() As Boolean
            ' IsNull tests for DBNull through the typed column. Checking it before reading
            ' progr_impegno is how callers avoid the StrongTypingException.
            Return Me.IsNull(Me.tableLiquidazione.progr_impegnoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprogr_impegnoNull()
            ' Stores DBNull directly, which the Double-typed setter cannot do.
            Me(Me.tableLiquidazione.progr_impegnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_impegnoNull() As Boolean
            ' True when cod_impegno holds DBNull. The getter would throw in that case.
            Return Me.IsNull(Me.tableLiquidazione.cod_impegnoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_impegnoNull()
            ' Clears cod_impegno to DBNull. Reading it afterwards throws until a value is set
            ' again.
            Me(Me.tableLiquidazione.cod_impegnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprogr_liquidazNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.progr_liquidazColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprogr_liquidazNull()
            Me(Me.tableLiquidazione.progr_liquidazColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_liquidazNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_liquidazColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_liquidazNull()
            Me(Me.tableLiquidazione.cod_liquidazColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_soggNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_soggColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_soggNull()
            Me(Me.tableLiquidazione.cod_soggColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdenominazioneNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.denominazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdenominazioneNull()
            Me(Me.tableLiquidazione.denominazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isimp_liquidazNull() As Boolean
            ' Tests the Decimal column for DBNull before imp_liquidaz is read.
            Return Me.IsNull(Me.tableLiquidazione.imp_liquidazColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setimp_liquidazNull()
            ' Sets imp_liquidaz to DBNull, so a row can record no amount, which the Decimal setter
            ' cannot express.
            Me(Me.tableLiquidazione.imp_liquidazColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdata_emisNull() As Boolean
            ' Tests the Date column for DBNull before data_emis is read.
            Return Me.IsNull(Me.tableLiquidazione.data_emisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdata_emisNull()
            ' Sets data_emis to DBNull, the only way to clear a Date value through this class.
            Me(Me.tableLiquidazione.data_emisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_mandatoNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_mandatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_mandatoNull()
            Me(Me.tableLiquidazione.cod_mandatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istipo_docNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.tipo_docColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settipo_docNull()
            Me(Me.tableLiquidazione.tipo_docColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscausaleNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.causaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcausaleNull()
            Me(Me.tableLiquidazione.causaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_centro_spesaNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_centro_spesaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_centro_spesaNull()
            Me(Me.tableLiquidazione.cod_centro_spesaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isanno_esercNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.anno_esercColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setanno_esercNull()
            Me(Me.tableLiquidazione.anno_esercColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istipo_bilancioNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.tipo_bilancioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settipo_bilancioNull()
            Me(Me.tableLiquidazione.tipo_bilancioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_prestazNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_prestazColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_prestazNull()
            Me(Me.tableLiquidazione.cod_prestazColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_tipo_soggNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_tipo_soggColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_tipo_soggNull()
            Me(Me.tableLiquidazione.cod_tipo_soggColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_coordinateNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_coordinateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_coordinateNull()
            Me(Me.tableLiquidazione.cod_coordinateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_statoNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_statoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_statoNull()
            Me(Me.tableLiquidazione.cod_statoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_ccNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_ccColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_ccNull()
            Me(Me.tableLiquidazione.cod_ccColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnatura_fattNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.natura_fattColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnatura_fattNull()
            Me(Me.tableLiquidazione.natura_fattColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_missioneNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_missioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_missioneNull()
            Me(Me.tableLiquidazione.cod_missioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_anticipoNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_anticipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_anticipoNull()
            Me(Me.tableLiquidazione.cod_anticipoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdata_estinzNull() As Boolean
            ' Tests the second Date column for DBNull.
            Return Me.IsNull(Me.tableLiquidazione.data_estinzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdata_estinzNull()
            ' Clears data_estinz to DBNull.
            Me(Me.tableLiquidazione.data_estinzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_tipo_voceNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_tipo_voceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_tipo_voceNull()
            Me(Me.tableLiquidazione.cod_tipo_voceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprot_parcNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.prot_parcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprot_parcNull()
            Me(Me.tableLiquidazione.prot_parcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_voceNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_voceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_voceNull()
            Me(Me.tableLiquidazione.cod_voceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprot_fatturaNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.prot_fatturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprot_fatturaNull()
            Me(Me.tableLiquidazione.prot_fatturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_e_contoNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_e_contoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_e_contoNull()
            Me(Me.tableLiquidazione.cod_e_contoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprot_docNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.prot_docColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprot_docNull()
            Me(Me.tableLiquidazione.prot_docColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isind_econNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.ind_econColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setind_econNull()
            Me(Me.tableLiquidazione.ind_econColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_mandato_autoNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_mandato_autoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_mandato_autoNull()
            Me(Me.tableLiquidazione.cod_mandato_autoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscod_subimpNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.cod_subimpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcod_subimpNull()
            Me(Me.tableLiquidazione.cod_subimpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdesc_voceNull() As Boolean
            Return Me.IsNull(Me.tableLiquidazione.desc_voceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdesc_voceNull()
            Me(Me.tableLiquidazione.desc_voceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscompute_0034Null() As Boolean
            ' The last null test, on the compute_0034 column.
            Return Me.IsNull(Me.tableLiquidazione.compute_0034Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcompute_0034Null()
            ' The last null setter. Every nullable column has an Is...Null and Set...Null pair,
            ' and ID has none because it cannot be DBNull.
            Me(Me.tableLiquidazione.compute_0034Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LiquidazioneRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The typed row the event concerns, captured when the table raises the event.
        ''' </summary>
        Private eventRow As LiquidazioneRow
        
        ''' <summary>
        ''' The DataRowAction the base event reported, such as Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LiquidazioneRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' The row and action are stored as given and exposed read-only, so handlers cannot
            ' swap them.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LiquidazioneRow
            Get
                ' Returns the typed row. During the deletion events, this is the row being
                ' deleted.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action copied from the base event arguments.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
