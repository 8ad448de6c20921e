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
 Global.System.Xml.Serialization.XmlRootAttribute("ds_WithdrawWithInvoice"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ds_WithdrawWithInvoice
	Inherits Global.System.Data.DataSet
	
	Private tableVIEW_WithdrawWithInvoice As VIEW_WithdrawWithInvoiceDataTable
	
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
			If (Not (ds.Tables("VIEW_WithdrawWithInvoice")) Is Nothing) Then
				MyBase.Tables.Add(New VIEW_WithdrawWithInvoiceDataTable(ds.Tables("VIEW_WithdrawWithInvoice")))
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
	Public ReadOnly Property VIEW_WithdrawWithInvoice() As VIEW_WithdrawWithInvoiceDataTable
		Get
			Return Me.tableVIEW_WithdrawWithInvoice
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
		Dim cln As ds_WithdrawWithInvoice = CType(MyBase.Clone,ds_WithdrawWithInvoice)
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
			If (Not (ds.Tables("VIEW_WithdrawWithInvoice")) Is Nothing) Then
				MyBase.Tables.Add(New VIEW_WithdrawWithInvoiceDataTable(ds.Tables("VIEW_WithdrawWithInvoice")))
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
		Me.tableVIEW_WithdrawWithInvoice = CType(MyBase.Tables("VIEW_WithdrawWithInvoice"),VIEW_WithdrawWithInvoiceDataTable)
		If (initTable = true) Then
			If (Not (Me.tableVIEW_WithdrawWithInvoice) Is Nothing) Then
				Me.tableVIEW_WithdrawWithInvoice.InitVars
			End If
		End If
	End Sub
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Private Sub InitClass()
		Me.DataSetName = "ds_WithdrawWithInvoice"
		Me.Prefix = ""
		Me.Namespace = "http://tempuri.org/ds_WithdrawWithInvoice.xsd"
		Me.EnforceConstraints = true
		Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
		Me.tableVIEW_WithdrawWithInvoice = New VIEW_WithdrawWithInvoiceDataTable()
		MyBase.Tables.Add(Me.tableVIEW_WithdrawWithInvoice)
	End Sub
	
	<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Private Function ShouldSerializeVIEW_WithdrawWithInvoice() As Boolean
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
		Dim ds As ds_WithdrawWithInvoice = New ds_WithdrawWithInvoice()
		Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
		Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
		xs.Add(ds.GetSchemaSerializable)
		Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
		any1.Namespace = ds.Namespace
		sequence.Items.Add(any1)
		type.Particle = sequence
		Return type
	End Function
	
	Public Delegate Sub VIEW_WithdrawWithInvoiceRowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_WithdrawWithInvoiceRowChangeEvent)
	
	'''<summary>
	'''Represents the strongly named DataTable class.
	'''</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
	 Global.System.Serializable(),  _
	 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
	Partial Public Class VIEW_WithdrawWithInvoiceDataTable
		Inherits Global.System.Data.DataTable
		Implements Global.System.Collections.IEnumerable
		
		Private columnWithdrawItem_Index As Global.System.Data.DataColumn
		
		Private columnWithdraw_Index As Global.System.Data.DataColumn
		
		Private columnWithdraw_No As Global.System.Data.DataColumn
		
		Private columnWithdraw_Date As Global.System.Data.DataColumn
		
		Private columnCustomer_Index As Global.System.Data.DataColumn
		
		Private columnCustomer_Name As Global.System.Data.DataColumn
		
		Private columnSku_Index As Global.System.Data.DataColumn
		
		Private columnSku_Id As Global.System.Data.DataColumn
		
		Private columnsku_des As Global.System.Data.DataColumn
		
		Private columnqty_sku As Global.System.Data.DataColumn
		
		Private columnsku_package As Global.System.Data.DataColumn
		
		Private columnQty As Global.System.Data.DataColumn
		
		Private columnDescription As Global.System.Data.DataColumn
		
		Private columnStatus As Global.System.Data.DataColumn
		
		Private columnDocType As Global.System.Data.DataColumn
		
		Private columnProduct_Name_th As Global.System.Data.DataColumn
		
		Private columnProduct_Name_en As Global.System.Data.DataColumn
		
		Private columnStaDes As Global.System.Data.DataColumn
		
		Private columnWeight As Global.System.Data.DataColumn
		
		Private columnPLot As Global.System.Data.DataColumn
		
		Private columnStr1 As Global.System.Data.DataColumn
		
		Private columnCustomer_Id As Global.System.Data.DataColumn
		
		Private columnRef_No1 As Global.System.Data.DataColumn
		
		Private columnRef_No2 As Global.System.Data.DataColumn
		
		Private columnProcessStatusDES As Global.System.Data.DataColumn
		
		Private columnProcess_Id As Global.System.Data.DataColumn
		
		Private columnComment As Global.System.Data.DataColumn
		
		Private columnSO_No As Global.System.Data.DataColumn
		
		Private columnInvoice_No As Global.System.Data.DataColumn
		
		Private columnQty_Sku_Bal As Global.System.Data.DataColumn
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub New()
			MyBase.New
			Me.TableName = "VIEW_WithdrawWithInvoice"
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
		Public ReadOnly Property WithdrawItem_IndexColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnWithdrawItem_Index
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property Withdraw_IndexColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnWithdraw_Index
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property Withdraw_NoColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnWithdraw_No
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property Withdraw_DateColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnWithdraw_Date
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
		Public ReadOnly Property sku_desColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnsku_des
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property qty_skuColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnqty_sku
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property sku_packageColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnsku_package
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnQty
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnDescription
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnStatus
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property DocTypeColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnDocType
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
		Public ReadOnly Property StaDesColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnStaDes
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnWeight
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property PLotColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnPLot
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property Str1Column() As Global.System.Data.DataColumn
			Get
				Return Me.columnStr1
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property Customer_IdColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnCustomer_Id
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
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property ProcessStatusDESColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnProcessStatusDES
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property Process_IdColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnProcess_Id
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnComment
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property SO_NoColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnSO_No
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property Invoice_NoColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnInvoice_No
			End Get
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property Qty_Sku_BalColumn() As Global.System.Data.DataColumn
			Get
				Return Me.columnQty_Sku_Bal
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
		Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_WithdrawWithInvoiceRow
			Get
				Return CType(Me.Rows(index),VIEW_WithdrawWithInvoiceRow)
			End Get
		End Property
		
		Public Event VIEW_WithdrawWithInvoiceRowChanging As VIEW_WithdrawWithInvoiceRowChangeEventHandler
		
		Public Event VIEW_WithdrawWithInvoiceRowChanged As VIEW_WithdrawWithInvoiceRowChangeEventHandler
		
		Public Event VIEW_WithdrawWithInvoiceRowDeleting As VIEW_WithdrawWithInvoiceRowChangeEventHandler
		
		Public Event VIEW_WithdrawWithInvoiceRowDeleted As VIEW_WithdrawWithInvoiceRowChangeEventHandler
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Overloads Sub AddVIEW_WithdrawWithInvoiceRow(ByVal row As VIEW_WithdrawWithInvoiceRow)
			Me.Rows.Add(row)
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Overloads Function AddVIEW_WithdrawWithInvoiceRow( _
					ByVal WithdrawItem_Index As String,  _
					ByVal Withdraw_Index As String,  _
					ByVal Withdraw_No As String,  _
					ByVal Withdraw_Date As Date,  _
					ByVal Customer_Index As String,  _
					ByVal Customer_Name As String,  _
					ByVal Sku_Index As String,  _
					ByVal Sku_Id As String,  _
					ByVal sku_des As String,  _
					ByVal qty_sku As Double,  _
					ByVal sku_package As String,  _
					ByVal Qty As Double,  _
					ByVal Description As String,  _
					ByVal Status As Integer,  _
					ByVal DocType As String,  _
					ByVal Product_Name_th As String,  _
					ByVal Product_Name_en As String,  _
					ByVal StaDes As String,  _
					ByVal Weight As Double,  _
					ByVal PLot As String,  _
					ByVal Str1 As String,  _
					ByVal Customer_Id As String,  _
					ByVal Ref_No1 As String,  _
					ByVal Ref_No2 As String,  _
					ByVal ProcessStatusDES As String,  _
					ByVal Process_Id As Integer,  _
					ByVal Comment As String,  _
					ByVal SO_No As String,  _
					ByVal Invoice_No As String,  _
					ByVal Qty_Sku_Bal As Double) As VIEW_WithdrawWithInvoiceRow
			Dim rowVIEW_WithdrawWithInvoiceRow As VIEW_WithdrawWithInvoiceRow = CType(Me.NewRow,VIEW_WithdrawWithInvoiceRow)
			Dim columnValuesArray() As Object = New Object() {WithdrawItem_Index, Withdraw_Index, Withdraw_No, Withdraw_Date, Customer_Index, Customer_Name, Sku_Index, Sku_Id, sku_des, qty_sku, sku_package, Qty, Description, Status, DocType, Product_Name_th, Product_Name_en, StaDes, Weight, PLot, Str1, Customer_Id, Ref_No1, Ref_No2, ProcessStatusDES, Process_Id, Comment, SO_No, Invoice_No, Qty_Sku_Bal}
			rowVIEW_WithdrawWithInvoiceRow.ItemArray = columnValuesArray
			Me.Rows.Add(rowVIEW_WithdrawWithInvoiceRow)
			Return rowVIEW_WithdrawWithInvoiceRow
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
			Return Me.Rows.GetEnumerator
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Overrides Function Clone() As Global.System.Data.DataTable
			Dim cln As VIEW_WithdrawWithInvoiceDataTable = CType(MyBase.Clone,VIEW_WithdrawWithInvoiceDataTable)
			cln.InitVars
			Return cln
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
			Return New VIEW_WithdrawWithInvoiceDataTable()
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Friend Sub InitVars()
			Me.columnWithdrawItem_Index = Me.Columns("WithdrawItem_Index")
			Me.columnWithdraw_Index = Me.Columns("Withdraw_Index")
			Me.columnWithdraw_No = Me.Columns("Withdraw_No")
			Me.columnWithdraw_Date = Me.Columns("Withdraw_Date")
			Me.columnCustomer_Index = Me.Columns("Customer_Index")
			Me.columnCustomer_Name = Me.Columns("Customer_Name")
			Me.columnSku_Index = Me.Columns("Sku_Index")
			Me.columnSku_Id = Me.Columns("Sku_Id")
			Me.columnsku_des = Me.Columns("sku_des")
			Me.columnqty_sku = Me.Columns("qty_sku")
			Me.columnsku_package = Me.Columns("sku_package")
			Me.columnQty = Me.Columns("Qty")
			Me.columnDescription = Me.Columns("Description")
			Me.columnStatus = Me.Columns("Status")
			Me.columnDocType = Me.Columns("DocType")
			Me.columnProduct_Name_th = Me.Columns("Product_Name_th")
			Me.columnProduct_Name_en = Me.Columns("Product_Name_en")
			Me.columnStaDes = Me.Columns("StaDes")
			Me.columnWeight = Me.Columns("Weight")
			Me.columnPLot = Me.Columns("PLot")
			Me.columnStr1 = Me.Columns("Str1")
			Me.columnCustomer_Id = Me.Columns("Customer_Id")
			Me.columnRef_No1 = Me.Columns("Ref_No1")
			Me.columnRef_No2 = Me.Columns("Ref_No2")
			Me.columnProcessStatusDES = Me.Columns("ProcessStatusDES")
			Me.columnProcess_Id = Me.Columns("Process_Id")
			Me.columnComment = Me.Columns("Comment")
			Me.columnSO_No = Me.Columns("SO_No")
			Me.columnInvoice_No = Me.Columns("Invoice_No")
			Me.columnQty_Sku_Bal = Me.Columns("Qty_Sku_Bal")
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Private Sub InitClass()
			Me.columnWithdrawItem_Index = New Global.System.Data.DataColumn("WithdrawItem_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnWithdrawItem_Index)
			Me.columnWithdraw_Index = New Global.System.Data.DataColumn("Withdraw_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnWithdraw_Index)
			Me.columnWithdraw_No = New Global.System.Data.DataColumn("Withdraw_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnWithdraw_No)
			Me.columnWithdraw_Date = New Global.System.Data.DataColumn("Withdraw_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnWithdraw_Date)
			Me.columnCustomer_Index = New Global.System.Data.DataColumn("Customer_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnCustomer_Index)
			Me.columnCustomer_Name = New Global.System.Data.DataColumn("Customer_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnCustomer_Name)
			Me.columnSku_Index = New Global.System.Data.DataColumn("Sku_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnSku_Index)
			Me.columnSku_Id = New Global.System.Data.DataColumn("Sku_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnSku_Id)
			Me.columnsku_des = New Global.System.Data.DataColumn("sku_des", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnsku_des)
			Me.columnqty_sku = New Global.System.Data.DataColumn("qty_sku", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnqty_sku)
			Me.columnsku_package = New Global.System.Data.DataColumn("sku_package", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnsku_package)
			Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnQty)
			Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnDescription)
			Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnStatus)
			Me.columnDocType = New Global.System.Data.DataColumn("DocType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnDocType)
			Me.columnProduct_Name_th = New Global.System.Data.DataColumn("Product_Name_th", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnProduct_Name_th)
			Me.columnProduct_Name_en = New Global.System.Data.DataColumn("Product_Name_en", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnProduct_Name_en)
			Me.columnStaDes = New Global.System.Data.DataColumn("StaDes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnStaDes)
			Me.columnWeight = New Global.System.Data.DataColumn("Weight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnWeight)
			Me.columnPLot = New Global.System.Data.DataColumn("PLot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnPLot)
			Me.columnStr1 = New Global.System.Data.DataColumn("Str1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnStr1)
			Me.columnCustomer_Id = New Global.System.Data.DataColumn("Customer_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnCustomer_Id)
			Me.columnRef_No1 = New Global.System.Data.DataColumn("Ref_No1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnRef_No1)
			Me.columnRef_No2 = New Global.System.Data.DataColumn("Ref_No2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnRef_No2)
			Me.columnProcessStatusDES = New Global.System.Data.DataColumn("ProcessStatusDES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnProcessStatusDES)
			Me.columnProcess_Id = New Global.System.Data.DataColumn("Process_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnProcess_Id)
			Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnComment)
			Me.columnSO_No = New Global.System.Data.DataColumn("SO_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnSO_No)
			Me.columnInvoice_No = New Global.System.Data.DataColumn("Invoice_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnInvoice_No)
			Me.columnQty_Sku_Bal = New Global.System.Data.DataColumn("Qty_Sku_Bal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnQty_Sku_Bal)
			Me.columnWithdrawItem_Index.AllowDBNull = false
			Me.columnWithdrawItem_Index.MaxLength = 13
			Me.columnWithdraw_Index.MaxLength = 13
			Me.columnWithdraw_No.MaxLength = 50
			Me.columnCustomer_Index.MaxLength = 50
			Me.columnCustomer_Name.MaxLength = 100
			Me.columnSku_Index.MaxLength = 50
			Me.columnSku_Id.MaxLength = 50
			Me.columnsku_des.MaxLength = 100
			Me.columnsku_package.MaxLength = 100
			Me.columnDescription.MaxLength = 100
			Me.columnDocType.MaxLength = 100
			Me.columnProduct_Name_th.MaxLength = 100
			Me.columnProduct_Name_en.MaxLength = 100
			Me.columnStaDes.MaxLength = 100
			Me.columnPLot.MaxLength = 50
			Me.columnStr1.MaxLength = 100
			Me.columnCustomer_Id.MaxLength = 13
			Me.columnRef_No1.MaxLength = 50
			Me.columnRef_No2.MaxLength = 50
			Me.columnProcessStatusDES.MaxLength = 100
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function NewVIEW_WithdrawWithInvoiceRow() As VIEW_WithdrawWithInvoiceRow
			Return CType(Me.NewRow,VIEW_WithdrawWithInvoiceRow)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
			Return New VIEW_WithdrawWithInvoiceRow(builder)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Protected Overrides Function GetRowType() As Global.System.Type
			Return GetType(VIEW_WithdrawWithInvoiceRow)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowChanged(e)
			RaiseEvent VIEW_WithdrawWithInvoiceRowChanged(Me, New VIEW_WithdrawWithInvoiceRowChangeEvent(CType(e.Row,VIEW_WithdrawWithInvoiceRow), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowChanging(e)
			RaiseEvent VIEW_WithdrawWithInvoiceRowChanging(Me, New VIEW_WithdrawWithInvoiceRowChangeEvent(CType(e.Row,VIEW_WithdrawWithInvoiceRow), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowDeleted(e)
			RaiseEvent VIEW_WithdrawWithInvoiceRowDeleted(Me, New VIEW_WithdrawWithInvoiceRowChangeEvent(CType(e.Row,VIEW_WithdrawWithInvoiceRow), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
			MyBase.OnRowDeleting(e)
			RaiseEvent VIEW_WithdrawWithInvoiceRowDeleting(Me, New VIEW_WithdrawWithInvoiceRowChangeEvent(CType(e.Row,VIEW_WithdrawWithInvoiceRow), e.Action))
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub RemoveVIEW_WithdrawWithInvoiceRow(ByVal row As VIEW_WithdrawWithInvoiceRow)
			Me.Rows.Remove(row)
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
			Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
			Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
			Dim ds As ds_WithdrawWithInvoice = New ds_WithdrawWithInvoice()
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
			attribute2.FixedValue = "VIEW_WithdrawWithInvoiceDataTable"
			type.Attributes.Add(attribute2)
			type.Particle = sequence
			Return type
		End Function
	End Class
	
	'''<summary>
	'''Represents strongly named DataRow class.
	'''</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
	Partial Public Class VIEW_WithdrawWithInvoiceRow
		Inherits Global.System.Data.DataRow
		
		Private tableVIEW_WithdrawWithInvoice As VIEW_WithdrawWithInvoiceDataTable
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
			MyBase.New(rb)
			Me.tableVIEW_WithdrawWithInvoice = CType(Me.Table,VIEW_WithdrawWithInvoiceDataTable)
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property WithdrawItem_Index() As String
			Get
				Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.WithdrawItem_IndexColumn),String)
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.WithdrawItem_IndexColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Withdraw_Index() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Withdraw_IndexColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Withdraw_Index' in table 'VIEW_WithdrawWithInvoice' is DBNu"& _ 
							"ll.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Withdraw_IndexColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Withdraw_No() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Withdraw_NoColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Withdraw_No' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Withdraw_NoColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Withdraw_Date() As Date
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Withdraw_DateColumn),Date)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Withdraw_Date' in table 'VIEW_WithdrawWithInvoice' is DBNu"& _ 
							"ll.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Withdraw_DateColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Customer_Index() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Customer_IndexColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Index' in table 'VIEW_WithdrawWithInvoice' is DBN"& _ 
							"ull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Customer_IndexColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Customer_Name() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Customer_NameColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Name' in table 'VIEW_WithdrawWithInvoice' is DBNul"& _ 
							"l.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Customer_NameColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Sku_Index() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Sku_IndexColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Index' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Sku_IndexColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Sku_Id() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Sku_IdColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Id' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Sku_IdColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property sku_des() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.sku_desColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'sku_des' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.sku_desColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property qty_sku() As Double
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.qty_skuColumn),Double)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'qty_sku' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.qty_skuColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property sku_package() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.sku_packageColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'sku_package' in table 'VIEW_WithdrawWithInvoice' is DBNull."& _ 
							"", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.sku_packageColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Qty() As Double
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.QtyColumn),Double)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.QtyColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Description() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.DescriptionColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.DescriptionColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Status() As Integer
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.StatusColumn),Integer)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.StatusColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property DocType() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.DocTypeColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'DocType' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.DocTypeColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Product_Name_th() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Product_Name_thColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Name_th' in table 'VIEW_WithdrawWithInvoice' is DBN"& _ 
							"ull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Product_Name_thColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Product_Name_en() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Product_Name_enColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Name_en' in table 'VIEW_WithdrawWithInvoice' is DBN"& _ 
							"ull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Product_Name_enColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property StaDes() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.StaDesColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'StaDes' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.StaDesColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Weight() As Double
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.WeightColumn),Double)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Weight' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.WeightColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property PLot() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.PLotColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'PLot' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.PLotColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Str1() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Str1Column),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Str1' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Str1Column) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Customer_Id() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Customer_IdColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Id' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Customer_IdColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Ref_No1() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Ref_No1Column),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No1' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Ref_No1Column) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Ref_No2() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Ref_No2Column),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No2' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Ref_No2Column) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property ProcessStatusDES() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.ProcessStatusDESColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'ProcessStatusDES' in table 'VIEW_WithdrawWithInvoice' is DB"& _ 
							"Null.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.ProcessStatusDESColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Process_Id() As Integer
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Process_IdColumn),Integer)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Process_Id' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Process_IdColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Comment() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.CommentColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Comment' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.CommentColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property SO_No() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.SO_NoColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'SO_No' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.SO_NoColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Invoice_No() As String
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Invoice_NoColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_No' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Invoice_NoColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Property Qty_Sku_Bal() As Double
			Get
				Try 
					Return CType(Me(Me.tableVIEW_WithdrawWithInvoice.Qty_Sku_BalColumn),Double)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Sku_Bal' in table 'VIEW_WithdrawWithInvoice' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableVIEW_WithdrawWithInvoice.Qty_Sku_BalColumn) = value
			End Set
		End Property
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsWithdraw_IndexNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Withdraw_IndexColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetWithdraw_IndexNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Withdraw_IndexColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsWithdraw_NoNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Withdraw_NoColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetWithdraw_NoNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Withdraw_NoColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsWithdraw_DateNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Withdraw_DateColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetWithdraw_DateNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Withdraw_DateColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsCustomer_IndexNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Customer_IndexColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetCustomer_IndexNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Customer_IndexColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsCustomer_NameNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Customer_NameColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetCustomer_NameNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Customer_NameColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsSku_IndexNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Sku_IndexColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetSku_IndexNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Sku_IndexColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsSku_IdNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Sku_IdColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetSku_IdNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Sku_IdColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function Issku_desNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.sku_desColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub Setsku_desNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.sku_desColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function Isqty_skuNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.qty_skuColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub Setqty_skuNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.qty_skuColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function Issku_packageNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.sku_packageColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub Setsku_packageNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.sku_packageColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsQtyNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.QtyColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetQtyNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.QtyColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsDescriptionNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.DescriptionColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetDescriptionNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.DescriptionColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsStatusNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.StatusColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetStatusNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.StatusColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsDocTypeNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.DocTypeColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetDocTypeNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.DocTypeColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsProduct_Name_thNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Product_Name_thColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetProduct_Name_thNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Product_Name_thColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsProduct_Name_enNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Product_Name_enColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetProduct_Name_enNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Product_Name_enColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsStaDesNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.StaDesColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetStaDesNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.StaDesColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsWeightNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.WeightColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetWeightNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.WeightColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsPLotNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.PLotColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetPLotNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.PLotColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsStr1Null() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Str1Column)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetStr1Null()
			Me(Me.tableVIEW_WithdrawWithInvoice.Str1Column) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsCustomer_IdNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Customer_IdColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetCustomer_IdNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Customer_IdColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsRef_No1Null() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Ref_No1Column)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetRef_No1Null()
			Me(Me.tableVIEW_WithdrawWithInvoice.Ref_No1Column) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsRef_No2Null() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Ref_No2Column)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetRef_No2Null()
			Me(Me.tableVIEW_WithdrawWithInvoice.Ref_No2Column) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsProcessStatusDESNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.ProcessStatusDESColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetProcessStatusDESNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.ProcessStatusDESColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsProcess_IdNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Process_IdColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetProcess_IdNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Process_IdColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsCommentNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.CommentColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetCommentNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.CommentColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsSO_NoNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.SO_NoColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetSO_NoNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.SO_NoColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsInvoice_NoNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Invoice_NoColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetInvoice_NoNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Invoice_NoColumn) = Global.System.Convert.DBNull
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Function IsQty_Sku_BalNull() As Boolean
			Return Me.IsNull(Me.tableVIEW_WithdrawWithInvoice.Qty_Sku_BalColumn)
		End Function
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub SetQty_Sku_BalNull()
			Me(Me.tableVIEW_WithdrawWithInvoice.Qty_Sku_BalColumn) = Global.System.Convert.DBNull
		End Sub
	End Class
	
	'''<summary>
	'''Row event argument class
	'''</summary>
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
	Public Class VIEW_WithdrawWithInvoiceRowChangeEvent
		Inherits Global.System.EventArgs
		
		Private eventRow As VIEW_WithdrawWithInvoiceRow
		
		Private eventAction As Global.System.Data.DataRowAction
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public Sub New(ByVal row As VIEW_WithdrawWithInvoiceRow, ByVal action As Global.System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
		Public ReadOnly Property Row() As VIEW_WithdrawWithInvoiceRow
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
