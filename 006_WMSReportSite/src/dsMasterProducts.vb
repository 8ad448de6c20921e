' Keeps an in-memory product master list as one typed DataSet holding a single table, ms_Product,
' with 29 fixed columns keyed by Product_Index. The outer class builds that table in InitClass and
' caches it in a field; every rebuild path (deserialization, XML reading, cloning, table removal)
' ends in InitVars so the cached table and column references point at the live objects. The table
' class owns the column objects, the unique primary key and the typed row events. The row class
' reads and writes cells through those cached columns. The event-argument class carries a row and
' its action to typed handlers.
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
 Global.System.Xml.Serialization.XmlRootAttribute("dsMasterProducts"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsMasterProducts
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the typed ms_Product table, set by InitClass and refreshed by InitVars;
    ''' it becomes Nothing after that table is removed from Tables, so the ms_Product property can
    ''' return Nothing.
    ''' </summary>
    Private tablems_Product As ms_ProductDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode; it starts at IncludeSchema, and
    ''' Clone copies it across because the base DataSet does not know about this field.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds the schema from scratch inside a BeginInit/EndInit pair, then subscribes to table and
    ''' relation collection changes so the cached table reference is refreshed whenever a table or
    ''' relation is removed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        ' The handler is attached only after InitClass has added ms_Product, so that initial Add
        ' does not reach SchemaChanged; the handler reacts only to removals anyway.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Deserialization constructor with two paths: binary payloads already carry the typed tables,
    ''' so only the cached reference is rebound; XML payloads carry a schema string that must be
    ''' rebuilt into a typed table before the row data is loaded.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing false stops the base class from building the schema itself, because the branches
        ' below do that work.
        MyBase.New(info, context, false)
        ' Binary path: the tables have already been rebuilt by their own deserialization
        ' constructors, so InitVars(false) only fetches the table reference without rebinding its
        ' columns.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema travels as a string under the key "XmlSchema"; both remaining branches parse
        ' it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' IncludeSchema means the stored schema describes this exact typed shape, so it is read
        ' into a plain DataSet first and its ms_Product table is rewrapped as the typed class.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' The typed table is added only when the stored schema actually contains ms_Product;
            ' otherwise the DataSet ends up without it and the cached field stays Nothing.
            If (Not (ds.Tables("ms_Product")) Is Nothing) Then
                ' The Friend table constructor copies only names, casing, locale, namespace,
                ' prefix and capacity, not columns; the Merge below fills in the columns.
                MyBase.Tables.Add(New ms_ProductDataTable(ds.Tables("ms_Product")))
            End If
            ' Copy the dataset-level settings from the parsed schema so this instance matches what
            ' was serialized, including whether constraints are enforced.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add copies the columns and any other schema objects
            ' from the plain DataSet into the typed table of the same name; preserveChanges false
            ' lets incoming values win.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Rebind the cached table and column fields now that the columns exist; before this
            ' the column accessors would return Nothing.
            Me.InitVars
        Else
            ' ExcludeSchema path: the schema is applied directly to this instance instead of
            ' through a temporary DataSet.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is read only after the schema is in place, so values land in the already typed
        ' columns.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' Me.Relations and MyBase.Relations return the same collection because the shadowing
        ' property below just forwards to the base.
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed entry point to the product table; hidden from the property grid, and its contents
    ''' rather than the reference are what a designer would persist.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ms_Product() As ms_ProductDataTable
        Get
            Return Me.tablems_Product
        End Get
    End Property
    
    ''' <summary>
    ''' Override exists so the value set in InitClass, copied in Clone, and read back by callers
    ''' lives in this class's own field.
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
    ''' Shadows the base Tables only to hide it from designer serialization; it returns the same
    ''' collection, so adding or removing through it still raises the schema-change handler.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Same forwarding pattern as Tables: same collection, hidden from designer serialization.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Rebuilds the default schema (one ms_Product table) within an init bracket, like the public
    ''' constructor but without attaching the schema-change handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Returns a copy of the schema without rows; InitVars rebinds the clone's cached table and
    ''' columns to its own objects, and the serialization mode is copied explicitly since the
    ''' clone's field would otherwise reset to IncludeSchema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsMasterProducts = CType(MyBase.Clone,dsMasterProducts)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning false keeps the designer from writing the Tables collection into code; the schema
    ''' is rebuilt by InitClass instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same as ShouldSerializeTables, for the Relations collection; this DataSet defines no
    ''' relations.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads a DataSet from XML for XML serialization, mirroring the XML path of the
    ''' deserialization constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' With an inline schema the current contents are discarded by Reset, the whole document is
        ' parsed into a plain DataSet, and the ms_Product table is rewrapped as the typed class
        ' before merging data in.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            ' If the incoming XML has no ms_Product table, none is added, so after InitVars the
            ' ms_Product property returns Nothing.
            If (Not (ds.Tables("ms_Product")) Is Nothing) Then
                MyBase.Tables.Add(New ms_ProductDataTable(ds.Tables("ms_Product")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge brings across both columns and rows here, because ReadXml loaded data as well
            ' as schema into the temporary DataSet.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an inline schema the XML is read straight into the existing typed schema;
            ' InitVars then refreshes the cached table and column references.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces the XSD for this DataSet by writing it to memory and parsing it back as an
    ''' XmlSchema object.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewind before reading; the writer leaves the position at the end, and reading from there
        ' would see no schema.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Default overload that also rebinds the table's column fields; used after any change that may
    ''' have replaced the table's columns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Refreshes the cached table reference by name; when initTable is true the table's column
    ''' fields are rebound as well, which the binary deserialization path skips because the table
    ''' did that itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' A table named ms_Product that is not an ms_ProductDataTable would make this cast throw
        ' InvalidCastException; a missing table simply yields Nothing.
        Me.tablems_Product = CType(MyBase.Tables("ms_Product"),ms_ProductDataTable)
        If (initTable = true) Then
            ' Guard so a DataSet without the product table does not fail on the column rebind.
            If (Not (Me.tablems_Product) Is Nothing) Then
                Me.tablems_Product.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the fixed DataSet name, empty prefix, namespace and serialization mode, then creates
    ''' the product table and registers it in Tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsMasterProducts"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsMasterProducts.xsd"
        ' With constraints enforced, the unique key on Product_Index is checked on every row add
        ' or key change rather than deferred.
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablems_Product = New ms_ProductDataTable()
        ' Adding through MyBase.Tables puts the table under the DataSet, so dataset-level settings
        ' such as EnforceConstraints apply to it.
        MyBase.Tables.Add(Me.tablems_Product)
    End Sub
    
    ''' <summary>
    ''' Keeps the designer from persisting the ms_Product property; the table is recreated by
    ''' InitClass.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializems_Product() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Handler for both Tables and Relations collection changes; only removals matter, because a
    ''' removed ms_Product table must no longer be reachable through the cached field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            ' After removal, InitVars looks the table up by name again; if it is gone the field
            ' becomes Nothing.
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Schema provider named in the class attribute: it adds the full DataSet schema to the given
    ''' set and returns a complex type whose content is any element from this DataSet's namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsMasterProducts = New dsMasterProducts()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' A throwaway instance is built just to emit its schema; the schema therefore always
        ' reflects InitClass defaults, not any runtime changes.
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' The wildcard is restricted to the DataSet's own namespace, so the returned type accepts
        ' only elements described by the schema just added.
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events raised from the table's row-change overrides.
    ''' </summary>
    Public Delegate Sub ms_ProductRowChangeEventHandler(ByVal sender As Object, ByVal e As ms_ProductRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ms_ProductDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column field below is assigned either by InitClass when columns are created, or by
        ''' InitVars when columns already exist; a field is Nothing if no column of that name
        ''' exists.
        ''' </summary>
        Private columnProduct_Index As Global.System.Data.DataColumn
        
        Private columnProduct_Id As Global.System.Data.DataColumn
        
        Private columnProduct_Name_th As Global.System.Data.DataColumn
        
        Private columnProduct_Name_en As Global.System.Data.DataColumn
        
        Private columnProductType_Index As Global.System.Data.DataColumn
        
        Private columnStd_Package_Index As Global.System.Data.DataColumn
        
        Private columnStd_Unit_Cost As Global.System.Data.DataColumn
        
        Private columnDefault_Exp_Day As Global.System.Data.DataColumn
        
        Private columnFile1 As Global.System.Data.DataColumn
        
        Private columnFile2 As Global.System.Data.DataColumn
        
        Private columnFile3 As Global.System.Data.DataColumn
        
        Private columnStr1 As Global.System.Data.DataColumn
        
        Private columnStr2 As Global.System.Data.DataColumn
        
        Private columnStr3 As Global.System.Data.DataColumn
        
        Private columnStr4 As Global.System.Data.DataColumn
        
        Private columnStr5 As Global.System.Data.DataColumn
        
        Private columnFlo1 As Global.System.Data.DataColumn
        
        Private columnFlo2 As Global.System.Data.DataColumn
        
        Private columnFlo3 As Global.System.Data.DataColumn
        
        Private columnFlo4 As Global.System.Data.DataColumn
        
        Private columnFlo5 As Global.System.Data.DataColumn
        
        Private columnadd_by As Global.System.Data.DataColumn
        
        Private columnadd_date As Global.System.Data.DataColumn
        
        Private columnadd_branch As Global.System.Data.DataColumn
        
        Private columnupdate_by As Global.System.Data.DataColumn
        
        Private columnupdate_date As Global.System.Data.DataColumn
        
        Private columnupdate_branch As Global.System.Data.DataColumn
        
        Private columnstatus_id As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty product table with all 29 columns and the key constraint, bracketing
        ''' InitClass in BeginInit/EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ms_Product"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wraps an existing untyped table's identity without creating any columns; callers then
        ''' Merge the source into it to get the columns and rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Casing, locale and namespace are copied only when the source table overrides its
            ' DataSet's values, so otherwise the typed table keeps inheriting them from whichever
            ' DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names, so two CultureInfo objects for the same
            ' culture count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            ' Copying MinimumCapacity keeps the same initial row storage size as the source table.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Binary deserialization restores columns through the base constructor; InitVars then
        ''' binds the cached column fields to those restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Column accessors return the cached DataColumn objects, usable for lookups, expressions
        ''' or binding without spelling out column names.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_Name_thColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Name_th
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_Name_enColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Name_en
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductType_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductType_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Std_Package_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStd_Package_Index
            End Get
        End Property
        
        ''' <summary>
        ''' Std_Unit_Cost is a String column (max 50 characters), not a numeric one, so any
        ''' arithmetic on it needs a conversion by the caller.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Std_Unit_CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStd_Unit_Cost
            End Get
        End Property
        
        ''' <summary>
        ''' Default_Exp_Day is the one Integer column among the early fields; rows leave it DBNull
        ''' unless set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Default_Exp_DayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefault_Exp_Day
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property File1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFile1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property File2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFile2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property File3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFile3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStr1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStr2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStr3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStr4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStr5
            End Get
        End Property
        
        ''' <summary>
        ''' Flo1 through Flo5 are Double columns; the others named Str and File are strings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Flo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Flo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Flo3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlo3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Flo4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlo4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Flo5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlo5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property add_byColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnadd_by
            End Get
        End Property
        
        ''' <summary>
        ''' add_date and update_date are Date columns; add_branch, update_branch and status_id are
        ''' Integer columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property add_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnadd_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property add_branchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnadd_branch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property update_byColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnupdate_by
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property update_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnupdate_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property update_branchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnupdate_branch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property status_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        ''' <summary>
        ''' Same as Rows.Count; hidden from the property grid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed indexer over Rows; an index below zero or at or above Count throws from the
        ''' underlying row collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ms_ProductRow
            Get
                ' The cast cannot fail for rows created by this table, because NewRowFromBuilder
                ' always produces ms_ProductRow instances.
                Return CType(Me.Rows(index),ms_ProductRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of the base RowChanging, RowChanged, RowDeleting and RowDeleted
        ''' events, raised from the On... overrides below after the base events.
        ''' </summary>
        Public Event ms_ProductRowChanging As ms_ProductRowChangeEventHandler
        
        Public Event ms_ProductRowChanged As ms_ProductRowChangeEventHandler
        
        Public Event ms_ProductRowDeleting As ms_ProductRowChangeEventHandler
        
        Public Event ms_ProductRowDeleted As ms_ProductRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row built with Newms_ProductRow; key and length constraints are checked on add,
        ''' so a duplicate or null Product_Index throws here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addms_ProductRow(ByVal row As ms_ProductRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and adds a row in one call; the parameters must follow the exact column
        ''' order of InitClass because they are assigned positionally through ItemArray.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addms_ProductRow(ByVal Product_Index As String, ByVal Product_Id As String, ByVal Product_Name_th As String, ByVal Product_Name_en As String, ByVal ProductType_Index As String, ByVal Std_Package_Index As String, ByVal Std_Unit_Cost As String, ByVal Default_Exp_Day As Integer, ByVal File1 As String, ByVal File2 As String, ByVal File3 As String, ByVal Str1 As String, ByVal Str2 As String, ByVal Str3 As String, ByVal Str4 As String, ByVal Str5 As String, ByVal Flo1 As Double, ByVal Flo2 As Double, ByVal Flo3 As Double, ByVal Flo4 As Double, ByVal Flo5 As Double, ByVal add_by As String, ByVal add_date As Date, ByVal add_branch As Integer, ByVal update_by As String, ByVal update_date As Date, ByVal update_branch As Integer, ByVal status_id As Integer, ByVal Description As String) As ms_ProductRow
            Dim ms_ProductRowms_ProductRow As ms_ProductRow = CType(Me.NewRow,ms_ProductRow)
            ' 29 values in column order; for example the eighth value, Default_Exp_Day, lands in
            ' the eighth column, the Integer one, and Flo1 is the seventeenth.
            Dim columnValuesArray() As Object = New Object() {Product_Index, Product_Id, Product_Name_th, Product_Name_en, ProductType_Index, Std_Package_Index, Std_Unit_Cost, Default_Exp_Day, File1, File2, File3, Str1, Str2, Str3, Str4, Str5, Flo1, Flo2, Flo3, Flo4, Flo5, add_by, add_date, add_branch, update_by, update_date, update_branch, status_id, Description}
            ' Setting ItemArray converts each value to its column type and checks MaxLength; a
            ' Product_Name_th longer than 100 characters throws before the row is added.
            ms_ProductRowms_ProductRow.ItemArray = columnValuesArray
            ' If Product_Index duplicates an existing key the add fails with a constraint
            ' exception and the row is not added.
            Me.Rows.Add(ms_ProductRowms_ProductRow)
            Return ms_ProductRowms_ProductRow
        End Function
        
        ''' <summary>
        ''' Primary-key lookup: Rows.Find works because Constraint1 is declared as the primary key
        ''' on Product_Index; it returns Nothing when no row has that key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByProduct_Index(ByVal Product_Index As String) As ms_ProductRow
            ' The single-element key array matches the one-column primary key; passing a key that
            ' differs only in letter case matches according to the table's CaseSensitive setting.
            Return CType(Me.Rows.Find(New Object() {Product_Index}),ms_ProductRow)
        End Function
        
        ''' <summary>
        ''' Lets callers use For Each over the table directly; items are the typed rows, handed out
        ''' as Object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Returns a typed, empty copy of the schema; InitVars points the copy's cached column
        ''' fields at the copy's own columns rather than the source's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ms_ProductDataTable = CType(MyBase.Clone,ms_ProductDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Factory the base class uses when it needs a new table of the same type, for example in
        ''' Clone and Copy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ms_ProductDataTable()
        End Function
        
        ''' <summary>
        ''' Rebinds each cached column field by name; used after deserialization, cloning or
        ''' merging, when the columns were created by the base class rather than by InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnProduct_Index = MyBase.Columns("Product_Index")
            Me.columnProduct_Id = MyBase.Columns("Product_Id")
            Me.columnProduct_Name_th = MyBase.Columns("Product_Name_th")
            Me.columnProduct_Name_en = MyBase.Columns("Product_Name_en")
            Me.columnProductType_Index = MyBase.Columns("ProductType_Index")
            Me.columnStd_Package_Index = MyBase.Columns("Std_Package_Index")
            Me.columnStd_Unit_Cost = MyBase.Columns("Std_Unit_Cost")
            Me.columnDefault_Exp_Day = MyBase.Columns("Default_Exp_Day")
            Me.columnFile1 = MyBase.Columns("File1")
            Me.columnFile2 = MyBase.Columns("File2")
            Me.columnFile3 = MyBase.Columns("File3")
            Me.columnStr1 = MyBase.Columns("Str1")
            Me.columnStr2 = MyBase.Columns("Str2")
            Me.columnStr3 = MyBase.Columns("Str3")
            Me.columnStr4 = MyBase.Columns("Str4")
            Me.columnStr5 = MyBase.Columns("Str5")
            Me.columnFlo1 = MyBase.Columns("Flo1")
            Me.columnFlo2 = MyBase.Columns("Flo2")
            Me.columnFlo3 = MyBase.Columns("Flo3")
            Me.columnFlo4 = MyBase.Columns("Flo4")
            Me.columnFlo5 = MyBase.Columns("Flo5")
            Me.columnadd_by = MyBase.Columns("add_by")
            Me.columnadd_date = MyBase.Columns("add_date")
            Me.columnadd_branch = MyBase.Columns("add_branch")
            Me.columnupdate_by = MyBase.Columns("update_by")
            Me.columnupdate_date = MyBase.Columns("update_date")
            Me.columnupdate_branch = MyBase.Columns("update_branch")
            Me.columnstatus_id = MyBase.Columns("status_id")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub
        
        ''' <summary>
        ''' Creates the 29 columns in the order that Addms_ProductRow and ItemArray rely on, then
        ''' applies the key constraint, nullability and length limits.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Columns map to XML elements, with no default value and no expression.
            Me.columnProduct_Index = New Global.System.Data.DataColumn("Product_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Index)
            Me.columnProduct_Id = New Global.System.Data.DataColumn("Product_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Id)
            Me.columnProduct_Name_th = New Global.System.Data.DataColumn("Product_Name_th", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Name_th)
            Me.columnProduct_Name_en = New Global.System.Data.DataColumn("Product_Name_en", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Name_en)
            Me.columnProductType_Index = New Global.System.Data.DataColumn("ProductType_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductType_Index)
            Me.columnStd_Package_Index = New Global.System.Data.DataColumn("Std_Package_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStd_Package_Index)
            Me.columnStd_Unit_Cost = New Global.System.Data.DataColumn("Std_Unit_Cost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStd_Unit_Cost)
            Me.columnDefault_Exp_Day = New Global.System.Data.DataColumn("Default_Exp_Day", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefault_Exp_Day)
            Me.columnFile1 = New Global.System.Data.DataColumn("File1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFile1)
            Me.columnFile2 = New Global.System.Data.DataColumn("File2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFile2)
            Me.columnFile3 = New Global.System.Data.DataColumn("File3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFile3)
            Me.columnStr1 = New Global.System.Data.DataColumn("Str1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr1)
            Me.columnStr2 = New Global.System.Data.DataColumn("Str2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr2)
            Me.columnStr3 = New Global.System.Data.DataColumn("Str3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr3)
            Me.columnStr4 = New Global.System.Data.DataColumn("Str4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr4)
            Me.columnStr5 = New Global.System.Data.DataColumn("Str5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr5)
            Me.columnFlo1 = New Global.System.Data.DataColumn("Flo1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlo1)
            Me.columnFlo2 = New Global.System.Data.DataColumn("Flo2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlo2)
            Me.columnFlo3 = New Global.System.Data.DataColumn("Flo3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlo3)
            Me.columnFlo4 = New Global.System.Data.DataColumn("Flo4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlo4)
            Me.columnFlo5 = New Global.System.Data.DataColumn("Flo5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlo5)
            Me.columnadd_by = New Global.System.Data.DataColumn("add_by", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadd_by)
            Me.columnadd_date = New Global.System.Data.DataColumn("add_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadd_date)
            Me.columnadd_branch = New Global.System.Data.DataColumn("add_branch", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadd_branch)
            Me.columnupdate_by = New Global.System.Data.DataColumn("update_by", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupdate_by)
            Me.columnupdate_date = New Global.System.Data.DataColumn("update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupdate_date)
            Me.columnupdate_branch = New Global.System.Data.DataColumn("update_branch", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupdate_branch)
            Me.columnstatus_id = New Global.System.Data.DataColumn("status_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus_id)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            ' The final true marks Constraint1 as the table's primary key, which is what makes
            ' Rows.Find and FindByProduct_Index work.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnProduct_Index}, true))
            ' Product_Index must be present and unique; the Unique flag repeats what the
            ' primary-key constraint already enforces.
            Me.columnProduct_Index.AllowDBNull = false
            Me.columnProduct_Index.Unique = true
            ' Product_Index accepts at most 13 characters; a longer value throws when assigned.
            Me.columnProduct_Index.MaxLength = 13
            ' Product_Id is the only other required column; every remaining column accepts DBNull.
            Me.columnProduct_Id.AllowDBNull = false
            Me.columnProduct_Id.MaxLength = 50
            ' String length limits below are enforced on assignment; Std_Unit_Cost, for instance,
            ' rejects more than 50 characters.
            Me.columnProduct_Name_th.MaxLength = 100
            Me.columnProduct_Name_en.MaxLength = 100
            Me.columnProductType_Index.MaxLength = 50
            Me.columnStd_Package_Index.MaxLength = 50
            Me.columnStd_Unit_Cost.MaxLength = 50
            Me.columnFile1.MaxLength = 100
            Me.columnFile2.MaxLength = 100
            Me.columnFile3.MaxLength = 100
            Me.columnStr1.MaxLength = 100
            Me.columnStr2.MaxLength = 100
            Me.columnStr3.MaxLength = 100
            ' Str4 and Str5 allow up to 2000 characters, far longer than the 100-character limit
            ' on Str1 through Str3.
            Me.columnStr4.MaxLength = 2000
            Me.columnStr5.MaxLength = 2000
            Me.columnadd_by.MaxLength = 50
            Me.columnupdate_by.MaxLength = 50
            Me.columnDescription.MaxLength = 100
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row with the table's schema; it joins the table only when
        ''' passed to Addms_ProductRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newms_ProductRow() As ms_ProductRow
            Return CType(Me.NewRow,ms_ProductRow)
        End Function
        
        ''' <summary>
        ''' Makes the base NewRow produce ms_ProductRow instead of a plain DataRow, which all casts
        ''' to ms_ProductRow in this class depend on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ms_ProductRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type this table holds, for row arrays created by the base
        ''' class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ms_ProductRow)
        End Function
        
        ''' <summary>
        ''' Base event first, then the typed event; the handler check avoids building event
        ''' arguments when nobody has subscribed to the typed event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' ms_ProductRowChangedEvent is the hidden delegate field the language creates for the
            ' ms_ProductRowChanged event.
            If (Not (Me.ms_ProductRowChangedEvent) Is Nothing) Then
                RaiseEvent ms_ProductRowChanged(Me, New ms_ProductRowChangeEvent(CType(e.Row,ms_ProductRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before a change is committed, so a handler can inspect the row and its pending
        ''' action before the change takes effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ms_ProductRowChangingEvent) Is Nothing) Then
                RaiseEvent ms_ProductRowChanging(Me, New ms_ProductRowChangeEvent(CType(e.Row,ms_ProductRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' After deletion the row's current values can no longer be read normally, so handlers
        ''' should not use the typed getters on it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ms_ProductRowDeletedEvent) Is Nothing) Then
                RaiseEvent ms_ProductRowDeleted(Me, New ms_ProductRowChangeEvent(CType(e.Row,ms_ProductRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before the row is marked deleted, while its values can still be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ms_ProductRowDeletingEvent) Is Nothing) Then
                RaiseEvent ms_ProductRowDeleting(Me, New ms_ProductRowChangeEvent(CType(e.Row,ms_ProductRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the table entirely instead of marking it Deleted, so
        ''' the removal is not tracked as a pending delete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removems_ProductRow(ByVal row As ms_ProductRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for the table class: it adds the whole DataSet schema to the set and
        ''' returns a type that accepts an inline schema followed by a diffgram.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsMasterProducts = New dsMasterProducts()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Zero or more elements from the XML Schema namespace, i.e. an optional inline schema,
            ' processed leniently.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Exactly one element in the diffgram namespace must follow, carrying the row data and
            ' its change state.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            ' Fixed attributes record the DataSet namespace and the typed table class name in the
            ' schema.
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ms_ProductDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ms_ProductRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning typed table, cached at construction so every accessor reaches the column
        ''' objects without a cast.
        ''' </summary>
        Private tablems_Product As ms_ProductDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablems_Product = CType(Me.Table,ms_ProductDataTable)
        End Sub
        
        ''' <summary>
        ''' Product_Index and Product_Id getters have no Try block, so a DBNull in these columns
        ''' surfaces as a plain InvalidCastException rather than a StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Index() As String
            Get
                Return CType(Me(Me.tablems_Product.Product_IndexColumn),String)
            End Get
            Set
                ' Changing the key of a row already in the table is checked against the unique
                ' constraint, so a value already used by another row throws.
                Me(Me.tablems_Product.Product_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Id() As String
            Get
                Return CType(Me(Me.tablems_Product.Product_IdColumn),String)
            End Get
            Set
                Me(Me.tablems_Product.Product_IdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable columns follow one pattern: the getter casts the cell and turns the
        ''' InvalidCastException raised by a DBNull cell into a StrongTypingException, so callers
        ''' should test IsProduct_Name_thNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Name_th() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Product_Name_thColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Name_th' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assignment checks the 100-character limit; use SetProduct_Name_thNull to store
                ' DBNull.
                Me(Me.tablems_Product.Product_Name_thColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Name_en() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Product_Name_enColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Name_en' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Product_Name_enColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductType_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.ProductType_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductType_Index' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.ProductType_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Std_Package_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Std_Package_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Std_Package_Index' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Std_Package_IndexColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the text as stored; a value such as "12.50" stays the string "12.50" because the
        ''' column is of type String.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Std_Unit_Cost() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Std_Unit_CostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Std_Unit_Cost' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Std_Unit_CostColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' An empty cell throws rather than returning 0, so check IsDefault_Exp_DayNull before
        ''' reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Default_Exp_Day() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Default_Exp_DayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Default_Exp_Day' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Default_Exp_DayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property File1() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.File1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'File1' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.File1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property File2() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.File2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'File2' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.File2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property File3() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.File3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'File3' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.File3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str1() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Str1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str1' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Str1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str2() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Str2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str2' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Str2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str3() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Str3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str3' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Str3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str4() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Str4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str4' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Str4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str5() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Str5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str5' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Str5Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading an unset Flo1 throws; there is no 0.0 fallback, so IsFlo1Null should be tested
        ''' first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo1() As Double
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Flo1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo1' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Flo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo2() As Double
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Flo2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo2' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Flo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo3() As Double
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Flo3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo3' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Flo3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo4() As Double
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Flo4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo4' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Flo4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo5() As Double
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.Flo5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo5' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.Flo5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property add_by() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.add_byColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'add_by' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.add_byColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Dates have the same DBNull rule: an unset add_date throws instead of returning a default
        ''' date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property add_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.add_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'add_date' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.add_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property add_branch() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.add_branchColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'add_branch' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.add_branchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property update_by() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.update_byColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'update_by' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.update_byColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property update_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.update_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'update_date' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.update_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property update_branch() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.update_branchColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'update_branch' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.update_branchColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull status_id throws on read; Isstatus_idNull tells the caller whether a value
        ''' exists.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property status_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.status_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'status_id' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.status_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tablems_Product.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'ms_Product' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablems_Product.DescriptionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Is...Null and Set...Null pairs exist only for nullable columns; Product_Index and
        ''' Product_Id have none because those columns reject DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct_Name_thNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.Product_Name_thColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull rather than Nothing; afterwards IsProduct_Name_thNull returns True and the
        ''' getter throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct_Name_thNull()
            Me(Me.tablems_Product.Product_Name_thColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct_Name_enNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.Product_Name_enColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct_Name_enNull()
            Me(Me.tablems_Product.Product_Name_enColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductType_IndexNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.ProductType_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductType_IndexNull()
            Me(Me.tablems_Product.ProductType_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStd_Package_IndexNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.Std_Package_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStd_Package_IndexNull()
            Me(Me.tablems_Product.Std_Package_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStd_Unit_CostNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.Std_Unit_CostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStd_Unit_CostNull()
            Me(Me.tablems_Product.Std_Unit_CostColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Integer columns cannot hold Nothing as "no value"; this test is the only way to tell an
        ''' empty cell from one that holds a number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefault_Exp_DayNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.Default_Exp_DayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefault_Exp_DayNull()
            ' Clears the cell to DBNull, which the Integer property cannot express.
            Me(Me.tablems_Product.Default_Exp_DayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFile1Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.File1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFile1Null()
            Me(Me.tablems_Product.File1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFile2Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.File2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFile2Null()
            Me(Me.tablems_Product.File2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFile3Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.File3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFile3Null()
            Me(Me.tablems_Product.File3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr1Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.Str1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr1Null()
            Me(Me.tablems_Product.Str1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr2Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.Str2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr2Null()
            Me(Me.tablems_Product.Str2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr3Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.Str3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr3Null()
            Me(Me.tablems_Product.Str3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr4Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.Str4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr4Null()
            Me(Me.tablems_Product.Str4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr5Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.Str5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr5Null()
            Me(Me.tablems_Product.Str5Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Same test-before-read rule for the Double columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlo1Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.Flo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlo1Null()
            Me(Me.tablems_Product.Flo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlo2Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.Flo2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlo2Null()
            Me(Me.tablems_Product.Flo2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlo3Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.Flo3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlo3Null()
            Me(Me.tablems_Product.Flo3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlo4Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.Flo4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlo4Null()
            Me(Me.tablems_Product.Flo4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlo5Null() As Boolean
            Return Me.IsNull(Me.tablems_Product.Flo5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlo5Null()
            Me(Me.tablems_Product.Flo5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadd_byNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.add_byColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadd_byNull()
            Me(Me.tablems_Product.add_byColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Distinguishes a missing add_date from any actual date value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadd_dateNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.add_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadd_dateNull()
            Me(Me.tablems_Product.add_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isadd_branchNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.add_branchColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setadd_branchNull()
            Me(Me.tablems_Product.add_branchColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isupdate_byNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.update_byColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setupdate_byNull()
            Me(Me.tablems_Product.update_byColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isupdate_dateNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.update_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setupdate_dateNull()
            Me(Me.tablems_Product.update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isupdate_branchNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.update_branchColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setupdate_branchNull()
            Me(Me.tablems_Product.update_branchColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Distinguishes a missing status_id from any stored integer, including 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstatus_idNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.status_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstatus_idNull()
            Me(Me.tablems_Product.status_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablems_Product.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            ' Description may be cleared this way since the column allows DBNull.
            Me(Me.tablems_Product.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ms_ProductRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row is passed as a reference to the live row object in the table.
        ''' </summary>
        Private eventRow As ms_ProductRow
        
        ''' <summary>
        ''' Holds the action taken on the row, such as Add, Change or Delete, as reported by the
        ''' base event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Instances are created by the table's On... overrides only when a typed handler is
        ''' attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ms_ProductRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Already typed, so handlers need no cast to reach the column properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ms_ProductRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Lets one handler tell an add from a change or delete in a shared event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
