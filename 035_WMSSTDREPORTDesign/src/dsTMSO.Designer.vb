Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsTMSO"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsTMSO
    Inherits Global.System.Data.DataSet

    Private tableVIEW_Sharp_RPT_TMSO As VIEW_Sharp_RPT_TMSODataTable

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
            If (Not (ds.Tables("VIEW_Sharp_RPT_TMSO")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_Sharp_RPT_TMSODataTable(ds.Tables("VIEW_Sharp_RPT_TMSO")))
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
    Public ReadOnly Property VIEW_Sharp_RPT_TMSO() As VIEW_Sharp_RPT_TMSODataTable
        Get
            Return Me.tableVIEW_Sharp_RPT_TMSO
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
        Dim cln As dsTMSO = CType(MyBase.Clone, dsTMSO)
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
            If (Not (ds.Tables("VIEW_Sharp_RPT_TMSO")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_Sharp_RPT_TMSODataTable(ds.Tables("VIEW_Sharp_RPT_TMSO")))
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
        Me.tableVIEW_Sharp_RPT_TMSO = CType(MyBase.Tables("VIEW_Sharp_RPT_TMSO"), VIEW_Sharp_RPT_TMSODataTable)
        If (initTable = True) Then
            If (Not (Me.tableVIEW_Sharp_RPT_TMSO) Is Nothing) Then
                Me.tableVIEW_Sharp_RPT_TMSO.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "dsTMSO"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsTMSO.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVIEW_Sharp_RPT_TMSO = New VIEW_Sharp_RPT_TMSODataTable()
        MyBase.Tables.Add(Me.tableVIEW_Sharp_RPT_TMSO)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeVIEW_Sharp_RPT_TMSO() As Boolean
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
        Dim ds As dsTMSO = New dsTMSO()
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

    Public Delegate Sub VIEW_Sharp_RPT_TMSORowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_Sharp_RPT_TMSORowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class VIEW_Sharp_RPT_TMSODataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnSalesOrder_Index As Global.System.Data.DataColumn

        Private columnSalesOrder_No As Global.System.Data.DataColumn

        Private columnSalesOrder_Date As Global.System.Data.DataColumn

        Private columnCompany_Name As Global.System.Data.DataColumn

        Private columnSubRoute As Global.System.Data.DataColumn

        Private columnTransportManifest_Index As Global.System.Data.DataColumn

        Private columnDriver_name As Global.System.Data.DataColumn

        Private columnTM_Status As Global.System.Data.DataColumn

        Private columnTime_DeliveryToDestination As Global.System.Data.DataColumn

        Private columnTime_DocTripConfirmed As Global.System.Data.DataColumn

        Private columnDistrict As Global.System.Data.DataColumn

        Private columnProvince As Global.System.Data.DataColumn

        Private columnTotal_Qty As Global.System.Data.DataColumn

        Private columnVehicle_No As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "VIEW_Sharp_RPT_TMSO"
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
        Public ReadOnly Property SalesOrder_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesOrder_Index
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SalesOrder_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesOrder_No
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SalesOrder_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesOrder_Date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Company_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany_Name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SubRouteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubRoute
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TransportManifest_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransportManifest_Index
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Driver_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDriver_name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TM_StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTM_Status
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Time_DeliveryToDestinationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime_DeliveryToDestination
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Time_DocTripConfirmedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTime_DocTripConfirmed
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DistrictColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistrict
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ProvinceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProvince
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Total_QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Qty
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Vehicle_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVehicle_No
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_Sharp_RPT_TMSORow
            Get
                Return CType(Me.Rows(index), VIEW_Sharp_RPT_TMSORow)
            End Get
        End Property

        Public Event VIEW_Sharp_RPT_TMSORowChanging As VIEW_Sharp_RPT_TMSORowChangeEventHandler

        Public Event VIEW_Sharp_RPT_TMSORowChanged As VIEW_Sharp_RPT_TMSORowChangeEventHandler

        Public Event VIEW_Sharp_RPT_TMSORowDeleting As VIEW_Sharp_RPT_TMSORowChangeEventHandler

        Public Event VIEW_Sharp_RPT_TMSORowDeleted As VIEW_Sharp_RPT_TMSORowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddVIEW_Sharp_RPT_TMSORow(ByVal row As VIEW_Sharp_RPT_TMSORow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddVIEW_Sharp_RPT_TMSORow(ByVal SalesOrder_Index As String, ByVal SalesOrder_No As String, ByVal SalesOrder_Date As Date, ByVal Company_Name As String, ByVal SubRoute As String, ByVal TransportManifest_Index As String, ByVal Driver_name As String, ByVal TM_Status As String, ByVal Time_DeliveryToDestination As Date, ByVal Time_DocTripConfirmed As Date, ByVal District As String, ByVal Province As String, ByVal Total_Qty As Double, ByVal Vehicle_No As String) As VIEW_Sharp_RPT_TMSORow
            Dim rowVIEW_Sharp_RPT_TMSORow As VIEW_Sharp_RPT_TMSORow = CType(Me.NewRow, VIEW_Sharp_RPT_TMSORow)
            Dim columnValuesArray() As Object = New Object() {SalesOrder_Index, SalesOrder_No, SalesOrder_Date, Company_Name, SubRoute, TransportManifest_Index, Driver_name, TM_Status, Time_DeliveryToDestination, Time_DocTripConfirmed, District, Province, Total_Qty, Vehicle_No}
            rowVIEW_Sharp_RPT_TMSORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVIEW_Sharp_RPT_TMSORow)
            Return rowVIEW_Sharp_RPT_TMSORow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIEW_Sharp_RPT_TMSODataTable = CType(MyBase.Clone, VIEW_Sharp_RPT_TMSODataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIEW_Sharp_RPT_TMSODataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnSalesOrder_Index = MyBase.Columns("SalesOrder_Index")
            Me.columnSalesOrder_No = MyBase.Columns("SalesOrder_No")
            Me.columnSalesOrder_Date = MyBase.Columns("SalesOrder_Date")
            Me.columnCompany_Name = MyBase.Columns("Company_Name")
            Me.columnSubRoute = MyBase.Columns("SubRoute")
            Me.columnTransportManifest_Index = MyBase.Columns("TransportManifest_Index")
            Me.columnDriver_name = MyBase.Columns("Driver_name")
            Me.columnTM_Status = MyBase.Columns("TM_Status")
            Me.columnTime_DeliveryToDestination = MyBase.Columns("Time_DeliveryToDestination")
            Me.columnTime_DocTripConfirmed = MyBase.Columns("Time_DocTripConfirmed")
            Me.columnDistrict = MyBase.Columns("District")
            Me.columnProvince = MyBase.Columns("Province")
            Me.columnTotal_Qty = MyBase.Columns("Total_Qty")
            Me.columnVehicle_No = MyBase.Columns("Vehicle_No")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnSalesOrder_Index = New Global.System.Data.DataColumn("SalesOrder_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesOrder_Index)
            Me.columnSalesOrder_No = New Global.System.Data.DataColumn("SalesOrder_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesOrder_No)
            Me.columnSalesOrder_Date = New Global.System.Data.DataColumn("SalesOrder_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesOrder_Date)
            Me.columnCompany_Name = New Global.System.Data.DataColumn("Company_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany_Name)
            Me.columnSubRoute = New Global.System.Data.DataColumn("SubRoute", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubRoute)
            Me.columnTransportManifest_Index = New Global.System.Data.DataColumn("TransportManifest_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransportManifest_Index)
            Me.columnDriver_name = New Global.System.Data.DataColumn("Driver_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDriver_name)
            Me.columnTM_Status = New Global.System.Data.DataColumn("TM_Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTM_Status)
            Me.columnTime_DeliveryToDestination = New Global.System.Data.DataColumn("Time_DeliveryToDestination", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTime_DeliveryToDestination)
            Me.columnTime_DocTripConfirmed = New Global.System.Data.DataColumn("Time_DocTripConfirmed", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTime_DocTripConfirmed)
            Me.columnDistrict = New Global.System.Data.DataColumn("District", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistrict)
            Me.columnProvince = New Global.System.Data.DataColumn("Province", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvince)
            Me.columnTotal_Qty = New Global.System.Data.DataColumn("Total_Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Qty)
            Me.columnVehicle_No = New Global.System.Data.DataColumn("Vehicle_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVehicle_No)
            Me.columnSalesOrder_Index.AllowDBNull = False
            Me.columnSalesOrder_Index.MaxLength = 13
            Me.columnSalesOrder_No.MaxLength = 50
            Me.columnCompany_Name.MaxLength = 100
            Me.columnSubRoute.MaxLength = 100
            Me.columnTransportManifest_Index.MaxLength = 13
            Me.columnDriver_name.MaxLength = 255
            Me.columnTM_Status.MaxLength = 100
            Me.columnDistrict.MaxLength = 255
            Me.columnProvince.MaxLength = 255
            Me.columnVehicle_No.AllowDBNull = False
            Me.columnVehicle_No.MaxLength = 13
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewVIEW_Sharp_RPT_TMSORow() As VIEW_Sharp_RPT_TMSORow
            Return CType(Me.NewRow, VIEW_Sharp_RPT_TMSORow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIEW_Sharp_RPT_TMSORow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIEW_Sharp_RPT_TMSORow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VIEW_Sharp_RPT_TMSORowChanged(Me, New VIEW_Sharp_RPT_TMSORowChangeEvent(CType(e.Row, VIEW_Sharp_RPT_TMSORow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VIEW_Sharp_RPT_TMSORowChanging(Me, New VIEW_Sharp_RPT_TMSORowChangeEvent(CType(e.Row, VIEW_Sharp_RPT_TMSORow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VIEW_Sharp_RPT_TMSORowDeleted(Me, New VIEW_Sharp_RPT_TMSORowChangeEvent(CType(e.Row, VIEW_Sharp_RPT_TMSORow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VIEW_Sharp_RPT_TMSORowDeleting(Me, New VIEW_Sharp_RPT_TMSORowChangeEvent(CType(e.Row, VIEW_Sharp_RPT_TMSORow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveVIEW_Sharp_RPT_TMSORow(ByVal row As VIEW_Sharp_RPT_TMSORow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTMSO = New dsTMSO()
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
            attribute2.FixedValue = "VIEW_Sharp_RPT_TMSODataTable"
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
    Public Class VIEW_Sharp_RPT_TMSORow
        Inherits Global.System.Data.DataRow

        Private tableVIEW_Sharp_RPT_TMSO As VIEW_Sharp_RPT_TMSODataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIEW_Sharp_RPT_TMSO = CType(Me.Table, VIEW_Sharp_RPT_TMSODataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SalesOrder_Index() As String
            Get
                Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.SalesOrder_IndexColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.SalesOrder_IndexColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SalesOrder_No() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.SalesOrder_NoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesOrder_No' in table 'VIEW_Sharp_RPT_TMSO' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.SalesOrder_NoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SalesOrder_Date() As Date
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.SalesOrder_DateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesOrder_Date' in table 'VIEW_Sharp_RPT_TMSO' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.SalesOrder_DateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Company_Name() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.Company_NameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Company_Name' in table 'VIEW_Sharp_RPT_TMSO' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.Company_NameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SubRoute() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.SubRouteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubRoute' in table 'VIEW_Sharp_RPT_TMSO' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.SubRouteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TransportManifest_Index() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.TransportManifest_IndexColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransportManifest_Index' in table 'VIEW_Sharp_RPT_TMSO' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.TransportManifest_IndexColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Driver_name() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.Driver_nameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Driver_name' in table 'VIEW_Sharp_RPT_TMSO' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.Driver_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TM_Status() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.TM_StatusColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TM_Status' in table 'VIEW_Sharp_RPT_TMSO' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.TM_StatusColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Time_DeliveryToDestination() As Date
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.Time_DeliveryToDestinationColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Time_DeliveryToDestination' in table 'VIEW_Sharp_RPT_TMSO' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.Time_DeliveryToDestinationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Time_DocTripConfirmed() As Date
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.Time_DocTripConfirmedColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Time_DocTripConfirmed' in table 'VIEW_Sharp_RPT_TMSO' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.Time_DocTripConfirmedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property District() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.DistrictColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'District' in table 'VIEW_Sharp_RPT_TMSO' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.DistrictColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Province() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.ProvinceColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Province' in table 'VIEW_Sharp_RPT_TMSO' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.ProvinceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Total_Qty() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.Total_QtyColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Qty' in table 'VIEW_Sharp_RPT_TMSO' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.Total_QtyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Vehicle_No() As String
            Get
                Return CType(Me(Me.tableVIEW_Sharp_RPT_TMSO.Vehicle_NoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_Sharp_RPT_TMSO.Vehicle_NoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSalesOrder_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.SalesOrder_NoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSalesOrder_NoNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.SalesOrder_NoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSalesOrder_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.SalesOrder_DateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSalesOrder_DateNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.SalesOrder_DateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCompany_NameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.Company_NameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCompany_NameNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.Company_NameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSubRouteNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.SubRouteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSubRouteNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.SubRouteColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTransportManifest_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.TransportManifest_IndexColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTransportManifest_IndexNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.TransportManifest_IndexColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDriver_nameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.Driver_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDriver_nameNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.Driver_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTM_StatusNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.TM_StatusColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTM_StatusNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.TM_StatusColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTime_DeliveryToDestinationNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.Time_DeliveryToDestinationColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTime_DeliveryToDestinationNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.Time_DeliveryToDestinationColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTime_DocTripConfirmedNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.Time_DocTripConfirmedColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTime_DocTripConfirmedNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.Time_DocTripConfirmedColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDistrictNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.DistrictColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDistrictNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.DistrictColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsProvinceNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.ProvinceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetProvinceNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.ProvinceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotal_QtyNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_Sharp_RPT_TMSO.Total_QtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotal_QtyNull()
            Me(Me.tableVIEW_Sharp_RPT_TMSO.Total_QtyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class VIEW_Sharp_RPT_TMSORowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VIEW_Sharp_RPT_TMSORow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As VIEW_Sharp_RPT_TMSORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As VIEW_Sharp_RPT_TMSORow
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
