Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsPalletTag"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class dsPalletTag
    Inherits Global.System.Data.DataSet
    
    Private tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable
    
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
            If (Not (ds.Tables("VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable(ds.Tables("VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG")))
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
    Public ReadOnly Property VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG() As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable
        Get
            Return Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG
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
        Dim cln As dsPalletTag = CType(MyBase.Clone,dsPalletTag)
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
            If (Not (ds.Tables("VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable(ds.Tables("VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG")))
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
        Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG = CType(MyBase.Tables("VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG"),VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG) Is Nothing) Then
                Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsPalletTag"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsPalletTag.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG = New VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable()
        MyBase.Tables.Add(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG() As Boolean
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
        Dim ds As dsPalletTag = New dsPalletTag()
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
    
    Public Delegate Sub VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnProductionOrderTAG_Index As Global.System.Data.DataColumn
        
        Private columnPallet_No As Global.System.Data.DataColumn
        
        Private columnPICTURE As Global.System.Data.DataColumn
        
        Private columnItem As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnWH_Unit As Global.System.Data.DataColumn
        
        Private columnMfg_Date As Global.System.Data.DataColumn
        
        Private columnExp_Date As Global.System.Data.DataColumn
        
        Private columnIssue_Name As Global.System.Data.DataColumn
        
        Private columnVender_Batch As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG"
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
        Public ReadOnly Property ProductionOrderTAG_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductionOrderTAG_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pallet_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPallet_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PICTUREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICTURE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WH_UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWH_Unit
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
        Public ReadOnly Property Issue_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIssue_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Vender_BatchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVender_Batch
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow
            Get
                Return CType(Me.Rows(index),VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow)
            End Get
        End Property
        
        Public Event VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChanging As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEventHandler
        
        Public Event VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChanged As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEventHandler
        
        Public Event VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowDeleting As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEventHandler
        
        Public Event VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowDeleted As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow(ByVal row As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow(ByVal ProductionOrderTAG_Index As String, ByVal Pallet_No As String, ByVal PICTURE() As Byte, ByVal Item As String, ByVal Name As String, ByVal WH_Unit As String, ByVal Mfg_Date As Date, ByVal Exp_Date As Date, ByVal Issue_Name As String, ByVal Vender_Batch As String) As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow
            Dim rowVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow = CType(Me.NewRow,VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow)
            Dim columnValuesArray() As Object = New Object() {ProductionOrderTAG_Index, Pallet_No, PICTURE, Item, Name, WH_Unit, Mfg_Date, Exp_Date, Issue_Name, Vender_Batch}
            rowVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow)
            Return rowVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable = CType(MyBase.Clone,VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnProductionOrderTAG_Index = MyBase.Columns("ProductionOrderTAG_Index")
            Me.columnPallet_No = MyBase.Columns("Pallet_No")
            Me.columnPICTURE = MyBase.Columns("PICTURE")
            Me.columnItem = MyBase.Columns("Item")
            Me.columnName = MyBase.Columns("Name")
            Me.columnWH_Unit = MyBase.Columns("WH_Unit")
            Me.columnMfg_Date = MyBase.Columns("Mfg_Date")
            Me.columnExp_Date = MyBase.Columns("Exp_Date")
            Me.columnIssue_Name = MyBase.Columns("Issue_Name")
            Me.columnVender_Batch = MyBase.Columns("Vender_Batch")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnProductionOrderTAG_Index = New Global.System.Data.DataColumn("ProductionOrderTAG_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionOrderTAG_Index)
            Me.columnPallet_No = New Global.System.Data.DataColumn("Pallet_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPallet_No)
            Me.columnPICTURE = New Global.System.Data.DataColumn("PICTURE", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICTURE)
            Me.columnItem = New Global.System.Data.DataColumn("Item", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnItem.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Item")
            Me.columnItem.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "ItemColumn")
            Me.columnItem.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnItem")
            Me.columnItem.ExtendedProperties.Add("Generator_UserColumnName", "Item")
            MyBase.Columns.Add(Me.columnItem)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnWH_Unit = New Global.System.Data.DataColumn("WH_Unit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWH_Unit)
            Me.columnMfg_Date = New Global.System.Data.DataColumn("Mfg_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMfg_Date)
            Me.columnExp_Date = New Global.System.Data.DataColumn("Exp_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExp_Date)
            Me.columnIssue_Name = New Global.System.Data.DataColumn("Issue_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIssue_Name)
            Me.columnVender_Batch = New Global.System.Data.DataColumn("Vender_Batch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVender_Batch)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow() As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow
            Return CType(Me.NewRow,VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangedEvent) Is Nothing) Then
                RaiseEvent VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChanged(Me, New VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEvent(CType(e.Row,VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangingEvent) Is Nothing) Then
                RaiseEvent VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChanging(Me, New VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEvent(CType(e.Row,VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowDeletedEvent) Is Nothing) Then
                RaiseEvent VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowDeleted(Me, New VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEvent(CType(e.Row,VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowDeletingEvent) Is Nothing) Then
                RaiseEvent VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowDeleting(Me, New VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEvent(CType(e.Row,VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow(ByVal row As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsPalletTag = New dsPalletTag()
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
            attribute2.FixedValue = "VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable"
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
    Partial Public Class VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow
        Inherits Global.System.Data.DataRow
        
        Private tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG = CType(Me.Table,VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductionOrderTAG_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.ProductionOrderTAG_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductionOrderTAG_Index' in table 'VIEW_WINDOW_RALBETEC_FG_PRINT_P"& _ 
                            "ALLET_TAG' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.ProductionOrderTAG_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pallet_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Pallet_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pallet_No' in table 'VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Pallet_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PICTURE() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.PICTUREColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICTURE' in table 'VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.PICTUREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WH_Unit() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.WH_UnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WH_Unit' in table 'VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.WH_UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mfg_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Mfg_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mfg_Date' in table 'VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Mfg_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exp_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Exp_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exp_Date' in table 'VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Exp_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Issue_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Issue_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Issue_Name' in table 'VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Issue_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vender_Batch() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Vender_BatchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vender_Batch' in table 'VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Vender_BatchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductionOrderTAG_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.ProductionOrderTAG_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductionOrderTAG_IndexNull()
            Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.ProductionOrderTAG_IndexColumn)= Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPallet_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Pallet_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPallet_NoNull()
            Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Pallet_NoColumn)= Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPICTURENull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.PICTUREColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPICTURENull()
            Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.PICTUREColumn)= Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.ItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNull()
            Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.ItemColumn)= Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.NameColumn)= Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWH_UnitNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.WH_UnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWH_UnitNull()
            Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.WH_UnitColumn)= Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMfg_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Mfg_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMfg_DateNull()
            Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Mfg_DateColumn)= Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExp_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Exp_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExp_DateNull()
            Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Exp_DateColumn)= Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIssue_NameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Issue_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIssue_NameNull()
            Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Issue_NameColumn)= Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVender_BatchNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Vender_BatchColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVender_BatchNull()
            Me(Me.tableVIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAG.Vender_BatchColumn)= Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRow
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
