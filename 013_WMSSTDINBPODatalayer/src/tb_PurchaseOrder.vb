' Holds one purchase-order header as fields and properties, writes it with a parameterized INSERT,
' marks it through an UPDATE of Status_Id, and runs lookups over orders, their items and process
' status. Every query method builds SQL text, hands it to the inherited SetSQLString, then calls
' connectDB, EXEC_DataAdapter and GetDataTable, leaving the rows in _dataTable for the DataTable
' property. disconnectDB runs in each Finally block. Insert copies the private fields into the
' inherited SQLServerCommand parameters, so every property the row needs must be set before
' calling it. Insert and Delete replace _dataTable with an empty table, so read DataTable before
' any write.
Imports WMS_STD_Formula
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer

Public Class tb_PurchaseOrder
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Operation codes numbered 0 to 4; inside this class the type is used only to declare the
    ''' objStatus field.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
    Private _PurchaseOrder_Prefix As String = ""
    ' ----- Properties------------
    Public Property PurchaseOrder_Prefix() As String
        Get
            PurchaseOrder_Prefix = _PurchaseOrder_Prefix
        End Get
        Set(ByVal value As String)
            _PurchaseOrder_Prefix = value
        End Set
    End Property

#Region "-> Scalar & DataTable"

    ''' <summary>
    ''' Each query method assigns whatever GetDataTable returns, and Insert and Delete assign a
    ''' fresh empty table, so this reference changes after every call.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Set to an empty string by Clear and to Nothing by Dispose; no query in this class writes it.
    ''' </summary>
    Private _scalarOutput As String = ""
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

#End Region

#Region "-> Member"

    Private _PurchaseOrder_Index As String = ""
    Private _PurchaseOrder_No As String = ""
    ''' <summary>
    ''' Every DateTime field starts at the moment the object is built. An Insert that never sets a
    ''' date therefore stores the construction time in that column, cancel_date included, rather
    ''' than NULL.
    ''' </summary>
    Private _PurchaseOrder_Date As DateTime = Now
    Private _Carrier_Index As String = ""
    Private _Customer_Receive_Location_Index As String = ""
    Private _Expected_Delivery_Date As DateTime = Now
    Private _Delivery_Date As DateTime = Now
    Private _Customer_Index As String = ""
    Private _Supplier_Index As String = ""
    Private _Department_Index As String = ""
    Private _DocumentType_Index As String = ""
    Private _Remark As String = ""
    Private _Credit_Term As String = ""
    Private _Currency_Index As String = ""
    ''' <summary>
    ''' Numeric fields start at 0 and strings at an empty string, so unset values are written as 0
    ''' or empty text, not NULL.
    ''' </summary>
    Private _Exchange_Rate As Double
    Private _PaymentMethod_Index As String = ""
    Private _Payment_Ref As String = ""
    Private _FullPaid_Date As DateTime = Now
    Private _Amount As Double
    Private _Discount_Percent As Int32
    Private _Discount_Amt As Double
    Private _Deposit_Amt As Double
    Private _Total_Amt As Double
    Private _VAT_Percent As Int32
    Private _VAT As Double
    Private _Net_Amt As Double
    Private _Supplier_Address As String = ""
    Private _Supplier_Tel As String = ""
    Private _Supplier_Fax As String = ""

    ''' <summary>
    ''' Str1 to Str10 and Flo1 to Flo5 are written straight to the columns of the same names by
    ''' Insert; nothing here reads or interprets them.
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
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double



    ''' <summary>
    ''' The add, update and cancel audit fields are all sent by Insert, so a new row carries update
    ''' and cancel values too: empty names, branch 0 and the construction time, unless the caller
    ''' sets them.
    ''' </summary>
    Private _add_by As String = ""
    Private _add_date As DateTime = Now
    Private _add_branch As Int32
    Private _update_by As String = ""
    Private _update_date As DateTime = Now
    Private _update_branch As Int32
    Private _cancel_by As String = ""
    Private _cancel_date As DateTime = Now
    Private _cancel_branch As Int32
    ''' <summary>
    ''' Sent as the Status column by Insert. Delete writes the Status_Id column instead and leaves
    ''' this field unchanged in memory.
    ''' </summary>
    Private _Status As Int32
#End Region

