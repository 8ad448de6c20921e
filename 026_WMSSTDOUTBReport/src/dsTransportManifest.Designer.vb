Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("dsTransportManifest"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class dsTransportManifest
    Inherits Global.System.Data.DataSet

    Private tabledsTransportManifest As dsTransportManifestDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("dsTransportManifest")) Is Nothing) Then
                MyBase.Tables.Add(New dsTransportManifestDataTable(ds.Tables("dsTransportManifest")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property _dsTransportManifest() As dsTransportManifestDataTable
        Get
            Return Me.tabledsTransportManifest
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

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsTransportManifest = CType(MyBase.Clone, dsTransportManifest)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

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
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("dsTransportManifest")) Is Nothing) Then
                MyBase.Tables.Add(New dsTransportManifestDataTable(ds.Tables("dsTransportManifest")))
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
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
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
        Me.tabledsTransportManifest = CType(MyBase.Tables("dsTransportManifest"), dsTransportManifestDataTable)
        If (initTable = True) Then
            If (Not (Me.tabledsTransportManifest) Is Nothing) Then
                Me.tabledsTransportManifest.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "dsTransportManifest"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsTransportManifest.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledsTransportManifest = New dsTransportManifestDataTable()
        MyBase.Tables.Add(Me.tabledsTransportManifest)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerialize_dsTransportManifest() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsTransportManifest = New dsTransportManifest()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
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

    Public Delegate Sub dsTransportManifestRowChangeEventHandler(ByVal sender As Object, ByVal e As dsTransportManifestRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class dsTransportManifestDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnTransportManifest_Index___ As Global.System.Data.DataColumn

        Private columnTrip_NO As Global.System.Data.DataColumn

        Private columnTrip_Create As Global.System.Data.DataColumn

        Private columnForwarder As Global.System.Data.DataColumn

        Private columnRefno As Global.System.Data.DataColumn

        Private columnDateRef As Global.System.Data.DataColumn

        Private columnDlCode As Global.System.Data.DataColumn

        Private columnCustomerName_TH As Global.System.Data.DataColumn

        Private columnCustomerName_ENG As Global.System.Data.DataColumn

        Private columnPartNo As Global.System.Data.DataColumn

        Private columnPartName_TH As Global.System.Data.DataColumn

        Private columnPartName_ENG As Global.System.Data.DataColumn

        Private columnTotal_Qty As Global.System.Data.DataColumn

        Private columnQty As Global.System.Data.DataColumn

        Private columnVolume As Global.System.Data.DataColumn

        Private columnTotalTransportPaid As Global.System.Data.DataColumn

        Private columnTotalTransportCharged As Global.System.Data.DataColumn

        Private columnRemark As Global.System.Data.DataColumn

        Private columnTotal_Amt__ As Global.System.Data.DataColumn

        Private columnisSubDriver___ As Global.System.Data.DataColumn

        Private columnPic As Global.System.Data.DataColumn

        Private columnsumVolume As Global.System.Data.DataColumn

        Private columnInvoice_No As Global.System.Data.DataColumn

        Private columnWarehouse As Global.System.Data.DataColumn

        Private columnTrip_Description As Global.System.Data.DataColumn

        Private columnRemark_Header As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "dsTransportManifest"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TransportManifest_Index___Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransportManifest_Index___
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Trip_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrip_NO
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Trip_CreateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrip_Create
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ForwarderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForwarder
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RefnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefno
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DateRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateRef
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DlCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDlCode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CustomerName_THColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerName_TH
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CustomerName_ENGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerName_ENG
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PartNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartNo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PartName_THColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartName_TH
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PartName_ENGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartName_ENG
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Total_QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Qty
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolume
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TotalTransportPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalTransportPaid
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TotalTransportChargedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalTransportCharged
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RemarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemark
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Total_Amt__Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Amt__
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property isSubDriver___Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnisSubDriver___
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPic
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property sumVolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsumVolume
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Invoice_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoice_No
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property WarehouseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouse
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Trip_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrip_Description
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Remark_HeaderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemark_Header
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As dsTransportManifestRow
            Get
                Return CType(Me.Rows(index), dsTransportManifestRow)
            End Get
        End Property

        Public Event dsTransportManifestRowChanging As dsTransportManifestRowChangeEventHandler

        Public Event dsTransportManifestRowChanged As dsTransportManifestRowChangeEventHandler

        Public Event dsTransportManifestRowDeleting As dsTransportManifestRowChangeEventHandler

        Public Event dsTransportManifestRowDeleted As dsTransportManifestRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AdddsTransportManifestRow(ByVal row As dsTransportManifestRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AdddsTransportManifestRow(ByVal TransportManifest_Index___ As String, ByVal Trip_NO As String, ByVal Trip_Create As Date, ByVal Forwarder As String, ByVal Refno As String, ByVal DateRef As Date, ByVal DlCode As String, ByVal CustomerName_TH As String, ByVal CustomerName_ENG As String, ByVal PartNo As String, ByVal PartName_TH As String, ByVal PartName_ENG As String, ByVal Total_Qty As Long, ByVal Qty As Long, ByVal Volume As Long, ByVal TotalTransportPaid As Long, ByVal TotalTransportCharged As Long, ByVal Remark As String, ByVal Total_Amt__ As Long, ByVal isSubDriver___ As Char, ByVal Pic() As Byte, ByVal sumVolume As Double, ByVal Invoice_No As String, ByVal Warehouse As String, ByVal Trip_Description As String, ByVal Remark_Header As String) As dsTransportManifestRow
            Dim rowdsTransportManifestRow As dsTransportManifestRow = CType(Me.NewRow, dsTransportManifestRow)
            Dim columnValuesArray() As Object = New Object() {TransportManifest_Index___, Trip_NO, Trip_Create, Forwarder, Refno, DateRef, DlCode, CustomerName_TH, CustomerName_ENG, PartNo, PartName_TH, PartName_ENG, Total_Qty, Qty, Volume, TotalTransportPaid, TotalTransportCharged, Remark, Total_Amt__, isSubDriver___, Pic, sumVolume, Invoice_No, Warehouse, Trip_Description, Remark_Header}
            rowdsTransportManifestRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdsTransportManifestRow)
            Return rowdsTransportManifestRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dsTransportManifestDataTable = CType(MyBase.Clone(), dsTransportManifestDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dsTransportManifestDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnTransportManifest_Index___ = MyBase.Columns("TransportManifest_Index   ")
            Me.columnTrip_NO = MyBase.Columns("Trip_NO")
            Me.columnTrip_Create = MyBase.Columns("Trip_Create")
            Me.columnForwarder = MyBase.Columns("Forwarder")
            Me.columnRefno = MyBase.Columns("Refno")
            Me.columnDateRef = MyBase.Columns("DateRef")
            Me.columnDlCode = MyBase.Columns("DlCode")
            Me.columnCustomerName_TH = MyBase.Columns("CustomerName_TH")
            Me.columnCustomerName_ENG = MyBase.Columns("CustomerName_ENG")
            Me.columnPartNo = MyBase.Columns("PartNo")
            Me.columnPartName_TH = MyBase.Columns("PartName_TH")
            Me.columnPartName_ENG = MyBase.Columns("PartName_ENG")
            Me.columnTotal_Qty = MyBase.Columns("Total_Qty")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnVolume = MyBase.Columns("Volume")
            Me.columnTotalTransportPaid = MyBase.Columns("TotalTransportPaid")
            Me.columnTotalTransportCharged = MyBase.Columns("TotalTransportCharged")
            Me.columnRemark = MyBase.Columns("Remark")
            Me.columnTotal_Amt__ = MyBase.Columns("Total_Amt  ")
            Me.columnisSubDriver___ = MyBase.Columns("isSubDriver   ")
            Me.columnPic = MyBase.Columns("Pic")
            Me.columnsumVolume = MyBase.Columns("sumVolume")
            Me.columnInvoice_No = MyBase.Columns("Invoice_No")
            Me.columnWarehouse = MyBase.Columns("Warehouse")
            Me.columnTrip_Description = MyBase.Columns("Trip_Description")
            Me.columnRemark_Header = MyBase.Columns("Remark_Header")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnTransportManifest_Index___ = New Global.System.Data.DataColumn("TransportManifest_Index   ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransportManifest_Index___)
            Me.columnTrip_NO = New Global.System.Data.DataColumn("Trip_NO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrip_NO)
            Me.columnTrip_Create = New Global.System.Data.DataColumn("Trip_Create", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrip_Create)
            Me.columnForwarder = New Global.System.Data.DataColumn("Forwarder", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForwarder)
            Me.columnRefno = New Global.System.Data.DataColumn("Refno", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefno)
            Me.columnDateRef = New Global.System.Data.DataColumn("DateRef", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateRef)
            Me.columnDlCode = New Global.System.Data.DataColumn("DlCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDlCode)
            Me.columnCustomerName_TH = New Global.System.Data.DataColumn("CustomerName_TH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerName_TH)
            Me.columnCustomerName_ENG = New Global.System.Data.DataColumn("CustomerName_ENG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerName_ENG)
            Me.columnPartNo = New Global.System.Data.DataColumn("PartNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartNo)
            Me.columnPartName_TH = New Global.System.Data.DataColumn("PartName_TH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartName_TH)
            Me.columnPartName_ENG = New Global.System.Data.DataColumn("PartName_ENG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartName_ENG)
            Me.columnTotal_Qty = New Global.System.Data.DataColumn("Total_Qty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Qty)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnVolume = New Global.System.Data.DataColumn("Volume", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolume)
            Me.columnTotalTransportPaid = New Global.System.Data.DataColumn("TotalTransportPaid", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalTransportPaid)
            Me.columnTotalTransportCharged = New Global.System.Data.DataColumn("TotalTransportCharged", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalTransportCharged)
            Me.columnRemark = New Global.System.Data.DataColumn("Remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemark)
            Me.columnTotal_Amt__ = New Global.System.Data.DataColumn("Total_Amt  ", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Amt__)
            Me.columnisSubDriver___ = New Global.System.Data.DataColumn("isSubDriver   ", GetType(Char), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnisSubDriver___)
            Me.columnPic = New Global.System.Data.DataColumn("Pic", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPic)
            Me.columnsumVolume = New Global.System.Data.DataColumn("sumVolume", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsumVolume)
            Me.columnInvoice_No = New Global.System.Data.DataColumn("Invoice_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_No)
            Me.columnWarehouse = New Global.System.Data.DataColumn("Warehouse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouse)
            Me.columnTrip_Description = New Global.System.Data.DataColumn("Trip_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrip_Description)
            Me.columnRemark_Header = New Global.System.Data.DataColumn("Remark_Header", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemark_Header)
            Me.ExtendedProperties.Add("Generator_TablePropName", "_dsTransportManifest")
            Me.ExtendedProperties.Add("Generator_UserTableName", "dsTransportManifest")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewdsTransportManifestRow() As dsTransportManifestRow
            Return CType(Me.NewRow, dsTransportManifestRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dsTransportManifestRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dsTransportManifestRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.dsTransportManifestRowChangedEvent) Is Nothing) Then
                RaiseEvent dsTransportManifestRowChanged(Me, New dsTransportManifestRowChangeEvent(CType(e.Row, dsTransportManifestRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.dsTransportManifestRowChangingEvent) Is Nothing) Then
                RaiseEvent dsTransportManifestRowChanging(Me, New dsTransportManifestRowChangeEvent(CType(e.Row, dsTransportManifestRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.dsTransportManifestRowDeletedEvent) Is Nothing) Then
                RaiseEvent dsTransportManifestRowDeleted(Me, New dsTransportManifestRowChangeEvent(CType(e.Row, dsTransportManifestRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.dsTransportManifestRowDeletingEvent) Is Nothing) Then
                RaiseEvent dsTransportManifestRowDeleting(Me, New dsTransportManifestRowChangeEvent(CType(e.Row, dsTransportManifestRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemovedsTransportManifestRow(ByVal row As dsTransportManifestRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTransportManifest = New dsTransportManifest()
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
            attribute2.FixedValue = "dsTransportManifestDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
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
    Partial Public Class dsTransportManifestRow
        Inherits Global.System.Data.DataRow

        Private tabledsTransportManifest As dsTransportManifestDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledsTransportManifest = CType(Me.Table, dsTransportManifestDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TransportManifest_Index___() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.TransportManifest_Index___Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransportManifest_Index   ' in table 'dsTransportManifest' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.TransportManifest_Index___Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Trip_NO() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.Trip_NOColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Trip_NO' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.Trip_NOColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Trip_Create() As Date
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.Trip_CreateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Trip_Create' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tabledsTransportManifest.Trip_CreateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Forwarder() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.ForwarderColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Forwarder' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.ForwarderColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Refno() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.RefnoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Refno' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.RefnoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DateRef() As Date
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.DateRefColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateRef' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tabledsTransportManifest.DateRefColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DlCode() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.DlCodeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DlCode' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.DlCodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CustomerName_TH() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.CustomerName_THColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerName_TH' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.CustomerName_THColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CustomerName_ENG() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.CustomerName_ENGColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerName_ENG' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.CustomerName_ENGColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PartNo() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.PartNoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartNo' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.PartNoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PartName_TH() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.PartName_THColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartName_TH' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.PartName_THColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PartName_ENG() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.PartName_ENGColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartName_ENG' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.PartName_ENGColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Total_Qty() As Long
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.Total_QtyColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Qty' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tabledsTransportManifest.Total_QtyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Qty() As Long
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.QtyColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tabledsTransportManifest.QtyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Volume() As Long
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.VolumeColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Volume' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tabledsTransportManifest.VolumeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TotalTransportPaid() As Long
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.TotalTransportPaidColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalTransportPaid' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tabledsTransportManifest.TotalTransportPaidColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TotalTransportCharged() As Long
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.TotalTransportChargedColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalTransportCharged' in table 'dsTransportManifest' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tabledsTransportManifest.TotalTransportChargedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Remark() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.RemarkColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remark' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.RemarkColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Total_Amt__() As Long
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.Total_Amt__Column), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Amt  ' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tabledsTransportManifest.Total_Amt__Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property isSubDriver___() As Char
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.isSubDriver___Column), Char)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'isSubDriver   ' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Char)
                Me(Me.tabledsTransportManifest.isSubDriver___Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Pic() As Byte()
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.PicColumn), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pic' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tabledsTransportManifest.PicColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property sumVolume() As Double
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.sumVolumeColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sumVolume' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tabledsTransportManifest.sumVolumeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Invoice_No() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.Invoice_NoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_No' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.Invoice_NoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Warehouse() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.WarehouseColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Warehouse' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.WarehouseColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Trip_Description() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.Trip_DescriptionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Trip_Description' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.Trip_DescriptionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Remark_Header() As String
            Get
                Try
                    Return CType(Me(Me.tabledsTransportManifest.Remark_HeaderColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remark_Header' in table 'dsTransportManifest' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabledsTransportManifest.Remark_HeaderColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTransportManifest_Index___Null() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.TransportManifest_Index___Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTransportManifest_Index___Null()
            Me(Me.tabledsTransportManifest.TransportManifest_Index___Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTrip_NONull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.Trip_NOColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTrip_NONull()
            Me(Me.tabledsTransportManifest.Trip_NOColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTrip_CreateNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.Trip_CreateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTrip_CreateNull()
            Me(Me.tabledsTransportManifest.Trip_CreateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsForwarderNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.ForwarderColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetForwarderNull()
            Me(Me.tabledsTransportManifest.ForwarderColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRefnoNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.RefnoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRefnoNull()
            Me(Me.tabledsTransportManifest.RefnoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDateRefNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.DateRefColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDateRefNull()
            Me(Me.tabledsTransportManifest.DateRefColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDlCodeNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.DlCodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDlCodeNull()
            Me(Me.tabledsTransportManifest.DlCodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomerName_THNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.CustomerName_THColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomerName_THNull()
            Me(Me.tabledsTransportManifest.CustomerName_THColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomerName_ENGNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.CustomerName_ENGColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomerName_ENGNull()
            Me(Me.tabledsTransportManifest.CustomerName_ENGColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPartNoNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.PartNoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPartNoNull()
            Me(Me.tabledsTransportManifest.PartNoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPartName_THNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.PartName_THColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPartName_THNull()
            Me(Me.tabledsTransportManifest.PartName_THColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPartName_ENGNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.PartName_ENGColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPartName_ENGNull()
            Me(Me.tabledsTransportManifest.PartName_ENGColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotal_QtyNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.Total_QtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotal_QtyNull()
            Me(Me.tabledsTransportManifest.Total_QtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.QtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyNull()
            Me(Me.tabledsTransportManifest.QtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVolumeNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.VolumeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVolumeNull()
            Me(Me.tabledsTransportManifest.VolumeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotalTransportPaidNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.TotalTransportPaidColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotalTransportPaidNull()
            Me(Me.tabledsTransportManifest.TotalTransportPaidColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotalTransportChargedNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.TotalTransportChargedColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotalTransportChargedNull()
            Me(Me.tabledsTransportManifest.TotalTransportChargedColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRemarkNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.RemarkColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRemarkNull()
            Me(Me.tabledsTransportManifest.RemarkColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotal_Amt__Null() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.Total_Amt__Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotal_Amt__Null()
            Me(Me.tabledsTransportManifest.Total_Amt__Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsisSubDriver___Null() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.isSubDriver___Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetisSubDriver___Null()
            Me(Me.tabledsTransportManifest.isSubDriver___Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPicNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.PicColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPicNull()
            Me(Me.tabledsTransportManifest.PicColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IssumVolumeNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.sumVolumeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetsumVolumeNull()
            Me(Me.tabledsTransportManifest.sumVolumeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsInvoice_NoNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.Invoice_NoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetInvoice_NoNull()
            Me(Me.tabledsTransportManifest.Invoice_NoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsWarehouseNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.WarehouseColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetWarehouseNull()
            Me(Me.tabledsTransportManifest.WarehouseColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTrip_DescriptionNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.Trip_DescriptionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTrip_DescriptionNull()
            Me(Me.tabledsTransportManifest.Trip_DescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRemark_HeaderNull() As Boolean
            Return Me.IsNull(Me.tabledsTransportManifest.Remark_HeaderColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRemark_HeaderNull()
            Me(Me.tabledsTransportManifest.Remark_HeaderColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class dsTransportManifestRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As dsTransportManifestRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As dsTransportManifestRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As dsTransportManifestRow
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
