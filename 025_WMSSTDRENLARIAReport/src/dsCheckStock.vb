'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsCheckStock"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsCheckStock
    Inherits Global.System.Data.DataSet
    
    Private tableVIEW_ACTION_For_ADJUST As VIEW_ACTION_For_ADJUSTDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        ' One handler serves both collections; whenever a table or relation is removed it calls
        ' InitVars, so the cached typed field is re-read and becomes Nothing once its table is
        ' gone.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' In the binary format the typed table rebuilds its own columns in its serialization
        ' constructor, so InitVars(false) only rebinds the dataset field and skips re-resolving
        ' columns.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema text travels under the "XmlSchema" entry and is read in both serialization
        ' modes.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' IncludeSchema reads the schema into a scratch DataSet, wraps its table in the typed
        ' class and merges the result in; any other mode reads the schema straight into this
        ' instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' When the schema has no table by this name, nothing is added and the typed property
            ' later returns Nothing.
            If (Not (ds.Tables("VIEW_ACTION_For_ADJUST")) Is Nothing) Then
                ' The wrapping constructor copies only table-level settings; the columns arrive
                ' through the Merge below.
                MyBase.Tables.Add(New VIEW_ACTION_For_ADJUSTDataTable(ds.Tables("VIEW_ACTION_For_ADJUST")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add creates on the typed table every column it lacks,
            ' and preserveChanges False lets incoming values win.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Runs after the merge so the cached column fields point at the columns that now
            ' exist.
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after the schema is in place, so values have columns to land in.
        Me.GetSerializationData(info, context)
        ' Hooked last, so table additions during reconstruction don't run the handler.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VIEW_ACTION_For_ADJUST() As VIEW_ACTION_For_ADJUSTDataTable
        Get
            ' Returns the cached field, which is Nothing whenever the dataset no longer holds a
            ' table named VIEW_ACTION_For_ADJUST.
            Return Me.tableVIEW_ACTION_For_ADJUST
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' Backed by a field whose default is IncludeSchema; the deserialization paths and
            ' ReadXmlSerializable check the mode to decide whether the schema is rebuilt from a
            ' scratch DataSet.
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
            ' Hides the base property only to mark it Hidden for designer serialization; the
            ' collection returned is the same one.
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Same purpose as Tables: the base collection, hidden from designer serialization.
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
        ' The base Clone yields a dsCheckStock carrying this schema; InitVars then binds the
        ' clone's typed field and columns to the clone's own table instead of leaving them unset.
        Dim cln As dsCheckStock = CType(MyBase.Clone,dsCheckStock)
        cln.InitVars
        ' Copied explicitly so the clone serializes its schema the same way this instance does.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False keeps the designer from persisting the table collection as code.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Same as ShouldSerializeTables, for relations.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Mirrors the deserialization constructor for XML input: IncludeSchema resets this
        ' instance and rebuilds through a scratch DataSet, otherwise the XML is read directly.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the existing table first, so adding the wrapped table below can't
            ' collide with a table of the same name.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("VIEW_ACTION_For_ADJUST")) Is Nothing) Then
                ' The wrapped table copies table settings only; Merge supplies its columns and
                ' rows.
                MyBase.Tables.Add(New VIEW_ACTION_For_ADJUSTDataTable(ds.Tables("VIEW_ACTION_For_ADJUST")))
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
            ' ReadXml may add or replace tables, so the typed fields are bound again afterwards.
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' Writes this dataset's schema into memory and parses it back as an XmlSchema object.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream; without it the reader would start at the end of the written schema
        ' and read nothing.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        ' Shorthand that also rebinds the table's column fields.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Indexing Tables by a name it doesn't contain yields Nothing, so the field is cleared
        ' rather than an error raised when the table is gone.
        Me.tableVIEW_ACTION_For_ADJUST = CType(MyBase.Tables("VIEW_ACTION_For_ADJUST"),VIEW_ACTION_For_ADJUSTDataTable)
        ' Column binding is skipped when the caller knows the table has already bound its own
        ' columns, as on the binary deserialization path.
        If (initTable = true) Then
            If (Not (Me.tableVIEW_ACTION_For_ADJUST) Is Nothing) Then
                Me.tableVIEW_ACTION_For_ADJUST.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        ' Fixed identity of the dataset; DataSetName and Namespace determine the root element and
        ' target namespace of the XML and schema this instance writes.
        Me.DataSetName = "dsCheckStock"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsCheckStock.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The field is set before the table is added, so the typed property is valid as soon as
        ' InitClass returns.
        Me.tableVIEW_ACTION_For_ADJUST = New VIEW_ACTION_For_ADJUSTDataTable()
        MyBase.Tables.Add(Me.tableVIEW_ACTION_For_ADJUST)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVIEW_ACTION_For_ADJUST() As Boolean
        ' Keeps the designer from persisting the table property as code, matching
        ' ShouldSerializeTables.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals matter: additions made by this class set the field directly, while a
        ' removal has to clear it through InitVars.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' Schema provider for XML serialization: returns a complex type holding one wildcard
        ' element in the dataset namespace and makes sure the full dataset schema is in the
        ' supplied schema set.
        Dim ds As dsCheckStock = New dsCheckStock()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' A throwaway instance exists only to produce the schema and namespace; the data it holds
        ' plays no part.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A schema for this namespace may already be in the set; it is skipped only when one is
        ' byte-for-byte identical to this dataset's schema.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' The second stream is truncated and reused for each candidate schema in the
                    ' namespace.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Lengths are compared before any byte, so schemas of different sizes are
                    ' rejected cheaply.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Stops at the end of s1 or at the first unequal byte; ReadByte advances
                        ' both streams before the comparison, so with two 100-byte schemas
                        ' differing at byte 40, s1 stops at position 40, never reaches 100, and
                        ' the schema is not treated as identical.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 means every byte matched, so the existing schema
                        ' is kept and nothing is added.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both streams on the early Return as well as after the
                ' loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Added only when no identical schema for the namespace was found.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events; the argument carries the row already cast to
    ''' the typed row class.
    ''' </summary>
    Public Delegate Sub VIEW_ACTION_For_ADJUSTRowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_ACTION_For_ADJUSTRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class VIEW_ACTION_For_ADJUSTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column references, first assigned by InitClass and bound again by InitVars after
        ''' cloning or deserialization; the typed row properties read and write through them.
        ''' </summary>
        Private columnAdjustItemLocation_Index As Global.System.Data.DataColumn
        
        Private columnSku_Id As Global.System.Data.DataColumn
        
        Private columnProduct_Name_th As Global.System.Data.DataColumn
        
        Private columnQty_1st_Count As Global.System.Data.DataColumn
        
        Private columnQty_Bal As Global.System.Data.DataColumn
        
        Private columnQTY_Diff As Global.System.Data.DataColumn
        
        Private columnAdjust_Qty As Global.System.Data.DataColumn
        
        Private columnLocation_Alias As Global.System.Data.DataColumn
        
        Private columnAdjust_Index As Global.System.Data.DataColumn
        
        Private columnAdjust_No As Global.System.Data.DataColumn
        
        Private columnAdjust_Date As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VIEW_ACTION_For_ADJUST"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are set only where the source table differs
            ' from its DataSet, so otherwise the typed table keeps inheriting them from whichever
            ' dataset holds it.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names.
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
            ' The base restores columns and rows from serialization data, and InitVars then binds
            ' the typed column fields to them.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Column accessors such as this one expose the cached DataColumn objects, for use in
        ''' expressions, sorts or with DataRow indexers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdjustItemLocation_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjustItemLocation_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_Name_thColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Name_th
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_1st_CountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_1st_Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_BalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_Bal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QTY_DiffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQTY_Diff
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adjust_QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Qty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Location_AliasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Alias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adjust_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adjust_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adjust_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, including rows marked deleted but not yet accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_ACTION_For_ADJUSTRow
            Get
                ' The cast succeeds because NewRowFromBuilder makes every row a typed row; an
                ' index outside 0 to Count minus 1 fails in Rows.
                Return CType(Me.Rows(index),VIEW_ACTION_For_ADJUSTRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four events are raised by the OnRow overrides below, each after its base handler has
        ''' run.
        ''' </summary>
        Public Event VIEW_ACTION_For_ADJUSTRowChanging As VIEW_ACTION_For_ADJUSTRowChangeEventHandler
        
        Public Event VIEW_ACTION_For_ADJUSTRowChanged As VIEW_ACTION_For_ADJUSTRowChangeEventHandler
        
        Public Event VIEW_ACTION_For_ADJUSTRowDeleting As VIEW_ACTION_For_ADJUSTRowChangeEventHandler
        
        Public Event VIEW_ACTION_For_ADJUSTRowDeleted As VIEW_ACTION_For_ADJUSTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVIEW_ACTION_For_ADJUSTRow(ByVal row As VIEW_ACTION_For_ADJUSTRow)
            ' Adds a row obtained from NewVIEW_ACTION_For_ADJUSTRow; a duplicate or missing
            ' AdjustItemLocation_Index is rejected by the primary key.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVIEW_ACTION_For_ADJUSTRow( _
                    ByVal AdjustItemLocation_Index As String,  _
                    ByVal Sku_Id As String,  _
                    ByVal Product_Name_th As String,  _
                    ByVal Qty_1st_Count As Double,  _
                    ByVal Qty_Bal As Double,  _
                    ByVal QTY_Diff As Double,  _
                    ByVal Adjust_Qty As Double,  _
                    ByVal Location_Alias As String,  _
                    ByVal Adjust_Index As String,  _
                    ByVal Adjust_No As String,  _
                    ByVal Adjust_Date As String) As VIEW_ACTION_For_ADJUSTRow
            ' Builds a detached typed row and fills it positionally; the array order must match
            ' the column order created in InitClass.
            Dim rowVIEW_ACTION_For_ADJUSTRow As VIEW_ACTION_For_ADJUSTRow = CType(Me.NewRow,VIEW_ACTION_For_ADJUSTRow)
            Dim columnValuesArray() As Object = New Object() {AdjustItemLocation_Index, Sku_Id, Product_Name_th, Qty_1st_Count, Qty_Bal, QTY_Diff, Adjust_Qty, Location_Alias, Adjust_Index, Adjust_No, Adjust_Date}
            ' QTY_Diff is read-only, but the row is not yet in the table, so ItemArray can still
            ' fill it here.
            rowVIEW_ACTION_For_ADJUSTRow.ItemArray = columnValuesArray
            ' For example, adding a second row with key "A1" when one already exists raises a
            ' ConstraintException, and the new row is not kept.
            Me.Rows.Add(rowVIEW_ACTION_For_ADJUSTRow)
            Return rowVIEW_ACTION_For_ADJUSTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByAdjustItemLocation_Index(ByVal AdjustItemLocation_Index As String) As VIEW_ACTION_For_ADJUSTRow
            ' Looks the row up through the primary key declared in InitClass; a key with no match
            ' returns Nothing.
            Return CType(Me.Rows.Find(New Object() {AdjustItemLocation_Index}),VIEW_ACTION_For_ADJUSTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Lets For Each run directly over the table; items come out as Object and need a cast
            ' to the typed row.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base clone is made through CreateInstance, so it is already typed; InitVars
            ' binds its column fields to the cloned columns.
            Dim cln As VIEW_ACTION_For_ADJUSTDataTable = CType(MyBase.Clone,VIEW_ACTION_For_ADJUSTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets base operations such as Clone produce this typed table instead of a plain
            ' DataTable.
            Return New VIEW_ACTION_For_ADJUSTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Looks columns up by name, so a column absent from the current schema leaves its
            ' field Nothing.
            Me.columnAdjustItemLocation_Index = MyBase.Columns("AdjustItemLocation_Index")
            Me.columnSku_Id = MyBase.Columns("Sku_Id")
            Me.columnProduct_Name_th = MyBase.Columns("Product_Name_th")
            Me.columnQty_1st_Count = MyBase.Columns("Qty_1st_Count")
            Me.columnQty_Bal = MyBase.Columns("Qty_Bal")
            Me.columnQTY_Diff = MyBase.Columns("QTY_Diff")
            Me.columnAdjust_Qty = MyBase.Columns("Adjust_Qty")
            Me.columnLocation_Alias = MyBase.Columns("Location_Alias")
            Me.columnAdjust_Index = MyBase.Columns("Adjust_Index")
            Me.columnAdjust_No = MyBase.Columns("Adjust_No")
            Me.columnAdjust_Date = MyBase.Columns("Adjust_Date")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Columns are added in this order, which fixes the ItemArray order used by the
            ' value-based Add method.
            Me.columnAdjustItemLocation_Index = New Global.System.Data.DataColumn("AdjustItemLocation_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustItemLocation_Index)
            Me.columnSku_Id = New Global.System.Data.DataColumn("Sku_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Id)
            Me.columnProduct_Name_th = New Global.System.Data.DataColumn("Product_Name_th", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Name_th)
            Me.columnQty_1st_Count = New Global.System.Data.DataColumn("Qty_1st_Count", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_1st_Count)
            Me.columnQty_Bal = New Global.System.Data.DataColumn("Qty_Bal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_Bal)
            Me.columnQTY_Diff = New Global.System.Data.DataColumn("QTY_Diff", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQTY_Diff)
            Me.columnAdjust_Qty = New Global.System.Data.DataColumn("Adjust_Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Qty)
            Me.columnLocation_Alias = New Global.System.Data.DataColumn("Location_Alias", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Alias)
            Me.columnAdjust_Index = New Global.System.Data.DataColumn("Adjust_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Index)
            Me.columnAdjust_No = New Global.System.Data.DataColumn("Adjust_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_No)
            Me.columnAdjust_Date = New Global.System.Data.DataColumn("Adjust_Date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Date)
            ' The True argument makes this unique constraint the table's primary key, which Find
            ' relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAdjustItemLocation_Index}, true))
            Me.columnAdjustItemLocation_Index.AllowDBNull = false
            Me.columnAdjustItemLocation_Index.Unique = true
            ' String values longer than 13 characters are rejected when assigned; other string
            ' columns are limited to 50 or 255 characters, except Adjust_Date, which has no limit
            ' set.
            Me.columnAdjustItemLocation_Index.MaxLength = 13
            Me.columnSku_Id.MaxLength = 50
            Me.columnProduct_Name_th.MaxLength = 255
            ' Once a row belongs to the table, assigning a new QTY_Diff value raises an error; the
            ' value can only be set while the row is still detached.
            Me.columnQTY_Diff.ReadOnly = true
            Me.columnLocation_Alias.MaxLength = 50
            ' Adjust_Index must hold a value; unlike the key column it need not be unique.
            Me.columnAdjust_Index.AllowDBNull = false
            Me.columnAdjust_Index.MaxLength = 13
            Me.columnAdjust_No.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVIEW_ACTION_For_ADJUSTRow() As VIEW_ACTION_For_ADJUSTRow
            ' Returns a detached row; it joins the table only after
            ' AddVIEW_ACTION_For_ADJUSTRow(row) is called.
            Return CType(Me.NewRow,VIEW_ACTION_For_ADJUSTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Called by the base NewRow, which is why every row in this table is a
            ' VIEW_ACTION_For_ADJUSTRow.
            Return New VIEW_ACTION_For_ADJUSTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row class this table holds.
            Return GetType(VIEW_ACTION_For_ADJUSTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, then the typed event receives the same row and action.
            MyBase.OnRowChanged(e)
            RaiseEvent VIEW_ACTION_For_ADJUSTRowChanged(Me, New VIEW_ACTION_For_ADJUSTRowChangeEvent(CType(e.Row,VIEW_ACTION_For_ADJUSTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the change is committed, with the row cast to the typed class.
            MyBase.OnRowChanging(e)
            RaiseEvent VIEW_ACTION_For_ADJUSTRowChanging(Me, New VIEW_ACTION_For_ADJUSTRowChangeEvent(CType(e.Row,VIEW_ACTION_For_ADJUSTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after deletion; the row is then marked deleted, so reading its current values
            ' fails.
            MyBase.OnRowDeleted(e)
            RaiseEvent VIEW_ACTION_For_ADJUSTRowDeleted(Me, New VIEW_ACTION_For_ADJUSTRowChangeEvent(CType(e.Row,VIEW_ACTION_For_ADJUSTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised while the row's values can still be read.
            MyBase.OnRowDeleting(e)
            RaiseEvent VIEW_ACTION_For_ADJUSTRowDeleting(Me, New VIEW_ACTION_For_ADJUSTRowChangeEvent(CType(e.Row,VIEW_ACTION_For_ADJUSTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVIEW_ACTION_For_ADJUSTRow(ByVal row As VIEW_ACTION_For_ADJUSTRow)
            ' Removes the row from the collection outright instead of marking it deleted, so no
            ' pending deletion remains for a later update.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Schema provider for the table on its own: a lax wildcard for any number of XML
            ' Schema elements, then one required diffgram element, with two fixed attributes
            ' naming the dataset namespace and the table type.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsCheckStock = New dsCheckStock()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaParticle expresses an unbounded maxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Exactly one element from the diffgram namespace is required after the schema
            ' elements.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "VIEW_ACTION_For_ADJUSTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The full dataset schema is added to the set under the same identical-bytes check
            ' used by GetTypedDataSetSchema.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Stops at the first unequal byte; only a full pass to the end of s1
                            ' counts as a match.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is absent or no byte-identical schema exists.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_ACTION_For_ADJUSTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Captured once from the owning table at construction, so each property goes straight to
        ''' the cached column objects.
        ''' </summary>
        Private tableVIEW_ACTION_For_ADJUST As VIEW_ACTION_For_ADJUSTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is already the typed table, because rows are only created through its
            ' NewRowFromBuilder.
            Me.tableVIEW_ACTION_For_ADJUST = CType(Me.Table,VIEW_ACTION_For_ADJUSTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustItemLocation_Index() As String
            Get
                ' No DBNull check here, because the column is declared non-null.
                Return CType(Me(Me.tableVIEW_ACTION_For_ADJUST.AdjustItemLocation_IndexColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_ACTION_For_ADJUST.AdjustItemLocation_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Id() As String
            Get
                ' A DBNull value fails the String cast; the InvalidCastException is rethrown as a
                ' StrongTypingException naming the column, so callers should test IsSku_IdNull
                ' first.
                Try 
                    Return CType(Me(Me.tableVIEW_ACTION_For_ADJUST.Sku_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Id' in table 'VIEW_ACTION_For_ADJUST' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_ACTION_For_ADJUST.Sku_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Name_th() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_ACTION_For_ADJUST.Product_Name_thColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Name_th' in table 'VIEW_ACTION_For_ADJUST' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_ACTION_For_ADJUST.Product_Name_thColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_1st_Count() As Double
            Get
                Try 
                    ' The same DBNull rule applies to the Double columns: call IsQty_1st_CountNull
                    ' before reading, since the value has no null form of Double.
                    Return CType(Me(Me.tableVIEW_ACTION_For_ADJUST.Qty_1st_CountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_1st_Count' in table 'VIEW_ACTION_For_ADJUST' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_ACTION_For_ADJUST.Qty_1st_CountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_Bal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_ACTION_For_ADJUST.Qty_BalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Bal' in table 'VIEW_ACTION_For_ADJUST' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_ACTION_For_ADJUST.Qty_BalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QTY_Diff() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_ACTION_For_ADJUST.QTY_DiffColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QTY_Diff' in table 'VIEW_ACTION_For_ADJUST' is DBNull.", e)
                End Try
            End Get
            Set
                ' The column is read-only, so this assignment only succeeds while the row is
                ' detached.
                Me(Me.tableVIEW_ACTION_For_ADJUST.QTY_DiffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adjust_Qty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_ACTION_For_ADJUST.Adjust_QtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Qty' in table 'VIEW_ACTION_For_ADJUST' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_ACTION_For_ADJUST.Adjust_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Alias() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_ACTION_For_ADJUST.Location_AliasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location_Alias' in table 'VIEW_ACTION_For_ADJUST' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_ACTION_For_ADJUST.Location_AliasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adjust_Index() As String
            Get
                ' Like the key column, Adjust_Index is non-null, so its getter has no DBNull
                ' wrapper.
                Return CType(Me(Me.tableVIEW_ACTION_For_ADJUST.Adjust_IndexColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_ACTION_For_ADJUST.Adjust_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adjust_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_ACTION_For_ADJUST.Adjust_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_No' in table 'VIEW_ACTION_For_ADJUST' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_ACTION_For_ADJUST.Adjust_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adjust_Date() As String
            Get
                Try 
                    ' Adjust_Date is held as text, so no date parsing or validation happens here.
                    Return CType(Me(Me.tableVIEW_ACTION_For_ADJUST.Adjust_DateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Date' in table 'VIEW_ACTION_For_ADJUST' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_ACTION_For_ADJUST.Adjust_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_IdNull() As Boolean
            ' IsNull and SetNull pairs exist only for nullable columns; the two non-null columns,
            ' AdjustItemLocation_Index and Adjust_Index, have none.
            Return Me.IsNull(Me.tableVIEW_ACTION_For_ADJUST.Sku_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_IdNull()
            ' Storing DBNull marks the value as missing; the matching getter then throws until a
            ' real value is set.
            Me(Me.tableVIEW_ACTION_For_ADJUST.Sku_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct_Name_thNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_ACTION_For_ADJUST.Product_Name_thColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct_Name_thNull()
            Me(Me.tableVIEW_ACTION_For_ADJUST.Product_Name_thColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_1st_CountNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_ACTION_For_ADJUST.Qty_1st_CountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_1st_CountNull()
            Me(Me.tableVIEW_ACTION_For_ADJUST.Qty_1st_CountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_BalNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_ACTION_For_ADJUST.Qty_BalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_BalNull()
            Me(Me.tableVIEW_ACTION_For_ADJUST.Qty_BalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQTY_DiffNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_ACTION_For_ADJUST.QTY_DiffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQTY_DiffNull()
            ' The read-only rule also applies here: once the row is in the table, clearing
            ' QTY_Diff fails just as setting it does.
            Me(Me.tableVIEW_ACTION_For_ADJUST.QTY_DiffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjust_QtyNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_ACTION_For_ADJUST.Adjust_QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjust_QtyNull()
            Me(Me.tableVIEW_ACTION_For_ADJUST.Adjust_QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocation_AliasNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_ACTION_For_ADJUST.Location_AliasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocation_AliasNull()
            Me(Me.tableVIEW_ACTION_For_ADJUST.Location_AliasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjust_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_ACTION_For_ADJUST.Adjust_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjust_NoNull()
            Me(Me.tableVIEW_ACTION_For_ADJUST.Adjust_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjust_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_ACTION_For_ADJUST.Adjust_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjust_DateNull()
            Me(Me.tableVIEW_ACTION_For_ADJUST.Adjust_DateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_ACTION_For_ADJUSTRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row that triggered the event, already cast to the typed row class.
        ''' </summary>
        Private eventRow As VIEW_ACTION_For_ADJUSTRow
        
        ''' <summary>
        ''' Which change happened, such as Add, Change or Delete, as reported by the base row event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VIEW_ACTION_For_ADJUSTRow, ByVal action As Global.System.Data.DataRowAction)
            ' Both values are fixed at construction; the class exposes them read-only.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As VIEW_ACTION_For_ADJUSTRow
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
