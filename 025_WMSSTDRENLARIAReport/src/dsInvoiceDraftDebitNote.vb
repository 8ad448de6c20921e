' Holds the rows of one flat report view, VIEW_RPT_InvoiceDraftDebitNote, in memory as a typed
' DataSet. The outer dsInvoiceDraftDebitNote holds a single typed table, that table owns 47 typed
' columns and creates typed rows, and each row reads and writes its cells through column objects
' cached in the table. Cached fields for the table and its columns are set by InitClass on
' construction. Cloning, XML reading and table removal re-read them by name through InitVars, so
' they must be refreshed whenever the underlying collections are replaced. The two shared schema
' methods supply XML serialization with a schema type and register the set's full schema in a
' schema set only once, comparing byte for byte.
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
 Global.System.Xml.Serialization.XmlRootAttribute("dsInvoiceDraftDebitNote"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsInvoiceDraftDebitNote
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the typed table. InitClass sets it on construction and InitVars re-reads
    ''' it by name, so it is Nothing whenever Tables holds no table called
    ''' VIEW_RPT_InvoiceDraftDebitNote.
    ''' </summary>
    Private tableVIEW_RPT_InvoiceDraftDebitNote As VIEW_RPT_InvoiceDraftDebitNoteDataTable

    ''' <summary>
    ''' Backs the SchemaSerializationMode override. It starts as IncludeSchema and InitClass assigns
    ''' IncludeSchema again, so a fresh instance embeds its schema when serialized unless a caller
    ''' changes the mode.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    ''' <summary>
    ''' Builds an empty set with its one typed table. The BeginInit and EndInit pair brackets the
    ''' setup, so the set completes initialisation only after the table and all of its columns
    ''' exist.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        ' The handler is attached after InitClass, so adding the initial table does not reach it.
        ' From here on, removing a table or relation re-runs InitVars, which keeps the cached
        ' table field in step with the collection.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Restores a set from runtime serialization. In binary form the base has already rebuilt the
    ''' tables; in XML form the schema string stored under XmlSchema is parsed here, and the rows
    ''' are loaded after it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' False asks the base not to build the schema itself, because the branches below decide
        ' how to rebuild it.
        MyBase.New(info, context, False)
        ' In the binary case the typed table comes back through its own serialization constructor,
        ' which already binds its column fields, so InitVars(False) only re-reads the table
        ' reference.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
        Else
            ' The schema text saved with the set. Both XML branches parse it before
            ' GetSerializationData loads any rows, because rows cannot be loaded into columns that
            ' do not exist yet.
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
                ' The schema goes into a scratch untyped set first, so its table can be swapped
                ' for the typed class before anything reaches this instance.
                Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
                ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
                If (Not (ds.Tables("VIEW_RPT_InvoiceDraftDebitNote")) Is Nothing) Then
                    ' The Friend table constructor copies only table-level settings such as name,
                    ' prefix and capacity. The columns arrive later, in the Merge below, through
                    ' MissingSchemaAction.Add.
                    MyBase.Tables.Add(New VIEW_RPT_InvoiceDraftDebitNoteDataTable(ds.Tables("VIEW_RPT_InvoiceDraftDebitNote")))
                End If
                ' Set-level settings are copied from the scratch set, so the rebuilt instance
                ' carries the serialized name, prefix, namespace, locale, case rule and constraint
                ' flag.
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                ' Merge with MissingSchemaAction.Add copies the scratch set's columns into the
                ' typed table that was just added. With preserveChanges False, incoming values
                ' take precedence.
                Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
                ' This call must come after Merge, because only then does the typed table hold its
                ' columns. InitVars(True) then binds the table field and every column field by
                ' name.
                Me.InitVars()
            Else
                ' With ExcludeSchema, the schema text is read straight into this instance instead
                ' of going through a scratch set.
                Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            End If
            ' Loads the serialized data only after one of the branches above has put the schema in
            ' place.
            Me.GetSerializationData(info, context)
            Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End If
    End Sub

    ''' <summary>
    ''' Typed entry point for the report table, to use instead of looking it up in Tables by name.
    ''' It returns the field cached by InitClass or InitVars, which is Nothing after deserialization
    ''' if the serialized schema had no table of this name.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
     Public ReadOnly Property VIEW_RPT_InvoiceDraftDebitNote() As VIEW_RPT_InvoiceDraftDebitNoteDataTable
        Get
            Return Me.tableVIEW_RPT_InvoiceDraftDebitNote
        End Get
    End Property

    ''' <summary>
    ''' Overridden so the mode is kept in this instance's own field. Clone copies it to the copy
    ''' explicitly, because the base clone does not see that field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.BrowsableAttribute(True), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Shadowed only to carry the Hidden designer attribute. It returns the same collection as the
    ''' base property, as does Relations below.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    ''' <summary>
    ''' Runs the same BeginInit, InitClass and EndInit sequence as the public constructor, but does
    ''' not attach the SchemaChanged handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Base Clone copies the structure without rows. InitVars then re-reads the clone's table and
    ''' column fields by name from the clone's own collections, and the serialization mode is copied
    ''' because it lives in a private field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsInvoiceDraftDebitNote = CType(MyBase.Clone, dsInvoiceDraftDebitNote)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    ''' <summary>
    ''' Returning False here and in ShouldSerializeRelations keeps designer serialization from
    ''' writing out the table and relation collections, which InitClass rebuilds anyway.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Called when the set is read through XML serialization. The reader's content decides between
    ''' rebuilding through a scratch set and reading straight into this instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset empties this instance first, so the typed table added below does not clash
            ' with the one InitClass created under the same name.
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml on the scratch set loads both schema and rows in one pass, unlike the
            ' serialization constructor, which reads them in separate steps.
            ds.ReadXml(reader)
            If (Not (ds.Tables("VIEW_RPT_InvoiceDraftDebitNote")) Is Nothing) Then
                MyBase.Tables.Add(New VIEW_RPT_InvoiceDraftDebitNoteDataTable(ds.Tables("VIEW_RPT_InvoiceDraftDebitNote")))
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
            ' Without an embedded schema, the XML is read into the existing typed table, and
            ' InitVars then re-binds the cached fields in case reading changed the collections.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Produces the set's schema as an XmlSchema object by writing it to memory and parsing it
    ''' back. Both shared schema methods below call it on a fresh instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The write leaves the stream at its end. Rewinding to 0 is required, or XmlSchema.Read
        ' would find no input.
        stream.Position = 0
        ' Passing Nothing as the validation callback means a malformed schema surfaces as an
        ' exception rather than through a handler.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    ''' <summary>
    ''' Re-reads the table from Tables by name. A table of that name that is not the typed class
    ''' makes the CType throw InvalidCastException, while an absent table gives Nothing. With
    ''' initTable True, the table's column fields are refreshed as well, except when the table is
    ''' absent.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableVIEW_RPT_InvoiceDraftDebitNote = CType(MyBase.Tables("VIEW_RPT_InvoiceDraftDebitNote"), VIEW_RPT_InvoiceDraftDebitNoteDataTable)
        If (initTable = True) Then
            If (Not (Me.tableVIEW_RPT_InvoiceDraftDebitNote) Is Nothing) Then
                Me.tableVIEW_RPT_InvoiceDraftDebitNote.InitVars()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Defines the set's name, namespace and constraint setting and adds the single typed table. It
    ''' is called from the public constructor and from InitializeDerivedDataSet, each time inside
    ''' BeginInit and EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "dsInvoiceDraftDebitNote"
        Me.Prefix = ""
        ' This namespace also becomes the schema's target namespace, which GetTypedDataSetSchema
        ' and GetTypedTableSchema use to find an already registered copy in a schema set.
        Me.Namespace = "http://tempuri.org/dsInvoiceDraftDebitNote.xsd"
        ' No unique or foreign-key constraints are declared in this set, so this flag has no key
        ' rules of its own to enforce.
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVIEW_RPT_InvoiceDraftDebitNote = New VIEW_RPT_InvoiceDraftDebitNoteDataTable()
        ' The field is set before the table is added, so the typed property is usable as soon as
        ' InitClass returns.
        MyBase.Tables.Add(Me.tableVIEW_RPT_InvoiceDraftDebitNote)
    End Sub

    ''' <summary>
    ''' Keeps the typed table property out of designer serialization, in line with
    ''' ShouldSerializeTables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeVIEW_RPT_InvoiceDraftDebitNote() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Handles changes to both the table and the relation collections. Only removals matter,
    ''' because a removed table must stop being reachable through the cached field; after a removal
    ''' InitVars sets that field to Nothing, and additions are ignored.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Schema provider named in the XmlSchemaProvider attribute. It returns a complex type whose
    ''' content is a wildcard for the set's namespace, and it makes sure the set's full schema is
    ''' present in xs exactly once.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the namespace and the schema, since both come from
        ' InitClass rather than from any shared state.
        Dim ds As dsInvoiceDraftDebitNote = New dsInvoiceDraftDebitNote()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' The wildcard lets any element from the set's namespace appear, leaving the detailed
        ' structure to the schema added to xs.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A byte comparison is needed only when xs already holds a schema for the same target
        ' namespace; otherwise the schema is added straight away.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' This set's schema is written once to s1 and reused as the reference for every
                ' candidate.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' s2 is truncated before each candidate is written, so no bytes from a longer
                    ' earlier candidate can remain.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Schemas of different byte lengths cannot match, so the byte loop runs only
                    ' when the lengths are equal.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' Reads both streams one byte at a time and stops at the end or at the
                        ' first difference. For two 500-byte schemas that differ in their tenth
                        ' byte, the loop stops with s1.Position at 10, which is not 500, so that
                        ' candidate is rejected.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        ' Reaching the end of s1 means every byte matched, so the schema is
                        ' already registered and the type is returned without adding a duplicate.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' The Finally block closes both streams on every exit, including the early Return
                ' inside the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when the namespace was absent or when no registered schema was byte-identical.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' Handler signature shared by the table's four typed row events, which pass the typed row
    ''' together with its DataRowAction.
    ''' </summary>
    Public Delegate Sub VIEW_RPT_InvoiceDraftDebitNoteRowChangeEventHandler(ByVal sender As Object, ByVal e As VIEW_RPT_InvoiceDraftDebitNoteRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
    Global.System.Serializable(), _
    Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
Public Class VIEW_RPT_InvoiceDraftDebitNoteDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Column object for Invoice_Index, a String limited to 13 characters. Like every column
        ''' field, it is created by InitClass, re-read by name in InitVars, and used by the row
        ''' accessors to reach their cells.
        ''' </summary>
        Private columnInvoice_Index As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Invoice_No, a String limited to 50 characters.
        ''' </summary>
        Private columnInvoice_No As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Invoice_Date, typed Date. Length limits do not apply to it, and a missing
        ''' value is held as DBNull.
        ''' </summary>
        Private columnInvoice_Date As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Due_Date, typed Date and independent of Invoice_Date. No rule in this table
        ''' relates the two.
        ''' </summary>
        Private columnDue_Date As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Tax_No, a String limited to 50 characters.
        ''' </summary>
        Private columnTax_No As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Ref_No1, the first of five String reference columns, each limited to 50
        ''' characters.
        ''' </summary>
        Private columnRef_No1 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Ref_No2, with the same 50-character limit as Ref_No1.
        ''' </summary>
        Private columnRef_No2 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Ref_No3, with the same 50-character limit.
        ''' </summary>
        Private columnRef_No3 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Ref_No4, with the same 50-character limit.
        ''' </summary>
        Private columnRef_No4 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Ref_No5, the last of the five reference columns.
        ''' </summary>
        Private columnRef_No5 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Credit_Term, held as text with a 10-character limit, the shortest limit in
        ''' the table.
        ''' </summary>
        Private columnCredit_Term As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Exchange_Rate, typed Double.
        ''' </summary>
        Private columnExchange_Rate As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Payment_Ref, a String limited to 50 characters.
        ''' </summary>
        Private columnPayment_Ref As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for FullPaid_Date, typed Date. DBNull marks it as unset.
        ''' </summary>
        Private columnFullPaid_Date As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Amount, typed Double. None of the amount columns has an expression, so each
        ''' holds whatever value is stored and nothing in this table derives one from another.
        ''' </summary>
        Private columnAmount As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Discount_Percent, typed Integer, unlike Discount_Amt, which is Double.
        ''' </summary>
        Private columnDiscount_Percent As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Discount_Amt, typed Double.
        ''' </summary>
        Private columnDiscount_Amt As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Deposit_Amt, typed Double.
        ''' </summary>
        Private columnDeposit_Amt As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Total_Amt, typed Double.
        ''' </summary>
        Private columnTotal_Amt As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for VAT_Percent, typed Integer like Discount_Percent.
        ''' </summary>
        Private columnVAT_Percent As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for VAT, typed Double.
        ''' </summary>
        Private columnVAT As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Net_Amt, typed Double. It is stored as given, not computed from Total_Amt and
        ''' VAT.
        ''' </summary>
        Private columnNet_Amt As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Billing_Address, a String limited to 1000 characters.
        ''' </summary>
        Private columnBilling_Address As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Billing_Tel, a String limited to 100 characters.
        ''' </summary>
        Private columnBilling_Tel As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Billing_Fax, a String limited to 100 characters.
        ''' </summary>
        Private columnBilling_Fax As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Shipping_Address, limited to 1000 characters like the billing address.
        ''' </summary>
        Private columnShipping_Address As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Shipping_Tel, a String limited to 100 characters.
        ''' </summary>
        Private columnShipping_Tel As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Shipping_Fax, a String limited to 100 characters.
        ''' </summary>
        Private columnShipping_Fax As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Customer_Shipping_Index, a String limited to 13 characters like the other
        ''' _Index columns.
        ''' </summary>
        Private columnCustomer_Shipping_Index As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Company_Name, a String limited to 100 characters.
        ''' </summary>
        Private columnCompany_Name As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Customer_Index, a String limited to 13 characters.
        ''' </summary>
        Private columnCustomer_Index As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Customer_Name, a String limited to 100 characters.
        ''' </summary>
        Private columnCustomer_Name As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for RefOrder_No1, a String limited to 50 characters.
        ''' </summary>
        Private columnRefOrder_No1 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for RefOrder_No2, a String limited to 50 characters.
        ''' </summary>
        Private columnRefOrder_No2 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Qty, typed Double, so fractional quantities are stored exactly as passed.
        ''' </summary>
        Private columnQty As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Weight, typed Double.
        ''' </summary>
        Private columnWeight As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Volume, typed Double.
        ''' </summary>
        Private columnVolume As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for UnitPrice, typed Double.
        ''' </summary>
        Private columnUnitPrice As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for AmountItem, typed Double. It is not computed from Qty and UnitPrice.
        ''' </summary>
        Private columnAmountItem As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for InvoiceItem, a String limited to 1000 characters.
        ''' </summary>
        Private columnInvoiceItem As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Status, typed Integer.
        ''' </summary>
        Private columnStatus As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for PaymentMethod_Index, a String limited to 13 characters.
        ''' </summary>
        Private columnPaymentMethod_Index As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for ServiceCharge_Index, a String limited to 13 characters.
        ''' </summary>
        Private columnServiceCharge_Index As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for Service_Charge_desc, a String limited to 100 characters.
        ''' </summary>
        Private columnService_Charge_desc As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for ServiceChargeGroup_Index, a String limited to 13 characters.
        ''' </summary>
        Private columnServiceChargeGroup_Index As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for ServiceChargeGroup_desc, the only column limited to 200 characters.
        ''' </summary>
        Private columnServiceChargeGroup_desc As Global.System.Data.DataColumn

        ''' <summary>
        ''' Column for MinimumRate, typed Double and last in column order, so it sits at ordinal 46.
        ''' </summary>
        Private columnMinimumRate As Global.System.Data.DataColumn

        ''' <summary>
        ''' Creates the table with its 47 columns. TableName is set before InitClass, so the name is
        ''' already in place when the columns are added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "VIEW_RPT_InvoiceDraftDebitNote"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only when the source table
            ' overrides its set's value; otherwise this table keeps inheriting them from whichever
            ' set it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Serialization constructor: the base restores columns and rows, then InitVars points the
        ''' column fields at the restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Exposes the cached Invoice_Index column. Every row accessor indexes its cell through one
        ''' of these properties, so a stale field would send reads to a column that is no longer in
        ''' the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Invoice_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoice_Index
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Invoice_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoice_No
            End Get
        End Property

        ''' <summary>
        ''' Returns the Date column object itself, not a value. Use it when column metadata such as
        ''' DataType is needed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Invoice_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoice_Date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Due_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDue_Date
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Tax_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTax_No
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Ref_No1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Ref_No2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Ref_No3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Ref_No4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No4
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Ref_No5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_No5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Credit_TermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit_Term
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Exchange_RateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExchange_Rate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Payment_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayment_Ref
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FullPaid_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFullPaid_Date
            End Get
        End Property

        ''' <summary>
        ''' The numeric column accessors, like this one, return the column object. The cell values
        ''' are read through the row's typed properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmount
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Discount_PercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscount_Percent
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Discount_AmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscount_Amt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Deposit_AmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeposit_Amt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Total_AmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Amt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VAT_PercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVAT_Percent
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVAT
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Net_AmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNet_Amt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Billing_AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBilling_Address
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Billing_TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBilling_Tel
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Billing_FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBilling_Fax
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Shipping_AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipping_Address
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Shipping_TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipping_Tel
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Shipping_FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipping_Fax
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Customer_Shipping_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Shipping_Index
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Company_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany_Name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Customer_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Index
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Customer_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Name
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RefOrder_No1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefOrder_No1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RefOrder_No2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefOrder_No2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property VolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolume
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UnitPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitPrice
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property AmountItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmountItem
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property InvoiceItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoiceItem
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PaymentMethod_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentMethod_Index
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ServiceCharge_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceCharge_Index
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Service_Charge_descColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnService_Charge_desc
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ServiceChargeGroup_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceChargeGroup_Index
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ServiceChargeGroup_descColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceChargeGroup_desc
            End Get
        End Property

        ''' <summary>
        ''' Last of the 47 column accessors. Each one returns its field as set by InitClass or
        ''' InitVars, with no lookup at call time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MinimumRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinimumRate
            End Get
        End Property

        ''' <summary>
        ''' Returns the same value as Rows.Count and is hidden from the designer property grid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
         Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default indexer: table(i) returns row i cast to the typed row. An index outside 0 to
        ''' Count - 1 fails inside Rows before any cast is attempted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_RPT_InvoiceDraftDebitNoteRow
            Get
                Return CType(Me.Rows(index), VIEW_RPT_InvoiceDraftDebitNoteRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of RowChanging, RowChanged, RowDeleting and RowDeleted. The overrides
        ''' below raise them after the base events have run.
        ''' </summary>
        Public Event VIEW_RPT_InvoiceDraftDebitNoteRowChanging As VIEW_RPT_InvoiceDraftDebitNoteRowChangeEventHandler

        Public Event VIEW_RPT_InvoiceDraftDebitNoteRowChanged As VIEW_RPT_InvoiceDraftDebitNoteRowChangeEventHandler

        Public Event VIEW_RPT_InvoiceDraftDebitNoteRowDeleting As VIEW_RPT_InvoiceDraftDebitNoteRowChangeEventHandler

        Public Event VIEW_RPT_InvoiceDraftDebitNoteRowDeleted As VIEW_RPT_InvoiceDraftDebitNoteRowChangeEventHandler

        ''' <summary>
        ''' Adds a row built by this table's NewRow. Rows.Add rejects a row created by a different
        ''' table and raises the change events with action Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddVIEW_RPT_InvoiceDraftDebitNoteRow(ByVal row As VIEW_RPT_InvoiceDraftDebitNoteRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call. The arguments must follow column order,
        ''' because ItemArray assigns them by position, not by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddVIEW_RPT_InvoiceDraftDebitNoteRow( _
                    ByVal Invoice_Index As String, _
                    ByVal Invoice_No As String, _
                    ByVal Invoice_Date As Date, _
                    ByVal Due_Date As Date, _
                    ByVal Tax_No As String, _
                    ByVal Ref_No1 As String, _
                    ByVal Ref_No2 As String, _
                    ByVal Ref_No3 As String, _
                    ByVal Ref_No4 As String, _
                    ByVal Ref_No5 As String, _
                    ByVal Credit_Term As String, _
                    ByVal Exchange_Rate As Double, _
                    ByVal Payment_Ref As String, _
                    ByVal FullPaid_Date As Date, _
                    ByVal Amount As Double, _
                    ByVal Discount_Percent As Integer, _
                    ByVal Discount_Amt As Double, _
                    ByVal Deposit_Amt As Double, _
                    ByVal Total_Amt As Double, _
                    ByVal VAT_Percent As Integer, _
                    ByVal VAT As Double, _
                    ByVal Net_Amt As Double, _
                    ByVal Billing_Address As String, _
                    ByVal Billing_Tel As String, _
                    ByVal Billing_Fax As String, _
                    ByVal Shipping_Address As String, _
                    ByVal Shipping_Tel As String, _
                    ByVal Shipping_Fax As String, _
                    ByVal Customer_Shipping_Index As String, _
                    ByVal Company_Name As String, _
                    ByVal Customer_Index As String, _
                    ByVal Customer_Name As String, _
                    ByVal RefOrder_No1 As String, _
                    ByVal RefOrder_No2 As String, _
                    ByVal Qty As Double, _
                    ByVal Weight As Double, _
                    ByVal Volume As Double, _
                    ByVal UnitPrice As Double, _
                    ByVal AmountItem As Double, _
                    ByVal InvoiceItem As String, _
                    ByVal Status As Integer, _
                    ByVal PaymentMethod_Index As String, _
                    ByVal ServiceCharge_Index As String, _
                    ByVal Service_Charge_desc As String, _
                    ByVal ServiceChargeGroup_Index As String, _
                    ByVal ServiceChargeGroup_desc As String, _
                    ByVal MinimumRate As Double) As VIEW_RPT_InvoiceDraftDebitNoteRow
            ' NewRow goes through NewRowFromBuilder, so the result is already the typed row and
            ' this CType does not fail.
            Dim rowVIEW_RPT_InvoiceDraftDebitNoteRow As VIEW_RPT_InvoiceDraftDebitNoteRow = CType(Me.NewRow, VIEW_RPT_InvoiceDraftDebitNoteRow)
            ' The array order must match InitClass exactly: the 47 arguments map to ordinals 0 to
            ' 46. Swapping Qty and Weight here, for example, would store each in the other's
            ' column with no error, since both are Double.
            Dim columnValuesArray() As Object = New Object() {Invoice_Index, Invoice_No, Invoice_Date, Due_Date, Tax_No, Ref_No1, Ref_No2, Ref_No3, Ref_No4, Ref_No5, Credit_Term, Exchange_Rate, Payment_Ref, FullPaid_Date, Amount, Discount_Percent, Discount_Amt, Deposit_Amt, Total_Amt, VAT_Percent, VAT, Net_Amt, Billing_Address, Billing_Tel, Billing_Fax, Shipping_Address, Shipping_Tel, Shipping_Fax, Customer_Shipping_Index, Company_Name, Customer_Index, Customer_Name, RefOrder_No1, RefOrder_No2, Qty, Weight, Volume, UnitPrice, AmountItem, InvoiceItem, Status, PaymentMethod_Index, ServiceCharge_Index, Service_Charge_desc, ServiceChargeGroup_Index, ServiceChargeGroup_desc, MinimumRate}
            ' Date, Double and Integer parameters are value types, so this overload stores a value
            ' in every such cell, and Nothing passed for one becomes its type default, such as 0
            ' or Date.MinValue. To leave a cell DBNull, build the row with
            ' NewVIEW_RPT_InvoiceDraftDebitNoteRow and call the matching Set...Null method. A
            ' String longer than its column's limit, such as a 14-character Customer_Index, is
            ' refused at this assignment.
            rowVIEW_RPT_InvoiceDraftDebitNoteRow.ItemArray = columnValuesArray
            ' Rows.Add raises the typed RowChanging and RowChanged events with action Add before
            ' the row is returned to the caller.
            Me.Rows.Add(rowVIEW_RPT_InvoiceDraftDebitNoteRow)
            Return rowVIEW_RPT_InvoiceDraftDebitNoteRow
        End Function

        ''' <summary>
        ''' Enumerates Rows directly, so For Each over the table yields each typed row, typed as
        ''' Object until the loop variable casts it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Base Clone copies the structure without rows. InitVars then re-points the clone's column
        ''' fields at the clone's own columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIEW_RPT_InvoiceDraftDebitNoteDataTable = CType(MyBase.Clone, VIEW_RPT_InvoiceDraftDebitNoteDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets base operations that need an empty table of the same kind, such as Clone, create
        ''' this typed class instead of a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIEW_RPT_InvoiceDraftDebitNoteDataTable()
        End Function

        ''' <summary>
        ''' Re-reads each column field by name. A name missing from Columns leaves its field
        ''' Nothing, and the row accessor for that column then fails. It is called after cloning,
        ''' deserialization and the set's Merge, where the collection may hold different column
        ''' objects than the fields point to.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnInvoice_Index = MyBase.Columns("Invoice_Index")
            Me.columnInvoice_No = MyBase.Columns("Invoice_No")
            Me.columnInvoice_Date = MyBase.Columns("Invoice_Date")
            Me.columnDue_Date = MyBase.Columns("Due_Date")
            Me.columnTax_No = MyBase.Columns("Tax_No")
            Me.columnRef_No1 = MyBase.Columns("Ref_No1")
            Me.columnRef_No2 = MyBase.Columns("Ref_No2")
            Me.columnRef_No3 = MyBase.Columns("Ref_No3")
            Me.columnRef_No4 = MyBase.Columns("Ref_No4")
            Me.columnRef_No5 = MyBase.Columns("Ref_No5")
            Me.columnCredit_Term = MyBase.Columns("Credit_Term")
            Me.columnExchange_Rate = MyBase.Columns("Exchange_Rate")
            Me.columnPayment_Ref = MyBase.Columns("Payment_Ref")
            Me.columnFullPaid_Date = MyBase.Columns("FullPaid_Date")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnDiscount_Percent = MyBase.Columns("Discount_Percent")
            Me.columnDiscount_Amt = MyBase.Columns("Discount_Amt")
            Me.columnDeposit_Amt = MyBase.Columns("Deposit_Amt")
            Me.columnTotal_Amt = MyBase.Columns("Total_Amt")
            Me.columnVAT_Percent = MyBase.Columns("VAT_Percent")
            Me.columnVAT = MyBase.Columns("VAT")
            Me.columnNet_Amt = MyBase.Columns("Net_Amt")
            Me.columnBilling_Address = MyBase.Columns("Billing_Address")
            Me.columnBilling_Tel = MyBase.Columns("Billing_Tel")
            Me.columnBilling_Fax = MyBase.Columns("Billing_Fax")
            Me.columnShipping_Address = MyBase.Columns("Shipping_Address")
            Me.columnShipping_Tel = MyBase.Columns("Shipping_Tel")
            Me.columnShipping_Fax = MyBase.Columns("Shipping_Fax")
            Me.columnCustomer_Shipping_Index = MyBase.Columns("Customer_Shipping_Index")
            Me.columnCompany_Name = MyBase.Columns("Company_Name")
            Me.columnCustomer_Index = MyBase.Columns("Customer_Index")
            Me.columnCustomer_Name = MyBase.Columns("Customer_Name")
            Me.columnRefOrder_No1 = MyBase.Columns("RefOrder_No1")
            Me.columnRefOrder_No2 = MyBase.Columns("RefOrder_No2")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnVolume = MyBase.Columns("Volume")
            Me.columnUnitPrice = MyBase.Columns("UnitPrice")
            Me.columnAmountItem = MyBase.Columns("AmountItem")
            Me.columnInvoiceItem = MyBase.Columns("InvoiceItem")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnPaymentMethod_Index = MyBase.Columns("PaymentMethod_Index")
            Me.columnServiceCharge_Index = MyBase.Columns("ServiceCharge_Index")
            Me.columnService_Charge_desc = MyBase.Columns("Service_Charge_desc")
            Me.columnServiceChargeGroup_Index = MyBase.Columns("ServiceChargeGroup_Index")
            Me.columnServiceChargeGroup_desc = MyBase.Columns("ServiceChargeGroup_desc")
            Me.columnMinimumRate = MyBase.Columns("MinimumRate")
        End Sub

        ''' <summary>
        ''' Creates the 47 columns in the order that AddVIEW_RPT_InvoiceDraftDebitNoteRow relies on,
        ''' then applies MaxLength to every String column. Each column has no expression and uses
        ''' Element mapping, so its value is written as a child element in XML.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            ' Columns are added in this exact order. Moving one changes its ordinal and breaks the
            ' positional value array in AddVIEW_RPT_InvoiceDraftDebitNoteRow.
            Me.columnInvoice_Index = New Global.System.Data.DataColumn("Invoice_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Index)
            Me.columnInvoice_No = New Global.System.Data.DataColumn("Invoice_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_No)
            Me.columnInvoice_Date = New Global.System.Data.DataColumn("Invoice_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Date)
            Me.columnDue_Date = New Global.System.Data.DataColumn("Due_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDue_Date)
            Me.columnTax_No = New Global.System.Data.DataColumn("Tax_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTax_No)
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
            Me.columnCredit_Term = New Global.System.Data.DataColumn("Credit_Term", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit_Term)
            Me.columnExchange_Rate = New Global.System.Data.DataColumn("Exchange_Rate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExchange_Rate)
            Me.columnPayment_Ref = New Global.System.Data.DataColumn("Payment_Ref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayment_Ref)
            Me.columnFullPaid_Date = New Global.System.Data.DataColumn("FullPaid_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFullPaid_Date)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnDiscount_Percent = New Global.System.Data.DataColumn("Discount_Percent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount_Percent)
            Me.columnDiscount_Amt = New Global.System.Data.DataColumn("Discount_Amt", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount_Amt)
            Me.columnDeposit_Amt = New Global.System.Data.DataColumn("Deposit_Amt", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeposit_Amt)
            Me.columnTotal_Amt = New Global.System.Data.DataColumn("Total_Amt", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Amt)
            Me.columnVAT_Percent = New Global.System.Data.DataColumn("VAT_Percent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVAT_Percent)
            Me.columnVAT = New Global.System.Data.DataColumn("VAT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVAT)
            Me.columnNet_Amt = New Global.System.Data.DataColumn("Net_Amt", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNet_Amt)
            Me.columnBilling_Address = New Global.System.Data.DataColumn("Billing_Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBilling_Address)
            Me.columnBilling_Tel = New Global.System.Data.DataColumn("Billing_Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBilling_Tel)
            Me.columnBilling_Fax = New Global.System.Data.DataColumn("Billing_Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBilling_Fax)
            Me.columnShipping_Address = New Global.System.Data.DataColumn("Shipping_Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipping_Address)
            Me.columnShipping_Tel = New Global.System.Data.DataColumn("Shipping_Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipping_Tel)
            Me.columnShipping_Fax = New Global.System.Data.DataColumn("Shipping_Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipping_Fax)
            Me.columnCustomer_Shipping_Index = New Global.System.Data.DataColumn("Customer_Shipping_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Shipping_Index)
            Me.columnCompany_Name = New Global.System.Data.DataColumn("Company_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany_Name)
            Me.columnCustomer_Index = New Global.System.Data.DataColumn("Customer_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Index)
            Me.columnCustomer_Name = New Global.System.Data.DataColumn("Customer_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Name)
            Me.columnRefOrder_No1 = New Global.System.Data.DataColumn("RefOrder_No1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefOrder_No1)
            Me.columnRefOrder_No2 = New Global.System.Data.DataColumn("RefOrder_No2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefOrder_No2)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnWeight = New Global.System.Data.DataColumn("Weight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight)
            Me.columnVolume = New Global.System.Data.DataColumn("Volume", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolume)
            Me.columnUnitPrice = New Global.System.Data.DataColumn("UnitPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitPrice)
            Me.columnAmountItem = New Global.System.Data.DataColumn("AmountItem", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountItem)
            Me.columnInvoiceItem = New Global.System.Data.DataColumn("InvoiceItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceItem)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnPaymentMethod_Index = New Global.System.Data.DataColumn("PaymentMethod_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentMethod_Index)
            Me.columnServiceCharge_Index = New Global.System.Data.DataColumn("ServiceCharge_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceCharge_Index)
            Me.columnService_Charge_desc = New Global.System.Data.DataColumn("Service_Charge_desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnService_Charge_desc)
            Me.columnServiceChargeGroup_Index = New Global.System.Data.DataColumn("ServiceChargeGroup_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceChargeGroup_Index)
            Me.columnServiceChargeGroup_desc = New Global.System.Data.DataColumn("ServiceChargeGroup_desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceChargeGroup_desc)
            Me.columnMinimumRate = New Global.System.Data.DataColumn("MinimumRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinimumRate)
            ' Length limits apply only to String columns and are set after all columns exist.
            ' Every column whose name ends in _Index shares the 13-character limit, and a longer
            ' string is refused when assigned to a cell.
            Me.columnInvoice_Index.MaxLength = 13
            Me.columnInvoice_No.MaxLength = 50
            Me.columnTax_No.MaxLength = 50
            Me.columnRef_No1.MaxLength = 50
            Me.columnRef_No2.MaxLength = 50
            Me.columnRef_No3.MaxLength = 50
            Me.columnRef_No4.MaxLength = 50
            Me.columnRef_No5.MaxLength = 50
            ' Credit_Term has the tightest limit, 10 characters, so an 11-character term is
            ' rejected.
            Me.columnCredit_Term.MaxLength = 10
            Me.columnPayment_Ref.MaxLength = 50
            ' The address columns allow 1000 characters, while the telephone and fax columns allow
            ' 100.
            Me.columnBilling_Address.MaxLength = 1000
            Me.columnBilling_Tel.MaxLength = 100
            Me.columnBilling_Fax.MaxLength = 100
            Me.columnShipping_Address.MaxLength = 1000
            Me.columnShipping_Tel.MaxLength = 100
            Me.columnShipping_Fax.MaxLength = 100
            Me.columnCustomer_Shipping_Index.MaxLength = 13
            Me.columnCompany_Name.MaxLength = 100
            Me.columnCustomer_Index.MaxLength = 13
            Me.columnCustomer_Name.MaxLength = 100
            Me.columnRefOrder_No1.MaxLength = 50
            Me.columnRefOrder_No2.MaxLength = 50
            ' InvoiceItem shares the 1000-character limit of the addresses.
            Me.columnInvoiceItem.MaxLength = 1000
            Me.columnPaymentMethod_Index.MaxLength = 13
            Me.columnServiceCharge_Index.MaxLength = 13
            Me.columnService_Charge_desc.MaxLength = 100
            Me.columnServiceChargeGroup_Index.MaxLength = 13
            ' ServiceChargeGroup_desc allows 200 characters, twice the limit of
            ' Service_Charge_desc.
            Me.columnServiceChargeGroup_desc.MaxLength = 200
        End Sub

        ''' <summary>
        ''' Returns a detached typed row whose cells all start as DBNull, because no column sets a
        ''' default value. The row joins the table only through AddVIEW_RPT_InvoiceDraftDebitNoteRow
        ''' or Rows.Add, and reading any typed property before assigning it throws
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewVIEW_RPT_InvoiceDraftDebitNoteRow() As VIEW_RPT_InvoiceDraftDebitNoteRow
            Return CType(Me.NewRow, VIEW_RPT_InvoiceDraftDebitNoteRow)
        End Function

        ''' <summary>
        ''' Called by the base when it creates a row, so every row this table produces, including
        ''' those the base builds itself, is the typed row class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIEW_RPT_InvoiceDraftDebitNoteRow(builder)
        End Function

        ''' <summary>
        ''' Tells base code that builds row arrays which element type to use, so such arrays hold
        ''' the typed row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIEW_RPT_InvoiceDraftDebitNoteRow)
        End Function

        ''' <summary>
        ''' Base handling and the untyped RowChanged event come first. The typed event follows only
        ''' when it has listeners, so no argument object is built otherwise.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VIEW_RPT_InvoiceDraftDebitNoteRowChangedEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_InvoiceDraftDebitNoteRowChanged(Me, New VIEW_RPT_InvoiceDraftDebitNoteRowChangeEvent(CType(e.Row, VIEW_RPT_InvoiceDraftDebitNoteRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before a change is committed, so a handler that throws here stops the change,
        ''' just as with the base RowChanging event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VIEW_RPT_InvoiceDraftDebitNoteRowChangingEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_InvoiceDraftDebitNoteRowChanging(Me, New VIEW_RPT_InvoiceDraftDebitNoteRowChangeEvent(CType(e.Row, VIEW_RPT_InvoiceDraftDebitNoteRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised after a row has been deleted. The row passed in is in the Deleted state, so
        ''' reading its typed properties at that point fails.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VIEW_RPT_InvoiceDraftDebitNoteRowDeletedEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_InvoiceDraftDebitNoteRowDeleted(Me, New VIEW_RPT_InvoiceDraftDebitNoteRowChangeEvent(CType(e.Row, VIEW_RPT_InvoiceDraftDebitNoteRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before deletion, while the row's current values can still be read through its
        ''' typed properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VIEW_RPT_InvoiceDraftDebitNoteRowDeletingEvent) Is Nothing) Then
                RaiseEvent VIEW_RPT_InvoiceDraftDebitNoteRowDeleting(Me, New VIEW_RPT_InvoiceDraftDebitNoteRowChangeEvent(CType(e.Row, VIEW_RPT_InvoiceDraftDebitNoteRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove detaches the row outright instead of marking it Deleted, so no deleted state
        ''' remains for change tracking. The row's own Delete method keeps that state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveVIEW_RPT_InvoiceDraftDebitNoteRow(ByVal row As VIEW_RPT_InvoiceDraftDebitNoteRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Schema provider for the table on its own. It describes content as an open sequence plus
        ''' a diffgram section, records the owning set's namespace and the table type name as fixed
        ''' attributes, and registers the set's schema in xs once, as GetTypedDataSetSchema does.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway set supplies the namespace and the full schema, since the table's
            ' columns are defined there.
            Dim ds As dsInvoiceDraftDebitNote = New dsInvoiceDraftDebitNote()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard admits any number of elements from the XML Schema namespace,
            ' including none; Lax means they are validated only where a declaration is known.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaParticle represents an unbounded maximum.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard requires at least one element from the diffgram namespace, the
            ' format DataTable uses to carry rows with their change state.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            ' The two fixed attributes tie the XML type to this set's namespace and to the typed
            ' table class name.
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "VIEW_RPT_InvoiceDraftDebitNoteDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same add-once rule as in GetTypedDataSetSchema: byte-compare with each schema
            ' already registered for the namespace, and return early on an exact match.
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

                            ' Stops at the first differing byte or at the end of s1. Only a run
                            ' that reaches the end counts as an identical schema.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' Both streams are closed on every exit, including the early Return.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when no identical schema was found, so the set's schema is added exactly
            ' once.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class VIEW_RPT_InvoiceDraftDebitNoteRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Owning typed table, cached once in the constructor so each accessor reaches its column
        ''' object without a lookup by name.
        ''' </summary>
        Private tableVIEW_RPT_InvoiceDraftDebitNote As VIEW_RPT_InvoiceDraftDebitNoteDataTable

        ''' <summary>
        ''' Rows are created through the table's NewRowFromBuilder, so Me.Table is the typed table
        ''' here and the cast succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIEW_RPT_InvoiceDraftDebitNote = CType(Me.Table, VIEW_RPT_InvoiceDraftDebitNoteDataTable)
        End Sub

        ''' <summary>
        ''' Typed view of the Invoice_Index cell. The getter casts the stored object to String; a
        ''' DBNull cell makes that cast raise InvalidCastException, which is rethrown as
        ''' StrongTypingException with the original as inner exception, so test IsInvoice_IndexNull
        ''' first. The setter writes through the row indexer, where the 13-character limit applies.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Invoice_Index() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_IndexColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_Index' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_IndexColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern for Invoice_No: read it only after IsInvoice_NoNull returns False, and keep
        ''' values within 50 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Invoice_No() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_NoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_No' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_NoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so this property cannot return Nothing for a missing date; a
        ''' DBNull cell throws StrongTypingException instead. Clearing the date needs
        ''' SetInvoice_DateNull, because assigning Nothing here stores Date.MinValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Invoice_Date() As Date
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_DateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_Date' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_DateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of Invoice_Date: nothing in this class compares the two, so a due
        ''' date earlier than the invoice date is kept as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Due_Date() As Date
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Due_DateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Due_Date' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Due_DateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 50 characters; DBNull throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Tax_No() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Tax_NoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tax_No' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Tax_NoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' First of five String reference cells with identical rules: a 50-character limit and
        ''' StrongTypingException on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Ref_No1() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No1' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rules as Ref_No1, applied to Ref_No2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Ref_No2() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No2' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rules as Ref_No1, applied to Ref_No3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Ref_No3() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No3Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No3' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No3Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rules as Ref_No1, applied to Ref_No4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Ref_No4() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No4Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No4' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No4Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rules as Ref_No1, applied to Ref_No5.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Ref_No5() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No5Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ref_No5' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No5Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Held as text of up to 10 characters, not as a count; any arithmetic on it needs the
        ''' caller's own parsing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Credit_Term() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Credit_TermColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Credit_Term' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Credit_TermColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell. DBNull throws StrongTypingException, while an assigned 0 is a real value
        ''' that IsExchange_RateNull reports as not null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Exchange_Rate() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Exchange_RateColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Exchange_Rate' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Exchange_RateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 50 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Payment_Ref() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Payment_RefColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Payment_Ref' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Payment_RefColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A DBNull cell makes reading throw. IsFullPaid_DateNull is the way in this class to
        ''' detect that state without catching the exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FullPaid_Date() As Date
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.FullPaid_DateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FullPaid_Date' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.FullPaid_DateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell. No other cell is updated when it changes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Amount() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.AmountColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.AmountColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer cell. The cast reads a stored Integer back unchanged, while DBNull throws
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Discount_Percent() As Integer
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Discount_PercentColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Discount_Percent' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Discount_PercentColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of Discount_Percent, so setting one never updates the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Discount_Amt() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Discount_AmtColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Discount_Amt' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Discount_AmtColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell with the usual DBNull rule.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Deposit_Amt() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Deposit_AmtColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Deposit_Amt' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Deposit_AmtColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell. It is not recomputed from Amount, Discount_Amt or Deposit_Amt.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Total_Amt() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Total_AmtColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Amt' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Total_AmtColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer cell, like Discount_Percent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property VAT_Percent() As Integer
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VAT_PercentColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VAT_Percent' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VAT_PercentColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell, stored separately from VAT_Percent and not derived from it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property VAT() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VATColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VAT' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VATColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell. Like the other totals, it holds only what was assigned or loaded.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Net_Amt() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Net_AmtColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Net_Amt' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Net_AmtColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell of up to 1000 characters; DBNull throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Billing_Address() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_AddressColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Billing_Address' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_AddressColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 100 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Billing_Tel() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_TelColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Billing_Tel' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_TelColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 100 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Billing_Fax() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_FaxColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Billing_Fax' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_FaxColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell of up to 1000 characters, separate from Billing_Address.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Shipping_Address() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_AddressColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shipping_Address' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_AddressColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 100 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Shipping_Tel() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_TelColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shipping_Tel' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_TelColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 100 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Shipping_Fax() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_FaxColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shipping_Fax' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_FaxColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 13 characters, the limit shared by all _Index cells.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Customer_Shipping_Index() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_Shipping_IndexColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Shipping_Index' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_Shipping_IndexColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 100 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Company_Name() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Company_NameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Company_Name' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Company_NameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 13 characters; a 14-character value is refused by the setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Customer_Index() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_IndexColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Index' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_IndexColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 100 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Customer_Name() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_NameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Customer_Name' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_NameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 50 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RefOrder_No1() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.RefOrder_No1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefOrder_No1' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.RefOrder_No1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 50 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RefOrder_No2() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.RefOrder_No2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefOrder_No2' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.RefOrder_No2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell, so a quantity such as 2.5 is stored as is.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Qty() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.QtyColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.QtyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell with the usual DBNull rule.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Weight() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.WeightColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.WeightColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell with the usual DBNull rule.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Volume() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VolumeColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Volume' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VolumeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell. AmountItem is not derived from it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UnitPrice() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.UnitPriceColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitPrice' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.UnitPriceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell, stored as assigned rather than computed from Qty times UnitPrice.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AmountItem() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.AmountItemColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountItem' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.AmountItemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell of up to 1000 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property InvoiceItem() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.InvoiceItemColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvoiceItem' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.InvoiceItemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer cell. Assigning Nothing stores 0 rather than DBNull, so use SetStatusNull to
        ''' clear it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Status() As Integer
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.StatusColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.StatusColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 13 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PaymentMethod_Index() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.PaymentMethod_IndexColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentMethod_Index' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.PaymentMethod_IndexColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 13 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ServiceCharge_Index() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceCharge_IndexColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceCharge_Index' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceCharge_IndexColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 100 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Service_Charge_desc() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Service_Charge_descColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Service_Charge_desc' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Service_Charge_descColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 13 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ServiceChargeGroup_Index() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceChargeGroup_IndexColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceChargeGroup_Index' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceChargeGroup_IndexColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String cell limited to 200 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ServiceChargeGroup_desc() As String
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceChargeGroup_descColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceChargeGroup_desc' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceChargeGroup_descColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double cell and the last typed accessor. DBNull throws StrongTypingException like every
        ''' other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property MinimumRate() As Double
            Get
                Try
                    Return CType(Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.MinimumRateColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinimumRate' in table 'VIEW_RPT_InvoiceDraftDebitNote' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.MinimumRateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' True when the cell holds DBNull, which is the state every cell of a new row starts in.
        ''' Call these checks before the typed getters to avoid StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsInvoice_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_IndexColumn)
        End Function

        ''' <summary>
        ''' Stores Convert.DBNull, the only way through this class to clear a cell, since the typed
        ''' setters of value-type columns cannot take a null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetInvoice_IndexNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_IndexColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsInvoice_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_NoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetInvoice_NoNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_NoColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Pair this check with the Invoice_Date getter, which throws rather than returning a
        ''' default date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsInvoice_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_DateColumn)
        End Function

        ''' <summary>
        ''' Clears the date. Assigning Nothing through the property would store Date.MinValue
        ''' instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetInvoice_DateNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Invoice_DateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDue_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Due_DateColumn)
        End Function

        ''' <summary>
        ''' Clears Due_Date back to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDue_DateNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Due_DateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTax_NoNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Tax_NoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTax_NoNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Tax_NoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRef_No1Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRef_No1Null()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRef_No2Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRef_No2Null()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRef_No3Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No3Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRef_No3Null()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No3Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRef_No4Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No4Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRef_No4Null()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No4Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRef_No5Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No5Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRef_No5Null()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Ref_No5Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCredit_TermNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Credit_TermColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCredit_TermNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Credit_TermColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tells an unset rate apart from a rate of 0, which the Double getter alone cannot do.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsExchange_RateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Exchange_RateColumn)
        End Function

        ''' <summary>
        ''' Clears the rate, since a Double setter cannot store DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetExchange_RateNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Exchange_RateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPayment_RefNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Payment_RefColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPayment_RefNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Payment_RefColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Check this before reading FullPaid_Date; a True result means the getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFullPaid_DateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.FullPaid_DateColumn)
        End Function

        ''' <summary>
        ''' Returns FullPaid_Date to its unset DBNull state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFullPaid_DateNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.FullPaid_DateColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Distinguishes an unset Amount from an Amount of 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAmountNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.AmountColumn)
        End Function

        ''' <summary>
        ''' Clears Amount, since a Double setter cannot store DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAmountNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.AmountColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Distinguishes an unset discount percentage from 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDiscount_PercentNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Discount_PercentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDiscount_PercentNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Discount_PercentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDiscount_AmtNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Discount_AmtColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDiscount_AmtNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Discount_AmtColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDeposit_AmtNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Deposit_AmtColumn)
        End Function

        ''' <summary>
        ''' Clears Deposit_Amt back to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDeposit_AmtNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Deposit_AmtColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotal_AmtNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Total_AmtColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotal_AmtNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Total_AmtColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVAT_PercentNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VAT_PercentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVAT_PercentNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VAT_PercentColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Distinguishes an unset VAT amount from 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVATNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VATColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVATNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VATColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNet_AmtNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Net_AmtColumn)
        End Function

        ''' <summary>
        ''' Clears Net_Amt, since a Double setter cannot store DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNet_AmtNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Net_AmtColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBilling_AddressNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_AddressColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBilling_AddressNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_AddressColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBilling_TelNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_TelColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBilling_TelNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_TelColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBilling_FaxNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_FaxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBilling_FaxNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Billing_FaxColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShipping_AddressNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_AddressColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShipping_AddressNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_AddressColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShipping_TelNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_TelColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShipping_TelNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_TelColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShipping_FaxNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_FaxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShipping_FaxNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Shipping_FaxColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Check this before reading Customer_Shipping_Index; DBNull makes the getter throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomer_Shipping_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_Shipping_IndexColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomer_Shipping_IndexNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_Shipping_IndexColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCompany_NameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Company_NameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCompany_NameNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Company_NameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomer_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_IndexColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomer_IndexNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_IndexColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomer_NameNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_NameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomer_NameNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Customer_NameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRefOrder_No1Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.RefOrder_No1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRefOrder_No1Null()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.RefOrder_No1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRefOrder_No2Null() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.RefOrder_No2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRefOrder_No2Null()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.RefOrder_No2Column) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Distinguishes an unset quantity from a quantity of 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.QtyColumn)
        End Function

        ''' <summary>
        ''' Clears Qty, since the AddVIEW_RPT_InvoiceDraftDebitNoteRow overload always writes a
        ''' number into it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.QtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsWeightNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.WeightColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetWeightNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.WeightColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVolumeNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VolumeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVolumeNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.VolumeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUnitPriceNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.UnitPriceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUnitPriceNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.UnitPriceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAmountItemNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.AmountItemColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAmountItemNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.AmountItemColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsInvoiceItemNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.InvoiceItemColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetInvoiceItemNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.InvoiceItemColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Distinguishes an unset Status from a Status of 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.StatusColumn)
        End Function

        ''' <summary>
        ''' Clears Status, which Integer assignment cannot do.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStatusNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.StatusColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPaymentMethod_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.PaymentMethod_IndexColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPaymentMethod_IndexNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.PaymentMethod_IndexColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsServiceCharge_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceCharge_IndexColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetServiceCharge_IndexNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceCharge_IndexColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsService_Charge_descNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Service_Charge_descColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetService_Charge_descNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.Service_Charge_descColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsServiceChargeGroup_IndexNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceChargeGroup_IndexColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetServiceChargeGroup_IndexNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceChargeGroup_IndexColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsServiceChargeGroup_descNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceChargeGroup_descColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetServiceChargeGroup_descNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.ServiceChargeGroup_descColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Last null check: distinguishes an unset MinimumRate from 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMinimumRateNull() As Boolean
            Return Me.IsNull(Me.tableVIEW_RPT_InvoiceDraftDebitNote.MinimumRateColumn)
        End Function

        ''' <summary>
        ''' Clears MinimumRate back to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMinimumRateNull()
            Me(Me.tableVIEW_RPT_InvoiceDraftDebitNote.MinimumRateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class VIEW_RPT_InvoiceDraftDebitNoteRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Row that the event concerns, already cast to the typed row by the table's On...
        ''' overrides.
        ''' </summary>
        Private eventRow As VIEW_RPT_InvoiceDraftDebitNoteRow

        ''' <summary>
        ''' Action copied from the base event arguments, for example Add when Rows.Add inserts a row
        ''' or Change when a cell is assigned.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action as given; the table's overrides create one of these for each
        ''' raised typed event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As VIEW_RPT_InvoiceDraftDebitNoteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Typed row of the event, so handlers can use typed properties without casting.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As VIEW_RPT_InvoiceDraftDebitNoteRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The DataRowAction that triggered the event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
