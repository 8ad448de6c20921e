' Stores one asset transaction record in SQL Server and runs the reads and writes around it, using
' the connection, command, adapter and DataSet inherited from DBType_SQLServer. Callers fill the
' public properties and then call Insert, Update or Delete. Each of those builds parameterized SQL
' on the inherited SQLServerCommand, connects, executes, and disconnects in Finally.
' GetAllAsDataTable and GetAssetHistory put their result in the shared _dataTable, exposed as
' DataTable. getAsset, getAssetBal and getTranBal run on a connection and transaction the caller
' already holds, and fill the inherited DS. SaveDataTransaction opens its own transaction,
' rewrites asset balance and transaction rows for each location row of one order, and commits only
' after every row succeeds.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports BELLENEX_Formula
''' <summary>
''' The inherited command, adapter and DS are single instance members that every method here reuses,
''' so calls on one instance must run one at a time.
''' </summary>
Public Class tb_AssetTransaction
    Inherits BELLENEX_Formula.DBType_SQLServer

    ''' <summary>
    ''' Starts as an empty table, so DataTable is not Nothing before the first read. Insert, Update
    ''' and Delete set it to Nothing in their Finally blocks, so read DataTable before calling any
    ''' of them.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String

    Public ReadOnly Property DataTable() As DataTable
        Get
            DataTable = _dataTable
        End Get
    End Property
    Public ReadOnly Property ScalarOutput() As String
        Get
            ScalarOutput = _scalarOutput
        End Get
    End Property
#Region "Declare Variable"
    ''' <summary>
    ''' These backing fields describe one row. Insert writes every one of them, and Update
    ''' overwrites every column from them, so a field left at its default (Nothing, 0 or the default
    ''' Date) is sent as that value.
    ''' </summary>
    Private _AssetTransaction_Index As String
    Private _AssetTransaction_Id As String
    Private _Asset_No As String
    Private _Serial_No As String
    Private _Customer_Index As String
    ''' <summary>
    ''' Order_Index and OrderItem_Index together are the filter that getAsset, getAssetBal,
    ''' getTranBal and both updates in SaveDataTransaction use.
    ''' </summary>
    Private _Order_Index As String
    Private _Order_date As Date
    Private _Transation_Date As Date
    Private _OrderItem_Index As String
    Private _Product_Index As String
    Private _ProductType_Index As String
    Private _DocumentType_Index As String
    Private _Description As String
    Private _ItemDefinition_Index As String
    Private _Sku_Index As String
    Private _Lot_No As String
    Private _PLot As String
    Private _ItemStatus_Index As String
    Private _New_ItemStatus_Index As String
    Private _Process_Id As Integer
    Private _Tag_No As String
    Private _From_Location_Index As String
    Private _To_Location_Index As String
    Private _Location_Alias_To As String
    Private _Location_Alias_From As String
    ''' <summary>
    ''' The In and Out fields hold the amounts of one movement. The Bal fields after them hold
    ''' balances at SKU, PLot and item-status level, and getTranBal can fill those from
    ''' tb_Transaction.
    ''' </summary>
    Private _Qty_In As Double
    Private _Weight_In As Double
    Private _Volume_In As Double
    Private _Qty_Out As Double
    Private _Weight_Out As Double
    Private _Volume_Out As Double
    Private _Qty_Sku_Bal As Double
    Private _Weight_Sku_Bal As Double
    Private _Volume_Sku_Bal As Double
    Private _Qty_PLot_Bal As Double
    Private _Weight_PLot_Bal As Double
    Private _Volume_PLot_Bal As Double
    Private _Qty_ItemStatus_Bal As Double
    Private _Weight_ItemStatus_Bal As Double
    Private _Volume_ItemStatus_Bal As Double
    Private _Move_Qty As Double
    Private _Qty_Variance As Double
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _Referent_1 As String
    Private _Referent_2 As String
    Private _Qty_Item_In As Double
    Private _Qty_Item_Out As Double
    Private _Qty_Item_Bal As Double
    Private _OrderItem_Price_In As Double
    Private _OrderItem_Price_Out As Double
    Private _OrderItem_Price_Bal As Double
#End Region

