' Reads and updates order records through the inherited SQL Server helper, and carries one order's
' header fields as settable properties. Every query method follows the same sequence on the shared
' base state: assign SetSQLString, call connectDB, run EXEC_DataAdapter, copy GetDataTable into
' _dataTable, then call disconnectDB in Finally so the connection is released even when the query
' throws. The Sub queries return nothing, so callers read the rows afterwards through DataTable,
' and each call replaces the previous result. Update_Comment is the only write here; it binds
' named parameters on SQLServerCommand before executing the statement as a text command.
Imports System.Data.SqlClient

Imports WMS_SM_Formula.W_Module
Imports WMS_SM_Formula.DBType_SQLServer
Namespace Global.WMS_STD_INB_Receive_Datalayer


Public Class tb_Order
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Holds the rows of the most recent call. Each query method replaces this reference, Dispose
    ''' sets it to Nothing, and Update_Comment leaves it as a fresh empty table.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Exposed through ScalarOutput, but in this class it is only reset: Dispose sets it to Nothing
    ''' and Clear sets it to an empty string.
    ''' </summary>
    Private _scalarOutput As String
#Region "Property"
    ''' <summary>
    ''' Read this right after the query whose rows you need, because the next call on the same
    ''' instance overwrites the table it returns.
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

    ''' <summary>
    ''' Order_Index and Comment are the only header fields the methods below touch: Update_Comment
    ''' overwrites both from its arguments. The query methods take their inputs as arguments, so the
    ''' other properties simply hold values for callers.
    ''' </summary>
    Private _order_Index As String = ""
    Public Property Order_Index() As String
        Get
            Return _order_Index
        End Get
        Set(ByVal Value As String)
            _order_Index = Value
        End Set
    End Property

    Private _Consignee_Index As String = ""
    Public Property Consignee_Index() As String
        Get
            Return _Consignee_Index
        End Get
        Set(ByVal Value As String)
            _Consignee_Index = Value
        End Set
    End Property

    Private _order_No As String = ""
    Public Property Order_No() As String
        Get
            Return _order_No
        End Get
        Set(ByVal Value As String)
            _order_No = Value
        End Set
    End Property

    ''' <summary>
    ''' Has no initializer, so an unset Order_Date is Date.MinValue (1 January 0001). Departure_Date
    ''' and Arrival_Date instead start at the moment the object was constructed.
    ''' </summary>
    Private _order_Date As Date
    Public Property Order_Date() As Date
        Get
            Return _order_Date
        End Get
        Set(ByVal Value As Date)
            _order_Date = Value
        End Set
    End Property

    Private _order_Time As String = ""
    Public Property Order_Time() As String
        Get
            Return _order_Time
        End Get
        Set(ByVal Value As String)
            _order_Time = Value
        End Set
    End Property

    Private _Departure_Date As Date = Now
    Public Property Departure_Date() As Date
        Get
            Return _Departure_Date
        End Get
        Set(ByVal Value As Date)
            _Departure_Date = Value
        End Set
    End Property

    Private _Arrival_Date As Date = Now
    Public Property Arrival_Date() As Date
        Get
            Return _Arrival_Date
        End Get
        Set(ByVal Value As Date)
            _Arrival_Date = Value
        End Set
    End Property

    Private _ref_No1 As String = ""
    Public Property Ref_No1() As String
        Get
            Return _ref_No1
        End Get
        Set(ByVal Value As String)
            _ref_No1 = Value
        End Set
    End Property

    Private _ref_No2 As String = ""
    Public Property Ref_No2() As String
        Get
            Return _ref_No2
        End Get
        Set(ByVal Value As String)
            _ref_No2 = Value
        End Set
    End Property

    Private _ref_No3 As String = ""
    Public Property Ref_No3() As String
        Get
            Return _ref_No3
        End Get
        Set(ByVal Value As String)
            _ref_No3 = Value
        End Set
    End Property

    Private _ref_No4 As String = ""
    Public Property Ref_No4() As String
        Get
            Return _ref_No4
        End Get
        Set(ByVal Value As String)
            _ref_No4 = Value
        End Set
    End Property

    Private _ref_No5 As String = ""
    Public Property Ref_No5() As String
        Get
            Return _ref_No5
        End Get
        Set(ByVal Value As String)
            _ref_No5 = Value
        End Set
    End Property

    Private _lot_No As String = ""
    Public Property Lot_No() As String
        Get
            Return _lot_No
        End Get
        Set(ByVal Value As String)
            _lot_No = Value
        End Set
    End Property

    Private _customer_Index As String = ""
    Public Property Customer_Index() As String
        Get
            Return _customer_Index
        End Get
        Set(ByVal Value As String)
            _customer_Index = Value
        End Set
    End Property

    Private _supplier_Index As String = ""
    Public Property Supplier_Index() As String
        Get
            Return _supplier_Index
        End Get
        Set(ByVal Value As String)
            _supplier_Index = Value
        End Set
    End Property

    Private _department_Index As String = ""
    Public Property Department_Index() As String
        Get
            Return _department_Index
        End Get
        Set(ByVal Value As String)
            _department_Index = Value
        End Set
    End Property

    Private _documentType_Index As String = ""
    Public Property DocumentType_Index() As String
        Get
            Return _documentType_Index
        End Get
        Set(ByVal Value As String)
            _documentType_Index = Value
        End Set
    End Property

    Private _status As Integer
    Public Property Status() As Integer
        Get
            Return _status
        End Get
        Set(ByVal Value As Integer)
            _status = Value
        End Set
    End Property

    ''' <summary>
    ''' No initializer, so Comment stays Nothing until a caller sets it or Update_Comment assigns
    ''' it.
    ''' </summary>
    Private _comment As String
    Public Property Comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal Value As String)
            _comment = Value
        End Set
    End Property

    Private _str1 As String = ""
    Public Property Str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property

    Private _str2 As String = ""
    Public Property Str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property

    Private _str3 As String = ""
    Public Property Str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property

    Private _str4 As String = ""
    Public Property Str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property

    Private _str5 As String = ""
    Public Property Str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property

    Private _str6 As String = ""
    Public Property Str6() As String
        Get
            Return _str6
        End Get
        Set(ByVal Value As String)
            _str6 = Value
        End Set
    End Property

    Private _str7 As String = ""
    Public Property Str7() As String
        Get
            Return _str7
        End Get
        Set(ByVal Value As String)
            _str7 = Value
        End Set
    End Property

    Private _str8 As String = ""
    Public Property Str8() As String
        Get
            Return _str8
        End Get
        Set(ByVal Value As String)
            _str8 = Value
        End Set
    End Property

    Private _str9 As String = ""
    Public Property Str9() As String
        Get
            Return _str9
        End Get
        Set(ByVal Value As String)
            _str9 = Value
        End Set
    End Property

    Private _str10 As String = ""
    Public Property Str10() As String
        Get
            Return _str10
        End Get
        Set(ByVal Value As String)
            _str10 = Value
        End Set
    End Property

    Private _flo1 As Double = 0
    Public Property Flo1() As Double
        Get
            Return _flo1
        End Get
        Set(ByVal Value As Double)
            _flo1 = Value
        End Set
    End Property

    Private _flo2 As Double = 0
    Public Property Flo2() As Double
        Get
            Return _flo2
        End Get
        Set(ByVal Value As Double)
            _flo2 = Value
        End Set
    End Property

    Private _flo3 As Double = 0
    Public Property Flo3() As Double
        Get
            Return _flo3
        End Get
        Set(ByVal Value As Double)
            _flo3 = Value
        End Set
    End Property

    Private _flo4 As Double = 0
    Public Property Flo4() As Double
        Get
            Return _flo4
        End Get
        Set(ByVal Value As Double)
            _flo4 = Value
        End Set
    End Property

    Private _flo5 As Double = 0
    Public Property Flo5() As Double
        Get
            Return _flo5
        End Get
        Set(ByVal Value As Double)
            _flo5 = Value
        End Set
    End Property

    Private _add_by As String
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    ''' <summary>
    ''' Add_date and Update_date default to Now at construction, not at write time. Update_Comment
    ''' does not use Update_date; the server stamps update_date with getdate().
    ''' </summary>
    Private _add_date As Date = Now
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property

    Private _add_branch As Integer
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Private _update_by As String
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Private _update_date As Date = Now
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property

    Private _update_branch As Integer
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Private _cancel_by As String
    Public Property Cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(ByVal Value As String)
            _cancel_by = Value
        End Set
    End Property

    ''' <summary>
    ''' Held as a String rather than a Date, and starts as Nothing.
    ''' </summary>
    Private _cancel_date As String
    Public Property Cancel_date() As String
        Get
            Return _cancel_date
        End Get
        Set(ByVal Value As String)
            _cancel_date = Value
        End Set
    End Property

    Private _cancel_branch As Integer
    Public Property Cancel_branch() As Integer
        Get
            Return _cancel_branch
        End Get
        Set(ByVal Value As Integer)
            _cancel_branch = Value
        End Set
    End Property

    Private _ASN_No As String = ""
    Public Property ASN_No() As String
        Get
            Return _ASN_No
        End Get
        Set(ByVal Value As String)
            _ASN_No = Value
        End Set
    End Property


    Private _Invoice_No As String = ""
    Public Property Invoice_No() As String
        Get
            Return _Invoice_No
        End Get
        Set(ByVal Value As String)
            _Invoice_No = Value
        End Set
    End Property


    Private _PO_No As String = ""
    Public Property PO_No() As String
        Get
            Return _PO_No
        End Get
        Set(ByVal Value As String)
            _PO_No = Value
        End Set
    End Property

    Private _Checker_Name As String = ""
    Public Property Checker_Name() As String
        Get
            Return _Checker_Name
        End Get
        Set(ByVal Value As String)
            _Checker_Name = Value
        End Set
    End Property

    Private _ApprovedBy_Name As String = ""
    Public Property ApprovedBy_Name() As String
        Get
            Return _ApprovedBy_Name
        End Get
        Set(ByVal Value As String)
            _ApprovedBy_Name = Value
        End Set
    End Property

    Private _HandlingType_Index As String = ""
    Public Property HandlingType_Index() As String
        Get
            Return _HandlingType_Index
        End Get
        Set(ByVal Value As String)
            _HandlingType_Index = Value
        End Set
    End Property

    Private _Vassel_Name As String = ""
    Public Property Vassel_Name() As String
        Get
            Return _Vassel_Name
        End Get
        Set(ByVal Value As String)
            _Vassel_Name = Value
        End Set
    End Property

    Private _Flight_No As String = ""
    Public Property Flight_No() As String
        Get
            Return _Flight_No
        End Get
        Set(ByVal Value As String)
            _Flight_No = Value
        End Set
    End Property

    Private _Vehicle_No As String = ""
    Public Property Vehicle_No() As String
        Get
            Return _Vehicle_No
        End Get
        Set(ByVal Value As String)
            _Vehicle_No = Value
        End Set
    End Property

    Private _Transport_by As String = ""
    Public Property Transport_by() As String
        Get
            Return _Transport_by
        End Get
        Set(ByVal Value As String)
            _Transport_by = Value
        End Set
    End Property

    Private _Origin_Port_Id As String = ""
    Public Property Origin_Port_Id() As String
        Get
            Return _Origin_Port_Id
        End Get
        Set(ByVal Value As String)
            _Origin_Port_Id = Value
        End Set
    End Property

    Private _Origin_Country_Id As String = ""
    Public Property Origin_Country_Id() As String
        Get
            Return _Origin_Country_Id
        End Get
        Set(ByVal Value As String)
            _Origin_Country_Id = Value
        End Set
    End Property

    Private _Destination_Port_Id As String = ""
    Public Property Destination_Port_Id() As String
        Get
            Return _Destination_Port_Id
        End Get
        Set(ByVal Value As String)
            _Destination_Port_Id = Value
        End Set
    End Property

    Private _Destination_Country_Id As String = ""
    Public Property Destination_Country_Id() As String
        Get
            Return _Destination_Country_Id
        End Get
        Set(ByVal Value As String)
            _Destination_Country_Id = Value
        End Set
    End Property

    Private _Terminal_Id As String = ""
    Public Property Terminal_Id() As String
        Get
            Return _Terminal_Id
        End Get
        Set(ByVal Value As String)
            _Terminal_Id = Value
        End Set
    End Property

    Private _Receive_Type As Integer = 0
    Public Property Receive_Type() As Integer
        Get
            Return _Receive_Type
        End Get
        Set(ByVal Value As Integer)
            _Receive_Type = Value
        End Set
    End Property

