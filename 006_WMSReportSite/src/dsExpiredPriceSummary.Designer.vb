'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsExpiredPriceSummary"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsExpiredPriceSummary
    Inherits Global.System.Data.DataSet
    
    Private tableVIEW_StockAgeSummary_ByTag As VIEW_StockAgeSummary_ByTagDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("VIEW_StockAgeSummary_ByTag")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_StockAgeSummary_ByTagDataTable(ds.Tables("VIEW_StockAgeSummary_ByTag")))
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
    Public ReadOnly Property VIEW_StockAgeSummary_ByTag() As VIEW_StockAgeSummary_ByTagDataTable
        Get
            Return Me.tableVIEW_StockAgeSummary_ByTag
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
        Dim cln As dsExpiredPriceSummary = CType(MyBase.Clone,dsExpiredPriceSummary)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("VIEW_StockAgeSummary_ByTag")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_StockAgeSummary_ByTagDataTable(ds.Tables("VIEW_StockAgeSummary_ByTag")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
        Me.tableVIEW_StockAgeSummary_ByTag = CType(MyBase.Tables("VIEW_StockAgeSummary_ByTag"),VIEW_StockAgeSummary_ByTagDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVIEW_StockAgeSummary_ByTag) Is Nothing) Then
                Me.tableVIEW_StockAgeSummary_ByTag.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsExpiredPriceSummary"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsExpiredPriceSummary.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVIEW_StockAgeSummary_ByTag = New VIEW_StockAgeSummary_ByTagDataTable()
        MyBase.Tables.Add(Me.tableVIEW_StockAgeSummary_ByTag)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVIEW_StockAgeSummary_ByTag() As Boolean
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
        Dim ds As dsExpiredPriceSummary = New dsExpiredPriceSummary()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub VIEW_StockAgeSummary_ByTagRowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_StockAgeSummary_ByTagRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class VIEW_StockAgeSummary_ByTagDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSku_Index As Global.System.Data.DataColumn
        
        Private columnSku_Id As Global.System.Data.DataColumn
        
        Private columnProduct_Name_th As Global.System.Data.DataColumn
        
        Private columnProduct_Name_en As Global.System.Data.DataColumn
        
        Private columnPLot As Global.System.Data.DataColumn
        
        Private columnItemStatus_Index As Global.System.Data.DataColumn
        
        Private columnItemStatus_Id As Global.System.Data.DataColumn
        
        Private columnItemStatus_Des As Global.System.Data.DataColumn
        
        Private columnQty_Recieve_Package As Global.System.Data.DataColumn
        
        Private columnQty_Bal As Global.System.Data.DataColumn
        
        Private columnLocation_Alias As Global.System.Data.DataColumn
        
        Private columnWarehouse_Index As Global.System.Data.DataColumn
        
        Private columnRoom_Index As Global.System.Data.DataColumn
        
        Private columnMfg_Date As Global.System.Data.DataColumn
        
        Private columnExp_Date As Global.System.Data.DataColumn
        
        Private columnProductType_Index As Global.System.Data.DataColumn
        
        Private columnProductType_Des As Global.System.Data.DataColumn
        
        Private columnCustomer_Index As Global.System.Data.DataColumn
        
        Private columnPackage_sku As Global.System.Data.DataColumn
        
        Private columnRecive_Package As Global.System.Data.DataColumn
        
        Private columnOrder_Date As Global.System.Data.DataColumn
        
        Private columnOrder_No As Global.System.Data.DataColumn
        
        Private columnTag_No As Global.System.Data.DataColumn
        
        Private columnLocationBalance_Index As Global.System.Data.DataColumn
        
        Private columnVolume_Bal As Global.System.Data.DataColumn
        
        Private columnWeight_Bal As Global.System.Data.DataColumn
        
        Private columnLot_No As Global.System.Data.DataColumn
        
        Private columnOrder_Index As Global.System.Data.DataColumn
        
        Private columnCustomer_Name As Global.System.Data.DataColumn
        
        Private columnSerial_No As Global.System.Data.DataColumn
        
        Private columnPallet_Qty As Global.System.Data.DataColumn
        
        Private columnProduct_Index As Global.System.Data.DataColumn
        
        Private columnLocation_Index As Global.System.Data.DataColumn
        
        Private columnAgeRemain As Global.System.Data.DataColumn
        
        Private columnAgeCountFromMfg As Global.System.Data.DataColumn
        
        Private columnAgeCountFromReceive As Global.System.Data.DataColumn
        
        Private columnPallet_No As Global.System.Data.DataColumn
        
        Private columnSKU_Name_th As Global.System.Data.DataColumn
        
        Private columnSKU_Name_en As Global.System.Data.DataColumn
        
        Private columnAgeHalfLife As Global.System.Data.DataColumn
        
        Private columnRef_No2 As Global.System.Data.DataColumn
        
        Private columnRef_No3 As Global.System.Data.DataColumn
        
        Private columnPrice1 As Global.System.Data.DataColumn
        
        Private columnSumPrice As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VIEW_StockAgeSummary_ByTag"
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
        Public ReadOnly Property PLotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLot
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
        Public ReadOnly Property ItemStatus_DesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStatus_Des
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_Recieve_PackageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_Recieve_Package
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_BalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_Bal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Location_AliasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Alias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Warehouse_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouse_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Room_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoom_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mfg_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMfg_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Exp_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExp_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductType_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductType_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductType_DesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductType_Des
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Customer_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Package_skuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackage_sku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Recive_PackageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecive_Package
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Order_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Order_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tag_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTag_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationBalance_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationBalance_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Volume_BalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolume_Bal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Weight_BalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight_Bal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lot_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLot_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Order_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Customer_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Serial_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerial_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pallet_QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPallet_Qty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Location_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AgeRemainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgeRemain
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AgeCountFromMfgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgeCountFromMfg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AgeCountFromReceiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgeCountFromReceive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pallet_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPallet_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SKU_Name_thColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSKU_Name_th
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SKU_Name_enColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSKU_Name_en
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AgeHalfLifeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgeHalfLife
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ref_No2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ref_No3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumPrice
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_StockAgeSummary_ByTagRow
            Get
                Return CType(Me.Rows(index),VIEW_StockAgeSummary_ByTagRow)
            End Get
        End Property
        
        Public Event VIEW_StockAgeSummary_ByTagRowChanging As VIEW_StockAgeSummary_ByTagRowChangeEventHandler
        
        Public Event VIEW_StockAgeSummary_ByTagRowChanged As VIEW_StockAgeSummary_ByTagRowChangeEventHandler
        
        Public Event VIEW_StockAgeSummary_ByTagRowDeleting As VIEW_StockAgeSummary_ByTagRowChangeEventHandler
        
        Public Event VIEW_StockAgeSummary_ByTagRowDeleted As VIEW_StockAgeSummary_ByTagRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVIEW_StockAgeSummary_ByTagRow(ByVal row As VIEW_StockAgeSummary_ByTagRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVIEW_StockAgeSummary_ByTagRow( _
                    ByVal Sku_Index As String,  _
                    ByVal Sku_Id As String,  _
                    ByVal Product_Name_th As String,  _
                    ByVal Product_Name_en As String,  _
                    ByVal PLot As String,  _
                    ByVal ItemStatus_Index As String,  _
                    ByVal ItemStatus_Id As String,  _
                    ByVal ItemStatus_Des As String,  _
                    ByVal Qty_Recieve_Package As Double,  _
                    ByVal Qty_Bal As Double,  _
                    ByVal Location_Alias As String,  _
                    ByVal Warehouse_Index As String,  _
                    ByVal Room_Index As String,  _
                    ByVal Mfg_Date As Date,  _
                    ByVal Exp_Date As Date,  _
                    ByVal ProductType_Index As String,  _
                    ByVal ProductType_Des As String,  _
                    ByVal Customer_Index As String,  _
                    ByVal Package_sku As String,  _
                    ByVal Recive_Package As String,  _
                    ByVal Order_Date As Date,  _
                    ByVal Order_No As String,  _
                    ByVal Tag_No As String,  _
                    ByVal LocationBalance_Index As String,  _
                    ByVal Volume_Bal As Double,  _
                    ByVal Weight_Bal As Double,  _
                    ByVal Lot_No As String,  _
                    ByVal Order_Index As String,  _
                    ByVal Customer_Name As String,  _
                    ByVal Serial_No As String,  _
                    ByVal Pallet_Qty As Integer,  _
                    ByVal Product_Index As String,  _
                    ByVal Location_Index As String,  _
                    ByVal AgeRemain As Integer,  _
                    ByVal AgeCountFromMfg As Integer,  _
                    ByVal AgeCountFromReceive As Integer,  _
                    ByVal Pallet_No As String,  _
                    ByVal SKU_Name_th As String,  _
                    ByVal SKU_Name_en As String,  _
                    ByVal AgeHalfLife As Integer,  _
                    ByVal Ref_No2 As String,  _
                    ByVal Ref_No3 As String,  _
                    ByVal Price1 As Double,  _
                    ByVal SumPrice As Double) As VIEW_StockAgeSummary_ByTagRow
            Dim rowVIEW_StockAgeSummary_ByTagRow As VIEW_StockAgeSummary_ByTagRow = CType(Me.NewRow,VIEW_StockAgeSummary_ByTagRow)
            Dim columnValuesArray() As Object = New Object() {Sku_Index, Sku_Id, Product_Name_th, Product_Name_en, PLot, ItemStatus_Index, ItemStatus_Id, ItemStatus_Des, Qty_Recieve_Package, Qty_Bal, Location_Alias, Warehouse_Index, Room_Index, Mfg_Date, Exp_Date, ProductType_Index, ProductType_Des, Customer_Index, Package_sku, Recive_Package, Order_Date, Order_No, Tag_No, LocationBalance_Index, Volume_Bal, Weight_Bal, Lot_No, Order_Index, Customer_Name, Serial_No, Pallet_Qty, Product_Index, Location_Index, AgeRemain, AgeCountFromMfg, AgeCountFromReceive, Pallet_No, SKU_Name_th, SKU_Name_en, AgeHalfLife, Ref_No2, Ref_No3, Price1, SumPrice}
            rowVIEW_StockAgeSummary_ByTagRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVIEW_StockAgeSummary_ByTagRow)
            Return rowVIEW_StockAgeSummary_ByTagRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIEW_StockAgeSummary_ByTagDataTable = CType(MyBase.Clone,VIEW_StockAgeSummary_ByTagDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIEW_StockAgeSummary_ByTagDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSku_Index = MyBase.Columns("Sku_Index")
            Me.columnSku_Id = MyBase.Columns("Sku_Id")
            Me.columnProduct_Name_th = MyBase.Columns("Product_Name_th")
            Me.columnProduct_Name_en = MyBase.Columns("Product_Name_en")
            Me.columnPLot = MyBase.Columns("PLot")
            Me.columnItemStatus_Index = MyBase.Columns("ItemStatus_Index")
            Me.columnItemStatus_Id = MyBase.Columns("ItemStatus_Id")
            Me.columnItemStatus_Des = MyBase.Columns("ItemStatus_Des")
            Me.columnQty_Recieve_Package = MyBase.Columns("Qty_Recieve_Package")
            Me.columnQty_Bal = MyBase.Columns("Qty_Bal")
            Me.columnLocation_Alias = MyBase.Columns("Location_Alias")
            Me.columnWarehouse_Index = MyBase.Columns("Warehouse_Index")
            Me.columnRoom_Index = MyBase.Columns("Room_Index")
            Me.columnMfg_Date = MyBase.Columns("Mfg_Date")
            Me.columnExp_Date = MyBase.Columns("Exp_Date")
            Me.columnProductType_Index = MyBase.Columns("ProductType_Index")
            Me.columnProductType_Des = MyBase.Columns("ProductType_Des")
            Me.columnCustomer_Index = MyBase.Columns("Customer_Index")
            Me.columnPackage_sku = MyBase.Columns("Package_sku")
            Me.columnRecive_Package = MyBase.Columns("Recive_Package")
            Me.columnOrder_Date = MyBase.Columns("Order_Date")
            Me.columnOrder_No = MyBase.Columns("Order_No")
            Me.columnTag_No = MyBase.Columns("Tag_No")
            Me.columnLocationBalance_Index = MyBase.Columns("LocationBalance_Index")
            Me.columnVolume_Bal = MyBase.Columns("Volume_Bal")
            Me.columnWeight_Bal = MyBase.Columns("Weight_Bal")
            Me.columnLot_No = MyBase.Columns("Lot_No")
            Me.columnOrder_Index = MyBase.Columns("Order_Index")
            Me.columnCustomer_Name = MyBase.Columns("Customer_Name")
            Me.columnSerial_No = MyBase.Columns("Serial_No")
            Me.columnPallet_Qty = MyBase.Columns("Pallet_Qty")
            Me.columnProduct_Index = MyBase.Columns("Product_Index")
            Me.columnLocation_Index = MyBase.Columns("Location_Index")
            Me.columnAgeRemain = MyBase.Columns("AgeRemain")
            Me.columnAgeCountFromMfg = MyBase.Columns("AgeCountFromMfg")
            Me.columnAgeCountFromReceive = MyBase.Columns("AgeCountFromReceive")
            Me.columnPallet_No = MyBase.Columns("Pallet_No")
            Me.columnSKU_Name_th = MyBase.Columns("SKU_Name_th")
            Me.columnSKU_Name_en = MyBase.Columns("SKU_Name_en")
            Me.columnAgeHalfLife = MyBase.Columns("AgeHalfLife")
            Me.columnRef_No2 = MyBase.Columns("Ref_No2")
            Me.columnRef_No3 = MyBase.Columns("Ref_No3")
            Me.columnPrice1 = MyBase.Columns("Price1")
            Me.columnSumPrice = MyBase.Columns("SumPrice")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSku_Index = New Global.System.Data.DataColumn("Sku_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Index)
            Me.columnSku_Id = New Global.System.Data.DataColumn("Sku_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Id)
            Me.columnProduct_Name_th = New Global.System.Data.DataColumn("Product_Name_th", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Name_th)
            Me.columnProduct_Name_en = New Global.System.Data.DataColumn("Product_Name_en", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Name_en)
            Me.columnPLot = New Global.System.Data.DataColumn("PLot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLot)
            Me.columnItemStatus_Index = New Global.System.Data.DataColumn("ItemStatus_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatus_Index)
            Me.columnItemStatus_Id = New Global.System.Data.DataColumn("ItemStatus_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatus_Id)
            Me.columnItemStatus_Des = New Global.System.Data.DataColumn("ItemStatus_Des", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatus_Des)
            Me.columnQty_Recieve_Package = New Global.System.Data.DataColumn("Qty_Recieve_Package", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_Recieve_Package)
            Me.columnQty_Bal = New Global.System.Data.DataColumn("Qty_Bal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_Bal)
            Me.columnLocation_Alias = New Global.System.Data.DataColumn("Location_Alias", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Alias)
            Me.columnWarehouse_Index = New Global.System.Data.DataColumn("Warehouse_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouse_Index)
            Me.columnRoom_Index = New Global.System.Data.DataColumn("Room_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoom_Index)
            Me.columnMfg_Date = New Global.System.Data.DataColumn("Mfg_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMfg_Date)
            Me.columnExp_Date = New Global.System.Data.DataColumn("Exp_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExp_Date)
            Me.columnProductType_Index = New Global.System.Data.DataColumn("ProductType_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductType_Index)
            Me.columnProductType_Des = New Global.System.Data.DataColumn("ProductType_Des", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductType_Des)
            Me.columnCustomer_Index = New Global.System.Data.DataColumn("Customer_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Index)
            Me.columnPackage_sku = New Global.System.Data.DataColumn("Package_sku", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackage_sku)
            Me.columnRecive_Package = New Global.System.Data.DataColumn("Recive_Package", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecive_Package)
            Me.columnOrder_Date = New Global.System.Data.DataColumn("Order_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Date)
            Me.columnOrder_No = New Global.System.Data.DataColumn("Order_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_No)
            Me.columnTag_No = New Global.System.Data.DataColumn("Tag_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTag_No)
            Me.columnLocationBalance_Index = New Global.System.Data.DataColumn("LocationBalance_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationBalance_Index)
            Me.columnVolume_Bal = New Global.System.Data.DataColumn("Volume_Bal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolume_Bal)
            Me.columnWeight_Bal = New Global.System.Data.DataColumn("Weight_Bal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Bal)
            Me.columnLot_No = New Global.System.Data.DataColumn("Lot_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLot_No)
            Me.columnOrder_Index = New Global.System.Data.DataColumn("Order_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Index)
            Me.columnCustomer_Name = New Global.System.Data.DataColumn("Customer_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Name)
            Me.columnSerial_No = New Global.System.Data.DataColumn("Serial_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerial_No)
            Me.columnPallet_Qty = New Global.System.Data.DataColumn("Pallet_Qty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPallet_Qty)
            Me.columnProduct_Index = New Global.System.Data.DataColumn("Product_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Index)
            Me.columnLocation_Index = New Global.System.Data.DataColumn("Location_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Index)
            Me.columnAgeRemain = New Global.System.Data.DataColumn("AgeRemain", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgeRemain)
            Me.columnAgeCountFromMfg = New Global.System.Data.DataColumn("AgeCountFromMfg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgeCountFromMfg)
            Me.columnAgeCountFromReceive = New Global.System.Data.DataColumn("AgeCountFromReceive", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgeCountFromReceive)
            Me.columnPallet_No = New Global.System.Data.DataColumn("Pallet_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPallet_No)
            Me.columnSKU_Name_th = New Global.System.Data.DataColumn("SKU_Name_th", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSKU_Name_th)
            Me.columnSKU_Name_en = New Global.System.Data.DataColumn("SKU_Name_en", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSKU_Name_en)
            Me.columnAgeHalfLife = New Global.System.Data.DataColumn("AgeHalfLife", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgeHalfLife)
            Me.columnRef_No2 = New Global.System.Data.DataColumn("Ref_No2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_No2)
            Me.columnRef_No3 = New Global.System.Data.DataColumn("Ref_No3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_No3)
            Me.columnPrice1 = New Global.System.Data.DataColumn("Price1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice1)
            Me.columnSumPrice = New Global.System.Data.DataColumn("SumPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumPrice)
            Me.columnSku_Index.MaxLength = 13
            Me.columnSku_Id.MaxLength = 50
            Me.columnProduct_Name_th.MaxLength = 100
            Me.columnProduct_Name_en.MaxLength = 100
            Me.columnPLot.MaxLength = 50
            Me.columnItemStatus_Index.MaxLength = 13
            Me.columnItemStatus_Id.MaxLength = 15
            Me.columnItemStatus_Des.MaxLength = 100
            Me.columnLocation_Alias.MaxLength = 50
            Me.columnWarehouse_Index.MaxLength = 13
            Me.columnRoom_Index.MaxLength = 50
            Me.columnProductType_Index.MaxLength = 13
            Me.columnProductType_Des.MaxLength = 100
            Me.columnCustomer_Index.MaxLength = 13
            Me.columnPackage_sku.MaxLength = 100
            Me.columnRecive_Package.MaxLength = 100
            Me.columnOrder_No.MaxLength = 50
            Me.columnTag_No.AllowDBNull = false
            Me.columnTag_No.MaxLength = 50
            Me.columnLocationBalance_Index.AllowDBNull = false
            Me.columnLocationBalance_Index.MaxLength = 13
            Me.columnLot_No.MaxLength = 50
            Me.columnOrder_Index.MaxLength = 13
            Me.columnCustomer_Name.MaxLength = 100
            Me.columnSerial_No.MaxLength = 50
            Me.columnProduct_Index.MaxLength = 13
            Me.columnLocation_Index.AllowDBNull = false
            Me.columnLocation_Index.MaxLength = 13
            Me.columnAgeRemain.ReadOnly = true
            Me.columnAgeCountFromMfg.ReadOnly = true
            Me.columnAgeCountFromReceive.ReadOnly = true
            Me.columnPallet_No.MaxLength = 100
            Me.columnSKU_Name_th.MaxLength = 100
            Me.columnSKU_Name_en.MaxLength = 100
            Me.columnAgeHalfLife.ReadOnly = true
            Me.columnRef_No2.MaxLength = 50
            Me.columnRef_No3.MaxLength = 500
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVIEW_StockAgeSummary_ByTagRow() As VIEW_StockAgeSummary_ByTagRow
            Return CType(Me.NewRow,VIEW_StockAgeSummary_ByTagRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIEW_StockAgeSummary_ByTagRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIEW_StockAgeSummary_ByTagRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VIEW_StockAgeSummary_ByTagRowChanged(Me, New VIEW_StockAgeSummary_ByTagRowChangeEvent(CType(e.Row,VIEW_StockAgeSummary_ByTagRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VIEW_StockAgeSummary_ByTagRowChanging(Me, New VIEW_StockAgeSummary_ByTagRowChangeEvent(CType(e.Row,VIEW_StockAgeSummary_ByTagRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VIEW_StockAgeSummary_ByTagRowDeleted(Me, New VIEW_StockAgeSummary_ByTagRowChangeEvent(CType(e.Row,VIEW_StockAgeSummary_ByTagRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VIEW_StockAgeSummary_ByTagRowDeleting(Me, New VIEW_StockAgeSummary_ByTagRowChangeEvent(CType(e.Row,VIEW_StockAgeSummary_ByTagRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVIEW_StockAgeSummary_ByTagRow(ByVal row As VIEW_StockAgeSummary_ByTagRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsExpiredPriceSummary = New dsExpiredPriceSummary()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "VIEW_StockAgeSummary_ByTagDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_StockAgeSummary_ByTagRow
        Inherits Global.System.Data.DataRow
        
        Private tableVIEW_StockAgeSummary_ByTag As VIEW_StockAgeSummary_ByTagDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIEW_StockAgeSummary_ByTag = CType(Me.Table,VIEW_StockAgeSummary_ByTagDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Sku_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Index' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Sku_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Sku_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Id' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Sku_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Name_th() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Product_Name_thColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Name_th' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Product_Name_thColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Name_en() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Product_Name_enColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Name_en' in table 'VIEW_StockAgeSummary_ByTag' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Product_Name_enColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLot() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.PLotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLot' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.PLotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemStatus_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemStatus_Index' in table 'VIEW_StockAgeSummary_ByTag' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemStatus_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemStatus_Id' in table 'VIEW_StockAgeSummary_ByTag' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemStatus_Des() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_DesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemStatus_Des' in table 'VIEW_StockAgeSummary_ByTag' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_DesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_Recieve_Package() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Qty_Recieve_PackageColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Recieve_Package' in table 'VIEW_StockAgeSummary_ByTag' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Qty_Recieve_PackageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_Bal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Qty_BalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Bal' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Qty_BalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Alias() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Location_AliasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location_Alias' in table 'VIEW_StockAgeSummary_ByTag' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Location_AliasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Warehouse_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Warehouse_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Warehouse_Index' in table 'VIEW_StockAgeSummary_ByTag' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Warehouse_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Room_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Room_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Room_Index' in table 'VIEW_StockAgeSummary_ByTag' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Room_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mfg_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Mfg_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mfg_Date' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Mfg_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exp_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Exp_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exp_Date' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Exp_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductType_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.ProductType_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductType_Index' in table 'VIEW_StockAgeSummary_ByTag' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.ProductType_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductType_Des() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.ProductType_DesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductType_Des' in table 'VIEW_StockAgeSummary_ByTag' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.ProductType_DesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Customer_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Index' in table 'VIEW_StockAgeSummary_ByTag' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Customer_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Package_sku() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Package_skuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Package_sku' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Package_skuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Recive_Package() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Recive_PackageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Recive_Package' in table 'VIEW_StockAgeSummary_ByTag' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Recive_PackageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Order_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Date' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Order_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Order_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_No' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Order_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tag_No() As String
            Get
                Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Tag_NoColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Tag_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationBalance_Index() As String
            Get
                Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.LocationBalance_IndexColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.LocationBalance_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Volume_Bal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Volume_BalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Volume_Bal' in table 'VIEW_StockAgeSummary_ByTag' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Volume_BalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Weight_Bal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Weight_BalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight_Bal' in table 'VIEW_StockAgeSummary_ByTag' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Weight_BalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lot_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Lot_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lot_No' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Lot_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Order_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Index' in table 'VIEW_StockAgeSummary_ByTag' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Order_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Customer_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Name' in table 'VIEW_StockAgeSummary_ByTag' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Customer_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Serial_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Serial_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Serial_No' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Serial_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pallet_Qty() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Pallet_QtyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pallet_Qty' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Pallet_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Product_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Index' in table 'VIEW_StockAgeSummary_ByTag' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Product_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Index() As String
            Get
                Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Location_IndexColumn),String)
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Location_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AgeRemain() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeRemainColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgeRemain' in table 'VIEW_StockAgeSummary_ByTag' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeRemainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AgeCountFromMfg() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeCountFromMfgColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgeCountFromMfg' in table 'VIEW_StockAgeSummary_ByTag' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeCountFromMfgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AgeCountFromReceive() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeCountFromReceiveColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgeCountFromReceive' in table 'VIEW_StockAgeSummary_ByTag' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeCountFromReceiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pallet_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Pallet_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pallet_No' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Pallet_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SKU_Name_th() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.SKU_Name_thColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SKU_Name_th' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.SKU_Name_thColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SKU_Name_en() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.SKU_Name_enColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SKU_Name_en' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.SKU_Name_enColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AgeHalfLife() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeHalfLifeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgeHalfLife' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeHalfLifeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ref_No2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Ref_No2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No2' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Ref_No2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ref_No3() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Ref_No3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No3' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Ref_No3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.Price1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price1' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.Price1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SumPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_StockAgeSummary_ByTag.SumPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumPrice' in table 'VIEW_StockAgeSummary_ByTag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_StockAgeSummary_ByTag.SumPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Sku_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_IndexNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Sku_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Sku_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_IdNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Sku_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct_Name_thNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Product_Name_thColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct_Name_thNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Product_Name_thColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct_Name_enNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Product_Name_enColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct_Name_enNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Product_Name_enColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLotNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.PLotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLotNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.PLotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemStatus_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemStatus_IndexNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemStatus_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemStatus_IdNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemStatus_DesNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_DesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemStatus_DesNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.ItemStatus_DesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_Recieve_PackageNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Qty_Recieve_PackageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_Recieve_PackageNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Qty_Recieve_PackageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_BalNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Qty_BalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_BalNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Qty_BalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocation_AliasNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Location_AliasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocation_AliasNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Location_AliasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWarehouse_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Warehouse_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWarehouse_IndexNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Warehouse_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoom_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Room_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoom_IndexNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Room_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMfg_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Mfg_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMfg_DateNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Mfg_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExp_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Exp_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExp_DateNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Exp_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductType_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.ProductType_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductType_IndexNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.ProductType_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductType_DesNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.ProductType_DesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductType_DesNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.ProductType_DesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomer_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Customer_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomer_IndexNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Customer_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPackage_skuNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Package_skuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPackage_skuNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Package_skuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecive_PackageNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Recive_PackageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecive_PackageNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Recive_PackageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrder_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Order_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrder_DateNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Order_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrder_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Order_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrder_NoNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Order_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolume_BalNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Volume_BalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolume_BalNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Volume_BalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeight_BalNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Weight_BalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeight_BalNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Weight_BalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLot_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Lot_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLot_NoNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Lot_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrder_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Order_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrder_IndexNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Order_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomer_NameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Customer_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomer_NameNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Customer_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerial_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Serial_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerial_NoNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Serial_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPallet_QtyNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Pallet_QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPallet_QtyNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Pallet_QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Product_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct_IndexNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Product_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAgeRemainNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.AgeRemainColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAgeRemainNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeRemainColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAgeCountFromMfgNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.AgeCountFromMfgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAgeCountFromMfgNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeCountFromMfgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAgeCountFromReceiveNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.AgeCountFromReceiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAgeCountFromReceiveNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeCountFromReceiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPallet_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Pallet_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPallet_NoNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Pallet_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSKU_Name_thNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.SKU_Name_thColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSKU_Name_thNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.SKU_Name_thColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSKU_Name_enNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.SKU_Name_enColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSKU_Name_enNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.SKU_Name_enColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAgeHalfLifeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.AgeHalfLifeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAgeHalfLifeNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.AgeHalfLifeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRef_No2Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Ref_No2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRef_No2Null()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Ref_No2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRef_No3Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Ref_No3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRef_No3Null()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Ref_No3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice1Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.Price1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice1Null()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.Price1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumPriceNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_StockAgeSummary_ByTag.SumPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumPriceNull()
            Me(Me.tableVIEW_StockAgeSummary_ByTag.SumPriceColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_StockAgeSummary_ByTagRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VIEW_StockAgeSummary_ByTagRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VIEW_StockAgeSummary_ByTagRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As VIEW_StockAgeSummary_ByTagRow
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
