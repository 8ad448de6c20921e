Partial Public Class dsReserveHeader
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VIEW_RPT_ReserveHeaderDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnReserve_Index = New Global.System.Data.DataColumn("Reserve_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReserve_Index)
            Me.columnReserve_No = New Global.System.Data.DataColumn("Reserve_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReserve_No)
            Me.columnReserve_Date = New Global.System.Data.DataColumn("Reserve_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReserve_Date)
            Me.columnCarrier_Index = New Global.System.Data.DataColumn("Carrier_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarrier_Index)
            Me.columnCustomer_Receive_Location_Index = New Global.System.Data.DataColumn("Customer_Receive_Location_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Receive_Location_Index)
            Me.columnExpected_Delivery_Date = New Global.System.Data.DataColumn("Expected_Delivery_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpected_Delivery_Date)
            Me.columnDelivery_Date = New Global.System.Data.DataColumn("Delivery_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelivery_Date)
            Me.columnCustomer_Shipping_Index = New Global.System.Data.DataColumn("Customer_Shipping_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Shipping_Index)
            Me.columnDepartment_Index = New Global.System.Data.DataColumn("Department_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartment_Index)
            Me.columnDocumentType_Index = New Global.System.Data.DataColumn("DocumentType_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocumentType_Index)
            Me.columnRemark = New Global.System.Data.DataColumn("Remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemark)
            Me.columnCredit_Term = New Global.System.Data.DataColumn("Credit_Term", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit_Term)
            Me.columnCurrency_Index = New Global.System.Data.DataColumn("Currency_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrency_Index)
            Me.columnExchange_Rate = New Global.System.Data.DataColumn("Exchange_Rate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExchange_Rate)
            Me.columnPaymentMethod_Index = New Global.System.Data.DataColumn("PaymentMethod_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentMethod_Index)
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
            Me.columnStr6 = New Global.System.Data.DataColumn("Str6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr6)
            Me.columnStr7 = New Global.System.Data.DataColumn("Str7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr7)
            Me.columnStr8 = New Global.System.Data.DataColumn("Str8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr8)
            Me.columnStr9 = New Global.System.Data.DataColumn("Str9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr9)
            Me.columnStr10 = New Global.System.Data.DataColumn("Str10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStr10)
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
            Me.columnadd_by = New Global.System.Data.DataColumn("add_by", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadd_by)
            Me.columnadd_date = New Global.System.Data.DataColumn("add_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadd_date)
            Me.columnadd_branch = New Global.System.Data.DataColumn("add_branch", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadd_branch)
            Me.columnupdate_by = New Global.System.Data.DataColumn("update_by", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupdate_by)
            Me.columnupdate_date = New Global.System.Data.DataColumn("update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupdate_date)
            Me.columnupdate_branch = New Global.System.Data.DataColumn("update_branch", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupdate_branch)
            Me.columncancel_by = New Global.System.Data.DataColumn("cancel_by", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncancel_by)
            Me.columncancel_date = New Global.System.Data.DataColumn("cancel_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncancel_date)
            Me.columncancel_branch = New Global.System.Data.DataColumn("cancel_branch", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncancel_branch)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnSalesman_Index = New Global.System.Data.DataColumn("Salesman_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesman_Index)
            Me.columnSales_Region_Index = New Global.System.Data.DataColumn("Sales_Region_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSales_Region_Index)
            Me.columnPromotion_Index = New Global.System.Data.DataColumn("Promotion_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPromotion_Index)
            Me.columnCommissionGroup_Index = New Global.System.Data.DataColumn("CommissionGroup_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommissionGroup_Index)
            Me.columnSupplier_Index = New Global.System.Data.DataColumn("Supplier_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Index)
            Me.columnCustomer_Id = New Global.System.Data.DataColumn("Customer_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Id)
            Me.columnCustomer_Name = New Global.System.Data.DataColumn("Customer_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Name)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnAddress_Shipping_Location = New Global.System.Data.DataColumn("Address_Shipping_Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress_Shipping_Location)
            Me.columnCustomer_Shipping_Location_Index = New Global.System.Data.DataColumn("Customer_Shipping_Location_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Shipping_Location_Index)
            Me.columnTel_Shipping_Location = New Global.System.Data.DataColumn("Tel_Shipping_Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel_Shipping_Location)
            Me.columnFax_Shipping_Location = New Global.System.Data.DataColumn("Fax_Shipping_Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax_Shipping_Location)
            Me.columnSupId = New Global.System.Data.DataColumn("SupId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupId)
            Me.columnSupName = New Global.System.Data.DataColumn("SupName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupName)
            Me.columnDesDoc = New Global.System.Data.DataColumn("DesDoc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesDoc)
            Me.columnCarrier_Id = New Global.System.Data.DataColumn("Carrier_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarrier_Id)
            Me.columnDesCar = New Global.System.Data.DataColumn("DesCar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesCar)
            Me.columnExpr5 = New Global.System.Data.DataColumn("Expr5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr5)
            Me.columnDesPro = New Global.System.Data.DataColumn("DesPro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesPro)
            Me.columnSupplier_Address = New Global.System.Data.DataColumn("Supplier_Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Address)
            Me.columnSupplier_Tel = New Global.System.Data.DataColumn("Supplier_Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Tel)
            Me.columnSupplier_Fax = New Global.System.Data.DataColumn("Supplier_Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Fax)
            Me.columnSupplier_Mobile = New Global.System.Data.DataColumn("Supplier_Mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Mobile)
            Me.columnSupplier_Email = New Global.System.Data.DataColumn("Supplier_Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Email)
            Me.columnCompany_Name = New Global.System.Data.DataColumn("Company_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany_Name)
            Me.columnCompany_ID = New Global.System.Data.DataColumn("Company_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany_ID)
            Me.columnCustomer_Index = New Global.System.Data.DataColumn("Customer_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomer_Index)
            Me.columnReserve_Index.AllowDBNull = false
            Me.columnReserve_Index.MaxLength = 13
            Me.columnReserve_No.MaxLength = 50
            Me.columnCarrier_Index.MaxLength = 13
            Me.columnCustomer_Receive_Location_Index.MaxLength = 13
            Me.columnCustomer_Shipping_Index.MaxLength = 20
            Me.columnDepartment_Index.MaxLength = 13
            Me.columnDocumentType_Index.MaxLength = 20
            Me.columnRemark.MaxLength = 255
            Me.columnCredit_Term.MaxLength = 10
            Me.columnCurrency_Index.MaxLength = 13
            Me.columnPaymentMethod_Index.MaxLength = 13
            Me.columnPayment_Ref.MaxLength = 50
            Me.columnStr1.MaxLength = 100
            Me.columnStr2.MaxLength = 100
            Me.columnStr3.MaxLength = 100
            Me.columnStr4.MaxLength = 100
            Me.columnStr5.MaxLength = 100
            Me.columnStr6.MaxLength = 100
            Me.columnStr7.MaxLength = 100
            Me.columnStr8.MaxLength = 100
            Me.columnStr9.MaxLength = 2000
            Me.columnStr10.MaxLength = 2000
            Me.columnadd_by.MaxLength = 50
            Me.columnupdate_by.MaxLength = 50
            Me.columncancel_by.MaxLength = 50
            Me.columnSalesman_Index.MaxLength = 13
            Me.columnSales_Region_Index.MaxLength = 13
            Me.columnPromotion_Index.MaxLength = 13
            Me.columnCommissionGroup_Index.MaxLength = 13
            Me.columnSupplier_Index.MaxLength = 13
            Me.columnCustomer_Id.AllowDBNull = false
            Me.columnCustomer_Id.MaxLength = 13
            Me.columnCustomer_Name.MaxLength = 100
            Me.columnAddress.MaxLength = 255
            Me.columnTel.MaxLength = 100
            Me.columnFax.MaxLength = 100
            Me.columnAddress_Shipping_Location.MaxLength = 255
            Me.columnCustomer_Shipping_Location_Index.MaxLength = 13
            Me.columnTel_Shipping_Location.MaxLength = 100
            Me.columnFax_Shipping_Location.MaxLength = 100
            Me.columnSupId.MaxLength = 13
            Me.columnSupName.MaxLength = 100
            Me.columnDesDoc.MaxLength = 100
            Me.columnCarrier_Id.MaxLength = 15
            Me.columnDesCar.MaxLength = 100
            Me.columnDesPro.MaxLength = 100
            Me.columnSupplier_Address.MaxLength = 255
            Me.columnSupplier_Tel.MaxLength = 100
            Me.columnSupplier_Fax.MaxLength = 100
            Me.columnSupplier_Mobile.MaxLength = 100
            Me.columnSupplier_Email.MaxLength = 100
            Me.columnCompany_Name.MaxLength = 100
            Me.columnCompany_ID.MaxLength = 100
            Me.columnCustomer_Index.AllowDBNull = false
            Me.columnCustomer_Index.MaxLength = 13
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVIEW_RPT_ReserveHeaderRow() As VIEW_RPT_ReserveHeaderRow
            Return CType(Me.NewRow,VIEW_RPT_ReserveHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VIEW_RPT_ReserveHeaderRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VIEW_RPT_ReserveHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VIEW_RPT_ReserveHeaderRowChanged(Me, New VIEW_RPT_ReserveHeaderRowChangeEvent(CType(e.Row,VIEW_RPT_ReserveHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VIEW_RPT_ReserveHeaderRowChanging(Me, New VIEW_RPT_ReserveHeaderRowChangeEvent(CType(e.Row,VIEW_RPT_ReserveHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VIEW_RPT_ReserveHeaderRowDeleted(Me, New VIEW_RPT_ReserveHeaderRowChangeEvent(CType(e.Row,VIEW_RPT_ReserveHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VIEW_RPT_ReserveHeaderRowDeleting(Me, New VIEW_RPT_ReserveHeaderRowChangeEvent(CType(e.Row,VIEW_RPT_ReserveHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVIEW_RPT_ReserveHeaderRow(ByVal row As VIEW_RPT_ReserveHeaderRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsReserveHeader = New dsReserveHeader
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
            attribute2.FixedValue = "VIEW_RPT_ReserveHeaderDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VIEW_RPT_ReserveItemDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnReserve_Index As Global.System.Data.DataColumn
        
        Private columnAssetLocationBalance_Index As Global.System.Data.DataColumn
        
        Private columnSku_Index As Global.System.Data.DataColumn
        
        Private columnPackage_Index As Global.System.Data.DataColumn
        
        Private columnOrder_Index As Global.System.Data.DataColumn
        
        Private columnOrderItem_Index As Global.System.Data.DataColumn
        
        Private columnLot_No As Global.System.Data.DataColumn
        
        Private columnPlot As Global.System.Data.DataColumn
        
        Private columnTag_No As Global.System.Data.DataColumn
        
        Private columnTotal_Qty As Global.System.Data.DataColumn
        
        Private columnWeightOut As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnRatio As Global.System.Data.DataColumn
        
        Private columnVolumeOut As Global.System.Data.DataColumn
        
        Private columnPrice_Out As Global.System.Data.DataColumn
        
        Private columnItem_Package_Index As Global.System.Data.DataColumn
        
        Private columnItemStatus_Index As Global.System.Data.DataColumn
        
        Private columnLocation_Index As Global.System.Data.DataColumn
        
        Private columnPalletType_Index As Global.System.Data.DataColumn
        
        Private columnPallet_Qty As Global.System.Data.DataColumn
        
        Private columnHandlingType_Index As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnSku_Id As Global.System.Data.DataColumn
        
        Private columnLocation_Id As Global.System.Data.DataColumn
        
        Private columnLocation_Alias As Global.System.Data.DataColumn
        
        Private columnItemStatus_Id As Global.System.Data.DataColumn
        
        Private columnItemStatus_Description As Global.System.Data.DataColumn
        
        Private columnOrder_Date As Global.System.Data.DataColumn
        
        Private columnOrder_Time As Global.System.Data.DataColumn
        
        Private columnLocationBalance_Index As Global.System.Data.DataColumn
        
        Private columnModel_Index As Global.System.Data.DataColumn
        
        Private columnModel As Global.System.Data.DataColumn
        
        Private columnBrand_Index As Global.System.Data.DataColumn
        
        Private columnBrand As Global.System.Data.DataColumn
        
        Private columnMfg_Date As Global.System.Data.DataColumn
        
        Private columnExp_Date As Global.System.Data.DataColumn
        
        Private columnPallNo As Global.System.Data.DataColumn
        
        Private columnProduct_Index As Global.System.Data.DataColumn
        
        Private columnProductType As Global.System.Data.DataColumn
        
        Private columnProductType_Index As Global.System.Data.DataColumn
        
        Private columnSku_Description As Global.System.Data.DataColumn
        
        Private columnReserveLocation_Index As Global.System.Data.DataColumn
        
        Private columnSku_Package_Index As Global.System.Data.DataColumn
        
        Private columnSku_PackageDescription As Global.System.Data.DataColumn
        
        Private columnQtyItemOut As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VIEW_RPT_ReserveItem"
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
        Public ReadOnly Property Reserve_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReserve_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssetLocationBalance_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssetLocationBalance_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sku_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSku_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Package_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackage_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Order_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrderItem_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderItem_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lot_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLot_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tag_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTag_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Total_QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Qty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeightOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeightOut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event VIEW_RPT_ReserveItemRowChanging As VIEW_RPT_ReserveItemRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event VIEW_RPT_ReserveItemRowChanged As VIEW_RPT_ReserveItemRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event VIEW_RPT_ReserveItemRowDeleting As VIEW_RPT_ReserveItemRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event VIEW_RPT_ReserveItemRowDeleted As VIEW_RPT_ReserveItemRowChangeEventHandler
        
    End Class
    
End Class
