<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(True),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsPalletslip_barcode"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsPalletslip_barcode
    Inherits DataSet
    
    Private tableVIEW_LORDATIX_TAG_BARCODE As VIEW_LORDATIX_TAG_BARCODEDataTable
    
    Private _schemaSerializationMode As SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
    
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
        If (Me.DetermineSchemaSerializationMode(info, context) = SchemaSerializationMode.IncludeSchema) Then
            Dim ds As DataSet = New DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("VIEW_LORDATIX_TAG_BARCODE")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_LORDATIX_TAG_BARCODEDataTable(ds.Tables("VIEW_LORDATIX_TAG_BARCODE")))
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
    Public ReadOnly Property VIEW_LORDATIX_TAG_BARCODE() As VIEW_LORDATIX_TAG_BARCODEDataTable
        Get
            Return Me.tableVIEW_LORDATIX_TAG_BARCODE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As DataRelationCollection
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
    Public Overrides Function Clone() As DataSet
        Dim cln As dsPalletslip_barcode = CType(MyBase.Clone,dsPalletslip_barcode)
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
        If (Me.DetermineSchemaSerializationMode(reader) = SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As DataSet = New DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("VIEW_LORDATIX_TAG_BARCODE")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_LORDATIX_TAG_BARCODEDataTable(ds.Tables("VIEW_LORDATIX_TAG_BARCODE")))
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
        Me.tableVIEW_LORDATIX_TAG_BARCODE = CType(MyBase.Tables("VIEW_LORDATIX_TAG_BARCODE"),VIEW_LORDATIX_TAG_BARCODEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVIEW_LORDATIX_TAG_BARCODE) Is Nothing) Then
                Me.tableVIEW_LORDATIX_TAG_BARCODE.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsPalletslip_barcode"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsPalletslip_barcode.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        Me.tableVIEW_LORDATIX_TAG_BARCODE = New VIEW_LORDATIX_TAG_BARCODEDataTable()
        MyBase.Tables.Add(Me.tableVIEW_LORDATIX_TAG_BARCODE)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVIEW_LORDATIX_TAG_BARCODE() As Boolean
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
        Dim ds As dsPalletslip_barcode = New dsPalletslip_barcode()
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
    
    Public Delegate Sub VIEW_LORDATIX_TAG_BARCODERowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_LORDATIX_TAG_BARCODERowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class VIEW_LORDATIX_TAG_BARCODEDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        
        Private columnTAG_Index As DataColumn
        
        Private columnOrder_No As DataColumn
        
        Private columnPallet_No As DataColumn
        
        Private columnSku_Index As DataColumn
        
        Private columnBatch As DataColumn
        
        Private columnStr1 As DataColumn
        
        Private columnStr2 As DataColumn
        
        Private columnSku_Id As DataColumn
        
        Private columnStatus As DataColumn
        
        Private columnProcess_Id As DataColumn
        
        Private columnProcessStatus As DataColumn
        
        Private columnTAG_No As DataColumn
        
        Private columnJobNo As DataColumn
        
        Private columnOrder_Date As DataColumn
        
        Private columnTAG_Status As DataColumn
        
        Private columnLine_No As DataColumn
        
        Private columnShift As DataColumn
        
        Private columnBarcode1 As DataColumn
        
        Private columnQTY As DataColumn
        
        Private columnPO_No As DataColumn
        
        Private columnInvoice_No As DataColumn
        
        Private columnExp_Date As DataColumn
        
        Private columnA As DataColumn
        
        Private columnB As DataColumn
        
        Private columnC As DataColumn
        
        Private columnpallet_no2 As DataColumn
        
        Private columnReprint As DataColumn
        
        Private columnCountReprint As DataColumn
        
        Private columnPurchaseOrder_No As DataColumn
        
        Private columnQty_per_TAG As DataColumn
        
        Private columnpck_Name As DataColumn
        
        Private columnTimeTag As DataColumn
        
        Private columnPurchaseOrder_Date As DataColumn
        
        Private columnMfg_Date As DataColumn
        
        Private columntemp As DataColumn
        
        Private columnTAG_NO_BAR As DataColumn
        
        Private columnpic As DataColumn
        
        Private columnpic1 As DataColumn
        
        Private columnpic2 As DataColumn
        
        Private columnpic3 As DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VIEW_LORDATIX_TAG_BARCODE"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As DataTable)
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
        Public ReadOnly Property TAG_IndexColumn() As DataColumn
            Get
                Return Me.columnTAG_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Order_NoColumn() As DataColumn
            Get
                Return Me.columnOrder_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pallet_NoColumn() As DataColumn
            Get
                Return Me.columnPallet_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_IndexColumn() As DataColumn
            Get
                Return Me.columnSku_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BatchColumn() As DataColumn
            Get
                Return Me.columnBatch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str1Column() As DataColumn
            Get
                Return Me.columnStr1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str2Column() As DataColumn
            Get
                Return Me.columnStr2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_IdColumn() As DataColumn
            Get
                Return Me.columnSku_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Process_IdColumn() As DataColumn
            Get
                Return Me.columnProcess_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProcessStatusColumn() As DataColumn
            Get
                Return Me.columnProcessStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TAG_NoColumn() As DataColumn
            Get
                Return Me.columnTAG_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JobNoColumn() As DataColumn
            Get
                Return Me.columnJobNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Order_DateColumn() As DataColumn
            Get
                Return Me.columnOrder_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TAG_StatusColumn() As DataColumn
            Get
                Return Me.columnTAG_Status
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Line_NoColumn() As DataColumn
            Get
                Return Me.columnLine_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShiftColumn() As DataColumn
            Get
                Return Me.columnShift
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Barcode1Column() As DataColumn
            Get
                Return Me.columnBarcode1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QTYColumn() As DataColumn
            Get
                Return Me.columnQTY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PO_NoColumn() As DataColumn
            Get
                Return Me.columnPO_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Invoice_NoColumn() As DataColumn
            Get
                Return Me.columnInvoice_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Exp_DateColumn() As DataColumn
            Get
                Return Me.columnExp_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AColumn() As DataColumn
            Get
                Return Me.columnA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BColumn() As DataColumn
            Get
                Return Me.columnB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CColumn() As DataColumn
            Get
                Return Me.columnC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pallet_no2Column() As DataColumn
            Get
                Return Me.columnpallet_no2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReprintColumn() As DataColumn
            Get
                Return Me.columnReprint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CountReprintColumn() As DataColumn
            Get
                Return Me.columnCountReprint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseOrder_NoColumn() As DataColumn
            Get
                Return Me.columnPurchaseOrder_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_per_TAGColumn() As DataColumn
            Get
                Return Me.columnQty_per_TAG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pck_NameColumn() As DataColumn
            Get
                Return Me.columnpck_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeTagColumn() As DataColumn
            Get
                Return Me.columnTimeTag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseOrder_DateColumn() As DataColumn
            Get
                Return Me.columnPurchaseOrder_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mfg_DateColumn() As DataColumn
            Get
                Return Me.columnMfg_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tempColumn() As DataColumn
            Get
                Return Me.columntemp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TAG_NO_BARColumn() As DataColumn
            Get
                Return Me.columnTAG_NO_BAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property picColumn() As DataColumn
            Get
                Return Me.columnpic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pic1Column() As DataColumn
            Get
                Return Me.columnpic1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pic2Column() As DataColumn
            Get
                Return Me.columnpic2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pic3Column() As DataColumn
            Get
                Return Me.columnpic3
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_LORDATIX_TAG_BARCODERow
            Get
                Return CType(Me.Rows(index),VIEW_LORDATIX_TAG_BARCODERow)
            End Get
        End Property
        
        Public Event VIEW_LORDATIX_TAG_BARCODERowChanging As VIEW_LORDATIX_TAG_BARCODERowChangeEventHandler
        
        Public Event VIEW_LORDATIX_TAG_BARCODERowChanged As VIEW_LORDATIX_TAG_BARCODERowChangeEventHandler
        
        Public Event VIEW_LORDATIX_TAG_BARCODERowDeleting As VIEW_LORDATIX_TAG_BARCODERowChangeEventHandler
        
        Public Event VIEW_LORDATIX_TAG_BARCODERowDeleted As VIEW_LORDATIX_TAG_BARCODERowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVIEW_LORDATIX_TAG_BARCODERow(ByVal row As VIEW_LORDATIX_TAG_BARCODERow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVIEW_LORDATIX_TAG_BARCODERow(ByVal TAG_Index As String, ByVal Order_No As String, ByVal Pallet_No As String, ByVal Sku_Index As String, ByVal Batch As String, ByVal Str1 As String, ByVal Str2 As String, ByVal Sku_Id As String, ByVal Status As Integer, ByVal Process_Id As Integer, ByVal ProcessStatus As String, ByVal TAG_No As String, ByVal JobNo As String, ByVal Order_Date As Date, ByVal TAG_Status As Integer, ByVal Line_No As String, ByVal Shift As String, ByVal Barcode1 As String, ByVal QTY As Double, ByVal PO_No As String, ByVal Invoice_No As String, ByVal Exp_Date As String, ByVal A As String, ByVal B As String, ByVal C As String, ByVal pallet_no2 As String, ByVal Reprint As String, ByVal CountReprint As Double, ByVal PurchaseOrder_No As String, ByVal Qty_per_TAG As Double, ByVal pck_Name As String, ByVal TimeTag As String, ByVal PurchaseOrder_Date As String, ByVal Mfg_Date As String, ByVal temp As String, ByVal TAG_NO_BAR As String, ByVal pic() As Byte, ByVal pic1() As Byte, ByVal pic2() As Byte, ByVal pic3() As Byte) As VIEW_LORDATIX_TAG_BARCODERow
            Dim rowVIEW_LORDATIX_TAG_BARCODERow As VIEW_LORDATIX_TAG_BARCODERow = CType(Me.NewRow,VIEW_LORDATIX_TAG_BARCODERow)
            Dim columnValuesArray() As Object = New Object() {TAG_Index, Order_No, Pallet_No, Sku_Index, Batch, Str1, Str2, Sku_Id, Status, Process_Id, ProcessStatus, TAG_No, JobNo, Order_Date, TAG_Status, Line_No, Shift, Barcode1, QTY, PO_No, Invoice_No, Exp_Date, A, B, C, pallet_no2, Reprint, CountReprint, PurchaseOrder_No, Qty_per_TAG, pck_Name, TimeTag, PurchaseOrder_Date, Mfg_Date, temp, TAG_NO_BAR, pic, pic1, pic2, pic3}
            rowVIEW_LORDATIX_TAG_BARCODERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVIEW_LORDATIX_TAG_BARCODERow)
            Return rowVIEW_LORDATIX_TAG_BARCODERow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As DataTable
            Dim cln As VIEW_LORDATIX_TAG_BARCODEDataTable = CType(MyBase.Clone,VIEW_LORDATIX_TAG_BARCODEDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As DataTable
            Return New VIEW_LORDATIX_TAG_BARCODEDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTAG_Index = MyBase.Columns("TAG_Index")
            Me.columnOrder_No = MyBase.Columns("Order_No")
            Me.columnPallet_No = MyBase.Columns("Pallet_No")
            Me.columnSku_Index = MyBase.Columns("Sku_Index")
            Me.columnBatch = MyBase.Columns("Batch")
            Me.columnStr1 = MyBase.Columns("Str1")
            Me.columnStr2 = MyBase.Columns("Str2")
            Me.columnSku_Id = MyBase.Columns("Sku_Id")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnProcess_Id = MyBase.Columns("Process_Id")
            Me.columnProcessStatus = MyBase.Columns("ProcessStatus")
            Me.columnTAG_No = MyBase.Columns("TAG_No")
            Me.columnJobNo = MyBase.Columns("JobNo")
            Me.columnOrder_Date = MyBase.Columns("Order_Date")
            Me.columnTAG_Status = MyBase.Columns("TAG_Status")
            Me.columnLine_No = MyBase.Columns("Line_No")
            Me.columnShift = MyBase.Columns("Shift")
            Me.columnBarcode1 = MyBase.Columns("Barcode1")
            Me.columnQTY = MyBase.Columns("QTY")
            Me.columnPO_No = MyBase.Columns("PO_No")
            Me.columnInvoice_No = MyBase.Columns("Invoice_No")
            Me.columnExp_Date = MyBase.Columns("Exp_Date")
            Me.columnA = MyBase.Columns("A")
            Me.columnB = MyBase.Columns("B")
            Me.columnC = MyBase.Columns("C")
            Me.columnpallet_no2 = MyBase.Columns("pallet_no2")
            Me.columnReprint = MyBase.Columns("Reprint")
            Me.columnCountReprint = MyBase.Columns("CountReprint")
            Me.columnPurchaseOrder_No = MyBase.Columns("PurchaseOrder_No")
            Me.columnQty_per_TAG = MyBase.Columns("Qty_per_TAG")
            Me.columnpck_Name = MyBase.Columns("pck_Name")
            Me.columnTimeTag = MyBase.Columns("TimeTag")
            Me.columnPurchaseOrder_Date = MyBase.Columns("PurchaseOrder_Date")
            Me.columnMfg_Date = MyBase.Columns("Mfg_Date")
            Me.columntemp = MyBase.Columns("temp")
            Me.columnTAG_NO_BAR = MyBase.Columns("TAG_NO_BAR")
            Me.columnpic = MyBase.Columns("pic")
            Me.columnpic1 = MyBase.Columns("pic1")
            Me.columnpic2 = MyBase.Columns("pic2")
            Me.columnpic3 = MyBase.Columns("pic3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTAG_Index = New DataColumn("TAG_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAG_Index)
            Me.columnOrder_No = New DataColumn("Order_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_No)
            Me.columnPallet_No = New DataColumn("Pallet_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPallet_No)
            Me.columnSku_Index = New DataColumn("Sku_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Index)
            Me.columnBatch = New DataColumn("Batch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatch)
            Me.columnStr1 = New DataColumn("Str1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr1)
            Me.columnStr2 = New DataColumn("Str2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr2)
            Me.columnSku_Id = New DataColumn("Sku_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Id)
            Me.columnStatus = New DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnProcess_Id = New DataColumn("Process_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcess_Id)
            Me.columnProcessStatus = New DataColumn("ProcessStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessStatus)
            Me.columnTAG_No = New DataColumn("TAG_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAG_No)
            Me.columnJobNo = New DataColumn("JobNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobNo)
            Me.columnOrder_Date = New DataColumn("Order_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Date)
            Me.columnTAG_Status = New DataColumn("TAG_Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAG_Status)
            Me.columnLine_No = New DataColumn("Line_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine_No)
            Me.columnShift = New DataColumn("Shift", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift)
            Me.columnBarcode1 = New DataColumn("Barcode1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode1)
            Me.columnQTY = New DataColumn("QTY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQTY)
            Me.columnPO_No = New DataColumn("PO_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPO_No)
            Me.columnInvoice_No = New DataColumn("Invoice_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_No)
            Me.columnExp_Date = New DataColumn("Exp_Date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExp_Date)
            Me.columnA = New DataColumn("A", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA)
            Me.columnB = New DataColumn("B", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB)
            Me.columnC = New DataColumn("C", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC)
            Me.columnpallet_no2 = New DataColumn("pallet_no2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpallet_no2)
            Me.columnReprint = New DataColumn("Reprint", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReprint)
            Me.columnCountReprint = New DataColumn("CountReprint", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountReprint)
            Me.columnPurchaseOrder_No = New DataColumn("PurchaseOrder_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrder_No)
            Me.columnQty_per_TAG = New DataColumn("Qty_per_TAG", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_per_TAG)
            Me.columnpck_Name = New DataColumn("pck_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpck_Name)
            Me.columnTimeTag = New DataColumn("TimeTag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeTag)
            Me.columnPurchaseOrder_Date = New DataColumn("PurchaseOrder_Date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrder_Date)
            Me.columnMfg_Date = New DataColumn("Mfg_Date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMfg_Date)
            Me.columntemp = New DataColumn("temp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntemp)
            Me.columnTAG_NO_BAR = New DataColumn("TAG_NO_BAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAG_NO_BAR)
            Me.columnpic = New DataColumn("pic", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpic)
            Me.columnpic1 = New DataColumn("pic1", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpic1)
            Me.columnpic2 = New DataColumn("pic2", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpic2)
            Me.columnpic3 = New DataColumn("pic3", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpic3)
            Me.columnTAG_Index.MaxLength = 13
            Me.columnOrder_No.MaxLength = 50
            Me.columnPallet_No.MaxLength = 50
            Me.columnSku_Index.MaxLength = 13
            Me.columnBatch.MaxLength = 50
            Me.columnStr1.MaxLength = 255
            Me.columnStr2.MaxLength = 255
            Me.columnSku_Id.MaxLength = 50
            Me.columnProcessStatus.MaxLength = 100
            Me.columnTAG_No.MaxLength = 50
            Me.columnJobNo.MaxLength = 50
            Me.columnLine_No.MaxLength = 50
            Me.columnShift.MaxLength = 100
            Me.columnBarcode1.MaxLength = 50
            Me.columnPO_No.MaxLength = 100
            Me.columnInvoice_No.MaxLength = 100
            Me.columnExp_Date.ReadOnly = true
            Me.columnExp_Date.MaxLength = 30
            Me.columnA.ReadOnly = true
            Me.columnA.MaxLength = 3
            Me.columnB.ReadOnly = true
            Me.columnB.MaxLength = 4
            Me.columnC.ReadOnly = true
            Me.columnC.MaxLength = 2
            Me.columnpallet_no2.ReadOnly = true
            Me.columnpallet_no2.MaxLength = 101
            Me.columnReprint.ReadOnly = true
            Me.columnReprint.MaxLength = 2000
            Me.columnCountReprint.ReadOnly = true
            Me.columnPurchaseOrder_No.MaxLength = 50
            Me.columnQty_per_TAG.ReadOnly = true
            Me.columnpck_Name.MaxLength = 100
            Me.columnTimeTag.ReadOnly = true
            Me.columnTimeTag.MaxLength = 50
            Me.columnPurchaseOrder_Date.ReadOnly = true
            Me.columnPurchaseOrder_Date.MaxLength = 30
            Me.columnMfg_Date.ReadOnly = true
            Me.columnMfg_Date.MaxLength = 30
            Me.columntemp.ReadOnly = true
            Me.columntemp.MaxLength = 102
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVIEW_LORDATIX_TAG_BARCODERow() As VIEW_LORDATIX_TAG_BARCODERow
            Return CType(Me.NewRow,VIEW_LORDATIX_TAG_BARCODERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VIEW_LORDATIX_TAG_BARCODERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(VIEW_LORDATIX_TAG_BARCODERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VIEW_LORDATIX_TAG_BARCODERowChangedEvent) Is Nothing) Then
                RaiseEvent VIEW_LORDATIX_TAG_BARCODERowChanged(Me, New VIEW_LORDATIX_TAG_BARCODERowChangeEvent(CType(e.Row,VIEW_LORDATIX_TAG_BARCODERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VIEW_LORDATIX_TAG_BARCODERowChangingEvent) Is Nothing) Then
                RaiseEvent VIEW_LORDATIX_TAG_BARCODERowChanging(Me, New VIEW_LORDATIX_TAG_BARCODERowChangeEvent(CType(e.Row,VIEW_LORDATIX_TAG_BARCODERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VIEW_LORDATIX_TAG_BARCODERowDeletedEvent) Is Nothing) Then
                RaiseEvent VIEW_LORDATIX_TAG_BARCODERowDeleted(Me, New VIEW_LORDATIX_TAG_BARCODERowChangeEvent(CType(e.Row,VIEW_LORDATIX_TAG_BARCODERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VIEW_LORDATIX_TAG_BARCODERowDeletingEvent) Is Nothing) Then
                RaiseEvent VIEW_LORDATIX_TAG_BARCODERowDeleting(Me, New VIEW_LORDATIX_TAG_BARCODERowChangeEvent(CType(e.Row,VIEW_LORDATIX_TAG_BARCODERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVIEW_LORDATIX_TAG_BARCODERow(ByVal row As VIEW_LORDATIX_TAG_BARCODERow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsPalletslip_barcode = New dsPalletslip_barcode()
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
            attribute2.FixedValue = "VIEW_LORDATIX_TAG_BARCODEDataTable"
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
    Public Class VIEW_LORDATIX_TAG_BARCODERow
        Inherits DataRow
        
        Private tableVIEW_LORDATIX_TAG_BARCODE As VIEW_LORDATIX_TAG_BARCODEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIEW_LORDATIX_TAG_BARCODE = CType(Me.Table,VIEW_LORDATIX_TAG_BARCODEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TAG_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TAG_Index' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Order_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_No' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Order_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pallet_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Pallet_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pallet_No' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Pallet_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Sku_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Index' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Sku_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Batch() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.BatchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Batch' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.BatchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str1() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Str1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str1' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Str1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Str2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str2' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Str2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Sku_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sku_Id' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Sku_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.StatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Process_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Process_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Process_Id' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Process_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.ProcessStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcessStatus' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.ProcessStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TAG_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TAG_No' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property JobNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.JobNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JobNo' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.JobNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Order_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Date' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Order_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TAG_Status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_StatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TAG_Status' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Line_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Line_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line_No' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Line_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shift() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.ShiftColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shift' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.ShiftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Barcode1() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Barcode1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Barcode1' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Barcode1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QTY() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.QTYColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QTY' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.QTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PO_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.PO_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PO_No' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.PO_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Invoice_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Invoice_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_No' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Invoice_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exp_Date() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Exp_DateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exp_Date' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Exp_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.AColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.BColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'B' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.CColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pallet_no2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pallet_no2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pallet_no2' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pallet_no2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reprint() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.ReprintColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reprint' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.ReprintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CountReprint() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.CountReprintColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CountReprint' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.CountReprintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurchaseOrder_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.PurchaseOrder_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseOrder_No' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.PurchaseOrder_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_per_TAG() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Qty_per_TAGColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_per_TAG' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Qty_per_TAGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pck_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pck_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pck_Name' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pck_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeTag() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TimeTagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeTag' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TimeTagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurchaseOrder_Date() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.PurchaseOrder_DateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseOrder_Date' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.PurchaseOrder_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mfg_Date() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Mfg_DateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mfg_Date' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Mfg_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property temp() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.tempColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'temp' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.tempColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TAG_NO_BAR() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_NO_BARColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TAG_NO_BAR' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_NO_BARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pic() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.picColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pic' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.picColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pic1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pic1' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pic2() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic2Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pic2' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pic3() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic3Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pic3' in table 'VIEW_LORDATIX_TAG_BARCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTAG_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTAG_IndexNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrder_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Order_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrder_NoNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Order_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPallet_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Pallet_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPallet_NoNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Pallet_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Sku_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_IndexNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Sku_IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBatchNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.BatchColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatchNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.BatchColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr1Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Str1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr1Null()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Str1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr2Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Str2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr2Null()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Str2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSku_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Sku_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSku_IdNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Sku_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcess_IdNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Process_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcess_IdNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Process_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessStatusNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.ProcessStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessStatusNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.ProcessStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTAG_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTAG_NoNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJobNoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.JobNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJobNoNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.JobNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrder_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Order_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrder_DateNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Order_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTAG_StatusNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTAG_StatusNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLine_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Line_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLine_NoNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Line_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShiftNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.ShiftColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShiftNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.ShiftColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarcode1Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Barcode1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarcode1Null()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Barcode1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQTYNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.QTYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQTYNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.QTYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPO_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.PO_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPO_NoNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.PO_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvoice_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Invoice_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvoice_NoNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Invoice_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExp_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Exp_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExp_DateNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Exp_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsANull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetANull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispallet_no2Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.pallet_no2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpallet_no2Null()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pallet_no2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReprintNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.ReprintColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReprintNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.ReprintColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountReprintNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.CountReprintColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountReprintNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.CountReprintColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPurchaseOrder_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.PurchaseOrder_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPurchaseOrder_NoNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.PurchaseOrder_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_per_TAGNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Qty_per_TAGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_per_TAGNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Qty_per_TAGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispck_NameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.pck_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpck_NameNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pck_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeTagNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.TimeTagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeTagNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TimeTagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPurchaseOrder_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.PurchaseOrder_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPurchaseOrder_DateNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.PurchaseOrder_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMfg_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.Mfg_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMfg_DateNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.Mfg_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstempNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.tempColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettempNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.tempColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTAG_NO_BARNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_NO_BARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTAG_NO_BARNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.TAG_NO_BARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspicNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.picColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpicNull()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.picColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispic1Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpic1Null()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispic2Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpic2Null()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispic3Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpic3Null()
            Me(Me.tableVIEW_LORDATIX_TAG_BARCODE.pic3Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_LORDATIX_TAG_BARCODERowChangeEvent
        Inherits Global.System.EventArgs 
        
        Private eventRow As VIEW_LORDATIX_TAG_BARCODERow
        
        Private eventAction As DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VIEW_LORDATIX_TAG_BARCODERow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As VIEW_LORDATIX_TAG_BARCODERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
