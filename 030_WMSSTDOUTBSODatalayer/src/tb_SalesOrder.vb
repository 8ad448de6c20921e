' Keeps one sales-order header in memory as a large set of properties, reads sales-order,
' sub-route and process-status rows from SQL Server into a DataTable, and writes the header back
' with insert, update and soft-delete statements. Every method hands its SQL text, and for writes
' its parameters, to inherited DBType_SQLServer members. The sequence is SetSQLString, then
' ConnectDB, then EXEC_DataAdapter with GetDataTable for reads or EXEC_Command for writes, and
' DisconnectDB in a Finally. The write methods read the private backing fields at call time, so
' the caller sets the properties first and then calls Insert, Insert_Import, Update or Delete.
' Query results live in one shared field that the next call replaces or clears.
Imports WMS_STD_Formula
Imports System.Data.SqlClient
''' <summary>
''' Several search methods take a raw WhereString that is appended to their fixed SQL text. The
''' other methods build their own filters and double any single quotes in the values they place
''' inside literals.
''' </summary>
Public Class tb_SalesOrder
    Inherits DBType_SQLServer
#Region "Local Variables"
    ''' <summary>
    ''' Result of the most recent query method. It starts as an empty table and is replaced by the
    ''' table GetDataTable returns on each successful query. Insert, Update and Delete set it to
    ''' Nothing, and Insert_Import does so only when it commits, so DataTable can return Nothing
    ''' after a write.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String = ""
#End Region

