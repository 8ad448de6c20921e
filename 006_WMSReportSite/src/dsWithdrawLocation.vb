' Holds rows of the VIEW_WithdrawLocation view in memory as a typed ADO.NET DataSet with one table
' of 28 columns, typed row properties, null checks and typed row-change events. The outer dataset
' creates the table in InitClass and keeps its tableVIEW_WithdrawLocation field in step with its
' Tables collection through InitVars, which also binds the table's column fields that every typed
' row getter and setter reads. The serialization paths (binary constructor, ReadXmlSerializable,
' GetSchemaSerializable) rebuild the schema from XML or serialized data and then call InitVars.
' InitVars must therefore run after any outside change to the table or column collections, before
' typed access is used.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsWithdrawLocation"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsWithdrawLocation
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' The single typed table this dataset exposes. InitClass sets it for a new dataset, and
    ''' InitVars re-reads it by name after deserialization, cloning or a removal from Tables, so it
    ''' is Nothing whenever no table named VIEW_WithdrawLocation is present.
    ''' </summary>
    Private tableVIEW_WithdrawLocation As VIEW_WithdrawLocationDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. IncludeSchema means
    ''' serialized output carries the XML schema. The deserialization constructor and
    ''' ReadXmlSerializable check the incoming mode to decide whether to rebuild the typed table
    ''' from that schema.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket InitClass so that the table and its columns are set up as
        ' one initialization step before the dataset is used.
        Me.BeginInit
        Me.InitClass
        ' SchemaChanged is hooked to both the Tables and Relations collections only after
        ' InitClass has added the table, so the initial Add never reaches the handler. Any later
        ' Remove re-runs InitVars and keeps the cached table field in step with the collection.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Rebuilds the dataset from serialized data. The base call passes False for constructing the
    ''' schema, which leaves this constructor to choose between the binary path and the XML-schema
    ''' path below.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' In the binary case the base has restored the tables, so only the dataset's table field
        ' is re-bound. Passing False to InitVars leaves the table's own column fields untouched.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' The binary path ends here, so none of the schema reading below runs for it and
            ' GetSerializationData is not called.
            Return
        End If
        ' The schema arrives as a string stored under the key XmlSchema. GetValue throws if that
        ' entry is missing, so data on this path must have been written with it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema the schema is first parsed into a scratch DataSet. That way the typed
        ' table class, not a plain DataTable, is what ends up in Tables. Otherwise the schema is
        ' read straight into this dataset.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' The typed table is created as an empty shell that copies only the scratch table's
            ' properties; its columns arrive through the Merge below. If the schema has no table
            ' of that name, nothing is added and InitVars later leaves the field Nothing.
            If (Not (ds.Tables("VIEW_WithdrawLocation")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_WithdrawLocationDataTable(ds.Tables("VIEW_WithdrawLocation")))
            End If
            ' Dataset-level settings are copied from the parsed schema, so this instance carries
            ' the serialized name, prefix, namespace, locale, case sensitivity and constraint
            ' setting instead of framework defaults.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with preserveChanges False and MissingSchemaAction.Add copies the scratch
            ' schema's columns into the typed shell table. InitVars then binds the dataset field
            ' and every column field to the merged result.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without IncludeSchema the schema text is read directly into this dataset's own
            ' collections, with no scratch dataset in between.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' GetSerializationData loads the serialized row data into the schema built above, which is
        ' why the schema must be in place first.
        Me.GetSerializationData(info, context)
        ' As in the public constructor, the removal handlers are attached only after the schema
        ' and data are loaded.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed access to the single table. It returns the cached field, so it reflects the Tables
    ''' collection only as of the last InitVars call; after the table is removed it returns Nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VIEW_WithdrawLocation() As VIEW_WithdrawLocationDataTable
        Get
            Return Me.tableVIEW_WithdrawLocation
        End Get
    End Property
    
    ''' <summary>
    ''' Overridden so that the mode lives in this class's own field. Clone copies it explicitly for
    ''' that reason, and InitClass sets it to IncludeSchema for a new dataset.
    ''' </summary>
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
    
    ''' <summary>
    ''' Shadows the base Tables only to hide it from design-time serialization. The same base
    ''' collection is returned, so adding or removing through it still reaches SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Shadows the base Relations for the same design-time reason and returns the base collection
    ''' unchanged. No relations are created in this class.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Runs the same InitClass setup as the public constructor when the base class invokes this
    ''' override, but attaches no SchemaChanged handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Base Clone copies the structure without rows. InitVars then re-reads the copy's table and
    ''' columns by name from the copy's own collections, and the serialization mode is copied by
    ''' hand because it lives in a private field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsWithdrawLocation = CType(MyBase.Clone,dsWithdrawLocation)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps design-time serialization from writing the Tables collection. The
    ''' typed table property is marked for content serialization instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Returning False keeps design-time serialization from writing the Relations collection, which
    ''' holds nothing this class adds.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads the dataset back during XML serialization, choosing a path from the schema mode found
    ''' in the incoming XML.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' With IncludeSchema the current contents are cleared by Reset, and the XML, schema and
        ' data together, is read into a scratch DataSet. It is then transferred the same way as in
        ' the serialization constructor.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("VIEW_WithdrawLocation")) Is Nothing) Then
                ' The shell table is added first so that Merge fills the typed class; the table
                ' that ends up in Tables is then the typed table whose row accessors apply.
                MyBase.Tables.Add(New VIEW_WithdrawLocationDataTable(ds.Tables("VIEW_WithdrawLocation")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Here Merge carries rows as well as columns, because ds.ReadXml loaded both into the
            ' scratch dataset.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Otherwise the XML is read into this dataset in place. InitVars then rebinds the
            ' fields to whatever table and columns that read produced.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces the dataset's schema as an XmlSchema object by writing it to a memory stream and
    ''' parsing it back. GetTypedDataSetSchema and GetTypedTableSchema both rely on it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinding is required: after WriteXmlSchema the stream position sits at its end, and
        ' reading from there would find no schema to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' The default form rebinds both the dataset's table field and the table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' CType of a missing table yields Nothing rather than throwing, so the field simply
        ' becomes Nothing. A table of that name that is not the typed class would make this cast
        ' throw InvalidCastException instead.
        Me.tableVIEW_WithdrawLocation = CType(MyBase.Tables("VIEW_WithdrawLocation"),VIEW_WithdrawLocationDataTable)
        If (initTable = true) Then
            ' The Nothing check lets InitVars run after the table was removed, as SchemaChanged
            ' does, without a NullReferenceException.
            If (Not (Me.tableVIEW_WithdrawLocation) Is Nothing) Then
                Me.tableVIEW_WithdrawLocation.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Builds the schema for a fresh dataset: its name, XML namespace, constraint enforcement,
    ''' serialization mode, and the one typed table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsWithdrawLocation"
        Me.Prefix = ""
        ' The namespace set here is what GetTypedDataSetSchema places on its xs:any particle and
        ' what GetTypedTableSchema fixes as the namespace attribute value.
        Me.Namespace = "http://tempuri.org/dsWithdrawLocation.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The new table runs its own InitClass, so its 28 columns exist and their fields are bound
        ' before it joins Tables.
        Me.tableVIEW_WithdrawLocation = New VIEW_WithdrawLocationDataTable()
        MyBase.Tables.Add(Me.tableVIEW_WithdrawLocation)
    End Sub
    
    ''' <summary>
    ''' Private and always False, so the typed table property is never written as a separate value.
    ''' The component model finds this method through the ShouldSerialize-plus-property-name
    ''' pattern.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVIEW_WithdrawLocation() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Only removals matter here. After a table or relation is removed, InitVars re-reads the table
    ''' by name, so removing VIEW_WithdrawLocation from Tables makes the VIEW_WithdrawLocation
    ''' property return Nothing instead of the detached table. Additions are ignored, so a table
    ''' added later is picked up only when InitVars runs by another route.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' The XmlSchemaProviderAttribute on the class names this method as a string, so renaming it
    ''' breaks XML schema export. It adds the full dataset schema to the supplied set and returns a
    ''' complex type whose only content is an xs:any element in the dataset's namespace, so the
    ''' dataset body is described by that added schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance is built only to obtain the schema and the namespace that InitClass
        ' sets.
        Dim ds As dsWithdrawLocation = New dsWithdrawLocation()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    ''' <summary>
    ''' Handler signature for the four typed row events. The event argument carries the typed row
    ''' and the DataRowAction taken from the base event.
    ''' </summary>
    Public Delegate Sub VIEW_WithdrawLocationRowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_WithdrawLocationRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_WithdrawLocationDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column field is assigned when InitClass creates and adds the column, and again
        ''' whenever InitVars looks it up by name. Row accessors read these fields, so a column
        ''' missing from Columns leaves its field Nothing after InitVars.
        ''' </summary>
        Private columnWithdrawItem_Index As Global.System.Data.DataColumn
        
        Private columnWithdraw_Index As Global.System.Data.DataColumn
        
        Private columnWithdraw_No As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Withdraw_Date is the only Date column in the table.
        ''' </summary>
        Private columnWithdraw_Date As Global.System.Data.DataColumn
        
        Private columnCustomer_Index As Global.System.Data.DataColumn
        
        Private columnCustomer_Id As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnCustomer_Name As Global.System.Data.DataColumn
        
        Private columnSku_Index As Global.System.Data.DataColumn
        
        Private columnSku_Id As Global.System.Data.DataColumn
        
        Private columnsku_des As Global.System.Data.DataColumn
        
        Private columnItemStatus_Index As Global.System.Data.DataColumn
        
        Private columnItemStatus_Id As Global.System.Data.DataColumn
        
        Private columnStaDes As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Status is the only Integer column in the table.
        ''' </summary>
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnWithdrawItemLocation_Index As Global.System.Data.DataColumn
        
        Private columnLot_No As Global.System.Data.DataColumn
        
        Private columnPlot As Global.System.Data.DataColumn
        
        Private columnTag_No As Global.System.Data.DataColumn
        
        Private columnLocation_Index As Global.System.Data.DataColumn
        
        Private columnLocation_Id As Global.System.Data.DataColumn
        
        Private columnLocation_Alias As Global.System.Data.DataColumn
        
        Private columnSkuPack As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Qty_WithLocation, Qty_Sub, Weight and Volume are the four Double columns. The other 22
        ''' columns, besides Withdraw_Date and Status, hold String values.
        ''' </summary>
        Private columnQty_WithLocation As Global.System.Data.DataColumn
        
        Private columnQty_Sub As Global.System.Data.DataColumn
        
        Private columnWeight As Global.System.Data.DataColumn
        
        Private columnVolume As Global.System.Data.DataColumn
        
        Private columnOrderPack As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Public constructor for a standalone table. It sets the fixed table name and then builds
        ''' all columns inside BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The name must stay VIEW_WithdrawLocation, because the dataset finds the table by
            ' that exact string in InitVars and in both deserialization paths.
            Me.TableName = "VIEW_WithdrawLocation"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies settings from a table parsed out of serialized schema without creating any
        ''' columns. Its callers merge the columns in afterwards and then call InitVars.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' A setting equal to the source's dataset is left alone, so the table keeps inheriting
            ' it from whichever dataset it joins; only a per-table override is copied. The
            ' source's DataSet must be set, which holds for tables taken from ds.Tables as the
            ' callers do.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their string form, so two cultures with the same name
            ' count as equal and nothing is copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Serialization constructor: the base restores the columns and rows, then InitVars binds
        ''' the column fields to the restored columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each column accessor returns the field bound by InitClass or InitVars. Row properties
        ''' index cells through these, and code outside this class can use them for Select
        ''' expressions or sorting.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WithdrawItem_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWithdrawItem_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Withdraw_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWithdraw_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Withdraw_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWithdraw_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Withdraw_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWithdraw_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Customer_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Customer_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Customer_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sku_desColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsku_des
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemStatus_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStatus_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemStatus_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStatus_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StaDesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStaDes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        ''' <summary>
        ''' WithdrawItemLocation_Index is a String column limited to 13 characters, like the other
        ''' index columns that use that limit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WithdrawItemLocation_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWithdrawItemLocation_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lot_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLot_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tag_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTag_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Location_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Location_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Location_AliasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Alias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SkuPackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSkuPack
            End Get
        End Property
        
        ''' <summary>
        ''' The quantity, weight and volume accessors expose Double columns that have no MaxLength.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_WithLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_WithLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_SubColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_Sub
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolume
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrderPackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderPack
            End Get
        End Property
        
        ''' <summary>
        ''' Same value as Rows.Count, including rows marked Deleted but not yet accepted; hidden
        ''' from property browsers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the row at a zero-based position, cast to the typed row. The cast holds because
        ''' rows this table creates come from NewRowFromBuilder; a position outside 0 to Count minus
        ''' 1 makes Rows throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_WithdrawLocationRow
            Get
                Return CType(Me.Rows(index),VIEW_WithdrawLocationRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised after the matching base DataTable event by the OnRow
        ''' overrides further down.
        ''' </summary>
        Public Event VIEW_WithdrawLocationRowChanging As VIEW_WithdrawLocationRowChangeEventHandler
        
        Public Event VIEW_WithdrawLocationRowChanged As VIEW_WithdrawLocationRowChangeEventHandler
        
        Public Event VIEW_WithdrawLocationRowDeleting As VIEW_WithdrawLocationRowChangeEventHandler
        
        Public Event VIEW_WithdrawLocationRowDeleted As VIEW_WithdrawLocationRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made by NewVIEW_WithdrawLocationRow. Rows.Add rejects a row that belongs to
        ''' another table or is already in this one, and applies the non-null rule on
        ''' WithdrawItem_Index.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVIEW_WithdrawLocationRow(ByVal row As VIEW_WithdrawLocationRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row in one step from 28 values given in column order, returning the
        ''' added typed row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVIEW_WithdrawLocationRow( _
                    ByVal WithdrawItem_Index As String,  _
                    ByVal Withdraw_Index As String,  _
                    ByVal Withdraw_No As String,  _
                    ByVal Withdraw_Date As Date,  _
                    ByVal Customer_Index As String,  _
                    ByVal Customer_Id As String,  _
                    ByVal Title As String,  _
                    ByVal Customer_Name As String,  _
                    ByVal Sku_Index As String,  _
                    ByVal Sku_Id As String,  _
                    ByVal sku_des As String,  _
                    ByVal ItemStatus_Index As String,  _
                    ByVal ItemStatus_Id As String,  _
                    ByVal StaDes As String,  _
                    ByVal Status As Integer,  _
                    ByVal WithdrawItemLocation_Index As String,  _
                    ByVal Lot_No As String,  _
                    ByVal Plot As String,  _
                    ByVal Tag_No As String,  _
                    ByVal Location_Index As String,  _
                    ByVal Location_Id As String,  _
                    ByVal Location_Alias As String,  _
                    ByVal SkuPack As String,  _
                    ByVal Qty_WithLocation As Double,  _
                    ByVal Qty_Sub As Double,  _
                    ByVal Weight As Double,  _
                    ByVal Volume As Double,  _
                    ByVal OrderPack As String) As VIEW_WithdrawLocationRow
            Dim rowVIEW_WithdrawLocationRow As VIEW_WithdrawLocationRow = CType(Me.NewRow,VIEW_WithdrawLocationRow)
            ' The array order must match the column order of InitClass exactly, since ItemArray
            ' assigns by position. Swapping Qty_Sub and Weight here, for example, would store each
            ' value in the other's column with no error because both are Double.
            Dim columnValuesArray() As Object = New Object() {WithdrawItem_Index, Withdraw_Index, Withdraw_No, Withdraw_Date, Customer_Index, Customer_Id, Title, Customer_Name, Sku_Index, Sku_Id, sku_des, ItemStatus_Index, ItemStatus_Id, StaDes, Status, WithdrawItemLocation_Index, Lot_No, Plot, Tag_No, Location_Index, Location_Id, Location_Alias, SkuPack, Qty_WithLocation, Qty_Sub, Weight, Volume, OrderPack}
            ' ItemArray converts each value to its column's DataType. Date, Integer and Double are
            ' value types in this signature, so those six columns always receive a real value
            ' rather than DBNull.
            rowVIEW_WithdrawLocationRow.ItemArray = columnValuesArray
            ' Adding the row is where the AllowDBNull rule on WithdrawItem_Index is checked and
            ' where the RowChanging and RowChanged events fire with action Add.
            Me.Rows.Add(rowVIEW_WithdrawLocationRow)
            Return rowVIEW_WithdrawLocationRow
        End Function
        
        ''' <summary>
        ''' Enumerates Rows, so For Each over the table yields each row as Object. Rows marked
        ''' Deleted are included, and reading their field values throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Base Clone copies structure only and creates the new table through CreateInstance.
        ''' InitVars then re-reads the copy's columns by name so its column fields match the copy's
        ''' own Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIEW_WithdrawLocationDataTable = CType(MyBase.Clone,VIEW_WithdrawLocationDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets base operations that make a new table of the same kind, such as Clone, produce this
        ''' typed class instead of a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIEW_WithdrawLocationDataTable()
        End Function
        
        ''' <summary>
        ''' Looks every column up by its name. Columns returns Nothing for an absent name, so a
        ''' renamed or missing column leaves its field Nothing and typed access to that column then
        ''' fails. Runs after schema arrives from outside this class, through Merge, cloning or
        ''' deserialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnWithdrawItem_Index = MyBase.Columns("WithdrawItem_Index")
            Me.columnWithdraw_Index = MyBase.Columns("Withdraw_Index")
            Me.columnWithdraw_No = MyBase.Columns("Withdraw_No")
            Me.columnWithdraw_Date = MyBase.Columns("Withdraw_Date")
            Me.columnCustomer_Index = MyBase.Columns("Customer_Index")
            Me.columnCustomer_Id = MyBase.Columns("Customer_Id")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnCustomer_Name = MyBase.Columns("Customer_Name")
            Me.columnSku_Index = MyBase.Columns("Sku_Index")
            Me.columnSku_Id = MyBase.Columns("Sku_Id")
            Me.columnsku_des = MyBase.Columns("sku_des")
            Me.columnItemStatus_Index = MyBase.Columns("ItemStatus_Index")
            Me.columnItemStatus_Id = MyBase.Columns("ItemStatus_Id")
            Me.columnStaDes = MyBase.Columns("StaDes")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnWithdrawItemLocation_Index = MyBase.Columns("WithdrawItemLocation_Index")
            Me.columnLot_No = MyBase.Columns("Lot_No")
            Me.columnPlot = MyBase.Columns("Plot")
            Me.columnTag_No = MyBase.Columns("Tag_No")
            Me.columnLocation_Index = MyBase.Columns("Location_Index")
            Me.columnLocation_Id = MyBase.Columns("Location_Id")
            Me.columnLocation_Alias = MyBase.Columns("Location_Alias")
            Me.columnSkuPack = MyBase.Columns("SkuPack")
            Me.columnQty_WithLocation = MyBase.Columns("Qty_WithLocation")
            Me.columnQty_Sub = MyBase.Columns("Qty_Sub")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnVolume = MyBase.Columns("Volume")
            Me.columnOrderPack = MyBase.Columns("OrderPack")
        End Sub
        
        ''' <summary>
        ''' Creates the 28 columns in a fixed order that the value array in
        ''' AddVIEW_WithdrawLocationRow relies on. Each uses MappingType.Element, so it is written
        ''' as a child element rather than an attribute in XML.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnWithdrawItem_Index = New Global.System.Data.DataColumn("WithdrawItem_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWithdrawItem_Index)
            Me.columnWithdraw_Index = New Global.System.Data.DataColumn("Withdraw_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWithdraw_Index)
            Me.columnWithdraw_No = New Global.System.Data.DataColumn("Withdraw_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWithdraw_No)
            Me.columnWithdraw_Date = New Global.System.Data.DataColumn("Withdraw_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWithdraw_Date)
            Me.columnCustomer_Index = New Global.System.Data.DataColumn("Customer_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Index)
            Me.columnCustomer_Id = New Global.System.Data.DataColumn("Customer_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Id)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnCustomer_Name = New Global.System.Data.DataColumn("Customer_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Name)
            Me.columnSku_Index = New Global.System.Data.DataColumn("Sku_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Index)
            Me.columnSku_Id = New Global.System.Data.DataColumn("Sku_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Id)
            Me.columnsku_des = New Global.System.Data.DataColumn("sku_des", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsku_des)
            Me.columnItemStatus_Index = New Global.System.Data.DataColumn("ItemStatus_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatus_Index)
            Me.columnItemStatus_Id = New Global.System.Data.DataColumn("ItemStatus_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatus_Id)
            Me.columnStaDes = New Global.System.Data.DataColumn("StaDes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStaDes)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnWithdrawItemLocation_Index = New Global.System.Data.DataColumn("WithdrawItemLocation_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWithdrawItemLocation_Index)
            Me.columnLot_No = New Global.System.Data.DataColumn("Lot_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLot_No)
            Me.columnPlot = New Global.System.Data.DataColumn("Plot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlot)
            Me.columnTag_No = New Global.System.Data.DataColumn("Tag_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTag_No)
            Me.columnLocation_Index = New Global.System.Data.DataColumn("Location_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Index)
            Me.columnLocation_Id = New Global.System.Data.DataColumn("Location_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Id)
            Me.columnLocation_Alias = New Global.System.Data.DataColumn("Location_Alias", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Alias)
            Me.columnSkuPack = New Global.System.Data.DataColumn("SkuPack", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSkuPack)
            Me.columnQty_WithLocation = New Global.System.Data.DataColumn("Qty_WithLocation", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_WithLocation)
            Me.columnQty_Sub = New Global.System.Data.DataColumn("Qty_Sub", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_Sub)
            Me.columnWeight = New Global.System.Data.DataColumn("Weight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight)
            Me.columnVolume = New Global.System.Data.DataColumn("Volume", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolume)
            Me.columnOrderPack = New Global.System.Data.DataColumn("OrderPack", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderPack)
            ' WithdrawItem_Index is the only column that rejects DBNull, which is why its row
            ' property has no IsNull or SetNull pair and no StrongTypingException wrapper.
            Me.columnWithdrawItem_Index.AllowDBNull = false
            ' MaxLength limits apply to the String columns only; the Date, Integer and Double
            ' columns get none. For example, a 14-character WithdrawItem_Index exceeds the
            ' 13-character limit set here and is refused when stored.
            Me.columnWithdrawItem_Index.MaxLength = 13
            Me.columnWithdraw_Index.MaxLength = 13
            Me.columnWithdraw_No.MaxLength = 50
            ' Customer_Index allows 50 characters while Customer_Id allows only 13, the reverse of
            ' the Withdraw and Location index/id pairs.
            Me.columnCustomer_Index.MaxLength = 50
            Me.columnCustomer_Id.MaxLength = 13
            Me.columnTitle.MaxLength = 50
            Me.columnCustomer_Name.MaxLength = 100
            Me.columnSku_Index.MaxLength = 50
            Me.columnSku_Id.MaxLength = 50
            Me.columnsku_des.MaxLength = 100
            Me.columnItemStatus_Index.MaxLength = 13
            ' ItemStatus_Id is the only column limited to 15 characters.
            Me.columnItemStatus_Id.MaxLength = 15
            Me.columnStaDes.MaxLength = 100
            Me.columnWithdrawItemLocation_Index.MaxLength = 13
            Me.columnLot_No.MaxLength = 50
            Me.columnPlot.MaxLength = 50
            Me.columnTag_No.MaxLength = 50
            Me.columnLocation_Index.MaxLength = 13
            Me.columnLocation_Id.MaxLength = 50
            Me.columnLocation_Alias.MaxLength = 50
            ' OrderPack is the one String column given no MaxLength here, so its length stays
            ' unrestricted.
            Me.columnSkuPack.MaxLength = 100
        End Sub
        
        ''' <summary>
        ''' Creates a detached typed row with this table's schema. It becomes part of the table only
        ''' after AddVIEW_WithdrawLocationRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVIEW_WithdrawLocationRow() As VIEW_WithdrawLocationRow
            Return CType(Me.NewRow,VIEW_WithdrawLocationRow)
        End Function
        
        ''' <summary>
        ''' Every NewRow call comes through here. That is why the casts to the typed row in
        ''' NewVIEW_WithdrawLocationRow, Item and the event overrides succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIEW_WithdrawLocationRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports the typed row class to the base DataTable, which uses it when it builds arrays
        ''' of this table's rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIEW_WithdrawLocationRow)
        End Function
        
        ''' <summary>
        ''' The base event runs first, then the typed event carries the row cast to the typed class
        ''' and the same action, for example Add when a row is added or Change after an edit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VIEW_WithdrawLocationRowChanged(Me, New VIEW_WithdrawLocationRowChangeEvent(CType(e.Row,VIEW_WithdrawLocationRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Fires before a change is applied, after base RowChanging handlers have run. An exception
        ''' thrown by a handler is not caught here, so it propagates and the change does not
        ''' complete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VIEW_WithdrawLocationRowChanging(Me, New VIEW_WithdrawLocationRowChangeEvent(CType(e.Row,VIEW_WithdrawLocationRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Fires once a row has been marked Deleted, after the base handlers, with action Delete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VIEW_WithdrawLocationRowDeleted(Me, New VIEW_WithdrawLocationRowChangeEvent(CType(e.Row,VIEW_WithdrawLocationRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Fires before a row is marked Deleted, after the base handlers; the typed row passed
        ''' along still has readable values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VIEW_WithdrawLocationRowDeleting(Me, New VIEW_WithdrawLocationRowChangeEvent(CType(e.Row,VIEW_WithdrawLocationRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the table at once, unlike DataRow.Delete, which only
        ''' marks it Deleted until AcceptChanges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVIEW_WithdrawLocationRow(ByVal row As VIEW_WithdrawLocationRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' The table's XmlSchemaProviderAttribute names this method as a string. It adds the whole
        ''' dataset schema to the set and returns a type accepting any number of elements from the
        ''' XML Schema namespace, followed by one from the diffgram namespace, both laxly validated,
        ''' plus two attributes fixed to the dataset namespace and the table class name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A new dataset supplies both the schema and the namespace; the current table's
            ' contents play no part.
            Dim ds As dsWithdrawLocation = New dsWithdrawLocation()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue makes the inline schema elements
            ' optional and unbounded in number.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 makes the diffgram element required; with no MaxOccurs set it keeps the
            ' schema default of one.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' The fixed tableTypeName must equal the class name. Renaming the class without
            ' changing this string would leave the schema naming a type that no longer exists.
            attribute2.FixedValue = "VIEW_WithdrawLocationDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_WithdrawLocationRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed table cached once when the row is built. Every accessor goes through it to reach
        ''' the column objects, and it is never reassigned afterwards.
        ''' </summary>
        Private tableVIEW_WithdrawLocation As VIEW_WithdrawLocationDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is the table whose NewRowFromBuilder created this row, so the cast to the
            ' typed table succeeds.
            Me.tableVIEW_WithdrawLocation = CType(Me.Table,VIEW_WithdrawLocationDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WithdrawItem_Index() As String
            Get
                ' There is no Try here, unlike the other getters. If the cell holds DBNull, for
                ' example on a new row before this value is set, the cast's InvalidCastException
                ' escapes unwrapped.
                Return CType(Me(Me.tableVIEW_WithdrawLocation.WithdrawItem_IndexColumn),String)
            End Get
            Set
                ' The value is checked against the 13-character MaxLength. On a row already in the
                ' table and outside BeginEdit, storing it also raises RowChanging and RowChanged
                ' with action Change.
                Me(Me.tableVIEW_WithdrawLocation.WithdrawItem_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Withdraw_Index() As String
            Get
                ' Reading a DBNull cell makes the cast to String throw InvalidCastException, which
                ' is rethrown as StrongTypingException naming the column. Call
                ' IsWithdraw_IndexNull first to avoid it. Every getter below follows this same
                ' pattern.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Withdraw_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Withdraw_Index' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Accepts strings of up to 13 characters. To clear the cell, use
                ' SetWithdraw_IndexNull rather than this setter.
                Me(Me.tableVIEW_WithdrawLocation.Withdraw_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Withdraw_No() As String
            Get
                ' Throws StrongTypingException when the cell is DBNull; IsWithdraw_NoNull tells
                ' beforehand.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Withdraw_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Withdraw_No' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Withdraw_No holds at most 50 characters.
                Me(Me.tableVIEW_WithdrawLocation.Withdraw_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Withdraw_Date() As Date
            Get
                ' The cast to Date unboxes the stored value. The column's DataType is Date, so any
                ' non-DBNull cell converts, and only DBNull reaches the catch.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Withdraw_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Withdraw_Date' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' This setter takes a Date value type and so can never store DBNull;
                ' SetWithdraw_DateNull is the only way to clear the column.
                Me(Me.tableVIEW_WithdrawLocation.Withdraw_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Index() As String
            Get
                ' DBNull in Customer_Index surfaces as StrongTypingException; check
                ' IsCustomer_IndexNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Customer_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Index' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Customer_Index allows 50 characters.
                Me(Me.tableVIEW_WithdrawLocation.Customer_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Id() As String
            Get
                ' DBNull in Customer_Id surfaces as StrongTypingException; check IsCustomer_IdNull
                ' first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Customer_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Id' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Customer_Id is limited to 13 characters, so a 14-character value is refused when
                ' stored.
                Me(Me.tableVIEW_WithdrawLocation.Customer_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                ' DBNull in Title surfaces as StrongTypingException; check IsTitleNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Title allows 50 characters.
                Me(Me.tableVIEW_WithdrawLocation.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Name() As String
            Get
                ' DBNull in Customer_Name surfaces as StrongTypingException; check
                ' IsCustomer_NameNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Customer_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Name' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Customer_Name allows 100 characters, one of the four columns with that limit.
                Me(Me.tableVIEW_WithdrawLocation.Customer_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Index() As String
            Get
                ' DBNull in Sku_Index surfaces as StrongTypingException; check IsSku_IndexNull
                ' first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Sku_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Index' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Sku_Index allows 50 characters.
                Me(Me.tableVIEW_WithdrawLocation.Sku_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Id() As String
            Get
                ' DBNull in Sku_Id surfaces as StrongTypingException; check IsSku_IdNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Sku_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Id' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Sku_Id allows 50 characters.
                Me(Me.tableVIEW_WithdrawLocation.Sku_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sku_des() As String
            Get
                ' DBNull in sku_des surfaces as StrongTypingException; check Issku_desNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.sku_desColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sku_des' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' sku_des allows 100 characters.
                Me(Me.tableVIEW_WithdrawLocation.sku_desColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemStatus_Index() As String
            Get
                ' DBNull in ItemStatus_Index surfaces as StrongTypingException; check
                ' IsItemStatus_IndexNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.ItemStatus_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemStatus_Index' in table 'VIEW_WithdrawLocation' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                ' ItemStatus_Index is limited to 13 characters.
                Me(Me.tableVIEW_WithdrawLocation.ItemStatus_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemStatus_Id() As String
            Get
                ' DBNull in ItemStatus_Id surfaces as StrongTypingException; check
                ' IsItemStatus_IdNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.ItemStatus_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemStatus_Id' in table 'VIEW_WithdrawLocation' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                ' ItemStatus_Id is limited to 15 characters.
                Me(Me.tableVIEW_WithdrawLocation.ItemStatus_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StaDes() As String
            Get
                ' DBNull in StaDes surfaces as StrongTypingException; check IsStaDesNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.StaDesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StaDes' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' StaDes allows 100 characters.
                Me(Me.tableVIEW_WithdrawLocation.StaDesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As Integer
            Get
                ' The cast unboxes an Integer; a DBNull cell reaches the catch. Because the return
                ' type is a value type, reading can never yield Nothing, so IsStatusNull is the
                ' only way to detect an empty cell.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.StatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' This setter takes an Integer and cannot store DBNull; use SetStatusNull to clear
                ' the column.
                Me(Me.tableVIEW_WithdrawLocation.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WithdrawItemLocation_Index() As String
            Get
                ' DBNull in WithdrawItemLocation_Index surfaces as StrongTypingException; check
                ' IsWithdrawItemLocation_IndexNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.WithdrawItemLocation_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WithdrawItemLocation_Index' in table 'VIEW_WithdrawLocati"& _ 
                            "on' is DBNull.", e)
                End Try
            End Get
            Set
                ' WithdrawItemLocation_Index is limited to 13 characters.
                Me(Me.tableVIEW_WithdrawLocation.WithdrawItemLocation_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lot_No() As String
            Get
                ' DBNull in Lot_No surfaces as StrongTypingException; check IsLot_NoNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Lot_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lot_No' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Lot_No allows 50 characters.
                Me(Me.tableVIEW_WithdrawLocation.Lot_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Plot() As String
            Get
                ' DBNull in Plot surfaces as StrongTypingException; check IsPlotNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.PlotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Plot' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Plot allows 50 characters.
                Me(Me.tableVIEW_WithdrawLocation.PlotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tag_No() As String
            Get
                ' DBNull in Tag_No surfaces as StrongTypingException; check IsTag_NoNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Tag_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tag_No' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Tag_No allows 50 characters.
                Me(Me.tableVIEW_WithdrawLocation.Tag_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Index() As String
            Get
                ' DBNull in Location_Index surfaces as StrongTypingException; check
                ' IsLocation_IndexNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Location_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location_Index' in table 'VIEW_WithdrawLocation' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                ' Location_Index is limited to 13 characters.
                Me(Me.tableVIEW_WithdrawLocation.Location_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Id() As String
            Get
                ' DBNull in Location_Id surfaces as StrongTypingException; check IsLocation_IdNull
                ' first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Location_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location_Id' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Location_Id allows 50 characters.
                Me(Me.tableVIEW_WithdrawLocation.Location_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Alias() As String
            Get
                ' DBNull in Location_Alias surfaces as StrongTypingException; check
                ' IsLocation_AliasNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Location_AliasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location_Alias' in table 'VIEW_WithdrawLocation' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                ' Location_Alias allows 50 characters.
                Me(Me.tableVIEW_WithdrawLocation.Location_AliasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SkuPack() As String
            Get
                ' DBNull in SkuPack surfaces as StrongTypingException; check IsSkuPackNull first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.SkuPackColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SkuPack' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' SkuPack allows 100 characters.
                Me(Me.tableVIEW_WithdrawLocation.SkuPackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_WithLocation() As Double
            Get
                ' The cast unboxes a Double. A DBNull cell reaches the catch, since a missing
                ' quantity cannot be read as zero through this property.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Qty_WithLocationColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_WithLocation' in table 'VIEW_WithdrawLocation' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                ' This setter takes a Double and cannot store DBNull; use SetQty_WithLocationNull
                ' to clear the column.
                Me(Me.tableVIEW_WithdrawLocation.Qty_WithLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_Sub() As Double
            Get
                ' As with Qty_WithLocation, a DBNull cell throws StrongTypingException rather than
                ' returning zero.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.Qty_SubColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Sub' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Qty_Sub takes any Double; no range is enforced by the column.
                Me(Me.tableVIEW_WithdrawLocation.Qty_SubColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Weight() As Double
            Get
                ' A DBNull Weight throws StrongTypingException; check IsWeightNull before summing
                ' weights across rows.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.WeightColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Weight takes any Double; the column sets no range or length limit.
                Me(Me.tableVIEW_WithdrawLocation.WeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Volume() As Double
            Get
                ' A DBNull Volume throws StrongTypingException; check IsVolumeNull before using
                ' the value.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.VolumeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Volume' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Volume takes any Double; clearing it needs SetVolumeNull.
                Me(Me.tableVIEW_WithdrawLocation.VolumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderPack() As String
            Get
                ' DBNull in OrderPack surfaces as StrongTypingException; check IsOrderPackNull
                ' first.
                Try 
                    Return CType(Me(Me.tableVIEW_WithdrawLocation.OrderPackColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderPack' in table 'VIEW_WithdrawLocation' is DBNull.", e)
                End Try
            End Get
            Set
                ' OrderPack has no MaxLength, so strings of any length are stored.
                Me(Me.tableVIEW_WithdrawLocation.OrderPackColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNull compares the stored value with DBNull; a True result means the Withdraw_Index
        ''' getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWithdraw_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Withdraw_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWithdraw_IndexNull()
            ' Convert.DBNull is DBNull.Value. After this call the Withdraw_Index getter throws
            ' until a string is stored again.
            Me(Me.tableVIEW_WithdrawLocation.Withdraw_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Withdraw_No getter: True means reading it would throw
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWithdraw_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Withdraw_NoColumn)
        End Function
        
        ''' <summary>
        ''' Clears Withdraw_No to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWithdraw_NoNull()
            Me(Me.tableVIEW_WithdrawLocation.Withdraw_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Withdraw_Date getter, which cannot return a null Date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWithdraw_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Withdraw_DateColumn)
        End Function
        
        ''' <summary>
        ''' The only way to empty Withdraw_Date, since its setter takes a Date value type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWithdraw_DateNull()
            Me(Me.tableVIEW_WithdrawLocation.Withdraw_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Customer_Index getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomer_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Customer_IndexColumn)
        End Function
        
        ''' <summary>
        ''' Clears Customer_Index to DBNull; the getter then throws until a value is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomer_IndexNull()
            Me(Me.tableVIEW_WithdrawLocation.Customer_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Customer_Id getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomer_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Customer_IdColumn)
        End Function
        
        ''' <summary>
        ''' Clears Customer_Id to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomer_IdNull()
            Me(Me.tableVIEW_WithdrawLocation.Customer_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Title getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.TitleColumn)
        End Function
        
        ''' <summary>
        ''' Clears Title to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableVIEW_WithdrawLocation.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Customer_Name getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomer_NameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Customer_NameColumn)
        End Function
        
        ''' <summary>
        ''' Clears Customer_Name to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomer_NameNull()
            Me(Me.tableVIEW_WithdrawLocation.Customer_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Sku_Index getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Sku_IndexColumn)
        End Function
        
        ''' <summary>
        ''' Clears Sku_Index to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_IndexNull()
            Me(Me.tableVIEW_WithdrawLocation.Sku_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Sku_Id getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Sku_IdColumn)
        End Function
        
        ''' <summary>
        ''' Clears Sku_Id to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_IdNull()
            Me(Me.tableVIEW_WithdrawLocation.Sku_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the sku_des getter; the method name keeps the column's lowercase spelling.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issku_desNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.sku_desColumn)
        End Function
        
        ''' <summary>
        ''' Clears sku_des to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsku_desNull()
            Me(Me.tableVIEW_WithdrawLocation.sku_desColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the ItemStatus_Index getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemStatus_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.ItemStatus_IndexColumn)
        End Function
        
        ''' <summary>
        ''' Clears ItemStatus_Index to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemStatus_IndexNull()
            Me(Me.tableVIEW_WithdrawLocation.ItemStatus_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the ItemStatus_Id getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemStatus_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.ItemStatus_IdColumn)
        End Function
        
        ''' <summary>
        ''' Clears ItemStatus_Id to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemStatus_IdNull()
            Me(Me.tableVIEW_WithdrawLocation.ItemStatus_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the StaDes getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStaDesNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.StaDesColumn)
        End Function
        
        ''' <summary>
        ''' Clears StaDes to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStaDesNull()
            Me(Me.tableVIEW_WithdrawLocation.StaDesColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Status getter, which cannot return a null Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.StatusColumn)
        End Function
        
        ''' <summary>
        ''' The only way to empty Status, since its setter takes an Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableVIEW_WithdrawLocation.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the WithdrawItemLocation_Index getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWithdrawItemLocation_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.WithdrawItemLocation_IndexColumn)
        End Function
        
        ''' <summary>
        ''' Clears WithdrawItemLocation_Index to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWithdrawItemLocation_IndexNull()
            Me(Me.tableVIEW_WithdrawLocation.WithdrawItemLocation_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Lot_No getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLot_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Lot_NoColumn)
        End Function
        
        ''' <summary>
        ''' Clears Lot_No to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLot_NoNull()
            Me(Me.tableVIEW_WithdrawLocation.Lot_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Plot getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlotNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.PlotColumn)
        End Function
        
        ''' <summary>
        ''' Clears Plot to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlotNull()
            Me(Me.tableVIEW_WithdrawLocation.PlotColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Tag_No getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTag_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Tag_NoColumn)
        End Function
        
        ''' <summary>
        ''' Clears Tag_No to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTag_NoNull()
            Me(Me.tableVIEW_WithdrawLocation.Tag_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Location_Index getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocation_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Location_IndexColumn)
        End Function
        
        ''' <summary>
        ''' Clears Location_Index to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocation_IndexNull()
            Me(Me.tableVIEW_WithdrawLocation.Location_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Location_Id getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocation_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Location_IdColumn)
        End Function
        
        ''' <summary>
        ''' Clears Location_Id to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocation_IdNull()
            Me(Me.tableVIEW_WithdrawLocation.Location_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Location_Alias getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocation_AliasNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Location_AliasColumn)
        End Function
        
        ''' <summary>
        ''' Clears Location_Alias to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocation_AliasNull()
            Me(Me.tableVIEW_WithdrawLocation.Location_AliasColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the SkuPack getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSkuPackNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.SkuPackColumn)
        End Function
        
        ''' <summary>
        ''' Clears SkuPack to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSkuPackNull()
            Me(Me.tableVIEW_WithdrawLocation.SkuPackColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Qty_WithLocation getter; True means no quantity is stored, which is
        ''' distinct from a stored 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_WithLocationNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Qty_WithLocationColumn)
        End Function
        
        ''' <summary>
        ''' The only way to empty Qty_WithLocation, since its setter takes a Double.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_WithLocationNull()
            Me(Me.tableVIEW_WithdrawLocation.Qty_WithLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Qty_Sub getter; an empty cell and a stored 0 are told apart only here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_SubNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.Qty_SubColumn)
        End Function
        
        ''' <summary>
        ''' The only way to empty Qty_Sub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_SubNull()
            Me(Me.tableVIEW_WithdrawLocation.Qty_SubColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Weight getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeightNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.WeightColumn)
        End Function
        
        ''' <summary>
        ''' The only way to empty Weight.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeightNull()
            Me(Me.tableVIEW_WithdrawLocation.WeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Volume getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.VolumeColumn)
        End Function
        
        ''' <summary>
        ''' The only way to empty Volume.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeNull()
            Me(Me.tableVIEW_WithdrawLocation.VolumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the OrderPack getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrderPackNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WithdrawLocation.OrderPackColumn)
        End Function
        
        ''' <summary>
        ''' Clears OrderPack to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrderPackNull()
            Me(Me.tableVIEW_WithdrawLocation.OrderPackColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_WithdrawLocationRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event concerns, already cast to the typed class by the table's OnRow
        ''' overrides.
        ''' </summary>
        Private eventRow As VIEW_WithdrawLocationRow
        
        ''' <summary>
        ''' The action copied from the base event, for example Add, Change or Delete, which tells
        ''' handlers sharing one delegate type what happened.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VIEW_WithdrawLocationRow, ByVal action As Global.System.Data.DataRowAction)
            ' Stores both values once; the class exposes them only through read-only properties,
            ' so handlers cannot swap the row or action.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As VIEW_WithdrawLocationRow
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
