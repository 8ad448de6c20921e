'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsJobAdjust"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsJobAdjust
    Inherits Global.System.Data.DataSet
    
    Private tableV_RPT_JobAdjust_Header As V_RPT_JobAdjust_HeaderDataTable
    
    Private tableV_RPT_JobAdjust_Detail As V_RPT_JobAdjust_DetailDataTable
    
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
            If (Not (ds.Tables("V_RPT_JobAdjust_Header")) Is Nothing) Then
                MyBase.Tables.Add(New V_RPT_JobAdjust_HeaderDataTable(ds.Tables("V_RPT_JobAdjust_Header")))
            End If
            If (Not (ds.Tables("V_RPT_JobAdjust_Detail")) Is Nothing) Then
                MyBase.Tables.Add(New V_RPT_JobAdjust_DetailDataTable(ds.Tables("V_RPT_JobAdjust_Detail")))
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
    Public ReadOnly Property V_RPT_JobAdjust_Header() As V_RPT_JobAdjust_HeaderDataTable
        Get
            Return Me.tableV_RPT_JobAdjust_Header
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property V_RPT_JobAdjust_Detail() As V_RPT_JobAdjust_DetailDataTable
        Get
            Return Me.tableV_RPT_JobAdjust_Detail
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
        Dim cln As dsJobAdjust = CType(MyBase.Clone,dsJobAdjust)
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
            If (Not (ds.Tables("V_RPT_JobAdjust_Header")) Is Nothing) Then
                MyBase.Tables.Add(New V_RPT_JobAdjust_HeaderDataTable(ds.Tables("V_RPT_JobAdjust_Header")))
            End If
            If (Not (ds.Tables("V_RPT_JobAdjust_Detail")) Is Nothing) Then
                MyBase.Tables.Add(New V_RPT_JobAdjust_DetailDataTable(ds.Tables("V_RPT_JobAdjust_Detail")))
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
        Me.tableV_RPT_JobAdjust_Header = CType(MyBase.Tables("V_RPT_JobAdjust_Header"),V_RPT_JobAdjust_HeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableV_RPT_JobAdjust_Header) Is Nothing) Then
                Me.tableV_RPT_JobAdjust_Header.InitVars
            End If
        End If
        Me.tableV_RPT_JobAdjust_Detail = CType(MyBase.Tables("V_RPT_JobAdjust_Detail"),V_RPT_JobAdjust_DetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableV_RPT_JobAdjust_Detail) Is Nothing) Then
                Me.tableV_RPT_JobAdjust_Detail.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsJobAdjust"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsJobAdjust.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableV_RPT_JobAdjust_Header = New V_RPT_JobAdjust_HeaderDataTable()
        MyBase.Tables.Add(Me.tableV_RPT_JobAdjust_Header)
        Me.tableV_RPT_JobAdjust_Detail = New V_RPT_JobAdjust_DetailDataTable()
        MyBase.Tables.Add(Me.tableV_RPT_JobAdjust_Detail)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeV_RPT_JobAdjust_Header() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeV_RPT_JobAdjust_Detail() As Boolean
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
        Dim ds As dsJobAdjust = New dsJobAdjust()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub V_RPT_JobAdjust_HeaderRowChangeEventHandler(ByVal sender As Object, ByVal e As V_RPT_JobAdjust_HeaderRowChangeEvent)
    
    Public Delegate Sub V_RPT_JobAdjust_DetailRowChangeEventHandler(ByVal sender As Object, ByVal e As V_RPT_JobAdjust_DetailRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class V_RPT_JobAdjust_HeaderDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAdjust_Index As Global.System.Data.DataColumn
        
        Private columnAdjust_No As Global.System.Data.DataColumn
        
        Private columnAdjust_Date As Global.System.Data.DataColumn
        
        Private columnAdjust_Time As Global.System.Data.DataColumn
        
        Private columnRef_No1 As Global.System.Data.DataColumn
        
        Private columnRef_No2 As Global.System.Data.DataColumn
        
        Private columnRef_No3 As Global.System.Data.DataColumn
        
        Private columnRef_No4 As Global.System.Data.DataColumn
        
        Private columnRef_No5 As Global.System.Data.DataColumn
        
        Private columnComment As Global.System.Data.DataColumn
        
        Private columnCount_Amount As Global.System.Data.DataColumn
        
        Private columnStr1 As Global.System.Data.DataColumn
        
        Private columnStr2 As Global.System.Data.DataColumn
        
        Private columnStr3 As Global.System.Data.DataColumn
        
        Private columnStr4 As Global.System.Data.DataColumn
        
        Private columnStr5 As Global.System.Data.DataColumn
        
        Private columnFlo1 As Global.System.Data.DataColumn
        
        Private columnFlo2 As Global.System.Data.DataColumn
        
        Private columnFlo3 As Global.System.Data.DataColumn
        
        Private columnFlo4 As Global.System.Data.DataColumn
        
        Private columnFlo5 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "V_RPT_JobAdjust_Header"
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
        Public ReadOnly Property Adjust_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adjust_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adjust_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adjust_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Time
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
        Public ReadOnly Property Ref_No3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ref_No4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ref_No5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count_AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCount_Amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStr1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStr2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStr3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStr4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Str5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStr5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Flo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Flo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Flo3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlo3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Flo4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlo4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Flo5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlo5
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As V_RPT_JobAdjust_HeaderRow
            Get
                Return CType(Me.Rows(index),V_RPT_JobAdjust_HeaderRow)
            End Get
        End Property
        
        Public Event V_RPT_JobAdjust_HeaderRowChanging As V_RPT_JobAdjust_HeaderRowChangeEventHandler
        
        Public Event V_RPT_JobAdjust_HeaderRowChanged As V_RPT_JobAdjust_HeaderRowChangeEventHandler
        
        Public Event V_RPT_JobAdjust_HeaderRowDeleting As V_RPT_JobAdjust_HeaderRowChangeEventHandler
        
        Public Event V_RPT_JobAdjust_HeaderRowDeleted As V_RPT_JobAdjust_HeaderRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddV_RPT_JobAdjust_HeaderRow(ByVal row As V_RPT_JobAdjust_HeaderRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddV_RPT_JobAdjust_HeaderRow( _
                    ByVal Adjust_Index As String,  _
                    ByVal Adjust_No As String,  _
                    ByVal Adjust_Date As Date,  _
                    ByVal Adjust_Time As String,  _
                    ByVal Ref_No1 As String,  _
                    ByVal Ref_No2 As String,  _
                    ByVal Ref_No3 As String,  _
                    ByVal Ref_No4 As String,  _
                    ByVal Ref_No5 As String,  _
                    ByVal Comment As String,  _
                    ByVal Count_Amount As Integer,  _
                    ByVal Str1 As String,  _
                    ByVal Str2 As String,  _
                    ByVal Str3 As String,  _
                    ByVal Str4 As String,  _
                    ByVal Str5 As String,  _
                    ByVal Flo1 As Double,  _
                    ByVal Flo2 As Double,  _
                    ByVal Flo3 As Double,  _
                    ByVal Flo4 As Double,  _
                    ByVal Flo5 As Double) As V_RPT_JobAdjust_HeaderRow
            Dim rowV_RPT_JobAdjust_HeaderRow As V_RPT_JobAdjust_HeaderRow = CType(Me.NewRow,V_RPT_JobAdjust_HeaderRow)
            Dim columnValuesArray() As Object = New Object() {Adjust_Index, Adjust_No, Adjust_Date, Adjust_Time, Ref_No1, Ref_No2, Ref_No3, Ref_No4, Ref_No5, Comment, Count_Amount, Str1, Str2, Str3, Str4, Str5, Flo1, Flo2, Flo3, Flo4, Flo5}
            rowV_RPT_JobAdjust_HeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowV_RPT_JobAdjust_HeaderRow)
            Return rowV_RPT_JobAdjust_HeaderRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByAdjust_Index(ByVal Adjust_Index As String) As V_RPT_JobAdjust_HeaderRow
            Return CType(Me.Rows.Find(New Object() {Adjust_Index}),V_RPT_JobAdjust_HeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As V_RPT_JobAdjust_HeaderDataTable = CType(MyBase.Clone,V_RPT_JobAdjust_HeaderDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New V_RPT_JobAdjust_HeaderDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAdjust_Index = MyBase.Columns("Adjust_Index")
            Me.columnAdjust_No = MyBase.Columns("Adjust_No")
            Me.columnAdjust_Date = MyBase.Columns("Adjust_Date")
            Me.columnAdjust_Time = MyBase.Columns("Adjust_Time")
            Me.columnRef_No1 = MyBase.Columns("Ref_No1")
            Me.columnRef_No2 = MyBase.Columns("Ref_No2")
            Me.columnRef_No3 = MyBase.Columns("Ref_No3")
            Me.columnRef_No4 = MyBase.Columns("Ref_No4")
            Me.columnRef_No5 = MyBase.Columns("Ref_No5")
            Me.columnComment = MyBase.Columns("Comment")
            Me.columnCount_Amount = MyBase.Columns("Count_Amount")
            Me.columnStr1 = MyBase.Columns("Str1")
            Me.columnStr2 = MyBase.Columns("Str2")
            Me.columnStr3 = MyBase.Columns("Str3")
            Me.columnStr4 = MyBase.Columns("Str4")
            Me.columnStr5 = MyBase.Columns("Str5")
            Me.columnFlo1 = MyBase.Columns("Flo1")
            Me.columnFlo2 = MyBase.Columns("Flo2")
            Me.columnFlo3 = MyBase.Columns("Flo3")
            Me.columnFlo4 = MyBase.Columns("Flo4")
            Me.columnFlo5 = MyBase.Columns("Flo5")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAdjust_Index = New Global.System.Data.DataColumn("Adjust_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Index)
            Me.columnAdjust_No = New Global.System.Data.DataColumn("Adjust_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_No)
            Me.columnAdjust_Date = New Global.System.Data.DataColumn("Adjust_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Date)
            Me.columnAdjust_Time = New Global.System.Data.DataColumn("Adjust_Time", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Time)
            Me.columnRef_No1 = New Global.System.Data.DataColumn("Ref_No1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_No1)
            Me.columnRef_No2 = New Global.System.Data.DataColumn("Ref_No2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_No2)
            Me.columnRef_No3 = New Global.System.Data.DataColumn("Ref_No3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_No3)
            Me.columnRef_No4 = New Global.System.Data.DataColumn("Ref_No4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_No4)
            Me.columnRef_No5 = New Global.System.Data.DataColumn("Ref_No5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_No5)
            Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComment)
            Me.columnCount_Amount = New Global.System.Data.DataColumn("Count_Amount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCount_Amount)
            Me.columnStr1 = New Global.System.Data.DataColumn("Str1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr1)
            Me.columnStr2 = New Global.System.Data.DataColumn("Str2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr2)
            Me.columnStr3 = New Global.System.Data.DataColumn("Str3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr3)
            Me.columnStr4 = New Global.System.Data.DataColumn("Str4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr4)
            Me.columnStr5 = New Global.System.Data.DataColumn("Str5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr5)
            Me.columnFlo1 = New Global.System.Data.DataColumn("Flo1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlo1)
            Me.columnFlo2 = New Global.System.Data.DataColumn("Flo2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlo2)
            Me.columnFlo3 = New Global.System.Data.DataColumn("Flo3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlo3)
            Me.columnFlo4 = New Global.System.Data.DataColumn("Flo4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlo4)
            Me.columnFlo5 = New Global.System.Data.DataColumn("Flo5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlo5)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAdjust_Index}, true))
            Me.columnAdjust_Index.AllowDBNull = false
            Me.columnAdjust_Index.Unique = true
            Me.columnAdjust_Index.MaxLength = 13
            Me.columnAdjust_No.MaxLength = 50
            Me.columnAdjust_Time.MaxLength = 50
            Me.columnRef_No1.MaxLength = 50
            Me.columnRef_No2.MaxLength = 50
            Me.columnRef_No3.MaxLength = 50
            Me.columnRef_No4.MaxLength = 50
            Me.columnRef_No5.MaxLength = 50
            Me.columnComment.MaxLength = 255
            Me.columnStr1.MaxLength = 100
            Me.columnStr2.MaxLength = 100
            Me.columnStr3.MaxLength = 100
            Me.columnStr4.MaxLength = 100
            Me.columnStr5.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewV_RPT_JobAdjust_HeaderRow() As V_RPT_JobAdjust_HeaderRow
            Return CType(Me.NewRow,V_RPT_JobAdjust_HeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New V_RPT_JobAdjust_HeaderRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(V_RPT_JobAdjust_HeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent V_RPT_JobAdjust_HeaderRowChanged(Me, New V_RPT_JobAdjust_HeaderRowChangeEvent(CType(e.Row,V_RPT_JobAdjust_HeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent V_RPT_JobAdjust_HeaderRowChanging(Me, New V_RPT_JobAdjust_HeaderRowChangeEvent(CType(e.Row,V_RPT_JobAdjust_HeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent V_RPT_JobAdjust_HeaderRowDeleted(Me, New V_RPT_JobAdjust_HeaderRowChangeEvent(CType(e.Row,V_RPT_JobAdjust_HeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent V_RPT_JobAdjust_HeaderRowDeleting(Me, New V_RPT_JobAdjust_HeaderRowChangeEvent(CType(e.Row,V_RPT_JobAdjust_HeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveV_RPT_JobAdjust_HeaderRow(ByVal row As V_RPT_JobAdjust_HeaderRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsJobAdjust = New dsJobAdjust()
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
            attribute2.FixedValue = "V_RPT_JobAdjust_HeaderDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class V_RPT_JobAdjust_DetailDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLocation_Alias As Global.System.Data.DataColumn
        
        Private columnTag_No As Global.System.Data.DataColumn
        
        Private columnSku_Id As Global.System.Data.DataColumn
        
        Private columnOrder_No As Global.System.Data.DataColumn
        
        Private columnOrder_Date As Global.System.Data.DataColumn
        
        Private columnLot_No As Global.System.Data.DataColumn
        
        Private columnPLot As Global.System.Data.DataColumn
        
        Private columnSerial_No As Global.System.Data.DataColumn
        
        Private columnQty_Bal As Global.System.Data.DataColumn
        
        Private columnPallet_Qty As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnCustomer_Name As Global.System.Data.DataColumn
        
        Private columnPallet_Name As Global.System.Data.DataColumn
        
        Private columnItemStatus_Description As Global.System.Data.DataColumn
        
        Private columnProduct_Name_th As Global.System.Data.DataColumn
        
        Private columnSKU_Description As Global.System.Data.DataColumn
        
        Private columnSKU_Package As Global.System.Data.DataColumn
        
        Private columnProductType_Id As Global.System.Data.DataColumn
        
        Private columnProductType As Global.System.Data.DataColumn
        
        Private columnIsMfg_Date As Global.System.Data.DataColumn
        
        Private columnMfg_Date As Global.System.Data.DataColumn
        
        Private columnIsExp_Date As Global.System.Data.DataColumn
        
        Private columnExp_Date As Global.System.Data.DataColumn
        
        Private columnQty_1st_Count As Global.System.Data.DataColumn
        
        Private columnQty_2nd_Count As Global.System.Data.DataColumn
        
        Private columnQty_3rd_Count As Global.System.Data.DataColumn
        
        Private columnAdjust_Qty As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnAdjust_Index As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "V_RPT_JobAdjust_Detail"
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
        Public ReadOnly Property Location_AliasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation_Alias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tag_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTag_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Order_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Order_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lot_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLot_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PLotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Serial_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerial_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_BalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_Bal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pallet_QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPallet_Qty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Customer_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pallet_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPallet_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemStatus_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStatus_Description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product_Name_thColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Name_th
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SKU_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSKU_Description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SKU_PackageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSKU_Package
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductType_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductType_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsMfg_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsMfg_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mfg_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMfg_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsExp_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsExp_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Exp_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExp_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_1st_CountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_1st_Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_2nd_CountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_2nd_Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Qty_3rd_CountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty_3rd_Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adjust_QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Qty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Adjust_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Index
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As V_RPT_JobAdjust_DetailRow
            Get
                Return CType(Me.Rows(index),V_RPT_JobAdjust_DetailRow)
            End Get
        End Property
        
        Public Event V_RPT_JobAdjust_DetailRowChanging As V_RPT_JobAdjust_DetailRowChangeEventHandler
        
        Public Event V_RPT_JobAdjust_DetailRowChanged As V_RPT_JobAdjust_DetailRowChangeEventHandler
        
        Public Event V_RPT_JobAdjust_DetailRowDeleting As V_RPT_JobAdjust_DetailRowChangeEventHandler
        
        Public Event V_RPT_JobAdjust_DetailRowDeleted As V_RPT_JobAdjust_DetailRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddV_RPT_JobAdjust_DetailRow(ByVal row As V_RPT_JobAdjust_DetailRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddV_RPT_JobAdjust_DetailRow( _
                    ByVal Location_Alias As String,  _
                    ByVal Tag_No As String,  _
                    ByVal Sku_Id As String,  _
                    ByVal Order_No As String,  _
                    ByVal Order_Date As Date,  _
                    ByVal Lot_No As String,  _
                    ByVal PLot As String,  _
                    ByVal Serial_No As String,  _
                    ByVal Qty_Bal As Double,  _
                    ByVal Pallet_Qty As Integer,  _
                    ByVal Title As String,  _
                    ByVal Customer_Name As String,  _
                    ByVal Pallet_Name As String,  _
                    ByVal ItemStatus_Description As String,  _
                    ByVal Product_Name_th As String,  _
                    ByVal SKU_Description As String,  _
                    ByVal SKU_Package As String,  _
                    ByVal ProductType_Id As String,  _
                    ByVal ProductType As String,  _
                    ByVal IsMfg_Date As Boolean,  _
                    ByVal Mfg_Date As Date,  _
                    ByVal IsExp_Date As Boolean,  _
                    ByVal Exp_Date As Date,  _
                    ByVal Qty_1st_Count As Double,  _
                    ByVal Qty_2nd_Count As Double,  _
                    ByVal Qty_3rd_Count As Double,  _
                    ByVal Adjust_Qty As Double,  _
                    ByVal Status As Integer,  _
                    ByVal Adjust_Index As String) As V_RPT_JobAdjust_DetailRow
            Dim rowV_RPT_JobAdjust_DetailRow As V_RPT_JobAdjust_DetailRow = CType(Me.NewRow,V_RPT_JobAdjust_DetailRow)
            Dim columnValuesArray() As Object = New Object() {Location_Alias, Tag_No, Sku_Id, Order_No, Order_Date, Lot_No, PLot, Serial_No, Qty_Bal, Pallet_Qty, Title, Customer_Name, Pallet_Name, ItemStatus_Description, Product_Name_th, SKU_Description, SKU_Package, ProductType_Id, ProductType, IsMfg_Date, Mfg_Date, IsExp_Date, Exp_Date, Qty_1st_Count, Qty_2nd_Count, Qty_3rd_Count, Adjust_Qty, Status, Adjust_Index}
            rowV_RPT_JobAdjust_DetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowV_RPT_JobAdjust_DetailRow)
            Return rowV_RPT_JobAdjust_DetailRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As V_RPT_JobAdjust_DetailDataTable = CType(MyBase.Clone,V_RPT_JobAdjust_DetailDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New V_RPT_JobAdjust_DetailDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLocation_Alias = MyBase.Columns("Location_Alias")
            Me.columnTag_No = MyBase.Columns("Tag_No")
            Me.columnSku_Id = MyBase.Columns("Sku_Id")
            Me.columnOrder_No = MyBase.Columns("Order_No")
            Me.columnOrder_Date = MyBase.Columns("Order_Date")
            Me.columnLot_No = MyBase.Columns("Lot_No")
            Me.columnPLot = MyBase.Columns("PLot")
            Me.columnSerial_No = MyBase.Columns("Serial_No")
            Me.columnQty_Bal = MyBase.Columns("Qty_Bal")
            Me.columnPallet_Qty = MyBase.Columns("Pallet_Qty")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnCustomer_Name = MyBase.Columns("Customer_Name")
            Me.columnPallet_Name = MyBase.Columns("Pallet_Name")
            Me.columnItemStatus_Description = MyBase.Columns("ItemStatus_Description")
            Me.columnProduct_Name_th = MyBase.Columns("Product_Name_th")
            Me.columnSKU_Description = MyBase.Columns("SKU_Description")
            Me.columnSKU_Package = MyBase.Columns("SKU_Package")
            Me.columnProductType_Id = MyBase.Columns("ProductType_Id")
            Me.columnProductType = MyBase.Columns("ProductType")
            Me.columnIsMfg_Date = MyBase.Columns("IsMfg_Date")
            Me.columnMfg_Date = MyBase.Columns("Mfg_Date")
            Me.columnIsExp_Date = MyBase.Columns("IsExp_Date")
            Me.columnExp_Date = MyBase.Columns("Exp_Date")
            Me.columnQty_1st_Count = MyBase.Columns("Qty_1st_Count")
            Me.columnQty_2nd_Count = MyBase.Columns("Qty_2nd_Count")
            Me.columnQty_3rd_Count = MyBase.Columns("Qty_3rd_Count")
            Me.columnAdjust_Qty = MyBase.Columns("Adjust_Qty")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnAdjust_Index = MyBase.Columns("Adjust_Index")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLocation_Alias = New Global.System.Data.DataColumn("Location_Alias", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation_Alias)
            Me.columnTag_No = New Global.System.Data.DataColumn("Tag_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTag_No)
            Me.columnSku_Id = New Global.System.Data.DataColumn("Sku_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSku_Id)
            Me.columnOrder_No = New Global.System.Data.DataColumn("Order_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_No)
            Me.columnOrder_Date = New Global.System.Data.DataColumn("Order_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Date)
            Me.columnLot_No = New Global.System.Data.DataColumn("Lot_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLot_No)
            Me.columnPLot = New Global.System.Data.DataColumn("PLot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLot)
            Me.columnSerial_No = New Global.System.Data.DataColumn("Serial_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerial_No)
            Me.columnQty_Bal = New Global.System.Data.DataColumn("Qty_Bal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_Bal)
            Me.columnPallet_Qty = New Global.System.Data.DataColumn("Pallet_Qty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPallet_Qty)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnCustomer_Name = New Global.System.Data.DataColumn("Customer_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Name)
            Me.columnPallet_Name = New Global.System.Data.DataColumn("Pallet_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPallet_Name)
            Me.columnItemStatus_Description = New Global.System.Data.DataColumn("ItemStatus_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStatus_Description)
            Me.columnProduct_Name_th = New Global.System.Data.DataColumn("Product_Name_th", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Name_th)
            Me.columnSKU_Description = New Global.System.Data.DataColumn("SKU_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSKU_Description)
            Me.columnSKU_Package = New Global.System.Data.DataColumn("SKU_Package", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSKU_Package)
            Me.columnProductType_Id = New Global.System.Data.DataColumn("ProductType_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductType_Id)
            Me.columnProductType = New Global.System.Data.DataColumn("ProductType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductType)
            Me.columnIsMfg_Date = New Global.System.Data.DataColumn("IsMfg_Date", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsMfg_Date)
            Me.columnMfg_Date = New Global.System.Data.DataColumn("Mfg_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMfg_Date)
            Me.columnIsExp_Date = New Global.System.Data.DataColumn("IsExp_Date", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsExp_Date)
            Me.columnExp_Date = New Global.System.Data.DataColumn("Exp_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExp_Date)
            Me.columnQty_1st_Count = New Global.System.Data.DataColumn("Qty_1st_Count", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_1st_Count)
            Me.columnQty_2nd_Count = New Global.System.Data.DataColumn("Qty_2nd_Count", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_2nd_Count)
            Me.columnQty_3rd_Count = New Global.System.Data.DataColumn("Qty_3rd_Count", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_3rd_Count)
            Me.columnAdjust_Qty = New Global.System.Data.DataColumn("Adjust_Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Qty)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnAdjust_Index = New Global.System.Data.DataColumn("Adjust_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Index)
            Me.columnLocation_Alias.MaxLength = 50
            Me.columnTag_No.AllowDBNull = false
            Me.columnTag_No.MaxLength = 50
            Me.columnSku_Id.AllowDBNull = false
            Me.columnSku_Id.MaxLength = 50
            Me.columnOrder_No.MaxLength = 50
            Me.columnOrder_Date.AllowDBNull = false
            Me.columnLot_No.MaxLength = 50
            Me.columnPLot.MaxLength = 50
            Me.columnSerial_No.MaxLength = 50
            Me.columnTitle.MaxLength = 50
            Me.columnCustomer_Name.MaxLength = 100
            Me.columnPallet_Name.MaxLength = 100
            Me.columnItemStatus_Description.MaxLength = 100
            Me.columnProduct_Name_th.MaxLength = 100
            Me.columnSKU_Description.MaxLength = 100
            Me.columnSKU_Package.MaxLength = 100
            Me.columnProductType_Id.MaxLength = 15
            Me.columnProductType.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewV_RPT_JobAdjust_DetailRow() As V_RPT_JobAdjust_DetailRow
            Return CType(Me.NewRow,V_RPT_JobAdjust_DetailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New V_RPT_JobAdjust_DetailRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(V_RPT_JobAdjust_DetailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent V_RPT_JobAdjust_DetailRowChanged(Me, New V_RPT_JobAdjust_DetailRowChangeEvent(CType(e.Row,V_RPT_JobAdjust_DetailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent V_RPT_JobAdjust_DetailRowChanging(Me, New V_RPT_JobAdjust_DetailRowChangeEvent(CType(e.Row,V_RPT_JobAdjust_DetailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent V_RPT_JobAdjust_DetailRowDeleted(Me, New V_RPT_JobAdjust_DetailRowChangeEvent(CType(e.Row,V_RPT_JobAdjust_DetailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent V_RPT_JobAdjust_DetailRowDeleting(Me, New V_RPT_JobAdjust_DetailRowChangeEvent(CType(e.Row,V_RPT_JobAdjust_DetailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveV_RPT_JobAdjust_DetailRow(ByVal row As V_RPT_JobAdjust_DetailRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsJobAdjust = New dsJobAdjust()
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
            attribute2.FixedValue = "V_RPT_JobAdjust_DetailDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class V_RPT_JobAdjust_HeaderRow
        Inherits Global.System.Data.DataRow
        
        Private tableV_RPT_JobAdjust_Header As V_RPT_JobAdjust_HeaderDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableV_RPT_JobAdjust_Header = CType(Me.Table,V_RPT_JobAdjust_HeaderDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adjust_Index() As String
            Get
                Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Adjust_IndexColumn),String)
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Adjust_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adjust_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Adjust_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_No' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Adjust_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adjust_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Adjust_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Date' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Adjust_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adjust_Time() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Adjust_TimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Time' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Adjust_TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ref_No1() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Ref_No1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No1' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Ref_No1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ref_No2() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Ref_No2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No2' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Ref_No2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ref_No3() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Ref_No3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No3' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Ref_No3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ref_No4() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Ref_No4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No4' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Ref_No4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ref_No5() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Ref_No5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No5' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Ref_No5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comment() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.CommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comment' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.CommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Count_Amount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Count_AmountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Count_Amount' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Count_AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str1() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Str1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str1' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Str1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str2() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Str2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str2' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Str2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str3() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Str3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str3' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Str3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str4() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Str4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str4' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Str4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Str5() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Str5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Str5' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Str5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Flo1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo1' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Flo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Flo2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo2' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Flo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Flo3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo3' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Flo3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Flo4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo4' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Flo4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Flo5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Header.Flo5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Flo5' in table 'V_RPT_JobAdjust_Header' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Header.Flo5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjust_NoNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Adjust_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjust_NoNull()
            Me(Me.tableV_RPT_JobAdjust_Header.Adjust_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjust_DateNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Adjust_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjust_DateNull()
            Me(Me.tableV_RPT_JobAdjust_Header.Adjust_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjust_TimeNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Adjust_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjust_TimeNull()
            Me(Me.tableV_RPT_JobAdjust_Header.Adjust_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRef_No1Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Ref_No1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRef_No1Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Ref_No1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRef_No2Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Ref_No2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRef_No2Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Ref_No2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRef_No3Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Ref_No3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRef_No3Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Ref_No3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRef_No4Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Ref_No4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRef_No4Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Ref_No4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRef_No5Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Ref_No5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRef_No5Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Ref_No5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.CommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentNull()
            Me(Me.tableV_RPT_JobAdjust_Header.CommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCount_AmountNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Count_AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCount_AmountNull()
            Me(Me.tableV_RPT_JobAdjust_Header.Count_AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr1Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Str1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr1Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Str1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr2Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Str2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr2Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Str2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr3Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Str3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr3Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Str3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr4Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Str4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr4Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Str4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStr5Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Str5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStr5Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Str5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlo1Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Flo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlo1Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Flo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlo2Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Flo2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlo2Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Flo2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlo3Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Flo3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlo3Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Flo3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlo4Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Flo4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlo4Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Flo4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFlo5Null() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Header.Flo5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFlo5Null()
            Me(Me.tableV_RPT_JobAdjust_Header.Flo5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class V_RPT_JobAdjust_DetailRow
        Inherits Global.System.Data.DataRow
        
        Private tableV_RPT_JobAdjust_Detail As V_RPT_JobAdjust_DetailDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableV_RPT_JobAdjust_Detail = CType(Me.Table,V_RPT_JobAdjust_DetailDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location_Alias() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Location_AliasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location_Alias' in table 'V_RPT_JobAdjust_Detail' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Location_AliasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tag_No() As String
            Get
                Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Tag_NoColumn),String)
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Tag_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sku_Id() As String
            Get
                Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Sku_IdColumn),String)
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Sku_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Order_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_No' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Order_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Order_Date() As Date
            Get
                Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Order_DateColumn),Date)
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Order_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lot_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Lot_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lot_No' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Lot_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLot() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.PLotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLot' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.PLotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Serial_No() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Serial_NoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Serial_No' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Serial_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_Bal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Qty_BalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Bal' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Qty_BalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pallet_Qty() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Pallet_QtyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pallet_Qty' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Pallet_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Customer_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Customer_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Name' in table 'V_RPT_JobAdjust_Detail' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Customer_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pallet_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Pallet_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pallet_Name' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Pallet_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemStatus_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.ItemStatus_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemStatus_Description' in table 'V_RPT_JobAdjust_Detail'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.ItemStatus_DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Name_th() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Product_Name_thColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product_Name_th' in table 'V_RPT_JobAdjust_Detail' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Product_Name_thColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SKU_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.SKU_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SKU_Description' in table 'V_RPT_JobAdjust_Detail' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.SKU_DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SKU_Package() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.SKU_PackageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SKU_Package' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.SKU_PackageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductType_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.ProductType_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductType_Id' in table 'V_RPT_JobAdjust_Detail' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.ProductType_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProductType() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.ProductTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductType' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.ProductTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsMfg_Date() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.IsMfg_DateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsMfg_Date' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.IsMfg_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mfg_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Mfg_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mfg_Date' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Mfg_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsExp_Date() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.IsExp_DateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsExp_Date' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.IsExp_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Exp_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Exp_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exp_Date' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Exp_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_1st_Count() As Double
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Qty_1st_CountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_1st_Count' in table 'V_RPT_JobAdjust_Detail' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Qty_1st_CountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_2nd_Count() As Double
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Qty_2nd_CountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_2nd_Count' in table 'V_RPT_JobAdjust_Detail' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Qty_2nd_CountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_3rd_Count() As Double
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Qty_3rd_CountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_3rd_Count' in table 'V_RPT_JobAdjust_Detail' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Qty_3rd_CountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adjust_Qty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Adjust_QtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Qty' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Adjust_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.StatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'V_RPT_JobAdjust_Detail' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adjust_Index() As String
            Get
                Try 
                    Return CType(Me(Me.tableV_RPT_JobAdjust_Detail.Adjust_IndexColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Index' in table 'V_RPT_JobAdjust_Detail' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableV_RPT_JobAdjust_Detail.Adjust_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocation_AliasNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Location_AliasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocation_AliasNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Location_AliasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrder_NoNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Order_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrder_NoNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Order_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLot_NoNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Lot_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLot_NoNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Lot_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLotNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.PLotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLotNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.PLotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerial_NoNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Serial_NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerial_NoNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Serial_NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_BalNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Qty_BalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_BalNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Qty_BalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPallet_QtyNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Pallet_QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPallet_QtyNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Pallet_QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomer_NameNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Customer_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomer_NameNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Customer_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPallet_NameNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Pallet_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPallet_NameNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Pallet_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemStatus_DescriptionNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.ItemStatus_DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemStatus_DescriptionNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.ItemStatus_DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct_Name_thNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Product_Name_thColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct_Name_thNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Product_Name_thColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSKU_DescriptionNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.SKU_DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSKU_DescriptionNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.SKU_DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSKU_PackageNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.SKU_PackageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSKU_PackageNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.SKU_PackageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductType_IdNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.ProductType_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductType_IdNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.ProductType_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductTypeNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.ProductTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductTypeNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.ProductTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsMfg_DateNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.IsMfg_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsMfg_DateNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.IsMfg_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMfg_DateNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Mfg_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMfg_DateNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Mfg_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsExp_DateNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.IsExp_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsExp_DateNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.IsExp_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExp_DateNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Exp_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExp_DateNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Exp_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_1st_CountNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Qty_1st_CountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_1st_CountNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Qty_1st_CountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_2nd_CountNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Qty_2nd_CountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_2nd_CountNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Qty_2nd_CountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQty_3rd_CountNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Qty_3rd_CountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQty_3rd_CountNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Qty_3rd_CountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjust_QtyNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Adjust_QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjust_QtyNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Adjust_QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdjust_IndexNull() As Boolean
            Return Me.IsNull(Me.tableV_RPT_JobAdjust_Detail.Adjust_IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdjust_IndexNull()
            Me(Me.tableV_RPT_JobAdjust_Detail.Adjust_IndexColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class V_RPT_JobAdjust_HeaderRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As V_RPT_JobAdjust_HeaderRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As V_RPT_JobAdjust_HeaderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As V_RPT_JobAdjust_HeaderRow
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
    Public Class V_RPT_JobAdjust_DetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As V_RPT_JobAdjust_DetailRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As V_RPT_JobAdjust_DetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As V_RPT_JobAdjust_DetailRow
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
