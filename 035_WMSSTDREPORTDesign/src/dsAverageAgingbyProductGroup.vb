' Holds the rows of one report view in memory: a DataSet subclass that owns a single table with a
' text Product_Type column and Double Mean, Median and Mode columns, plus typed row and
' event-argument classes. The constructors and InitClass create and register the table. InitVars
' re-binds the cached table field, and the table's own column fields, whenever the table set is
' rebuilt by deserialization, XML reading, cloning or a removal from Tables. Rows are reached
' through the table's default Item property and read or written through the row's typed
' properties, which find their columns through the table's cached fields. The table's row events
' are raised again as typed events that carry the typed row and its DataRowAction, and both schema
' functions add the DataSet's XML schema to a schema set unless a byte-identical one is already
' there.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("dsAverageAgingbyProductGroup"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Public Class dsAverageAgingbyProductGroup
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Cached reference to the one table, returned by the table property. InitVars must point it at
    ''' the current member of Tables after any rebuild, or that property would return a detached
    ''' table or Nothing.
    ''' </summary>
    Private tableVIEW_RPT_SHARP_AverageAgingbyProductGroup As VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable

    ''' <summary>
    ''' Backing value for SchemaSerializationMode. IncludeSchema means the schema travels with
    ''' serialized data, and Clone copies this value to the new instance.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket InitClass, so the table and its columns are set up as one
        ' initialization batch.
        Me.BeginInit()
        Me.InitClass()
        ' The handler is hooked only after InitClass has added the table, so from here on only
        ' later removals of tables or relations make SchemaChanged refresh the cached field.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing False means the base does not build the schema itself; the branches below do
        ' that from the serialized data.
        MyBase.New(info, context, False)
        ' For binary data the constructor returns early. It only re-binds the cached table field
        ' with InitVars(False), which leaves the table's column fields as they are, and hooks
        ' SchemaChanged.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The XML path needs the schema text stored under the key XmlSchema, and GetValue throws
        ' if that entry is absent.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The schema is first read into a plain DataSet, so the table can be rebuilt as the
            ' typed table class rather than a plain DataTable.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' The typed table is added only if the schema names it; otherwise the cached field
            ' stays Nothing after InitVars.
            If (Not (ds.Tables("VIEW_RPT_SHARP_AverageAgingbyProductGroup")) Is Nothing) Then
                ' This constructor copies only the name and settings of the schema table; its
                ' columns arrive in the Merge below.
                MyBase.Tables.Add(New VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable(ds.Tables("VIEW_RPT_SHARP_AverageAgingbyProductGroup")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add fills in the columns the typed table lacks,
            ' taking them from the schema-only DataSet, with preserveChanges False.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' Merge changed the table's columns, so InitVars re-binds both the table field and the
            ' table's column fields.
            Me.InitVars()
        Else
            ' With any other mode, the schema text is read directly into this instance.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Data is loaded only after the schema is in place, so the rows land in existing columns.
        Me.GetSerializationData(info, context)
        ' Handlers are hooked last, once the tables are already built, so only later removals
        ' trigger SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property VIEW_RPT_SHARP_AverageAgingbyProductGroup() As VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable
        Get
            ' Returns Nothing if the table was removed from Tables or was not named in a
            ' deserialized schema.
            Return Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base collection only to hide it from designer serialization; it returns the base
    ''' collection unchanged, as Relations below does.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    ''' <summary>
    ''' Override that the base may call to rebuild the fixed schema. It repeats the constructor's
    ''' setup but does not hook SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' InitVars then binds the copy's fields to the copy's own tables rather than to this
        ' instance's.
        Dim cln As dsAverageAgingbyProductGroup = CType(MyBase.Clone, dsAverageAgingbyProductGroup)
        cln.InitVars()
        ' The mode is kept in this class's own field, so it is copied across explicitly.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    ''' <summary>
    ''' Returning False keeps designer serialization from writing Tables, since InitClass rebuilds
    ''' the fixed schema; the Relations override below does the same.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' The branch is chosen by the serialization mode found in the incoming XML.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the existing tables first, so the incoming schema replaces the fixed
            ' one instead of clashing with it.
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Schema and data are read into a plain DataSet and then copied across, the same way
            ' the deserializing constructor does it.
            ds.ReadXml(reader)
            If (Not (ds.Tables("VIEW_RPT_SHARP_AverageAgingbyProductGroup")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable(ds.Tables("VIEW_RPT_SHARP_AverageAgingbyProductGroup")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' Otherwise the XML is read into the existing fixed schema, and InitVars re-binds the
            ' fields afterwards.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is written to a memory stream and read back as an XmlSchema object. Setting
        ' Position to 0 is needed, or the reader would start at the end of the stream and find
        ' nothing.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' CType gives Nothing when no table of that name exists. It throws InvalidCastException if
        ' the table under that name is a plain DataTable rather than the typed class.
        Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup = CType(MyBase.Tables("VIEW_RPT_SHARP_AverageAgingbyProductGroup"), VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable)
        ' Passing False skips the column re-bind; the binary deserialization path does this.
        If (initTable = True) Then
            If (Not (Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup) Is Nothing) Then
                Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        ' Fixed identity and settings. The Namespace set here is also what both schema functions
        ' use for their wildcard and fixed attribute.
        Me.DataSetName = "dsAverageAgingbyProductGroup"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsAverageAgingbyProductGroup.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table is created with its four columns and added once. Adding a second table with
        ' the same name to Tables would throw.
        Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup = New VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable()
        MyBase.Tables.Add(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeVIEW_RPT_SHARP_AverageAgingbyProductGroup() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals refresh the cache, because a removed table must stop being returned.
        ' Additions made by this class's own code are followed by explicit InitVars calls.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A fresh instance supplies the namespace and the schema that are compared and added
        ' below.
        Dim ds As dsAverageAgingbyProductGroup = New dsAverageAgingbyProductGroup()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' The returned type is a sequence holding one wildcard element in this DataSet's
        ' namespace; the real structure lives in the schema added to xs.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' When xs already holds schemas for that namespace, each one is written out and compared
        ' byte by byte with this schema. For example, a 1,200-byte schema against a 1,180-byte one
        ' is skipped at once, while two 1,200-byte schemas are compared byte by byte.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties s2, so each candidate is written from the start and its
                    ' length is measured on its own.
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        ' Reading s1 to its end counts as a match, so the function returns without
                        ' adding a second copy of the schema.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' The Finally block closes both streams on every exit, including the early Return
                ' inside the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when the namespace was new or no stored schema matched.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' Handler signature shared by the table's four typed row events.
    ''' </summary>
    Public Delegate Sub VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Column fields are cached so row properties avoid a lookup by name. InitVars must
        ''' re-point them after anything that replaces the columns.
        ''' </summary>
        Private columnProduct_Type As Global.System.Data.DataColumn

        Private columnMean As Global.System.Data.DataColumn

        Private columnMedian As Global.System.Data.DataColumn

        Private columnMode As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' TableName is set before InitClass. The DataSet finds the table by this name in
            ' InitVars, so renaming the table breaks that binding.
            Me.TableName = "VIEW_RPT_SHARP_AverageAgingbyProductGroup"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' There is no InitClass call here, so the table starts with no columns. Its column
            ' fields stay Nothing until columns are merged in and InitVars runs.
            MyBase.New()
            Me.TableName = table.TableName
            ' The source table must belong to a DataSet, since its settings are compared with the
            ' DataSet's. Each setting is copied only when it differs, so a matching value is left
            ' to the DataSet this table joins.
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores columns and rows from the serialized data, and InitVars then binds
            ' the column fields to them.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Product_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Type
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MeanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMean
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MedianColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedian
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows that are marked Deleted but not yet accepted.
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_RPT_SHARP_AverageAgingbyProductGroupRow
            Get
                ' The index is zero-based, and an index out of range throws from Rows.
                Return CType(Me.Rows(index), VIEW_RPT_SHARP_AverageAgingbyProductGroupRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed events raised by the OnRow overrides below, after the base's own events have run.
        ''' </summary>
        Public Event VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChanging As VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangeEventHandler

        Public Event VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChanged As VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangeEventHandler

        Public Event VIEW_RPT_SHARP_AverageAgingbyProductGroupRowDeleting As VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangeEventHandler

        Public Event VIEW_RPT_SHARP_AverageAgingbyProductGroupRowDeleted As VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddVIEW_RPT_SHARP_AverageAgingbyProductGroupRow(ByVal row As VIEW_RPT_SHARP_AverageAgingbyProductGroupRow)
            ' The row must come from this table's NewRow or its typed New method. A row from
            ' another table, or one already added, makes Rows.Add throw.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddVIEW_RPT_SHARP_AverageAgingbyProductGroupRow(ByVal Product_Type As String, ByVal Mean As Double, ByVal Median As Double, ByVal Mode As Double) As VIEW_RPT_SHARP_AverageAgingbyProductGroupRow
            Dim rowVIEW_RPT_SHARP_AverageAgingbyProductGroupRow As VIEW_RPT_SHARP_AverageAgingbyProductGroupRow = CType(Me.NewRow, VIEW_RPT_SHARP_AverageAgingbyProductGroupRow)
            ' Values go in column order Product_Type, Mean, Median, Mode, matching InitClass; for
            ' example ("A", 12.5, 10, 7) fills the four cells in that order. Because the numbers
            ' are Double parameters, this overload cannot store DBNull; use the Set...Null methods
            ' afterwards.
            Dim columnValuesArray() As Object = New Object() {Product_Type, Mean, Median, Mode}
            rowVIEW_RPT_SHARP_AverageAgingbyProductGroupRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVIEW_RPT_SHARP_AverageAgingbyProductGroupRow)
            Return rowVIEW_RPT_SHARP_AverageAgingbyProductGroupRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates Rows, so items come back as Object and must be cast to the typed row.
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' Base Clone copies the structure without the rows into an instance made by
            ' CreateInstance, and InitVars then binds the copy's own columns.
            Dim cln As VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable = CType(MyBase.Clone, VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Makes Clone and other base operations that create tables produce this typed class
            ' rather than a plain DataTable.
            Return New VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' Each lookup yields Nothing if that column name is missing, and the matching row
            ' property would then throw.
            Me.columnProduct_Type = MyBase.Columns("Product_Type")
            Me.columnMean = MyBase.Columns("Mean")
            Me.columnMedian = MyBase.Columns("Median")
            Me.columnMode = MyBase.Columns("Mode")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            ' None of the four columns sets AllowDBNull or a default, so each keeps the DataColumn
            ' defaults and a new row starts with DBNull in every cell until it is set.
            Me.columnProduct_Type = New Global.System.Data.DataColumn("Product_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Type)
            Me.columnMean = New Global.System.Data.DataColumn("Mean", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMean)
            Me.columnMedian = New Global.System.Data.DataColumn("Median", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedian)
            Me.columnMode = New Global.System.Data.DataColumn("Mode", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMode)
            ' Product_Type values longer than 200 characters are rejected.
            Me.columnProduct_Type.MaxLength = 200
            ' Only the caption differs from the column name. Lookups here use the name Median, so
            ' the caption affects only what a display shows.
            Me.columnMedian.Caption = "DateDiff_Order_Date"
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewVIEW_RPT_SHARP_AverageAgingbyProductGroupRow() As VIEW_RPT_SHARP_AverageAgingbyProductGroupRow
            ' Returns a detached row, which joins the table only when it is added.
            Return CType(Me.NewRow, VIEW_RPT_SHARP_AverageAgingbyProductGroupRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base calls this for each new row, which is why NewRow's result can be cast to
            ' the typed row.
            Return New VIEW_RPT_SHARP_AverageAgingbyProductGroupRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row type this table stores.
            Return GetType(VIEW_RPT_SHARP_AverageAgingbyProductGroupRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The typed event is raised after the base's RowChanged and only when a handler is
            ' attached. Casting e.Row works because rows of this table are built by
            ' NewRowFromBuilder.
            If (Not (Me.VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangedEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChanged(Me, New VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangeEvent(CType(e.Row, VIEW_RPT_SHARP_AverageAgingbyProductGroupRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' Same pattern as OnRowChanged, for the change that is about to happen.
            If (Not (Me.VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangingEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChanging(Me, New VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangeEvent(CType(e.Row, VIEW_RPT_SHARP_AverageAgingbyProductGroupRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Deleted fires after the deletion, so reading the row's current values in a handler
            ' throws, because a deleted row has no current version.
            If (Not (Me.VIEW_RPT_SHARP_AverageAgingbyProductGroupRowDeletedEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_SHARP_AverageAgingbyProductGroupRowDeleted(Me, New VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangeEvent(CType(e.Row, VIEW_RPT_SHARP_AverageAgingbyProductGroupRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Raised before the deletion, while the row's values are still readable.
            If (Not (Me.VIEW_RPT_SHARP_AverageAgingbyProductGroupRowDeletingEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_SHARP_AverageAgingbyProductGroupRowDeleting(Me, New VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangeEvent(CType(e.Row, VIEW_RPT_SHARP_AverageAgingbyProductGroupRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveVIEW_RPT_SHARP_AverageAgingbyProductGroupRow(ByVal row As VIEW_RPT_SHARP_AverageAgingbyProductGroupRow)
            ' Rows.Remove deletes and accepts in one step, so the row is gone with no Deleted
            ' state left for AcceptChanges.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Describes the table as zero or more XML Schema elements followed by one diffgram
            ' element, with fixed attributes that name the DataSet namespace and the table type.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAverageAgingbyProductGroup = New dsAverageAgingbyProductGroup()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 makes the schema elements optional, and a MaxOccurs of Decimal.MaxValue
            ' stands for unbounded.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            ' Lax processing validates these elements only where a schema for them is known.
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same duplicate check as the DataSet's schema function: a byte-identical schema
            ' already in xs is reused, and otherwise this schema is added.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class VIEW_RPT_SHARP_AverageAgingbyProductGroupRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Owning table, cast once in the constructor so each property can use that table's cached
        ''' column fields.
        ''' </summary>
        Private tableVIEW_RPT_SHARP_AverageAgingbyProductGroup As VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table comes from the row builder, so the cast succeeds for rows that this table
            ' creates.
            Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup = CType(Me.Table, VIEW_RPT_SHARP_AverageAgingbyProductGroupDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Product_Type() As String
            Get
                Try
                    ' A DBNull cell cannot be converted to String and raises InvalidCastException,
                    ' which is rethrown below as StrongTypingException. Check IsProduct_TypeNull
                    ' before reading when the value may be missing.
                    Return CType(Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.Product_TypeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Type' in table 'VIEW_RPT_SHARP_AverageAgingbyProductG" & _
                            "roup' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.Product_TypeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Mean() As Double
            Get
                Try
                    ' A DBNull cell fails the Double conversion and becomes StrongTypingException,
                    ' so check IsMeanNull first when the view may hold no value.
                    Return CType(Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.MeanColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mean' in table 'VIEW_RPT_SHARP_AverageAgingbyProductGroup' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.MeanColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Median() As Double
            Get
                Try
                    ' Same DBNull rule as Mean; check IsMedianNull before reading.
                    Return CType(Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.MedianColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Median' in table 'VIEW_RPT_SHARP_AverageAgingbyProductGroup' i" & _
                            "s DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.MedianColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Mode() As Double
            Get
                Try
                    ' Same DBNull rule as Mean; check IsModeNull before reading.
                    Return CType(Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.ModeColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mode' in table 'VIEW_RPT_SHARP_AverageAgingbyProductGroup' is" & _
                            " DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.ModeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsProduct_TypeNull() As Boolean
            ' IsNull is how to test a cell before reading it, since the typed getter throws on
            ' DBNull.
            Return Me.IsNull(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.Product_TypeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetProduct_TypeNull()
            ' Convert.DBNull is the value that IsProduct_TypeNull detects; the other Set...Null
            ' methods work the same way for their columns.
            Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.Product_TypeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMeanNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.MeanColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMeanNull()
            Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.MeanColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMedianNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.MedianColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMedianNull()
            Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.MedianColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsModeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.ModeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetModeNull()
            Me(Me.tableVIEW_RPT_SHARP_AverageAgingbyProductGroup.ModeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class VIEW_RPT_SHARP_AverageAgingbyProductGroupRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VIEW_RPT_SHARP_AverageAgingbyProductGroupRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As VIEW_RPT_SHARP_AverageAgingbyProductGroupRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            ' The row and action are captured at construction and exposed read-only, so handlers
            ' cannot replace them.
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As VIEW_RPT_SHARP_AverageAgingbyProductGroupRow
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