#Region "Property Variables"
    ''' <summary>
    ''' Row key. Update and Delete match on it in their WHERE clause, and getSOHERDER looks it up.
    ''' Insert sends it as given and nothing in this class generates it, so the caller must set it
    ''' before any write. Every parameter for it is VarChar with size 13.
    ''' </summary>
    Private _SalesOrder_Index As String = ""
    ''' <summary>
    ''' Document number. When it is blank or only whitespace, Insert and Insert_Import fill it from
    ''' Sy_DocumentNumber before binding, and the generated value stays in this field afterwards.
    ''' Insert binds it with size 13, Update with size 50.
    ''' </summary>
    Private _SalesOrder_No As String = ""
    ''' <summary>
    ''' This date field and the ones below start at the moment the object was created (Now), not at
    ''' an empty value. A write for which the caller never set the dates therefore stores the
    ''' construction time.
    ''' </summary>
    Private _SalesOrder_Date As Date = Now
    Private _Carrier_Index As String = ""
#End Region

#Region "PropertySet"
    ''' <summary>
    ''' Insert and Update both write Expected_Delivery_Date. Insert sends it as SmallDateTime, so it
    ''' is rounded to the minute, while Update sends it as DateTime.
    ''' </summary>
    Private _Expected_Delivery_Date As Date = Now
    Private _Delivery_Date As Date = Now
    Private _Customer_Shipping_Index As String = ""
    Private _Department_Index As String = ""
    Private _DocumentType_Index As String = ""
    Private _Remark As String = ""
    Private _Credit_Term As String = ""
    Private _Currency_Index As String = ""
    ''' <summary>
    ''' Starts at 0 because Double fields get no initial value here. No method in this class
    ''' multiplies amounts by it; it is stored as given.
    ''' </summary>
    Private _Exchange_Rate As Double
    Private _PaymentMethod_Index As String = ""
    Private _Payment_Ref As String = ""
    ''' <summary>
    ''' Like the other dates it defaults to Now, so a new order carries a full-paid date equal to
    ''' its creation time unless the caller changes it.
    ''' </summary>
    Private _FullPaid_Date As DateTime = Now

    ''' <summary>
    ''' Monetary fields are stored exactly as the caller sets them. No method here derives
    ''' Total_Amt, VAT or Net_Amt from Amount and the percents, so keeping them consistent with each
    ''' other is the caller's job. Insert and Update bind all of them as Float.
    ''' </summary>
    Private _Amount As Double
    ''' <summary>
    ''' The two percent fields are Int32, so a fractional rate such as 7.5 cannot be held here. Both
    ''' write methods bind them as Int.
    ''' </summary>
    Private _Discount_Percent As Int32
    Private _Discount_Amt As Double
    Private _Deposit_Amt As Double
    Private _Total_Amt As Double
    Private _VAT_Percent As Int32
    Private _VAT As Double
    Private _Net_Amt As Double

    ''' <summary>
    ''' Free-form text slots. Insert and Update bind Str1 to Str8 as NVarChar with size 100, and
    ''' Str9 and Str10 as NVarChar with size 2000.
    ''' </summary>
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    Private _Str6 As String = ""
    Private _Str7 As String = ""
    Private _Str8 As String = ""
    Private _Str9 As String = ""
    Private _Str10 As String = ""
    ''' <summary>
    ''' Free-form numeric slots. They default to 0 and are bound as Float by both Insert and Update.
    ''' </summary>
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    ''' <summary>
    ''' Audit fields. Insert ignores _add_by and _add_branch and writes WV_UserName, WV_Branch_ID
    ''' and the server's getdate() instead. Update writes all nine audit fields from these members.
    ''' An instance not loaded from the stored row therefore overwrites them with empty strings,
    ''' zero branches and the construction time.
    ''' </summary>
    Private _add_by As String = ""
    Private _add_date As DateTime = Now
    Private _add_branch As Integer
    Private _update_by As String = ""
    Private _update_date As DateTime = Now
    Private _update_branch As Integer
    Private _cancel_by As String = ""
    Private _cancel_date As DateTime = Now
    Private _cancel_branch As Integer
    ''' <summary>
    ''' Starts at 1. Insert writes this value to the Status column, while Insert_Import writes 1
    ''' whatever this field holds. Delete does not touch Status; it sets the separate Status_Id
    ''' column.
    ''' </summary>
    Private _Status As Integer = 1

    ''' <summary>
    ''' Salesman_Index, Sales_Region_Index, Promotion_Index and CommissionGroup_Index appear in
    ''' Update's SET list but in neither insert's column list. A new order gets them only through a
    ''' later Update.
    ''' </summary>
    Private _Salesman_Index As String = ""
    Private _Sales_Region_Index As String = ""
    Private _Promotion_Index As String = ""
    Private _CommissionGroup_Index As String = ""
    Private _Supplier_Index As String = ""
    ''' <summary>
    ''' Route_Index, SubRoute_Index, Reserve_index, Customer_Index, Customer_Shipping_Location_Index
    ''' and DistributionCenter_Index are written by the inserts and are absent from Update's SET
    ''' list. Update therefore leaves their stored values unchanged.
    ''' </summary>
    Private _Route_Index As String = ""
    Private _SubRoute_Index As String = ""
    Private _Reserve_index As String = ""
    Private _Customer_Index As String = ""
    Private _Customer_Shipping_Location_Index As String = ""
    Private _DistributionCenter_Index As String = ""

    Private _Time_ExpectedDocPickup As Date = Now
    Private _Time_DocPickup As Date = Now
    Private _Time_DocIssued As Date = Now
    ''' <summary>
    ''' Written by Insert, where it is bound as Float, and left out of Insert_Import's column list.
    ''' Defaults to 0.
    ''' </summary>
    Private _Process_Id As Integer

    Private _chkExpected_Delivery_Date As Boolean = True
    Private _chkTime_DocPickup As Boolean = True

    Public Property chkTime_DocPickup() As Boolean
        Get
            Return _chkTime_DocPickup
        End Get
        Set(ByVal Value As Boolean)
            _chkTime_DocPickup = Value
        End Set
    End Property
    Public Property chkExpected_Delivery_Date() As Boolean
        Get
            Return _chkExpected_Delivery_Date
        End Get
        Set(ByVal Value As Boolean)
            _chkExpected_Delivery_Date = Value
        End Set
    End Property



    Public Property Time_ExpectedDocPickup() As Date
        Get
            Return _Time_ExpectedDocPickup
        End Get
        Set(ByVal Value As Date)
            _Time_ExpectedDocPickup = Value
        End Set
    End Property

    Public Property Time_DocPickup() As Date
        Get
            Return _Time_DocPickup
        End Get
        Set(ByVal Value As Date)
            _Time_DocPickup = Value
        End Set
    End Property

    Public Property Time_DocIssued() As Date
        Get
            Return _Time_DocIssued
        End Get
        Set(ByVal Value As Date)
            _Time_DocIssued = Value
        End Set
    End Property


    Public Property Customer_Shipping_Location_Index() As String
        Get
            Return _Customer_Shipping_Location_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Shipping_Location_Index = Value
        End Set
    End Property

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    Public Property Reserve_index() As String
        Get
            Return _Reserve_index
        End Get
        Set(ByVal Value As String)
            _Reserve_index = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the field itself, so the caller sees whatever the last method left behind: a query's
    ''' rows, or Nothing after a write.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Property SalesOrder_Index() As String
        Get
            Return _SalesOrder_Index
        End Get
        Set(ByVal Value As String)
            _SalesOrder_Index = Value
        End Set
    End Property

    Public Property SalesOrder_No() As String
        Get
            Return _SalesOrder_No
        End Get
        Set(ByVal Value As String)
            _SalesOrder_No = Value
        End Set
    End Property

    Public Property SalesOrder_Date() As Date
        Get
            Return _SalesOrder_Date
        End Get
        Set(ByVal Value As Date)
            _SalesOrder_Date = Value
        End Set
    End Property

    Public Property Carrier_Index() As String
        Get
            Return _Carrier_Index
        End Get
        Set(ByVal Value As String)
            _Carrier_Index = Value
        End Set
    End Property

    Public Property Expected_Delivery_Date() As Date
        Get
            Return _Expected_Delivery_Date
        End Get
        Set(ByVal Value As Date)
            _Expected_Delivery_Date = Value
        End Set
    End Property

    Public Property Delivery_Date() As Date
        Get
            Return _Delivery_Date
        End Get
        Set(ByVal Value As Date)
            _Delivery_Date = Value
        End Set
    End Property

    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Shipping_Index = Value
        End Set
    End Property

    Public Property Department_Index() As String
        Get
            Return _Department_Index
        End Get
        Set(ByVal Value As String)
            _Department_Index = Value
        End Set
    End Property

    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal Value As String)
            _DocumentType_Index = Value
        End Set
    End Property

    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property

    Public Property Credit_Term() As String
        Get
            Return _Credit_Term
        End Get
        Set(ByVal Value As String)
            _Credit_Term = Value
        End Set
    End Property

    Public Property Currency_Index() As String
        Get
            Return _Currency_Index
        End Get
        Set(ByVal Value As String)
            _Currency_Index = Value
        End Set
    End Property

    Public Property Exchange_Rate() As Double
        Get
            Return _Exchange_Rate
        End Get
        Set(ByVal Value As Double)
            _Exchange_Rate = Value
        End Set
    End Property

    Public Property PaymentMethod_Index() As String
        Get
            Return _PaymentMethod_Index
        End Get
        Set(ByVal Value As String)
            _PaymentMethod_Index = Value
        End Set
    End Property

    Public Property Payment_Ref() As String
        Get
            Return _Payment_Ref
        End Get
        Set(ByVal Value As String)
            _Payment_Ref = Value
        End Set
    End Property

    Public Property FullPaid_Date() As DateTime
        Get
            Return _FullPaid_Date
        End Get
        Set(ByVal Value As DateTime)
            _FullPaid_Date = Value
        End Set
    End Property

    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
    End Property

    Public Property Discount_Percent() As Int32
        Get
            Return _Discount_Percent
        End Get
        Set(ByVal Value As Int32)
            _Discount_Percent = Value
        End Set
    End Property

    Public Property Discount_Amt() As Double
        Get
            Return _Discount_Amt
        End Get
        Set(ByVal Value As Double)
            _Discount_Amt = Value
        End Set
    End Property

    Public Property Deposit_Amt() As Double
        Get
            Return _Deposit_Amt
        End Get
        Set(ByVal Value As Double)
            _Deposit_Amt = Value
        End Set
    End Property

    Public Property Total_Amt() As Double
        Get
            Return _Total_Amt
        End Get
        Set(ByVal Value As Double)
            _Total_Amt = Value
        End Set
    End Property

    Public Property VAT_Percent() As Int32
        Get
            Return _VAT_Percent
        End Get
        Set(ByVal Value As Int32)
            _VAT_Percent = Value
        End Set
    End Property

    Public Property VAT() As Double
        Get
            Return _VAT
        End Get
        Set(ByVal Value As Double)
            _VAT = Value
        End Set
    End Property

    Public Property Net_Amt() As Double
        Get
            Return _Net_Amt
        End Get
        Set(ByVal Value As Double)
            _Net_Amt = Value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property

    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property

    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property

    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal Value As String)
            _Str6 = Value
        End Set
    End Property

    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal Value As String)
            _Str7 = Value
        End Set
    End Property

    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal Value As String)
            _Str8 = Value
        End Set
    End Property

    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal Value As String)
            _Str9 = Value
        End Set
    End Property

    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal Value As String)
            _Str10 = Value
        End Set
    End Property

    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal Value As Double)
            _Flo1 = Value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property

    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property

    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property

    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
        End Set
    End Property

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property

    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property

    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Public Property cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(ByVal Value As String)
            _cancel_by = Value
        End Set
    End Property

    Public Property cancel_date() As DateTime
        Get
            Return _cancel_date
        End Get
        Set(ByVal Value As DateTime)
            _cancel_date = Value
        End Set
    End Property

    Public Property cancel_branch() As Integer
        Get
            Return _cancel_branch
        End Get
        Set(ByVal Value As Integer)
            _cancel_branch = Value
        End Set
    End Property

    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal Value As Integer)
            _Status = Value
        End Set
    End Property

    Public Property Salesman_Index() As String
        Get
            Return _Salesman_Index
        End Get
        Set(ByVal Value As String)
            _Salesman_Index = Value
        End Set
    End Property

    Public Property Sales_Region_Index() As String
        Get
            Return _Sales_Region_Index
        End Get
        Set(ByVal Value As String)
            _Sales_Region_Index = Value
        End Set
    End Property

    Public Property Promotion_Index() As String
        Get
            Return _Promotion_Index
        End Get
        Set(ByVal Value As String)
            _Promotion_Index = Value
        End Set
    End Property

    Public Property CommissionGroup_Index() As String
        Get
            Return _CommissionGroup_Index
        End Get
        Set(ByVal Value As String)
            _CommissionGroup_Index = Value
        End Set
    End Property

    Public Property DistributionCenter_Index() As String
        Get
            Return _DistributionCenter_Index
        End Get
        Set(ByVal Value As String)
            _DistributionCenter_Index = Value
        End Set
    End Property


    Public Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
        Set(ByVal Value As String)
            _Supplier_Index = Value
        End Set
    End Property
    Public Property Route_Index() As String
        Get
            Return _Route_Index
        End Get
        Set(ByVal Value As String)
            _Route_Index = Value
        End Set
    End Property

    Public Property SubRoute_Index() As String
        Get
            Return _SubRoute_Index
        End Get
        Set(ByVal Value As String)
            _SubRoute_Index = Value
        End Set
    End Property
    Public Property Process_Id() As Integer
        Get
            Return _Process_Id
        End Get
        Set(ByVal Value As Integer)
            _Process_Id = Value

        End Set
    End Property

    Private _GRDoc_Copy5 As String = ""
    Public Property GRDoc_Copy5() As String
        Get
            Return _GRDoc_Copy5
        End Get
        Set(ByVal Value As String)
            _GRDoc_Copy5 = Value
        End Set
    End Property

    Private _GRDoc_Copy4 As String = ""
    Public Property GRDoc_Copy4() As String
        Get
            Return _GRDoc_Copy4
        End Get
        Set(ByVal Value As String)
            _GRDoc_Copy4 = Value
        End Set
    End Property

    Private _GRDoc_Copy3 As String = ""
    Public Property GRDoc_Copy3() As String
        Get
            Return _GRDoc_Copy3
        End Get

        Set(ByVal Value As String)
            _GRDoc_Copy3 = Value
        End Set
    End Property

    Private _GRDoc_Copy2 As String = ""
    Public Property GRDoc_Copy2() As String
        Get
            Return _GRDoc_Copy2
        End Get

        Set(ByVal Value As String)
            _GRDoc_Copy2 = Value
        End Set
    End Property

    Private _GRDoc_Copy1 As String = ""
    Public Property GRDoc_Copy1() As String
        Get
            Return _GRDoc_Copy1
        End Get
        Set(ByVal Value As String)
            _GRDoc_Copy1 = Value
        End Set
    End Property

    Private _GRRemark1 As String = ""
    Public Property GRRemark1() As String
        Get
            Return _GRRemark1
        End Get
        Set(ByVal Value As String)
            _GRRemark1 = Value
        End Set
    End Property

    Private _PODDoc_Copy5 As String = ""
    Public Property PODDoc_Copy5() As String
        Get
            Return _PODDoc_Copy5
        End Get
        Set(ByVal Value As String)
            _PODDoc_Copy5 = Value
        End Set
    End Property

    Private _PODDoc_Copy4 As String = ""
    Public Property PODDoc_Copy4() As String
        Get
            Return _PODDoc_Copy4
        End Get
        Set(ByVal Value As String)
            _PODDoc_Copy4 = Value
        End Set
    End Property

    Private _PODDoc_Copy3 As String = ""
    Public Property PODDoc_Copy3() As String
        Get
            Return _PODDoc_Copy3
        End Get
        Set(ByVal Value As String)
            _PODDoc_Copy3 = Value
        End Set
    End Property

    Private _PODDoc_Copy2 As String = ""
    Public Property PODDoc_Copy2() As String
        Get
            Return _PODDoc_Copy2
        End Get
        Set(ByVal Value As String)
            _PODDoc_Copy2 = Value
        End Set
    End Property

    Private _PODDoc_Copy1 As String = ""
    Public Property PODDoc_Copy1() As String
        Get
            Return _PODDoc_Copy1
        End Get
        Set(ByVal Value As String)
            _PODDoc_Copy1 = Value
        End Set
    End Property

    Private _PODRemark1 As String = ""
    Public Property PODRemark1() As String
        Get
            Return _PODRemark1
        End Get
        Set(ByVal Value As String)
            _PODRemark1 = Value
        End Set
    End Property

    Private _VehicleType_Index As String = ""
    Public Property VehicleType_Index() As String
        Get
            Return _VehicleType_Index
        End Get
        Set(ByVal Value As String)
            _VehicleType_Index = Value
        End Set
    End Property

    Private _Province_Index As String = ""
    Public Property Province_Index() As String
        Get
            Return _Province_Index
        End Get
        Set(ByVal Value As String)
            _Province_Index = Value
        End Set
    End Property

    Private _District_Index As String = ""
    Public Property District_Index() As String
        Get
            Return _District_Index
        End Get
        Set(ByVal Value As String)
            _District_Index = Value
        End Set
    End Property
#End Region

#Region "Searching"


    ''' <summary>
    ''' Loads ms_SubRoute rows whose status_id is 0, narrowed to one route when Route_Index is not
    ''' empty. Single quotes in the route are doubled before it goes into the literal, so R'1
    ''' becomes 'R''1'. An empty route returns every sub-route with status_id 0.
    ''' </summary>
    Public Sub GetSubRoute(ByVal Route_Index As String)
        Dim strSQL As String = " "
        Try
            ' The fixed WHERE condition lets the optional route filter be appended with a plain
            ' "and", whether or not it is present.
            strSQL = " SELECT     *  FROM ms_SubRoute  WHERE    status_id = 0 "
            If Not Route_Index = "" Then
                strSQL &= " and Route_Index='" & Replace(Route_Index, "'", "''") & "'"
            End If
            ' Order matters here. The SQL is handed to the base class first, then the connection
            ' opens, the adapter fills, and GetDataTable returns the filled table.
            Me.SetSQLString = strSQL
            ConnectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            ' Errors reach the caller. If any step before the assignment fails, _dataTable keeps
            ' its previous contents.
            Throw (ex)
        Finally
            ' Runs whether the query succeeded or failed, so the connection is closed in both
            ' cases.
            DisconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Finds the sub-route and route for a postcode by joining ms_SubRoute_Postcode to ms_SubRoute.
    ''' A postcode linked to several sub-routes yields several rows. With an empty postcode no WHERE
    ''' clause is added and every mapping is returned. Unlike GetSubRoute, there is no status filter
    ''' in either case.
    ''' </summary>
    Public Sub GetSubRouteByPostcode(ByVal strPostcode As String)
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     ms_SubRoute_Postcode.SubRoute_Index, ms_SubRoute_Postcode.Postcode, ms_SubRoute.Route_Index"
            strSQL &= " FROM         ms_SubRoute_Postcode INNER JOIN"
            strSQL &= "            ms_SubRoute ON ms_SubRoute_Postcode.SubRoute_Index = ms_SubRoute.SubRoute_Index"

            If Not strPostcode = "" Then
                ' Quotes are doubled here as in GetSubRoute. The WHERE keyword is added only in
                ' this branch because the base query has none.
                strSQL &= " where  ms_SubRoute_Postcode.Postcode='" & Replace(strPostcode, "'", "''") & "'"
            End If


            Me.SetSQLString = strSQL
            ConnectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            DisconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads every tb_SalesOrder row whose status_id is 0. Rows marked by Delete, which sets
    ''' Status_Id to -1, drop out of this list.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     *  FROM tb_SalesOrder  WHERE    status_id = 0 "
            Me.SetSQLString = strSQL
            ConnectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()

        Catch ex As Exception
            Throw (ex)
        Finally
            DisconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Reads VIEW_SOView. WhereString is appended directly after WHERE 1=1, so it must start with
    ''' AND. For example, " AND SalesOrder_No='SO1'" gives ...WHERE 1=1  AND SalesOrder_No='SO1'. An
    ''' empty string returns the whole view. The text is used exactly as given, so quoting values
    ''' inside it is the caller's job.
    ''' </summary>
    Public Sub getSOViewSearch(ByVal WhereString As String)
        Dim strSQL As String = ""
        Try
            strSQL = "select * from VIEW_SOView "
            strSQL &= " WHERE 1=1 "
            Me.SetSQLString = strSQL & WhereString
            ConnectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            DisconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as getSOViewSearch, but against VIEW_RPT_Soview. The caller's WhereString must
    ''' begin with AND and is appended unchanged.
    ''' </summary>
    Public Sub getSOMain(ByVal WhereString As String)
        Dim strSQL As String = ""
        Try
            strSQL = "select * from VIEW_RPT_Soview "
            strSQL &= " WHERE 1=1 "

            Me.SetSQLString = strSQL & WhereString
            ConnectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            DisconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the tb_SalesOrder row for one index, with quotes in the index doubled. Unlike
    ''' GetAllAsDataTable it applies no status filter, so a row marked deleted is still returned. An
    ''' unknown index yields zero rows rather than an error.
    ''' </summary>
    Public Sub getSOHERDER(ByVal SalesOrder_Index As String)
        Dim strSQL As String = ""
        Dim WhereString As String = ""
        Try
            strSQL = " select * from tb_SalesOrder"

            WhereString = " WHERE SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' "
            strSQL &= WhereString
            Me.SetSQLString = strSQL
            ConnectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            DisconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Reads VIEW_RPT_SoSearch restricted to Process_Id 10. WhereString follows that condition
    ''' directly, so it has to open with AND, and an empty string returns every Process_Id 10 row.
    ''' </summary>
    Public Sub getSOSearchMain(ByVal WhereString As String)
        Dim strSQL As String = ""
        Try
            strSQL = "select * from VIEW_RPT_SoSearch  WHERE Process_Id = 10 "
            Me.SetSQLString = strSQL & WhereString
            ConnectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            DisconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the VIEW_ProcessStatus entries for Process_Id 10 that have Show=1, in ascending Seq
    ''' order. It builds the same SQL as calling the overload below with 10.
    ''' </summary>
    Public Sub getProcessStatus()
        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT * "
            strSQL &= " FROM     VIEW_ProcessStatus "
            strSQL &= " WHERE Process_Id= 10  AND Show=1  "
            strSQL &= " ORDER BY Seq ASC "
            Me.SetSQLString = strSQL
            ConnectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            DisconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Same query for any process id. The integer is concatenated into the text, so 10 gives "WHERE
    ''' Process_Id= 10" and -1 gives "Process_Id= -1". Only digits and a sign can reach the SQL
    ''' through this argument.
    ''' </summary>
    Public Sub getProcessStatus(ByVal pintProcess_Id As Integer)
        Dim strSQL As String = ""
        Try
            strSQL = "  SELECT * "
            strSQL &= " FROM     VIEW_ProcessStatus "
            strSQL &= " WHERE Process_Id= " & pintProcess_Id & "  AND Show=1  "
            strSQL &= " ORDER BY Seq ASC "
            Me.SetSQLString = strSQL
            ConnectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            DisconnectDB()
        End Try
    End Sub


#End Region

#Region "Transaction"

    ''' <summary>
    ''' Adds one tb_SalesOrder row from the current field values. It opens the connection before the
    ''' Try, so a failure to connect reaches the caller without passing through the Finally.
    ''' </summary>
    Public Sub Insert()

        Dim strSQL As String = ""

        ConnectDB()
        Try
            ' The column list and the VALUES list are in the same order, ending with Process_Id.
            ' The add_date value comes from the server clock, not from _add_date.
            strSQL = " INSERT INTO tb_SalesOrder(SalesOrder_Index,SalesOrder_No,SalesOrder_Date," & _
                     "Carrier_Index,Expected_Delivery_Date," & _
                     "Customer_Shipping_Index,DocumentType_Index," & _
                     "Remark,Credit_Term,Currency_Index,Exchange_Rate,PaymentMethod_Index," & _
                     "Payment_Ref,FullPaid_Date,Amount,Discount_Percent,Discount_Amt,Deposit_Amt," & _
                     "Total_Amt,VAT_Percent,VAT,Net_Amt,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10," & _
                     "Flo1,Flo2,Flo3,Flo4,Flo5,add_date,add_by,add_branch,Status,Customer_Index,Customer_Shipping_Location_Index,Reserve_index,DistributionCenter_Index,Route_Index,SubRoute_Index,Process_Id)" & _
                     "       VALUES(@SalesOrder_Index,@SalesOrder_No,@SalesOrder_Date," & _
                     "@Carrier_Index,@Expected_Delivery_Date," & _
                     "@Customer_Shipping_Index,@DocumentType_Index," & _
                     "@Remark,@Credit_Term,@Currency_Index,@Exchange_Rate,@PaymentMethod_Index," & _
                     "@Payment_Ref,@FullPaid_Date,@Amount,@Discount_Percent,@Discount_Amt,@Deposit_Amt," & _
                     "@Total_Amt,@VAT_Percent,@VAT,@Net_Amt,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10," & _
                     "@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,getdate(),@add_by,@add_branch,@Status,@Customer_Index,@Customer_Shipping_Location_Index,@Reserve_index,@DistributionCenter_Index,@Route_Index,@SubRoute_Index,@Process_Id)"
            ' Trim makes a number made only of spaces count as missing. The generated number is
            ' written back to _SalesOrder_No, so SalesOrder_No holds it after the call. A second
            ' Insert on the same instance reuses that number instead of requesting a new one.
            If Trim(_SalesOrder_No) = "" Then
                Dim UseDocNum As New Sy_DocumentNumber
                _SalesOrder_No = UseDocNum.getAuto_DocumentNumber("SOO", "SalesOrder_No", "tb_SalesOrder")
                UseDocNum = Nothing
            End If

            With SQLServerCommand
                ' SQLServerCommand is the base class's shared command, so parameters from any
                ' earlier call are cleared before this set is added.
                .Parameters.Clear()
                ' Index fields left at their default send empty strings rather than NULL, so the
                ' stored columns hold '' for references the caller never set.
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _SalesOrder_Index
                .Parameters.Add("@SalesOrder_No", SqlDbType.VarChar, 13).Value = _SalesOrder_No
                ' SmallDateTime rounds to the minute and covers only years 1900 to 2079. A date
                ' outside that range makes the insert fail.
                .Parameters.Add("@SalesOrder_Date", SqlDbType.SmallDateTime, 23).Value = _SalesOrder_Date
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = _Carrier_Index
                .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = _Expected_Delivery_Date
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _DocumentType_Index
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 255).Value = _Remark
                .Parameters.Add("@Credit_Term", SqlDbType.NVarChar, 10).Value = _Credit_Term
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _Currency_Index
                .Parameters.Add("@Exchange_Rate", SqlDbType.Float, 8).Value = _Exchange_Rate
                .Parameters.Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = _PaymentMethod_Index
                .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = _Amount
                .Parameters.Add("@Discount_Percent", SqlDbType.Int, 10).Value = _Discount_Percent
                .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = _Discount_Amt
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float, 8).Value = _Deposit_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = _Total_Amt
                .Parameters.Add("@VAT_Percent", SqlDbType.Int, 10).Value = _VAT_Percent
                .Parameters.Add("@VAT", SqlDbType.Float, 8).Value = _VAT
                .Parameters.Add("@Net_Amt", SqlDbType.Float, 8).Value = _Net_Amt
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _Flo5
                ' The audit user and branch come from WV_UserName and WV_Branch_ID, not from
                ' add_by or add_branch. Setting those two properties therefore has no effect on an
                ' insert.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = _Status
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Location_Index
                .Parameters.Add("@Reserve_index", SqlDbType.VarChar, 13).Value = _Reserve_index
                .Parameters.Add("@Payment_Ref", SqlDbType.NVarChar, 50).Value = _Payment_Ref
                .Parameters.Add("@FullPaid_Date", SqlDbType.SmallDateTime, 23).Value = _FullPaid_Date
                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = _Supplier_Index
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _Department_Index
                .Parameters.Add("@DistributionCenter_Index", SqlDbType.VarChar, 13).Value = _DistributionCenter_Index
                ' ToString on these String fields returns the same text. If a caller has set
                ' Route_Index or SubRoute_Index to Nothing, the call throws before anything is
                ' sent.
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = _Route_Index.ToString
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = _SubRoute_Index.ToString
                ' Process_Id is an Integer field bound as Float, so the value is converted on the
                ' way out; 10 is sent as the floating value 10.
                .Parameters.Add("@Process_Id", SqlDbType.Float, 8).Value = _Process_Id
            End With
            Me.SetSQLString = strSQL
            ' The base class takes the text, the command type and the execution kind before
            ' EXEC_Command runs it. ExecuteNonQuery returns no rows, so nothing here fills
            ' _dataTable.
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            EXEC_Command()
        Catch ex As Exception
            Throw (ex)
        Finally
            ' Cleared whether the insert succeeded or failed, so DataTable returns Nothing after
            ' any Insert call.
            _dataTable = Nothing
            DisconnectDB()
        End Try
    End Sub

    '-----พิเศษ import
    Public Sub Insert_Import()
        ' Writes the same row as Insert, but inside an explicit transaction, with Process_Id left
        ' out of the column list and Status forced to 1. The connection is opened and the
        ' transaction begun before the Try, so a failure in either step is not rolled back here.
        Dim strSQL As String = ""

        ConnectDB()
        ' The transaction is attached to the shared command so that EXEC_Command runs inside it.
        ' Commit follows the single INSERT, and any exception in the Try rolls it back before
        ' being rethrown.
        Dim sqlTransaction As SqlClient.SqlTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = sqlTransaction
        Try
            strSQL = " INSERT INTO tb_SalesOrder(SalesOrder_Index,SalesOrder_No,SalesOrder_Date," & _
                     "Carrier_Index,Expected_Delivery_Date," & _
                     "Customer_Shipping_Index,DocumentType_Index," & _
                     "Remark,Credit_Term,Currency_Index,Exchange_Rate,PaymentMethod_Index," & _
                     "Payment_Ref,FullPaid_Date,Amount,Discount_Percent,Discount_Amt,Deposit_Amt," & _
                     "Total_Amt,VAT_Percent,VAT,Net_Amt,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10," & _
                     "Flo1,Flo2,Flo3,Flo4,Flo5,add_date,add_by,add_branch,Status,Customer_Index,Customer_Shipping_Location_Index,Reserve_index,DistributionCenter_Index,Route_Index,SubRoute_Index)" & _
                     "       VALUES(@SalesOrder_Index,@SalesOrder_No,@SalesOrder_Date," & _
                     "@Carrier_Index,@Expected_Delivery_Date," & _
                     "@Customer_Shipping_Index,@DocumentType_Index," & _
                     "@Remark,@Credit_Term,@Currency_Index,@Exchange_Rate,@PaymentMethod_Index," & _
                     "@Payment_Ref,@FullPaid_Date,@Amount,@Discount_Percent,@Discount_Amt,@Deposit_Amt," & _
                     "@Total_Amt,@VAT_Percent,@VAT,@Net_Amt,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10," & _
                     "@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,getdate(),@add_by,@add_branch,@Status,@Customer_Index,@Customer_Shipping_Location_Index,@Reserve_index,@DistributionCenter_Index,@Route_Index,@SubRoute_Index)"
            ' As in Insert, a blank number is generated and kept in _SalesOrder_No. Generation
            ' happens after the transaction has begun, through a separate Sy_DocumentNumber
            ' object.
            If Trim(_SalesOrder_No) = "" Then
                Dim UseDocNum As New Sy_DocumentNumber
                _SalesOrder_No = UseDocNum.getAuto_DocumentNumber("SOO", "SalesOrder_No", "tb_SalesOrder")
                UseDocNum = Nothing
            End If

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _SalesOrder_Index
                .Parameters.Add("@SalesOrder_No", SqlDbType.VarChar, 13).Value = _SalesOrder_No
                .Parameters.Add("@SalesOrder_Date", SqlDbType.SmallDateTime, 23).Value = _SalesOrder_Date
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = _Carrier_Index
                .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = _Expected_Delivery_Date
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _DocumentType_Index
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 255).Value = _Remark
                .Parameters.Add("@Credit_Term", SqlDbType.NVarChar, 10).Value = _Credit_Term
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _Currency_Index
                .Parameters.Add("@Exchange_Rate", SqlDbType.Float, 8).Value = _Exchange_Rate
                .Parameters.Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = _PaymentMethod_Index
                .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = _Amount
                .Parameters.Add("@Discount_Percent", SqlDbType.Int, 10).Value = _Discount_Percent
                .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = _Discount_Amt
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float, 8).Value = _Deposit_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = _Total_Amt
                .Parameters.Add("@VAT_Percent", SqlDbType.Int, 10).Value = _VAT_Percent
                .Parameters.Add("@VAT", SqlDbType.Float, 8).Value = _VAT
                .Parameters.Add("@Net_Amt", SqlDbType.Float, 8).Value = _Net_Amt
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _Flo5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1 'ตั้งเป็น 1 เลย ไม่ ติดลบ
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Location_Index
                .Parameters.Add("@Reserve_index", SqlDbType.VarChar, 13).Value = _Reserve_index
                .Parameters.Add("@Payment_Ref", SqlDbType.NVarChar, 50).Value = _Payment_Ref
                .Parameters.Add("@FullPaid_Date", SqlDbType.SmallDateTime, 23).Value = _FullPaid_Date
                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = _Supplier_Index
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _Department_Index
                .Parameters.Add("@DistributionCenter_Index", SqlDbType.VarChar, 13).Value = _DistributionCenter_Index
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = _Route_Index.ToString
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = _SubRoute_Index.ToString
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            EXEC_Command()
            sqlTransaction.Commit()
            ' Cleared only on this success path. When the insert fails, _dataTable keeps whatever
            ' the previous query left.
            _dataTable = Nothing
        Catch ex As Exception
            ' Rollback undoes the insert before the exception is passed to the caller.
            sqlTransaction.Rollback()
            Throw (ex)
        Finally
            ' Closes the connection after either the commit or the rollback has run.
            DisconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the stored header whose SalesOrder_Index equals _SalesOrder_Index with the
    ''' current fields. Every column in the SET list takes its field value, including the audit and
    ''' cancel columns, so the instance should be loaded from the row first. Otherwise strings
    ''' become empty, numbers 0 and dates the construction time. Columns not listed, such as
    ''' Customer_Index, Route_Index, SubRoute_Index and Process_Id, keep their stored values.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            ' SalesOrder_Index is set to the same value it is matched on, so the key itself does
            ' not change.
            strSQL = " UPDATE tb_SalesOrder SET SalesOrder_Index=@SalesOrder_Index," & _
                     "     SalesOrder_No=@SalesOrder_No,    " & _
                     " SalesOrder_Date=@SalesOrder_Date,    " & _
                     " Carrier_Index=@Carrier_Index,    " & _
                     " Expected_Delivery_Date=@Expected_Delivery_Date,    " & _
                     " Customer_Shipping_Index=@Customer_Shipping_Index,    " & _
                     " DocumentType_Index=@DocumentType_Index,    " & _
                     " Remark=@Remark,    " & _
                     " Credit_Term=@Credit_Term,    " & _
                     " Currency_Index=@Currency_Index,    " & _
                     " Exchange_Rate=@Exchange_Rate,    " & _
                     " PaymentMethod_Index=@PaymentMethod_Index,    " & _
                     " Payment_Ref=@Payment_Ref,    " & _
                     " FullPaid_Date=@FullPaid_Date,    " & _
                     " Amount=@Amount,    " & _
                     " Discount_Percent=@Discount_Percent,    " & _
                     " Discount_Amt=@Discount_Amt,    " & _
                     " Deposit_Amt=@Deposit_Amt,    " & _
                     " Total_Amt=@Total_Amt,    " & _
                     " VAT_Percent=@VAT_Percent,    " & _
                     " VAT=@VAT,    " & _
                     " Net_Amt=@Net_Amt,    " & _
                     " Str1=@Str1,    " & _
                     " Str2=@Str2,    " & _
                     " Str3=@Str3,    " & _
                     " Str4=@Str4,    " & _
                     " Str5=@Str5,    " & _
                     " Str6=@Str6,    " & _
                     " Str7=@Str7,    " & _
                     " Str8=@Str8,    " & _
                     " Str9=@Str9,    " & _
                     " Str10=@Str10,    " & _
                     " Flo1=@Flo1,    " & _
                     " Flo2=@Flo2,    " & _
                     " Flo3=@Flo3,    " & _
                     " Flo4=@Flo4,    " & _
                     " Flo5=@Flo5,    " & _
                     " add_by=@add_by,    " & _
                     " add_date=@add_date,    " & _
                     " add_branch=@add_branch,    " & _
                     " update_by=@update_by,    " & _
                     " update_date=@update_date,    " & _
                     " update_branch=@update_branch,    " & _
                     " cancel_by=@cancel_by,    " & _
                     " cancel_date=@cancel_date,    " & _
                     " cancel_branch=@cancel_branch,    " & _
                     " Status=@Status,    " & _
                     " Salesman_Index=@Salesman_Index,    " & _
                     " Sales_Region_Index=@Sales_Region_Index,    " & _
                     " Promotion_Index=@Promotion_Index,    " & _
                     " Supplier_Index=@Supplier_Index,    " & _
                     " CommissionGroup_Index=@CommissionGroup_Index    " & _
                     "       WHERE          SalesOrder_Index = @SalesOrder_Index"


            ' Parameters are rebuilt from scratch on the shared command. The main dates go out as
            ' DateTime here, while add_date, update_date and cancel_date use SmallDateTime and are
            ' rounded to the minute.
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _SalesOrder_Index
                ' Bound with size 50 here, against 13 in both inserts.
                .Parameters.Add("@SalesOrder_No", SqlDbType.VarChar, 50).Value = _SalesOrder_No
                .Parameters.Add("@SalesOrder_Date", SqlDbType.DateTime, 23).Value = _SalesOrder_Date
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = _Carrier_Index
                .Parameters.Add("@Expected_Delivery_Date", SqlDbType.DateTime, 23).Value = _Expected_Delivery_Date
                .Parameters.Add("@Delivery_Date", SqlDbType.DateTime, 23).Value = _Delivery_Date
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _DocumentType_Index
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 255).Value = _Remark
                .Parameters.Add("@Credit_Term", SqlDbType.NVarChar, 10).Value = _Credit_Term
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _Currency_Index
                .Parameters.Add("@Exchange_Rate", SqlDbType.Float, 15).Value = _Exchange_Rate
                .Parameters.Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = _PaymentMethod_Index
                .Parameters.Add("@Payment_Ref", SqlDbType.NVarChar, 50).Value = _Payment_Ref
                .Parameters.Add("@FullPaid_Date", SqlDbType.DateTime, 23).Value = _FullPaid_Date
                .Parameters.Add("@Amount", SqlDbType.Float, 15).Value = _Amount
                .Parameters.Add("@Discount_Percent", SqlDbType.Int, 10).Value = _Discount_Percent
                .Parameters.Add("@Discount_Amt", SqlDbType.Float, 15).Value = _Discount_Amt
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float, 15).Value = _Deposit_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float, 15).Value = _Total_Amt
                .Parameters.Add("@VAT_Percent", SqlDbType.Int, 10).Value = _VAT_Percent
                .Parameters.Add("@VAT", SqlDbType.Float, 15).Value = _VAT
                .Parameters.Add("@Net_Amt", SqlDbType.Float, 15).Value = _Net_Amt
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                .Parameters.Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
                .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Parameters.Add("@cancel_by", SqlDbType.VarChar, 50).Value = _cancel_by
                .Parameters.Add("@cancel_date", SqlDbType.SmallDateTime, 16).Value = _cancel_date
                .Parameters.Add("@cancel_branch", SqlDbType.Int, 10).Value = _cancel_branch
                .Parameters.Add("@Status", SqlDbType.Int, 10).Value = _Status
                .Parameters.Add("@Salesman_Index", SqlDbType.VarChar, 13).Value = _Salesman_Index
                .Parameters.Add("@Sales_Region_Index", SqlDbType.VarChar, 13).Value = _Sales_Region_Index
                .Parameters.Add("@Promotion_Index", SqlDbType.VarChar, 13).Value = _Promotion_Index
                .Parameters.Add("@CommissionGroup_Index", SqlDbType.VarChar, 13).Value = _CommissionGroup_Index
                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = _Supplier_Index

            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            ' Unlike Insert, the connection opens inside the Try, so a connection failure also
            ' runs the Finally.
            ConnectDB()
            ' This method does not look at how many rows the statement changed.
            EXEC_Command()
        Catch ex As Exception
            Throw (ex)
        Finally
            ' Cleared on both outcomes, as in Insert, so DataTable returns Nothing afterwards.
            _dataTable = Nothing
            DisconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in tb_SalesOrder with Status_Id set to -1. That removes it from
    ''' GetAllAsDataTable's status_id = 0 filter but not from getSOHERDER. Only _SalesOrder_Index is
    ''' read, so it is the one field to set before calling.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            ' Status_Id is a different column from the Status value that Insert and Update write.
            strSQL = " UPDATE tb_SalesOrder SET Status_Id=-1 WHERE SalesOrder_Index=@SalesOrder_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _SalesOrder_Index
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            ' The connection opens after the parameter is bound and inside the Try, so a
            ' connection failure still reaches the Finally.
            ConnectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw (ex)
        Finally
            ' After a delete, DataTable returns Nothing until the next query fills it.
            _dataTable = Nothing
            DisconnectDB()
        End Try
    End Sub
#End Region
End Class