#Region "-> Property"


    Public Property PurchaseOrder_Index() As String
        Get
            Return _PurchaseOrder_Index
        End Get
        Set(ByVal Value As String)
            _PurchaseOrder_Index = Value
        End Set
    End Property

    Public Property PurchaseOrder_No() As String
        Get
            Return _PurchaseOrder_No
        End Get
        Set(ByVal Value As String)
            _PurchaseOrder_No = Value
        End Set
    End Property

    Public Property PurchaseOrder_Date() As DateTime
        Get
            Return _PurchaseOrder_Date
        End Get
        Set(ByVal Value As DateTime)
            _PurchaseOrder_Date = Value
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

    Public Property Customer_Receive_Location_Index() As String
        Get
            Return _Customer_Receive_Location_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Receive_Location_Index = Value
        End Set
    End Property

    Public Property Expected_Delivery_Date() As DateTime
        Get
            Return _Expected_Delivery_Date
        End Get
        Set(ByVal Value As DateTime)
            _Expected_Delivery_Date = Value
        End Set
    End Property

    Public Property Delivery_Date() As DateTime
        Get
            Return _Delivery_Date
        End Get
        Set(ByVal Value As DateTime)
            _Delivery_Date = Value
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

    Public Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
        Set(ByVal Value As String)
            _Supplier_Index = Value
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

    ''' <summary>
    ''' Stored exactly as given. Nothing in this class derives Discount_Amt, Total_Amt, VAT or
    ''' Net_Amt from the percentages or from Amount, so the caller must make them agree before
    ''' Insert.
    ''' </summary>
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

    Public Property Supplier_Address() As String
        Get
            Return _Supplier_Address
        End Get
        Set(ByVal Value As String)
            _Supplier_Address = Value
        End Set
    End Property

    Public Property Supplier_Tel() As String
        Get
            Return _Supplier_Tel
        End Get
        Set(ByVal Value As String)
            _Supplier_Tel = Value
        End Set
    End Property

    Public Property Supplier_Fax() As String
        Get
            Return _Supplier_Fax
        End Get
        Set(ByVal Value As String)
            _Supplier_Fax = Value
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


    Public Property add_branch() As Int32
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Int32)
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

    Public Property update_branch() As Int32
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Int32)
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


    Public Property cancel_branch() As Int32
        Get
            Return _cancel_branch
        End Get
        Set(ByVal Value As Int32)
            _cancel_branch = Value
        End Set
    End Property

    Public Property Status() As Int32
        Get
            Return _Status
        End Get
        Set(ByVal Value As Int32)
            _Status = Value
        End Set
    End Property


#End Region

    'Container for user's entry
    Dim objStatus As enuOperation_Type

#Region "-> Method "

    ''' <summary>
    ''' Dispose this instance.
    ''' </summary>
    Public Sub Dispose()
        ' After this, Clear throws because _dataTable is Nothing, and DataTable returns Nothing,
        ' until a query method assigns a new table.
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    ''' <summary>
    ''' Clears this instance.
    ''' </summary>
    Public Sub Clear()
        ' Removes rows but keeps the columns of the current table in place. A caller still holding
        ' the reference from DataTable sees it emptied.
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub

    ''' <summary>
    ''' WhereString is appended right after WHERE 1=1 and before the ORDER BY. It must therefore be
    ''' empty or start with AND, for example " AND PurchaseOrder_No LIKE 'PO%'"; it is inserted
    ''' unchanged.
    ''' </summary>
    Public Sub PO_ShowMain(ByVal WhereString As String)
        Dim sql As String = ""
        Try
            sql = "select * from VIEW_PO_View "
            sql += " WHERE 1=1 "
            SetSQLString = sql & WhereString & "  order by PurchaseOrder_No ASC "
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            ' Exit Sub inside Try still runs the Finally block, so disconnectDB also executes on
            ' the success path.
            Exit Sub
        Catch ex As Exception
            ' The caught exception goes back to the caller after Finally has closed the
            ' connection; nothing is logged or swallowed here.
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    Public Sub PO_SearchMain(ByVal WhereString As String)
        Dim sql As String = ""
        Try


            ' The view is wrapped in a derived table so WhereString can filter on the added
            ' aliases DocType_Index and DocType_No as if they were view columns. Both joins are
            ' LEFT, so a view row with no matching order or document type is kept, with those two
            ' columns NULL.
            sql = " SELECT * FROM ("
            sql += " select VPO.* "
            sql += vbTab & "   , PO.DocumentType_Index as DocType_Index"
            sql += vbTab & "   , Doc.Description as DocType_No"
            sql += " from VIEW_PO_View VPO"
            sql += "     left join tb_PurchaseOrder PO on VPO.PurchaseOrder_Index  = PO.PurchaseOrder_Index "
            sql += "     left join ms_documentType Doc on PO.DocumentType_Index  = Doc.DocumentType_Index "
            sql += " ) as PO_View "
            ' Results are fixed to Process_Id 9 before the caller's filter. WhereString must again
            ' be empty or begin with AND, because it follows this condition directly.
            sql += "  WHERE Process_Id = 9 "
            SetSQLString = sql & WhereString & " ORDER BY PurchaseOrder_No ASC "
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the process-status rows for process 9 that have Show = 1, sorted by Seq so callers can
    ''' list them in display order.
    ''' </summary>
    Public Sub getProcessStatus()
        Dim sql As String = ""
        Try
            sql = "  SELECT * " _
            & " FROM     VIEW_ProcessStatus " _
            & " WHERE Process_Id= 9  AND Show=1  " _
            & " ORDER BY Seq ASC "

            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Lists open items of one SKU with their remaining balances, narrowed further by the caller's
    ''' condition. The two overloads differ in columns and joins, not only in this extra filter.
    ''' </summary>
    Public Sub getPo_bysku(ByVal Sku_Index As String, ByVal strCondition As String)
        Dim sql As String = ""
        Try

            ' Balances are plain differences per item: Qty 10 with Received_Qty 4 gives Qty_Bal 6.
            ' Weight and volume are computed the same way, and any NULL operand makes that balance
            ' NULL.
            sql = " SELECT     Po.PurchaseOrder_No, Poi.PurchaseOrderItem_Index, Po.PurchaseOrder_Date, Poi.Qty - Poi.Received_Qty AS Qty_Bal, "
            sql += "     Poi.Weight - Poi.Received_Weight AS Weight_Bal, Poi.Volume - Poi.Received_Volume AS Volume_Bal"
            sql += "     FROM     dbo.tb_PurchaseOrder Po INNER JOIN"
            sql += "     dbo.tb_PurchaseOrderItem Poi ON Po.PurchaseOrder_Index = Poi.PurchaseOrder_Index"
            ' Only items whose Total_Qty minus Total_Received_Qty is above zero are kept.
            ' Total_Qty 12 with 5 received passes (7 > 0), while 12 with 12 received is dropped.
            ' The reported Qty_Bal uses Qty and Received_Qty, not these totals.
            sql += "     WHERE     (Poi.Sku_Index = '" & Replace(Sku_Index, "'", "''") & "') AND Poi.Total_Qty - Poi.Total_Received_Qty > 0 "
            ' strCondition follows a literal "and", so it must be one complete boolean expression
            ' without a leading AND. An empty value leaves the statement ending in "and", which
            ' the server cannot parse.
            sql += "     and " & strCondition
            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Same SKU filter without a caller condition. It also returns PurchaseOrder_Index, Qty,
    ''' Total_Qty and the product's Thai name, and does not take part in Insert or Delete.
    ''' </summary>
    Public Sub getPo_bysku(ByVal Sku_Index As String)
        Dim sql As String = ""
        Try


            sql = "SELECT     Po.PurchaseOrder_No, Poi.PurchaseOrder_Index, Poi.PurchaseOrderItem_Index, Po.PurchaseOrder_Date, Poi.Qty - Poi.Received_Qty AS Qty_Bal, "
            sql += "       Poi.Weight - Poi.Received_Weight AS Weight_Bal, Poi.Volume - Poi.Received_Volume AS Volume_Bal, Poi.Qty, Poi.Total_Qty, "
            sql += "  dbo.ms_Product.Product_Name_th "
            sql += " FROM         dbo.tb_PurchaseOrder Po INNER JOIN"
            sql += "        dbo.tb_PurchaseOrderItem Poi ON Po.PurchaseOrder_Index = Poi.PurchaseOrder_Index INNER JOIN"
            ' The INNER JOIN to ms_SKU drops items whose Sku_Index has no SKU row. The LEFT JOIN
            ' to ms_Product keeps the item and leaves Product_Name_th NULL when the SKU has no
            ' product.
            sql += "  dbo.ms_SKU ON Poi.Sku_Index = dbo.ms_SKU.Sku_Index LEFT OUTER JOIN "
            sql += "    dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index "
            sql += "     WHERE     (Poi.Sku_Index = '" & Replace(Sku_Index, "'", "''") & "') AND Poi.Total_Qty - Poi.Total_Received_Qty > 0 "
            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the balances of one order item by its key, plus the parent PurchaseOrder_Index and
    ''' qty. No match gives an empty table, so callers must check the row count before reading row
    ''' 0.
    ''' </summary>
    Public Sub getPo_byPoi_Index(ByVal Poi_Index As String)
        Dim sql As String = ""
        Try
            sql = " SELECT    Qty - Received_Qty AS Qty_Bal,Weight - Received_Weight AS Weight_Bal,Volume - Received_Volume AS Volume_Bal,PurchaseOrder_Index,qty"
            sql += "     FROM    tb_PurchaseOrderItem"
            sql += "     where PurchaseOrderItem_index ='" & Replace(Poi_Index, "'", "''") & "'"
            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' The argument is matched against PurchaseOrder_index, the header key, not an item key. Only
    ''' the status column comes back, at most one row per matching header.
    ''' </summary>
    Public Sub getPo_Status(ByVal Poi_Index As String)
        Dim sql As String = ""
        Try
            sql = " SELECT status"
            sql += "     FROM    tb_PurchaseOrder"
            sql += "     where PurchaseOrder_index ='" & Replace(Poi_Index, "'", "''") & "'"
            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row built from the current field values; the key and PurchaseOrder_No are taken as
    ''' already set and are not generated here.
    ''' </summary>
    Public Sub Insert()
        Dim sql As String = " "
        Try
            sql = " INSERT INTO tb_PurchaseOrder" _
                & "(PurchaseOrder_Index,PurchaseOrder_No,PurchaseOrder_Date,Carrier_Index,Customer_Receive_Location_Index,Expected_Delivery_Date,Delivery_Date,Customer_Index,Supplier_Index,Department_Index,DocumentType_Index,Remark,Credit_Term,Currency_Index,Exchange_Rate,PaymentMethod_Index,Payment_Ref,FullPaid_Date,Amount,Discount_Percent,Discount_Amt,Deposit_Amt,Total_Amt,VAT_Percent,VAT,Net_Amt,Supplier_Address,Supplier_Tel,Supplier_Fax,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,cancel_by,cancel_date,cancel_branch,Status) " _
                & "      VALUES(@PurchaseOrder_Index,@PurchaseOrder_No,@PurchaseOrder_Date,@Carrier_Index,@Customer_Receive_Location_Index,@Expected_Delivery_Date,@Delivery_Date,@Customer_Index,@Supplier_Index,@Department_Index,@DocumentType_Index,@Remark,@Credit_Term,@Currency_Index,@Exchange_Rate,@PaymentMethod_Index,@Payment_Ref,@FullPaid_Date,@Amount,@Discount_Percent,@Discount_Amt,@Deposit_Amt,@Total_Amt,@VAT_Percent,@VAT,@Net_Amt,@Supplier_Address,@Supplier_Tel,@Supplier_Fax,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@cancel_by,@cancel_date,@cancel_branch,@Status)"

            ' Parameters are cleared first so values from an earlier command on the shared
            ' SQLServerCommand are not sent twice. Each column in the INSERT list needs a
            ' same-named @ parameter added below, so a new column means editing the column list,
            ' VALUES and this block together.
            With SQLServerCommand
                'Prepare command for executing

                .Parameters.Clear()

                ' Sizes follow the declared lengths: index keys as VarChar 13, text fields as
                ' NVarChar. A string longer than the size given is cut to that length when the
                ' parameter is sent.
                .Parameters.Add("@PurchaseOrder_Index", SqlDbType.VarChar, 13).Value = CStr(_PurchaseOrder_Index)
                .Parameters.Add("@PurchaseOrder_No", SqlDbType.VarChar, 50).Value = CStr(_PurchaseOrder_No)
                .Parameters.Add("@PurchaseOrder_Date", SqlDbType.DateTime).Value = CDate(_PurchaseOrder_Date)
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = CStr(_Carrier_Index)
                .Parameters.Add("@Customer_Receive_Location_Index", SqlDbType.VarChar, 13).Value = CStr(_Customer_Receive_Location_Index)
                .Parameters.Add("@Expected_Delivery_Date", SqlDbType.DateTime).Value = CDate(_Expected_Delivery_Date)
                .Parameters.Add("@Delivery_Date", SqlDbType.DateTime).Value = CDate(_Delivery_Date)
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = CStr(_Customer_Index)
                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = CStr(_Supplier_Index)
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = CStr(_Department_Index)
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = CStr(_DocumentType_Index)
                ' NVarChar keeps non-Latin text such as Thai, whereas values sent through the
                ' VarChar parameters are limited to the server's code page.
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 255).Value = CStr(_Remark)
                .Parameters.Add("@Credit_Term", SqlDbType.NVarChar, 10).Value = CStr(_Credit_Term)
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = CStr(_Currency_Index)
                .Parameters.Add("@Exchange_Rate", SqlDbType.Float).Value = CDbl(_Exchange_Rate)
                .Parameters.Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = CStr(_PaymentMethod_Index)
                .Parameters.Add("@Payment_Ref", SqlDbType.NVarChar, 50).Value = CStr(_Payment_Ref)
                .Parameters.Add("@FullPaid_Date", SqlDbType.DateTime).Value = CDate(_FullPaid_Date)
                .Parameters.Add("@Amount", SqlDbType.Float).Value = CDbl(_Amount)
                .Parameters.Add("@Discount_Percent", SqlDbType.Int).Value = CInt(_Discount_Percent)
                .Parameters.Add("@Discount_Amt", SqlDbType.Float).Value = CDbl(_Discount_Amt)
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float).Value = CDbl(_Deposit_Amt)
                .Parameters.Add("@Total_Amt", SqlDbType.Float).Value = CDbl(_Total_Amt)
                .Parameters.Add("@VAT_Percent", SqlDbType.Int).Value = CInt(_VAT_Percent)
                .Parameters.Add("@VAT", SqlDbType.Float).Value = CDbl(_VAT)
                .Parameters.Add("@Net_Amt", SqlDbType.Float).Value = CDbl(_Net_Amt)
                .Parameters.Add("@Supplier_Address", SqlDbType.NVarChar, 1000).Value = CStr(_Supplier_Address)
                .Parameters.Add("@Supplier_Tel", SqlDbType.NVarChar, 100).Value = CStr(_Supplier_Tel)
                .Parameters.Add("@Supplier_Fax", SqlDbType.NVarChar, 100).Value = CStr(_Supplier_Fax)

                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = CStr(_Str1)
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = CStr(_Str2)
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = CStr(_Str3)
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = CStr(_Str4)
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = CStr(_Str5)
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = CStr(_Str6)
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = CStr(_Str7)
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = CStr(_Str8)
                ' Str9 and Str10 allow 2000 characters, while Str1 to Str8 allow 100, so long free
                ' text belongs in the last two.
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 2000).Value = CStr(_Str9)
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 2000).Value = CStr(_Str10)
                .Parameters.Add("@Flo1", SqlDbType.Float).Value = CDbl(_Flo1)
                .Parameters.Add("@Flo2", SqlDbType.Float).Value = CDbl(_Flo2)
                .Parameters.Add("@Flo3", SqlDbType.Float).Value = CDbl(_Flo3)
                .Parameters.Add("@Flo4", SqlDbType.Float).Value = CDbl(_Flo4)
                .Parameters.Add("@Flo5", SqlDbType.Float).Value = CDbl(_Flo5)



                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = CStr(_add_by)
                ' SmallDateTime holds only minutes, so a time of 10:15:40 is stored rounded to
                ' 10:16, and it accepts a narrower date range than DateTime.
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime).Value = CDate(_add_date)
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = CInt(_add_branch)
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = CStr(_update_by)
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime).Value = CDate(_update_date)
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = CInt(_update_branch)
                .Parameters.Add("@cancel_by", SqlDbType.VarChar, 50).Value = CStr(_cancel_by)
                .Parameters.Add("@cancel_date", SqlDbType.SmallDateTime).Value = CDate(_cancel_date)
                .Parameters.Add("@cancel_branch", SqlDbType.Int).Value = CInt(_cancel_branch)

                .Parameters.Add("@Status", SqlDbType.Int).Value = CInt(_Status)


            End With
            ' Insert and Delete set the statement, the text command type and the command execution
            ' mode before connecting. The read methods in this class leave these settings as they
            ' are.
            SetSQLString = sql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_COMMAND

            connectDB()
            ' Runs as a command rather than a data adapter, so no rows are loaded. A failure such
            ' as a duplicate key surfaces as the exception rethrown below.
            EXEC_Command()
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            ' Whether the insert succeeds or fails, DataTable is left as a new empty table and the
            ' connection is closed.
            _dataTable = New DataTable
            disconnectDB()
        End Try


    End Sub

    ''' <summary>
    ''' Keeps the row and sets its Status_Id to -1, matched on the current PurchaseOrder_Index, so
    ''' that property must be set before calling. It affects every row sharing that key and none if
    ''' the key is absent.
    ''' </summary>
    Public Sub Delete()
        Dim sql As String = ""
        Try
            ' Quotes in the key are doubled the same way as in the queries, so a key A'1 is sent
            ' as 'A''1'.
            sql = " UPDATE tb_PurchaseOrder" &
                " SET Status_Id=-1" &
                " WHERE PurchaseOrder_Index='" & Replace(_PurchaseOrder_Index, "'", "''") & "'"

            SetSQLString = sql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_COMMAND
            connectDB()
            EXEC_Command()
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            ' As with Insert, any earlier query result is discarded and the connection is closed
            ' even if the update throws.
            _dataTable = New DataTable
            disconnectDB()
        End Try
    End Sub


#End Region

End Class
