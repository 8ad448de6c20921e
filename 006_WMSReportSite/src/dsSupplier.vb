' Holds supplier master records in a typed ADO.NET DataSet: one 43-column table keyed on
' Supplier_Index, a row class with typed properties and null checks, and an argument class for
' typed row events. The dataset's InitClass creates the table, whose own InitClass adds the
' columns in a fixed order with key, length and non-null rules, and NewRowFromBuilder makes each
' row a typed row that caches its table. The dataset's table field and the table's column fields
' cache the base collections, so InitVars rebinds them after cloning, deserializing, reading XML
' or removing a table.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Schema


''' <summary>
''' A DataSet holding one typed table, ms_Supplier, of supplier master records. The table can be
''' reached through the ms_Supplier property.
''' </summary>
<Serializable(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.ComponentModel.ToolboxItem(True), _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 System.Xml.Serialization.XmlRootAttribute("dsSupplier"), _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Public Class dsSupplier
    Inherits DataSet

    ''' <summary>
    ''' Points at the table in Tables. InitVars must refresh it whenever that collection changes.
    ''' </summary>
    Private tablems_Supplier As ms_SupplierDataTable

    ''' <summary>
    ''' IncludeSchema is the default, so the serialized form carries the schema along with the data.
    ''' </summary>
    Private _schemaSerializationMode As SchemaSerializationMode = SchemaSerializationMode.IncludeSchema

    ''' <summary>
    ''' Builds a ready-to-use instance. InitClass creates the typed table and sets the dataset-level
    ''' names and rules before any handler exists, so the table added during setup never reaches
    ''' SchemaChanged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
     Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket the table setup as a single initialization.
        Me.BeginInit()
        ' After this call the tablems_Supplier field and the ms_Supplier entry in Tables are the
        ' same object, so the typed property works without a separate InitVars call.
        Me.InitClass()
        ' One handler watches both collections, so the typed field can be rebound when a table or
        ' relation is removed.
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        ' EndInit closes the bracket opened above. The removal handlers are already attached when
        ' it runs, so any later removal of the table rebinds the field.
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' The runtime calls this constructor for ISerializable input. It takes one of three paths:
    ''' binary format, XML with the schema included, or XML without it. Every path ends with the
    ''' SchemaChanged handler attached to both collections.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
     Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        ' The false argument stops the base constructor from building the schema itself, so this
        ' constructor must rebuild ms_Supplier as the typed table. Otherwise a plain DataTable
        ' would take its place and the cast in InitVars would fail.
        MyBase.New(info, context, False)
        ' In binary format the base constructor has already restored the table, typed via its own
        ' serialization constructor. So only the dataset field is rebound here.
        If (Me.IsBinarySerialized(info, context) = True) Then
            ' False skips the table's InitVars, because the table's serialization constructor has
            ' already bound its column fields.
            Me.InitVars(False)
            ' The binary path has to attach the removal handler itself, because it returns early
            ' and never reaches the shared attachment at the end of this constructor.
            Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here skips reading the XmlSchema string and the GetSerializationData step
            ' below, which only the XML-based paths need.
            Return
        End If
        ' The serialized form always carries the schema as an XML string under the "XmlSchema"
        ' key. Both branches below read it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' In IncludeSchema mode the schema is first read into a plain DataSet, then copied into
        ' the typed table, so the typed table class is kept.
        If (Me.DetermineSchemaSerializationMode(info, context) = SchemaSerializationMode.IncludeSchema) Then
            ' A throwaway plain DataSet parses the schema, so that the typed table can be created
            ' as an empty shell before any columns exist on this instance.
            Dim ds As DataSet = New DataSet()
            ' ReadXmlSchema reads structure only, so ds ends up with empty tables. The rows arrive
            ' later, from GetSerializationData.
            ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))
            ' When the schema has no ms_Supplier table, no typed shell is added and the
            ' ms_Supplier property is Nothing after InitVars. Any other table in the incoming
            ' schema reaches this instance through the Merge as a plain DataTable, because only
            ' ms_Supplier gets a typed shell.
            If (Not (ds.Tables("ms_Supplier")) Is Nothing) Then
                ' The table-copy constructor brings over only table-level settings and no columns.
                ' The columns arrive through the Merge below.
                MyBase.Tables.Add(New ms_SupplierDataTable(ds.Tables("ms_Supplier")))
            End If
            ' Dataset-level settings are copied before the Merge, so that merged tables see the
            ' same locale, case rule and namespace as the source.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            ' Locale is copied before the Merge, so the culture used for string comparisons in the
            ' unique key matches the source from the start.
            Me.Locale = ds.Locale
            ' With CaseSensitive False, which is the DataSet default, two Supplier_Index values
            ' that differ only in letter case count as duplicates under the key.
            Me.CaseSensitive = ds.CaseSensitive
            ' If the source had EnforceConstraints off, this instance is off too, and the key and
            ' non-null rules then go unchecked until the setting is turned back on.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets Merge create the columns that the empty typed table
            ' lacks. False for preserveChanges means incoming values overwrite local ones.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Runs after the Merge, because only now do the columns exist for the typed fields to
            ' bind to.
            Me.InitVars()
        Else
            ' In ExcludeSchema mode the schema string is read straight into this instance.
            Me.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))
        End If
        ' Loads the row data. It must come after the schema steps, because the rows need the
        ' columns to exist.
        Me.GetSerializationData(info, context)
        ' Handlers are attached only once the tables are in place. They stay attached for the life
        ' of the instance.
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' Attaching the handlers last means the table additions made during deserialization never
        ' trigger SchemaChanged.
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Typed shortcut to the supplier table. It reads the cached field instead of looking the table
    ''' up by name, so it is only correct if InitVars has run since the last change to Tables.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ms_Supplier() As ms_SupplierDataTable
        Get
            ' Returns Nothing after the table has been removed from the dataset.
            Return Me.tablems_Supplier
        End Get
    End Property

    ''' <summary>
    ''' The chosen mode is kept in this class's own field. Serialization reads it to decide whether
    ''' the schema travels with the data, which is why Clone copies it explicitly.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     BrowsableAttribute(True), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As SchemaSerializationMode)
            ' The value is stored as given, with no check, and takes effect at the next
            ' serialization.
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from designer serialization. It returns the base collection unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As DataTableCollection
        Get
            ' Shadows changes only the designer attributes. The returned collection is the base
            ' one, so code that holds a plain DataSet reference sees the same tables.
            Return MyBase.Tables
        End Get
    End Property

    ''' <summary>
    ''' Follows the same pattern as Tables: the base relation collection, hidden from designer code
    ''' generation. InitClass creates no relations, so the collection starts empty.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    ''' <summary>
    ''' The base class calls this hook to rebuild a derived dataset. It reruns InitClass inside an
    ''' initialization bracket, which recreates the typed table and restores the dataset-level name,
    ''' namespace and constraint settings.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns a schema-only copy whose typed fields point at the copy's own table and columns, not
    ''' at this instance's.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
     Public Overrides Function Clone() As DataSet
        ' The base Clone copies schema only, with no rows.
        Dim cln As dsSupplier = CType(MyBase.Clone, dsSupplier)
        ' Rebinds the typed fields to the clone's own table and columns. Without this they would
        ' stay unset.
        cln.InitVars()
        ' The clone otherwise starts with this type's default mode, because the mode is kept in a
        ' private field.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        ' The result is typed as DataSet, but it is a dsSupplier and can be cast back to reach the
        ' ms_Supplier property.
        Return cln
    End Function

    ''' <summary>
    ''' Returning False keeps designer code serialization from writing out the Tables collection,
    ''' because every construction already builds the table through InitClass.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Relations stay out of designer code for the same reason. This class defines none.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' XmlSerializer reading ends up here. Both branches finish with InitVars, so the typed
    ''' property and the column fields point at the table that was just read.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
     Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        ' The mode is taken from the incoming XML, not from this instance's
        ' SchemaSerializationMode property, so a writer's choice decides which branch runs.
        If (Me.DetermineSchemaSerializationMode(reader) = SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the current tables, so the typed table is rebuilt from the incoming XML
            ' rather than merged into stale state.
            Me.Reset()
            Dim ds As DataSet = New DataSet()
            ' Reading into a plain DataSet first takes both the schema and the data from the XML.
            ds.ReadXml(reader)
            ' Unlike the deserializing constructor, ds here already holds rows, so the Merge below
            ' brings columns and data into the typed shell in one step.
            If (Not (ds.Tables("ms_Supplier")) Is Nothing) Then
                MyBase.Tables.Add(New ms_SupplierDataTable(ds.Tables("ms_Supplier")))
            End If
            ' These copies replace the values InitClass set, so a dataset name or namespace that
            ' differs in the incoming XML is the one this instance keeps.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge supplies both the missing columns and the rows. With preserveChanges False,
            ' incoming values win, and after Reset nothing older remains to conflict with them.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' In ExcludeSchema mode the XML is read into the existing typed table and its columns.
            Me.ReadXml(reader)
            ' Rebinds the fields in case reading the XML changed the table collection.
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Produces this dataset's schema as an XmlSchema object by a round trip through memory:
    ''' WriteXmlSchema writes the XSD text, then XmlSchema.Read parses it back into objects.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        ' The encoding argument is Nothing, so the writer uses UTF-8.
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' The stream is rewound to the start, because after writing its position sits at the end
        ' and the reader would get no content.
        stream.Position = 0
        ' No validation handler is passed, so a schema error during this read surfaces as an
        ' exception instead of going to a callback.
        Return System.Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' This overload rebinds both layers: the dataset's table field, then the column fields of that
    ''' table. Clone, the merge paths and SchemaChanged all use it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        ' True asks for the column rebinding as well. Only the binary deserialization path passes
        ' False.
        Me.InitVars(True)
    End Sub

    ''' <summary>
    ''' The order matters: the table field is rebound first, because the optional column rebinding
    ''' runs on the table just found.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' CType throws InvalidCastException if a table named ms_Supplier exists but is not this
        ' typed class. If no such table exists, the field becomes Nothing.
        Me.tablems_Supplier = CType(MyBase.Tables("ms_Supplier"), ms_SupplierDataTable)
        ' Callers pass False when the table has already bound its own column fields.
        If (initTable = True) Then
            ' Guards the case where the table has been removed or was absent from a deserialized
            ' schema.
            If (Not (Me.tablems_Supplier) Is Nothing) Then
                ' Looks each column up again by name, so columns created by Merge or ReadXml
                ' become reachable through the typed accessors and row properties.
                Me.tablems_Supplier.InitVars()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the fixed identity and rules of a new dataset and creates its single typed table. It is
    ''' called from the public constructor and from InitializeDerivedDataSet.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        ' GetTypedDataSetSchema reads this namespace to build its xs:any element, so the two must
        ' stay in step.
        Me.DataSetName = "dsSupplier"
        ' An empty prefix means the dataset's XML elements are written without a namespace prefix.
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsSupplier.xsd"
        ' EnforceConstraints is True, so the unique key and the non-null rules apply on every add
        ' or change.
        Me.EnforceConstraints = True
        ' This goes through the overridden property, so the private mode field is set explicitly
        ' rather than relying on its initializer.
        Me.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        ' Creating the table runs its own InitClass, so all 43 columns, the primary key and the
        ' length rules exist before the table joins the dataset.
        Me.tablems_Supplier = New ms_SupplierDataTable()
        ' The table is added through MyBase.Tables while the same reference stays in the field, so
        ' no InitVars call is needed here.
        MyBase.Tables.Add(Me.tablems_Supplier)
    End Sub

    ''' <summary>
    ''' Follows the designer's ShouldSerialize naming for the ms_Supplier property. Returning False
    ''' keeps designer code from writing out the table's contents.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializems_Supplier() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' A single handler serves both the Tables and Relations collections, so removing a relation
    ''' also reruns InitVars. That call rebinds the field to whatever table named ms_Supplier
    ''' remains.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals trigger a rebind. Removing ms_Supplier sets the typed field and the
        ' ms_Supplier property to Nothing.
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' The class's XmlSchemaProvider attribute names this function. It adds the dataset's XSD to
    ''' the caller's schema set and returns a complex type whose content is any element from the
    ''' dataset's namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
     Public Shared Function GetTypedDataSetSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
        ' A temporary instance is built on each call only to obtain the schema and namespace.
        ' Nothing keeps it afterwards.
        Dim ds As dsSupplier = New dsSupplier()
        Dim type As XmlSchemaComplexType = New XmlSchemaComplexType()
        Dim sequence As XmlSchemaSequence = New XmlSchemaSequence()
        ' Each call adds the full dataset schema to the given set.
        xs.Add(ds.GetSchemaSerializable)
        ' The xs:any particle leaves the content open, so the dataset's elements are described by
        ' the schema added above rather than by this complex type itself.
        Dim any1 As XmlSchemaAny = New XmlSchemaAny()
        ' The xs:any element takes this dataset's namespace, so only elements of this schema match
        ' it.
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function

    ''' <summary>
    ''' Handler type for the four typed row events of ms_SupplierDataTable.
    ''' </summary>
    Public Delegate Sub ms_SupplierRowChangeEventHandler(ByVal sender As Object, ByVal e As ms_SupplierRowChangeEvent)

    ''' <summary>
    ''' Typed table of supplier rows. It is keyed on Supplier_Index and exposes typed column
    ''' accessors, a typed add and a typed find.
    ''' </summary>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class ms_SupplierDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Set by InitClass on construction and by InitVars after a clone or deserialization.
        ''' </summary>
        Private columnSupplier_Index As DataColumn

        ''' <summary>
        ''' Ordinal 1. Like the key it is required and limited to 13 characters.
        ''' </summary>
        Private columnSupplier_Id As DataColumn

        Private columnTitle As DataColumn

        Private columnSupplier_Name As DataColumn

        Private columnBilling_Location As DataColumn

        Private columnSupplier_Type_Id As DataColumn

        Private columnAddress As DataColumn

        Private columnDistrict_Index As DataColumn

        Private columnProvince_Index As DataColumn

        Private columnPostcode As DataColumn

        Private columnTel As DataColumn

        Private columnFax As DataColumn

        Private columnMobile As DataColumn

        Private columnEmail As DataColumn

        Private columnContact_Person As DataColumn

        Private columnContact_Person2 As DataColumn

        Private columnContact_Person3 As DataColumn

        Private columnBarcode As DataColumn

        ''' <summary>
        ''' Ordinal 18, and the first column that is not a string. It holds an Integer.
        ''' </summary>
        Private columnCredit_Term As DataColumn

        Private columnVat_Inc As DataColumn

        Private columnBilling_Date As DataColumn

        Private columnRemark As DataColumn

        ''' <summary>
        ''' Ordinal 22, and the only Double column in the table.
        ''' </summary>
        Private columnPrice1 As DataColumn

        Private columnPrice_Unit1 As DataColumn

        ''' <summary>
        ''' Ordinal 24. It is an Integer column separate from status_id at ordinal 42, and no code
        ''' here links the two values.
        ''' </summary>
        Private columnStatus As DataColumn

        Private columnStr1 As DataColumn

        Private columnStr2 As DataColumn

        Private columnStr3 As DataColumn

        Private columnStr4 As DataColumn

        Private columnStr5 As DataColumn

        Private columnStr6 As DataColumn

        Private columnStr7 As DataColumn

        Private columnStr8 As DataColumn

        Private columnStr9 As DataColumn

        ''' <summary>
        ''' Ordinal 34, the last of the ten Str columns at ordinals 25 to 34.
        ''' </summary>
        Private columnStr10 As DataColumn

        Private columnadd_by As DataColumn

        ''' <summary>
        ''' Ordinal 36. It is one of the table's two Date columns, and update_date at ordinal 39 is
        ''' the other.
        ''' </summary>
        Private columnadd_date As DataColumn

        Private columnadd_branch As DataColumn

        Private columnupdate_by As DataColumn

        Private columnupdate_date As DataColumn

        Private columnupdate_branch As DataColumn

        Private columnBilling_Type_Index As DataColumn

        ''' <summary>
        ''' Ordinal 42, the last column, so a full ItemArray for this table has 43 elements.
        ''' </summary>
        Private columnstatus_id As DataColumn

        ''' <summary>
        ''' Builds a standalone table with the full column set and key. The dataset's InitClass and
        ''' this class's CreateInstance both use it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub New()
            MyBase.New()
            ' The name is set before InitClass, because the dataset's InitVars looks the table up
            ' by this name.
            Me.TableName = "ms_Supplier"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' The dataset's deserializing constructor and ReadXmlSerializable use this shell
        ''' constructor. It copies table-level settings from a plain table and leaves the columns to
        ''' a later Merge.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Friend Sub New(ByVal table As DataTable)
            MyBase.New()
            ' The name is copied so that the Merge and the dataset's lookup by name both match
            ' this shell to the source table.
            Me.TableName = table.TableName
            ' Table settings are copied only where they differ from the source dataset's, so
            ' values left inherited stay inherited. The source table must belong to a DataSet,
            ' because table.DataSet is read without a check.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form, so two distinct CultureInfo objects for
            ' the same culture count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix is copied without being compared to the dataset's value, unlike the three
            ' settings above.
            Me.Prefix = table.Prefix
            ' No columns, rows or constraints are copied here. Callers must fill the schema
            ' afterwards, as Merge does above.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' The runtime calls this when a table is deserialized, whether on its own or as part of a
        ''' binary-format dataset.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' The base constructor restores the columns. InitVars then binds the typed fields to
            ' them.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' These column accessors return the cached DataColumn objects that the row properties
        ''' index by. Each returns Nothing if InitVars last ran on a table that lacks that column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Supplier_IndexColumn() As DataColumn
            Get
                Return Me.columnSupplier_Index
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Supplier_IdColumn() As DataColumn
            Get
                Return Me.columnSupplier_Id
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property TitleColumn() As DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Supplier_NameColumn() As DataColumn
            Get
                Return Me.columnSupplier_Name
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Billing_LocationColumn() As DataColumn
            Get
                Return Me.columnBilling_Location
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Supplier_Type_IdColumn() As DataColumn
            Get
                Return Me.columnSupplier_Type_Id
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property AddressColumn() As DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property District_IndexColumn() As DataColumn
            Get
                Return Me.columnDistrict_Index
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Province_IndexColumn() As DataColumn
            Get
                Return Me.columnProvince_Index
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property PostcodeColumn() As DataColumn
            Get
                Return Me.columnPostcode
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property TelColumn() As DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property FaxColumn() As DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property MobileColumn() As DataColumn
            Get
                Return Me.columnMobile
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property EmailColumn() As DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Contact_PersonColumn() As DataColumn
            Get
                Return Me.columnContact_Person
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Contact_Person2Column() As DataColumn
            Get
                Return Me.columnContact_Person2
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Contact_Person3Column() As DataColumn
            Get
                Return Me.columnContact_Person3
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property BarcodeColumn() As DataColumn
            Get
                Return Me.columnBarcode
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Credit_TermColumn() As DataColumn
            Get
                ' Its DataType is Integer, so a Select filter on it compares numbers, as in
                ' Credit_Term > 30.
                Return Me.columnCredit_Term
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Vat_IncColumn() As DataColumn
            Get
                Return Me.columnVat_Inc
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Billing_DateColumn() As DataColumn
            Get
                Return Me.columnBilling_Date
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property RemarkColumn() As DataColumn
            Get
                Return Me.columnRemark
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Price1Column() As DataColumn
            Get
                ' Its DataType is Double, so aggregate expressions such as Sum(Price1) in Compute
                ' work on it directly.
                Return Me.columnPrice1
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Price_Unit1Column() As DataColumn
            Get
                Return Me.columnPrice_Unit1
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property StatusColumn() As DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Str1Column() As DataColumn
            Get
                Return Me.columnStr1
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Str2Column() As DataColumn
            Get
                Return Me.columnStr2
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Str3Column() As DataColumn
            Get
                Return Me.columnStr3
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Str4Column() As DataColumn
            Get
                Return Me.columnStr4
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Str5Column() As DataColumn
            Get
                Return Me.columnStr5
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Str6Column() As DataColumn
            Get
                Return Me.columnStr6
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Str7Column() As DataColumn
            Get
                Return Me.columnStr7
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Str8Column() As DataColumn
            Get
                Return Me.columnStr8
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Str9Column() As DataColumn
            Get
                Return Me.columnStr9
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Str10Column() As DataColumn
            Get
                Return Me.columnStr10
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property add_byColumn() As DataColumn
            Get
                Return Me.columnadd_by
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property add_dateColumn() As DataColumn
            Get
                ' Its DataType is Date. In Select filter expressions, date literals on it are
                ' written in the #...# form.
                Return Me.columnadd_date
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property add_branchColumn() As DataColumn
            Get
                Return Me.columnadd_branch
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property update_byColumn() As DataColumn
            Get
                Return Me.columnupdate_by
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property update_dateColumn() As DataColumn
            Get
                Return Me.columnupdate_date
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property update_branchColumn() As DataColumn
            Get
                Return Me.columnupdate_branch
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Billing_Type_IndexColumn() As DataColumn
            Get
                Return Me.columnBilling_Type_Index
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property status_idColumn() As DataColumn
            Get
                Return Me.columnstatus_id
            End Get
        End Property

        ''' <summary>
        ''' For example, after three rows are added and Delete is called on one, Count is still 3.
        ''' After AcceptChanges it is 2.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection. Rows marked Deleted are included until
                ' changes are accepted.
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index is a zero-based position in Rows, not the Supplier_Index key.
        ''' FindBySupplier_Index is the lookup by key.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Default ReadOnly Property Item(ByVal index As Integer) As ms_SupplierRow
            Get
                ' Throws for an index outside 0 to Count - 1. The cast always succeeds, because
                ' every row is created by NewRowFromBuilder.
                Return CType(Me.Rows(index), ms_SupplierRow)
            End Get
        End Property

        ''' <summary>
        ''' Each event carries the typed row and the DataRowAction.
        ''' </summary>
        Public Event ms_SupplierRowChanging As ms_SupplierRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowChanged after a change has been applied, and that includes adds and
        ''' commits. The argument's Action says which of these it was.
        ''' </summary>
        Public Event ms_SupplierRowChanged As ms_SupplierRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowDeleting while the row's current values can still be read in the normal
        ''' way.
        ''' </summary>
        Public Event ms_SupplierRowDeleting As ms_SupplierRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowDeleted after the row is marked Deleted. The row stays in Rows until
        ''' changes are accepted.
        ''' </summary>
        Public Event ms_SupplierRowDeleted As ms_SupplierRowChangeEventHandler

        ''' <summary>
        ''' Adds a row made by Newms_SupplierRow. On this path numeric and date columns can stay
        ''' DBNull, which the long overload cannot do, because its value-type parameters always
        ''' carry a value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overloads Sub Addms_SupplierRow(ByVal row As ms_SupplierRow)
            ' The row must come from this table and must not already be added. The primary-key
            ' constraint applies here too.
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds, fills and adds a row in one call. Every numeric and date column receives a
        ''' value: passing 0 for Credit_Term stores 0, and IsCredit_TermNull then returns False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overloads Function Addms_SupplierRow(ByVal Supplier_Index As String, ByVal Supplier_Id As String, ByVal Title As String, ByVal Supplier_Name As String, ByVal Billing_Location As String, ByVal Supplier_Type_Id As String, ByVal Address As String, ByVal District_Index As String, ByVal Province_Index As String, ByVal Postcode As String, ByVal Tel As String, ByVal Fax As String, ByVal Mobile As String, ByVal Email As String, ByVal Contact_Person As String, ByVal Contact_Person2 As String, ByVal Contact_Person3 As String, ByVal Barcode As String, ByVal Credit_Term As Integer, ByVal Vat_Inc As Integer, ByVal Billing_Date As Integer, ByVal Remark As String, ByVal Price1 As Double, ByVal Price_Unit1 As String, ByVal Status As Integer, ByVal Str1 As String, ByVal Str2 As String, ByVal Str3 As String, ByVal Str4 As String, ByVal Str5 As String, ByVal Str6 As String, ByVal Str7 As String, ByVal Str8 As String, ByVal Str9 As String, ByVal Str10 As String, ByVal add_by As String, ByVal add_date As Date, ByVal add_branch As Integer, ByVal update_by As String, ByVal update_date As Date, ByVal update_branch As Integer, ByVal Billing_Type_Index As String, ByVal status_id As Integer) As ms_SupplierRow
            ' NewRow goes through NewRowFromBuilder, so the cast holds. The row starts with every
            ' column at its default value, which is DBNull because InitClass sets no defaults.
            Dim rowms_SupplierRow As ms_SupplierRow = CType(Me.NewRow, ms_SupplierRow)
            ' The element order must match the column order added in the table's InitClass. For
            ' example, element 18 (zero-based) is Credit_Term, and all 43 columns must be given.
            ' Reordering either list silently stores values in the wrong columns.
            Dim columnValuesArray() As Object = New Object() {Supplier_Index, Supplier_Id, Title, Supplier_Name, Billing_Location, Supplier_Type_Id, Address, District_Index, Province_Index, Postcode, Tel, Fax, Mobile, Email, Contact_Person, Contact_Person2, Contact_Person3, Barcode, Credit_Term, Vat_Inc, Billing_Date, Remark, Price1, Price_Unit1, Status, Str1, Str2, Str3, Str4, Str5, Str6, Str7, Str8, Str9, Str10, add_by, add_date, add_branch, update_by, update_date, update_branch, Billing_Type_Index, status_id}
            ' The assignment happens on a detached row, so a value that does not fit its column's
            ' type or MaxLength is rejected before the row joins the table.
            rowms_SupplierRow.ItemArray = columnValuesArray
            ' A Supplier_Index that duplicates an existing row, or is missing, is rejected here by
            ' the primary-key constraint. In that case the row is not added.
            Me.Rows.Add(rowms_SupplierRow)
            ' The added row is returned so the caller can keep using it. Later edits to it raise
            ' the table's typed row events.
            Return rowms_SupplierRow
        End Function

        ''' <summary>
        ''' For example, with CaseSensitive left False, a key of "s001" finds a row stored as
        ''' "S001".
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function FindBySupplier_Index(ByVal Supplier_Index As String) As ms_SupplierRow
            ' Returns Nothing when no row has the key. The lookup uses the primary key set in
            ' InitClass.
            Return CType(Me.Rows.Find(New Object() {Supplier_Index}), ms_SupplierRow)
        End Function

        ''' <summary>
        ''' Implementing IEnumerable lets a For Each loop run over the table itself instead of its
        ''' Rows collection.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Enumerates the same rows as the Rows collection, Deleted rows included. Each item is
            ' an ms_SupplierRow typed as Object.
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Returns an empty copy with the same columns and key, typed as ms_SupplierDataTable and
        ''' with its column fields bound.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Overrides Function Clone() As DataTable
            ' The base Clone creates the new table through CreateInstance, which is why the cast
            ' to the typed class holds. No rows are copied.
            Dim cln As ms_SupplierDataTable = CType(MyBase.Clone, ms_SupplierDataTable)
            ' Binds the fields to the columns the clone holds under the expected names.
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function CreateInstance() As DataTable
            ' The base class calls this to make new instances of this type, for example when
            ' cloning.
            Return New ms_SupplierDataTable()
        End Function

        ''' <summary>
        ''' Rebinds all 43 column fields from the current Columns collection. It runs after cloning,
        ''' deserialization and merges, when the columns exist but the fields do not yet point at
        ''' them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Friend Sub InitVars()
            ' Looks up each column by name. A missing name leaves its field Nothing, and the
            ' matching row property then fails.
            Me.columnSupplier_Index = MyBase.Columns("Supplier_Index")
            Me.columnSupplier_Id = MyBase.Columns("Supplier_Id")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnSupplier_Name = MyBase.Columns("Supplier_Name")
            Me.columnBilling_Location = MyBase.Columns("Billing_Location")
            Me.columnSupplier_Type_Id = MyBase.Columns("Supplier_Type_Id")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnDistrict_Index = MyBase.Columns("District_Index")
            Me.columnProvince_Index = MyBase.Columns("Province_Index")
            Me.columnPostcode = MyBase.Columns("Postcode")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnContact_Person = MyBase.Columns("Contact_Person")
            Me.columnContact_Person2 = MyBase.Columns("Contact_Person2")
            Me.columnContact_Person3 = MyBase.Columns("Contact_Person3")
            Me.columnBarcode = MyBase.Columns("Barcode")
            Me.columnCredit_Term = MyBase.Columns("Credit_Term")
            Me.columnVat_Inc = MyBase.Columns("Vat_Inc")
            Me.columnBilling_Date = MyBase.Columns("Billing_Date")
            Me.columnRemark = MyBase.Columns("Remark")
            Me.columnPrice1 = MyBase.Columns("Price1")
            Me.columnPrice_Unit1 = MyBase.Columns("Price_Unit1")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnStr1 = MyBase.Columns("Str1")
            Me.columnStr2 = MyBase.Columns("Str2")
            Me.columnStr3 = MyBase.Columns("Str3")
            Me.columnStr4 = MyBase.Columns("Str4")
            Me.columnStr5 = MyBase.Columns("Str5")
            Me.columnStr6 = MyBase.Columns("Str6")
            Me.columnStr7 = MyBase.Columns("Str7")
            Me.columnStr8 = MyBase.Columns("Str8")
            Me.columnStr9 = MyBase.Columns("Str9")
            Me.columnStr10 = MyBase.Columns("Str10")
            Me.columnadd_by = MyBase.Columns("add_by")
            Me.columnadd_date = MyBase.Columns("add_date")
            Me.columnadd_branch = MyBase.Columns("add_branch")
            Me.columnupdate_by = MyBase.Columns("update_by")
            Me.columnupdate_date = MyBase.Columns("update_date")
            Me.columnupdate_branch = MyBase.Columns("update_branch")
            Me.columnBilling_Type_Index = MyBase.Columns("Billing_Type_Index")
            Me.columnstatus_id = MyBase.Columns("status_id")
        End Sub

        ''' <summary>
        ''' Defines the schema of a new table: 43 columns of type String, Integer, Double or Date,
        ''' then the primary key, then the null and length rules.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Private Sub InitClass()
            ' Columns are added in a fixed order, and that order sets each column's ordinal. The
            ' ItemArray in Addms_SupplierRow relies on these ordinals.
            Me.columnSupplier_Index = New DataColumn("Supplier_Index", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Index)
            Me.columnSupplier_Id = New DataColumn("Supplier_Id", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Id)
            Me.columnTitle = New DataColumn("Title", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnSupplier_Name = New DataColumn("Supplier_Name", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Name)
            Me.columnBilling_Location = New DataColumn("Billing_Location", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBilling_Location)
            Me.columnSupplier_Type_Id = New DataColumn("Supplier_Type_Id", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Type_Id)
            Me.columnAddress = New DataColumn("Address", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnDistrict_Index = New DataColumn("District_Index", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistrict_Index)
            Me.columnProvince_Index = New DataColumn("Province_Index", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvince_Index)
            Me.columnPostcode = New DataColumn("Postcode", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostcode)
            Me.columnTel = New DataColumn("Tel", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnFax = New DataColumn("Fax", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnMobile = New DataColumn("Mobile", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobile)
            Me.columnEmail = New DataColumn("Email", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnContact_Person = New DataColumn("Contact_Person", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_Person)
            Me.columnContact_Person2 = New DataColumn("Contact_Person2", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_Person2)
            Me.columnContact_Person3 = New DataColumn("Contact_Person3", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_Person3)
            Me.columnBarcode = New DataColumn("Barcode", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnCredit_Term = New DataColumn("Credit_Term", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit_Term)
            Me.columnVat_Inc = New DataColumn("Vat_Inc", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVat_Inc)
            Me.columnBilling_Date = New DataColumn("Billing_Date", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBilling_Date)
            Me.columnRemark = New DataColumn("Remark", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemark)
            Me.columnPrice1 = New DataColumn("Price1", GetType(Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice1)
            Me.columnPrice_Unit1 = New DataColumn("Price_Unit1", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice_Unit1)
            Me.columnStatus = New DataColumn("Status", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnStr1 = New DataColumn("Str1", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr1)
            Me.columnStr2 = New DataColumn("Str2", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr2)
            Me.columnStr3 = New DataColumn("Str3", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr3)
            Me.columnStr4 = New DataColumn("Str4", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr4)
            Me.columnStr5 = New DataColumn("Str5", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr5)
            Me.columnStr6 = New DataColumn("Str6", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr6)
            Me.columnStr7 = New DataColumn("Str7", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr7)
            Me.columnStr8 = New DataColumn("Str8", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr8)
            Me.columnStr9 = New DataColumn("Str9", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr9)
            Me.columnStr10 = New DataColumn("Str10", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr10)
            Me.columnadd_by = New DataColumn("add_by", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadd_by)
            Me.columnadd_date = New DataColumn("add_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadd_date)
            Me.columnadd_branch = New DataColumn("add_branch", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadd_branch)
            Me.columnupdate_by = New DataColumn("update_by", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupdate_by)
            Me.columnupdate_date = New DataColumn("update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupdate_date)
            Me.columnupdate_branch = New DataColumn("update_branch", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupdate_branch)
            Me.columnBilling_Type_Index = New DataColumn("Billing_Type_Index", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBilling_Type_Index)
            Me.columnstatus_id = New DataColumn("status_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            ' status_id is added last, which completes the 43 columns before any constraint is
            ' attached.
            MyBase.Columns.Add(Me.columnstatus_id)
            ' True makes Supplier_Index the table's primary key. FindBySupplier_Index depends on
            ' that key, and so does the uniqueness of the column.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnSupplier_Index}, True))
            ' Supplier_Index is the one required and unique column, and it is capped at 13
            ' characters.
            Me.columnSupplier_Index.AllowDBNull = False
            Me.columnSupplier_Index.Unique = True
            Me.columnSupplier_Index.MaxLength = 13
            ' Supplier_Id is required but not unique, so two rows may share the same Supplier_Id
            ' as long as their Supplier_Index differs.
            Me.columnSupplier_Id.AllowDBNull = False
            Me.columnSupplier_Id.MaxLength = 13
            Me.columnTitle.MaxLength = 50
            ' For example, a 101-character Supplier_Name is rejected when assigned, while a
            ' 100-character one is accepted.
            Me.columnSupplier_Name.MaxLength = 100
            Me.columnBilling_Location.MaxLength = 255
            Me.columnSupplier_Type_Id.MaxLength = 13
            Me.columnAddress.MaxLength = 255
            Me.columnDistrict_Index.MaxLength = 13
            Me.columnProvince_Index.MaxLength = 13
            ' Postcode, the phone fields, Email, the contact fields and Barcode share the same
            ' 100-character limit.
            Me.columnPostcode.MaxLength = 100
            Me.columnTel.MaxLength = 100
            Me.columnFax.MaxLength = 100
            Me.columnMobile.MaxLength = 100
            Me.columnEmail.MaxLength = 100
            Me.columnContact_Person.MaxLength = 100
            Me.columnContact_Person2.MaxLength = 100
            Me.columnContact_Person3.MaxLength = 100
            Me.columnBarcode.MaxLength = 100
            Me.columnRemark.MaxLength = 255
            Me.columnPrice_Unit1.MaxLength = 100
            Me.columnStr1.MaxLength = 100
            Me.columnStr2.MaxLength = 100
            Me.columnStr3.MaxLength = 100
            Me.columnStr4.MaxLength = 100
            Me.columnStr5.MaxLength = 100
            Me.columnStr6.MaxLength = 100
            Me.columnStr7.MaxLength = 100
            Me.columnStr8.MaxLength = 100
            ' Str9 and Str10 take up to 2000 characters, while Str1 to Str8 take up to 100.
            Me.columnStr9.MaxLength = 2000
            Me.columnStr10.MaxLength = 2000
            ' add_by and update_by are capped at 50 characters, the same as Title.
            Me.columnadd_by.MaxLength = 50
            Me.columnupdate_by.MaxLength = 50
            ' Billing_Type_Index allows 100 characters, unlike the other Index columns, which are
            ' capped at 13. Numeric and date columns have no length limit.
            Me.columnBilling_Type_Index.MaxLength = 100
        End Sub

        ''' <summary>
        ''' The usual sequence is to call this, set the needed properties, then pass the row to
        ''' Addms_SupplierRow. Supplier_Index and Supplier_Id must be set before adding, because
        ''' they reject DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function Newms_SupplierRow() As ms_SupplierRow
            ' The result is a detached row. It joins the table only through Addms_SupplierRow or
            ' Rows.Add.
            Return CType(Me.NewRow, ms_SupplierRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row of this table is an ms_SupplierRow, and the casts in the indexer and the
            ' events depend on that.
            Return New ms_SupplierRow(builder)
        End Function

        ''' <summary>
        ''' The base class uses this type when it allocates row arrays for the table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function GetRowType() As System.Type
            Return GetType(ms_SupplierRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base call comes first, so the untyped RowChanged event fires before the typed
            ' one.
            MyBase.OnRowChanged(e)
            ' Event arguments are built only when a typed handler is attached.
            If (Not (Me.ms_SupplierRowChangedEvent) Is Nothing) Then
                ' The cast holds because this table creates all of its rows through
                ' NewRowFromBuilder.
                RaiseEvent ms_SupplierRowChanged(Me, New ms_SupplierRowChangeEvent(CType(e.Row, ms_SupplierRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' Raised before the change is applied. A handler that throws cancels the change.
            MyBase.OnRowChanging(e)
            ' ms_SupplierRowChangingEvent is the backing delegate that Visual Basic creates for
            ' the event. It is Nothing while no handler is attached.
            If (Not (Me.ms_SupplierRowChangingEvent) Is Nothing) Then
                RaiseEvent ms_SupplierRowChanging(Me, New ms_SupplierRowChangeEvent(CType(e.Row, ms_SupplierRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs after a row is marked Deleted. The typed event follows the untyped RowDeleted
        ''' event, because the base call comes first.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Handlers receive a row in the Deleted state. Reading its values through the typed
            ' properties, which use the current version, throws DeletedRowInaccessibleException.
            If (Not (Me.ms_SupplierRowDeletedEvent) Is Nothing) Then
                RaiseEvent ms_SupplierRowDeleted(Me, New ms_SupplierRowChangeEvent(CType(e.Row, ms_SupplierRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Raised before the row is marked Deleted. A handler that throws cancels the delete.
            MyBase.OnRowDeleting(e)
            If (Not (Me.ms_SupplierRowDeletingEvent) Is Nothing) Then
                RaiseEvent ms_SupplierRowDeleting(Me, New ms_SupplierRowChangeEvent(CType(e.Row, ms_SupplierRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub Removems_SupplierRow(ByVal row As ms_SupplierRow)
            ' Removes the row outright rather than marking it Deleted, so no pending delete
            ' remains for a data adapter to send.
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' This table's XmlSchemaProvider attribute names this function. The returned type
        ''' describes a serialized table as an inline schema followed by a DiffGram, with fixed
        ''' attributes naming the dataset namespace and this table type.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Shared Function GetTypedTableSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
            Dim type As XmlSchemaComplexType = New XmlSchemaComplexType()
            Dim sequence As XmlSchemaSequence = New XmlSchemaSequence()
            ' A full dataset is built only to read its schema and namespace.
            Dim ds As dsSupplier = New dsSupplier()
            ' The dataset's XSD, which defines the ms_Supplier element, is added to the caller's
            ' schema set.
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As XmlSchemaAny = New XmlSchemaAny()
            ' The first wildcard accepts XSD elements, which is where an inline schema for the
            ' table appears.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' The inline schema is optional, and its element count has no upper limit, since
            ' Decimal.MaxValue means unbounded.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates the content only where a schema for it is known.
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard accepts the DiffGram element, which records the current and
            ' original row values.
            Dim any2 As XmlSchemaAny = New XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Exactly one DiffGram element is required and follows the schema.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The namespace attribute has a fixed value, so a value naming a different namespace
            ' does not validate against this type.
            Dim attribute1 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Ties the serialized table to this dataset's namespace and to this table type.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' Fixed to this class name, so a reader of the XML can tell which typed table it is
            ' meant for.
            attribute2.FixedValue = "ms_SupplierDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ms_SupplierRow
        Inherits DataRow

        ''' <summary>
        ''' Each row caches its owning table, so the column lookups cost nothing per access.
        ''' </summary>
        Private tablems_Supplier As ms_SupplierDataTable

        ''' <summary>
        ''' Only the table's NewRowFromBuilder calls this. The base constructor attaches the row to
        ''' its table before the cast below reads Me.Table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because rows are created only by
            ' ms_SupplierDataTable.NewRowFromBuilder.
            Me.tablems_Supplier = CType(Me.Table, ms_SupplierDataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Supplier_Index() As String
            Get
                ' No DBNull guard is needed here, because the column disallows DBNull once a row
                ' is in the table. On a new row whose key has not been set yet, however, this cast
                ' throws InvalidCastException.
                Return CType(Me(Me.tablems_Supplier.Supplier_IndexColumn), String)
            End Get
            Set(ByVal value As String)
                ' A value longer than 13 characters throws ArgumentException. Once the row is in
                ' the table, a duplicate key throws ConstraintException while EnforceConstraints
                ' is True.
                Me(Me.tablems_Supplier.Supplier_IndexColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Supplier_Id() As String
            Get
                ' Like Supplier_Index, this column disallows DBNull, so it has no Is...Null or
                ' Set...Null pair.
                Return CType(Me(Me.tablems_Supplier.Supplier_IdColumn), String)
            End Get
            Set(ByVal value As String)
                ' Holds up to 13 characters. Setting it never runs a uniqueness check, because
                ' only Supplier_Index is unique.
                Me(Me.tablems_Supplier.Supplier_IdColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Title() As String
            Get
                ' Reading a DBNull value makes the cast throw InvalidCastException. That exception
                ' is rethrown as StrongTypingException with the column named. Call IsTitleNull
                ' first when the value may be absent.
                Try
                    Return CType(Me(Me.tablems_Supplier.TitleColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Title' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Title accepts at most 50 characters, and a longer value throws
                ' ArgumentException.
                Me(Me.tablems_Supplier.TitleColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Supplier_Name() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Supplier_NameColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Supplier_Name' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Supplier_Name accepts at most 100 characters.
                Me(Me.tablems_Supplier.Supplier_NameColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Billing_Location() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Billing_LocationColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Billing_Location' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Billing_Location accepts up to 255 characters, the limit it shares with Address
                ' and Remark.
                Me(Me.tablems_Supplier.Billing_LocationColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Supplier_Type_Id() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Supplier_Type_IdColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Supplier_Type_Id' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Supplier_Type_IdColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Address() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.AddressColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Address' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.AddressColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property District_Index() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.District_IndexColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'District_Index' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.District_IndexColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Province_Index() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Province_IndexColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Province_Index' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Province_IndexColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Postcode() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.PostcodeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Postcode' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.PostcodeColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Tel() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.TelColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Tel' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.TelColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Fax() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.FaxColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Fax' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.FaxColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Mobile() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.MobileColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Mobile' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.MobileColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Email() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.EmailColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Email' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.EmailColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Contact_Person() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Contact_PersonColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Contact_Person' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Contact_PersonColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Contact_Person2() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Contact_Person2Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Contact_Person2' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Contact_Person2Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Contact_Person3() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Contact_Person3Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Contact_Person3' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Contact_Person3Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Barcode() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.BarcodeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Barcode' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.BarcodeColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Credit_Term() As Integer
            Get
                ' A DBNull value makes this getter throw rather than return 0. Use
                ' IsCredit_TermNull to tell "no term" from a term of zero.
                Try
                    Return CType(Me(Me.tablems_Supplier.Credit_TermColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Credit_Term' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is accepted, negative values included, because the column has no
                ' range rule.
                Me(Me.tablems_Supplier.Credit_TermColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Vat_Inc() As Integer
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Vat_IncColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Vat_Inc' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' The value is stored as an Integer, and nothing in this class limits it to
                ' particular values.
                Me(Me.tablems_Supplier.Vat_IncColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Billing_Date() As Integer
            Get
                ' This holds an Integer, not a Date, so Date arithmetic cannot be applied to it
                ' directly.
                Try
                    Return CType(Me(Me.tablems_Supplier.Billing_DateColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Billing_Date' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablems_Supplier.Billing_DateColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Remark() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.RemarkColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Remark' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.RemarkColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Price1() As Double
            Get
                ' A DBNull value makes this getter throw rather than return 0.0.
                Try
                    Return CType(Me(Me.tablems_Supplier.Price1Column), Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Price1' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                ' The Double is stored as given. No rounding or currency scale is applied here.
                Me(Me.tablems_Supplier.Price1Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Price_Unit1() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Price_Unit1Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Price_Unit1' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Price_Unit1Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Status() As Integer
            Get
                Try
                    ' Status and status_id are read independently, so a row can hold a value in
                    ' one and DBNull in the other.
                    Return CType(Me(Me.tablems_Supplier.StatusColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Status' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablems_Supplier.StatusColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Str1() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Str1Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Str1' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Str1Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Str2() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Str2Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Str2' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Str2Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Str3() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Str3Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Str3' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Str3Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Str4() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Str4Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Str4' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Str4Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Str5() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Str5Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Str5' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Str5Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Str6() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Str6Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Str6' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Str6Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Str7() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Str7Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Str7' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Str7Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Str8() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Str8Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Str8' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Str8Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Str9() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Str9Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Str9' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Str9 accepts up to 2000 characters, twenty times the limit of Str1 to Str8.
                Me(Me.tablems_Supplier.Str9Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Str10() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Str10Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Str10' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Str10Column) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property add_by() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.add_byColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'add_by' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.add_byColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property add_date() As Date
            Get
                ' A DBNull value makes this getter throw rather than return Date.MinValue.
                Try
                    Return CType(Me(Me.tablems_Supplier.add_dateColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'add_date' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' The Date is stored as given. This class never fills add_date or update_date on
                ' its own.
                Me(Me.tablems_Supplier.add_dateColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property add_branch() As Integer
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.add_branchColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'add_branch' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablems_Supplier.add_branchColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property update_by() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.update_byColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'update_by' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.update_byColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property update_date() As Date
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.update_dateColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'update_date' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablems_Supplier.update_dateColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property update_branch() As Integer
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.update_branchColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'update_branch' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablems_Supplier.update_branchColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Billing_Type_Index() As String
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.Billing_Type_IndexColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Billing_Type_Index' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablems_Supplier.Billing_Type_IndexColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property status_id() As Integer
            Get
                Try
                    Return CType(Me(Me.tablems_Supplier.status_idColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'status_id' in table 'ms_Supplier' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablems_Supplier.status_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Null checks exist only for columns that allow DBNull. Supplier_Index and Supplier_Id
        ''' have none.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsTitleNull() As Boolean
            ' IsNull checks the row's current value, so a row from Newms_SupplierRow reports True
            ' here until Title is set.
            Return Me.IsNull(Me.tablems_Supplier.TitleColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetTitleNull()
            ' Stores DBNull, which the matching getter then rejects with StrongTypingException
            ' until a value is set again.
            Me(Me.tablems_Supplier.TitleColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsSupplier_NameNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Supplier_NameColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetSupplier_NameNull()
            Me(Me.tablems_Supplier.Supplier_NameColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsBilling_LocationNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Billing_LocationColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetBilling_LocationNull()
            Me(Me.tablems_Supplier.Billing_LocationColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsSupplier_Type_IdNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Supplier_Type_IdColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetSupplier_Type_IdNull()
            Me(Me.tablems_Supplier.Supplier_Type_IdColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.AddressColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetAddressNull()
            Me(Me.tablems_Supplier.AddressColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsDistrict_IndexNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.District_IndexColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetDistrict_IndexNull()
            Me(Me.tablems_Supplier.District_IndexColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsProvince_IndexNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Province_IndexColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetProvince_IndexNull()
            Me(Me.tablems_Supplier.Province_IndexColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsPostcodeNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.PostcodeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetPostcodeNull()
            Me(Me.tablems_Supplier.PostcodeColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.TelColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetTelNull()
            Me(Me.tablems_Supplier.TelColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.FaxColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetFaxNull()
            Me(Me.tablems_Supplier.FaxColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsMobileNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.MobileColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetMobileNull()
            Me(Me.tablems_Supplier.MobileColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.EmailColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetEmailNull()
            Me(Me.tablems_Supplier.EmailColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsContact_PersonNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Contact_PersonColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetContact_PersonNull()
            Me(Me.tablems_Supplier.Contact_PersonColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsContact_Person2Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Contact_Person2Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetContact_Person2Null()
            Me(Me.tablems_Supplier.Contact_Person2Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsContact_Person3Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Contact_Person3Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetContact_Person3Null()
            Me(Me.tablems_Supplier.Contact_Person3Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsBarcodeNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.BarcodeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetBarcodeNull()
            Me(Me.tablems_Supplier.BarcodeColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsCredit_TermNull() As Boolean
            ' A row added through Addms_SupplierRow with Credit_Term 0 returns False here. A new
            ' row whose Credit_Term was never set returns True.
            Return Me.IsNull(Me.tablems_Supplier.Credit_TermColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetCredit_TermNull()
            Me(Me.tablems_Supplier.Credit_TermColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsVat_IncNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Vat_IncColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetVat_IncNull()
            Me(Me.tablems_Supplier.Vat_IncColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsBilling_DateNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Billing_DateColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetBilling_DateNull()
            Me(Me.tablems_Supplier.Billing_DateColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsRemarkNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.RemarkColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetRemarkNull()
            Me(Me.tablems_Supplier.RemarkColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsPrice1Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Price1Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetPrice1Null()
            Me(Me.tablems_Supplier.Price1Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsPrice_Unit1Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Price_Unit1Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetPrice_Unit1Null()
            Me(Me.tablems_Supplier.Price_Unit1Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.StatusColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetStatusNull()
            Me(Me.tablems_Supplier.StatusColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsStr1Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Str1Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetStr1Null()
            Me(Me.tablems_Supplier.Str1Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsStr2Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Str2Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetStr2Null()
            Me(Me.tablems_Supplier.Str2Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsStr3Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Str3Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetStr3Null()
            Me(Me.tablems_Supplier.Str3Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsStr4Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Str4Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetStr4Null()
            Me(Me.tablems_Supplier.Str4Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsStr5Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Str5Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetStr5Null()
            Me(Me.tablems_Supplier.Str5Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsStr6Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Str6Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetStr6Null()
            Me(Me.tablems_Supplier.Str6Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsStr7Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Str7Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetStr7Null()
            Me(Me.tablems_Supplier.Str7Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsStr8Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Str8Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetStr8Null()
            Me(Me.tablems_Supplier.Str8Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsStr9Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Str9Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetStr9Null()
            Me(Me.tablems_Supplier.Str9Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsStr10Null() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Str10Column)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetStr10Null()
            Me(Me.tablems_Supplier.Str10Column) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function Isadd_byNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.add_byColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub Setadd_byNull()
            Me(Me.tablems_Supplier.add_byColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function Isadd_dateNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.add_dateColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub Setadd_dateNull()
            Me(Me.tablems_Supplier.add_dateColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function Isadd_branchNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.add_branchColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub Setadd_branchNull()
            Me(Me.tablems_Supplier.add_branchColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function Isupdate_byNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.update_byColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub Setupdate_byNull()
            Me(Me.tablems_Supplier.update_byColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function Isupdate_dateNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.update_dateColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub Setupdate_dateNull()
            Me(Me.tablems_Supplier.update_dateColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function Isupdate_branchNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.update_branchColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub Setupdate_branchNull()
            Me(Me.tablems_Supplier.update_branchColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsBilling_Type_IndexNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.Billing_Type_IndexColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetBilling_Type_IndexNull()
            Me(Me.tablems_Supplier.Billing_Type_IndexColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function Isstatus_idNull() As Boolean
            Return Me.IsNull(Me.tablems_Supplier.status_idColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub Setstatus_idNull()
            ' Setting DBNull on a row that is already in the table raises the table's row events,
            ' like any other change to a value.
            Me(Me.tablems_Supplier.status_idColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ms_SupplierRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Carries the row and the action that the row event was raised for.
        ''' </summary>
        Private eventRow As ms_SupplierRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' The table's OnRowChanging, OnRowChanged, OnRowDeleting and OnRowDeleted overrides build
        ''' this from the row and action of the base event.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub New(ByVal row As ms_SupplierRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            ' Action tells an add, change, delete or commit apart for the same handler type.
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Row() As ms_SupplierRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
