'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsSpaceUtilizationbyProductGroupAndGrade"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsSpaceUtilizationbyProductGroupAndGrade
    Inherits Global.System.Data.DataSet
    
    Private tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable
    
    Private tableodtpaceUtilizationbyItemStatus As odtpaceUtilizationbyItemStatusDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable(ds.Tables("VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade")))
            End If
            If (Not (ds.Tables("odtpaceUtilizationbyItemStatus")) Is Nothing) Then
                MyBase.Tables.Add(New odtpaceUtilizationbyItemStatusDataTable(ds.Tables("odtpaceUtilizationbyItemStatus")))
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
    Public ReadOnly Property VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade() As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable
        Get
            Return Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property odtpaceUtilizationbyItemStatus() As odtpaceUtilizationbyItemStatusDataTable
        Get
            Return Me.tableodtpaceUtilizationbyItemStatus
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
        Dim cln As dsSpaceUtilizationbyProductGroupAndGrade = CType(MyBase.Clone,dsSpaceUtilizationbyProductGroupAndGrade)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable(ds.Tables("VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade")))
            End If
            If (Not (ds.Tables("odtpaceUtilizationbyItemStatus")) Is Nothing) Then
                MyBase.Tables.Add(New odtpaceUtilizationbyItemStatusDataTable(ds.Tables("odtpaceUtilizationbyItemStatus")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade = CType(MyBase.Tables("VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade"),VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade) Is Nothing) Then
                Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.InitVars
            End If
        End If
        Me.tableodtpaceUtilizationbyItemStatus = CType(MyBase.Tables("odtpaceUtilizationbyItemStatus"),odtpaceUtilizationbyItemStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableodtpaceUtilizationbyItemStatus) Is Nothing) Then
                Me.tableodtpaceUtilizationbyItemStatus.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsSpaceUtilizationbyProductGroupAndGrade"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsSpaceUtilizationbyProductGroupAndGrade.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade = New VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable
        MyBase.Tables.Add(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade)
        Me.tableodtpaceUtilizationbyItemStatus = New odtpaceUtilizationbyItemStatusDataTable
        MyBase.Tables.Add(Me.tableodtpaceUtilizationbyItemStatus)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeodtpaceUtilizationbyItemStatus() As Boolean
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
        Dim ds As dsSpaceUtilizationbyProductGroupAndGrade = New dsSpaceUtilizationbyProductGroupAndGrade
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
    Public Delegate Sub VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangeEvent)
    
    Public Delegate Sub odtpaceUtilizationbyItemStatusRowChangeEventHandler(ByVal sender As Object, ByVal e As odtpaceUtilizationbyItemStatusRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnProductType As Global.System.Data.DataColumn
        
        Private columnLocation_Grade1 As Global.System.Data.DataColumn
        
        Private columnLocation_Other As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade"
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
        Public ReadOnly Property ProductTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Location_Grade1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Grade1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Location_OtherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Other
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow
            Get
                Return CType(Me.Rows(index),VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow)
            End Get
        End Property
        
        Public Event VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChanging As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangeEventHandler
        
        Public Event VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChanged As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangeEventHandler
        
        Public Event VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowDeleting As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangeEventHandler
        
        Public Event VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowDeleted As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow(ByVal row As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow(ByVal ProductType As String, ByVal Location_Grade1 As Integer, ByVal Location_Other As Integer) As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow
            Dim rowVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow = CType(Me.NewRow,VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow)
            Dim columnValuesArray() As Object = New Object() {ProductType, Location_Grade1, Location_Other}
            rowVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow)
            Return rowVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable = CType(MyBase.Clone,VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnProductType = MyBase.Columns("ProductType")
            Me.columnLocation_Grade1 = MyBase.Columns("Location_Grade1")
            Me.columnLocation_Other = MyBase.Columns("Location_Other")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnProductType = New Global.System.Data.DataColumn("ProductType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductType)
            Me.columnLocation_Grade1 = New Global.System.Data.DataColumn("Location_Grade1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Grade1)
            Me.columnLocation_Other = New Global.System.Data.DataColumn("Location_Other", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Other)
            Me.columnProductType.MaxLength = 200
            Me.columnLocation_Grade1.ReadOnly = true
            Me.columnLocation_Other.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow() As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow
            Return CType(Me.NewRow,VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangedEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChanged(Me, New VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangeEvent(CType(e.Row,VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangingEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChanging(Me, New VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangeEvent(CType(e.Row,VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowDeletedEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowDeleted(Me, New VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangeEvent(CType(e.Row,VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowDeletingEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowDeleting(Me, New VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangeEvent(CType(e.Row,VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow(ByVal row As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsSpaceUtilizationbyProductGroupAndGrade = New dsSpaceUtilizationbyProductGroupAndGrade
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class odtpaceUtilizationbyItemStatusDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnItemStatus As Global.System.Data.DataColumn
        
        Private columnCountLocation As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "odtpaceUtilizationbyItemStatus"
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
        Public ReadOnly Property ItemStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CountLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountLocation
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As odtpaceUtilizationbyItemStatusRow
            Get
                Return CType(Me.Rows(index),odtpaceUtilizationbyItemStatusRow)
            End Get
        End Property
        
        Public Event odtpaceUtilizationbyItemStatusRowChanging As odtpaceUtilizationbyItemStatusRowChangeEventHandler
        
        Public Event odtpaceUtilizationbyItemStatusRowChanged As odtpaceUtilizationbyItemStatusRowChangeEventHandler
        
        Public Event odtpaceUtilizationbyItemStatusRowDeleting As odtpaceUtilizationbyItemStatusRowChangeEventHandler
        
        Public Event odtpaceUtilizationbyItemStatusRowDeleted As odtpaceUtilizationbyItemStatusRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddodtpaceUtilizationbyItemStatusRow(ByVal row As odtpaceUtilizationbyItemStatusRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddodtpaceUtilizationbyItemStatusRow(ByVal ItemStatus As String, ByVal CountLocation As Double) As odtpaceUtilizationbyItemStatusRow
            Dim rowodtpaceUtilizationbyItemStatusRow As odtpaceUtilizationbyItemStatusRow = CType(Me.NewRow,odtpaceUtilizationbyItemStatusRow)
            Dim columnValuesArray() As Object = New Object() {ItemStatus, CountLocation}
            rowodtpaceUtilizationbyItemStatusRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowodtpaceUtilizationbyItemStatusRow)
            Return rowodtpaceUtilizationbyItemStatusRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As odtpaceUtilizationbyItemStatusDataTable = CType(MyBase.Clone,odtpaceUtilizationbyItemStatusDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New odtpaceUtilizationbyItemStatusDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnItemStatus = MyBase.Columns("ItemStatus")
            Me.columnCountLocation = MyBase.Columns("CountLocation")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnItemStatus = New Global.System.Data.DataColumn("ItemStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatus)
            Me.columnCountLocation = New Global.System.Data.DataColumn("CountLocation", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountLocation)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewodtpaceUtilizationbyItemStatusRow() As odtpaceUtilizationbyItemStatusRow
            Return CType(Me.NewRow,odtpaceUtilizationbyItemStatusRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New odtpaceUtilizationbyItemStatusRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(odtpaceUtilizationbyItemStatusRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.odtpaceUtilizationbyItemStatusRowChangedEvent) Is Nothing) Then
                RaiseEvent odtpaceUtilizationbyItemStatusRowChanged(Me, New odtpaceUtilizationbyItemStatusRowChangeEvent(CType(e.Row,odtpaceUtilizationbyItemStatusRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.odtpaceUtilizationbyItemStatusRowChangingEvent) Is Nothing) Then
                RaiseEvent odtpaceUtilizationbyItemStatusRowChanging(Me, New odtpaceUtilizationbyItemStatusRowChangeEvent(CType(e.Row,odtpaceUtilizationbyItemStatusRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.odtpaceUtilizationbyItemStatusRowDeletedEvent) Is Nothing) Then
                RaiseEvent odtpaceUtilizationbyItemStatusRowDeleted(Me, New odtpaceUtilizationbyItemStatusRowChangeEvent(CType(e.Row,odtpaceUtilizationbyItemStatusRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.odtpaceUtilizationbyItemStatusRowDeletingEvent) Is Nothing) Then
                RaiseEvent odtpaceUtilizationbyItemStatusRowDeleting(Me, New odtpaceUtilizationbyItemStatusRowChangeEvent(CType(e.Row,odtpaceUtilizationbyItemStatusRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveodtpaceUtilizationbyItemStatusRow(ByVal row As odtpaceUtilizationbyItemStatusRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsSpaceUtilizationbyProductGroupAndGrade = New dsSpaceUtilizationbyProductGroupAndGrade
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "odtpaceUtilizationbyItemStatusDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow
        Inherits Global.System.Data.DataRow
        
        Private tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade = CType(Me.Table,VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductType() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.ProductTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductType' in table 'VIEW_RPT_SHARP_SpaceUtilizationbyProductGroup"& _ 
                            "AndGrade' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.ProductTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Grade1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.Location_Grade1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location_Grade1' in table 'VIEW_RPT_SHARP_SpaceUtilizationbyProduct"& _ 
                            "GroupAndGrade' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.Location_Grade1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Other() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.Location_OtherColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location_Other' in table 'VIEW_RPT_SHARP_SpaceUtilizationbyProductGro"& _ 
                            "upAndGrade' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.Location_OtherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductTypeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.ProductTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductTypeNull()
            Me(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.ProductTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocation_Grade1Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.Location_Grade1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocation_Grade1Null()
            Me(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.Location_Grade1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocation_OtherNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.Location_OtherColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocation_OtherNull()
            Me(Me.tableVIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade.Location_OtherColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class odtpaceUtilizationbyItemStatusRow
        Inherits Global.System.Data.DataRow
        
        Private tableodtpaceUtilizationbyItemStatus As odtpaceUtilizationbyItemStatusDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableodtpaceUtilizationbyItemStatus = CType(Me.Table,odtpaceUtilizationbyItemStatusDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableodtpaceUtilizationbyItemStatus.ItemStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemStatus' in table 'odtpaceUtilizationbyItemStatus' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableodtpaceUtilizationbyItemStatus.ItemStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CountLocation() As Double
            Get
                Try 
                    Return CType(Me(Me.tableodtpaceUtilizationbyItemStatus.CountLocationColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CountLocation' in table 'odtpaceUtilizationbyItemStatus' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableodtpaceUtilizationbyItemStatus.CountLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemStatusNull() As Boolean
            Return Me.IsNull(Me.tableodtpaceUtilizationbyItemStatus.ItemStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemStatusNull()
            Me(Me.tableodtpaceUtilizationbyItemStatus.ItemStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountLocationNull() As Boolean
            Return Me.IsNull(Me.tableodtpaceUtilizationbyItemStatus.CountLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountLocationNull()
            Me(Me.tableodtpaceUtilizationbyItemStatus.CountLocationColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGradeRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class odtpaceUtilizationbyItemStatusRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As odtpaceUtilizationbyItemStatusRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As odtpaceUtilizationbyItemStatusRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As odtpaceUtilizationbyItemStatusRow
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
