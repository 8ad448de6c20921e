' Reads and writes handling-charge rules in the svar_Handling table and runs related lookups
' against SQL Server views and tables, using the command, connection and result helpers inherited
' from DBType_SQLServer. Every database method follows the same sequence: clear and refill the
' shared SQLServerCommand parameters, build the SQL text, assign SetSQLString, call connectDB,
' execute, copy GetDataTable or GetScalarOutput into a field, and call disconnectDB in Finally.
' Query methods leave their rows in the DataTable property, and the two count checks leave the raw
' count text in ScalarOutput, so callers read those after the call returns. Write methods take
' their values from the instance fields set through the properties, and SaveData chooses insert,
' update or delete from the operation passed to the constructor.
Imports System
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula.Other
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula

''' <summary>
''' One instance holds one rule's field values plus the last query result. Each call clears
''' SQLServerCommand.Parameters and overwrites _dataTable or _scalarOutput, so read a result before
''' making the next call on the same instance.
''' </summary>
Public Class svar_Handling
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Starts as an empty table, so DataTable is not Nothing before the first query. Insert,
    ''' Update, Update_FixAmount and Delete set it to Nothing in their Finally blocks, so a caller
    ''' must query again after any write.
    ''' </summary>
    Private _dataTable As New DataTable()
    ''' <summary>
    ''' Holds the text from GetScalarOutput after SearchData_SkuServiceNotCharge or
    ''' CheckDuplicate_Handling, and SaveData also stores the result of the write it ran here.
    ''' </summary>
    Private _scalarOutput As String
    Private _IsAuto As Boolean = True
    Private _IsActive As Boolean = True
    Private _IsOverflow As Boolean = True
    Private _IsFraction As Boolean = True
    Private _IsHandlingType As Boolean = True
    Private _Handling_Index As String
    Private _StorageFee_Index As String
    ''' <summary>
    ''' Initialised to "" rather than Nothing, so Insert and Update_FixAmount send an empty string
    ''' for this column when the caller never sets it. Fields without an initializer, such as
    ''' _StorageFee_Index, stay Nothing until assigned.
    ''' </summary>
    Private _ServiceCharge_Index As String = ""
    Private _Customer_Index As String
    Private _DocumentType_Index As String
    Private _ServiceFee_Unit_Index As Integer
    Private _Process_id As Integer
    Private _Rate As Double
    Private _Minimumrate As Double
    Private _Description As String
    Private _Container_Index As String
    Private _VehicleType_Index As String
    Private _DocumentRef As String
    Private _Currency_Index As String
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    Private _ProductType_Index As String
    Private _HandlingType_Index As String
    Private _ServiceGroup_Id As Integer
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    ''' <summary>
    ''' New rows are written with status 0 unless the caller changes it. GetAllAsDataTable returns
    ''' only rows with status_id = 0, while getServiceHandling and getHandlingFee exclude only
    ''' status -1.
    ''' </summary>
    Private _status_id As Integer = 0
    Private _ServiceChargeGroup_Index As String = ""
    Private _Type_Index As String = ""
    Private _Type As String = ""
    Private _Customer_Shipping_Index As String = ""
    ''' <summary>
    ''' Assigned only by the constructor that takes an operation. With the parameterless constructor
    ''' it keeps the enum default 0, which is ADDNEW, so SaveData then runs Insert.
    ''' </summary>
    Private objStatus As enuOperation_Type


    Public Property ServiceChargeGroup_Index() As String
        Get
            Return _ServiceChargeGroup_Index
        End Get
        Set(ByVal value As String)
            _ServiceChargeGroup_Index = value
        End Set
    End Property
    Public Property IsAuto() As Boolean
        Get
            Return _IsAuto
        End Get
        Set(ByVal value As Boolean)
            _IsAuto = value
        End Set
    End Property
    Public Property IsActive() As Boolean
        Get
            Return _IsActive
        End Get
        Set(ByVal value As Boolean)
            _IsActive = value
        End Set
    End Property
    Public Property IsOverflow() As Boolean
        Get
            Return _IsOverflow
        End Get
        Set(ByVal value As Boolean)
            _IsOverflow = value
        End Set
    End Property
    Public Property IsFraction() As Boolean
        Get
            Return _IsFraction
        End Get
        Set(ByVal value As Boolean)
            _IsFraction = value
        End Set
    End Property
    Public Property IsHandlingType() As Boolean
        Get
            Return _IsHandlingType
        End Get
        Set(ByVal value As Boolean)
            _IsHandlingType = value
        End Set
    End Property
    Public Property Type_Index() As String
        Get
            Return _Type_Index
        End Get
        Set(ByVal value As String)
            _Type_Index = value
        End Set
    End Property
    Public Property Type() As String
        Get
            Return _Type
        End Get
        Set(ByVal value As String)
            _Type = value
        End Set
    End Property
    Public Property VehicleType_Index() As String
        Get
            Return _VehicleType_Index
        End Get
        Set(ByVal value As String)
            _VehicleType_Index = value
        End Set
    End Property
    Public Property Process_id() As Integer
        Get
            Return _Process_id
        End Get
        Set(ByVal value As Integer)
            _Process_id = value
        End Set
    End Property
    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal value As String)
            _DocumentType_Index = value
        End Set
    End Property
    Public Property DocumentRef() As String
        Get
            Return _DocumentRef
        End Get
        Set(ByVal value As String)
            _DocumentRef = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the table stored by the most recent query method on this instance, or Nothing if the
    ''' last call was a write method.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Returns the count text from the last duplicate or usage check, or the value stored by
    ''' SaveData.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    Public Property ServiceCharge_Index() As String
        Get
            Return _ServiceCharge_Index
        End Get
        Set(ByVal value As String)
            _ServiceCharge_Index = value
        End Set
    End Property
    Public Property Handling_Index() As String
        Get
            Return _Handling_Index
        End Get
        Set(ByVal value As String)
            _Handling_Index = value
        End Set
    End Property
    Public Property ServiceGroup_Id() As Integer
        Get
            Return _ServiceGroup_Id
        End Get
        Set(ByVal value As Integer)
            _ServiceGroup_Id = value
        End Set
    End Property
    Public Property StorageFee_Index() As String
        Get
            Return _StorageFee_Index
        End Get
        Set(ByVal value As String)
            _StorageFee_Index = value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    Public Property ProductType_Index() As String
        Get
            Return _ProductType_Index
        End Get
        Set(ByVal value As String)
            _ProductType_Index = value
        End Set
    End Property
    Public Property HandlingType_Index() As String
        Get
            Return _HandlingType_Index
        End Get
        Set(ByVal value As String)
            _HandlingType_Index = value
        End Set
    End Property
    Public Property Container_Index() As String
        Get
            Return _Container_Index
        End Get
        Set(ByVal value As String)
            _Container_Index = value
        End Set
    End Property
    Public Property Currency_Index() As String
        Get
            Return _Currency_Index
        End Get
        Set(ByVal value As String)
            _Currency_Index = value
        End Set
    End Property
    Public Property ServiceFee_Unit_Index() As Integer
        Get
            Return _ServiceFee_Unit_Index
        End Get
        Set(ByVal value As Integer)
            _ServiceFee_Unit_Index = value
        End Set
    End Property
    Public Property Rate() As Double
        Get
            Return _Rate
        End Get
        Set(ByVal value As Double)
            _Rate = value
        End Set
    End Property
    Public Property Minimumrate() As Double
        Get
            Return _Minimumrate
        End Get
        Set(ByVal value As Double)
            _Minimumrate = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal value As String)
            _Str2 = value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal value As String)
            _Str3 = value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal value As String)
            _Str4 = value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal value As String)
            _Str5 = value
        End Set
    End Property
    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal value As Double)
            _Flo1 = value
        End Set
    End Property
    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal value As Double)
            _Flo2 = value
        End Set
    End Property
    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal value As Double)
            _Flo3 = value
        End Set
    End Property
    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal value As Double)
            _Flo4 = value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal value As Double)
            _Flo5 = value
        End Set
    End Property
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property
    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal value As DateTime)
            _add_date = value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property
    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal value As DateTime)
            _update_date = value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal value As Integer)
            _status_id = value
        End Set
    End Property
    Public Property Customer_Shipping_Index() As String
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal value As String)
            _Customer_Shipping_Index = value
        End Set
    End Property

    ''' <summary>
    ''' SaveData acts only on ADDNEW, UPDATE and DELETE. SEARCH and NULL fall through to its Case
    ''' Else and run no SQL.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    ''' <summary>
    ''' Leaves objStatus at ADDNEW, so SaveData on an instance built this way performs an insert.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Fixes the operation that SaveData will perform for the lifetime of this instance, because
    ''' objStatus has no setter.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        Me.objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Returns True when svar_SkuServiceNoCharge has at least one row pairing this SKU with this
    ''' service charge; the SQL counts matching rows through the joins, and the count is read back
    ''' as a scalar. Both inputs are bound as parameters, so their values never become part of the
    ''' SQL text.
    ''' </summary>
    Public Function SearchData_SkuServiceNotCharge(ByVal pstrSku_Index As String, ByVal pstrServiceCharge_Index As String) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT count(*)"
            strSQL &= " FROM svar_SkuServiceNoCharge SVSKU left outer join "
            strSQL &= "     ms_Sku SKU ON SKU.Sku_Index = SVSKU.Sku_Index left outer join "
            strSQL &= "     ms_Product PRODUCT ON PRODUCT.Product_Index = SKU.Product_Index left outer join "
            strSQL &= "     ms_Product_Class Product_Class ON Product_Class.ProductClass_Index = SKU.ProductClass_Index left outer join "
            strSQL &= "     ms_Product_SubClass Product_SubClass ON Product_SubClass.ProductSubClass_Index = SKU.ProductClass_Index  "
            strSQL &= " WHERE  SVSKU.ServiceCharge_Index =@ServiceCharge_Index"
            strSQL &= " and SKU.Sku_Index = @Sku_Index "

            ' Clears the parameters first because SQLServerCommand is shared with every other
            ' method, and leftover parameters from an earlier call would otherwise still be
            ' attached.
            With SQLServerCommand.Parameters
                .Clear()
                ' If(x, "") turns a Nothing argument into an empty string, so SqlClient always
                ' receives a value. A Nothing SKU or charge therefore matches only rows whose key
                ' is literally empty.
                .Add("@ServiceCharge_Index", SqlDbType.VarChar).Value = If(pstrServiceCharge_Index, "")
                .Add("@Sku_Index", SqlDbType.VarChar).Value = If(pstrSku_Index, "")
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteScalar
            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            ' VB treats "" = Nothing as True, so both a null result and an empty string return
            ' False. "0" also returns False, and any other count, for example "2", returns True.
            Select Case _scalarOutput
                Case Is = Nothing
                    Return False
                Case Is = "0"
                    Return False
                Case Else
                    Return True
            End Select
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether the Try returns a value or throws, so the connection is closed on every
            ' path out of the method.
            Me.disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Loads one summed row per distinct combination of document, customer, document type,
    ''' reference numbers, container, vehicle type, handling type, SKU, product class and product
    ''' type for a single Documentplan_index. Total_qty, Weight, Volume, Pallet and RT are summed
    ''' inside each group.
    ''' </summary>
    Public Sub SelectSumDocument(ByVal Documentplan_index As String, ByVal pCustomer As String, ByVal pDocumentType As String, ByVal pProcees_Id As Integer, ByVal VIEW_NAME As String)
        Try
            Dim strSQL As String = ""
            Dim strWhere As String = ""

            ' All four parameters are bound to fixed types here. Only @Documentplan_index appears
            ' in the SQL built below.
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = If(pDocumentType, "")
                .Add("@Documentplan_index", SqlDbType.VarChar, 13).Value = If(Documentplan_index, "")
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = If(pCustomer, "")
                .Add("@Process_Id", SqlDbType.Int).Value = pProcees_Id
            End With

            strSQL &= " select	 Documentplan_index    "
            strSQL &= "         ,Documentplan_No    "
            strSQL &= "         ,Customer_index    "
            strSQL &= "         ,DocumentType_Index    "
            strSQL &= "         ,Sku_Index,ProductClass_Index,ProductType_Index"
            strSQL &= "         ,isnull(Ref_NO1,'')as Ref_NO1   "
            strSQL &= "         ,isnull(Ref_NO2,'')as Ref_NO2    "
            strSQL &= "         ,isnull(Ref_NO3,'')as Ref_NO3    "
            strSQL &= "         ,isnull(Ref_NO4,'')as Ref_NO4    "
            strSQL &= "         ,isnull(Ref_NO5,'')as Ref_NO5    "
            strSQL &= "         ,Container_Index    "
            strSQL &= "         ,VehicleType_Index    "
            strSQL &= "         ,HandlingType_Index    "
            strSQL &= "         ,sum(Total_qty)as Total_Qty   "
            strSQL &= "         ,sum(Weight)as Weight   "
            strSQL &= "         ,sum(Volume)as Volume   "
            strSQL &= "         ,sum(Pallet)as Pallet   "
            strSQL &= "         ,sum(RT)as RT"
            ' VIEW_NAME is pasted into the statement as text, so it must name a table or view that
            ' has every column listed above, including the Ref_NO1 to Ref_NO5 columns and the five
            ' summed ones.
            strSQL &= " FROM " & VIEW_NAME

            strSQL &= " WHERE	Documentplan_index =@Documentplan_index "

            ' Every non-summed column in the select list must also appear in GROUP BY, or SQL
            ' Server rejects the query. For example, two view rows for the same plan and SKU that
            ' differ in nothing else, with Total_qty 5 and 3, come back as one row with Total_Qty
            ' 8.
            strSQL &= " GROUP BY Documentplan_index,Documentplan_No,Customer_index,DocumentType_Index,Ref_NO1 ,Ref_NO2 ,Ref_NO3,Ref_NO4,Ref_NO5 ,Container_Index,VehicleType_Index,HandlingType_Index  "
            strSQL &= " ,Sku_Index,ProductClass_Index,ProductType_Index"

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()

            ' Replaces the instance's current table with the grouped result. An unknown plan index
            ' yields an empty table, not Nothing.
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    'View_Handling
    Public Sub SelectServiceName(ByVal pWhere As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try

            ' Loads all columns of View_Handling filtered only by the caller's clause, with no
            ' parameters bound by this method.
            strSQL &= " select	 *    "
            strSQL &= " from	 View_Handling   "
            strSQL &= " where 1=1	"
            ' pWhere is appended right after "where 1=1", so it must be empty or start with a
            ' connector such as " AND ". The constant 1=1 keeps the statement valid when pWhere is
            ' "".
            strSQL &= pWhere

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
    ''' Lists the distinct values of one reference column for a plan: Ref_No is a column name placed
    ''' into the select list and the GROUP BY. For example, Ref_No = "Ref_NO2" returns one row per
    ''' distinct Ref_NO2 value under that Documentplan_index, with NULL shown as '' in the ref_no
    ''' column.
    ''' </summary>
    Public Sub SelectRefNO(ByVal Documentplan_index As String, ByVal Ref_No As String, ByVal VIEW_NAME As String)
        Try
            Dim strSQL As String = ""
            Dim strWhere As String = ""

            strSQL &= " select Documentplan_index,isnull(" & Ref_No & ",'')as ref_no "
            strSQL &= " from " & VIEW_NAME

            strSQL &= " where Documentplan_index = @Documentplan_index "

            ' The same column name must appear in GROUP BY because it is selected without an
            ' aggregate.
            strSQL &= " group by Documentplan_index  , " & Ref_No

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Documentplan_index", SqlDbType.VarChar).Value = If(Documentplan_index, "")
            End With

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
    ''' Returns every service charge known to svar_Service_Charge with a UseNow flag: 1 when the
    ''' customer already references it in svar_handling, ms_LocationServiceCharge or
    ''' svar_StorageCharge, and 0 otherwise. Only charges whose Status_Id is not -1 can appear with
    ''' UseNow = 0.
    ''' </summary>
    Public Sub ShowServiceCharge(ByVal customer_index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = If(customer_index, "")
            End With

            strSQL &= " select selectserviceindex.serviceCharge_Index , description ,UseNow ,DEFAULT_Process_Id"
            strSQL &= " from("
            ' First branch: charges not deleted (Status_Id <> -1) whose index the customer uses in
            ' none of the three tables, each tagged UseNow = 0.
            strSQL &= " 	select serviceCharge_Index ,UseNow = 0 "
            strSQL &= " 	from svar_Service_Charge"
            strSQL &= " 	where Status_Id <> -1 "
            ' UNION across the three tables removes duplicates, so a charge used in several of
            ' them is still excluded only once.
            strSQL &= " 	   and serviceCharge_Index not in ("
            strSQL &= " 										select * from "
            strSQL &= " 													("
            strSQL &= " 													select serviceCharge_Index"
            strSQL &= " 													from svar_handling"
            strSQL &= " 													where Customer_index = @Customer_Index"
            strSQL &= " 													union"
            strSQL &= " 													select serviceCharge_Index "
            strSQL &= " 													from ms_LocationServiceCharge "
            strSQL &= " 													where Customer_index = @Customer_Index"
            strSQL &= " 													union "
            strSQL &= " 													Select ServiceCharge_Index"
            strSQL &= " 													from svar_StorageCharge"
            strSQL &= " 													where Customer_index = @Customer_Index"
            strSQL &= " 													)	as aaaa	"
            strSQL &= " 	)"
            strSQL &= " 	union"
            ' Second branch: every charge index the customer uses in any of the three tables,
            ' tagged UseNow = 1. It has no Status_Id filter, so a charge marked -1 that is still
            ' in use still appears here.
            strSQL &= " 	select * from ("
            strSQL &= " 				select serviceCharge_Index ,UseNow = 1"
            strSQL &= " 				from svar_handling"
            strSQL &= " 				where Customer_index = @Customer_Index"
            strSQL &= " 				union"
            strSQL &= " 				select serviceCharge_Index ,UseNow = 1"
            strSQL &= " 				from ms_LocationServiceCharge "
            strSQL &= " 				where Customer_index = @Customer_Index"
            strSQL &= " 				union "
            strSQL &= " 				Select ServiceCharge_Index,UseNow = 1"
            strSQL &= " 				from svar_StorageCharge"
            strSQL &= " 				where Customer_index = @Customer_Index"
            strSQL &= " 					)as xxx"
            strSQL &= " 	)as selectserviceindex"
            ' The comma join against svar_Service_Charge, together with the WHERE below, adds the
            ' description and DEFAULT_Process_Id columns. Any index found in the three usage
            ' tables but absent from svar_Service_Charge drops out at this step.
            strSQL &= " 	, svar_Service_Charge"
            strSQL &= " where svar_Service_Charge.serviceCharge_Index = selectserviceindex.serviceCharge_Index"
            ' Used charges sort first, then each group is sorted alphabetically by description.
            strSQL &= " Order by UseNow desc,description"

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
    ''' Loads VIEW_WithDrawAssetHeader rows, optionally filtered by a raw condition string that is
    ''' placed after WHERE without a leading AND.
    ''' </summary>
    Public Sub SearchData_WithDrawAssetHeader(ByVal strCondition As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            strSQL = " select *"
            strSQL &= " FROM VIEW_WithDrawAssetHeader "

            ' In VB, Nothing <> "" is False, so both Nothing and "" leave the query without a
            ' WHERE clause and return every row of the view.
            If strCondition <> "" Then
                strWhere = " where " & strCondition
            End If

            strSQL = strSQL & strWhere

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
    ''' Loads all columns from VIEW_OrderHeder for one Order_Index. A Nothing argument becomes "",
    ''' which matches only rows whose key is empty.
    ''' </summary>
    Public Sub getOrderHeader(ByVal Order_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            strSQL = " SELECT     * "
            strSQL &= " FROM    VIEW_OrderHeder"

            strWhere = " WHERE Order_Index =@Order_Index "

            strSQL &= strWhere

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Order_Index", SqlDbType.VarChar).Value = If(Order_Index, "")
            End With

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

    'tb_TransferStatus
    Public Sub getTransferStatusHeader(ByVal TransferStatus_Index As String)
        Dim strSQL As String = ""
        Dim strWhere As String = ""

        Try
            ' The inner join means a transfer-status row whose Customer_Index has no match in
            ' ms_Customer returns no rows. Because select * spans both tables, Customer_Index
            ' appears twice in the result.
            strSQL = " select * from tb_TransferStatus INNER JOIN  ms_Customer ON"
            strSQL &= " ms_Customer.Customer_Index = tb_TransferStatus.Customer_Index"
            strWhere = " WHERE TransferStatus_Index =@TransferStatus_Index "

            strSQL &= strWhere

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransferStatus_Index", SqlDbType.VarChar).Value = If(TransferStatus_Index, "")
            End With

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

    'VIEW_Packing_Header
    Public Sub getView_Packing_Header(ByVal Packing_Index As String, ByVal Where As String)
        Dim strSQL As New System.Text.StringBuilder
        Dim strWhere As String = ""

        Try
            strSQL.Append(" select *")
            strSQL.Append(" from VIEW_Packing_Header")
            ' Binds Packing_Index as a parameter; the caller's Where text is added only after this
            ' filter is built.
            strSQL.Append(" where Packing_Index =@Packing_Index")

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Packing_Index", SqlDbType.VarChar).Value = If(Packing_Index, "")
            End With

            ' Where is appended directly after the Packing_Index condition, so it must be empty or
            ' begin with something like " AND " or " ORDER BY ".
            Me.SetSQLString = strSQL.ToString & Where
            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    'Get Rate 
    Public Sub getRateServiceCharge_Handling(ByVal pHandling_Index As String)
        Try
            Dim strSQL As String = ""
            Dim strWhere As String = ""

            ' Returns every column of the svar_Handling row or rows with this Handling_Index,
            ' including Rate and Minimumrate.
            strSQL &= " select  *"
            strSQL &= " from	svar_Handling "
            strSQL &= " where	Handling_Index = @Handling_Index "

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Handling_Index", SqlDbType.VarChar).Value = If(pHandling_Index, "")
            End With

            Dim ds As New DataSet

            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

            ' Leaving through Exit Sub still runs the Finally block, so disconnectDB is called.
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the handling rules that apply to one customer, process and document type, choosing
    ''' between automatic rules and one fixed rule, and between typed rules and untyped rules, from
    ''' the arguments. The result replaces DataTable.
    ''' </summary>
    Public Sub getCustomerCharge(ByVal pCustomer As String, ByVal pDocumentType As String, ByVal pProcees_Id As Integer _
                                                       , ByVal pboolTypeCharge As Boolean, ByVal psrtType As String, ByVal pstrType_Index As String, ByVal pfixHandling_Index_Index As String)
        Try
            Dim strSQL As String = ""
            Dim strWhere As String = ""
            strSQL &= " SELECT	SVH.* "
            strSQL &= " FROM    svar_Handling SVH inner join "
            ' The inner join drops any handling row whose ServiceChargeGroup_Index has no matching
            ' group row, and it exposes IsActiveGroup for the active check below.
            strSQL &= "             svar_ServiceChargeGroup SVG ON SVG.ServiceChargeGroup_Index = SVH.ServiceChargeGroup_Index"
            strSQL &= " WHERE	SVH.customer_index = @Customer_Index  "
            strSQL &= "		        AND SVH.Process_id = @Process_Id  "

            ' Every parameter is bound up front, even when its clause is not appended later. SQL
            ' Server only reads the ones named in the final text.
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(pCustomer, "")
                .Add("@Process_Id", SqlDbType.Int).Value = pProcees_Id
                .Add("@Handling_Index", SqlDbType.VarChar).Value = If(pfixHandling_Index_Index, "")
                .Add("@Type", SqlDbType.VarChar).Value = If(psrtType, "")
                .Add("@Type_Index", SqlDbType.VarChar).Value = If(pstrType_Index, "")
                .Add("@DocumentType_Index", SqlDbType.VarChar).Value = If(pDocumentType, "")
            End With
            ' isnull(...,1) counts a NULL flag as active, so both the rule and its group must be 1
            ' or NULL to be returned.
            strSQL &= "		        AND (isnull(SVH.IsActive,1) = 1)  AND (isnull(SVG.IsActiveGroup,1) = 1) "

            ' VB evaluates Nothing = "" as True, so Nothing and "" both select automatic rules
            ' (IsAuto 1 or NULL). Any other value selects only the single non-automatic rule with
            ' that Handling_Index.
            If pfixHandling_Index_Index = "" Then
                strSQL &= "		    AND isnull(SVH.IsAuto,1) = 1  "
            Else
                strSQL &= "		    AND isnull(SVH.IsAuto,1) = 0  "
                strSQL &= "		    AND SVH.Handling_Index = @Handling_Index  "
            End If

            ' When True, only rules with a non-empty Type_Index are returned, optionally narrowed
            ' by Type and Type_Index. When False, only rules whose Type_Index is NULL or '' are
            ' returned.
            If pboolTypeCharge = True Then
                strSQL &= "			AND  isnull(SVH.Type_Index,'') <> ''"

                ' An empty or Nothing filter adds no clause, so that dimension is left
                ' unrestricted rather than matched against "".
                If psrtType <> "" Then
                    strSQL &= "			AND  SVH.Type = @Type"
                End If
                If pstrType_Index <> "" Then
                    strSQL &= "		    AND  SVH.Type_Index = @Type_Index"
                End If
            Else
                strSQL &= "			AND  isnull(SVH.Type_Index,'') = ''"
            End If
            ' Appended last, so it applies in every branch; a Nothing document type becomes ""
            ' through the parameter above.
            strSQL &= "			 AND SVH.DocumentType_Index =@DocumentType_Index  "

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
    ''' Runs Insert, Update or Delete according to objStatus and stores what that method returned in
    ''' _scalarOutput before passing it back. Errors reach the caller as exceptions from the chosen
    ''' method, since nothing here catches them.
    ''' </summary>
    Public Function SaveData() As String

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                _scalarOutput = Me.Insert()
                If _scalarOutput <> "" Then
                    Return _scalarOutput
                Else
                    Return ""
                End If

            Case enuOperation_Type.UPDATE
                _scalarOutput = Me.Update()
                If _scalarOutput <> "" Then
                    Return _scalarOutput
                Else
                    Return ""
                End If

            Case enuOperation_Type.DELETE
                _scalarOutput = Me.Delete()
                If _scalarOutput <> "" Then
                    Return _scalarOutput
                Else
                    Return ""
                End If
            Case Else
                Return True
        End Select

    End Function

    ''' <summary>
    ''' Loads every svar_Handling row with status_id = 0. Other status values, including -1, are
    ''' left out.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     * "
            strSQL &= " FROM svar_Handling "
            strSQL &= " WHERE    status_id = 0 "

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
    ''' Loads VIEW_Handling rows whose status_id is not -1, plus whatever pstrWhere appends.
    ''' </summary>
    Public Sub getServiceHandling(ByVal pstrWhere As String)
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     *  "
            strSQL &= " FROM VIEW_Handling"
            strSQL &= " WHERE    status_id <> -1 "

            ' pstrWhere is concatenated after "status_id <> -1", so it must be empty or start with
            ' a connector such as " AND ".
            Me.SetSQLString = strSQL & pstrWhere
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
    ''' Loads VIEW_ServiceHandlingSku. The constant 1=1 lets pstrWhere be empty or begin with " AND
    ''' " without producing invalid SQL.
    ''' </summary>
    Public Sub getServiceHandlingSku(ByVal pstrWhere As String)
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT    *  "
            strSQL &= " FROM VIEW_ServiceHandlingSku "
            strSQL &= " WHERE    1=1 "

            Me.SetSQLString = strSQL & pstrWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    Public Sub getHandlingFee(ByVal sav_Storage_Index As String, ByVal Customer_Index As String, ByVal ProductType_Index As String, ByVal ServiceGroup_Id As String)
        Dim strSQL As New System.Text.StringBuilder

        Try
            strSQL.Append(" SELECT     *  FROM VIEW_HandlingDetail ")
            strSQL.Append(" WHERE    status_id <> -1 ")

            ' Cleared before the conditional adds, so only the parameters of clauses appended in
            ' this call are attached.
            SQLServerCommand.Parameters.Clear()

            ' Nothing <> "" is False in VB, so a Nothing argument is skipped just like "".
            If sav_Storage_Index <> "" Then
                strSQL.Append(" AND StorageFee_Index=@StorageFee_Index")
                SQLServerCommand.Parameters.Add("@StorageFee_Index", SqlDbType.VarChar).Value = sav_Storage_Index
            End If
            If Customer_Index <> "" Then
                strSQL.Append(" AND Customer_Index=@Customer_Index")
                SQLServerCommand.Parameters.Add("@Customer_Index", SqlDbType.VarChar).Value = Customer_Index
            End If
            If ProductType_Index <> "" Then
                strSQL.Append(" AND ProductType_Index=@ProductType_Index")
                SQLServerCommand.Parameters.Add("@ProductType_Index", SqlDbType.VarChar).Value = ProductType_Index
            End If
            If ServiceGroup_Id <> "" Then
                strSQL.Append(" AND ServiceGroup_Id=@ServiceGroup_Id")
                ' ServiceGroup_Id arrives as a string and is bound as VarChar, unlike Insert,
                ' which binds the field as Int.
                SQLServerCommand.Parameters.Add("@ServiceGroup_Id", SqlDbType.VarChar).Value = ServiceGroup_Id
            End If

            Me.SetSQLString = strSQL.ToString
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
    ''' Inserts one svar_Handling row from the current field values and returns True. Failures
    ''' surface as exceptions, never as a False return.
    ''' </summary>
    Public Function Insert() As Boolean
        Dim strSQL As String = " "
        Dim SysAutoNumber As New WMS_STD_Formula.Sy_AutoNumber
        Dim pc As SqlParameterCollection

        Try
            strSQL &= " INSERT  "
            strSQL &= " INTO svar_Handling("
            strSQL &= "                 Handling_Index,"
            strSQL &= "                 StorageFee_Index,"
            strSQL &= "                 ServiceCharge_Index,"
            strSQL &= "                 Customer_Index,"
            strSQL &= "                 DocumentType_Index,"
            strSQL &= "                 Process_Id,"
            strSQL &= "                 Rate,"
            strSQL &= "                 Minimumrate,"
            strSQL &= "                 Description,"
            strSQL &= "                 Container_Index,"
            strSQL &= "                 VehicleType_Index,"
            strSQL &= "                 DocumentRef,"
            strSQL &= "                 ServiceFee_Unit_Index,"
            strSQL &= "                 Currency_Index,"
            strSQL &= "                 ProductType_Index,"
            strSQL &= "                 HandlingType_Index,"
            strSQL &= "                 ServiceGroup_Id,"
            strSQL &= "                 Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,"
            strSQL &= "                 add_by,add_date,add_branch,status_id"
            strSQL &= "                 )"
            strSQL &= " VALUES( "
            strSQL &= "       @Handling_Index,"
            strSQL &= "       @StorageFee_Index,"
            strSQL &= "       @ServiceCharge_Index,"
            strSQL &= "       @Customer_Index,"
            strSQL &= "       @DocumentType_Index,"
            strSQL &= "       @Process_Id,"
            strSQL &= "       @Rate,"
            strSQL &= "       @Minimumrate,"
            strSQL &= "       @Description,"
            strSQL &= "       @Container_Index,"
            strSQL &= "       @VehicleType_Index,"
            strSQL &= "       @DocumentRef,"
            strSQL &= "       @ServiceFee_Unit_Index,"
            strSQL &= "       @Currency_Index,"
            strSQL &= "       @ProductType_Index,"
            strSQL &= "       @HandlingType_Index,"
            strSQL &= "       @ServiceGroup_Id,"
            strSQL &= "       @Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,"
            ' add_date comes from the server's getdate(), so the _add_date field is never written,
            ' and any value a caller set there is ignored.
            strSQL &= "       @add_by,getdate(),@add_branch,@status_id "
            strSQL &= "       )"

            pc = SQLServerCommand.Parameters

            pc.Clear()
            ' The new row's key comes from SysAutoNumber.getSys_Value("Handling_Index"), so any
            ' _Handling_Index the caller set is not used.
            pc.Add(New SqlParameter("@Handling_Index", SqlDbType.VarChar, 13)).Value = SysAutoNumber.getSys_Value("Handling_Index")
            ' String fields that were never assigned are Nothing here. SqlClient treats a
            ' parameter whose Value is Nothing as not supplied, so set these properties, even to
            ' "", before calling.
            pc.Add(New SqlParameter("@StorageFee_Index", SqlDbType.VarChar, 13)).Value = _StorageFee_Index
            pc.Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _ServiceCharge_Index
            pc.Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _Customer_Index
            pc.Add(New SqlParameter("@DocumentType_Index", SqlDbType.VarChar, 13)).Value = _DocumentType_Index
            pc.Add(New SqlParameter("@Process_Id", SqlDbType.Int, 10)).Value = _Process_id
            pc.Add(New SqlParameter("@Rate", SqlDbType.Float, 15)).Value = _Rate
            pc.Add(New SqlParameter("@Minimumrate", SqlDbType.Float, 15)).Value = _Minimumrate
            pc.Add(New SqlParameter("@Description", SqlDbType.NVarChar, 200)).Value = _Description
            pc.Add(New SqlParameter("@Container_Index", SqlDbType.VarChar, 13)).Value = _Container_Index
            pc.Add(New SqlParameter("@VehicleType_Index", SqlDbType.VarChar, 13)).Value = _VehicleType_Index
            pc.Add(New SqlParameter("@DocumentRef", SqlDbType.VarChar, 13)).Value = _DocumentRef
            pc.Add(New SqlParameter("@ServiceFee_Unit_Index", SqlDbType.Int, 10)).Value = _ServiceFee_Unit_Index
            pc.Add(New SqlParameter("@Currency_Index", SqlDbType.VarChar, 13)).Value = _Currency_Index
            pc.Add(New SqlParameter("@ServiceGroup_Id", SqlDbType.Int, 10)).Value = _ServiceGroup_Id
            pc.Add(New SqlParameter("@ProductType_Index", SqlDbType.VarChar, 13)).Value = _ProductType_Index
            pc.Add(New SqlParameter("@HandlingType_Index", SqlDbType.VarChar, 13)).Value = _HandlingType_Index
            pc.Add(New SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
            pc.Add(New SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
            pc.Add(New SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
            pc.Add(New SqlParameter("@Str4", SqlDbType.NVarChar, 2000)).Value = _Str4
            pc.Add(New SqlParameter("@Str5", SqlDbType.NVarChar, 2000)).Value = _Str5
            pc.Add(New SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
            pc.Add(New SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
            pc.Add(New SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
            pc.Add(New SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
            pc.Add(New SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
            ' The creator and branch come from the W_Module globals WV_UserName and WV_Branch_ID,
            ' not from the add_by and add_branch properties.
            pc.Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
            pc.Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
            pc.Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
            ' Only the local reference is dropped. The parameters stay attached to
            ' SQLServerCommand for EXEC_Command to use.
            pc = Nothing

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing _dataTable means DataTable returns Nothing after this call, whether it
            ' succeeded or threw.
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Function

    Public Sub delete_old()

        Dim strSQL As String = ""

        Try
            ' Removes every svar_Handling row with the instance's StorageFee_Index, not just one.
            ' A Nothing index is sent as "", which removes only rows whose StorageFee_Index is
            ' empty.
            strSQL = "DELETE FROM svar_Handling WHERE StorageFee_Index = @StorageFee_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@StorageFee_Index", SqlDbType.VarChar).Value = If(_StorageFee_Index, "")
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current field values as a svar_Handling row, with a newly numbered Handling_Index
    ''' and a server-time add_date. It uses the same statement and parameters as Insert, and it is
    ''' the method SaveData runs for UPDATE.
    ''' </summary>
    Public Function Update() As Boolean
        Dim strSQL As String = ""
        Dim SysAutoNumber As New WMS_STD_Formula.Sy_AutoNumber
        Dim pc As SqlParameterCollection

        strSQL = ""

        Try

            strSQL &= " INSERT  "
            strSQL &= " INTO svar_Handling("
            strSQL &= "                 Handling_Index,"
            strSQL &= "                 StorageFee_Index,"
            strSQL &= "                 ServiceCharge_Index,"
            strSQL &= "                 Customer_Index,"
            strSQL &= "                 DocumentType_Index,"
            strSQL &= "                 Process_Id,"
            strSQL &= "                 Rate,"
            strSQL &= "                 Minimumrate,"
            strSQL &= "                 Description,"
            strSQL &= "                 Container_Index,"
            strSQL &= "                 VehicleType_Index,"
            strSQL &= "                 DocumentRef,"
            strSQL &= "                 ServiceFee_Unit_Index,"
            strSQL &= "                 Currency_Index,"
            strSQL &= "                 ProductType_Index,"
            strSQL &= "                 HandlingType_Index,"
            strSQL &= "                 ServiceGroup_Id,"
            strSQL &= "                 Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,"
            strSQL &= "                 add_by,add_date,add_branch,status_id"
            strSQL &= "                 )"
            strSQL &= " VALUES( "
            strSQL &= "       @Handling_Index,"
            strSQL &= "       @StorageFee_Index,"
            strSQL &= "       @ServiceCharge_Index,"
            strSQL &= "       @Customer_Index,"
            strSQL &= "       @DocumentType_Index,"
            strSQL &= "       @Process_Id,"
            strSQL &= "       @Rate,"
            strSQL &= "       @Minimumrate,"
            strSQL &= "       @Description,"
            strSQL &= "       @Container_Index,"
            strSQL &= "       @VehicleType_Index,"
            strSQL &= "       @DocumentRef,"
            strSQL &= "       @ServiceFee_Unit_Index,"
            strSQL &= "       @Currency_Index,"
            strSQL &= "       @ProductType_Index,"
            strSQL &= "       @HandlingType_Index,"
            strSQL &= "       @ServiceGroup_Id,"
            strSQL &= "       @Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,"
            strSQL &= "       @add_by,getdate(),@add_branch,@status_id "
            strSQL &= "       )"

            pc = SQLServerCommand.Parameters

            pc.Clear()
            ' Takes a fresh key from Sy_AutoNumber on every call, as Insert does.
            pc.Add(New SqlParameter("@Handling_Index", SqlDbType.VarChar, 13)).Value = SysAutoNumber.getSys_Value("Handling_Index")
            pc.Add(New SqlParameter("@StorageFee_Index", SqlDbType.VarChar, 13)).Value = _StorageFee_Index
            pc.Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _ServiceCharge_Index
            pc.Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _Customer_Index
            pc.Add(New SqlParameter("@DocumentType_Index", SqlDbType.VarChar, 13)).Value = _DocumentType_Index
            pc.Add(New SqlParameter("@Process_Id", SqlDbType.Int, 10)).Value = _Process_id
            pc.Add(New SqlParameter("@Rate", SqlDbType.Float, 15)).Value = _Rate
            pc.Add(New SqlParameter("@Minimumrate", SqlDbType.Float, 15)).Value = _Minimumrate
            pc.Add(New SqlParameter("@Description", SqlDbType.NVarChar, 200)).Value = _Description
            pc.Add(New SqlParameter("@Container_Index", SqlDbType.VarChar, 13)).Value = _Container_Index
            pc.Add(New SqlParameter("@VehicleType_Index", SqlDbType.VarChar, 13)).Value = _VehicleType_Index
            pc.Add(New SqlParameter("@DocumentRef", SqlDbType.VarChar, 13)).Value = _DocumentRef
            pc.Add(New SqlParameter("@ServiceFee_Unit_Index", SqlDbType.Int, 10)).Value = _ServiceFee_Unit_Index
            pc.Add(New SqlParameter("@Currency_Index", SqlDbType.VarChar, 13)).Value = _Currency_Index
            pc.Add(New SqlParameter("@ServiceGroup_Id", SqlDbType.Int, 10)).Value = _ServiceGroup_Id
            pc.Add(New SqlParameter("@ProductType_Index", SqlDbType.VarChar, 13)).Value = _ProductType_Index
            pc.Add(New SqlParameter("@HandlingType_Index", SqlDbType.VarChar, 13)).Value = _HandlingType_Index
            pc.Add(New SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
            pc.Add(New SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
            pc.Add(New SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
            pc.Add(New SqlParameter("@Str4", SqlDbType.NVarChar, 2000)).Value = _Str4
            pc.Add(New SqlParameter("@Str5", SqlDbType.NVarChar, 2000)).Value = _Str5
            pc.Add(New SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
            pc.Add(New SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
            pc.Add(New SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
            pc.Add(New SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
            pc.Add(New SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
            ' Creator and branch again come from the W_Module globals rather than the instance
            ' fields.
            pc.Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
            pc.Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
            pc.Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
            pc = Nothing

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites every rule column on all rows that share the instance's ServiceCharge_Index and
    ''' Customer_Index, so one call can change several rows. Handling_Index, StorageFee_Index and
    ''' the add_* columns are left as they were.
    ''' </summary>
    Public Function Update_FixAmount() As Boolean
        Dim strSQL As String = " "
        Dim pc As SqlParameterCollection

        Try

            strSQL = " UPDATE svar_Handling SET"
            strSQL &= "       ServiceCharge_Index=@ServiceCharge_Index,"
            strSQL &= "     Customer_Index=@Customer_Index,"
            strSQL &= "     DocumentType_Index=@DocumentType_Index,"
            strSQL &= "     Process_Id=@Process_Id,"
            strSQL &= "     Rate=@Rate,"
            strSQL &= "     Minimumrate=@Minimumrate,"
            strSQL &= "     Description=@Description,"
            strSQL &= "     Container_Index=@Container_Index,"
            strSQL &= "     VehicleType_Index=@VehicleType_Index,"
            strSQL &= "     DocumentRef=@DocumentRef,"
            strSQL &= "     ServiceFee_Unit_Index=@ServiceFee_Unit_Index,"
            strSQL &= "     Currency_Index=@Currency_Index,"
            strSQL &= "     ServiceGroup_Id=@ServiceGroup_Id,"
            strSQL &= "     ProductType_Index=@ProductType_Index,"
            strSQL &= "     HandlingType_Index=@HandlingType_Index,"
            strSQL &= "     Str1=@Str1,"
            strSQL &= "     Str2=@Str2,"
            strSQL &= "     Str3=@Str3,"
            strSQL &= "     Str4=@Str4,"
            strSQL &= "     Str5=@Str5,"
            strSQL &= "     Flo1=@Flo1,"
            strSQL &= "     Flo2=@Flo2,"
            strSQL &= "     Flo3=@Flo3,"
            strSQL &= "     Flo4=@Flo4,"
            strSQL &= "     Flo5=@Flo5,"
            strSQL &= "     update_by=@update_by,"
            ' update_date uses the server clock. The update_by and update_branch columns are
            ' filled from the W_Module globals bound below.
            strSQL &= "     update_date=getdate(),"
            strSQL &= "     update_branch=@update_branch,"
            strSQL &= "     status_id=@status_id       "
            strSQL &= "     WHERE "
            ' Both keys are also among the SET targets, but because they are set to the same
            ' parameter values they are matched on, they do not change.
            strSQL &= "         ServiceCharge_Index = @ServiceCharge_Index and Customer_Index = @Customer_Index"

            pc = SQLServerCommand.Parameters

            pc.Clear()
            pc.Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _ServiceCharge_Index
            pc.Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _Customer_Index
            pc.Add(New SqlParameter("@DocumentType_Index", SqlDbType.VarChar, 13)).Value = _DocumentType_Index
            pc.Add(New SqlParameter("@Process_Id", SqlDbType.Int, 10)).Value = _Process_id
            pc.Add(New SqlParameter("@Rate", SqlDbType.Float, 15)).Value = _Rate
            pc.Add(New SqlParameter("@Minimumrate", SqlDbType.Float, 15)).Value = _Minimumrate
            pc.Add(New SqlParameter("@Description", SqlDbType.NVarChar, 200)).Value = _Description
            pc.Add(New SqlParameter("@Container_Index", SqlDbType.VarChar, 13)).Value = _Container_Index
            pc.Add(New SqlParameter("@VehicleType_Index", SqlDbType.VarChar, 13)).Value = _VehicleType_Index
            pc.Add(New SqlParameter("@DocumentRef", SqlDbType.VarChar, 13)).Value = _DocumentRef
            pc.Add(New SqlParameter("@ServiceFee_Unit_Index", SqlDbType.Int, 10)).Value = _ServiceFee_Unit_Index
            pc.Add(New SqlParameter("@Currency_Index", SqlDbType.VarChar, 13)).Value = _Currency_Index
            pc.Add(New SqlParameter("@ServiceGroup_Id", SqlDbType.Int, 10)).Value = _ServiceGroup_Id
            pc.Add(New SqlParameter("@ProductType_Index", SqlDbType.VarChar, 13)).Value = _ProductType_Index
            pc.Add(New SqlParameter("@HandlingType_Index", SqlDbType.VarChar, 13)).Value = _HandlingType_Index
            pc.Add(New SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
            pc.Add(New SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
            pc.Add(New SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
            pc.Add(New SqlParameter("@Str4", SqlDbType.NVarChar, 2000)).Value = _Str4
            pc.Add(New SqlParameter("@Str5", SqlDbType.NVarChar, 2000)).Value = _Str5
            pc.Add(New SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
            pc.Add(New SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
            pc.Add(New SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
            pc.Add(New SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
            pc.Add(New SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
            pc.Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
            pc.Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
            pc.Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
            pc = Nothing


            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Reached only through SaveData with the DELETE operation. It deletes every row matching the
    ''' customer, product type and service group, so several rows can go at once.
    ''' </summary>
    Private Function Delete() As Boolean
        Dim strSQL As String = ""

        Try
            strSQL = " Delete svar_Handling"
            strSQL &= " WHERE  Customer_Index=@Customer_Index"
            strSQL &= " and ProductType_Index=@ProductType_Index"
            ' The integer field is written into the text as a quoted literal, so for example 3
            ' becomes ServiceGroup_Id ='3'.
            strSQL &= " and ServiceGroup_Id ='" & _ServiceGroup_Id & "'"

            With SQLServerCommand.Parameters
                .Clear()
                ' Nothing customer or product type values become "", which matches only rows whose
                ' keys are empty.
                .Add("@Customer_Index", SqlDbType.VarChar).Value = If(_Customer_Index, "")
                .Add("@ProductType_Index", SqlDbType.VarChar).Value = If(_ProductType_Index, "")
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns True when svar_Handling already has a row with this customer, document type, service
    ''' charge and group, further matched on the type-specific column when one applies. The raw
    ''' count is left in ScalarOutput.
    ''' </summary>
    Public Function CheckDuplicate_Handling(ByVal pstrCustomer_Index As String _
                                                           , ByVal pstrType As String _
                                                           , ByVal pstrDocumentType_Index As String _
                                                           , ByVal pstrType_Index As String _
                                                           , ByVal pstrServiceCharge_Index As String _
                                                           , ByVal pstrServiceChargeGroup_Index As String) As Boolean
        Dim strSQL As String
        Try
            strSQL = " SELECT COUNT(*) as CNT "
            strSQL += " FROM svar_Handling "
            strSQL += " WHERE   Customer_Index =@Customer_Index "
            strSQL += "     AND DocumentType_Index=@DocumentType_Index "
            strSQL += "     AND ServiceCharge_Index=@ServiceCharge_Index "
            strSQL += "     AND ServiceChargeGroup_Index=@ServiceChargeGroup_Index "

            ' "UNIT" and any unlisted type add no extra clause. "TRUCK", "CONT" and "DOC" compare
            ' pstrType_Index against VehicleType_Index, Container_Index or DocumentRef
            ' respectively.
            Select Case pstrType
                Case Is = "UNIT"
                Case Is = "TRUCK"
                    strSQL += " AND VehicleType_Index=@VehicleType_Index "
                Case Is = "CONT"
                    strSQL += " AND Container_Index=@Container_Index "
                Case Is = "DOC"
                    strSQL += " AND DocumentRef=@DocumentRef "
            End Select

            ' The one pstrType_Index value is bound under several names, so whichever type clause
            ' was appended finds its parameter. Unlike most methods, Nothing is not turned into ""
            ' here.
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = pstrCustomer_Index
                .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = pstrDocumentType_Index
                .Add("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13).Value = pstrType_Index
                .Add("@Container_Index", SqlDbType.VarChar, 13).Value = pstrType_Index
                .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = pstrType_Index
                .Add("@DocumentRef", SqlDbType.VarChar, 100).Value = pstrType_Index
                .Add("@ServiceCharge_Index", SqlDbType.VarChar, 100).Value = pstrServiceCharge_Index
                .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 100).Value = pstrServiceChargeGroup_Index

            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteScalar
            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            ' "0", an empty string and Nothing return False. Any other count, such as "1", means
            ' the combination already exists and returns True.
            Select Case _scalarOutput
                Case Is = Nothing
                    Return False
                Case Is = "0"
                    Return False
                Case Else
                    Return True
            End Select
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

End Class
