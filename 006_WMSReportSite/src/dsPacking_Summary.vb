' Holds the rows of one report view, VIEW_RPT_Packing_Summary, in a DataSet subclass that carries
' one typed table, a typed row class and a typed row-event argument. The dataset creates its table
' in InitClass, the table creates its 51 columns in its own InitClass, and every row reads and
' writes values through column fields that the table caches. Each path that rebuilds the schema
' ends with an InitVars call, so those cached fields point at the live table and columns. These
' paths are the serialization constructor, ReadXmlSerializable, Clone and removal of the table
' from Tables. Two XmlSchemaProvider methods describe the dataset and the table to XML
' serializers, each by building a throwaway dataset and publishing its schema.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsPacking_Summary"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsPacking_Summary
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' The typed table that the VIEW_RPT_Packing_Summary property returns. The property hands out
    ''' this field directly and does not look the table up, so InitVars must rebind it whenever the
    ''' Tables collection changes. Otherwise it keeps pointing at a table that no longer belongs to
    ''' this dataset.
    ''' </summary>
    Private tableVIEW_RPT_Packing_Summary As VIEW_RPT_Packing_SummaryDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. It starts at
    ''' IncludeSchema, and InitClass sets the same value again. A new instance therefore serializes
    ''' its XSD along with its rows unless a caller switches the mode to ExcludeSchema.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds a fresh, empty dataset. InitClass creates the table and its columns inside a
    ''' BeginInit/EndInit bracket. The handler is attached to both Tables and Relations, so that a
    ''' later removal from either collection makes the cached table field follow the change.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket the whole schema build as one initialization, and the
        ' handler wiring happens inside that bracket as well.
        Me.BeginInit
        Me.InitClass
        ' A single delegate instance serves both collections. SchemaChanged acts only on removals,
        ' so tables or relations added later, for example by Merge, cause no rebinding here.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Deserialization constructor. Passing False to the base keeps it from building the schema
    ''' itself, because this constructor decides how that happens. A binary stream already carries
    ''' complete tables, while the other format carries the schema as an XSD string under the
    ''' "XmlSchema" key.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' Binary path. InitVars(False) only fetches the table reference by name and leaves the
        ' column fields alone. Binding the column fields falls to the table itself, whose
        ' serialization constructor calls its own InitVars.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here skips all XML-schema handling below. For that reason the
            ' CollectionChanged handlers are attached just above, since the attachment at the end
            ' of this constructor is never reached on this path.
            Return
        End If
        ' The schema arrives as an XSD string and is applied before any rows are loaded.
        ' GetSerializationData needs existing tables and columns to fill.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With an inline schema, the XSD is first read into a plain DataSet and then copied over
        ' as a typed table. This way the cached field can later be cast to
        ' VIEW_RPT_Packing_SummaryDataTable.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' If the incoming schema has no table of this name, no typed table is added. InitVars
            ' then leaves the cached field Nothing, and the VIEW_RPT_Packing_Summary property
            ' returns Nothing.
            If (Not (ds.Tables("VIEW_RPT_Packing_Summary")) Is Nothing) Then
                ' The Friend table constructor copies only table-level settings such as name,
                ' locale and prefix, and creates no columns. The columns come in through the Merge
                ' a few steps below.
                MyBase.Tables.Add(New VIEW_RPT_Packing_SummaryDataTable(ds.Tables("VIEW_RPT_Packing_Summary")))
            End If
            ' Dataset-level settings are taken from the loaded schema, because this constructor
            ' never calls InitClass and so nothing else has set them.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is copied before Merge, so the merge and any later edits run
            ' under the constraint setting that came with the stream.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets Merge create every column of the loaded table inside
            ' the still column-less typed table, plus any further tables the schema holds. With
            ' preserveChanges False, incoming values win, and here nothing exists yet to keep.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Rebinds the table field and, through InitVars(True), all 51 column fields by name to
            ' the columns that Merge just created. A column missing from the incoming schema
            ' leaves its field Nothing, and the row accessor for that column then fails when used.
            Me.InitVars
        Else
            ' ExcludeSchema path: the XSD string is read straight into this instance rather than
            ' going through a plain DataSet first.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the serialized rows into whatever tables now exist. This has to follow the schema
        ' step, because rows need their columns to be in place.
        Me.GetSerializationData(info, context)
        ' The handlers are attached only after loading is done. SchemaChanged reacts to removals
        ' only, so the tables added during loading would not have triggered it in any case.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed entry point to the report table. It returns the cached field, which is Nothing after
    ''' deserializing a schema without this table or after the table is removed from Tables.
    ''' Browsable(False) hides the property from property grids.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VIEW_RPT_Packing_Summary() As VIEW_RPT_Packing_SummaryDataTable
        Get
            Return Me.tableVIEW_RPT_Packing_Summary
        End Get
    End Property
    
    ''' <summary>
    ''' Overridden so the mode lives in a field of this class. Clone copies that field explicitly,
    ''' and designers can show and set it. The value decides which branch the serialization
    ''' constructor and ReadXmlSerializable take when the data is read back.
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
    ''' Shadows Tables only to hide it from designer code serialization. It returns the same base
    ''' collection, so adds and removes made through it still raise the CollectionChanged event that
    ''' SchemaChanged listens to.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Shadows Relations for the same designer reason. InitClass defines no relations, so this
    ''' collection starts empty.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' The base DataSet calls this override when it needs the typed schema built on an existing
    ''' instance. It repeats the constructor's InitClass steps but attaches no CollectionChanged
    ''' handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Copies the schema without any rows. The base clone produces an instance of this same class,
    ''' so the cast holds. InitVars then rebinds the clone's cached table and column fields to the
    ''' clone's own objects rather than the source's. The mode is copied by hand because it is
    ''' stored in this class's own field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsPacking_Summary = CType(MyBase.Clone,dsPacking_Summary)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps designers from writing out the Tables collection. Each instance
    ''' rebuilds its one table in InitClass instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same as ShouldSerializeTables, for Relations, which this dataset never fills.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Called when the dataset is read back through IXmlSerializable, for example by XmlSerializer.
    ''' What the reader holds decides whether an inline schema is present.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Inline-schema case. Reset discards the table that InitClass created. The XML is then
        ' read into a plain DataSet and copied across, the same way the serialization constructor
        ' handles an included schema.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml on the plain DataSet takes in both the inline schema and the rows from one
            ' reader, so schema and data both land in ds before anything is copied.
            ds.ReadXml(reader)
            If (Not (ds.Tables("VIEW_RPT_Packing_Summary")) Is Nothing) Then
                ' As in the serialization constructor, only table-level settings are copied here.
                ' The columns and rows arrive with the Merge further down.
                MyBase.Tables.Add(New VIEW_RPT_Packing_SummaryDataTable(ds.Tables("VIEW_RPT_Packing_Summary")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge brings in the rows and creates the missing columns in the empty typed table in
            ' a single step. With preserveChanges False, incoming values win, and an empty table
            ' has nothing to keep.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' No inline schema: the typed table built by InitClass is still present and receives
            ' the rows directly. InitVars afterwards refreshes the cached fields from whatever
            ' Tables now holds.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces this dataset's schema as an XmlSchema object. It writes the XSD into memory and
    ''' parses it back. GetTypedDataSetSchema and GetTypedTableSchema both use it to publish the
    ''' schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinding is required. After writing, the stream position sits at the end, and the
        ' reader would otherwise see no content.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Shorthand that always rebinds the column fields as well as the table field. Clone,
    ''' ReadXmlSerializable and SchemaChanged use this form.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Looks the table up by name, not by position, so it works whatever order Tables holds. With
    ''' initTable False the table's column fields are left untouched, for the binary path where the
    ''' table has already bound them itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' CType of Nothing gives Nothing, so a missing table leaves the field Nothing without an
        ' exception. A table of this name that is a plain DataTable would make this cast throw
        ' InvalidCastException.
        Me.tableVIEW_RPT_Packing_Summary = CType(MyBase.Tables("VIEW_RPT_Packing_Summary"),VIEW_RPT_Packing_SummaryDataTable)
        If (initTable = true) Then
            ' The Nothing check keeps InitVars(True) from failing when the table has been removed
            ' or was absent from a loaded schema.
            If (Not (Me.tableVIEW_RPT_Packing_Summary) Is Nothing) Then
                Me.tableVIEW_RPT_Packing_Summary.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Gives the dataset its name, XML prefix and namespace, and creates its single table. The
    ''' namespace set here is the one GetTypedDataSetSchema and GetTypedTableSchema publish, so
    ''' changing it changes the XML contract.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "dsPacking_Summary"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsPacking_Summary.xsd"
        Me.EnforceConstraints = true
        ' Repeats the field's starting value, so an instance built through
        ' InitializeDerivedDataSet also ends up with IncludeSchema.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table is created first and then added, so the cached field and the Tables entry are
        ' the same object. The table's own constructor builds all 51 columns before the Add.
        Me.tableVIEW_RPT_Packing_Summary = New VIEW_RPT_Packing_SummaryDataTable()
        MyBase.Tables.Add(Me.tableVIEW_RPT_Packing_Summary)
    End Sub
    
    ''' <summary>
    ''' Follows the ShouldSerialize naming convention that designers look for on the
    ''' VIEW_RPT_Packing_Summary property. Returning False keeps that property's content out of
    ''' designer serialization.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeVIEW_RPT_Packing_Summary() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Handler for both Tables and Relations. Only removals matter. After a table is removed,
    ''' InitVars resets the cached field, which becomes Nothing if no table of that name remains.
    ''' Additions are picked up by the explicit InitVars calls in the load paths.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' XmlSchemaProvider method named in the class attribute; serializers call it to learn the
    ''' dataset's XML type. It builds a throwaway dataset to get the full schema and adds that
    ''' schema to the caller's set. It then returns a complex type whose content is one wildcard
    ''' element in the dataset's namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsPacking_Summary = New dsPacking_Summary()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' The full schema goes into the caller's set so that the wildcard below can be resolved
        ' against it.
        xs.Add(ds.GetSchemaSerializable)
        ' MinOccurs and MaxOccurs keep their default of 1 here, so the type allows exactly one
        ' element from the dataset's namespace.
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events on the table. Handlers receive the typed row
    ''' and the DataRowAction instead of the base DataRowChangeEventArgs.
    ''' </summary>
    Public Delegate Sub VIEW_RPT_Packing_SummaryRowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_RPT_Packing_SummaryRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_RPT_Packing_SummaryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column field is assigned in two places. InitClass creates the column and stores it
        ''' here, and InitVars later reassigns it by name after cloning or deserialization. Every
        ''' typed row reads and writes through these fields via the Column properties.
        ''' </summary>
        Private columnPacking_Index As Global.System.Data.DataColumn
        
        Private columnPackingItem_Index As Global.System.Data.DataColumn
        
        Private columnPacking_No As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The date and time columns (Packing_date, Round and the six time columns that follow) are
        ''' Date typed. Their row accessors cannot return a null Date, which is why each has an
        ''' Is...Null check.
        ''' </summary>
        Private columnPacking_date As Global.System.Data.DataColumn
        
        Private columnProcess_Id As Global.System.Data.DataColumn
        
        Private columnstatus As Global.System.Data.DataColumn
        
        Private columncomment As Global.System.Data.DataColumn
        
        Private columnQty_Product As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Weight, Weight_Sum, the three Volume axes and Volume are separate Double columns.
        ''' Nothing in this class derives Weight_Sum or Volume from the others, so every value has
        ''' to be supplied from outside.
        ''' </summary>
        Private columnWeight As Global.System.Data.DataColumn
        
        Private columnWeight_Sum As Global.System.Data.DataColumn
        
        Private columnVolumeX As Global.System.Data.DataColumn
        
        Private columnVolumeY As Global.System.Data.DataColumn
        
        Private columnVolumeZ As Global.System.Data.DataColumn
        
        Private columnVolume As Global.System.Data.DataColumn
        
        Private columnCost As Global.System.Data.DataColumn
        
        Private columnRound As Global.System.Data.DataColumn
        
        Private columnStart_Load_Time As Global.System.Data.DataColumn
        
        Private columnEnd_Load_Time As Global.System.Data.DataColumn
        
        Private columnLeave_Time As Global.System.Data.DataColumn
        
        Private columnDestination_In As Global.System.Data.DataColumn
        
        Private columnDestination_Out As Global.System.Data.DataColumn
        
        Private columnReturn_Time As Global.System.Data.DataColumn
        
        Private columnCost_Time_Total As Global.System.Data.DataColumn
        
        Private columnHouse_Peremployee_Total As Global.System.Data.DataColumn
        
        Private columnEmployee_Total As Global.System.Data.DataColumn
        
        Private columnHouse_Total As Global.System.Data.DataColumn
        
        Private columnCost_Worktotal As Global.System.Data.DataColumn
        
        Private columnCost_Perwork As Global.System.Data.DataColumn
        
        Private columnType_Work As Global.System.Data.DataColumn
        
        Private columnQty_Work As Global.System.Data.DataColumn
        
        Private columnSku_Id As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnPackage_Index As Global.System.Data.DataColumn
        
        Private columnSku_Index As Global.System.Data.DataColumn
        
        Private columnDocumentType_Index As Global.System.Data.DataColumn
        
        Private columnDocumentType As Global.System.Data.DataColumn
        
        Private columnCustomer_Index As Global.System.Data.DataColumn
        
        Private columnCustomer_Name As Global.System.Data.DataColumn
        
        Private columnQtyItem As Global.System.Data.DataColumn
        
        Private columnCommentItem As Global.System.Data.DataColumn
        
        Private columnSKU_IdItem As Global.System.Data.DataColumn
        
        Private columnProductItem As Global.System.Data.DataColumn
        
        Private columnProduct As Global.System.Data.DataColumn
        
        Private columnPackageItem As Global.System.Data.DataColumn
        
        Private columnItemStatusItem As Global.System.Data.DataColumn
        
        Private columnPLot As Global.System.Data.DataColumn
        
        Private columnCustomer_Id As Global.System.Data.DataColumn
        
        Private columnRef_No1 As Global.System.Data.DataColumn
        
        Private columnRef_No2 As Global.System.Data.DataColumn
        
        Private columnQty_WithDraw As Global.System.Data.DataColumn
        
        Private columnDesStatus As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates a standalone table with its columns already built. The name set here must match
        ''' the key that the dataset's InitVars, serialization constructor and ReadXmlSerializable
        ''' look up; with any other name those lookups return Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "VIEW_RPT_Packing_Summary"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Used when a schema has been loaded into a plain DataSet. It copies only table-level
        ''' settings and creates no columns, so the caller has to Merge afterwards to get columns
        ''' and rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Settings are set explicitly only where they differ from the source table's dataset.
            ' A table that merely inherited CaseSensitive, Locale or Namespace keeps inheriting
            ' from the dataset it joins. The source must belong to a DataSet, because
            ' table.DataSet is dereferenced here.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names, so two distinct CultureInfo objects for
            ' the same culture count as equal and no explicit Locale is set.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally. Columns, constraints and rows
            ' are not copied here.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Deserialization constructor. The base restores columns and rows from the stream and
        ''' InitClass never runs, so InitVars binds the cached fields by name to the restored
        ''' columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Column 0 in ItemArray order: a String limited to 13 characters, and one of only two
        ''' columns declared non-null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Packing_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPacking_Index
            End Get
        End Property
        
        ''' <summary>
        ''' Column 1: a String of at most 13 characters that must not be null. Together with
        ''' Packing_Index it is the only non-null pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PackingItem_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackingItem_Index
            End Get
        End Property
        
        ''' <summary>
        ''' Column 2: a String of at most 50 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Packing_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPacking_No
            End Get
        End Property
        
        ''' <summary>
        ''' Column 3: a Date that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Packing_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPacking_date
            End Get
        End Property
        
        ''' <summary>
        ''' Column 4: an Integer that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Process_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcess_Id
            End Get
        End Property
        
        ''' <summary>
        ''' Column 5: an Integer that may be null. The lowercase name is the exact key InitVars uses
        ''' when looking the column up by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property
        
        ''' <summary>
        ''' Column 6: a String of at most 100 characters that may be null. Its name is lowercase in
        ''' the schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property commentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncomment
            End Get
        End Property
        
        ''' <summary>
        ''' Column 7: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Qty_ProductColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_Product
            End Get
        End Property
        
        ''' <summary>
        ''' Column 8: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property
        
        ''' <summary>
        ''' Column 9: a Double that may be null, stored independently of Weight.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Weight_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight_Sum
            End Get
        End Property
        
        ''' <summary>
        ''' Column 10: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VolumeXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeX
            End Get
        End Property
        
        ''' <summary>
        ''' Column 11: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VolumeYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeY
            End Get
        End Property
        
        ''' <summary>
        ''' Column 12: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VolumeZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeZ
            End Get
        End Property
        
        ''' <summary>
        ''' Column 13: a Double that may be null, stored independently of VolumeX, VolumeY and
        ''' VolumeZ.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolume
            End Get
        End Property
        
        ''' <summary>
        ''' Column 14: declared Boolean, so a row holds True, False or DBNull here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        ''' <summary>
        ''' Column 15: declared Date, so values written to it must be dates.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RoundColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRound
            End Get
        End Property
        
        ''' <summary>
        ''' Column 16: a Date that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Start_Load_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStart_Load_Time
            End Get
        End Property
        
        ''' <summary>
        ''' Column 17: a Date that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property End_Load_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnd_Load_Time
            End Get
        End Property
        
        ''' <summary>
        ''' Column 18: a Date that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Leave_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeave_Time
            End Get
        End Property
        
        ''' <summary>
        ''' Column 19: a Date that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Destination_InColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestination_In
            End Get
        End Property
        
        ''' <summary>
        ''' Column 20: a Date that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Destination_OutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestination_Out
            End Get
        End Property
        
        ''' <summary>
        ''' Column 21: a Date that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Return_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturn_Time
            End Get
        End Property
        
        ''' <summary>
        ''' Column 22: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Cost_Time_TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost_Time_Total
            End Get
        End Property
        
        ''' <summary>
        ''' Column 23: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property House_Peremployee_TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHouse_Peremployee_Total
            End Get
        End Property
        
        ''' <summary>
        ''' Column 24: an Integer that may be null, so fractional values cannot be stored here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Employee_TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployee_Total
            End Get
        End Property
        
        ''' <summary>
        ''' Column 25: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property House_TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHouse_Total
            End Get
        End Property
        
        ''' <summary>
        ''' Column 26: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Cost_WorktotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost_Worktotal
            End Get
        End Property
        
        ''' <summary>
        ''' Column 27: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Cost_PerworkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost_Perwork
            End Get
        End Property
        
        ''' <summary>
        ''' Column 28: a String of at most 100 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Type_WorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType_Work
            End Get
        End Property
        
        ''' <summary>
        ''' Column 29: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Qty_WorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_Work
            End Get
        End Property
        
        ''' <summary>
        ''' Column 30: a String of at most 50 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Sku_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Id
            End Get
        End Property
        
        ''' <summary>
        ''' Column 31: a String of at most 100 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        ''' <summary>
        ''' Column 32: a String of at most 13 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Package_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackage_Index
            End Get
        End Property
        
        ''' <summary>
        ''' Column 33: a String of at most 13 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Sku_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Index
            End Get
        End Property
        
        ''' <summary>
        ''' Column 34: a String of at most 13 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DocumentType_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocumentType_Index
            End Get
        End Property
        
        ''' <summary>
        ''' Column 35: a String of at most 100 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DocumentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocumentType
            End Get
        End Property
        
        ''' <summary>
        ''' Column 36: a String of at most 13 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Customer_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Index
            End Get
        End Property
        
        ''' <summary>
        ''' Column 37: a String of at most 100 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Customer_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Name
            End Get
        End Property
        
        ''' <summary>
        ''' Column 38: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property QtyItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyItem
            End Get
        End Property
        
        ''' <summary>
        ''' Column 39: a String of at most 100 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CommentItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommentItem
            End Get
        End Property
        
        ''' <summary>
        ''' Column 40: a String of at most 50 characters that may be null. It is distinct from
        ''' Sku_Id at column 30.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SKU_IdItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSKU_IdItem
            End Get
        End Property
        
        ''' <summary>
        ''' Column 41: a String of at most 100 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ProductItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductItem
            End Get
        End Property
        
        ''' <summary>
        ''' Column 42: a String of at most 100 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ProductColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct
            End Get
        End Property
        
        ''' <summary>
        ''' Column 43: a String of at most 100 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PackageItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackageItem
            End Get
        End Property
        
        ''' <summary>
        ''' Column 44: a String of at most 100 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ItemStatusItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStatusItem
            End Get
        End Property
        
        ''' <summary>
        ''' Column 45: a String of at most 50 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PLotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLot
            End Get
        End Property
        
        ''' <summary>
        ''' Column 46: a String limited to 13 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Customer_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Id
            End Get
        End Property
        
        ''' <summary>
        ''' Column 47: a String of at most 50 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Ref_No1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No1
            End Get
        End Property
        
        ''' <summary>
        ''' Column 48: a String of at most 50 characters that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Ref_No2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No2
            End Get
        End Property
        
        ''' <summary>
        ''' Column 49: a Double that may be null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Qty_WithDrawColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_WithDraw
            End Get
        End Property
        
        ''' <summary>
        ''' Column 50, the last column: a String that may be null. It is the only string column with
        ''' no MaxLength set in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DesStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesStatus
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted, because Rows keeps those
        ''' until AcceptChanges. Browsable(False) hides it from property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Default property, so table(i) yields a typed row. Valid indexes run from 0 to Count - 1,
        ''' and anything else throws from Rows. A row marked Deleted is still returned, but reading
        ''' its current values fails.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_RPT_Packing_SummaryRow
            Get
                Return CType(Me.Rows(index),VIEW_RPT_Packing_SummaryRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised from the OnRow... overrides below, each after the base
        ''' handler has run. They fire only when at least one handler is attached.
        ''' </summary>
        Public Event VIEW_RPT_Packing_SummaryRowChanging As VIEW_RPT_Packing_SummaryRowChangeEventHandler
        
        Public Event VIEW_RPT_Packing_SummaryRowChanged As VIEW_RPT_Packing_SummaryRowChangeEventHandler
        
        Public Event VIEW_RPT_Packing_SummaryRowDeleting As VIEW_RPT_Packing_SummaryRowChangeEventHandler
        
        Public Event VIEW_RPT_Packing_SummaryRowDeleted As VIEW_RPT_Packing_SummaryRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row already made by NewVIEW_RPT_Packing_SummaryRow. Rows.Add rejects a row that
        ''' belongs to another table or is already in this one, and checks that Packing_Index and
        ''' PackingItem_Index are not null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddVIEW_RPT_Packing_SummaryRow(ByVal row As VIEW_RPT_Packing_SummaryRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row from all 51 values in one call. The Double, Integer, Boolean and
        ''' Date parameters cannot carry DBNull. To leave such a column null, create the row with
        ''' NewVIEW_RPT_Packing_SummaryRow, call the matching Set...Null method, then add it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddVIEW_RPT_Packing_SummaryRow( _
                    ByVal Packing_Index As String,  _
                    ByVal PackingItem_Index As String,  _
                    ByVal Packing_No As String,  _
                    ByVal Packing_date As Date,  _
                    ByVal Process_Id As Integer,  _
                    ByVal status As Integer,  _
                    ByVal comment As String,  _
                    ByVal Qty_Product As Double,  _
                    ByVal Weight As Double,  _
                    ByVal Weight_Sum As Double,  _
                    ByVal VolumeX As Double,  _
                    ByVal VolumeY As Double,  _
                    ByVal VolumeZ As Double,  _
                    ByVal Volume As Double,  _
                    ByVal Cost As Boolean,  _
                    ByVal Round As Date,  _
                    ByVal Start_Load_Time As Date,  _
                    ByVal End_Load_Time As Date,  _
                    ByVal Leave_Time As Date,  _
                    ByVal Destination_In As Date,  _
                    ByVal Destination_Out As Date,  _
                    ByVal Return_Time As Date,  _
                    ByVal Cost_Time_Total As Double,  _
                    ByVal House_Peremployee_Total As Double,  _
                    ByVal Employee_Total As Integer,  _
                    ByVal House_Total As Double,  _
                    ByVal Cost_Worktotal As Double,  _
                    ByVal Cost_Perwork As Double,  _
                    ByVal Type_Work As String,  _
                    ByVal Qty_Work As Double,  _
                    ByVal Sku_Id As String,  _
                    ByVal Description As String,  _
                    ByVal Package_Index As String,  _
                    ByVal Sku_Index As String,  _
                    ByVal DocumentType_Index As String,  _
                    ByVal DocumentType As String,  _
                    ByVal Customer_Index As String,  _
                    ByVal Customer_Name As String,  _
                    ByVal QtyItem As Double,  _
                    ByVal CommentItem As String,  _
                    ByVal SKU_IdItem As String,  _
                    ByVal ProductItem As String,  _
                    ByVal Product As String,  _
                    ByVal PackageItem As String,  _
                    ByVal ItemStatusItem As String,  _
                    ByVal PLot As String,  _
                    ByVal Customer_Id As String,  _
                    ByVal Ref_No1 As String,  _
                    ByVal Ref_No2 As String,  _
                    ByVal Qty_WithDraw As Double,  _
                    ByVal DesStatus As String) As VIEW_RPT_Packing_SummaryRow
            ' NewRow returns a typed row because NewRowFromBuilder is overridden, so this cast
            ' always matches. The row is detached until the Add below.
            Dim rowVIEW_RPT_Packing_SummaryRow As VIEW_RPT_Packing_SummaryRow = CType(Me.NewRow,VIEW_RPT_Packing_SummaryRow)
            ' Element order must equal the column order fixed by InitClass. For example, element 0
            ' goes to Packing_Index, element 14 to the Boolean Cost column and element 50 to
            ' DesStatus. Swapping two arguments of the same type stores them in each other's
            ' columns without any error.
            Dim columnValuesArray() As Object = New Object() {Packing_Index, PackingItem_Index, Packing_No, Packing_date, Process_Id, status, comment, Qty_Product, Weight, Weight_Sum, VolumeX, VolumeY, VolumeZ, Volume, Cost, Round, Start_Load_Time, End_Load_Time, Leave_Time, Destination_In, Destination_Out, Return_Time, Cost_Time_Total, House_Peremployee_Total, Employee_Total, House_Total, Cost_Worktotal, Cost_Perwork, Type_Work, Qty_Work, Sku_Id, Description, Package_Index, Sku_Index, DocumentType_Index, DocumentType, Customer_Index, Customer_Name, QtyItem, CommentItem, SKU_IdItem, ProductItem, Product, PackageItem, ItemStatusItem, PLot, Customer_Id, Ref_No1, Ref_No2, Qty_WithDraw, DesStatus}
            ' Assigns all 51 values in one pass. A string longer than its column's MaxLength is
            ' rejected before the row joins the table, for example a 14-character Packing_Index
            ' against the limit of 13.
            rowVIEW_RPT_Packing_SummaryRow.ItemArray = columnValuesArray
            ' If Packing_Index or PackingItem_Index is null at this point, Rows.Add throws
            ' NoNullAllowedException and the row is not added.
            Me.Rows.Add(rowVIEW_RPT_Packing_SummaryRow)
            Return rowVIEW_RPT_Packing_SummaryRow
        End Function
        
        ''' <summary>
        ''' Enumerates Rows in table order. Each item is a VIEW_RPT_Packing_SummaryRow typed as
        ''' Object, so For Each with a typed loop variable converts each one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Copies the column schema without rows. The base clone obtains its instance through
        ''' CreateInstance, so the cast holds, and InitVars rebinds the 51 column fields to the
        ''' clone's own columns rather than this table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIEW_RPT_Packing_SummaryDataTable = CType(MyBase.Clone,VIEW_RPT_Packing_SummaryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base class calls this whenever it needs a new table of the same kind, for example
        ''' during Clone, so that it gets this typed class and not a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIEW_RPT_Packing_SummaryDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds every column field by name. It is called after deserialization, Clone and the
        ''' dataset's load paths, where InitClass did not create the columns. A name absent from
        ''' Columns leaves its field Nothing, and the row accessor for that column then throws
        ''' NullReferenceException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnPacking_Index = MyBase.Columns("Packing_Index")
            Me.columnPackingItem_Index = MyBase.Columns("PackingItem_Index")
            Me.columnPacking_No = MyBase.Columns("Packing_No")
            Me.columnPacking_date = MyBase.Columns("Packing_date")
            Me.columnProcess_Id = MyBase.Columns("Process_Id")
            Me.columnstatus = MyBase.Columns("status")
            Me.columncomment = MyBase.Columns("comment")
            Me.columnQty_Product = MyBase.Columns("Qty_Product")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnWeight_Sum = MyBase.Columns("Weight_Sum")
            Me.columnVolumeX = MyBase.Columns("VolumeX")
            Me.columnVolumeY = MyBase.Columns("VolumeY")
            Me.columnVolumeZ = MyBase.Columns("VolumeZ")
            Me.columnVolume = MyBase.Columns("Volume")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnRound = MyBase.Columns("Round")
            Me.columnStart_Load_Time = MyBase.Columns("Start_Load_Time")
            Me.columnEnd_Load_Time = MyBase.Columns("End_Load_Time")
            Me.columnLeave_Time = MyBase.Columns("Leave_Time")
            Me.columnDestination_In = MyBase.Columns("Destination_In")
            Me.columnDestination_Out = MyBase.Columns("Destination_Out")
            Me.columnReturn_Time = MyBase.Columns("Return_Time")
            Me.columnCost_Time_Total = MyBase.Columns("Cost_Time_Total")
            Me.columnHouse_Peremployee_Total = MyBase.Columns("House_Peremployee_Total")
            Me.columnEmployee_Total = MyBase.Columns("Employee_Total")
            Me.columnHouse_Total = MyBase.Columns("House_Total")
            Me.columnCost_Worktotal = MyBase.Columns("Cost_Worktotal")
            Me.columnCost_Perwork = MyBase.Columns("Cost_Perwork")
            Me.columnType_Work = MyBase.Columns("Type_Work")
            Me.columnQty_Work = MyBase.Columns("Qty_Work")
            Me.columnSku_Id = MyBase.Columns("Sku_Id")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnPackage_Index = MyBase.Columns("Package_Index")
            Me.columnSku_Index = MyBase.Columns("Sku_Index")
            Me.columnDocumentType_Index = MyBase.Columns("DocumentType_Index")
            Me.columnDocumentType = MyBase.Columns("DocumentType")
            Me.columnCustomer_Index = MyBase.Columns("Customer_Index")
            Me.columnCustomer_Name = MyBase.Columns("Customer_Name")
            Me.columnQtyItem = MyBase.Columns("QtyItem")
            Me.columnCommentItem = MyBase.Columns("CommentItem")
            Me.columnSKU_IdItem = MyBase.Columns("SKU_IdItem")
            Me.columnProductItem = MyBase.Columns("ProductItem")
            Me.columnProduct = MyBase.Columns("Product")
            Me.columnPackageItem = MyBase.Columns("PackageItem")
            Me.columnItemStatusItem = MyBase.Columns("ItemStatusItem")
            Me.columnPLot = MyBase.Columns("PLot")
            Me.columnCustomer_Id = MyBase.Columns("Customer_Id")
            Me.columnRef_No1 = MyBase.Columns("Ref_No1")
            Me.columnRef_No2 = MyBase.Columns("Ref_No2")
            Me.columnQty_WithDraw = MyBase.Columns("Qty_WithDraw")
            Me.columnDesStatus = MyBase.Columns("DesStatus")
        End Sub
        
        ''' <summary>
        ''' Creates the 51 columns. The order of Columns.Add fixes each column's ordinal, and the
        ''' AddVIEW_RPT_Packing_SummaryRow overload's value array relies on that exact order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            ' MappingType.Element writes each column as a child element, not an attribute, when
            ' the table is written as XML. Every column here uses it.
            Me.columnPacking_Index = New Global.System.Data.DataColumn("Packing_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPacking_Index)
            Me.columnPackingItem_Index = New Global.System.Data.DataColumn("PackingItem_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackingItem_Index)
            Me.columnPacking_No = New Global.System.Data.DataColumn("Packing_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPacking_No)
            Me.columnPacking_date = New Global.System.Data.DataColumn("Packing_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPacking_date)
            Me.columnProcess_Id = New Global.System.Data.DataColumn("Process_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcess_Id)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columncomment = New Global.System.Data.DataColumn("comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncomment)
            Me.columnQty_Product = New Global.System.Data.DataColumn("Qty_Product", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_Product)
            Me.columnWeight = New Global.System.Data.DataColumn("Weight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight)
            Me.columnWeight_Sum = New Global.System.Data.DataColumn("Weight_Sum", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Sum)
            Me.columnVolumeX = New Global.System.Data.DataColumn("VolumeX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeX)
            Me.columnVolumeY = New Global.System.Data.DataColumn("VolumeY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeY)
            Me.columnVolumeZ = New Global.System.Data.DataColumn("VolumeZ", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeZ)
            Me.columnVolume = New Global.System.Data.DataColumn("Volume", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolume)
            Me.columnCost = New Global.System.Data.DataColumn("Cost", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost)
            Me.columnRound = New Global.System.Data.DataColumn("Round", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRound)
            Me.columnStart_Load_Time = New Global.System.Data.DataColumn("Start_Load_Time", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStart_Load_Time)
            Me.columnEnd_Load_Time = New Global.System.Data.DataColumn("End_Load_Time", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnd_Load_Time)
            Me.columnLeave_Time = New Global.System.Data.DataColumn("Leave_Time", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeave_Time)
            Me.columnDestination_In = New Global.System.Data.DataColumn("Destination_In", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestination_In)
            Me.columnDestination_Out = New Global.System.Data.DataColumn("Destination_Out", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestination_Out)
            Me.columnReturn_Time = New Global.System.Data.DataColumn("Return_Time", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturn_Time)
            Me.columnCost_Time_Total = New Global.System.Data.DataColumn("Cost_Time_Total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost_Time_Total)
            Me.columnHouse_Peremployee_Total = New Global.System.Data.DataColumn("House_Peremployee_Total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHouse_Peremployee_Total)
            Me.columnEmployee_Total = New Global.System.Data.DataColumn("Employee_Total", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployee_Total)
            Me.columnHouse_Total = New Global.System.Data.DataColumn("House_Total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHouse_Total)
            Me.columnCost_Worktotal = New Global.System.Data.DataColumn("Cost_Worktotal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost_Worktotal)
            Me.columnCost_Perwork = New Global.System.Data.DataColumn("Cost_Perwork", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost_Perwork)
            Me.columnType_Work = New Global.System.Data.DataColumn("Type_Work", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType_Work)
            Me.columnQty_Work = New Global.System.Data.DataColumn("Qty_Work", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_Work)
            Me.columnSku_Id = New Global.System.Data.DataColumn("Sku_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Id)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnPackage_Index = New Global.System.Data.DataColumn("Package_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackage_Index)
            Me.columnSku_Index = New Global.System.Data.DataColumn("Sku_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Index)
            Me.columnDocumentType_Index = New Global.System.Data.DataColumn("DocumentType_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocumentType_Index)
            Me.columnDocumentType = New Global.System.Data.DataColumn("DocumentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocumentType)
            Me.columnCustomer_Index = New Global.System.Data.DataColumn("Customer_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Index)
            Me.columnCustomer_Name = New Global.System.Data.DataColumn("Customer_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Name)
            Me.columnQtyItem = New Global.System.Data.DataColumn("QtyItem", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyItem)
            Me.columnCommentItem = New Global.System.Data.DataColumn("CommentItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommentItem)
            Me.columnSKU_IdItem = New Global.System.Data.DataColumn("SKU_IdItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSKU_IdItem)
            Me.columnProductItem = New Global.System.Data.DataColumn("ProductItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductItem)
            Me.columnProduct = New Global.System.Data.DataColumn("Product", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct)
            Me.columnPackageItem = New Global.System.Data.DataColumn("PackageItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackageItem)
            Me.columnItemStatusItem = New Global.System.Data.DataColumn("ItemStatusItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatusItem)
            Me.columnPLot = New Global.System.Data.DataColumn("PLot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLot)
            Me.columnCustomer_Id = New Global.System.Data.DataColumn("Customer_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Id)
            Me.columnRef_No1 = New Global.System.Data.DataColumn("Ref_No1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_No1)
            Me.columnRef_No2 = New Global.System.Data.DataColumn("Ref_No2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_No2)
            Me.columnQty_WithDraw = New Global.System.Data.DataColumn("Qty_WithDraw", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_WithDraw)
            Me.columnDesStatus = New Global.System.Data.DataColumn("DesStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesStatus)
            ' Packing_Index and PackingItem_Index are the only columns declared non-null. For that
            ' reason their row properties have no StrongTypingException wrapper.
            Me.columnPacking_Index.AllowDBNull = false
            ' String limits are enforced on assignment. A value of 13 characters is accepted here
            ' and one of 14 is rejected.
            Me.columnPacking_Index.MaxLength = 13
            Me.columnPackingItem_Index.AllowDBNull = false
            Me.columnPackingItem_Index.MaxLength = 13
            ' Columns without a MaxLength line, such as DesStatus, keep the default of no limit.
            ' Limits apply to String columns only.
            Me.columnPacking_No.MaxLength = 50
            Me.columncomment.MaxLength = 100
            ' Type_Work, Description, DocumentType, Customer_Name and the item text columns share
            ' the limit of 100 characters.
            Me.columnType_Work.MaxLength = 100
            Me.columnSku_Id.MaxLength = 50
            Me.columnDescription.MaxLength = 100
            ' Package_Index, Sku_Index, DocumentType_Index and Customer_Index use the same
            ' 13-character limit as Packing_Index, but unlike it they may be null.
            Me.columnPackage_Index.MaxLength = 13
            Me.columnSku_Index.MaxLength = 13
            Me.columnDocumentType_Index.MaxLength = 13
            Me.columnDocumentType.MaxLength = 100
            Me.columnCustomer_Index.MaxLength = 13
            Me.columnCustomer_Name.MaxLength = 100
            Me.columnCommentItem.MaxLength = 100
            Me.columnSKU_IdItem.MaxLength = 50
            Me.columnProductItem.MaxLength = 100
            Me.columnProduct.MaxLength = 100
            Me.columnPackageItem.MaxLength = 100
            Me.columnItemStatusItem.MaxLength = 100
            ' PLot, Ref_No1, Ref_No2, Sku_Id and SKU_IdItem share the limit of 50 characters.
            Me.columnPLot.MaxLength = 50
            ' Customer_Id uses the 13-character limit, not the 50 of the other id-style strings.
            Me.columnCustomer_Id.MaxLength = 13
            Me.columnRef_No1.MaxLength = 50
            Me.columnRef_No2.MaxLength = 50
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row with each column at its default, which is DBNull since no
        ''' defaults are set. Fill it, then pass it to AddVIEW_RPT_Packing_SummaryRow; until then it
        ''' belongs to no table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewVIEW_RPT_Packing_SummaryRow() As VIEW_RPT_Packing_SummaryRow
            Return CType(Me.NewRow,VIEW_RPT_Packing_SummaryRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow goes through this override, which is why every row in this table is a
        ''' VIEW_RPT_Packing_SummaryRow and the casts in Item, NewVIEW_RPT_Packing_SummaryRow and
        ''' the events succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIEW_RPT_Packing_SummaryRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class the concrete row type, which it uses when it has to make row arrays
        ''' for this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIEW_RPT_Packing_SummaryRow)
        End Function
        
        ''' <summary>
        ''' Runs the base notification first, then raises the typed Changed event. The check on the
        ''' hidden backing field VB creates for the event avoids building event arguments when
        ''' nobody listens.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VIEW_RPT_Packing_SummaryRowChangedEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_Packing_SummaryRowChanged(Me, New VIEW_RPT_Packing_SummaryRowChangeEvent(CType(e.Row,VIEW_RPT_Packing_SummaryRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for Changing, which fires before the change is committed. A handler that
        ''' throws here stops the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VIEW_RPT_Packing_SummaryRowChangingEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_Packing_SummaryRowChanging(Me, New VIEW_RPT_Packing_SummaryRowChangeEvent(CType(e.Row,VIEW_RPT_Packing_SummaryRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Deleted fires after the row is marked deleted. A handler can still reach the row object
        ''' through the event, but not its current values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VIEW_RPT_Packing_SummaryRowDeletedEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_Packing_SummaryRowDeleted(Me, New VIEW_RPT_Packing_SummaryRowChangeEvent(CType(e.Row,VIEW_RPT_Packing_SummaryRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Deleting fires before the row is marked deleted, so handlers can still read its values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VIEW_RPT_Packing_SummaryRowDeletingEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_Packing_SummaryRowDeleting(Me, New VIEW_RPT_Packing_SummaryRowChangeEvent(CType(e.Row,VIEW_RPT_Packing_SummaryRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row from Rows at once instead of marking it Deleted as row.Delete does, so
        ''' no deletion remains in the change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveVIEW_RPT_Packing_SummaryRow(ByVal row As VIEW_RPT_Packing_SummaryRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' XmlSchemaProvider method named in the table's attribute. It publishes the dataset schema
        ''' into the caller's set. It then describes the table's XML as an optional inline schema, a
        ''' diffgram and two fixed attributes that name the namespace and the table class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway dataset provides the schema, so every call builds the full table and its
            ' 51 columns once.
            Dim ds As dsPacking_Summary = New dsPacking_Summary()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard admits inline XML Schema elements. MinOccurs 0 makes them
            ' optional, Decimal.MaxValue is how the schema object model writes unbounded, and Lax
            ' validates only what it can resolve.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard takes the data itself in diffgram form. MinOccurs 1 makes it
            ' required.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Fixed attributes pin the namespace and the class name, so a reader can tell which
            ' typed table the XML was written from.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "VIEW_RPT_Packing_SummaryDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_RPT_Packing_SummaryRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning typed table, cached once at construction. Every accessor below reads its
        ''' column objects through this field instead of looking columns up by name.
        ''' </summary>
        Private tableVIEW_RPT_Packing_Summary As VIEW_RPT_Packing_SummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIEW_RPT_Packing_Summary = CType(Me.Table,VIEW_RPT_Packing_SummaryDataTable)
        End Sub
        
        ''' <summary>
        ''' Required key string with no DBNull guard. Once the row is in the table the column cannot
        ''' hold DBNull. A detached row that has not yet been given a value throws a plain
        ''' InvalidCastException from this getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Packing_Index() As String
            Get
                Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Packing_IndexColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Packing_IndexColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same shape as Packing_Index: non-null column, no StrongTypingException wrapper, at most
        ''' 13 characters on set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PackingItem_Index() As String
            Get
                Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.PackingItem_IndexColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.PackingItem_IndexColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable string. The VB conversion of DBNull to String throws InvalidCastException,
        ''' which the getter rethrows as StrongTypingException naming the column. Test
        ''' IsPacking_NoNull before reading; the setter enforces the 50-character limit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Packing_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Packing_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Packing_No' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Packing_NoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Date cannot hold DBNull, so reading a null Packing_date throws StrongTypingException
        ''' rather than returning a default date. Check IsPacking_dateNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Packing_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Packing_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Packing_date' in table 'VIEW_RPT_Packing_Summary' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Packing_dateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading a null Process_Id throws rather than returning 0, so 0 and "no value" stay
        ''' distinct. IsProcess_IdNull separates the two.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Process_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Process_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Process_Id' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Process_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same null rule as Process_Id. The property keeps the schema's lowercase name, and so do
        ''' IsstatusNull and SetstatusNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.statusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'status' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.statusColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable text of up to 100 characters. A null value throws on read, while an empty
        ''' string reads normally, so the two are not interchangeable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property comment() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.commentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comment' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.commentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Null Qty_Product throws on read and does not come back as 0.0. Callers summing
        ''' quantities should test IsQty_ProductNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Qty_Product() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Qty_ProductColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Product' in table 'VIEW_RPT_Packing_Summary' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Qty_ProductColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor with the standard DBNull-to-StrongTypingException conversion. Setting it
        ''' has no effect on Weight_Sum.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Weight() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.WeightColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.WeightColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored value, not a computed total. Reading it when null throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Weight_Sum() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Weight_SumColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight_Sum' in table 'VIEW_RPT_Packing_Summary' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Weight_SumColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor. Setting VolumeX does not update Volume; each column is written
        ''' separately.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property VolumeX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.VolumeXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolumeX' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.VolumeXColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor with the same null rule as VolumeX.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property VolumeY() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.VolumeYColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolumeY' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.VolumeYColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor with the same null rule as VolumeX.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property VolumeZ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.VolumeZColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolumeZ' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.VolumeZColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns whatever was stored in Volume. It is not derived from VolumeX, VolumeY and
        ''' VolumeZ here, and it throws when null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Volume() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.VolumeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Volume' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.VolumeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean accessor. A null value throws StrongTypingException rather than reading as
        ''' False, so use IsCostNull to tell "unset" from False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Cost() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.CostColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.CostColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date accessor. A null value throws on read; there is no fallback date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Round() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.RoundColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Round' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.RoundColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date accessor. Reading a null throws, so report code must check IsStart_Load_TimeNull
        ''' before any arithmetic on times.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Start_Load_Time() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Start_Load_TimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Start_Load_Time' in table 'VIEW_RPT_Packing_Summary' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Start_Load_TimeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date accessor with the same null rule as Start_Load_Time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property End_Load_Time() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.End_Load_TimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'End_Load_Time' in table 'VIEW_RPT_Packing_Summary' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.End_Load_TimeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date accessor. A null value throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Leave_Time() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Leave_TimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Leave_Time' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Leave_TimeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date accessor. A null value throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Destination_In() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Destination_InColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Destination_In' in table 'VIEW_RPT_Packing_Summary' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Destination_InColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date accessor. A null value throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Destination_Out() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Destination_OutColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Destination_Out' in table 'VIEW_RPT_Packing_Summary' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Destination_OutColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date accessor. A null value throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Return_Time() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Return_TimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Return_Time' in table 'VIEW_RPT_Packing_Summary' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Return_TimeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor. The stored value is returned as is, and a null throws
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Cost_Time_Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Cost_Time_TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Time_Total' in table 'VIEW_RPT_Packing_Summary' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Cost_Time_TotalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property House_Peremployee_Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.House_Peremployee_TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'House_Peremployee_Total' in table 'VIEW_RPT_Packing_Summa"& _ 
                            "ry' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.House_Peremployee_TotalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer accessor. A null throws on read. Assigning a value outside the Integer range
        ''' fails in the conversion before it reaches the row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Employee_Total() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Employee_TotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Employee_Total' in table 'VIEW_RPT_Packing_Summary' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Employee_TotalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property House_Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.House_TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'House_Total' in table 'VIEW_RPT_Packing_Summary' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.House_TotalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Cost_Worktotal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Cost_WorktotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Worktotal' in table 'VIEW_RPT_Packing_Summary' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Cost_WorktotalColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor. A null throws on read; nothing here relates it to Cost_Worktotal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Cost_Perwork() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Cost_PerworkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Perwork' in table 'VIEW_RPT_Packing_Summary' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Cost_PerworkColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 100 characters. A null throws on read, and an over-length value is
        ''' rejected on set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Type_Work() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Type_WorkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type_Work' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Type_WorkColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Qty_Work() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Qty_WorkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Work' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Qty_WorkColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 50 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Sku_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Sku_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Id' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Sku_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 100 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'VIEW_RPT_Packing_Summary' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.DescriptionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable string of up to 13 characters. Unlike Packing_Index, it is wrapped so that a
        ''' null raises StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Package_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Package_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Package_Index' in table 'VIEW_RPT_Packing_Summary' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Package_IndexColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable string of up to 13 characters with the StrongTypingException wrapper.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Sku_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Sku_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Index' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Sku_IndexColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable string of up to 13 characters with the StrongTypingException wrapper.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DocumentType_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.DocumentType_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DocumentType_Index' in table 'VIEW_RPT_Packing_Summary' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.DocumentType_IndexColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 100 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DocumentType() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.DocumentTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DocumentType' in table 'VIEW_RPT_Packing_Summary' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.DocumentTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable string of up to 13 characters with the StrongTypingException wrapper.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Customer_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Customer_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Index' in table 'VIEW_RPT_Packing_Summary' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Customer_IndexColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 100 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Customer_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Customer_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Name' in table 'VIEW_RPT_Packing_Summary' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Customer_NameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor. A null throws on read instead of giving 0.0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property QtyItem() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.QtyItemColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyItem' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.QtyItemColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 100 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CommentItem() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.CommentItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CommentItem' in table 'VIEW_RPT_Packing_Summary' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.CommentItemColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 50 characters, separate from Sku_Id. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SKU_IdItem() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.SKU_IdItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SKU_IdItem' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.SKU_IdItemColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 100 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ProductItem() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.ProductItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductItem' in table 'VIEW_RPT_Packing_Summary' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.ProductItemColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 100 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Product() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.ProductColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.ProductColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 100 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PackageItem() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.PackageItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PackageItem' in table 'VIEW_RPT_Packing_Summary' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.PackageItemColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 100 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ItemStatusItem() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.ItemStatusItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemStatusItem' in table 'VIEW_RPT_Packing_Summary' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.ItemStatusItemColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 50 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PLot() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.PLotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLot' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.PLotColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 13 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Customer_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Customer_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Id' in table 'VIEW_RPT_Packing_Summary' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Customer_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 50 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Ref_No1() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Ref_No1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No1' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Ref_No1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String of up to 50 characters. A null throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Ref_No2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Ref_No2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No2' in table 'VIEW_RPT_Packing_Summary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Ref_No2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Double accessor. A null throws on read instead of giving 0.0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Qty_WithDraw() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.Qty_WithDrawColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_WithDraw' in table 'VIEW_RPT_Packing_Summary' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.Qty_WithDrawColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unbounded string. A null throws on read; because no MaxLength is set, the setter accepts
        ''' text of any length.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DesStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_Packing_Summary.DesStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DesStatus' in table 'VIEW_RPT_Packing_Summary' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_Packing_Summary.DesStatusColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each nullable column has an Is...Null and Set...Null pair; Packing_Index and
        ''' PackingItem_Index have none. Is...Null returns True exactly when the matching getter
        ''' would throw StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPacking_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Packing_NoColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into the column. This is the way to clear a value-typed column, since its
        ''' setter accepts only a real value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPacking_NoNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Packing_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Check before reading Packing_date, whose getter cannot return a null Date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPacking_dateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Packing_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPacking_dateNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Packing_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True when Process_Id holds DBNull; a stored 0 returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsProcess_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Process_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetProcess_IdNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Process_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Same test for the lowercase status column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsstatusNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.statusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetstatusNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.statusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscommentNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.commentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcommentNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.commentColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Test before summing Qty_Product across rows, since a null would throw in the getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQty_ProductNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Qty_ProductColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQty_ProductNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Qty_ProductColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsWeightNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.WeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetWeightNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.WeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsWeight_SumNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Weight_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetWeight_SumNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Weight_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVolumeXNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.VolumeXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVolumeXNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.VolumeXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVolumeYNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.VolumeYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVolumeYNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.VolumeYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVolumeZNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.VolumeZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVolumeZNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.VolumeZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVolumeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.VolumeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVolumeNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.VolumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True only for DBNull. A stored False returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.CostColumn)
        End Function
        
        ''' <summary>
        ''' Clears the Boolean column to DBNull, the third state besides True and False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCostNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.CostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRoundNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.RoundColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRoundNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.RoundColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Check any of the time columns with its own Is...Null method before subtracting times,
        ''' because each may be null on its own.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStart_Load_TimeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Start_Load_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStart_Load_TimeNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Start_Load_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsEnd_Load_TimeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.End_Load_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetEnd_Load_TimeNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.End_Load_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLeave_TimeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Leave_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLeave_TimeNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Leave_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDestination_InNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Destination_InColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDestination_InNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Destination_InColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDestination_OutNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Destination_OutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDestination_OutNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Destination_OutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsReturn_TimeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Return_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetReturn_TimeNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Return_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCost_Time_TotalNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Cost_Time_TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCost_Time_TotalNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Cost_Time_TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsHouse_Peremployee_TotalNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.House_Peremployee_TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetHouse_Peremployee_TotalNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.House_Peremployee_TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True when Employee_Total holds DBNull; a stored 0 returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsEmployee_TotalNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Employee_TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetEmployee_TotalNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Employee_TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsHouse_TotalNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.House_TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetHouse_TotalNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.House_TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCost_WorktotalNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Cost_WorktotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCost_WorktotalNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Cost_WorktotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCost_PerworkNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Cost_PerworkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCost_PerworkNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Cost_PerworkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsType_WorkNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Type_WorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetType_WorkNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Type_WorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQty_WorkNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Qty_WorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQty_WorkNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Qty_WorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSku_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Sku_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSku_IdNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Sku_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDescriptionNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPackage_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Package_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPackage_IndexNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Package_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSku_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Sku_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSku_IndexNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Sku_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDocumentType_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.DocumentType_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDocumentType_IndexNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.DocumentType_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDocumentTypeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.DocumentTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDocumentTypeNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.DocumentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomer_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Customer_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomer_IndexNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Customer_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomer_NameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Customer_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomer_NameNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Customer_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True when QtyItem holds DBNull; a stored 0.0 returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyItemNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.QtyItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyItemNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.QtyItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCommentItemNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.CommentItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCommentItemNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.CommentItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSKU_IdItemNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.SKU_IdItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSKU_IdItemNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.SKU_IdItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsProductItemNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.ProductItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetProductItemNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.ProductItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsProductNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.ProductColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetProductNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.ProductColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPackageItemNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.PackageItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPackageItemNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.PackageItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsItemStatusItemNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.ItemStatusItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetItemStatusItemNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.ItemStatusItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPLotNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.PLotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPLotNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.PLotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomer_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Customer_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomer_IdNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Customer_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRef_No1Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Ref_No1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRef_No1Null()
            Me(Me.tableVIEW_RPT_Packing_Summary.Ref_No1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRef_No2Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Ref_No2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRef_No2Null()
            Me(Me.tableVIEW_RPT_Packing_Summary.Ref_No2Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True when Qty_WithDraw holds DBNull; a stored 0.0 returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQty_WithDrawNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.Qty_WithDrawColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQty_WithDrawNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.Qty_WithDrawColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The last pair covers DesStatus, the unbounded string column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDesStatusNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_Packing_Summary.DesStatusColumn)
        End Function
        
        ''' <summary>
        ''' Clears DesStatus to DBNull, after which the DesStatus getter throws until a new value is
        ''' set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDesStatusNull()
            Me(Me.tableVIEW_RPT_Packing_Summary.DesStatusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_RPT_Packing_SummaryRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The typed row the event concerns. It is the same object that is held in the table, not a
        ''' snapshot, so a handler that reads it later sees its later values.
        ''' </summary>
        Private eventRow As VIEW_RPT_Packing_SummaryRow
        
        ''' <summary>
        ''' The DataRowAction that the base event reported, passed through unchanged, for example
        ''' Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As VIEW_RPT_Packing_SummaryRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As VIEW_RPT_Packing_SummaryRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