#Region "Public Properties"
	''' <summary>
	''' Update and Delete both find their row by this key. Update also writes the key back to
	''' itself, so Update never changes a row's key.
	''' </summary>
	Public Property AssetTransaction_Index() As String 
		Get
			AssetTransaction_Index = _AssetTransaction_Index
		End Get 
		Set (ByVal Value As string)
			_AssetTransaction_Index =	Value
		End Set 
	End Property 

	Public Property AssetTransaction_Id() As String 
		Get
			AssetTransaction_Id = _AssetTransaction_Id
		End Get 
		Set (ByVal Value As string)
			_AssetTransaction_Id =	Value
		End Set 
	End Property 

	Public Property Asset_No() As String 
		Get
			Asset_No = _Asset_No
		End Get 
		Set (ByVal Value As string)
			_Asset_No =	Value
		End Set 
	End Property 

	Public Property Serial_No() As String 
		Get
			Serial_No = _Serial_No
		End Get 
		Set (ByVal Value As string)
			_Serial_No =	Value
		End Set 
	End Property 

	Public Property Customer_Index() As String 
		Get
			Customer_Index = _Customer_Index
		End Get 
		Set (ByVal Value As string)
			_Customer_Index =	Value
		End Set 
	End Property 

	Public Property Order_Index() As String 
		Get
			Order_Index = _Order_Index
		End Get 
		Set (ByVal Value As string)
			_Order_Index =	Value
		End Set 
	End Property 

	''' <summary>
	''' Order_date, Transation_Date, add_date and update_date are sent as smalldatetime. That type
	''' rounds to the minute and accepts only a limited range, and an unset Date value falls outside
	''' that range, so the server rejects the write.
	''' </summary>
	Public Property Order_date() As Date 
		Get
			Order_date = _Order_date
		End Get 
		Set (ByVal Value As Date)
			_Order_date =	Value
		End Set 
	End Property 

	Public Property Transation_Date() As Date 
		Get
			Transation_Date = _Transation_Date
		End Get 
		Set (ByVal Value As Date)
			_Transation_Date =	Value
		End Set 
	End Property 

	Public Property OrderItem_Index() As String 
		Get
			OrderItem_Index = _OrderItem_Index
		End Get 
		Set (ByVal Value As string)
			_OrderItem_Index =	Value
		End Set 
	End Property 

	Public Property Product_Index() As String 
		Get
			Product_Index = _Product_Index
		End Get 
		Set (ByVal Value As string)
			_Product_Index =	Value
		End Set 
	End Property 

	Public Property ProductType_Index() As String 
		Get
			ProductType_Index = _ProductType_Index
		End Get 
		Set (ByVal Value As string)
			_ProductType_Index =	Value
		End Set 
	End Property 

	Public Property DocumentType_Index() As String 
		Get
			DocumentType_Index = _DocumentType_Index
		End Get 
		Set (ByVal Value As string)
			_DocumentType_Index =	Value
		End Set 
	End Property 

	''' <summary>
	''' Description is the only text column sent as NVarChar. The other strings go as VarChar and
	''' keep only characters the column's code page can hold.
	''' </summary>
	Public Property Description() As String 
		Get
			Description = _Description
		End Get 
		Set (ByVal Value As string)
			_Description =	Value
		End Set 
	End Property 

	Public Property ItemDefinition_Index() As String 
		Get
			ItemDefinition_Index = _ItemDefinition_Index
		End Get 
		Set (ByVal Value As string)
			_ItemDefinition_Index =	Value
		End Set 
	End Property 

	Public Property Sku_Index() As String 
		Get
			Sku_Index = _Sku_Index
		End Get 
		Set (ByVal Value As string)
			_Sku_Index =	Value
		End Set 
	End Property 

	Public Property Lot_No() As String 
		Get
			Lot_No = _Lot_No
		End Get 
		Set (ByVal Value As string)
			_Lot_No =	Value
		End Set 
	End Property 

	Public Property PLot() As String 
		Get
			PLot = _PLot
		End Get 
		Set (ByVal Value As string)
			_PLot =	Value
		End Set 
	End Property 

	Public Property ItemStatus_Index() As String 
		Get
			ItemStatus_Index = _ItemStatus_Index
		End Get 
		Set (ByVal Value As string)
			_ItemStatus_Index =	Value
		End Set 
	End Property 

	Public Property New_ItemStatus_Index() As String 
		Get
			New_ItemStatus_Index = _New_ItemStatus_Index
		End Get 
		Set (ByVal Value As string)
			_New_ItemStatus_Index =	Value
		End Set 
	End Property 

	''' <summary>
	''' SaveDataTransaction sets the stored Process_Id column to 1 directly and does not use this
	''' property.
	''' </summary>
	Public Property Process_Id() As Integer 
		Get
			Process_Id = _Process_Id
		End Get 
		Set (ByVal Value As Integer)
			_Process_Id =	Value
		End Set 
	End Property 

	Public Property Tag_No() As String 
		Get
			Tag_No = _Tag_No
		End Get 
		Set (ByVal Value As string)
			_Tag_No =	Value
		End Set 
	End Property 

	Public Property From_Location_Index() As String 
		Get
			From_Location_Index = _From_Location_Index
		End Get 
		Set (ByVal Value As string)
			_From_Location_Index =	Value
		End Set 
	End Property 

	Public Property To_Location_Index() As String 
		Get
			To_Location_Index = _To_Location_Index
		End Get 
		Set (ByVal Value As string)
			_To_Location_Index =	Value
		End Set 
	End Property 

	Public Property Location_Alias_To() As String 
		Get
			Location_Alias_To = _Location_Alias_To
		End Get 
		Set (ByVal Value As string)
			_Location_Alias_To =	Value
		End Set 
	End Property 

	Public Property Location_Alias_From() As String 
		Get
			Location_Alias_From = _Location_Alias_From
		End Get 
		Set (ByVal Value As string)
			_Location_Alias_From =	Value
		End Set 
	End Property 

	Public Property Qty_In() As Double 
		Get
			Qty_In = _Qty_In
		End Get 
		Set (ByVal Value As Double)
			_Qty_In =	Value
		End Set 
	End Property 

	Public Property Weight_In() As Double 
		Get
			Weight_In = _Weight_In
		End Get 
		Set (ByVal Value As Double)
			_Weight_In =	Value
		End Set 
	End Property 

	Public Property Volume_In() As Double 
		Get
			Volume_In = _Volume_In
		End Get 
		Set (ByVal Value As Double)
			_Volume_In =	Value
		End Set 
	End Property 

	Public Property Qty_Out() As Double 
		Get
			Qty_Out = _Qty_Out
		End Get 
		Set (ByVal Value As Double)
			_Qty_Out =	Value
		End Set 
	End Property 

	Public Property Weight_Out() As Double 
		Get
			Weight_Out = _Weight_Out
		End Get 
		Set (ByVal Value As Double)
			_Weight_Out =	Value
		End Set 
	End Property 

	Public Property Volume_Out() As Double 
		Get
			Volume_Out = _Volume_Out
		End Get 
		Set (ByVal Value As Double)
			_Volume_Out =	Value
		End Set 
	End Property 

	''' <summary>
	''' getTranBal overwrites this property and the other eight balance properties with the stored
	''' value plus one. A later Insert writes whatever value is here at that time.
	''' </summary>
	Public Property Qty_Sku_Bal() As Double 
		Get
			Qty_Sku_Bal = _Qty_Sku_Bal
		End Get 
		Set (ByVal Value As Double)
			_Qty_Sku_Bal =	Value
		End Set 
	End Property 

	Public Property Weight_Sku_Bal() As Double 
		Get
			Weight_Sku_Bal = _Weight_Sku_Bal
		End Get 
		Set (ByVal Value As Double)
			_Weight_Sku_Bal =	Value
		End Set 
	End Property 

	Public Property Volume_Sku_Bal() As Double 
		Get
			Volume_Sku_Bal = _Volume_Sku_Bal
		End Get 
		Set (ByVal Value As Double)
			_Volume_Sku_Bal =	Value
		End Set 
	End Property 

	Public Property Qty_PLot_Bal() As Double 
		Get
			Qty_PLot_Bal = _Qty_PLot_Bal
		End Get 
		Set (ByVal Value As Double)
			_Qty_PLot_Bal =	Value
		End Set 
	End Property 

	Public Property Weight_PLot_Bal() As Double 
		Get
			Weight_PLot_Bal = _Weight_PLot_Bal
		End Get 
		Set (ByVal Value As Double)
			_Weight_PLot_Bal =	Value
		End Set 
	End Property 

	Public Property Volume_PLot_Bal() As Double 
		Get
			Volume_PLot_Bal = _Volume_PLot_Bal
		End Get 
		Set (ByVal Value As Double)
			_Volume_PLot_Bal =	Value
		End Set 
	End Property 

	Public Property Qty_ItemStatus_Bal() As Double 
		Get
			Qty_ItemStatus_Bal = _Qty_ItemStatus_Bal
		End Get 
		Set (ByVal Value As Double)
			_Qty_ItemStatus_Bal =	Value
		End Set 
	End Property 

	Public Property Weight_ItemStatus_Bal() As Double 
		Get
			Weight_ItemStatus_Bal = _Weight_ItemStatus_Bal
		End Get 
		Set (ByVal Value As Double)
			_Weight_ItemStatus_Bal =	Value
		End Set 
	End Property 

	Public Property Volume_ItemStatus_Bal() As Double 
		Get
			Volume_ItemStatus_Bal = _Volume_ItemStatus_Bal
		End Get 
		Set (ByVal Value As Double)
			_Volume_ItemStatus_Bal =	Value
		End Set 
	End Property 

	Public Property Move_Qty() As Double 
		Get
			Move_Qty = _Move_Qty
		End Get 
		Set (ByVal Value As Double)
			_Move_Qty =	Value
		End Set 
	End Property 

	Public Property Qty_Variance() As Double 
		Get
			Qty_Variance = _Qty_Variance
		End Get 
		Set (ByVal Value As Double)
			_Qty_Variance =	Value
		End Set 
	End Property 

	''' <summary>
	''' The audit fields are written exactly as set. No method here fills in the user, date or
	''' branch by itself.
	''' </summary>
	Public Property add_by() As String 
		Get
			add_by = _add_by
		End Get 
		Set (ByVal Value As string)
			_add_by =	Value
		End Set 
	End Property 

	Public Property add_date() As Date 
		Get
			add_date = _add_date
		End Get 
		Set (ByVal Value As Date)
			_add_date =	Value
		End Set 
	End Property 

	Public Property add_branch() As Integer 
		Get
			add_branch = _add_branch
		End Get 
		Set (ByVal Value As Integer)
			_add_branch =	Value
		End Set 
	End Property 

	Public Property update_by() As String 
		Get
			update_by = _update_by
		End Get 
		Set (ByVal Value As string)
			_update_by =	Value
		End Set 
	End Property 

	Public Property update_date() As Date 
		Get
			update_date = _update_date
		End Get 
		Set (ByVal Value As Date)
			_update_date =	Value
		End Set 
	End Property 

	Public Property update_branch() As Integer 
		Get
			update_branch = _update_branch
		End Get 
		Set (ByVal Value As Integer)
			_update_branch =	Value
		End Set 
	End Property 

	''' <summary>
	''' SaveDataTransaction fills the stored Referent_1 and Referent_2 columns from the order item's
	''' Str1 and Str2, not from these properties.
	''' </summary>
	Public Property Referent_1() As String 
		Get
			Referent_1 = _Referent_1
		End Get 
		Set (ByVal Value As string)
			_Referent_1 =	Value
		End Set 
	End Property 

	Public Property Referent_2() As String 
		Get
			Referent_2 = _Referent_2
		End Get 
		Set (ByVal Value As string)
			_Referent_2 =	Value
		End Set 
	End Property 

	Public Property Qty_Item_In() As Double 
		Get
			Qty_Item_In = _Qty_Item_In
		End Get 
		Set (ByVal Value As Double)
			_Qty_Item_In =	Value
		End Set 
	End Property 

	Public Property Qty_Item_Out() As Double 
		Get
			Qty_Item_Out = _Qty_Item_Out
		End Get 
		Set (ByVal Value As Double)
			_Qty_Item_Out =	Value
		End Set 
	End Property 

	Public Property Qty_Item_Bal() As Double 
		Get
			Qty_Item_Bal = _Qty_Item_Bal
		End Get 
		Set (ByVal Value As Double)
			_Qty_Item_Bal =	Value
		End Set 
	End Property 

	Public Property OrderItem_Price_In() As Double 
		Get
			OrderItem_Price_In = _OrderItem_Price_In
		End Get 
		Set (ByVal Value As Double)
			_OrderItem_Price_In =	Value
		End Set 
	End Property 

	Public Property OrderItem_Price_Out() As Double 
		Get
			OrderItem_Price_Out = _OrderItem_Price_Out
		End Get 
		Set (ByVal Value As Double)
			_OrderItem_Price_Out =	Value
		End Set 
	End Property 

	Public Property OrderItem_Price_Bal() As Double 
		Get
			OrderItem_Price_Bal = _OrderItem_Price_Bal
		End Get 
		Set (ByVal Value As Double)
			_OrderItem_Price_Bal =	Value
		End Set 
	End Property 

#End Region

	''' <summary>
	''' Loads every tb_AssetLocationBalancetTransaction row whose status_id is 0 into DataTable, so
	''' rows that Delete has marked with -1 drop out. The steps run in a fixed order: set the SQL,
	''' connect, fill, copy the table. The disconnect sits in Finally, so the connection closes even
	''' when the fill throws.
	''' </summary>
	Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     * " & _
                        " FROM tb_AssetLocationBalancetTransaction " & _
                        " WHERE    status_id = 0 "
            Me.SetSQLString = strSQL

            Me.connectDB()

            Me.EXEC_DataAdapter()

            ' Replaces the reference held by this instance. A DataTable the caller got earlier
            ' from the property still holds the old rows.
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            ' Passes the error on to the caller. The Finally block below still closes the
            ' connection.
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the tb_AssetTransaction rows for one order item inside the caller's open connection
    ''' and transaction, so it also sees rows that transaction has written but not yet committed. It
    ''' neither opens nor closes the connection.
    ''' </summary>
    Public Function getAsset(ByRef Connection As SqlConnection, ByRef myTrans As SqlTransaction, _
 ByVal pstrOrder_Index As String, ByVal pstrOrderItem_Index As String) As DataSet

        Dim strSQL As String = ""
        Dim strWHERE As String = ""
        Try


            strSQL = " Select * "
            strSQL &= " FROM  tb_AssetTransaction "
            strSQL = strSQL & " WHERE Order_Index = @Order_Index and OrderItem_Index = @OrderItem_Index "
            strSQL &= strWHERE

            ' Binds the shared command to the caller's connection and transaction. Although the
            ' arguments are ByRef, neither is reassigned.
            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strSQL
                .Parameters.Clear()
                ' If() turns a Nothing argument into an empty string, so the parameter always
                ' carries a value and is never reported as unsupplied.
                .Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = If(pstrOrder_Index, "")
                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar).Value = If(pstrOrderItem_Index, "")
            End With

            ' The transaction is set again on the adapter's select command because SqlClient will
            ' not run a command on a connection with a pending transaction unless the command is
            ' enlisted in it.
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            ' DS is inherited instance state and is replaced on every read. Keep the returned
            ' reference rather than reading DS later, because another read on this instance
            ' reassigns it.
            DS = New DataSet
            DataAdapter.Fill(DS, "LB")
            ' Both paths return the same DataSet, so an empty result comes back too. Callers must
            ' check Tables("LB").Rows.Count themselves.
            If DS.Tables("LB").Rows.Count > 0 Then
                Return DS
            End If

        Catch ex As Exception
            Throw ex
        End Try
        Return DS
    End Function
    ''' <summary>
    ''' Runs the caller's SQL text exactly as given and exposes the result through DataTable, so the
    ''' text must be a complete statement with its values inline. The ByRef string is not changed.
    ''' </summary>
    Public Sub GetAssetHistory(ByRef strSQL As String)
        Try
            Me.SetSQLString = strSQL

            Me.connectDB()

            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
	''' <summary>
	''' Adds one tb_AssetTransaction row from the current property values. It uses its own short
	''' connection and no transaction, so it cannot join a transaction the caller passed to getAsset
	''' or getTranBal. Each column in the list has a matching parameter in the same position.
	''' </summary>
	Public Sub Insert()
        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO tb_AssetTransaction" & _
 "(AssetTransaction_Index,AssetTransaction_Id,Asset_No,Serial_No,Customer_Index,Order_Index,Order_date,Transation_Date,OrderItem_Index,Product_Index,ProductType_Index,DocumentType_Index,Description,ItemDefinition_Index,Sku_Index,Lot_No,PLot,ItemStatus_Index,New_ItemStatus_Index,Process_Id,Tag_No,From_Location_Index,To_Location_Index,Location_Alias_To,Location_Alias_From,Qty_In,Weight_In,Volume_In,Qty_Out,Weight_Out,Volume_Out,Qty_Sku_Bal,Weight_Sku_Bal,Volume_Sku_Bal,Qty_PLot_Bal,Weight_PLot_Bal,Volume_PLot_Bal,Qty_ItemStatus_Bal,Weight_ItemStatus_Bal,Volume_ItemStatus_Bal,Move_Qty,Qty_Variance,add_by,add_date,add_branch,update_by,update_date,update_branch,Referent_1,Referent_2,Qty_Item_In,Qty_Item_Out,Qty_Item_Bal,OrderItem_Price_In,OrderItem_Price_Out,OrderItem_Price_Bal) " & _
 "      VALUES(@AssetTransaction_Index,@AssetTransaction_Id,@Asset_No,@Serial_No,@Customer_Index,@Order_Index,@Order_date,@Transation_Date,@OrderItem_Index,@Product_Index,@ProductType_Index,@DocumentType_Index,@Description,@ItemDefinition_Index,@Sku_Index,@Lot_No,@PLot,@ItemStatus_Index,@New_ItemStatus_Index,@Process_Id,@Tag_No,@From_Location_Index,@To_Location_Index,@Location_Alias_To,@Location_Alias_From,@Qty_In,@Weight_In,@Volume_In,@Qty_Out,@Weight_Out,@Volume_Out,@Qty_Sku_Bal,@Weight_Sku_Bal,@Volume_Sku_Bal,@Qty_PLot_Bal,@Weight_PLot_Bal,@Volume_PLot_Bal,@Qty_ItemStatus_Bal,@Weight_ItemStatus_Bal,@Volume_ItemStatus_Bal,@Move_Qty,@Qty_Variance,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@Referent_1,@Referent_2,@Qty_Item_In,@Qty_Item_Out,@Qty_Item_Bal,@OrderItem_Price_In,@OrderItem_Price_Out,@OrderItem_Price_Bal)"

            ' The parameters go on the inherited SQLServerCommand and are cleared first, so
            ' nothing from an earlier call on this instance is carried over. A string field left
            ' as Nothing yields a parameter with no value, which SqlClient reports as not
            ' supplied, so set every string property, even to an empty string. Text longer than a
            ' parameter's declared size is cut to that size when sent.
            With SQLServerCommand.Parameters
                .Clear()
				.Add(New SqlParameter("@AssetTransaction_Index", SqlDbType.VarChar,13)).Value = _AssetTransaction_Index
				.Add(New SqlParameter("@AssetTransaction_Id", SqlDbType.VarChar,50)).Value = _AssetTransaction_Id
				.Add(New SqlParameter("@Asset_No", SqlDbType.VarChar,50)).Value = _Asset_No
				.Add(New SqlParameter("@Serial_No", SqlDbType.VarChar,50)).Value = _Serial_No
				.Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar,13)).Value = _Customer_Index
				.Add(New SqlParameter("@Order_Index", SqlDbType.VarChar,13)).Value = _Order_Index
				.Add(New SqlParameter("@Order_date", SqlDbType.SmallDateTime,16)).Value = _Order_date
				.Add(New SqlParameter("@Transation_Date", SqlDbType.SmallDateTime,16)).Value = _Transation_Date
				.Add(New SqlParameter("@OrderItem_Index", SqlDbType.VarChar,13)).Value = _OrderItem_Index
				.Add(New SqlParameter("@Product_Index", SqlDbType.VarChar,13)).Value = _Product_Index
				.Add(New SqlParameter("@ProductType_Index", SqlDbType.VarChar,13)).Value = _ProductType_Index
				.Add(New SqlParameter("@DocumentType_Index", SqlDbType.VarChar,13)).Value = _DocumentType_Index
				.Add(New SqlParameter("@Description", SqlDbType.NVarChar,100)).Value = _Description
				.Add(New SqlParameter("@ItemDefinition_Index", SqlDbType.VarChar,13)).Value = _ItemDefinition_Index
				.Add(New SqlParameter("@Sku_Index", SqlDbType.VarChar,50)).Value = _Sku_Index
				.Add(New SqlParameter("@Lot_No", SqlDbType.VarChar,50)).Value = _Lot_No
				.Add(New SqlParameter("@PLot", SqlDbType.VarChar,50)).Value = _PLot
				.Add(New SqlParameter("@ItemStatus_Index", SqlDbType.VarChar,13)).Value = _ItemStatus_Index
				.Add(New SqlParameter("@New_ItemStatus_Index", SqlDbType.VarChar,13)).Value = _New_ItemStatus_Index
				.Add(New SqlParameter("@Process_Id", SqlDbType.Int,10)).Value = _Process_Id
				.Add(New SqlParameter("@Tag_No", SqlDbType.VarChar,50)).Value = _Tag_No
				.Add(New SqlParameter("@From_Location_Index", SqlDbType.VarChar,50)).Value = _From_Location_Index
				.Add(New SqlParameter("@To_Location_Index", SqlDbType.VarChar,50)).Value = _To_Location_Index
				.Add(New SqlParameter("@Location_Alias_To", SqlDbType.VarChar,50)).Value = _Location_Alias_To
				.Add(New SqlParameter("@Location_Alias_From", SqlDbType.VarChar,50)).Value = _Location_Alias_From
				.Add(New SqlParameter("@Qty_In", SqlDbType.Float,15)).Value = _Qty_In
				.Add(New SqlParameter("@Weight_In", SqlDbType.Float,15)).Value = _Weight_In
				.Add(New SqlParameter("@Volume_In", SqlDbType.Float,15)).Value = _Volume_In
				.Add(New SqlParameter("@Qty_Out", SqlDbType.Float,15)).Value = _Qty_Out
				.Add(New SqlParameter("@Weight_Out", SqlDbType.Float,15)).Value = _Weight_Out
				.Add(New SqlParameter("@Volume_Out", SqlDbType.Float,15)).Value = _Volume_Out
				.Add(New SqlParameter("@Qty_Sku_Bal", SqlDbType.Float,15)).Value = _Qty_Sku_Bal
				.Add(New SqlParameter("@Weight_Sku_Bal", SqlDbType.Float,15)).Value = _Weight_Sku_Bal
				.Add(New SqlParameter("@Volume_Sku_Bal", SqlDbType.Float,15)).Value = _Volume_Sku_Bal
				.Add(New SqlParameter("@Qty_PLot_Bal", SqlDbType.Float,15)).Value = _Qty_PLot_Bal
				.Add(New SqlParameter("@Weight_PLot_Bal", SqlDbType.Float,15)).Value = _Weight_PLot_Bal
				.Add(New SqlParameter("@Volume_PLot_Bal", SqlDbType.Float,15)).Value = _Volume_PLot_Bal
				.Add(New SqlParameter("@Qty_ItemStatus_Bal", SqlDbType.Float,15)).Value = _Qty_ItemStatus_Bal
				.Add(New SqlParameter("@Weight_ItemStatus_Bal", SqlDbType.Float,15)).Value = _Weight_ItemStatus_Bal
				.Add(New SqlParameter("@Volume_ItemStatus_Bal", SqlDbType.Float,15)).Value = _Volume_ItemStatus_Bal
				.Add(New SqlParameter("@Move_Qty", SqlDbType.Float,15)).Value = _Move_Qty
				.Add(New SqlParameter("@Qty_Variance", SqlDbType.Float,15)).Value = _Qty_Variance
				.Add(New SqlParameter("@add_by", SqlDbType.VarChar,50)).Value = _add_by
				.Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime,16)).Value = _add_date
				.Add(New SqlParameter("@add_branch", SqlDbType.Int,10)).Value = _add_branch
				.Add(New SqlParameter("@update_by", SqlDbType.VarChar,50)).Value = _update_by
				.Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime,16)).Value = _update_date
				.Add(New SqlParameter("@update_branch", SqlDbType.Int,10)).Value = _update_branch
				.Add(New SqlParameter("@Referent_1", SqlDbType.VarChar,100)).Value = _Referent_1
				.Add(New SqlParameter("@Referent_2", SqlDbType.VarChar,100)).Value = _Referent_2
				.Add(New SqlParameter("@Qty_Item_In", SqlDbType.Float,15)).Value = _Qty_Item_In
				.Add(New SqlParameter("@Qty_Item_Out", SqlDbType.Float,15)).Value = _Qty_Item_Out
				.Add(New SqlParameter("@Qty_Item_Bal", SqlDbType.Float,15)).Value = _Qty_Item_Bal
				.Add(New SqlParameter("@OrderItem_Price_In", SqlDbType.Float,15)).Value = _OrderItem_Price_In
				.Add(New SqlParameter("@OrderItem_Price_Out", SqlDbType.Float,15)).Value = _OrderItem_Price_Out
				.Add(New SqlParameter("@OrderItem_Price_Bal", SqlDbType.Float,15)).Value = _OrderItem_Price_Bal
            End With
            ' Sets the text, the command type and non-query mode before connecting and executing.
            ' Update and Delete follow the same order.
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery

            Me.connectDB()

            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Clears the shared result table even when the insert succeeds, so DataTable returns
            ' Nothing until the next read.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' For one order, reads each order-item location row joined to its order, order item, SKU,
    ''' product and location balance. For each row it then updates tb_AssetLocationBalance and
    ''' tb_AssetTransaction for that order item. All of it runs in one transaction begun here: the
    ''' commit follows the last row, and any exception rolls back every update already made. The
    ''' method is Overridable, so a derived class can replace the whole flow.
    ''' </summary>
    Public Overridable Sub SaveDataTransaction(ByVal Order_Index As String)
        Dim myTrans As SqlTransaction
        Dim strSQL As String = ""

        connectDB()

        ' Begins the transaction on the inherited Connection opened just above and enlists the
        ' shared command at once, so the select below runs inside it.
        myTrans = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTrans
        Try

            ' The inner join to tb_LocationBalance drops order items with no balance row and
            ' repeats an item once for each balance row it has. The right outer joins keep rows
            ' whose SKU or product is absent; their ProductType_Index is then null, and ToString
            ' later sends it as an empty string.
            strSQL = "  SELECT     OIL.OrderItem_Index, OIL.Order_Index, OIL.Sku_Index, OIL.Lot_No, OIL.Location_Index, OIL.Tag_No, OIL.PLot, OIL.ItemStatus_Index, OIL.Ratio, "
            strSQL &= "     OIL.Total_Qty, OIL.Weight, OIL.Volume, OIL.Serial_No, OIL.PalletType_Index, OIL.Pallet_Qty, O.Order_Date, O.DocumentType_Index, " & _
                         "   O.Customer_Index, OI.IsMfg_Date, OI.Mfg_Date, OI.IsExp_Date, OI.Exp_Date, OIL.Qty, OIL.Package_Index, O.Order_No, OIL.MixPallet, " & _
                         " OI.ItemDefinition_Index, OI.Str1 AS Referent1, OI.Str2 AS Referent2, O.DocumentType_Index AS Expr1, dbo.ms_Product.ProductType_Index,LB.LocationBalance_Index " & _
                         "  FROM         dbo.ms_Product RIGHT OUTER JOIN" & _
                         "   dbo.ms_SKU ON dbo.ms_Product.Product_Index = dbo.ms_SKU.Product_Index RIGHT OUTER JOIN" & _
                         "  dbo.tb_OrderItemLocation OIL INNER JOIN" & _
                         "  dbo.tb_OrderItem OI ON OIL.OrderItem_Index = OI.OrderItem_Index INNER JOIN" & _
                         "  dbo.tb_Order O ON OIL.Order_Index = O.Order_Index ON dbo.ms_SKU.Sku_Index = OIL.Sku_Index INNER JOIN" & _
                         "  dbo.tb_LocationBalance  LB ON LB.OrderItem_Index = OI.OrderItem_Index"
            strSQL = strSQL & "  WHERE OIL.Order_Index=@Order_Index   "

            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strSQL
                ' A timeout of zero means the command never times out, so the select on a large
                ' order waits as long as it takes.
                .CommandTimeout = 0
                .Parameters.Clear()
                .Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = If(Order_Index, "")
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            Me.DS = New DataSet
            ' The result table is named tbl, and every read in the loop below looks it up by that
            ' name.
            DataAdapter.Fill(DS, "tbl")

            ' With no matching rows the loop is skipped, and the transaction is still committed
            ' with nothing in it.
            If DS.Tables("tbl").Rows.Count <> 0 Then
                For i As Integer = 0 To DS.Tables("tbl").Rows.Count - 1
                    ' The statement is rebuilt on each pass because strSQL is switched to the
                    ' second update later in the same pass.
                    strSQL = " UPDATE tb_AssetLocationBalance "
                    strSQL &= " SET "
                    strSQL &= "  OrderItem_Index=@OrderItem_Index,LocationBalance_Index=@LocationBalance_Index,Location_Index=@Location_Index,Tag_No=@Tag_No,ItemStatus_Index=@ItemStatus_Index"
                    strSQL &= " ,Package_Index=@Package_Index,Qty_Bal=@Qty_Bal,Weight_Bal=@Weight_Bal,Volume_Bal=@Volume_Bal,IsExp_Date=@IsExp_Date,IsMfg_Date=@IsMfg_Date"
                    strSQL &= " ,Mfg_Date=@Mfg_Date,Exp_Date=@Exp_Date"
                    strSQL &= " WHERE Order_Index=@Order_Index AND OrderItem_Index=@OrderItem_Index "
                    ' This is another name for the shared command, not a new command, which is why
                    ' its parameters are cleared before the new ones are added.
                    Dim SqlCommand As SqlCommand = Me.SQLServerCommand
                    With SqlCommand
                        .Parameters.Clear()

                        '@OrderItem_Index(13,0)
                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i).Item("OrderItem_Index").ToString
                        '@Order_Index(13,0)
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i).Item("Order_Index").ToString
                        '@LocationBalance_Index(13,0)
                        .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i).Item("LocationBalance_Index").ToString
                        '@Location_Index(13,0)
                        .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i).Item("Location_Index").ToString
                        '@Tag_No(50,0)
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(i).Item("Tag_No").ToString
                        '@ItemStatus_Index(13,0)
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i).Item("ItemStatus_Index").ToString
                        '@Ratio
                        .Parameters.Add("@Ratio", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(i).Item("Ratio")
                        '@Qty_Bal
                        .Parameters.Add("@Qty_Bal", SqlDbType.Float, 8).Value = 1
                        ' Each balance row gets a quantity of 1 above, while weight and volume
                        ' come from the location row. Dividing the Object cell by 1 makes late
                        ' binding turn it into a number, which is stored as Double.
                        Dim lng_Weight As Double = 0
                        Dim lng_Volume As Double = 0
                        lng_Weight = DS.Tables("tbl").Rows(i).Item("Weight") / 1
                        lng_Volume = DS.Tables("tbl").Rows(i).Item("Volume") / 1
                        ' Only positive amounts are kept: a weight of 3.5 is sent as 3.5, while 0
                        ' or -2 is sent as 0. Volume follows the same rule below.
                        If lng_Weight > 0 Then
                            .Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = lng_Weight
                        Else
                            .Parameters.Add("@Weight_Bal", SqlDbType.Float, 8).Value = 0
                        End If
                        If lng_Volume > 0 Then
                            .Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = lng_Volume
                        Else
                            .Parameters.Add("@Volume_Bal", SqlDbType.Float, 8).Value = 0
                        End If
                        '@IsExp_Date
                        .Parameters.Add("@IsExp_Date", SqlDbType.Bit, 1).Value = DS.Tables("tbl").Rows(i).Item("IsExp_Date")
                        '@IsMfg_Date
                        .Parameters.Add("@IsMfg_Date", SqlDbType.Bit, 1).Value = DS.Tables("tbl").Rows(i).Item("IsMfg_Date")
                        '@Exp_Date
                        .Parameters.Add("@Exp_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("tbl").Rows(i).Item("Exp_Date")
                        '@Mfg_Date
                        .Parameters.Add("@Mfg_Date", SqlDbType.SmallDateTime, 4).Value = DS.Tables("tbl").Rows(i).Item("Mfg_Date")
                        '@Package_Index(50,0)
                        .Parameters.Add("@Package_Index", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(i).Item("Package_Index").ToString

                    End With

                    ' Runs the first update inside the open transaction. When several rows share
                    ' an order item, each pass rewrites the same balance rows, and the values from
                    ' the last such row remain.
                    Me.SetSQLString = strSQL
                    Me.SetCommandType = enuCommandType.Text
                    Me.SetEXEC_TYPE = EXEC.NonQuery
                    Me.EXEC_Command()

                    ' The second update rewrites the asset transaction rows of the same order
                    ' item, taking location, status, lot and reference values from the same joined
                    ' row.
                    strSQL = " UPDATE tb_AssetTransaction "
                    strSQL &= " SET "
                    strSQL &= " Lot_No=@Lot_No,PLot=@PLot,ItemStatus_Index=@ItemStatus_Index,Process_Id=@Process_Id,Transation_Date=@Transation_Date,Tag_No=@Tag_No,From_Location_Index=@From_Location_Index,To_Location_Index=@To_Location_Index"
                    strSQL &= " ,ItemDefinition_Index=@ItemDefinition_Index,Customer_Index=@Customer_Index,DocumentType_Index=@DocumentType_Index,Referent_1=@Referent_1,Referent_2=@Referent_2,Order_Date=@Order_Date,OrderItem_Index=@OrderItem_Index,ProductType_Index=@ProductType_Index"
                    strSQL &= " WHERE Order_Index=@Order_Index AND OrderItem_Index=@OrderItem_Index "

                    ' This reuses the shared command again. In this update both
                    ' From_Location_Index and To_Location_Index take the row's Location_Index,
                    ' Process_Id is set to 1, and Referent_1 and Referent_2 come from the
                    ' Referent1 and Referent2 aliases.
                    Dim SqlCommand2 As SqlCommand = Me.SQLServerCommand
                    With SqlCommand2
                        .Parameters.Clear()

                        '@Lot_No(50,0)
                        .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(i).Item("Lot_No").ToString
                        '@From_Location_Index(13,0)
                        .Parameters.Add("@From_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i).Item("Location_Index").ToString
                        '@To_Location_Index(13,0)
                        .Parameters.Add("@To_Location_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i).Item("Location_Index").ToString
                        '@Tag_No(50,0)
                        .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(i).Item("Tag_No").ToString


                        '@PLot(50,0)
                        .Parameters.Add("@PLot", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(i).Item("PLot").ToString
                        '@ItemStatus_Index(13,0)
                        .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i).Item("ItemStatus_Index").ToString
                        '@Weight_In
                        .Parameters.Add("@Weight_In", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(i).Item("Weight")
                        '@Volume_In
                        .Parameters.Add("@Volume_In", SqlDbType.Float, 8).Value = DS.Tables("tbl").Rows(i).Item("Volume")
                        ' The order date is cut to midnight and sent as both Transation_Date and
                        ' Order_Date, so an order placed at 14:35 gets 00:00 of the same day.
                        ' CDate throws on a null cell, and that rolls back the whole order.
                        Dim dteDate As Date
                        dteDate = CDate(DS.Tables("tbl").Rows(i).Item("Order_date")).Date
                        '@Transation_Date
                        .Parameters.Add("@Transation_Date", SqlDbType.SmallDateTime, 4).Value = dteDate
                        '@Process_id
                        .Parameters.Add("@Process_id", SqlDbType.Float, 8).Value = 1

                        '@ItemDefinition_Index(50,0)
                        .Parameters.Add("@ItemDefinition_Index", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(i).Item("ItemDefinition_Index").ToString
                        '@Customer_Index(50,0)
                        .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(i).Item("Customer_Index").ToString
                        '@DocumentType_Index(50,0)
                        .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 50).Value = DS.Tables("tbl").Rows(i).Item("DocumentType_Index").ToString

                        '@Referent_1(100,0)
                        .Parameters.Add("@Referent_1", SqlDbType.VarChar, 100).Value = DS.Tables("tbl").Rows(i).Item("Referent1").ToString
                        '@Referent_2(100,0)
                        .Parameters.Add("@Referent_2", SqlDbType.VarChar, 100).Value = DS.Tables("tbl").Rows(i).Item("Referent2").ToString
                        '@Order_Index(13,0)
                        .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i).Item("Order_Index").ToString
                        '@Order_date
                        .Parameters.Add("@Order_date", SqlDbType.SmallDateTime, 4).Value = dteDate
                        '@OrderItem_Index(13,0)
                        .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i).Item("OrderItem_Index").ToString
                        '@ProductType_Index(13,0)
                        .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = DS.Tables("tbl").Rows(i).Item("ProductType_Index").ToString

                    End With

                    Me.SetSQLString = strSQL
                    Me.SetCommandType = enuCommandType.Text
                    Me.SetEXEC_TYPE = EXEC.NonQuery

                    Me.connectDB()

                    Me.EXEC_Command()

                Next
            End If
            ' Reached only after both updates of every row have run without an exception.
            myTrans.Commit()
        Catch ex As Exception
            ' Undoes the updates of all earlier passes as well, then passes the error on to the
            ' caller.
            myTrans.Rollback()
            Throw ex
        Finally
            ' Runs after either the commit or the rollback, so the transaction is released and the
            ' connection closed in both cases.
            myTrans.Dispose()
            Me.disconnectDB()
        End Try

    End Sub
	''' <summary>
	''' Overwrites every column of the tb_AssetLocationBalancetTransaction row whose
	''' AssetTransaction_Index matches the property, using the current property values. Load all
	''' properties first, because any left unset replace the stored values with defaults. It uses
	''' its own connection and no transaction, and if no row has that key the statement changes
	''' nothing.
	''' </summary>
	Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = " UPDATE tb_AssetLocationBalancetTransaction " & _
 "SET AssetTransaction_Index=@AssetTransaction_Index,     AssetTransaction_Id=@AssetTransaction_Id,     Asset_No=@Asset_No,     Serial_No=@Serial_No,     Customer_Index=@Customer_Index,     Order_Index=@Order_Index,     Order_date=@Order_date,     Transation_Date=@Transation_Date,     OrderItem_Index=@OrderItem_Index,     Product_Index=@Product_Index,     ProductType_Index=@ProductType_Index,     DocumentType_Index=@DocumentType_Index,     Description=@Description,     ItemDefinition_Index=@ItemDefinition_Index,     Sku_Index=@Sku_Index,     Lot_No=@Lot_No,     PLot=@PLot,     ItemStatus_Index=@ItemStatus_Index,     New_ItemStatus_Index=@New_ItemStatus_Index,     Process_Id=@Process_Id,     Tag_No=@Tag_No,     From_Location_Index=@From_Location_Index,     To_Location_Index=@To_Location_Index,     Location_Alias_To=@Location_Alias_To,     Location_Alias_From=@Location_Alias_From,     Qty_In=@Qty_In,     Weight_In=@Weight_In,     Volume_In=@Volume_In,     Qty_Out=@Qty_Out,     Weight_Out=@Weight_Out,     Volume_Out=@Volume_Out,     Qty_Sku_Bal=@Qty_Sku_Bal,     Weight_Sku_Bal=@Weight_Sku_Bal,     Volume_Sku_Bal=@Volume_Sku_Bal,     Qty_PLot_Bal=@Qty_PLot_Bal,     Weight_PLot_Bal=@Weight_PLot_Bal,     Volume_PLot_Bal=@Volume_PLot_Bal,     Qty_ItemStatus_Bal=@Qty_ItemStatus_Bal,     Weight_ItemStatus_Bal=@Weight_ItemStatus_Bal,     Volume_ItemStatus_Bal=@Volume_ItemStatus_Bal,     Move_Qty=@Move_Qty,     Qty_Variance=@Qty_Variance,     add_by=@add_by,     add_date=@add_date,     add_branch=@add_branch,     update_by=@update_by,     update_date=@update_date,     update_branch=@update_branch,     Referent_1=@Referent_1,     Referent_2=@Referent_2,     Qty_Item_In=@Qty_Item_In,     Qty_Item_Out=@Qty_Item_Out,     Qty_Item_Bal=@Qty_Item_Bal,     OrderItem_Price_In=@OrderItem_Price_In,     OrderItem_Price_Out=@OrderItem_Price_Out,     OrderItem_Price_Bal=@OrderItem_Price_Bal         " & _
 "   WHERE          AssetTransaction_Index = @AssetTransaction_Index"

            ' The parameter list is identical to Insert's, so a column added to one method needs
            ' the same parameter in the other.
            With SQLServerCommand.Parameters
                .Clear()
				.Add(New SqlParameter("@AssetTransaction_Index", SqlDbType.VarChar,13)).Value = _AssetTransaction_Index
				.Add(New SqlParameter("@AssetTransaction_Id", SqlDbType.VarChar,50)).Value = _AssetTransaction_Id
				.Add(New SqlParameter("@Asset_No", SqlDbType.VarChar,50)).Value = _Asset_No
				.Add(New SqlParameter("@Serial_No", SqlDbType.VarChar,50)).Value = _Serial_No
				.Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar,13)).Value = _Customer_Index
				.Add(New SqlParameter("@Order_Index", SqlDbType.VarChar,13)).Value = _Order_Index
				.Add(New SqlParameter("@Order_date", SqlDbType.SmallDateTime,16)).Value = _Order_date
				.Add(New SqlParameter("@Transation_Date", SqlDbType.SmallDateTime,16)).Value = _Transation_Date
				.Add(New SqlParameter("@OrderItem_Index", SqlDbType.VarChar,13)).Value = _OrderItem_Index
				.Add(New SqlParameter("@Product_Index", SqlDbType.VarChar,13)).Value = _Product_Index
				.Add(New SqlParameter("@ProductType_Index", SqlDbType.VarChar,13)).Value = _ProductType_Index
				.Add(New SqlParameter("@DocumentType_Index", SqlDbType.VarChar,13)).Value = _DocumentType_Index
				.Add(New SqlParameter("@Description", SqlDbType.NVarChar,100)).Value = _Description
				.Add(New SqlParameter("@ItemDefinition_Index", SqlDbType.VarChar,13)).Value = _ItemDefinition_Index
				.Add(New SqlParameter("@Sku_Index", SqlDbType.VarChar,50)).Value = _Sku_Index
				.Add(New SqlParameter("@Lot_No", SqlDbType.VarChar,50)).Value = _Lot_No
				.Add(New SqlParameter("@PLot", SqlDbType.VarChar,50)).Value = _PLot
				.Add(New SqlParameter("@ItemStatus_Index", SqlDbType.VarChar,13)).Value = _ItemStatus_Index
				.Add(New SqlParameter("@New_ItemStatus_Index", SqlDbType.VarChar,13)).Value = _New_ItemStatus_Index
				.Add(New SqlParameter("@Process_Id", SqlDbType.Int,10)).Value = _Process_Id
				.Add(New SqlParameter("@Tag_No", SqlDbType.VarChar,50)).Value = _Tag_No
				.Add(New SqlParameter("@From_Location_Index", SqlDbType.VarChar,50)).Value = _From_Location_Index
				.Add(New SqlParameter("@To_Location_Index", SqlDbType.VarChar,50)).Value = _To_Location_Index
				.Add(New SqlParameter("@Location_Alias_To", SqlDbType.VarChar,50)).Value = _Location_Alias_To
				.Add(New SqlParameter("@Location_Alias_From", SqlDbType.VarChar,50)).Value = _Location_Alias_From
				.Add(New SqlParameter("@Qty_In", SqlDbType.Float,15)).Value = _Qty_In
				.Add(New SqlParameter("@Weight_In", SqlDbType.Float,15)).Value = _Weight_In
				.Add(New SqlParameter("@Volume_In", SqlDbType.Float,15)).Value = _Volume_In
				.Add(New SqlParameter("@Qty_Out", SqlDbType.Float,15)).Value = _Qty_Out
				.Add(New SqlParameter("@Weight_Out", SqlDbType.Float,15)).Value = _Weight_Out
				.Add(New SqlParameter("@Volume_Out", SqlDbType.Float,15)).Value = _Volume_Out
				.Add(New SqlParameter("@Qty_Sku_Bal", SqlDbType.Float,15)).Value = _Qty_Sku_Bal
				.Add(New SqlParameter("@Weight_Sku_Bal", SqlDbType.Float,15)).Value = _Weight_Sku_Bal
				.Add(New SqlParameter("@Volume_Sku_Bal", SqlDbType.Float,15)).Value = _Volume_Sku_Bal
				.Add(New SqlParameter("@Qty_PLot_Bal", SqlDbType.Float,15)).Value = _Qty_PLot_Bal
				.Add(New SqlParameter("@Weight_PLot_Bal", SqlDbType.Float,15)).Value = _Weight_PLot_Bal
				.Add(New SqlParameter("@Volume_PLot_Bal", SqlDbType.Float,15)).Value = _Volume_PLot_Bal
				.Add(New SqlParameter("@Qty_ItemStatus_Bal", SqlDbType.Float,15)).Value = _Qty_ItemStatus_Bal
				.Add(New SqlParameter("@Weight_ItemStatus_Bal", SqlDbType.Float,15)).Value = _Weight_ItemStatus_Bal
				.Add(New SqlParameter("@Volume_ItemStatus_Bal", SqlDbType.Float,15)).Value = _Volume_ItemStatus_Bal
				.Add(New SqlParameter("@Move_Qty", SqlDbType.Float,15)).Value = _Move_Qty
				.Add(New SqlParameter("@Qty_Variance", SqlDbType.Float,15)).Value = _Qty_Variance
				.Add(New SqlParameter("@add_by", SqlDbType.VarChar,50)).Value = _add_by
				.Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime,16)).Value = _add_date
				.Add(New SqlParameter("@add_branch", SqlDbType.Int,10)).Value = _add_branch
				.Add(New SqlParameter("@update_by", SqlDbType.VarChar,50)).Value = _update_by
				.Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime,16)).Value = _update_date
				.Add(New SqlParameter("@update_branch", SqlDbType.Int,10)).Value = _update_branch
				.Add(New SqlParameter("@Referent_1", SqlDbType.VarChar,100)).Value = _Referent_1
				.Add(New SqlParameter("@Referent_2", SqlDbType.VarChar,100)).Value = _Referent_2
				.Add(New SqlParameter("@Qty_Item_In", SqlDbType.Float,15)).Value = _Qty_Item_In
				.Add(New SqlParameter("@Qty_Item_Out", SqlDbType.Float,15)).Value = _Qty_Item_Out
				.Add(New SqlParameter("@Qty_Item_Bal", SqlDbType.Float,15)).Value = _Qty_Item_Bal
				.Add(New SqlParameter("@OrderItem_Price_In", SqlDbType.Float,15)).Value = _OrderItem_Price_In
				.Add(New SqlParameter("@OrderItem_Price_Out", SqlDbType.Float,15)).Value = _OrderItem_Price_Out
				.Add(New SqlParameter("@OrderItem_Price_Bal", SqlDbType.Float,15)).Value = _OrderItem_Price_Bal
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery

            Me.connectDB()

            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
	''' <summary>
	''' Marks the row instead of removing it: Status_Id becomes -1, and GetAllAsDataTable's
	''' status_id = 0 filter then leaves the row out. Only AssetTransaction_Index is read from this
	''' instance.
	''' </summary>
	Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE tb_AssetLocationBalancetTransaction "
            strSQL += "SET Status_Id=-1 "
            strSQL += "WHERE AssetTransaction_Index=@AssetTransaction_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' A Nothing key is sent as an empty string, so the parameter always has a value.
                .Add("@AssetTransaction_Index", SqlDbType.VarChar).Value = If(Me._AssetTransaction_Index, "")
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery

            Me.connectDB()

            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the tb_Transaction rows for one order item inside the caller's transaction. From the
    ''' first row only, it loads the nine SKU, PLot and item-status balances into this instance's
    ''' properties, each plus one. It returns True when there is no row, and otherwise whether the
    ''' adjusted SKU quantity is non-zero.
    ''' </summary>
    Public Function getTranBal(ByRef Connection As SqlConnection, ByRef myTrans As SqlTransaction, ByVal pstrOrder_Index As String, ByVal pstrOrderItem_Index As String) As Boolean
        Dim strSQL As String = ""
        Dim strWHERE As String = ""
        Dim lng_Weight_Sum As Double = 0

        Try


            strSQL = " Select * "
            strSQL &= " FROM  tb_Transaction "
            strSQL = strSQL & " WHERE Order_Index = @Order_Index and OrderItem_Index = @OrderItem_Index "
            ' Binds the shared command to the caller's connection and transaction, as getAsset
            ' does, so it also sees rows that transaction has written but not yet committed.
            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strSQL
                .Parameters.Clear()
                .Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = If(pstrOrder_Index, "")
                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar).Value = If(pstrOrderItem_Index, "")
            End With
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            DS = New DataSet
            DataAdapter.Fill(DS, "TranBal")
            ' Any rows after the first are ignored. Which row comes first depends on the server,
            ' because the select has no ORDER BY.
            If DS.Tables("TranBal").Rows.Count > 0 Then
                ' Val reads the cell's text, and a null cell's text is empty, which gives 0. So a
                ' stored 5 becomes 6 and a null becomes 1. The results go into the properties, not
                ' local variables, and a later Insert writes them.
                Qty_Sku_Bal = Val(DS.Tables("TranBal").Rows(0)("Qty_Sku_Bal").ToString) + 1
                Weight_Sku_Bal = Val(DS.Tables("TranBal").Rows(0)("Weight_Sku_Bal").ToString) + 1
                Volume_Sku_Bal = Val(DS.Tables("TranBal").Rows(0)("Volume_Sku_Bal").ToString) + 1
                Qty_PLot_Bal = Val(DS.Tables("TranBal").Rows(0)("Qty_PLot_Bal").ToString) + 1
                Weight_PLot_Bal = Val(DS.Tables("TranBal").Rows(0)("Weight_PLot_Bal").ToString) + 1
                Volume_PLot_Bal = Val(DS.Tables("TranBal").Rows(0)("Volume_PLot_Bal").ToString) + 1
                Qty_ItemStatus_Bal = Val(DS.Tables("TranBal").Rows(0)("Qty_ItemStatus_Bal").ToString) + 1
                Weight_ItemStatus_Bal = Val(DS.Tables("TranBal").Rows(0)("Weight_ItemStatus_Bal").ToString) + 1
                Volume_ItemStatus_Bal = Val(DS.Tables("TranBal").Rows(0)("Volume_ItemStatus_Bal").ToString) + 1

                ' Because one was added, False comes back only when the stored SKU quantity was
                ' -1, since -1 + 1 = 0. A stored 0 becomes 1 and returns True.
                If Qty_Sku_Bal <> 0 Then Return True
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Runs the same query as getAsset on the caller's connection and transaction, but fills a
    ''' table named AssetTranBal instead of LB. It returns the DataSet whether or not any rows were
    ''' found.
    ''' </summary>
    Public Function getAssetBal(ByRef Connection As SqlConnection, ByRef myTrans As SqlTransaction, ByVal pstrOrder_Index As String, ByVal pstrOrderItem_Index As String) As DataSet
        Dim strSQL As String = ""
        Try


            strSQL = " Select * "
            strSQL &= " FROM  tb_AssetTransaction "
            strSQL = strSQL & " WHERE Order_Index = @Order_Index and OrderItem_Index = @OrderItem_Index "


            With SQLServerCommand
                .Connection = Connection
                .Transaction = myTrans
                .CommandText = strSQL
                .Parameters.Clear()
                .Parameters.Add("@Order_Index", SqlDbType.VarChar).Value = If(pstrOrder_Index, "")
                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar).Value = If(pstrOrderItem_Index, "")
            End With

            ' The transaction is enlisted on the adapter's command for the same reason as in
            ' getAsset, because the caller's connection may have a pending transaction.
            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = myTrans
            Me.DS = New DataSet
            DataAdapter.Fill(DS, "AssetTranBal")

            ' Assigning to the function name sets the return value. An exception skips this
            ' assignment and is passed on by the Catch.
            getAssetBal = DS


        Catch ex As Exception
            Throw ex
        End Try
    End Function
	''' <summary>
	''' Returns False whatever the arguments are, and does not touch the connection, the transaction
	''' or any instance state. Inside this method, its parameters Qty_Sku_Bal, Qty_PLot_Bal and
	''' Qty_ItemStatus_Bal hide the properties of the same names.
	''' </summary>
	Public Function SaveAssetTranBal(ByRef Connection As SqlConnection, ByRef myTrans As SqlTransaction, ByVal piRow As Integer, ByVal Qty_Sku_Bal As Integer, ByVal Qty_PLot_Bal As Integer, ByVal Qty_ItemStatus_Bal As Integer, ByVal pstrOrder_Index As String, ByVal pstrOrderItem_Index As String, ByVal pstrAssetTransaction_Index As String) As Boolean

    End Function

End Class