#End Region

#Region "Method"
    ''' <summary>
    ''' Drops the result table and the scalar text. Until a query method assigns a new table,
    ''' calling Clear would throw a NullReferenceException on _dataTable, so Clear belongs before
    ''' Dispose and not after it.
    ''' </summary>
    Public Overloads Sub Dispose()

        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    ''' <summary>
    ''' Empties the current result table in place rather than replacing it, so a caller still
    ''' holding the reference returned by DataTable also sees it emptied.
    ''' </summary>
    Public Overloads Sub Clear()

        _dataTable.Clear()
        _scalarOutput = ""
    End Sub

    ''' <summary>
    ''' Builds a free-form SELECT on tb_Order. strColumn becomes the select list, and strWhere is
    ''' appended right after the FROM clause, so it must carry its own WHERE keyword or be empty to
    ''' get every row. For example, strColumn "Order_Index, Order_No" with strWhere "WHERE Status =
    ''' 1" gives " SELECT Order_Index, Order_No   FROM tb_Order WHERE Status = 1". The rows land in
    ''' DataTable.
    ''' </summary>
    Public Sub Defalt_Search(ByVal strWhere As String, ByVal strColumn As String)

        Dim strSQL As String = ""

        Try

            strSQL = " SELECT " & strColumn & " "
            strSQL = strSQL & " FROM tb_Order "

            ' Both arguments go into the SQL text as given, without quoting, so any literal values
            ' the caller embeds must already be escaped.
            SetSQLString = strSQL & strWhere
            connectDB()

            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw ex

        Finally
            ' Runs on success and on failure alike, so the connection opened by connectDB is
            ' released before control returns or before the exception propagates.
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Sets the Comment of the single tb_Order row identified by psrtOrder_index, and stamps
    ''' update_by and update_branch from WV_UserName and WV_Branch_ID. It has no declared return
    ''' type, so it returns the order index as an Object, and only after EXEC_Command completes. Any
    ''' database error is rethrown.
    ''' </summary>
    Public Function Update_Comment(ByVal psrtOrder_index As String, ByVal psrtComment As String)
        ' The arguments are copied into the instance fields first, so Order_Index and Comment keep
        ' these values after the call even if the update fails.
        _order_Index = psrtOrder_index
        _comment = psrtComment

        Dim strSQL As String = " "
        Try
            ' update_date comes from the server's getdate() rather than from a parameter, so the
            ' timestamp follows the database clock, not the Update_date property.
            strSQL = " UPDATE tb_Order" & _
                    " SET Comment=@Comment" & _
                    " ,     update_by=@update_by" & _
                    ",     update_date=(getdate())" & _
                    ",     update_branch=@update_branch" & _
                    "   WHERE " & _
                    " Order_index = @Order_index"

            With SQLServerCommand
                ' Removes parameters left on the shared command by earlier calls, so only the four
                ' added below are bound to this statement.
                .Parameters.Clear()
                .Parameters.Add("@Order_index", SqlDbType.VarChar, 50).Value = _order_Index
                ' Bound as VarChar with size 50, so comment text longer than 50 characters is cut
                ' to that length when sent.
                .Parameters.Add("@Comment", SqlDbType.VarChar, 50).Value = _comment
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text

            SetEXEC_TYPE = EXEC.Command
            connectDB()

            EXEC_Command()

            Return _order_Index

        Catch ex As Exception
            Throw ex
        Finally
            ' Replaces the result table with an empty one, so DataTable holds no rows after this
            ' method, whether the update succeeded or not.
            _dataTable = New DataTable
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns every config_Order row with IsUse = 0 and also stores it in DataTable. The returned
    ''' object and the property are the same table until the next query.
    ''' </summary>
    Public Function getFieldConfig() As DataTable

        Dim strSQL As String = ""

        Try
            strSQL = " SELECT *    FROM   config_Order  WHERE IsUse=0 "

            SetSQLString = strSQL

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            Return _dataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns the config_Order rows where IsUse = 1 and IsRequired = 1, and also stores them in
    ''' DataTable. A row must meet both conditions to appear.
    ''' </summary>
    Public Function getFieldConfig_Validate() As DataTable

        Dim strSQL As String = ""

        Try
            strSQL = " SELECT *    FROM   config_Order  WHERE IsUse=1 AND IsRequired = 1 "

            SetSQLString = strSQL

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            Return _dataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Looks up SKU, package and descriptive master data for one package barcode, leaving the rows
    ''' in DataTable. ms_SKU is inner-joined to ms_SKURatio on Sku_Index, then to ms_Package on the
    ''' ratio's Package_Index. A SKU therefore appears once for each package it has a ratio row for,
    ''' and not at all if it has none. Location, product type, brand and model are left joins and
    ''' come back as NULL when missing. SKUs with status_id -1 are excluded.
    ''' </summary>
    Public Sub getSKU_Detail_ByCode_Package(ByVal pstrBarCodePackage As String)
        Dim strSQL As String = ""

        Try

            strSQL = "SELECT     dbo.ms_SKU.Sku_Index, dbo.ms_SKU.Package_Index, dbo.ms_SKU.Sku_Id, dbo.ms_SKU.Str1, dbo.ms_Package.Description AS Package, "
            strSQL = strSQL & "     dbo.ms_Package.Description AS Sku_PackageDescription, dbo.ms_Model.Description AS Model, dbo.ms_Brand.Description AS Brand, "
            strSQL = strSQL & "       dbo.ms_SKU.Str10 AS Group_Sku, dbo.ms_ProductType.Description AS ProductType, dbo.ms_ProductType.ProductType_Id, dbo.ms_SKU.status_id, "
            strSQL = strSQL & "       dbo.ms_SKU.Price1, dbo.ms_SKU.Unit_Width AS _W, dbo.ms_SKU.Unit_Length AS _L, dbo.ms_SKU.Unit_Height AS _H, dbo.ms_SKU.Unit_Volume, "
            strSQL = strSQL & "       dbo.ms_SKU.UnitWeight_Index AS UnitWeight, dbo.ms_SKU.Barcode1, dbo.ms_SKU.Barcode2, dbo.ms_SKU.RFIDCode, dbo.ms_SKU.Str1 AS Product_Name_th, "
            strSQL = strSQL & "       dbo.ms_SKU.Str2 AS Product_Name_eng, dbo.ms_Location.Location_Index, dbo.ms_Location.Location_Alias, dbo.ms_SKU.Item_Package_index, "
            strSQL = strSQL & "      dbo.ms_SKU.Customer_Index, dbo.ms_SKU.Str4, dbo.ms_SKU.Str5, dbo.ms_Package.Barcode, dbo.ms_SKU.Qty_Per_Pallet, dbo.ms_SKU.Price2, "
            ' ms_DimensionType is attached by the outer RIGHT JOIN, so packages without a
            ' dimension type are kept. For those packages, these ISNULL calls give a ratio of 1
            ' and an empty DimensionType_Id.
            strSQL = strSQL & "      ISNULL(dbo.ms_DimensionType.Ratio, 1) AS DimensionRatio, ISNULL(dbo.ms_DimensionType.DimensionType_Id, N'') AS DimensionType_Id, "
            ' These Unit_Height, Unit_Width and Unit_Length columns come from the package
            ' dimensions. The _W, _L and _H columns above carry the SKU's own unit measurements,
            ' so the two sets can differ on the same row.
            strSQL = strSQL & "       dbo.ms_Package.Dimension_Hi AS Unit_Height, dbo.ms_Package.Dimension_Wd AS Unit_Width, dbo.ms_Package.Dimension_Len AS Unit_Length"
            strSQL = strSQL & "       ,dbo.ms_SKURatio.Ratio AS Ratio"
            strSQL = strSQL & " FROM         dbo.ms_DimensionType RIGHT OUTER JOIN"
            strSQL = strSQL & "   dbo.ms_Package INNER JOIN"
            strSQL = strSQL & "    dbo.ms_SKU INNER JOIN"
            strSQL = strSQL & "    dbo.ms_SKURatio ON dbo.ms_SKU.Sku_Index = dbo.ms_SKURatio.Sku_Index ON "
            strSQL = strSQL & "     dbo.ms_Package.Package_Index = dbo.ms_SKURatio.Package_Index LEFT OUTER JOIN"
            strSQL = strSQL & "     dbo.ms_Location ON dbo.ms_SKU.Location_Index = dbo.ms_Location.Location_Index LEFT OUTER JOIN"
            strSQL = strSQL & "     dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index LEFT OUTER JOIN"
            strSQL = strSQL & "     dbo.ms_ProductType ON dbo.ms_Product.ProductType_Index = dbo.ms_ProductType.ProductType_Index LEFT OUTER JOIN"
            strSQL = strSQL & "     dbo.ms_Brand ON dbo.ms_SKU.Brand_Index = dbo.ms_Brand.Brand_Index LEFT OUTER JOIN"
            strSQL = strSQL & "      dbo.ms_Model ON dbo.ms_SKU.Model_Index = dbo.ms_Model.Model_Index ON "
            strSQL = strSQL & " dbo.ms_DimensionType.DimensionType_Index = dbo.ms_Package.DimensionType_Index"
            strSQL = strSQL & " WHERE  dbo.ms_SKU.status_id  not in (-1) "
            ' Single quotes in the barcode are doubled so they stay inside the literal: a barcode
            ' of AB'1 becomes Barcode='AB''1'.
            strSQL = strSQL & " AND Barcode='" & Replace(pstrBarCodePackage, "'", "''") & "'"

            SetSQLString = strSQL
            connectDB()

            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw ex

        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Fetches every column of VIEW_Order for an exact order_No match into DataTable. An order
    ''' number with no match leaves an empty table rather than raising an error.
    ''' </summary>
    Public Sub getOrder(ByVal order_No As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            strSQL = "   select * "
            strSQL = strSQL & "  from  VIEW_Order "
            strSQL = strSQL & "  where order_No = '" & Replace(order_No, "'", "''") & "'"

            SetSQLString = strSQL

            connectDB()

            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw ex

        Finally
            disconnectDB()
        End Try

    End Sub


    ''' <summary>
    ''' Lists VIEW_Order_PopUp rows whose status is not -1, narrowed by WhereString. The base query
    ''' already contains WHERE, so WhereString must start with AND or be empty. For example, " AND
    ''' Order_No LIKE 'R%'" gives "... where  status &lt;&gt; -1  AND Order_No LIKE 'R%'".
    ''' </summary>
    Public Sub getPopup_Search(ByVal WhereString As String)

        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try

            strSQL = " select * from VIEW_Order_PopUp where  status <> -1 "

            SetSQLString = strSQL & WhereString

            connectDB()

            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw ex

        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Fetches the VIEW_Order_PopUp rows for an exact Order_No, with quotes doubled as in getOrder.
    ''' Unlike getPopup_Search it has no status filter, so rows with status -1 are returned too.
    ''' </summary>
    Public Sub getPopup_Order(ByVal Order_No As String)

        Dim strSQL As String = ""

        Try
            strSQL = " select * from VIEW_Order_PopUp" & "  where   Order_No ='" & Replace(Order_No, "'", "''") & "' "

            SetSQLString = strSQL

            connectDB()

            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception

            Throw ex

        Finally
            disconnectDB()
        End Try

    End Sub

#End Region

End Class
End Namespace
