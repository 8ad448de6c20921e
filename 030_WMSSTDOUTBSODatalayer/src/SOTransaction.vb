' Reads, saves, confirms, cancels and deletes sales orders held in tb_SalesOrder and
' tb_SalesOrderItem, and runs lookups against several reporting views. All work goes through the
' command, connection, adapter and Set/Get members inherited from DBType_SQLServer. Each query
' method builds an SQL string, hands it to SetSQLString, opens the connection, copies the result
' into the shared DataTable field and closes the connection, so a caller reads DataTable only
' after the call returns. Writes go through SaveData, which picks InsertData or UpdateData from
' the operation type fixed in the constructor. Those two, Confirm_SO and Cancel_SO run their
' statements inside one SqlTransaction attached to the shared command.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Every statement in this class runs on the single inherited SQLServerCommand. One instance
''' therefore carries one statement at a time, and the SQL text, command type and parameters left by
''' one call are replaced by the next.
''' </summary>
Public Class SOTransaction
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region " Field Properties "
    '---- Operation Type 
    Public Enum enuOperation_Type
        ''' <summary>
        ''' SaveData acts only on ADDNEW and UPDATE. Every other value, including DELETE and CANCEL,
        ''' makes it return an empty string without touching the database.
        ''' </summary>
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        [NULL] = 4
        CANCEL = 5
        ''' <summary>
        ''' View, ReadSKU and Withdraw are aliases with the value 3. They compare equal to SEARCH,
        ''' so SaveData treats an instance built with any of them exactly like SEARCH.
        ''' </summary>
        View = SEARCH
        ReadSKU = SEARCH
        Withdraw = SEARCH
    End Enum

    ''' <summary>
    ''' Assigned only by the constructors and read by SaveData to choose between insert and update.
    ''' Nothing in the class changes it after construction.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Result of the most recent query method. Each call replaces the table instead of adding rows
    ''' to it, so the rows of an earlier query are gone after the next one.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Raw text of the last single-value result. It is written by fnTMS_GETKPIDUE_DATE and by
    ''' IsExist_SalesOrderItem, and each of them converts it in its own way.
    ''' </summary>
    Private _scalarOutput As String
    ''' <summary>
    ''' Header that InsertData and UpdateData write from. InsertData may store a generated
    ''' SalesOrder_No back into it, and Confirm_SO reads its SalesOrder_No for the audit log.
    ''' </summary>
    Private _objSaleOrder As New tb_SalesOrder
    ''' <summary>
    ''' Reused as the loop variable in InsertData and UpdateData, so after a save it points to the
    ''' last item of the collection.
    ''' </summary>
    Private _objSaleOrderItem As New tb_SalesOrderItem
    ''' <summary>
    ''' Items written by InsertData and UpdateData, in list order. With an empty list only the
    ''' header is written.
    ''' </summary>
    Private _objSaleOrderItemCollection As New List(Of tb_SalesOrderItem)
    ''' <summary>
    ''' Set by SaveData from the insert or update result. It is the new index after an insert, the
    ''' unchanged index after an update, or empty when UpdateData failed.
    ''' </summary>
    Private _newSaleOrder_Index As String

#End Region

#Region " Property Gets/Sets "

    ''' <summary>
    ''' Holds whatever the last query method loaded. Read it right after the call, because the next
    ''' query replaces it.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Exposes the text of the last single-value query. IsExist_SalesOrderItem also writes it, so
    ''' after an UpdateData with items it holds the last existence count, not a KPI value.
    ''' </summary>
    Public ReadOnly Property [ScalarOutput]() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''' <summary>
    ''' Input header for SaveData. Confirm_SO also reads its SalesOrder_No when writing the audit
    ''' log.
    ''' </summary>
    Public Property objSaleOrder() As tb_SalesOrder
        Get
            Return _objSaleOrder
        End Get
        Set(ByVal value As tb_SalesOrder)
            _objSaleOrder = value
        End Set
    End Property

    ''' <summary>
    ''' Mostly an output. The save loops overwrite it with each item in turn.
    ''' </summary>
    Public Property objSaleOrderItem() As tb_SalesOrderItem
        Get
            Return _objSaleOrderItem
        End Get
        Set(ByVal value As tb_SalesOrderItem)
            _objSaleOrderItem = value
        End Set
    End Property

    ''' <summary>
    ''' Replacing the list replaces the set of items the next SaveData writes. The list is used as
    ''' it is, not copied.
    ''' </summary>
    Public Property objSaleOrderItemCollection() As List(Of tb_SalesOrderItem)
        Get
            Return _objSaleOrderItemCollection
        End Get
        Set(ByVal value As List(Of tb_SalesOrderItem))
            _objSaleOrderItemCollection = value
        End Set
    End Property

    ''' <summary>
    ''' Writable, but SaveData overwrites it with its own result, so a value set here before saving
    ''' is lost.
    ''' </summary>
    Public Property newSaleOrder_Index() As String
        Get
            Return _newSaleOrder_Index
        End Get
        Set(ByVal value As String)
            _newSaleOrder_Index = value
        End Set
    End Property
#End Region

#Region " Constructor Methods "
    ''' <summary>
    ''' Sets only the operation type. The header and item list stay as the new empty objects created
    ''' with the fields, which is enough for the query, confirm, cancel and delete methods because
    ''' they take their keys as arguments.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Behaves like the single-argument constructor. Only the operation type is stored.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal Value As String)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Supplies everything SaveData needs: the header for tb_SalesOrder and the items for
    ''' tb_SalesOrderItem. Both are kept by reference, so changes the caller makes before saving are
    ''' seen by the save.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objSaleOrder As tb_SalesOrder, ByVal objSaleOrderItemCollection As List(Of tb_SalesOrderItem))
        objStatus = Operation_Type
        _objSaleOrder = objSaleOrder
        _objSaleOrderItemCollection = objSaleOrderItemCollection
    End Sub

#End Region

#Region " Search by ID Methods "
    ''' <summary>
    ''' Loads the header rows of VIEW_GRO_Header for one order into DataTable. An unknown index
    ''' gives an empty table, not an error.
    ''' </summary>
    Public Sub getGROHeader(ByVal SalesOrder_Index As String)
        Dim SQLString As String = ""

        Try
            '---- Prepare SQL Command
            SQLString = "SELECT * FROM VIEW_GRO_Header"
            ' Doubling single quotes keeps the value inside the SQL literal. For example, an index
            ' typed as AB'1 reaches the server as 'AB''1' and is compared as AB'1.
            SQLString = SQLString & " WHERE SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' "

            SQLString = SQLString
            ' SetSQLString has to hold the text before EXEC_DataAdapter runs it. GetDataTable then
            ' exposes the filled rows, which are copied into the field.
            SetSQLString = SQLString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Ex As Exception
            ' The error goes back to the caller, and the Finally block closes the connection on
            ' both paths.
            Throw Ex
        Finally
            disconnectDB()
        End Try
    End Sub

#Region "--- Get KPI Due_Date ---"
    ''' <summary>
    ''' Asks the database function dbo.fnTMS_GETKPIDUE_DATE for a value computed from process,
    ''' urgency flag, district, route and customer. It returns that value as an Integer, or 0 when
    ''' the single-value result comes back as Nothing.
    ''' </summary>
    Public Function fnTMS_GETKPIDUE_DATE(ByVal pProcess_Id As Integer, ByVal pIsUrgentJob As Boolean, ByVal pDistrict_Index As String, ByVal pRoute_Index As String, ByVal pCustomer_Index As String) As Integer
        Dim oSQLString As String = ""

        Try
            oSQLString = "select dbo.fnTMS_GETKPIDUE_DATE(@Process_Id "
            oSQLString &= "             ,@IsUrgentJob"
            oSQLString &= "             ,@District_Index"
            oSQLString &= "             ,@Route_Index"
            oSQLString &= "             ,@Customer_Index)"

            With SQLServerCommand.Parameters
                ' Clearing removes parameters left on the shared command by an earlier call, so
                ' exactly these five travel with the SELECT.
                .Clear()
                .Add("@Process_Id", SqlDbType.Int, 10).Value = pProcess_Id
                .Add("@IsUrgentJob", SqlDbType.Bit, 1).Value = pIsUrgentJob
                .Add("@District_Index", SqlDbType.VarChar, 13).Value = pDistrict_Index
                .Add("@Route_Index", SqlDbType.VarChar, 13).Value = pRoute_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = pCustomer_Index
            End With

            SetSQLString = oSQLString
            SetCommandType = enuCommandType.Text
            ' SCALAR selects single-value execution in the base class. Its result is read back as
            ' text through GetScalarOutput.
            SetEXEC_TYPE = EXEC.SCALAR
            connectDB() 'Connect DB
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' Nothing maps to 0. Any other text goes through CType, so "3" returns 3, while text
            ' that is not numeric makes the conversion throw, and the Catch rethrows that error.
            If _scalarOutput IsNot Nothing Then
                Return CType(_scalarOutput, Integer)
            Else
                Return 0
            End If

        Catch Ex As Exception
            Throw Ex
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Runs a free-form search over VIEW_GRO_View. The caller's WhereString is appended as it
    ''' stands after WHERE 1=1, so it must begin with AND or OR. For example, " AND Status = 1"
    ''' yields select * from VIEW_GRO_View WHERE 1=1 AND Status = 1.
    ''' </summary>
    Public Sub getGRViewSearch(ByVal WhereString As String)
        Dim SQLString As String = ""

        Try

            '---- Prepare SQL Command
            SQLString = "select * from VIEW_GRO_View "
            ' WHERE 1=1 is always true. An empty WhereString therefore returns every row, and each
            ' extra condition can be joined uniformly with AND.
            SQLString &= " WHERE 1=1 "

            ' No quote doubling is applied to WhereString. Any literal inside it must already be
            ' quoted and escaped by the caller.
            SetSQLString = SQLString & WhereString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as getGROHeader but reads VIEW_TO_Header. The rows for one order land in
    ''' DataTable, and an unknown index gives an empty table.
    ''' </summary>
    Public Sub getTOHeader(ByVal SalesOrder_Index As String)
        Dim SQLString As String = ""

        Try
            '---- Prepare SQL Command
            SQLString = "SELECT * FROM VIEW_TO_Header"
            ' Quote doubling keeps the index inside its literal, as in getGROHeader.
            SQLString = SQLString & " WHERE SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' "

            SQLString = SQLString
            SetSQLString = SQLString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Free-form search over VIEW_TO_View with the same contract as getGRViewSearch: WhereString
    ''' follows WHERE 1=1 unchanged and must start with AND or OR.
    ''' </summary>
    Public Sub getTOViewSearch(ByVal WhereString As String)
        Dim SQLString As String = ""

        Try

            '---- Prepare SQL Command
            SQLString = "select * from VIEW_TO_View "
            SQLString &= " WHERE 1=1 "

            SetSQLString = SQLString & WhereString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the view searches, no WHERE keyword is added here. The Where argument must carry its
    ''' own, as in " WHERE Status = 2", and an empty string returns every row of VIEW_RPT_SOHeader.
    ''' </summary>
    Public Sub getSOHeader_Popup(ByVal Where As String)
        Dim SQLString As String = ""
        Try

            SQLString = "SELECT *"
            SQLString = SQLString & " FROM VIEW_RPT_SOHeader "
            ' Where is appended unescaped, so any quoting it contains is the caller's
            ' responsibility.
            SQLString = SQLString & Where

            SetSQLString = SQLString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads one order's header from VIEW_RPT_SOHeader by its index. This is the keyed counterpart
    ''' of getSOHeader_Popup.
    ''' </summary>
    Public Sub getSOHeader(ByVal SalesOrder_Index As String)
        Dim SQLString As String = ""

        Try

            SQLString = "SELECT *"
            SQLString = SQLString & " FROM VIEW_RPT_SOHeader"
            SQLString = SQLString & " WHERE SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' "

            SetSQLString = SQLString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Filters by order number, not by index, against VIEW_SO_Auto_Withdraw. If several rows share
    ''' the number, all of them come back in DataTable.
    ''' </summary>
    Public Sub getSO_Auto_WithdrawHeader(ByVal SalesOrder_No As String)
        Dim SQLString As String = ""

        Try

            SQLString = "SELECT *"
            SQLString = SQLString & " FROM VIEW_SO_Auto_Withdraw"
            SQLString = SQLString & " WHERE SalesOrder_No ='" & Replace(SalesOrder_No, "'", "''") & "' "

            SetSQLString = SQLString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the item-level rows of VIEW_RPT_SODetail for one order into DataTable.
    ''' </summary>
    Public Sub getSODetail(ByVal SalesOrder_Index As String)
        Dim SQLString As String = ""

        Try

            SQLString = "SELECT *"
            SQLString = SQLString & " FROM VIEW_RPT_SODetail"
            SQLString = SQLString & " WHERE  SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' "

            SetSQLString = SQLString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ' getSOPendingWithdraw
    Public Sub getSOPendingWithdraw(ByVal SalesOrder_Index As String)
        ' Returns only detail lines not yet fully withdrawn. A line with Qty 10 and Qty_Withdraw 4
        ' is returned, and one with both at 10 is not. Under standard SQL comparison rules, a NULL
        ' in either column also drops the line.
        Dim SQLString As String = ""

        Try

            SQLString = "SELECT *"
            SQLString = SQLString & " FROM VIEW_RPT_SODetail"
            SQLString = SQLString & " WHERE (SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "') "
            SQLString = SQLString & " AND (Qty > Qty_Withdraw) "
            SQLString = SQLString & " ORDER BY SalesOrder_Index ASC"

            SetSQLString = SQLString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Leaves a one-column table of SalesOrder_No values in DataTable. An unknown index gives zero
    ''' rows rather than an error, so callers check the row count before reading row 0.
    ''' </summary>
    Public Sub getSalesOrderNoFromIndex(ByVal SalesOrder_Index As String)
        Try


            '---- Prepare SQL Command
            Dim M_SQLString As String

            M_SQLString = "SELECT SalesOrder_No"
            M_SQLString = M_SQLString & " FROM tb_SalesOrder "
            M_SQLString = M_SQLString & " WHERE SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' "

            SetSQLString = M_SQLString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the write from the constructor's operation type. ADDNEW returns the newly drawn
    ''' index from InsertData, and UPDATE returns the existing index from UpdateData. The inner If
    ''' blocks return the same value either way. An empty result means UpdateData failed or the type
    ''' saves nothing, while InsertData failures arrive as exceptions instead.
    ''' </summary>
    Public Function SaveData() As String
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                _newSaleOrder_Index = InsertData()
                If _newSaleOrder_Index <> "" Then
                    Return _newSaleOrder_Index
                Else
                    Return ""
                End If
            Case enuOperation_Type.UPDATE
                _newSaleOrder_Index = UpdateData()
                If _newSaleOrder_Index <> "" Then
                    Return _newSaleOrder_Index
                Else
                    Return ""
                End If
            Case Else
                Return ""
        End Select
    End Function

    '----Insert data
    Public Function InsertData() As String
        ' Writes a new order in one transaction. The header row goes in under the index already on
        ' the header object, then each item row, then a fresh index from Sy_AutoNumber replaces
        ' that first index on header and items along with Status=1, and finally an audit entry is
        ' written. Commit comes only after all of these; any exception rolls back and is rethrown.
        Dim M_trans As SqlTransaction
        Dim M_SQLString As String = ""
        Dim oDocNumber As Sy_DocumentNumber
        Dim oLog As Sy_Audit_Log
        Dim oAutoNumber As Sy_AutoNumber

        ' The connection must be open before BeginTransaction. Attaching the transaction to the
        ' shared command makes every EXEC_Command below run inside it.
        connectDB()
        M_trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = M_trans
        Try
            ' add_date comes from the server clock through getdate() and Status_Manifest is the
            ' literal 1, so neither needs a parameter. The Status written here is replaced by 1 in
            ' the re-key step further down.
            M_SQLString = " INSERT INTO tb_SalesOrder(SalesOrder_Index,SalesOrder_No,SalesOrder_Date,Carrier_Index,Expected_Delivery_Date,Customer_Shipping_Index,DocumentType_Index," & _
                          "Remark,Credit_Term,Currency_Index,Exchange_Rate,PaymentMethod_Index,Payment_Ref,FullPaid_Date,Amount,Discount_Percent,Discount_Amt,Deposit_Amt,Total_Amt,VAT_Percent,VAT,Net_Amt,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5," & _
                          "add_date,add_by,add_branch,Status,Customer_Index,Customer_Shipping_Location_Index,Reserve_index, DistributionCenter_Index,Time_ExpectedDocPickup,Time_DocPickup,Route_Index,SubRoute_Index,Salesman_Index,Process_Id,Status_Manifest " & _
                          "    ,District_Index,Province_Index,VehicleType_Index,PODRemark1 " & _
                          "    ,PODDoc_Copy1,PODDoc_Copy2,PODDoc_Copy3,PODDoc_Copy4,PODDoc_Copy5 " & _
                          "    ,GRRemark1,GRDoc_Copy1,GRDoc_Copy2,GRDoc_Copy3,GRDoc_Copy4,GRDoc_Copy5,Department_Index) " & _
                          "       VALUES(@SalesOrder_Index,@SalesOrder_No,@SalesOrder_Date,@Carrier_Index,@Expected_Delivery_Date,@Customer_Shipping_Index,@DocumentType_Index," & _
                          "@Remark,@Credit_Term,@Currency_Index,@Exchange_Rate,@PaymentMethod_Index,@Payment_Ref,@FullPaid_Date,@Amount,@Discount_Percent,@Discount_Amt,@Deposit_Amt,@Total_Amt,@VAT_Percent,@VAT,@Net_Amt,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,getdate(),@add_by,@add_branch,@Status,@Customer_Index,@Customer_Shipping_Location_Index,@Reserve_index, @DistributionCenter_Index,@Time_ExpectedDocPickup,@Time_DocPickup,@Route_Index,@SubRoute_Index,@Salesman_Index,@Process_Id,1 " & _
                          "    ,@District_Index,@Province_Index,@VehicleType_Index,@PODRemark1 " & _
                          "    ,@PODDoc_Copy1,@PODDoc_Copy2,@PODDoc_Copy3,@PODDoc_Copy4,@PODDoc_Copy5 " & _
                          "    ,@GRRemark1,@GRDoc_Copy1,@GRDoc_Copy2,@GRDoc_Copy3,@GRDoc_Copy4,@GRDoc_Copy5,@Department_Index) "


            ' A blank or whitespace-only number makes Sy_DocumentNumber produce one from the
            ' arguments SOO, SalesOrder_No and tb_SalesOrder. A number supplied by the caller is
            ' kept. The generated number is stored back on the header, so the insert, the audit
            ' log and the caller all see it.
            If Trim(_objSaleOrder.SalesOrder_No) = "" Then
                oDocNumber = New Sy_DocumentNumber
                _objSaleOrder.SalesOrder_No = oDocNumber.getAuto_DocumentNumber("SOO", "SalesOrder_No", "tb_SalesOrder")
                oDocNumber = Nothing
            End If

            With SQLServerCommand
                ' Clearing first keeps parameters from any earlier statement on the shared command
                ' out of this INSERT.
                .Parameters.Clear()
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.SalesOrder_Index
                .Parameters.Add("@SalesOrder_No", SqlDbType.VarChar, 50).Value = _objSaleOrder.SalesOrder_No
                .Parameters.Add("@SalesOrder_Date", SqlDbType.SmallDateTime).Value = _objSaleOrder.SalesOrder_Date
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Carrier_Index
                ' When chkExpected_Delivery_Date is off, the date is sent as DBNull, so the column
                ' gets NULL whatever Expected_Delivery_Date holds.
                If _objSaleOrder.chkExpected_Delivery_Date Then
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Expected_Delivery_Date
                Else
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = System.DBNull.Value
                End If
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Shipping_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.DocumentType_Index
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 510).Value = _objSaleOrder.Remark
                .Parameters.Add("@Credit_Term", SqlDbType.NVarChar, 20).Value = _objSaleOrder.Credit_Term
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Currency_Index
                .Parameters.Add("@Exchange_Rate", SqlDbType.Float, 8).Value = _objSaleOrder.Exchange_Rate
                .Parameters.Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = _objSaleOrder.PaymentMethod_Index
                .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = _objSaleOrder.Amount
                .Parameters.Add("@Discount_Percent", SqlDbType.Int, 10).Value = _objSaleOrder.Discount_Percent
                .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Discount_Amt
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Deposit_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Total_Amt
                .Parameters.Add("@VAT_Percent", SqlDbType.Int, 10).Value = _objSaleOrder.VAT_Percent
                .Parameters.Add("@VAT", SqlDbType.Float, 8).Value = _objSaleOrder.VAT
                .Parameters.Add("@Net_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Net_Amt
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 4000).Value = _objSaleOrder.Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 4000).Value = _objSaleOrder.Str10
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objSaleOrder.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objSaleOrder.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objSaleOrder.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objSaleOrder.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objSaleOrder.Flo5
                ' add_by and add_branch come from the module values WV_UserName and WV_Branch_ID,
                ' not from the header object.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = _objSaleOrder.Status
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Shipping_Location_Index
                .Parameters.Add("@Reserve_index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Reserve_index
                .Parameters.Add("@DistributionCenter_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.DistributionCenter_Index
                .Parameters.Add("@Payment_Ref", SqlDbType.NVarChar, 100).Value = _objSaleOrder.Payment_Ref
                .Parameters.Add("@FullPaid_Date", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.FullPaid_Date

                ' chkTime_DocPickup governs both pickup times together. When it is off, both
                ' columns get NULL even if one of the times was filled in.
                If _objSaleOrder.chkTime_DocPickup Then
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Time_ExpectedDocPickup
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Time_DocPickup
                Else
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = System.DBNull.Value
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = System.DBNull.Value
                End If
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Department_Index
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Route_Index
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.SubRoute_Index
                .Parameters.Add("@Salesman_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Salesman_Index
                .Parameters.Add("@Process_Id", SqlDbType.Int, 4).Value = _objSaleOrder.Process_Id

                .Parameters.Add("@District_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.District_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Province_Index
                .Parameters.Add("@VehicleType_Index ", SqlDbType.VarChar, 13).Value = _objSaleOrder.VehicleType_Index

                .Parameters.Add("@PODRemark1", SqlDbType.VarChar, 1000).Value = _objSaleOrder.PODRemark1

                .Parameters.Add("@PODDoc_Copy1", SqlDbType.VarChar, 500).Value = _objSaleOrder.PODDoc_Copy1
                .Parameters.Add("@PODDoc_Copy2", SqlDbType.VarChar, 500).Value = _objSaleOrder.PODDoc_Copy2
                .Parameters.Add("@PODDoc_Copy3", SqlDbType.VarChar, 500).Value = _objSaleOrder.PODDoc_Copy3
                .Parameters.Add("@PODDoc_Copy4", SqlDbType.VarChar, 500).Value = _objSaleOrder.PODDoc_Copy4
                .Parameters.Add("@PODDoc_Copy5", SqlDbType.VarChar, 500).Value = _objSaleOrder.PODDoc_Copy5

                .Parameters.Add("@GRRemark1", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRRemark1

                .Parameters.Add("@GRDoc_Copy1", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRDoc_Copy1
                .Parameters.Add("@GRDoc_Copy2", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRDoc_Copy2
                .Parameters.Add("@GRDoc_Copy3", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRDoc_Copy3
                .Parameters.Add("@GRDoc_Copy4", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRDoc_Copy4
                .Parameters.Add("@GRDoc_Copy5", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRDoc_Copy5
            End With

            '----- Execute insert sql command
            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            ' The header is inserted before the items. The re-key updates further down rely on
            ' both the header and the item rows already being present.
            EXEC_Command()
            '------ Insert Detail Here
            For Each objItem As tb_SalesOrderItem In _objSaleOrderItemCollection
                ' Each item is inserted with the SalesOrder_Index it carries itself. Only items
                ' carrying the same index as the header are moved by the re-key update below.
                _objSaleOrderItem = objItem

                M_SQLString = " INSERT INTO tb_SalesOrderItem(SalesOrderItem_Index,Item_Seq,SalesOrder_Index,Sku_Index,Package_Index,Ratio,Total_Qty,Qty,Weight,Volume,Serial_No," & _
                              "UnitPrice,Amount,Currency_Index,Discount_Amt,Total_Amt,Status,Remark,Reason,Ref_No1,Ref_No2,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10," & _
                              "Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,Charge_Status,PLot,ItemStatus_Index) VALUES(@SalesOrderItem_Index,@Item_Seq,@SalesOrder_Index,@Sku_Index,@Package_Index,@Ratio,@Total_Qty,@Qty,@Weight,@Volume,@Serial_No," & _
                              "@UnitPrice,@Amount,@Currency_Index,@Discount_Amt,@Total_Amt,@Status,@Remark,@Reason,@Ref_No1,@Ref_No2,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10," & _
                              "@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@Charge_Status,@PLot,@ItemStatus_Index)"

                With SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.SalesOrderItem_Index
                    .Parameters.Add("@Item_Seq", SqlDbType.Int, 10).Value = _objSaleOrderItem.Item_Seq
                    .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.SalesOrder_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.Sku_Index
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.Package_Index
                    .Parameters.Add("@Ratio", SqlDbType.Float, 1).Value = _objSaleOrderItem.Ratio
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Total_Qty
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = _objSaleOrderItem.Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = _objSaleOrderItem.Volume
                    .Parameters.Add("@Serial_No", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Serial_No
                    .Parameters.Add("@Total_Withdraw_Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Total_Qty
                    .Parameters.Add("@UnitPrice", SqlDbType.Float, 8).Value = _objSaleOrderItem.UnitPrice
                    .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = _objSaleOrderItem.Amount
                    ' The item's currency is taken from the header, not from the item, so all
                    ' lines of an order share one currency.
                    .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Currency_Index
                    .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = _objSaleOrderItem.Discount_Amt
                    .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = _objSaleOrderItem.Total_Amt
                    .Parameters.Add("@Status", SqlDbType.Int, 10).Value = _objSaleOrderItem.Status
                    .Parameters.Add("@Remark", SqlDbType.NVarChar, 2000).Value = _objSaleOrderItem.Remark
                    .Parameters.Add("@Reason", SqlDbType.NVarChar, 2000).Value = _objSaleOrderItem.Reason
                    .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objSaleOrderItem.Ref_No1
                    .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objSaleOrderItem.Ref_No2
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str1
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str2
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str3
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str4
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str5
                    .Parameters.Add("@Str6", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str6
                    .Parameters.Add("@Str7", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str7
                    .Parameters.Add("@Str8", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str8
                    .Parameters.Add("@Str9", SqlDbType.NVarChar, 4000).Value = _objSaleOrderItem.Str9
                    .Parameters.Add("@Str10", SqlDbType.NVarChar, 4000).Value = _objSaleOrderItem.Str10
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo5
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID

                    .Parameters.Add("@Charge_Status", SqlDbType.Int, 10).Value = _objSaleOrderItem.Charge_Status
                    .Parameters.Add("@PLot", SqlDbType.NVarChar, 50).Value = _objSaleOrderItem.Plot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.NVarChar, 100).Value = _objSaleOrderItem.Itemstatus_index
                End With

                ' One INSERT per item, in list order, all inside the open transaction. An error on
                ' any item jumps to the rollback.
                SetSQLString = M_SQLString
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NONQUERY
                EXEC_Command()

                '-------------Update ERP_Location--------------
                If _objSaleOrderItem.ERP_location <> "" Then
                    ' ERP_Location is written by a second statement only when the item holds a
                    ' non-empty value. Otherwise the column keeps what the INSERT left in it.
                    M_SQLString = " Update tb_SalesOrderItem Set "
                    M_SQLString = M_SQLString & " ERP_Location = '" & Replace(_objSaleOrderItem.ERP_location, "'", "''") & "'"
                    M_SQLString = M_SQLString & " Where SalesOrderItem_Index ='" & Replace(_objSaleOrderItem.SalesOrderItem_Index, "'", "''") & "'"

                    SetSQLString = M_SQLString
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NONQUERY
                    EXEC_Command()
                End If
            Next

            '-----Update SalesOrder_Index and update status=1
            oAutoNumber = New Sy_AutoNumber
            ' The permanent index is drawn under the key SalesOrder_Index only after all rows are
            ' in place. It becomes both the stored key and the return value.
            _newSaleOrder_Index = oAutoNumber.getSys_Value("SalesOrder_Index")
            oAutoNumber = Nothing

            M_SQLString = " UPDATE tb_SalesOrder  SET  "
            ' Re-keys the header from the index it was inserted with to the new one and sets
            ' Status to 1 in the same statement.
            M_SQLString = M_SQLString & " SalesOrder_Index='" & Replace(_newSaleOrder_Index, "'", "''") & "' ,Status=1 "
            M_SQLString = M_SQLString & " WHERE SalesOrder_Index='" & Replace(_objSaleOrder.SalesOrder_Index, "'", "''") & "'"

            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()

            M_SQLString = " UPDATE tb_SalesOrderItem SET  "
            ' Moves every item that still carries the old header index to the new one, keeping
            ' header and items linked. Items inserted under any other index are not touched.
            M_SQLString = M_SQLString & " SalesOrder_Index ='" & Replace(_newSaleOrder_Index, "'", "''") & "' ,Status=1 "
            M_SQLString = M_SQLString & " WHERE SalesOrder_Index='" & Replace(_objSaleOrder.SalesOrder_Index, "'", "''") & "'"

            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()


            '----- Log 
            oLog = New Sy_Audit_Log
            ' The log records the new index, the possibly generated order number, and the header's
            ' Str1 and Str2 as its two reference numbers.
            oLog.Document_Index = _newSaleOrder_Index
            oLog.Document_No = _objSaleOrder.SalesOrder_No
            oLog.Ref_No1 = _objSaleOrder.Str1
            oLog.Ref_No2 = _objSaleOrder.Str2
            oLog.Insert(Sy_Audit_Log.Log_Type.Create_SO)

            ' Commit comes after the log call, so a failure anywhere before this point rolls back
            ' every row written above.
            M_trans.Commit()
            Return _newSaleOrder_Index
        Catch Ex As Exception
            ' Rolls back the header, item and re-key writes, then passes the original error on to
            ' the caller.
            M_trans.Rollback()
            '-----Throw error back to form
            Throw Ex
        Finally
            disconnectDB()
        End Try

    End Function

    '----Update data
    Private Function UpdateData() As String
        ' Rewrites the header and upserts each item inside one transaction, then returns the
        ' header's SalesOrder_Index. Existing item rows are detected with IsExist_SalesOrderItem
        ' and updated; unknown ones are inserted. Rows whose items are missing from the collection
        ' stay in the table and go through Delete_SalesOrderItem instead. Any exception makes the
        ' method return an empty string rather than throw.
        Dim M_trans As SqlTransaction
        Dim M_SQLString As String = ""
        Dim M_SQLString1 As String = ""
        Dim M_SQLString2 As String = ""
        ' Set per item. It decides whether the shared parameter block feeds an UPDATE or an
        ' INSERT, and which audit parameters are added.
        Dim IsExist_Item As Boolean = False

        connectDB()
        M_trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = M_trans
        Try

            '-----Update tb_SalesOrder
            M_SQLString = " UPDATE tb_SalesOrder SET" & _
                          " SalesOrder_Index=@SalesOrder_Index, " & _
                          "    SalesOrder_No=@SalesOrder_No, " & _
                          "    SalesOrder_Date=@SalesOrder_Date, " & _
                          "    Carrier_Index=@Carrier_Index, " & _
                          "    Expected_Delivery_Date=@Expected_Delivery_Date, " & _
                          "    Customer_Shipping_Index=@Customer_Shipping_Index, " & _
                          "    DocumentType_Index=@DocumentType_Index, " & _
                          "    Remark=@Remark, " & _
                          "    Credit_Term=@Credit_Term, " & _
                          "    Currency_Index=@Currency_Index, " & _
                          "    Exchange_Rate=@Exchange_Rate, " & _
                          "    PaymentMethod_Index=@PaymentMethod_Index, " & _
                          "    Payment_Ref=@Payment_Ref, " & _
                          "    FullPaid_Date=@FullPaid_Date, " & _
                          "    Amount=@Amount, " & _
                          "    Discount_Percent=@Discount_Percent, " & _
                          "    Discount_Amt=@Discount_Amt, " & _
                          "    Deposit_Amt=@Deposit_Amt, " & _
                          "    Total_Amt=@Total_Amt, " & _
                          "    VAT_Percent=@VAT_Percent, " & _
                          "    VAT=@VAT, " & _
                          "    Net_Amt=@Net_Amt, " & _
                          "    Str1=@Str1, " & _
                          "    Str2=@Str2, " & _
                          "    Str3=@Str3, " & _
                          "    Str4=@Str4, " & _
                          "    Str5=@Str5, " & _
                          "    Str6=@Str6, " & _
                          "    Str7=@Str7, " & _
                          "    Str8=@Str8, " & _
                          "    Str9=@Str9, " & _
                          "    Str10=@Str10, " & _
                          "    Flo1=@Flo1, " & _
                          "    Flo2=@Flo2, " & _
                          "    Flo3=@Flo3, " & _
                          "    Flo4=@Flo4, " & _
                          "    Flo5=@Flo5, " & _
                          "    update_by=@update_by, " & _
                          "    update_date=getdate(), " & _
                          "    update_branch=@update_branch, " & _
                          "    Customer_Index=@Customer_Index, " & _
                          "    Reserve_index=@Reserve_index, " & _
                          "    DistributionCenter_index=@DistributionCenter_index, " & _
                          "    Customer_Shipping_Location_Index=@Customer_Shipping_Location_Index, " & _
                          "     Time_ExpectedDocPickup=@Time_ExpectedDocPickup, " & _
                          "     Time_DocPickup=@Time_DocPickup , " & _
                          "    Route_Index=@Route_Index, " & _
                          "    SubRoute_Index=@SubRoute_Index , " & _
                          "    Salesman_Index=@Salesman_Index , " & _
                          "     District_Index=@District_Index , " & _
                          "     Province_Index=@Province_Index , " & _
                          "     VehicleType_Index=@VehicleType_Index , " & _
                          "     PODRemark1=@PODRemark1 , " & _
                          "     PODDoc_Copy1=@PODDoc_Copy1 , " & _
                          "     PODDoc_Copy2=@PODDoc_Copy2 , " & _
                          "     PODDoc_Copy3=@PODDoc_Copy3  , " & _
                          "    PODDoc_Copy4=@PODDoc_Copy4 , " & _
                          "     PODDoc_Copy5=@PODDoc_Copy5 , " & _
                          "     GRRemark1=@GRRemark1 , " & _
                          "     GRDoc_Copy1=@GRDoc_Copy1 , " & _
                          "     GRDoc_Copy2=@GRDoc_Copy2  , " & _
                          "    GRDoc_Copy3=@GRDoc_Copy3  , " & _
                          "    GRDoc_Copy4=@GRDoc_Copy4  , " & _
                          "    GRDoc_Copy5=@GRDoc_Copy5  , " & _
                          "      Department_Index=@Department_Index " & _
                          "       WHERE SalesOrder_Index = @SalesOrder_Index"

            ' Both the SET list and the WHERE clause use @SalesOrder_Index, so the key stays as it
            ' is and the row to change is chosen by the index on the header object. update_date
            ' comes from the server through getdate().
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.SalesOrder_Index
                .Parameters.Add("@SalesOrder_No", SqlDbType.VarChar, 50).Value = _objSaleOrder.SalesOrder_No
                .Parameters.Add("@SalesOrder_Date", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.SalesOrder_Date
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Carrier_Index
                If _objSaleOrder.chkExpected_Delivery_Date Then
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Expected_Delivery_Date
                Else
                    .Parameters.Add("@Expected_Delivery_Date", SqlDbType.SmallDateTime, 23).Value = System.DBNull.Value
                End If
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Shipping_Index
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Department_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.DocumentType_Index
                ' Remark, Credit_Term and Payment_Ref are declared with sizes 255, 10 and 50 here,
                ' against 510, 20 and 100 in InsertData. SqlClient sends at most a string
                ' parameter's declared Size, so longer text is cut to these lengths on update.
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 255).Value = _objSaleOrder.Remark
                .Parameters.Add("@Credit_Term", SqlDbType.NVarChar, 10).Value = _objSaleOrder.Credit_Term
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Currency_Index
                .Parameters.Add("@Exchange_Rate", SqlDbType.Float, 8).Value = _objSaleOrder.Exchange_Rate
                .Parameters.Add("@PaymentMethod_Index", SqlDbType.NVarChar, 13).Value = _objSaleOrder.PaymentMethod_Index
                .Parameters.Add("@Payment_Ref", SqlDbType.NVarChar, 50).Value = _objSaleOrder.Payment_Ref
                .Parameters.Add("@FullPaid_Date", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.FullPaid_Date
                .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = _objSaleOrder.Amount
                .Parameters.Add("@Discount_Percent", SqlDbType.Int, 10).Value = _objSaleOrder.Discount_Percent
                .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Discount_Amt
                .Parameters.Add("@Deposit_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Deposit_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Total_Amt
                .Parameters.Add("@VAT_Percent", SqlDbType.Int, 10).Value = _objSaleOrder.VAT_Percent
                .Parameters.Add("@VAT", SqlDbType.Float, 8).Value = _objSaleOrder.VAT
                .Parameters.Add("@Net_Amt", SqlDbType.Float, 8).Value = _objSaleOrder.Net_Amt
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 200).Value = _objSaleOrder.Str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 4000).Value = _objSaleOrder.Str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 4000).Value = _objSaleOrder.Str10
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objSaleOrder.Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objSaleOrder.Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objSaleOrder.Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objSaleOrder.Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objSaleOrder.Flo5
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Customer_Shipping_Location_Index
                .Parameters.Add("@Reserve_index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Reserve_index
                .Parameters.Add("@DistributionCenter_index", SqlDbType.VarChar, 13).Value = _objSaleOrder.DistributionCenter_Index

                If _objSaleOrder.chkTime_DocPickup Then
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Time_ExpectedDocPickup
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = _objSaleOrder.Time_DocPickup
                Else
                    .Parameters.Add("@Time_ExpectedDocPickup", SqlDbType.SmallDateTime, 23).Value = System.DBNull.Value
                    .Parameters.Add("@Time_DocPickup", SqlDbType.SmallDateTime, 23).Value = System.DBNull.Value
                End If
                .Parameters.Add("@Route_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Route_Index
                .Parameters.Add("@SubRoute_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.SubRoute_Index
                .Parameters.Add("@Salesman_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Salesman_Index

                .Parameters.Add("@District_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.District_Index
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Province_Index
                .Parameters.Add("@VehicleType_Index ", SqlDbType.VarChar, 13).Value = _objSaleOrder.VehicleType_Index

                .Parameters.Add("@PODRemark1", SqlDbType.VarChar, 1000).Value = _objSaleOrder.PODRemark1

                .Parameters.Add("@PODDoc_Copy1", SqlDbType.VarChar, 500).Value = _objSaleOrder.PODDoc_Copy1
                .Parameters.Add("@PODDoc_Copy2", SqlDbType.VarChar, 500).Value = _objSaleOrder.PODDoc_Copy2
                .Parameters.Add("@PODDoc_Copy3", SqlDbType.VarChar, 500).Value = _objSaleOrder.PODDoc_Copy3
                .Parameters.Add("@PODDoc_Copy4", SqlDbType.VarChar, 500).Value = _objSaleOrder.PODDoc_Copy4
                .Parameters.Add("@PODDoc_Copy5", SqlDbType.VarChar, 500).Value = _objSaleOrder.PODDoc_Copy5

                .Parameters.Add("@GRRemark1", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRRemark1

                .Parameters.Add("@GRDoc_Copy1", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRDoc_Copy1
                .Parameters.Add("@GRDoc_Copy2", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRDoc_Copy2
                .Parameters.Add("@GRDoc_Copy3", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRDoc_Copy3
                .Parameters.Add("@GRDoc_Copy4", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRDoc_Copy4
                .Parameters.Add("@GRDoc_Copy5", SqlDbType.VarChar, 500).Value = _objSaleOrder.GRDoc_Copy5
            End With

            '----- Execute update sql command
            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()

            '-----Update SalesOrder Item--------
            For Each objItem As tb_SalesOrderItem In _objSaleOrderItemCollection
                ' As in InsertData, the field is reused for each item, so it ends on the last one.
                _objSaleOrderItem = objItem
                ' IsExist_SalesOrderItem runs on this same open connection and transaction and
                ' clears the command's parameters. That is why the parameter block below is built
                ' only after the check.
                IsExist_Item = IsExist_SalesOrderItem(_objSaleOrderItem.SalesOrderItem_Index)
                If IsExist_Item Then
                    ' The item key appears only in the WHERE clause. Every other listed column,
                    ' including SalesOrder_Index, is overwritten from the item object.
                    M_SQLString1 = "  UPDATE tb_SalesOrderItem SET Item_Seq = @Item_Seq,SalesOrder_Index=@SalesOrder_Index,Sku_Index=@Sku_Index,Package_Index=@Package_Index,Ratio=@Ratio,Total_Qty=@Total_Qty,Qty=@Qty,Weight=@Weight"

                    M_SQLString1 &= " ,Volume =@Volume,Serial_No =@Serial_No"

                    M_SQLString1 &= " ,UnitPrice=@UnitPrice,Amount=@Amount,Currency_Index=@Currency_Index,Discount_Amt=@Discount_Amt" & _
                                    ",Total_Amt=@Total_Amt,Status =@Status ,Remark=@Remark,Reason=@Reason,Ref_No1=@Ref_No1,Ref_No2=@Ref_No2,Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5,Str6=@Str6,Str7=@Str7,Str8=@Str8,Str9=@Str9,Str10=@Str10,Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,update_by=@update_by,update_branch=@update_branch,update_date=@update_date"

                    M_SQLString1 &= ",Charge_Status=@Charge_Status"
                    M_SQLString1 &= ",PLot=@PLot"
                    M_SQLString1 &= ",ItemStatus_Index=@ItemStatus_Index"

                    M_SQLString1 &= " WHERE SalesOrderItem_Index=@SalesOrderItem_Index "

                Else
                    ' Same column list as the item insert in InsertData, but no re-key step
                    ' follows here. A new item added to an existing order must therefore already
                    ' carry that order's final index.
                    M_SQLString1 = " INSERT INTO tb_SalesOrderItem(SalesOrderItem_Index,Item_Seq,SalesOrder_Index,Sku_Index,Package_Index,Ratio,Total_Qty,Qty,Weight,Volume,Serial_No," & _
                                  "UnitPrice,Amount,Currency_Index,Discount_Amt,Total_Amt,Status,Remark,Reason,Ref_No1,Ref_No2,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10," & _
                                  "Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,Charge_Status,PLot,ItemStatus_Index) VALUES(@SalesOrderItem_Index,@Item_Seq,@SalesOrder_Index,@Sku_Index,@Package_Index,@Ratio,@Total_Qty,@Qty,@Weight,@Volume,@Serial_No," & _
                                  "@UnitPrice,@Amount,@Currency_Index,@Discount_Amt,@Total_Amt,@Status,@Remark,@Reason,@Ref_No1,@Ref_No2,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10," & _
                                  "@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@Charge_Status,@PLot,@ItemStatus_Index)"
                End If

                With SQLServerCommand
                    ' One parameter block serves both statements. The names each branch needs are
                    ' added below according to IsExist_Item.
                    .Parameters.Clear()
                    .Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.SalesOrderItem_Index
                    .Parameters.Add("@Item_Seq", SqlDbType.Int, 4).Value = _objSaleOrderItem.Item_Seq
                    .Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.SalesOrder_Index
                    .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.Sku_Index
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.Package_Index
                    .Parameters.Add("@Ratio", SqlDbType.Float, 1).Value = _objSaleOrderItem.Ratio
                    .Parameters.Add("@Total_Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Total_Qty
                    .Parameters.Add("@Qty", SqlDbType.Float, 8).Value = _objSaleOrderItem.Qty
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = _objSaleOrderItem.Weight
                    .Parameters.Add("@Volume", SqlDbType.Float, 8).Value = _objSaleOrderItem.Volume
                    ' Serial_No is sent as an empty string in both branches here, whatever the
                    ' item holds, whereas InsertData writes the item's own value.
                    .Parameters.Add("@Serial_No", SqlDbType.NVarChar, 200).Value = ""
                    .Parameters.Add("@UnitPrice", SqlDbType.Float, 8).Value = _objSaleOrderItem.UnitPrice
                    .Parameters.Add("@Amount", SqlDbType.Float, 8).Value = _objSaleOrderItem.Amount
                    .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _objSaleOrder.Currency_Index
                    .Parameters.Add("@Discount_Amt", SqlDbType.Float, 8).Value = _objSaleOrderItem.Discount_Amt
                    .Parameters.Add("@Total_Amt", SqlDbType.Float, 8).Value = _objSaleOrderItem.Total_Amt
                    .Parameters.Add("@Status", SqlDbType.Int, 10).Value = _objSaleOrderItem.Status
                    .Parameters.Add("@Remark", SqlDbType.NVarChar, 2000).Value = _objSaleOrderItem.Remark
                    .Parameters.Add("@Reason", SqlDbType.NVarChar, 2000).Value = _objSaleOrderItem.Reason
                    .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _objSaleOrderItem.Ref_No1
                    .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _objSaleOrderItem.Ref_No2
                    .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str1
                    .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str2
                    .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str3
                    .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str4
                    .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str5
                    .Parameters.Add("@Str6", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str6
                    .Parameters.Add("@Str7", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str7
                    .Parameters.Add("@Str8", SqlDbType.NVarChar, 200).Value = _objSaleOrderItem.Str8
                    .Parameters.Add("@Str9", SqlDbType.NVarChar, 4000).Value = _objSaleOrderItem.Str9
                    .Parameters.Add("@Str10", SqlDbType.NVarChar, 4000).Value = _objSaleOrderItem.Str10
                    .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo1
                    .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo2
                    .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo3
                    .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo4
                    .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _objSaleOrderItem.Flo5

                    ' Only the branch chosen above gets its audit parameters: add_by and
                    ' add_branch for the INSERT, or update_date, update_by and update_branch for
                    ' the UPDATE. Item update_date uses the client clock through Now, while the
                    ' header used the server's getdate().
                    If Not IsExist_Item Then
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    Else
                        .Parameters.Add("@update_date", SqlDbType.DateTime, 23).Value = Now
                        .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                        .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                    End If

                    .Parameters.Add("@Charge_Status", SqlDbType.Int).Value = _objSaleOrderItem.Charge_Status
                    .Parameters.Add("@PLot", SqlDbType.VarChar, 100).Value = _objSaleOrderItem.Plot
                    .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = _objSaleOrderItem.Itemstatus_index
                End With

                SetSQLString = M_SQLString1
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NONQUERY
                EXEC_Command()

                '-------------Update ERP_Location--------------
                If _objSaleOrderItem.ERP_location <> "" Then
                    ' Same optional ERP_Location write as in InsertData, applied after the upsert
                    ' of each item.
                    M_SQLString = " Update tb_SalesOrderItem Set "
                    M_SQLString = M_SQLString & " ERP_Location = '" & Replace(_objSaleOrderItem.ERP_location, "'", "''") & "'"
                    M_SQLString = M_SQLString & " Where SalesOrderItem_Index ='" & Replace(_objSaleOrderItem.SalesOrderItem_Index, "'", "''") & "'"

                    SetSQLString = M_SQLString
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = EXEC.NONQUERY
                    EXEC_Command()
                End If
            Next

            ' A single commit covers the header and all items. An error on any item skips it and
            ' ends in the Catch below.
            M_trans.Commit()

            ' Returns the index from the header object, which the UPDATE left unchanged.
            Return _objSaleOrder.SalesOrder_Index
        Catch Ex As Exception
            ' An empty string lets SaveData report failure without an exception. The error itself
            ' does not reach the caller.
            Return ""
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Moves an order and its items to status 2, logs a Confirm_SO entry and sets the linked
    ''' tb_Reserve row to status 3, all in one transaction. Returns True after commit and False
    ''' after a rollback. A SqlException raised by the rollback itself is rethrown while the
    ''' transaction still has a connection, and other rollback errors pass through unhandled.
    ''' </summary>
    Public Function Confirm_SO(ByVal SalesOrder_Index As String) As Boolean
        Dim M_SQLString As String = ""
        Dim M_trans As SqlTransaction
        Dim oLog As Sy_Audit_Log
        ' Declared as Object but filled with the string form of the header's Reserve_Index column.
        Dim Reserve_Index As Object

        connectDB()
        M_trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = M_trans
        Try
            '----- Update SalesOrderItem -------
            M_SQLString = "UPDATE tb_SalesOrderItem "
            ' Items are updated before the header. Both statements stamp the same user, branch and
            ' server time.
            M_SQLString = M_SQLString & " SET status =2 "
            M_SQLString = M_SQLString & " , Update_date =getdate() "
            M_SQLString = M_SQLString & " , Update_by = '" & Replace(WV_UserName, "'", "''") & "' "
            M_SQLString = M_SQLString & " , Update_branch = '" & WV_Branch_ID & "' "
            M_SQLString = M_SQLString & " WHERE SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "'"

            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()

            '----- Update SalesOrder -------
            M_SQLString = "UPDATE tb_SalesOrder "
            M_SQLString = M_SQLString & " SET status =2 "
            M_SQLString = M_SQLString & " , Update_date =getdate() "
            M_SQLString = M_SQLString & " , Update_by = '" & Replace(WV_UserName, "'", "''") & "' "
            M_SQLString = M_SQLString & " , Update_branch = '" & WV_Branch_ID & "' "
            M_SQLString = M_SQLString & " WHERE SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "'"

            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()


            '----- Log 
            oLog = New Sy_Audit_Log
            oLog.Document_Index = SalesOrder_Index
            ' Document_No comes from the objSaleOrder property, not from the database, so the
            ' caller must set it beforehand for the log to carry the order number.
            oLog.Document_No = _objSaleOrder.SalesOrder_No
            oLog.Insert(Sy_Audit_Log.Log_Type.Confirm_SO)

            '---------------Update Status Reserve---------------------
            M_SQLString = "SELECT *"
            M_SQLString = M_SQLString & " FROM tb_SalesOrder"
            M_SQLString = M_SQLString & " WHERE SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "'"

            ' The header row is read through the inherited DataAdapter with the open transaction
            ' attached, because SqlClient requires a command on a connection with a pending local
            ' transaction to be enlisted in it. CommandTimeout 0 lets this read wait without a
            ' time limit.
            With SQLServerCommand
                .Connection = Connection
                .Transaction = M_trans
                .CommandText = M_SQLString
                .CommandTimeout = 0
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = M_trans
            ' A fresh DataSet each call means the tbSo table holds only this read.
            DS = New DataSet
            DataAdapter.Fill(DS, "tbSo")
            ' With no header row the reserve step is skipped, and the confirm still commits.
            If DS.Tables("tbSo").Rows.Count <> 0 Then
                Reserve_Index = ""
                ' Only the first row's Reserve_Index is used. It decides which tb_Reserve row gets
                ' status 3.
                Reserve_Index = DS.Tables("tbSo").Rows(0).Item("Reserve_Index").ToString
                M_SQLString = " UPDATE tb_Reserve SET  "
                M_SQLString += " Status= 3 "
                M_SQLString = M_SQLString & " WHERE Reserve_Index='" & Replace(Reserve_Index.ToString, "'", "''") & "'"
                SetSQLString = M_SQLString
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = EXEC.NONQUERY
                EXEC_Command()
            End If
            '------------------------------------------------------------------
            M_trans.Commit()
            ' Reached only after the commit of the item, header and reserve updates together.
            Confirm_SO = True

        Catch Ex As Exception
            Try
                ' Rolling back undoes all three updates. The method then reports False instead of
                ' rethrowing the original error.
                M_trans.Rollback()
                Confirm_SO = False
            Catch ExSql As SqlException
                If M_trans.Connection IsNot Nothing Then
                    Throw ExSql
                End If
            End Try
        Finally
            disconnectDB()
        End Try

    End Function

    '----Delete Data
    Public Function Delete_SalesOrderItem(ByVal pstrSalesOrderItem_Index As String) As Boolean
        ' Deletes one item row by its own index, outside any transaction. True means the statement
        ' ran, even if no row matched, and failures are rethrown.
        Dim M_SQLString As String = ""
        Try
            M_SQLString = "DELETE FROM tb_SalesOrderItem "
            M_SQLString = M_SQLString & " WHERE SalesOrderItem_Index ='" & Replace(pstrSalesOrderItem_Index, "'", "''") & "' "

            connectDB()
            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()
            Delete_SalesOrderItem = True

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Deletes only the header row for an index, outside any transaction. The order's item rows
    ''' stay in tb_SalesOrderItem unless removed separately. Returns True once the statement has
    ''' run, whether or not a row matched, and errors are rethrown.
    ''' </summary>
    Public Function Delete_SalesOrder(ByVal pstrSalesOrder_Index As String) As Boolean
        Dim M_SQLString As String = ""
        Try
            M_SQLString = "DELETE FROM tb_SalesOrder "
            M_SQLString = M_SQLString & " WHERE SalesOrder_Index ='" & Replace(pstrSalesOrder_Index, "'", "''") & "' "

            connectDB()
            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()
            Delete_SalesOrder = True

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Removes an order by its number. It looks up the index, then deletes the header and then its
    ''' items as two separate statements with no transaction, so an error between them leaves the
    ''' header already deleted.
    ''' </summary>
    Public Sub Delete_SO_Data(ByVal SalesOrder_No As String)
        Dim M_SQLString As String = ""
        Dim M_SQLString_SO As String = ""
        Dim M_SQLString_SOItem As String = ""
        Dim M_SOIndexForPlan As String = ""
        Try

            M_SQLString = " select  SalesOrder_Index "
            M_SQLString &= "  from  tb_SalesOrder "
            M_SQLString &= "  where SalesOrder_No ='" & Replace(SalesOrder_No, "'", "''") & "' "

            SetSQLString = M_SQLString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            ' When several orders share a number, only the first matching row is used. With none,
            ' the index stays empty and both deletes still run with that value.
            If _dataTable.Rows.Count > 0 Then
                M_SOIndexForPlan = _dataTable.Rows(0).Item("SalesOrder_Index").ToString()
            End If

            M_SQLString_SO = "DELETE FROM tb_SalesOrder  "
            M_SQLString_SO &= " WHERE SalesOrder_Index ='" & Replace(M_SOIndexForPlan, "'", "''") & "' "

            connectDB()
            SetSQLString = M_SQLString_SO
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()

            ' Items are deleted by the same looked-up index after the header, each through its own
            ' EXEC_Command.
            M_SQLString_SOItem = "DELETE FROM tb_SalesOrderItem  "
            M_SQLString_SOItem &= " WHERE SalesOrder_Index ='" & Replace(M_SOIndexForPlan, "'", "''") & "' "

            connectDB()
            SetSQLString = M_SQLString_SOItem
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()

        Catch Ex As Exception
            Throw Ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Counts item rows with the given index on the current connection and command. It neither
    ''' opens nor closes the connection, so it works only while a caller such as UpdateData holds it
    ''' open, and it then runs inside that caller's transaction. A count of 0 or a blank result
    ''' means absent; anything else means present.
    ''' </summary>
    Private Function IsExist_SalesOrderItem(ByVal SalesOrderItem_Index As String) As Boolean
        Dim M_SQLString As String = ""

        Try
            M_SQLString = "SELECT count(*) FROM tb_SalesOrderItem " & _
                          "WHERE SalesOrderItem_Index = @SalesOrderItem_Index  "
            ' Clearing here wipes any parameters the caller had already prepared, so callers must
            ' add theirs after this call returns.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@SalesOrderItem_Index", SqlDbType.VarChar, 13).Value = SalesOrderItem_Index

            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.SCALAR
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' Trim absorbs padding around the count text. A result of "1" or "2" both mean the
            ' item exists.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            End If

            Return True
        Catch Ex As Exception
            Throw Ex
        End Try


    End Function

    ''' <summary>
    ''' Marks an order and its items as cancelled with status -1. It stamps cancel_date from the
    ''' server and cancel_by and cancel_branch from the current user and branch, then logs a
    ''' Cancel_SO entry, all in one transaction. It takes the header object, using its
    ''' SalesOrder_Index for the updates and its SalesOrder_No for the log. Return values and
    ''' rollback handling match Confirm_SO.
    ''' </summary>
    Public Function Cancel_SO(ByVal oSaleOrder As tb_SalesOrder) As Boolean
        Dim M_SQLString As String = ""
        Dim M_trans As SqlTransaction
        Dim oLog As Sy_Audit_Log

        connectDB()
        M_trans = Connection.BeginTransaction
        SQLServerCommand.Transaction = M_trans
        Try


            '----- Update SalesOrderItem -------
            M_SQLString = "UPDATE tb_SalesOrderItem "
            ' Items first, then header, as in Confirm_SO. Neither statement checks the current
            ' status before overwriting it.
            M_SQLString = M_SQLString & " SET status =-1  ,cancel_date=getdate(),cancel_by='" & Replace(WV_UserName, "'", "''") & "',cancel_branch='" & WV_Branch_ID & "' "
            M_SQLString = M_SQLString & " WHERE SalesOrder_Index ='" & Replace(oSaleOrder.SalesOrder_Index, "'", "''") & "'"

            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()

            '----- Update SalesOrder -------
            M_SQLString = "UPDATE tb_SalesOrder "
            M_SQLString = M_SQLString & " SET status =-1, "
            M_SQLString = M_SQLString & " cancel_date=getdate(), cancel_by='" & Replace(WV_UserName, "'", "''") & "', "
            M_SQLString = M_SQLString & " cancel_branch='" & WV_Branch_ID & "' "
            M_SQLString = M_SQLString & " WHERE SalesOrder_Index ='" & Replace(oSaleOrder.SalesOrder_Index, "'", "''") & "'"

            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NONQUERY
            EXEC_Command()

            '----- Log 
            oLog = New Sy_Audit_Log
            oLog.Document_Index = oSaleOrder.SalesOrder_Index
            oLog.Document_No = oSaleOrder.SalesOrder_No
            oLog.Insert(Sy_Audit_Log.Log_Type.Cancel_SO)

            ' Commits both updates together. On any error the Catch rolls them back and the method
            ' returns False.
            M_trans.Commit()
            Cancel_SO = True

        Catch Ex As Exception
            Try
                ' The same rollback-then-False handling as Confirm_SO. A SqlException from the
                ' rollback is rethrown only while the transaction still has a connection.
                M_trans.Rollback()
                Cancel_SO = False
            Catch ExSql As SqlException
                If M_trans.Connection IsNot Nothing Then
                    Throw ExSql
                End If
            End Try
        Finally
            disconnectDB()
        End Try

    End Function

    'CheckStatus
    Public Function CheckStatus(ByVal pSalesOrder_Index As String) As Integer
        ' Returns the header's Status as an Integer by converting the single-value text with
        ' CType. The values the shown methods write are 1 after InsertData, 2 after Confirm_SO and
        ' -1 after Cancel_SO. Errors are rethrown.
        Dim M_SQLString As String = ""
        Try
            M_SQLString = " SELECT  Status FROM  tb_SalesOrder "
            M_SQLString = M_SQLString & " WHERE SalesOrder_Index ='" & Replace(pSalesOrder_Index, "'", "''") & "'"

            SetSQLString = M_SQLString
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.SCALAR
            connectDB()
            EXEC_Command()

            ' CType turns text such as "-1" into the integer -1. Text that is not numeric makes it
            ' throw into the Catch below.
            Return CType(GetScalarOutput, Integer)

        Catch Ex As Exception
            Throw Ex
        End Try
    End Function

#End Region

End Class
