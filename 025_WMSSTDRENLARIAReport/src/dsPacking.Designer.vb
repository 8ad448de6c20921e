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
 Global.System.Xml.Serialization.XmlRootAttribute("dsPacking"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsPacking
    Inherits Global.System.Data.DataSet
    
    Private tableView_rptPacking As View_rptPackingDataTable
    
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
            If (Not (ds.Tables("View_rptPacking")) Is Nothing) Then
                MyBase.Tables.Add(New View_rptPackingDataTable(ds.Tables("View_rptPacking")))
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
    Public ReadOnly Property View_rptPacking() As View_rptPackingDataTable
        Get
            Return Me.tableView_rptPacking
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
        Dim cln As dsPacking = CType(MyBase.Clone,dsPacking)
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
            If (Not (ds.Tables("View_rptPacking")) Is Nothing) Then
                MyBase.Tables.Add(New View_rptPackingDataTable(ds.Tables("View_rptPacking")))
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
        Me.tableView_rptPacking = CType(MyBase.Tables("View_rptPacking"),View_rptPackingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_rptPacking) Is Nothing) Then
                Me.tableView_rptPacking.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsPacking"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsPacking.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableView_rptPacking = New View_rptPackingDataTable()
        MyBase.Tables.Add(Me.tableView_rptPacking)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeView_rptPacking() As Boolean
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
        Dim ds As dsPacking = New dsPacking()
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
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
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
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub View_rptPackingRowChangeEventHandler(ByVal sender As Object, ByVal e As View_rptPackingRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class View_rptPackingDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnPackingItem_Index As Global.System.Data.DataColumn
        
        Private columnPacking_No As Global.System.Data.DataColumn
        
        Private columnPacking_date As Global.System.Data.DataColumn
        
        Private columnProcess_Id As Global.System.Data.DataColumn
        
        Private columnstatus As Global.System.Data.DataColumn
        
        Private columncomment As Global.System.Data.DataColumn
        
        Private columnQty_Product As Global.System.Data.DataColumn
        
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
        
        Private columnEmployee_Index As Global.System.Data.DataColumn
        
        Private columnEmployee_name As Global.System.Data.DataColumn
        
        Private columnWork_Round As Global.System.Data.DataColumn
        
        Private columnPacking_WorkTime_No As Global.System.Data.DataColumn
        
        Private columnWork_house As Global.System.Data.DataColumn
        
        Private columnEmployee_num As Global.System.Data.DataColumn
        
        Private columnHouse_perEmployee As Global.System.Data.DataColumn
        
        Private columnServiceRate As Global.System.Data.DataColumn
        
        Private columnQtyItem As Global.System.Data.DataColumn
        
        Private columnCommentItem As Global.System.Data.DataColumn
        
        Private columnSKU_IdItem As Global.System.Data.DataColumn
        
        Private columnProduct As Global.System.Data.DataColumn
        
        Private columnProductItem As Global.System.Data.DataColumn
        
        Private columnPackageItem As Global.System.Data.DataColumn
        
        Private columnItemStatusItem As Global.System.Data.DataColumn
        
        Private columnPLot As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnDistrict As Global.System.Data.DataColumn
        
        Private columnProvince As Global.System.Data.DataColumn
        
        Private columnCountry_Name As Global.System.Data.DataColumn
        
        Private columnCountry_Name_Th As Global.System.Data.DataColumn
        
        Private columnPostcode As Global.System.Data.DataColumn
        
        Private columnTel As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnMobile As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnContact_Person As Global.System.Data.DataColumn
        
        Private columnContact_Person2 As Global.System.Data.DataColumn
        
        Private columnContact_Person3 As Global.System.Data.DataColumn
        
        Private columnCustomer_Id As Global.System.Data.DataColumn
        
        Private columnPacking_Index As Global.System.Data.DataColumn
        
        Private columnRef_No1 As Global.System.Data.DataColumn
        
        Private columnRef_No2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "View_rptPacking"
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
        Public ReadOnly Property PackingItem_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackingItem_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Packing_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPacking_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Packing_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPacking_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Process_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcess_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property commentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncomment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_ProductColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_Product
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Weight_SumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight_Sum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeZ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolume
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RoundColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRound
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Start_Load_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStart_Load_Time
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property End_Load_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnd_Load_Time
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Leave_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeave_Time
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Destination_InColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestination_In
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Destination_OutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestination_Out
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Return_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturn_Time
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cost_Time_TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost_Time_Total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property House_Peremployee_TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHouse_Peremployee_Total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Employee_TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployee_Total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property House_TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHouse_Total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cost_WorktotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost_Worktotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cost_PerworkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost_Perwork
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Type_WorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType_Work
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_WorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_Work
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Package_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackage_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DocumentType_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocumentType_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DocumentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocumentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Customer_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Customer_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Employee_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployee_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Employee_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployee_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Work_RoundColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWork_Round
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Packing_WorkTime_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPacking_WorkTime_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Work_houseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWork_house
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Employee_numColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployee_num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property House_perEmployeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHouse_perEmployee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ServiceRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyItem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommentItem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SKU_IdItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSKU_IdItem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductItem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PackageItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackageItem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemStatusItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStatusItem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PLotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DistrictColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistrict
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProvinceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProvince
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Country_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Country_Name_ThColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry_Name_Th
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMobile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Contact_PersonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContact_Person
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Contact_Person2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnContact_Person2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Contact_Person3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnContact_Person3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Customer_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Packing_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPacking_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ref_No1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ref_No2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No2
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As View_rptPackingRow
            Get
                Return CType(Me.Rows(index),View_rptPackingRow)
            End Get
        End Property
        
        Public Event View_rptPackingRowChanging As View_rptPackingRowChangeEventHandler
        
        Public Event View_rptPackingRowChanged As View_rptPackingRowChangeEventHandler
        
        Public Event View_rptPackingRowDeleting As View_rptPackingRowChangeEventHandler
        
        Public Event View_rptPackingRowDeleted As View_rptPackingRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddView_rptPackingRow(ByVal row As View_rptPackingRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddView_rptPackingRow( _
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
                    ByVal Employee_Index As String,  _
                    ByVal Employee_name As String,  _
                    ByVal Work_Round As Integer,  _
                    ByVal Packing_WorkTime_No As String,  _
                    ByVal Work_house As Double,  _
                    ByVal Employee_num As Integer,  _
                    ByVal House_perEmployee As Double,  _
                    ByVal ServiceRate As Double,  _
                    ByVal QtyItem As Double,  _
                    ByVal CommentItem As String,  _
                    ByVal SKU_IdItem As String,  _
                    ByVal Product As String,  _
                    ByVal ProductItem As String,  _
                    ByVal PackageItem As String,  _
                    ByVal ItemStatusItem As String,  _
                    ByVal PLot As String,  _
                    ByVal Address As String,  _
                    ByVal District As String,  _
                    ByVal Province As String,  _
                    ByVal Country_Name As String,  _
                    ByVal Country_Name_Th As String,  _
                    ByVal Postcode As String,  _
                    ByVal Tel As String,  _
                    ByVal Fax As String,  _
                    ByVal Mobile As String,  _
                    ByVal Email As String,  _
                    ByVal Contact_Person As String,  _
                    ByVal Contact_Person2 As String,  _
                    ByVal Contact_Person3 As String,  _
                    ByVal Customer_Id As String,  _
                    ByVal Packing_Index As String,  _
                    ByVal Ref_No1 As String,  _
                    ByVal Ref_No2 As String) As View_rptPackingRow
            Dim rowView_rptPackingRow As View_rptPackingRow = CType(Me.NewRow,View_rptPackingRow)
            Dim columnValuesArray() As Object = New Object() {PackingItem_Index, Packing_No, Packing_date, Process_Id, status, comment, Qty_Product, Weight, Weight_Sum, VolumeX, VolumeY, VolumeZ, Volume, Cost, Round, Start_Load_Time, End_Load_Time, Leave_Time, Destination_In, Destination_Out, Return_Time, Cost_Time_Total, House_Peremployee_Total, Employee_Total, House_Total, Cost_Worktotal, Cost_Perwork, Type_Work, Qty_Work, Sku_Id, Description, Package_Index, Sku_Index, DocumentType_Index, DocumentType, Customer_Index, Customer_Name, Employee_Index, Employee_name, Work_Round, Packing_WorkTime_No, Work_house, Employee_num, House_perEmployee, ServiceRate, QtyItem, CommentItem, SKU_IdItem, Product, ProductItem, PackageItem, ItemStatusItem, PLot, Address, District, Province, Country_Name, Country_Name_Th, Postcode, Tel, Fax, Mobile, Email, Contact_Person, Contact_Person2, Contact_Person3, Customer_Id, Packing_Index, Ref_No1, Ref_No2}
            rowView_rptPackingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowView_rptPackingRow)
            Return rowView_rptPackingRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As View_rptPackingDataTable = CType(MyBase.Clone,View_rptPackingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New View_rptPackingDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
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
            Me.columnEmployee_Index = MyBase.Columns("Employee_Index")
            Me.columnEmployee_name = MyBase.Columns("Employee_name")
            Me.columnWork_Round = MyBase.Columns("Work_Round")
            Me.columnPacking_WorkTime_No = MyBase.Columns("Packing_WorkTime_No")
            Me.columnWork_house = MyBase.Columns("Work_house")
            Me.columnEmployee_num = MyBase.Columns("Employee_num")
            Me.columnHouse_perEmployee = MyBase.Columns("House_perEmployee")
            Me.columnServiceRate = MyBase.Columns("ServiceRate")
            Me.columnQtyItem = MyBase.Columns("QtyItem")
            Me.columnCommentItem = MyBase.Columns("CommentItem")
            Me.columnSKU_IdItem = MyBase.Columns("SKU_IdItem")
            Me.columnProduct = MyBase.Columns("Product")
            Me.columnProductItem = MyBase.Columns("ProductItem")
            Me.columnPackageItem = MyBase.Columns("PackageItem")
            Me.columnItemStatusItem = MyBase.Columns("ItemStatusItem")
            Me.columnPLot = MyBase.Columns("PLot")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnDistrict = MyBase.Columns("District")
            Me.columnProvince = MyBase.Columns("Province")
            Me.columnCountry_Name = MyBase.Columns("Country_Name")
            Me.columnCountry_Name_Th = MyBase.Columns("Country_Name_Th")
            Me.columnPostcode = MyBase.Columns("Postcode")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnContact_Person = MyBase.Columns("Contact_Person")
            Me.columnContact_Person2 = MyBase.Columns("Contact_Person2")
            Me.columnContact_Person3 = MyBase.Columns("Contact_Person3")
            Me.columnCustomer_Id = MyBase.Columns("Customer_Id")
            Me.columnPacking_Index = MyBase.Columns("Packing_Index")
            Me.columnRef_No1 = MyBase.Columns("Ref_No1")
            Me.columnRef_No2 = MyBase.Columns("Ref_No2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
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
            Me.columnEmployee_Index = New Global.System.Data.DataColumn("Employee_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployee_Index)
            Me.columnEmployee_name = New Global.System.Data.DataColumn("Employee_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployee_name)
            Me.columnWork_Round = New Global.System.Data.DataColumn("Work_Round", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWork_Round)
            Me.columnPacking_WorkTime_No = New Global.System.Data.DataColumn("Packing_WorkTime_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPacking_WorkTime_No)
            Me.columnWork_house = New Global.System.Data.DataColumn("Work_house", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWork_house)
            Me.columnEmployee_num = New Global.System.Data.DataColumn("Employee_num", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployee_num)
            Me.columnHouse_perEmployee = New Global.System.Data.DataColumn("House_perEmployee", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHouse_perEmployee)
            Me.columnServiceRate = New Global.System.Data.DataColumn("ServiceRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceRate)
            Me.columnQtyItem = New Global.System.Data.DataColumn("QtyItem", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyItem)
            Me.columnCommentItem = New Global.System.Data.DataColumn("CommentItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommentItem)
            Me.columnSKU_IdItem = New Global.System.Data.DataColumn("SKU_IdItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSKU_IdItem)
            Me.columnProduct = New Global.System.Data.DataColumn("Product", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct)
            Me.columnProductItem = New Global.System.Data.DataColumn("ProductItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductItem)
            Me.columnPackageItem = New Global.System.Data.DataColumn("PackageItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackageItem)
            Me.columnItemStatusItem = New Global.System.Data.DataColumn("ItemStatusItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatusItem)
            Me.columnPLot = New Global.System.Data.DataColumn("PLot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLot)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnDistrict = New Global.System.Data.DataColumn("District", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistrict)
            Me.columnProvince = New Global.System.Data.DataColumn("Province", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProvince)
            Me.columnCountry_Name = New Global.System.Data.DataColumn("Country_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountry_Name)
            Me.columnCountry_Name_Th = New Global.System.Data.DataColumn("Country_Name_Th", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountry_Name_Th)
            Me.columnPostcode = New Global.System.Data.DataColumn("Postcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostcode)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnMobile = New Global.System.Data.DataColumn("Mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobile)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnContact_Person = New Global.System.Data.DataColumn("Contact_Person", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_Person)
            Me.columnContact_Person2 = New Global.System.Data.DataColumn("Contact_Person2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_Person2)
            Me.columnContact_Person3 = New Global.System.Data.DataColumn("Contact_Person3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContact_Person3)
            Me.columnCustomer_Id = New Global.System.Data.DataColumn("Customer_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Id)
            Me.columnPacking_Index = New Global.System.Data.DataColumn("Packing_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPacking_Index)
            Me.columnRef_No1 = New Global.System.Data.DataColumn("Ref_No1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_No1)
            Me.columnRef_No2 = New Global.System.Data.DataColumn("Ref_No2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_No2)
            Me.columnPackingItem_Index.AllowDBNull = false
            Me.columnPackingItem_Index.MaxLength = 13
            Me.columnPacking_No.MaxLength = 50
            Me.columncomment.MaxLength = 100
            Me.columnType_Work.MaxLength = 100
            Me.columnSku_Id.MaxLength = 50
            Me.columnDescription.MaxLength = 100
            Me.columnPackage_Index.MaxLength = 13
            Me.columnSku_Index.MaxLength = 13
            Me.columnDocumentType_Index.MaxLength = 13
            Me.columnDocumentType.MaxLength = 100
            Me.columnCustomer_Index.MaxLength = 13
            Me.columnCustomer_Name.MaxLength = 100
            Me.columnEmployee_Index.MaxLength = 13
            Me.columnEmployee_name.MaxLength = 50
            Me.columnPacking_WorkTime_No.MaxLength = 50
            Me.columnCommentItem.MaxLength = 100
            Me.columnSKU_IdItem.MaxLength = 50
            Me.columnProduct.MaxLength = 100
            Me.columnProductItem.MaxLength = 100
            Me.columnPackageItem.MaxLength = 100
            Me.columnItemStatusItem.MaxLength = 100
            Me.columnPLot.MaxLength = 50
            Me.columnAddress.MaxLength = 255
            Me.columnDistrict.MaxLength = 255
            Me.columnProvince.MaxLength = 255
            Me.columnCountry_Name.MaxLength = 255
            Me.columnCountry_Name_Th.MaxLength = 255
            Me.columnPostcode.MaxLength = 100
            Me.columnTel.MaxLength = 100
            Me.columnFax.MaxLength = 100
            Me.columnMobile.MaxLength = 100
            Me.columnEmail.MaxLength = 100
            Me.columnContact_Person.MaxLength = 100
            Me.columnContact_Person2.MaxLength = 100
            Me.columnContact_Person3.MaxLength = 100
            Me.columnCustomer_Id.MaxLength = 13
            Me.columnPacking_Index.AllowDBNull = false
            Me.columnPacking_Index.MaxLength = 13
            Me.columnRef_No1.MaxLength = 50
            Me.columnRef_No2.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewView_rptPackingRow() As View_rptPackingRow
            Return CType(Me.NewRow,View_rptPackingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New View_rptPackingRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(View_rptPackingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent View_rptPackingRowChanged(Me, New View_rptPackingRowChangeEvent(CType(e.Row,View_rptPackingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent View_rptPackingRowChanging(Me, New View_rptPackingRowChangeEvent(CType(e.Row,View_rptPackingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent View_rptPackingRowDeleted(Me, New View_rptPackingRowChangeEvent(CType(e.Row,View_rptPackingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent View_rptPackingRowDeleting(Me, New View_rptPackingRowChangeEvent(CType(e.Row,View_rptPackingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveView_rptPackingRow(ByVal row As View_rptPackingRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsPacking = New dsPacking()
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
            attribute2.FixedValue = "View_rptPackingDataTable"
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
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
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
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class View_rptPackingRow
        Inherits Global.System.Data.DataRow
        
        Private tableView_rptPacking As View_rptPackingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableView_rptPacking = CType(Me.Table,View_rptPackingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PackingItem_Index() As String
            Get
                Return CType(Me(Me.tableView_rptPacking.PackingItem_IndexColumn),String)
            End Get
            Set
                Me(Me.tableView_rptPacking.PackingItem_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Packing_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Packing_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Packing_No' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Packing_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Packing_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Packing_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Packing_date' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Packing_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Process_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Process_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Process_Id' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Process_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.statusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'status' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property comment() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.commentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comment' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.commentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_Product() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Qty_ProductColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Product' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Qty_ProductColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Weight() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.WeightColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.WeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Weight_Sum() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Weight_SumColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight_Sum' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Weight_SumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.VolumeXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolumeX' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.VolumeXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeY() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.VolumeYColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolumeY' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.VolumeYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VolumeZ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.VolumeZColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VolumeZ' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.VolumeZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Volume() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.VolumeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Volume' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.VolumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.CostColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.CostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Round() As Date
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.RoundColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Round' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.RoundColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Start_Load_Time() As Date
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Start_Load_TimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Start_Load_Time' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Start_Load_TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property End_Load_Time() As Date
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.End_Load_TimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'End_Load_Time' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.End_Load_TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Leave_Time() As Date
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Leave_TimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Leave_Time' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Leave_TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Destination_In() As Date
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Destination_InColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Destination_In' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Destination_InColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Destination_Out() As Date
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Destination_OutColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Destination_Out' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Destination_OutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Return_Time() As Date
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Return_TimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Return_Time' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Return_TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost_Time_Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Cost_Time_TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Time_Total' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Cost_Time_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property House_Peremployee_Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.House_Peremployee_TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'House_Peremployee_Total' in table 'View_rptPacking' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.House_Peremployee_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Employee_Total() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Employee_TotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Employee_Total' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Employee_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property House_Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.House_TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'House_Total' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.House_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost_Worktotal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Cost_WorktotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Worktotal' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Cost_WorktotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost_Perwork() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Cost_PerworkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Perwork' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Cost_PerworkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type_Work() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Type_WorkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type_Work' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Type_WorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_Work() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Qty_WorkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Work' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Qty_WorkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Sku_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Id' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Sku_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Package_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Package_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Package_Index' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Package_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Sku_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Index' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Sku_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocumentType_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.DocumentType_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DocumentType_Index' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.DocumentType_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocumentType() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.DocumentTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DocumentType' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.DocumentTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Customer_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Index' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Customer_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Customer_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Name' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Customer_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Employee_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Employee_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Employee_Index' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Employee_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Employee_name() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Employee_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Employee_name' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Employee_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Work_Round() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Work_RoundColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Work_Round' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Work_RoundColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Packing_WorkTime_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Packing_WorkTime_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Packing_WorkTime_No' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Packing_WorkTime_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Work_house() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Work_houseColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Work_house' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Work_houseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Employee_num() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Employee_numColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Employee_num' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Employee_numColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property House_perEmployee() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.House_perEmployeeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'House_perEmployee' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.House_perEmployeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ServiceRate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.ServiceRateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceRate' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.ServiceRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyItem() As Double
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.QtyItemColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyItem' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.QtyItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommentItem() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.CommentItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CommentItem' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.CommentItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SKU_IdItem() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.SKU_IdItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SKU_IdItem' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.SKU_IdItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.ProductColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.ProductColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductItem() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.ProductItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductItem' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.ProductItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PackageItem() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.PackageItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PackageItem' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.PackageItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemStatusItem() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.ItemStatusItemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemStatusItem' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.ItemStatusItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLot() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.PLotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLot' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.PLotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property District() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.DistrictColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'District' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.DistrictColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Province() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.ProvinceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Province' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.ProvinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Country_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Country_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Country_Name' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Country_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Country_Name_Th() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Country_Name_ThColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Country_Name_Th' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Country_Name_ThColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Postcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.PostcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Postcode' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.PostcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tel() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.TelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tel' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.TelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mobile() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.MobileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mobile' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.MobileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Contact_Person() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Contact_PersonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contact_Person' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Contact_PersonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Contact_Person2() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Contact_Person2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contact_Person2' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Contact_Person2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Contact_Person3() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Contact_Person3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contact_Person3' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Contact_Person3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Customer_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Id' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Customer_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Packing_Index() As String
            Get
                Return CType(Me(Me.tableView_rptPacking.Packing_IndexColumn),String)
            End Get
            Set
                Me(Me.tableView_rptPacking.Packing_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ref_No1() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Ref_No1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No1' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Ref_No1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ref_No2() As String
            Get
                Try 
                    Return CType(Me(Me.tableView_rptPacking.Ref_No2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No2' in table 'View_rptPacking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableView_rptPacking.Ref_No2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPacking_NoNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Packing_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPacking_NoNull()
            Me(Me.tableView_rptPacking.Packing_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPacking_dateNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Packing_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPacking_dateNull()
            Me(Me.tableView_rptPacking.Packing_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcess_IdNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Process_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcess_IdNull()
            Me(Me.tableView_rptPacking.Process_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsstatusNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.statusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetstatusNull()
            Me(Me.tableView_rptPacking.statusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscommentNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.commentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcommentNull()
            Me(Me.tableView_rptPacking.commentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_ProductNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Qty_ProductColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_ProductNull()
            Me(Me.tableView_rptPacking.Qty_ProductColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeightNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.WeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeightNull()
            Me(Me.tableView_rptPacking.WeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeight_SumNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Weight_SumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeight_SumNull()
            Me(Me.tableView_rptPacking.Weight_SumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeXNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.VolumeXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeXNull()
            Me(Me.tableView_rptPacking.VolumeXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeYNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.VolumeYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeYNull()
            Me(Me.tableView_rptPacking.VolumeYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeZNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.VolumeZColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeZNull()
            Me(Me.tableView_rptPacking.VolumeZColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.VolumeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeNull()
            Me(Me.tableView_rptPacking.VolumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.CostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostNull()
            Me(Me.tableView_rptPacking.CostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoundNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.RoundColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoundNull()
            Me(Me.tableView_rptPacking.RoundColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStart_Load_TimeNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Start_Load_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStart_Load_TimeNull()
            Me(Me.tableView_rptPacking.Start_Load_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnd_Load_TimeNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.End_Load_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnd_Load_TimeNull()
            Me(Me.tableView_rptPacking.End_Load_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeave_TimeNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Leave_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeave_TimeNull()
            Me(Me.tableView_rptPacking.Leave_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestination_InNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Destination_InColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestination_InNull()
            Me(Me.tableView_rptPacking.Destination_InColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestination_OutNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Destination_OutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestination_OutNull()
            Me(Me.tableView_rptPacking.Destination_OutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReturn_TimeNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Return_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReturn_TimeNull()
            Me(Me.tableView_rptPacking.Return_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCost_Time_TotalNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Cost_Time_TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCost_Time_TotalNull()
            Me(Me.tableView_rptPacking.Cost_Time_TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHouse_Peremployee_TotalNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.House_Peremployee_TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHouse_Peremployee_TotalNull()
            Me(Me.tableView_rptPacking.House_Peremployee_TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployee_TotalNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Employee_TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployee_TotalNull()
            Me(Me.tableView_rptPacking.Employee_TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHouse_TotalNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.House_TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHouse_TotalNull()
            Me(Me.tableView_rptPacking.House_TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCost_WorktotalNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Cost_WorktotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCost_WorktotalNull()
            Me(Me.tableView_rptPacking.Cost_WorktotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCost_PerworkNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Cost_PerworkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCost_PerworkNull()
            Me(Me.tableView_rptPacking.Cost_PerworkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsType_WorkNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Type_WorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetType_WorkNull()
            Me(Me.tableView_rptPacking.Type_WorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_WorkNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Qty_WorkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_WorkNull()
            Me(Me.tableView_rptPacking.Qty_WorkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_IdNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Sku_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_IdNull()
            Me(Me.tableView_rptPacking.Sku_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableView_rptPacking.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPackage_IndexNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Package_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPackage_IndexNull()
            Me(Me.tableView_rptPacking.Package_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_IndexNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Sku_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_IndexNull()
            Me(Me.tableView_rptPacking.Sku_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDocumentType_IndexNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.DocumentType_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDocumentType_IndexNull()
            Me(Me.tableView_rptPacking.DocumentType_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDocumentTypeNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.DocumentTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDocumentTypeNull()
            Me(Me.tableView_rptPacking.DocumentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomer_IndexNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Customer_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomer_IndexNull()
            Me(Me.tableView_rptPacking.Customer_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomer_NameNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Customer_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomer_NameNull()
            Me(Me.tableView_rptPacking.Customer_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployee_IndexNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Employee_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployee_IndexNull()
            Me(Me.tableView_rptPacking.Employee_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployee_nameNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Employee_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployee_nameNull()
            Me(Me.tableView_rptPacking.Employee_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWork_RoundNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Work_RoundColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWork_RoundNull()
            Me(Me.tableView_rptPacking.Work_RoundColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPacking_WorkTime_NoNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Packing_WorkTime_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPacking_WorkTime_NoNull()
            Me(Me.tableView_rptPacking.Packing_WorkTime_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWork_houseNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Work_houseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWork_houseNull()
            Me(Me.tableView_rptPacking.Work_houseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployee_numNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Employee_numColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployee_numNull()
            Me(Me.tableView_rptPacking.Employee_numColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHouse_perEmployeeNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.House_perEmployeeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHouse_perEmployeeNull()
            Me(Me.tableView_rptPacking.House_perEmployeeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsServiceRateNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.ServiceRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetServiceRateNull()
            Me(Me.tableView_rptPacking.ServiceRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyItemNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.QtyItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyItemNull()
            Me(Me.tableView_rptPacking.QtyItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentItemNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.CommentItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentItemNull()
            Me(Me.tableView_rptPacking.CommentItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSKU_IdItemNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.SKU_IdItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSKU_IdItemNull()
            Me(Me.tableView_rptPacking.SKU_IdItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.ProductColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductNull()
            Me(Me.tableView_rptPacking.ProductColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductItemNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.ProductItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductItemNull()
            Me(Me.tableView_rptPacking.ProductItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPackageItemNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.PackageItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPackageItemNull()
            Me(Me.tableView_rptPacking.PackageItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemStatusItemNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.ItemStatusItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemStatusItemNull()
            Me(Me.tableView_rptPacking.ItemStatusItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLotNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.PLotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLotNull()
            Me(Me.tableView_rptPacking.PLotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressNull()
            Me(Me.tableView_rptPacking.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDistrictNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.DistrictColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDistrictNull()
            Me(Me.tableView_rptPacking.DistrictColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProvinceNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.ProvinceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProvinceNull()
            Me(Me.tableView_rptPacking.ProvinceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountry_NameNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Country_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountry_NameNull()
            Me(Me.tableView_rptPacking.Country_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountry_Name_ThNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Country_Name_ThColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountry_Name_ThNull()
            Me(Me.tableView_rptPacking.Country_Name_ThColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostcodeNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.PostcodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostcodeNull()
            Me(Me.tableView_rptPacking.PostcodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.TelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTelNull()
            Me(Me.tableView_rptPacking.TelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.FaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFaxNull()
            Me(Me.tableView_rptPacking.FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMobileNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.MobileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMobileNull()
            Me(Me.tableView_rptPacking.MobileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.EmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailNull()
            Me(Me.tableView_rptPacking.EmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContact_PersonNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Contact_PersonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContact_PersonNull()
            Me(Me.tableView_rptPacking.Contact_PersonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContact_Person2Null() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Contact_Person2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContact_Person2Null()
            Me(Me.tableView_rptPacking.Contact_Person2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContact_Person3Null() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Contact_Person3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContact_Person3Null()
            Me(Me.tableView_rptPacking.Contact_Person3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomer_IdNull() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Customer_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomer_IdNull()
            Me(Me.tableView_rptPacking.Customer_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRef_No1Null() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Ref_No1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRef_No1Null()
            Me(Me.tableView_rptPacking.Ref_No1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRef_No2Null() As Boolean
            Return Me.IsNull(Me.tableView_rptPacking.Ref_No2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRef_No2Null()
            Me(Me.tableView_rptPacking.Ref_No2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class View_rptPackingRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As View_rptPackingRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As View_rptPackingRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As View_rptPackingRow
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
