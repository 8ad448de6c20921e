Option Strict Off
Option Explicit On

Partial Public Class dsReserveHeader
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VIEW_RPT_ReserveHeaderDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Supplier_TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier_Tel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Supplier_FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier_Fax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Supplier_MobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier_Mobile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Supplier_EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier_Email
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Company_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Company_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Customer_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomer_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VIEW_RPT_ReserveHeaderRow
            Get
                Return CType(Me.Rows(index),VIEW_RPT_ReserveHeaderRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVIEW_RPT_ReserveHeaderRow(ByVal row As VIEW_RPT_ReserveHeaderRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVIEW_RPT_ReserveHeaderRow( _
                    ByVal Reserve_Index As String,  _
                    ByVal Reserve_No As String,  _
                    ByVal Reserve_Date As Date,  _
                    ByVal Carrier_Index As String,  _
                    ByVal Customer_Receive_Location_Index As String,  _
                    ByVal Expected_Delivery_Date As Date,  _
                    ByVal Delivery_Date As Date,  _
                    ByVal Customer_Shipping_Index As String,  _
                    ByVal Department_Index As String,  _
                    ByVal DocumentType_Index As String,  _
                    ByVal Remark As String,  _
                    ByVal Credit_Term As String,  _
                    ByVal Currency_Index As String,  _
                    ByVal Exchange_Rate As Double,  _
                    ByVal PaymentMethod_Index As String,  _
                    ByVal Payment_Ref As String,  _
                    ByVal FullPaid_Date As Date,  _
                    ByVal Amount As Double,  _
                    ByVal Discount_Percent As Integer,  _
                    ByVal Discount_Amt As Double,  _
                    ByVal Deposit_Amt As Double,  _
                    ByVal Total_Amt As Double,  _
                    ByVal VAT_Percent As Integer,  _
                    ByVal VAT As Double,  _
                    ByVal Net_Amt As Double,  _
                    ByVal Str1 As String,  _
                    ByVal Str2 As String,  _
                    ByVal Str3 As String,  _
                    ByVal Str4 As String,  _
                    ByVal Str5 As String,  _
                    ByVal Str6 As String,  _
                    ByVal Str7 As String,  _
                    ByVal Str8 As String,  _
                    ByVal Str9 As String,  _
                    ByVal Str10 As String,  _
                    ByVal Flo1 As Double,  _
                    ByVal Flo2 As Double,  _
                    ByVal Flo3 As Double,  _
                    ByVal Flo4 As Double,  _
                    ByVal Flo5 As Double,  _
                    ByVal add_by As String,  _
                    ByVal add_date As Date,  _
                    ByVal add_branch As Integer,  _
                    ByVal update_by As String,  _
                    ByVal update_date As Date,  _
                    ByVal update_branch As Integer,  _
                    ByVal cancel_by As String,  _
                    ByVal cancel_date As Date,  _
                    ByVal cancel_branch As Integer,  _
                    ByVal Status As Integer,  _
                    ByVal Salesman_Index As String,  _
                    ByVal Sales_Region_Index As String,  _
                    ByVal Promotion_Index As String,  _
                    ByVal CommissionGroup_Index As String,  _
                    ByVal Supplier_Index As String,  _
                    ByVal Customer_Id As String,  _
                    ByVal Customer_Name As String,  _
                    ByVal Address As String,  _
                    ByVal Tel As String,  _
                    ByVal Fax As String,  _
                    ByVal Address_Shipping_Location As String,  _
                    ByVal Customer_Shipping_Location_Index As String,  _
                    ByVal Tel_Shipping_Location As String,  _
                    ByVal Fax_Shipping_Location As String,  _
                    ByVal SupId As String,  _
                    ByVal SupName As String,  _
                    ByVal DesDoc As String,  _
                    ByVal Carrier_Id As String,  _
                    ByVal DesCar As String,  _
                    ByVal Expr5 As Integer,  _
                    ByVal DesPro As String,  _
                    ByVal Supplier_Address As String,  _
                    ByVal Supplier_Tel As String,  _
                    ByVal Supplier_Fax As String,  _
                    ByVal Supplier_Mobile As String,  _
                    ByVal Supplier_Email As String,  _
                    ByVal Company_Name As String,  _
                    ByVal Company_ID As String,  _
                    ByVal Customer_Index As String) As VIEW_RPT_ReserveHeaderRow
            Dim rowVIEW_RPT_ReserveHeaderRow As VIEW_RPT_ReserveHeaderRow = CType(Me.NewRow,VIEW_RPT_ReserveHeaderRow)
            Dim columnValuesArray() As Object = New Object() {Reserve_Index, Reserve_No, Reserve_Date, Carrier_Index, Customer_Receive_Location_Index, Expected_Delivery_Date, Delivery_Date, Customer_Shipping_Index, Department_Index, DocumentType_Index, Remark, Credit_Term, Currency_Index, Exchange_Rate, PaymentMethod_Index, Payment_Ref, FullPaid_Date, Amount, Discount_Percent, Discount_Amt, Deposit_Amt, Total_Amt, VAT_Percent, VAT, Net_Amt, Str1, Str2, Str3, Str4, Str5, Str6, Str7, Str8, Str9, Str10, Flo1, Flo2, Flo3, Flo4, Flo5, add_by, add_date, add_branch, update_by, update_date, update_branch, cancel_by, cancel_date, cancel_branch, Status, Salesman_Index, Sales_Region_Index, Promotion_Index, CommissionGroup_Index, Supplier_Index, Customer_Id, Customer_Name, Address, Tel, Fax, Address_Shipping_Location, Customer_Shipping_Location_Index, Tel_Shipping_Location, Fax_Shipping_Location, SupId, SupName, DesDoc, Carrier_Id, DesCar, Expr5, DesPro, Supplier_Address, Supplier_Tel, Supplier_Fax, Supplier_Mobile, Supplier_Email, Company_Name, Company_ID, Customer_Index}
            rowVIEW_RPT_ReserveHeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVIEW_RPT_ReserveHeaderRow)
            Return rowVIEW_RPT_ReserveHeaderRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VIEW_RPT_ReserveHeaderDataTable = CType(MyBase.Clone,VIEW_RPT_ReserveHeaderDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VIEW_RPT_ReserveHeaderDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnReserve_Index = MyBase.Columns("Reserve_Index")
            Me.columnReserve_No = MyBase.Columns("Reserve_No")
            Me.columnReserve_Date = MyBase.Columns("Reserve_Date")
            Me.columnCarrier_Index = MyBase.Columns("Carrier_Index")
            Me.columnCustomer_Receive_Location_Index = MyBase.Columns("Customer_Receive_Location_Index")
            Me.columnExpected_Delivery_Date = MyBase.Columns("Expected_Delivery_Date")
            Me.columnDelivery_Date = MyBase.Columns("Delivery_Date")
            Me.columnCustomer_Shipping_Index = MyBase.Columns("Customer_Shipping_Index")
            Me.columnDepartment_Index = MyBase.Columns("Department_Index")
            Me.columnDocumentType_Index = MyBase.Columns("DocumentType_Index")
            Me.columnRemark = MyBase.Columns("Remark")
            Me.columnCredit_Term = MyBase.Columns("Credit_Term")
            Me.columnCurrency_Index = MyBase.Columns("Currency_Index")
            Me.columnExchange_Rate = MyBase.Columns("Exchange_Rate")
            Me.columnPaymentMethod_Index = MyBase.Columns("PaymentMethod_Index")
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
            Me.columnStr1 = MyBase.Columns("Str1")
            Me.columnStr2 = MyBase.Columns("Str2")
            Me.columnStr3 = MyBase.Columns("Str3")
            Me.columnStr4 = MyBase.Columns("Str4")
            Me.columnStr5 = MyBase.Columns("Str5")
            Me.columnStr6 = MyBase.Columns("Str6")
            Me.columnStr7 = MyBase.Columns("Str7")
            Me.columnStr8 = MyBase.Columns("Str8")
            Me.columnStr9 = MyBase.Columns("Str9")
            Me.columnStr10 = MyBase.Columns("Str10")
            Me.columnFlo1 = MyBase.Columns("Flo1")
            Me.columnFlo2 = MyBase.Columns("Flo2")
            Me.columnFlo3 = MyBase.Columns("Flo3")
            Me.columnFlo4 = MyBase.Columns("Flo4")
            Me.columnFlo5 = MyBase.Columns("Flo5")
            Me.columnadd_by = MyBase.Columns("add_by")
            Me.columnadd_date = MyBase.Columns("add_date")
            Me.columnadd_branch = MyBase.Columns("add_branch")
            Me.columnupdate_by = MyBase.Columns("update_by")
            Me.columnupdate_date = MyBase.Columns("update_date")
            Me.columnupdate_branch = MyBase.Columns("update_branch")
            Me.columncancel_by = MyBase.Columns("cancel_by")
            Me.columncancel_date = MyBase.Columns("cancel_date")
            Me.columncancel_branch = MyBase.Columns("cancel_branch")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnSalesman_Index = MyBase.Columns("Salesman_Index")
            Me.columnSales_Region_Index = MyBase.Columns("Sales_Region_Index")
            Me.columnPromotion_Index = MyBase.Columns("Promotion_Index")
            Me.columnCommissionGroup_Index = MyBase.Columns("CommissionGroup_Index")
            Me.columnSupplier_Index = MyBase.Columns("Supplier_Index")
            Me.columnCustomer_Id = MyBase.Columns("Customer_Id")
            Me.columnCustomer_Name = MyBase.Columns("Customer_Name")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnAddress_Shipping_Location = MyBase.Columns("Address_Shipping_Location")
            Me.columnCustomer_Shipping_Location_Index = MyBase.Columns("Customer_Shipping_Location_Index")
            Me.columnTel_Shipping_Location = MyBase.Columns("Tel_Shipping_Location")
            Me.columnFax_Shipping_Location = MyBase.Columns("Fax_Shipping_Location")
            Me.columnSupId = MyBase.Columns("SupId")
            Me.columnSupName = MyBase.Columns("SupName")
            Me.columnDesDoc = MyBase.Columns("DesDoc")
            Me.columnCarrier_Id = MyBase.Columns("Carrier_Id")
            Me.columnDesCar = MyBase.Columns("DesCar")
            Me.columnExpr5 = MyBase.Columns("Expr5")
            Me.columnDesPro = MyBase.Columns("DesPro")
            Me.columnSupplier_Address = MyBase.Columns("Supplier_Address")
            Me.columnSupplier_Tel = MyBase.Columns("Supplier_Tel")
            Me.columnSupplier_Fax = MyBase.Columns("Supplier_Fax")
            Me.columnSupplier_Mobile = MyBase.Columns("Supplier_Mobile")
            Me.columnSupplier_Email = MyBase.Columns("Supplier_Email")
            Me.columnCompany_Name = MyBase.Columns("Company_Name")
            Me.columnCompany_ID = MyBase.Columns("Company_ID")
            Me.columnCustomer_Index = MyBase.Columns("Customer_Index")
        End Sub
        
    End Class
    
End Class
