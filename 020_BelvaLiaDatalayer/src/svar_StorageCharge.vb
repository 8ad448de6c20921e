' Holds one svar_StorageCharge row as properties and runs the SQL Server queries that collect
' chargeable load, unload, storage, packing and memo amounts for billing. The row-returning
' methods all follow one pattern. Each builds a SQL string, and some also bind parameters on
' SQLServerCommand. It then assigns SetSQLString, calls connectDB and EXEC_DataAdapter, copies
' GetDataTable into the shared _dataTable exposed by DataTable, and disconnects in Finally.
' Insert, Update and Delete set NonQuery execution and call EXEC_Command, then clear _dataTable,
' so callers read DataTable or ScalarOutput right after the call they made. Many methods splice
' caller-supplied SQL fragments (date conditions, extra WHERE text) straight into the statement,
' so each fragment must already be valid SQL that starts with the keyword the surrounding text
' expects.
Imports System.Text
Imports WMS_STD_Formula
Public Class svar_StorageCharge
    Inherits DBType_SQLServer
#Region "Enumeration"

    ''' <summary>
    ''' Operation kinds that the second constructor accepts and keeps in objStatus.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

#End Region


#Region "Local Variable"

    ''' <summary>
    ''' Result of the latest read call. Every row-returning method replaces it, and Insert, Update
    ''' and Delete set it to Nothing in Finally, so DataTable returns Nothing after a write until
    ''' the next read.
    ''' </summary>
    Private _dataTable As New DataTable

    ''' <summary>
    ''' Raw single value from the latest scalar query, kept before getMinOrder_Date or
    ''' getMaxWithDraw_Date format it into a date string.
    ''' </summary>
    Private _scalarOutput As String

    ''' <summary>
    ''' Set only by New(Operation_Type); with the parameterless constructor it keeps the enum
    ''' default of 0, which is ADDNEW.
    ''' </summary>
    Dim objStatus As enuOperation_Type
#End Region

#Region "Property"

    ''' <summary>
    ''' Key of the row: Update matches on it in its WHERE clause and Delete marks the row with this
    ''' index as deleted.
    ''' </summary>
    Private _StorageCharge_Index As String
    Private _StorageFee_Index As String
    Private _Customer_Index As String
    Private _ProductType_Index As String
    ''' <summary>
    ''' Bound as SqlDbType.Int by Insert and Update, unlike the other *_Index fields, which are
    ''' bound as VarChar(13).
    ''' </summary>
    Private _StorageChargeGroup_Id As Integer
    Private _Currency_Index As String
    Private _Description As String
    ''' <summary>
    ''' QtyStart, QtyEnd and QtyMax are stored as Float columns; nothing in this class checks that
    ''' QtyStart is below QtyEnd or that either stays under QtyMax.
    ''' </summary>
    Private _QtyStart As Double
    Private _QtyEnd As Double
    Private _QtyMax As Double
    Private _Rate As Double
    Private _Unit_Index As String
    ''' <summary>
    ''' Str fields start as empty strings, so an unset one is written as '' rather than NULL. Insert
    ''' and Update write only Str1 to Str5 (Str4 and Str5 allow 2000 characters, the others 100);
    ''' Str6 to Str10 are held in memory and not persisted here.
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
    ''' Flo fields start at 0 so unset values are written as 0. Insert and Update persist Flo1 to
    ''' Flo5 only; Flo6 to Flo10 are not written by either.
    ''' </summary>
    Private _Flo1 As Double = 0
    Private _Flo2 As Double = 0
    Private _Flo3 As Double = 0
    Private _Flo4 As Double = 0
    Private _Flo5 As Double = 0
    Private _Flo6 As Double = 0
    Private _Flo7 As Double = 0
    Private _Flo8 As Double = 0
    Private _Flo9 As Double = 0
    Private _Flo10 As Double = 0
    ''' <summary>
    ''' ServiceCharge_Index, Minimumrate, ServiceFee_Unit_Index, FreeDay and Customer_Shipping_Index
    ''' are exposed as properties but appear in neither the INSERT nor the UPDATE column list, so
    ''' setting them changes nothing in svar_StorageCharge.
    ''' </summary>
    Private _ServiceCharge_Index As String
    Private _Minimumrate As Double
    Private _ServiceFee_Unit_Index As String = ""
    ''' <summary>
    ''' Audit fields. Update rewrites add_by, add_date and add_branch as well as the update_*
    ''' fields, so they must hold the row's original values before Update is called or the creation
    ''' data is overwritten.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Row state: GetAllAsDataTable and GetStorageChargeProductType return only rows with status_id
    ''' 0, and Delete sets it to -1.
    ''' </summary>
    Private _status_id As Integer
    Private _FreeDay As Double = 0
    Private _Customer_Shipping_Index As String = ""

    Public Property ServiceCharge_Index() As String
        Get
            Return _ServiceCharge_Index
        End Get
        Set(ByVal Value As String)
            _ServiceCharge_Index = Value
        End Set
    End Property


    Public Property Minimumrate() As Double
        Get
            Return _Minimumrate
        End Get
        Set(ByVal Value As Double)
            _Minimumrate = Value
        End Set
    End Property


    Public Property ServiceFee_Unit_Index() As String
        Get
            Return _ServiceFee_Unit_Index
        End Get
        Set(ByVal Value As String)
            _ServiceFee_Unit_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the table object from the most recent call, not a copy; each new read swaps in a
    ''' different table, so a caller holding the old reference keeps the old rows.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Raw scalar text from the last getMinOrder_Date or getMaxWithDraw_Date call, before date
    ''' formatting.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Public Property StorageCharge_Index() As String
        Get
            Return _StorageCharge_Index
        End Get
        Set(ByVal Value As String)
            _StorageCharge_Index = Value
        End Set
    End Property

    Public Property StorageFee_Index() As String
        Get
            Return _StorageFee_Index
        End Get
        Set(ByVal Value As String)
            _StorageFee_Index = Value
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

    Public Property ProductType_Index() As String
        Get
            Return _ProductType_Index
        End Get
        Set(ByVal Value As String)
            _ProductType_Index = Value
        End Set
    End Property

    Public Property StorageChargeGroup_Id() As Integer
        Get
            Return _StorageChargeGroup_Id
        End Get
        Set(ByVal Value As Integer)
            _StorageChargeGroup_Id = Value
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

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property

    Public Property QtyStart() As Double
        Get
            Return _QtyStart
        End Get
        Set(ByVal Value As Double)
            _QtyStart = Value
        End Set
    End Property


    Public Property QtyEnd() As Double
        Get
            Return _QtyEnd
        End Get
        Set(ByVal Value As Double)
            _QtyEnd = Value
        End Set
    End Property

    Public Property QtyMax() As Double
        Get
            Return _QtyMax
        End Get
        Set(ByVal Value As Double)
            _QtyMax = Value
        End Set
    End Property

    Public Property Rate() As Double
        Get
            Return _Rate
        End Get
        Set(ByVal Value As Double)
            _Rate = Value
        End Set
    End Property

    Public Property Unit_Index() As String
        Get
            Return _Unit_Index
        End Get
        Set(ByVal Value As String)
            _Unit_Index = Value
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

    Public Property Flo6() As Double
        Get
            Return _Flo6
        End Get
        Set(ByVal Value As Double)
            _Flo6 = Value
        End Set
    End Property

    Public Property Flo7() As Double
        Get
            Return _Flo7
        End Get
        Set(ByVal Value As Double)
            _Flo7 = Value
        End Set
    End Property

    Public Property Flo8() As Double
        Get
            Return _Flo8
        End Get
        Set(ByVal Value As Double)
            _Flo8 = Value
        End Set
    End Property

    Public Property Flo9() As Double
        Get
            Return _Flo9
        End Get
        Set(ByVal Value As Double)
            _Flo9 = Value
        End Set
    End Property

    Public Property Flo10() As Double
        Get
            Return _Flo10
        End Get
        Set(ByVal Value As Double)
            _Flo10 = Value
        End Set
    End Property

    Public Property FreeDay() As Double
        Get
            Return _FreeDay
        End Get
        Set(ByVal Value As Double)
            _FreeDay = Value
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

    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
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

    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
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

    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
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
#End Region

#Region "New"
    ''' <summary>
    ''' Leaves every field at its declared default and objStatus at ADDNEW.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' Records the caller's intended operation in objStatus; no other field is touched.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)

        objStatus = Operation_Type
    End Sub

#End Region


#Region "Function"
    ' Function Auto
    Public Sub AutoLoadCharge(ByVal Customer_Index As String, ByVal strDate As String, ByVal Charge_Status As Integer, ByVal ServiceCharge_Index As String)
        ' Summarises load charges into a single row. Charge_Status is flipped before use: a caller
        ' value of 0 becomes 4, and anything else becomes 0. The query keeps rows whose stored
        ' Charge_Status differs from that value. For example, passing 0 excludes rows already at
        ' 4, while passing 1 excludes rows still at 0.
        If (Charge_Status = 0) Then
            Charge_Status = 4
        Else
            Charge_Status = 0
        End If

        Dim sqlStr As New StringBuilder
        Dim strWhere As New StringBuilder

        Dim strSQL As String

        ' Quotes in Customer_Index are doubled before it is embedded as a literal. strDate is
        ' appended raw after " AND ", so it must be a complete condition that is valid against
        ' VIEW_ChargeStorageLoad; an empty string adds no date filter.
        If (Customer_Index <> "") Then strWhere.Append(" AND  VIEW_ChargeStorageLoad.Customer_Index='" & Replace(Customer_Index, "'", "''") & "'")
        If (strDate <> "") Then strWhere.Append(" AND " & strDate)

        Try
            strSQL = ""
            ' The outermost SELECT wraps the summary so the closing WHERE can test the aggregated
            ' aliases Weight, Volume, Total_Qty, Amount and RatePerItem.
            strSQL = strSQL & "Select * from ( "
            ' Collapses all document-plan groups into one row. Missing sums become 0 through
            ' isnull. RatePerItem is the total amount over the total quantity rounded to 2 places:
            ' amount 250 over quantity 30 gives 8.33.
            strSQL = strSQL & "SELECT isnull(sum(Weight),0)as Weight, isnull(sum(Volume),0)as Volume, isnull(sum(Total_Qty),0) as Total_Qty  ,isnull(sum(Amount),0) as Amount , isnull(round( sum(Amount)/sum(Total_Qty),2),0) as RatePerItem  "
            strSQL = strSQL & "FROM( "
            ' Middle level groups rows per process, document plan, customer, currency and unit,
            ' adding a constant false bit column chkSelect that the outer summary then drops.
            strSQL = strSQL & " select  chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index,"
            strSQL = strSQL & "             Unit,sum(Weight)as Weight, sum(Volume)as Volume, sum(Total_Qty) as Total_Qty "
            strSQL = strSQL & "              ,sum(Amount) as Amount , round( sum(Amount)/sum(Total_Qty),2) as RatePerItem"
            strSQL = strSQL & "  from(	"
            ' First UNION branch: rows for SKUs not on the no-charge list. Amount comes from
            ' dbo.CalculateRateLoadUnLoad, and Load_Unit_Index picks the measure passed in: '1'
            ' Total_Qty, '2' Weight, '3' Volume, '4' both Weight and Volume. Any other index
            ' leaves Amount NULL, which the later sum ignores.
            strSQL = strSQL & "		SELECT 	chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No  ,Customer_Index,Currency,Currency_Index,Load_Unit_Index "
            strSQL = strSQL & "				    ,Unit,RatePerItem,Flo2,Weight ,Volume ,Total_Qty, "
            strSQL = strSQL & "				    Amount = CASE Load_Unit_Index "
            strSQL = strSQL & "				                WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Total_Qty,0,Flo2)) "
            strSQL = strSQL & "				                WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Weight ,0,Flo2)) "
            strSQL = strSQL & "				                WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Volume,0,Flo2)) "
            strSQL = strSQL & "				               WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Weight,Volume,Flo2))  "
            strSQL = strSQL & "				             End "
            strSQL = strSQL & "		 FROM(	 "
            strSQL = strSQL & "				SELECT   *,	 "
            ' QtyUnit and Unit follow the same unit index. For '4', the quantity and unit label
            ' come from dbo.SelectNumRT and dbo.SelectUnitRT applied to Weight and Volume; the
            ' other indexes take the matching column and the row's Description.
            strSQL = strSQL & "						 QtyUnit = CASE Load_Unit_Index 	 "
            strSQL = strSQL & "						 		  WHEN '1' THEN Total_Qty			 "
            strSQL = strSQL & "								  WHEN '2' THEN Weight		 "
            strSQL = strSQL & "              				  WHEN '3' THEN Volume		    "
            strSQL = strSQL & "              				  WHEN '4' THEN (SELECT dbo.SelectNumRT(Weight,Volume))	 "
            strSQL = strSQL & "             					 END  "
            strSQL = strSQL & "              	    ,Unit =  CASE Load_Unit_Index "
            strSQL = strSQL & "              	             WHEN '1' THEN Description	 "
            strSQL = strSQL & "              	             WHEN '2' THEN Description	 "
            strSQL = strSQL & "              	             WHEN '3' THEN Description	 "
            strSQL = strSQL & "              	             WHEN '4' THEN (SELECT dbo.SelectUnitRT(Weight,Volume)) "
            strSQL = strSQL & "                               End "
            strSQL = strSQL & "				FROM        VIEW_ChargeStorageLoad "
            ' Charge_Status is concatenated as a number and strWhere is appended directly after
            ' it, which is why every strWhere piece begins with " AND".
            strSQL = strSQL & "             	WHERE	isnull(VIEW_ChargeStorageLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageLoad.Charge_Status,0) <>" & Charge_Status & strWhere.ToString
            ' Drops SKUs that have an active ms_SkuServiceNoCharge entry for the given
            ' ServiceCharge_Index; those SKUs are priced separately in the second UNION branch.
            strSQL = strSQL & "			    And Sku_index  not in ( select sku_index from ms_SkuServiceNoCharge where status_id <> - 1 and ServiceCharge_index = '" & Replace(ServiceCharge_Index, "'", "''") & "'  )		"
            strSQL = strSQL & "			) AS tmpDailyLoad "
            ' Excludes document plans that already appear on a non-cancelled memo item with Flo10
            ' = 2 and Process_Id = 2. The same exclusion is repeated on the second branch so
            ' neither branch can bring them back.
            strSQL = strSQL & "		WHERE  DocumentPlan_Index not in ("
            strSQL = strSQL & "									select MMI.DocumentPlan_Index"
            strSQL = strSQL & "									from   tb_MemoHeader MM inner join"
            strSQL = strSQL & "											 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
            strSQL = strSQL & "									where  MM.Status_Id not in (-1)"
            strSQL = strSQL & "												and 	MMI.Status_Id <> -1"
            strSQL = strSQL & "												 and 	MMI.Flo10 = 2"
            strSQL = strSQL & "												and   MMI.Process_Id = 2)"
            ' UNION, not UNION ALL, so two branch rows identical in every selected column are
            ' merged into one before the grouping sums them.
            strSQL = strSQL & "		Union"
            ' Second branch: SKUs that are on the no-charge list for this service charge. Their
            ' price uses the list's Rate, Limit and ServiceFee_Unit_Index in place of the view's
            ' rate and unit, and the Unit label is the row's Description.
            strSQL = strSQL & "		SELECT 	chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No  ,Customer_Index,Currency,Currency_Index,Load_Unit_Index "
            strSQL = strSQL & "              ,Description as unit ,rate as RatePerItem ,limit as Flo2,Weight ,Volume ,Total_Qty, "
            strSQL = strSQL & "               Amount = CASE ServiceFee_Unit_Index "
            strSQL = strSQL & "                           WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Total_Qty,0,limit)) "
            strSQL = strSQL & "                           WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight ,0,limit)) "
            strSQL = strSQL & "                           WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Volume,0,limit)) "
            strSQL = strSQL & "                           WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight,Volume,limit))  "
            strSQL = strSQL & "                        End "
            strSQL = strSQL & "		From ("
            strSQL = strSQL & "				select VIEW_ChargeStorageLoad.* , ms_SkuServiceNoCharge.ServiceCharge_Index ,ms_SkuServiceNoCharge.Rate, ms_SkuServiceNoCharge.Limit, ms_SkuServiceNoCharge.ServiceFee_Unit_Index  "
            strSQL = strSQL & "				from VIEW_ChargeStorageLoad  "
            strSQL = strSQL & "				LEFT OUTER JOIN ms_SkuServiceNoCharge "
            strSQL = strSQL & "				ON VIEW_ChargeStorageLoad.Sku_Index = ms_SkuServiceNoCharge.Sku_Index "
            strSQL = strSQL & "				where isnull(VIEW_ChargeStorageLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageLoad.Charge_Status,0) <>" & Charge_Status & strWhere.ToString
            strSQL = strSQL & "				And VIEW_ChargeStorageLoad.Sku_Index  in ( "
            strSQL = strSQL & "														select Sku_index "
            strSQL = strSQL & "														from ms_SkuServiceNoCharge "
            ' The IN list requires a non-empty ServiceCharge_Index and ServiceFee_Unit_Index and
            ' an active status, so half-configured list entries never reach this branch.
            strSQL = strSQL & "														where  ServiceCharge_Index <> '' And ServiceFee_Unit_Index <> '' and status_id <> -1 and ServiceCharge_index = '" & Replace(ServiceCharge_Index, "'", "''") & "' )"
            strSQL = strSQL & "			  )as selectSku"
            strSQL = strSQL & "     WHERE  DocumentPlan_Index not in ("
            strSQL = strSQL & "									    select MMI.DocumentPlan_Index"
            strSQL = strSQL & "									    from   tb_MemoHeader MM inner join"
            strSQL = strSQL & "									    		 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
            strSQL = strSQL & "									    where  MM.Status_Id not in (-1)"
            strSQL = strSQL & "											    	and 	MMI.Status_Id <> -1"
            strSQL = strSQL & "											    	 and 	MMI.Flo10 = 2"
            strSQL = strSQL & "											    	and   MMI.Process_Id = 2)"
            strSQL = strSQL & " )as selectUnion "
            strSQL = strSQL & " group by Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index,Unit"
            strSQL = strSQL & " )xxxxxx "
            strSQL = strSQL & " )ddddd "
            ' Any zero total removes the summary row. With no matching data, isnull yields a row
            ' of zeros, and this filter turns that into an empty table. A period with quantity and
            ' amount but zero Volume also returns no row.
            strSQL = strSQL & " where Weight <> 0 And Volume <> 0 and Total_Qty <> 0 and Amount <> 0 and RatePerItem <> 0 "

            ' Execution order the base class expects: assign the SQL, open the connection, fill
            ' through the data adapter, then read GetDataTable.
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            ' Errors propagate to the caller; the Finally block still disconnects first.
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ' Function Auto
    Public Sub AutoUnloadCharge(ByVal Customer_Index As String, ByVal strDate As String, ByVal Charge_Status As Integer, ByVal ServiceCharge_Index As String)
        ' Unload version of the same summary. Here a caller value of 0 becomes 3 and anything else
        ' becomes 0 before the Charge_Status comparison.
        If (Charge_Status = 0) Then
            Charge_Status = 3
        Else
            Charge_Status = 0
        End If

        Dim sqlStr As New StringBuilder
        Dim strWhere As New StringBuilder

        Dim strSQL As String

        ' Customer filter is qualified with VIEW_ChargeStorageUnLoad because the second branch
        ' joins ms_SkuServiceNoCharge and the name would otherwise be resolved against both
        ' sources.
        If (Customer_Index <> "") Then strWhere.Append(" AND  VIEW_ChargeStorageUnLoad.Customer_Index='" & Replace(Customer_Index, "'", "''") & "'")
        If (strDate <> "") Then strWhere.Append(" AND " & strDate)

        Try
            strSQL = ""

            strSQL = strSQL & "Select * from ( "
            strSQL = strSQL & "SELECT isnull(sum(Weight),0)as Weight, isnull(sum(Volume),0)as Volume, isnull(sum(Total_Qty),0) as Total_Qty  ,isnull(sum(Amount),0) as Amount , isnull(round( sum(Amount)/sum(Total_Qty),2),0) as RatePerItem  "
            strSQL = strSQL & " FROM( "
            strSQL = strSQL & " select  chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index,"
            strSQL = strSQL & "             Unit,sum(Weight)as Weight, sum(Volume)as Volume, sum(Total_Qty) as Total_Qty "
            strSQL = strSQL & "              ,sum(Amount) as Amount ,round( sum(Amount)/sum(Total_Qty),2) as RatePerItem "
            strSQL = strSQL & " from("
            strSQL = strSQL & "		SELECT chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index,"
            ' Unload pricing reads Rate_UnLoad and UnLoad_Unit_Index from the view, mapped to the
            ' same '1' to '4' measure choice as the load query.
            strSQL = strSQL & "             Unit,Rate_UnLoad as RatePerItem,Flo2,Weight, Volume, Total_Qty, "
            strSQL = strSQL & "              Amount = 	CASE UnLoad_Unit_Index "
            strSQL = strSQL & "              WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Total_Qty,0,Flo2)) "
            strSQL = strSQL & "              WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Weight,0,Flo2)) "
            strSQL = strSQL & "             WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Volume,0,Flo2))  "
            strSQL = strSQL & "             WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Weight,Volume,Flo2)) "
            strSQL = strSQL & "                 End "
            strSQL = strSQL & "		FROM(		 "
            strSQL = strSQL & "					SELECT   *, "
            strSQL = strSQL & "					QtyUnit = 	CASE UnLoad_Unit_Index "
            strSQL = strSQL & "					WHEN '1' THEN Total_Qty "
            strSQL = strSQL & "					WHEN '2' THEN Weight "
            strSQL = strSQL & "					WHEN '3' THEN Volume "
            strSQL = strSQL & "					 WHEN '4' THEN (SELECT dbo.SelectNumRT(Weight,Volume)) "
            strSQL = strSQL & "					 END, "
            strSQL = strSQL & "					Unit = 	    CASE UnLoad_Unit_Index "
            strSQL = strSQL & "					 WHEN '1' THEN Description "
            strSQL = strSQL & "					WHEN '2' THEN Description "
            strSQL = strSQL & "					WHEN '3' THEN Description "
            strSQL = strSQL & "					WHEN '4' THEN (SELECT dbo.SelectUnitRT(Weight,Volume)) "
            strSQL = strSQL & "					End "
            strSQL = strSQL & "					FROM VIEW_ChargeStorageUnLoad "
            strSQL = strSQL & "					WHERE	isnull(VIEW_ChargeStorageUnLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageUnLoad.Charge_Status,0) <> " & Charge_Status & strWhere.ToString & "  "
            ' The service-charge literal ends with a space inside the quotes. SQL Server string
            ' equality ignores trailing spaces, so it matches the same list entries as the
            ' unpadded value.
            strSQL = strSQL & "					And Sku_index  not in ( select sku_index from ms_SkuServiceNoCharge where status_id <> - 1 and ServiceCharge_index = '" & Replace(ServiceCharge_Index, "'", "''") & " '  )"
            strSQL = strSQL & "					) AS tmpDailyLoad "
            ' Unload exclusion uses memo items with Flo10 = 1 and Process_Id = 1, distinct from
            ' the load (2/2) and storage (3/1) markers.
            strSQL = strSQL & "		WHERE  DocumentPlan_Index not in ("
            strSQL = strSQL & "									select MMI.DocumentPlan_Index"
            strSQL = strSQL & "									from   tb_MemoHeader MM inner join"
            strSQL = strSQL & "											 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
            strSQL = strSQL & "									where  MM.Status_Id not in (-1)"
            strSQL = strSQL & "												and 	MMI.Status_Id <> -1"
            strSQL = strSQL & "												and 	MMI.Flo10 = 1"
            strSQL = strSQL & "												and   MMI.Process_Id = 1)"
            strSQL = strSQL & "	Union"
            strSQL = strSQL & "	   SELECT  chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index"
            strSQL = strSQL & "			   ,Description as Unit,rate as RatePerItem ,limit as Flo2 ,Weight,Volume,Total_Qty"
            strSQL = strSQL & "		    	,Amount = "
            strSQL = strSQL & "			   CASE ServiceFee_Unit_Index "
            strSQL = strSQL & "				   WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Total_Qty,0,Flo2)) "
            strSQL = strSQL & "				   WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight ,0,Flo2)) "
            strSQL = strSQL & "				   WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Volume,0,Flo2)) "
            strSQL = strSQL & "				   WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight,Volume,Flo2))"
            strSQL = strSQL & "			   End"
            strSQL = strSQL & "	   FROM"
            strSQL = strSQL & "			  (select VIEW_ChargeStorageUnLoad.* , ms_SkuServiceNoCharge.ServiceCharge_Index ,ms_SkuServiceNoCharge.Rate, ms_SkuServiceNoCharge.Limit, ms_SkuServiceNoCharge.ServiceFee_Unit_Index  "
            strSQL = strSQL & "				from VIEW_ChargeStorageUnLoad  "
            strSQL = strSQL & "				LEFT OUTER JOIN ms_SkuServiceNoCharge "
            strSQL = strSQL & "				ON VIEW_ChargeStorageUnLoad.Sku_Index = ms_SkuServiceNoCharge.Sku_Index "
            strSQL = strSQL & "				where isnull(VIEW_ChargeStorageUnLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageUnLoad.Charge_Status,0) <> " & Charge_Status & strWhere.ToString & "  "
            strSQL = strSQL & "					  And VIEW_ChargeStorageUnLoad.Sku_Index  in ( "
            strSQL = strSQL & "																select Sku_index "
            strSQL = strSQL & "																from ms_SkuServiceNoCharge "
            strSQL = strSQL & "																where  ServiceCharge_Index <> '' And ServiceFee_Unit_Index <> '' and status_id <> -1 and ServiceCharge_index = '" & Replace(ServiceCharge_Index, "'", "''") & "' )"
            ' Besides the IN test, the joined list row itself must carry the requested
            ' ServiceCharge_index, so a SKU listed under several service charges contributes only
            ' the matching entry's rate.
            strSQL = strSQL & "	                 And ServiceCharge_index = '" & Replace(ServiceCharge_Index, "'", "''") & "'"
            strSQL = strSQL & "			  )as selectSku"
            strSQL = strSQL & "	   WHERE  DocumentPlan_Index not in ("
            strSQL = strSQL & "									  select MMI.DocumentPlan_Index"
            strSQL = strSQL & "									  from   tb_MemoHeader MM inner join"
            strSQL = strSQL & "											 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
            strSQL = strSQL & "									  where  MM.Status_Id not in (-1)"
            strSQL = strSQL & "												and 	MMI.Status_Id <> -1"
            strSQL = strSQL & "												and 	MMI.Flo10 = 1"
            strSQL = strSQL & "												and   MMI.Process_Id = 1)"
            strSQL = strSQL & " )as selectUnion"
            strSQL = strSQL & " group by Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index,Unit"
            strSQL = strSQL & " )SumAmount"
            strSQL = strSQL & " )ddddd "
            ' Same closing filter as the load summary: an all-zero or partially zero summary comes
            ' back as no rows.
            strSQL = strSQL & " where Weight <> 0 And Volume <> 0 and Total_Qty <> 0 and Amount <> 0 and RatePerItem <> 0 "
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
    ''' Summarises storage charges into one row, excluding stock held in locations of the given
    ''' zone. A caller value of 0 becomes 1 before the Charge_Status comparison, and anything else
    ''' becomes 0.
    ''' </summary>
    Public Sub AutoStorageCharge(ByVal Customer_Index As String, ByVal strDate As String, ByVal Charge_Status As Integer, ByVal zone_index As String)

        If (Charge_Status = 0) Then
            Charge_Status = 1
        Else
            Charge_Status = 0
        End If

        Dim sqlStr As New StringBuilder
        Dim strWhere As New StringBuilder

        Dim strSQL As String

        ' Customer_Index is unqualified here; it resolves against VIEW_ChargeStorage because
        ' tb_OrderItemLocation is the only other source at that level.
        If (Customer_Index <> "") Then strWhere.Append(" AND  Customer_Index='" & Replace(Customer_Index, "'", "''") & "'")
        If (strDate <> "") Then strWhere.Append(" AND " & strDate)

        Try
            strSQL = ""
            strSQL = strSQL & "Select * from ( "
            ' Top summary. Unlike the middle level, this RatePerItem is rounded: total amount 100
            ' over quantity 30 gives 3.33.
            strSQL = strSQL & "select isnull(sum(Total_Qty),0) as Total_Qty,isnull(sum(Weight),0) as Weight,isnull(sum(Volume),0) as Volume ,isnull(sum(amount),0)as amount , isnull(round(sum(amount) /sum(Total_Qty),2),0) as RatePerItem  "
            strSQL = strSQL & "from("
            strSQL = strSQL & "     select "
            ' Groups per document plan, rate id, unit and currency. Amount is the float sum of
            ' Total_Amount, and RatePerItem is the unrounded ratio of summed amount to summed
            ' quantity.
            strSQL = strSQL & "     chkSelect = convert(bit,0),DocumentPlan_Index,DocumentPlan_No,Process_Id,Customer_Index,ServiceRate_Id,Unit,Currency_Index, Currency"
            strSQL = strSQL & "            ,sum(Total_Qty) as Total_Qty,sum(Weight) as Weight,sum(Volume) as Volume,sum(convert(float,Total_Amount)) as Amount  "
            strSQL = strSQL & "	         ,sum(Amount) / sum(total_qty ) as RatePerItem"
            strSQL = strSQL & "     from "
            ' Per document-plan item level, keeping order details, the day count and outgoing sums
            ' next to the order-item quantities summed under both Qty_Amount and Total_Qty names.
            strSQL = strSQL & "	    	(select DocumentPlan_Index,DocumentPlanItem_Index,DocumentPlan_No,Process_Id,Order_No,Order_Index,Order_Date,Customer_Index,ServiceRate_Id,Unit,Currency_Index,Num_Day, "
            strSQL = strSQL & "		          Currency,TypeChargeFee,Rate,str2,Ref_No1,Ref_No2,Total_Amount,sum(Total_Qty) as Qty_Amount,sum(Weight) as Weight_Amount ,sum(Volume) as Volume_Amount,Sum_QtyOut,Sum_WeightOut,Sum_VolumeOut "
            strSQL = strSQL & "		    	    ,sum(Total_Qty) as Total_Qty,sum(Weight) as Weight,sum(Volume) as Volume,convert(float,Total_Amount) as Amount,Rate as RatePerItem  "
            strSQL = strSQL & "		    from(    "
            ' Attaches order quantities: every abc row is paired with every tb_OrderItem row of
            ' the same order, so the next level's sums total the whole order's items for that
            ' document-plan item.
            strSQL = strSQL & "			    		SELECT 	abc.DocumentPlan_Index,abc.DocumentPlanItem_Index,abc.DocumentPlan_No,abc.Process_Id,abc.Order_No,abc.Order_Index,abc.Order_Date,abc.Customer_Index,abc.ServiceRate_Id,abc.Unit,abc.Currency_Index, "
            strSQL = strSQL & "				                abc.Currency, abc.TypeChargeFee, abc.Rate, abc.str2, abc.Ref_No1, abc.Ref_No2, abc.Total_Amount,abc.Sum_QtyOut,abc.Sum_WeightOut,abc.Sum_VolumeOut,Ord.Total_Qty, Ord.Weight, Ord.Volume,abc.Num_Day "
            strSQL = strSQL & "				    	from ( "
            ' Groups the daily balance rows; Num_Day takes the largest Day value and Total_Amount
            ' adds the per-day amounts.
            strSQL = strSQL & "				    			SELECT 	DocumentPlan_Index,DocumentPlanItem_Index,DocumentPlan_No,Process_Id,Order_No,Order_Index,Order_Date,Customer_Index,ServiceRate_Id,Unit,Currency_Index,Currency,TypeChargeFee,Rate,str2,Ref_No1,Ref_No2"
            strSQL = strSQL & "				    			       ,sum(Sum_QtyOut) as Sum_QtyOut  , sum(Sum_WeightOut) as Sum_WeightOut,sum(Sum_VolumeOut) as Sum_VolumeOut,MAX(Day) AS Num_Day,sum(Total_Amount) as Total_Amount "
            strSQL = strSQL & "				    			FROM(	"
            ' Innermost rows come from VIEW_ChargeStorage joined to item locations, one row per
            ' grouping key including location_index.
            strSQL = strSQL & "				    					SELECT  VIEW_ChargeStorage.DocumentPlan_Index,VIEW_ChargeStorage.DocumentPlanItem_Index,VIEW_ChargeStorage.DocumentPlan_No,VIEW_ChargeStorage.Process_Id,VIEW_ChargeStorage.add_date,VIEW_ChargeStorage.Order_No,VIEW_ChargeStorage.Order_Index,VIEW_ChargeStorage.Order_Date,VIEW_ChargeStorage.Rate,VIEW_ChargeStorage.str2,VIEW_ChargeStorage.Ref_No1,VIEW_ChargeStorage.Ref_No2,VIEW_ChargeStorage.Sum_QtyOut,VIEW_ChargeStorage.Sum_WeightOut,VIEW_ChargeStorage.Sum_VolumeOut,VIEW_ChargeStorage.Customer_Index,VIEW_ChargeStorage.ServiceRate_Id,VIEW_ChargeStorage. "
            strSQL = strSQL & "	              	                         ProductType_Index,VIEW_ChargeStorage.Description,VIEW_ChargeStorage.Day,VIEW_ChargeStorage.Currency_Index,VIEW_ChargeStorage.Currency,VIEW_ChargeStorage.TypeChargeFee "
            strSQL = strSQL & "		          	                         ,tb_OrderItemLocation.location_index "
            ' Each day's amount is rounded to 4 decimals and cast to Numeric(18,4) before the
            ' higher levels add them, so rounding happens per group, not on the final total.
            strSQL = strSQL & "						    			,(SELECT CAST(ROUND((sum(VIEW_ChargeStorage. Total_Amount)),4) AS Numeric(18,4))) as Total_Amount  "
            ' For ServiceFee_Unit_Index '4', the unit label comes from dbo.SelectUnitRT over the
            ' group's summed weight and volume amounts; other indexes use Description.
            strSQL = strSQL & "		          	                          ,Unit  = 	CASE VIEW_ChargeStorage.ServiceFee_Unit_Index  "
            strSQL = strSQL & "		          					    				 WHEN '1' THEN Description "
            strSQL = strSQL & "			      						    			 WHEN '2' THEN Description	 "
            strSQL = strSQL & "				  							    		 WHEN '3' THEN Description	 "
            strSQL = strSQL & "              										 WHEN '4' THEN (SELECT dbo.SelectUnitRT(sum(VIEW_ChargeStorage.Weight_Amount),sum(VIEW_ChargeStorage.Volume_Amount)))  "
            strSQL = strSQL & "												    	 End "
            strSQL = strSQL & "		    							 FROM VIEW_ChargeStorage   "
            ' Left join keeps charge rows with no location record until the zone filter runs.
            strSQL = strSQL & "			    						 left outer join tb_OrderItemLocation "
            strSQL = strSQL & "				    					 on VIEW_ChargeStorage.OrderItem_Index  = tb_OrderItemLocation.OrderItem_Index"
            ' Also requires status_id = 0 on the view row, which the load and unload queries do
            ' not test.
            strSQL = strSQL & "		         	    			     WHERE	isnull(VIEW_ChargeStorage.Status,0) <> -1 AND isnull(VIEW_ChargeStorage.status_id,0) = 0 AND isnull(VIEW_ChargeStorage.Charge_Status,0) <> " & Charge_Status & strWhere.ToString
            ' NOT IN on a NULL location_index yields unknown, so rows with no matching
            ' tb_OrderItemLocation record are dropped here too, despite the left join.
            strSQL = strSQL & "						    						And tb_OrderItemLocation.location_index not in (select location_index from ms_location  where zone_index = '" & Replace(zone_index, "'", "''") & "') "
            strSQL = strSQL & "							    		 GROUP BY VIEW_ChargeStorage.DocumentPlan_Index,VIEW_ChargeStorage.DocumentPlanItem_Index,VIEW_ChargeStorage.DocumentPlan_No,VIEW_ChargeStorage.Process_Id,VIEW_ChargeStorage.add_date,VIEW_ChargeStorage.Order_No,VIEW_ChargeStorage.Order_Index,VIEW_ChargeStorage.Order_Date,VIEW_ChargeStorage.Currency_Index,VIEW_ChargeStorage.Currency,VIEW_ChargeStorage.TypeChargeFee,VIEW_ChargeStorage.Rate,VIEW_ChargeStorage.str2,VIEW_ChargeStorage.Ref_No1,VIEW_ChargeStorage.Ref_No2,VIEW_ChargeStorage.Sum_QtyOut,VIEW_ChargeStorage.Sum_WeightOut,VIEW_ChargeStorage.Sum_VolumeOut ,"
            strSQL = strSQL & "			                                     VIEW_ChargeStorage. Customer_Index,VIEW_ChargeStorage. ServiceRate_Id,VIEW_ChargeStorage. Description,VIEW_ChargeStorage. ServiceFee_Unit_Index,VIEW_ChargeStorage. ProductType_Index,Day ,tb_OrderItemLocation.location_index "
            strSQL = strSQL & "	    						      ) AS tmpDailyBalance   "
            strSQL = strSQL & "		    			 GROUP BY DocumentPlan_Index,DocumentPlanItem_Index,DocumentPlan_No,Process_Id,order_No,Order_Index,Order_Date,Customer_Index,ServiceRate_Id,Unit,Currency_Index,Currency,TypeChargeFee,Rate,str2,Ref_No1,Ref_No2 "
            strSQL = strSQL & "		                 ) abc "
            strSQL = strSQL & "				    	Inner join ( SELECT * FROM   tb_OrderItem ) Ord ON Ord.Order_Index = abc.Order_Index "
            strSQL = strSQL & "				    ) aa "
            ' Storage exclusion: document plans already on an active memo item with Flo10 = 3 and
            ' Process_Id = 1.
            strSQL = strSQL & "	    		where DocumentPlan_Index not in ("
            strSQL = strSQL & "		    							select MMI.DocumentPlan_Index"
            strSQL = strSQL & "		    							from   tb_MemoHeader MM inner join"
            strSQL = strSQL & "			    								 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
            strSQL = strSQL & "				    					where  MM.Status_Id not in (-1)"
            strSQL = strSQL & "					    						and 	MMI.Status_Id <> -1"
            strSQL = strSQL & "						    					and 	MMI.Flo10 = 3"
            strSQL = strSQL & "							    				and   MMI.Process_Id = 1)"
            strSQL = strSQL & "			    group by DocumentPlan_Index,DocumentPlanItem_Index,DocumentPlan_No,Process_Id,order_No,Order_Index,Order_Date,Customer_Index,ServiceRate_Id,Unit,Currency_Index,Currency,TypeChargeFee,Rate,str2,Ref_No1,Ref_No2,Total_Amount,Num_Day,Sum_QtyOut,Sum_WeightOut,Sum_VolumeOut "
            strSQL = strSQL & "		    ) selectgroup "
            strSQL = strSQL & "     group by DocumentPlan_Index,DocumentPlan_No,Process_Id,order_No,Order_Index,Order_Date,Customer_Index,ServiceRate_Id,Unit,Currency_Index,Currency"
            strSQL = strSQL & " ) as xxxxx"
            strSQL = strSQL & " )ddddd "
            ' Removes the summary row when any total is zero, including the all-zero row produced
            ' by an empty selection.
            strSQL = strSQL & " where Weight <> 0 And Volume <> 0 and Total_Qty <> 0 and Amount <> 0 and RatePerItem <> 0 "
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
    ' Function Auto
    Public Sub AutoPackingCharge(ByVal Customer_Index As String, ByVal strDate As String, ByVal Charge_Status As Integer)
        ' Packing summary. A caller value of 0 becomes 2 before the Charge_Status comparison, and
        ' anything else becomes 0.
        If (Charge_Status = 0) Then
            Charge_Status = 2
        Else
            Charge_Status = 0
        End If

        Dim sqlStr As New StringBuilder
        Dim strWhere As New StringBuilder

        Dim strSQL As String
        If (Customer_Index <> "") Then strWhere.Append(" AND  Customer_Index='" & Replace(Customer_Index, "'", "''") & "'")
        If (strDate <> "") Then strWhere.Append(" AND " & strDate)

        strSQL = ""
        Try

            strSQL = strSQL & "Select * from ( "
            strSQL = strSQL & "select isnull(sum(Total_Qty),0) as Total_Qty,isnull(sum(Weight),0) as Weight,isnull(sum(Volume),0) as Volume ,isnull(sum(amount),0)as amount , isnull(round(sum(amount) /sum(Total_Qty),2),0) as RatePerItem  "
            strSQL = strSQL & "from("
            ' Takes every VIEW_ChargePacking column as-is; the outer summary relies on the view
            ' exposing Total_Qty, Weight, Volume and amount columns.
            strSQL = strSQL & "     SELECT 	chkSelect = convert(bit,0),*"
            strSQL = strSQL & "     FROM    VIEW_ChargePacking"
            ' Only packing rows whose Status is 2 are considered, in contrast with the other
            ' charge queries, which only exclude -1.
            strSQL = strSQL & "	    WHERE	isnull(VIEW_ChargePacking.Status,0) = 2 AND isnull(VIEW_ChargePacking.Charge_Status,0) <> " & Charge_Status & strWhere.ToString
            ' Packing exclusion uses memo items marked Flo10 = 4 and Process_Id = 7.
            strSQL = strSQL & "	         AND DocumentPlan_Index not in ( "
            strSQL = strSQL & "                                       select MMI.DocumentPlan_Index"
            strSQL = strSQL & "                                       from   tb_MemoHeader MM inner join"
            strSQL = strSQL & "                                           tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
            strSQL = strSQL & "                                       where  MM.Status_Id not in (-1)"
            strSQL = strSQL & "                                             and 	MMI.Status_Id <> -1 "
            strSQL = strSQL & "                                             and 	MMI.Flo10 = 4 "
            strSQL = strSQL & "                                             and   MMI.Process_Id = 7)"
            strSQL = strSQL & " )sumAmount "
            strSQL = strSQL & " )ddddd "
            ' Same zero-total filter: any zero sum removes the single summary row.
            strSQL = strSQL & " where Weight <> 0 And Volume <> 0 and Total_Qty <> 0 and Amount <> 0 and RatePerItem <> 0 "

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
    ''' Lists memo-based and handling charge lines for one customer. With isAutoMemo True (the
    ''' default), approved memo items that are not yet invoiced are included. Fixed-rate handling
    ''' lines are always added.
    ''' </summary>
    Public Sub AutoMemoCharge(ByVal Customer_Index As String, ByVal strDate As String, Optional ByVal isAutoMemo As Boolean = True)
        Dim strSQL As String = ""
        Try
            ' The customer value goes into a Varchar(13) T-SQL variable so both branches compare
            ' against one value; a longer index would be cut to 13 characters by the SET.
            strSQL &= " DECLARE @Customer_Index Varchar(13) "
            strSQL &= " DECLARE @Key Varchar(13) "
            strSQL &= " SET  @Customer_Index  ='" & Replace(Customer_Index, "'", "''") & "'"

            strSQL &= " SELECT * FROM ("

            ' When isAutoMemo is False, the memo branch and strDate are both skipped, so only
            ' handling lines are returned.
            If isAutoMemo = True Then
                strSQL &= " SELECT ServiceCharge_Index,ServiceCharge_Id,ServiceCharge_desc"
                strSQL &= "         ,ServiceChargeGroup_Index,ServiceChargeGroup_desc"
                strSQL &= "         ,Container_Index,Container_desc,VehicleType_Index,VehicleType_desc"
                strSQL &= "         ,Type"
                strSQL &= "         ,Type_Id"
                strSQL &= "         ,Type_desc"
                strSQL &= "         ,Type_Index"
                strSQL &= "         ,DocumentRef,Remark"
                strSQL &= "         ,Flo4 as RatePerItem "
                strSQL &= "         ,Qty as Total_Qty,Weight as Weight,Volume as Volume,Charge_Value as Charge_Value"
                strSQL &= "         ,Amount as Amount,Pallet,MinimumRate,RT"
                strSQL &= "         ,Memo_Id,Memo_Date"
                strSQL &= "         ,Memo_Index"
                strSQL &= "         ,Memo_Item_Index"
                strSQL &= "         ,Seq,Str1,Str2,Str3,Str4,Str5,Str6"
                strSQL &= " FROM VIEW_MEMO_Item "
                strSQL &= " WHERE Customer_Index =    @Customer_Index "
                ' Only memo items whose Status and Status_Id are both 3 qualify.
                strSQL &= "     and Status in (3) and Status_Id in (3)"
                ' Leaves out memo items already on a non-cancelled invoice for the same customer,
                ' so re-running the query does not bill them twice.
                strSQL &= "     and Memo_Item_Index NOT IN (	SELECT Memo_Item_Index"
                strSQL &= "                                     FROM    tb_InvoiceItem inner join"
                strSQL &= " 								            tb_Invoice ON tb_Invoice.Invoice_Index = tb_InvoiceItem.Invoice_Index"
                strSQL &= " 	 	                            WHERE Customer_Index =    @Customer_Index "
                ' strDate is appended right after the closing parenthesis of the NOT IN, so it
                ' must start with " AND" or be empty.
                strSQL &= " 	 						        and tb_Invoice.Status not in (-1) )" & strDate
                ' UNION needs both SELECTs to line up column for column, which is why the handling
                ' branch fills memo-only columns with typed constants.
                strSQL &= "  UNION "
            End If

            ' Handling branch: every numeric measure is 0.0, and the charge is carried as Amount
            ' from the handling Rate.
            strSQL &= " SELECT ServiceCharge_Index,ServiceCharge_Id,ServiceCharge_desc"
            strSQL &= "            ,ServiceChargeGroup_Index,ServiceChargeGroup_desc"
            strSQL &= "            ,Container_Index,Container_desc,VehicleType_Index,VehicleType_desc"
            strSQL &= "             ,Type"
            strSQL &= "             ,Type_Id"
            strSQL &= "             ,Type_desc"
            strSQL &= "             ,Type_Index"
            strSQL &= "            ,DocumentRef,Description as Remark"
            strSQL &= "            ,0.0 as RatePerItem "
            strSQL &= "            ,0.0 as Total_Qty,0.0 as Weight,0.0 as Volume,0.0 as Charge_Value"
            strSQL &= "            ,Rate as Amount,0.0 as Pallet,0.0 as MinimumRate,0.0 as RT"
            ' Handling rows get '' for Memo_Id and 0 for Seq. With the final ORDER BY on Memo_Id
            ' and Seq, they sort ahead of memo lines, because '' orders before any non-empty id.
            strSQL &= "            ,''  as Memo_Id,Null as Memo_Date"
            strSQL &= "            ,''  as Memo_Index"
            strSQL &= "            ,''  as Memo_Item_Index"
            strSQL &= "            ,0 as Seq,'' as Str1,'' as Str2,'' as Str3,'' as Str4,'' as Str5,'' as Str6"
            strSQL &= " FROM    VIEW_Handling "
            ' Only handling entries with ServiceFee_Unit_Index 8 for this customer are listed.
            strSQL &= " WHERE   ServiceFee_Unit_Index = 8 "
            strSQL &= "             AND Customer_Index = @Customer_Index"
            strSQL &= "  ) as ServiceHandling           "
            strSQL &= "  Order By    Memo_Id,Seq,ServiceCharge_desc       "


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
    ''' Active storage-charge rows joined to their product type. pstrWhere is appended after
    ''' "status_id = 0 ", so it must be empty or begin with " AND".
    ''' </summary>
    Public Sub GetStorageChargeProductType(ByVal pstrWhere As String)
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     *  "
            ' The inner join drops rate rows whose ProductType_Index has no ms_ProductType record.
            strSQL = strSQL & "FROM svar_StorageCharge inner JOIN  ms_ProductType on svar_StorageCharge.ProductType_Index = ms_ProductType.ProductType_Index  "
            strSQL = strSQL & "WHERE   svar_StorageCharge.status_id = 0 "
            SetSQLString = strSQL & pstrWhere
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
    ''' Loads every svar_StorageCharge row whose status_id is 0, so rows marked -1 by Delete are
    ''' left out.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     *  "
            strSQL = strSQL & "FROM svar_StorageCharge  "
            strSQL = strSQL & "WHERE    status_id = 0 "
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
    ''' Reads the storage fee view for one customer and one service-charge group; both values are
    ''' embedded as quoted literals, with quotes doubled.
    ''' </summary>
    Public Sub getViewStorageFee(ByVal Customer_Index As String, ByVal ServiceChargeGroup_Index As String)
        Dim strSQL As String = ""
        Dim sqlstr As New System.Text.StringBuilder

        Try
            sqlstr.Append(" SELECT    * ")
            sqlstr.Append(" FROM       VIEW_ServiceCharge_Storage ")
            sqlstr.Append(" WHERE     Customer_Index='" & Replace(Customer_Index, "'", "''") & "' AND ServiceChargeGroup_Index = '" & Replace(ServiceChargeGroup_Index, "'", "''") & "'")
            strSQL = sqlstr.ToString

            SetSQLString = sqlstr.ToString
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
     ''' Row-level variant of AutoStorageCharge: one row per document plan and unit rather than a
     ''' single summary, with optional order number and reference filters. A caller value of 0
     ''' becomes 1 for the Charge_Status comparison, and anything else becomes 0.
     ''' </summary>
     Public Sub getDailyChargeOrder(ByVal Customer_Index As String, ByVal Order_No As String, ByVal Order_RefNo1 As String, ByVal Order_RefNo2 As String, ByVal strDate As String, ByVal Charge_Status As Integer)
        If (Charge_Status = 0) Then
            Charge_Status = 1
        Else
            Charge_Status = 0
        End If

        Dim sqlStr As New StringBuilder
        Dim strWhere As New StringBuilder

        Dim strSQL As String

        ' These filters land in the innermost WHERE over VIEW_ChargeStorage and
        ' tb_OrderItemLocation, so the unqualified names Order_No, Ref1 and Ref2 must resolve
        ' there.
        If (Customer_Index <> "") Then strWhere.Append(" AND  Customer_Index='" & Replace(Customer_Index, "'", "''") & "'")
        If (Order_No <> "") Then strWhere.Append(" AND  Order_No='" & Replace(Order_No, "'", "''") & "'")
        If (Order_RefNo1 <> "") Then strWhere.Append(" AND  Ref1='" & Replace(Order_RefNo1, "'", "''") & "'")
        If (Order_RefNo2 <> "") Then strWhere.Append(" AND  Ref2='" & Replace(Order_RefNo2, "'", "''") & "'")

        If (strDate <> "") Then strWhere.Append(" AND " & strDate)

        Try

            strSQL = ""

            ' This statement has no outer summary or zero-total filter, so zero-amount groups are
            ' returned as they are.
            strSQL = " select "
            strSQL = strSQL & " chkSelect = convert(bit,0),DocumentPlan_Index,DocumentPlan_No,Process_Id,Customer_Index,ServiceRate_Id,Unit,Currency_Index, Currency"
            strSQL = strSQL & "         ,sum(Total_Qty) as Total_Qty,sum(Weight) as Weight,sum(Volume) as Volume,sum(convert(float,Total_Amount)) as Amount  "
            ' RatePerItem here sums per-item ratios rather than dividing totals. For items with
            ' amount 100 over quantity 10 and amount 50 over quantity 5, this gives 10 + 10 = 20,
            ' where AutoStorageCharge's ratio of sums gives 150 / 15 = 10.
            strSQL = strSQL & "	      ,sum(Amount / total_qty ) as RatePerItem"
            strSQL = strSQL & " from"
            strSQL = strSQL & "		(select DocumentPlan_Index,DocumentPlanItem_Index,DocumentPlan_No,Process_Id,Order_No,Order_Index,Order_Date,Customer_Index,ServiceRate_Id,Unit,Currency_Index,Num_Day, "
            strSQL = strSQL & "		      Currency,TypeChargeFee,Rate,str2,Ref_No1,Ref_No2,Total_Amount,sum(Total_Qty) as Qty_Amount,sum(Weight) as Weight_Amount ,sum(Volume) as Volume_Amount,Sum_QtyOut,Sum_WeightOut,Sum_VolumeOut "
            strSQL = strSQL & "			    ,sum(Total_Qty) as Total_Qty,sum(Weight) as Weight,sum(Volume) as Volume,convert(float,Total_Amount) as Amount,Rate as RatePerItem  "
            strSQL = strSQL & "		 from(    "
            strSQL = strSQL & "					SELECT 	abc.DocumentPlan_Index,abc.DocumentPlanItem_Index,abc.DocumentPlan_No,abc.Process_Id,abc.Order_No,abc.Order_Index,abc.Order_Date,abc.Customer_Index,abc.ServiceRate_Id,abc.Unit,abc.Currency_Index, "
            strSQL = strSQL & "				            abc.Currency, abc.TypeChargeFee, abc.Rate, abc.str2, abc.Ref_No1, abc.Ref_No2, abc.Total_Amount,abc.Sum_QtyOut,abc.Sum_WeightOut,abc.Sum_VolumeOut,Ord.Total_Qty, Ord.Weight, Ord.Volume,abc.Num_Day "
            strSQL = strSQL & "					from ( "
            strSQL = strSQL & "							SELECT 	DocumentPlan_Index,DocumentPlanItem_Index,DocumentPlan_No,Process_Id,Order_No,Order_Index,Order_Date,Customer_Index,ServiceRate_Id,Unit,Currency_Index,Currency,TypeChargeFee,Rate,str2,Ref_No1,Ref_No2"
            strSQL = strSQL & "							       ,sum(Sum_QtyOut) as Sum_QtyOut  , sum(Sum_WeightOut) as Sum_WeightOut,sum(Sum_VolumeOut) as Sum_VolumeOut,MAX(Day) AS Num_Day,sum(Total_Amount) as Total_Amount "
            strSQL = strSQL & "							FROM(	"
            strSQL = strSQL & "									SELECT  VIEW_ChargeStorage.DocumentPlan_Index,VIEW_ChargeStorage.DocumentPlanItem_Index,VIEW_ChargeStorage.DocumentPlan_No,VIEW_ChargeStorage.Process_Id,VIEW_ChargeStorage.add_date,VIEW_ChargeStorage.Order_No,VIEW_ChargeStorage.Order_Index,VIEW_ChargeStorage.Order_Date,VIEW_ChargeStorage.Rate,VIEW_ChargeStorage.str2,VIEW_ChargeStorage.Ref_No1,VIEW_ChargeStorage.Ref_No2,VIEW_ChargeStorage.Sum_QtyOut,VIEW_ChargeStorage.Sum_WeightOut,VIEW_ChargeStorage.Sum_VolumeOut,VIEW_ChargeStorage.Customer_Index,VIEW_ChargeStorage.ServiceRate_Id,VIEW_ChargeStorage. "
            strSQL = strSQL & "	              	                     ProductType_Index,VIEW_ChargeStorage.Description,VIEW_ChargeStorage.Day,VIEW_ChargeStorage.Currency_Index,VIEW_ChargeStorage.Currency,VIEW_ChargeStorage.TypeChargeFee "
            strSQL = strSQL & "		          	                     ,tb_OrderItemLocation.location_index "
            strSQL = strSQL & "										,(SELECT CAST(ROUND((sum(VIEW_ChargeStorage. Total_Amount)),4) AS Numeric(18,4))) as Total_Amount  "
            strSQL = strSQL & "		          	                      ,Unit  = 	CASE VIEW_ChargeStorage.ServiceFee_Unit_Index  "
            strSQL = strSQL & "		          									 WHEN '1' THEN Description "
            strSQL = strSQL & "			      									 WHEN '2' THEN Description	 "
            strSQL = strSQL & "				  									 WHEN '3' THEN Description	 "
            strSQL = strSQL & "              										 WHEN '4' THEN (SELECT dbo.SelectUnitRT(sum(VIEW_ChargeStorage.Weight_Amount),sum(VIEW_ChargeStorage.Volume_Amount)))  "
            strSQL = strSQL & "													 End "
            strSQL = strSQL & "									 FROM VIEW_ChargeStorage   "
            strSQL = strSQL & "									 left outer join tb_OrderItemLocation "
            strSQL = strSQL & "									 on VIEW_ChargeStorage.OrderItem_Index  = tb_OrderItemLocation.OrderItem_Index"
            strSQL = strSQL & "		         				     WHERE	isnull(VIEW_ChargeStorage.Status,0) <> -1 AND isnull(VIEW_ChargeStorage.status_id,0) = 0 AND isnull(VIEW_ChargeStorage.Charge_Status,0) <> " & Charge_Status & strWhere.ToString
            ' The excluded zone is a fixed literal here, where AutoStorageCharge takes it as a
            ' parameter.
            strSQL = strSQL & "												And tb_OrderItemLocation.location_index not in (select location_index from ms_location  where zone_index = '0010000000081') "
            strSQL = strSQL & "									 GROUP BY VIEW_ChargeStorage.DocumentPlan_Index,VIEW_ChargeStorage.DocumentPlanItem_Index,VIEW_ChargeStorage.DocumentPlan_No,VIEW_ChargeStorage.Process_Id,VIEW_ChargeStorage.add_date,VIEW_ChargeStorage.Order_No,VIEW_ChargeStorage.Order_Index,VIEW_ChargeStorage.Order_Date,VIEW_ChargeStorage.Currency_Index,VIEW_ChargeStorage.Currency,VIEW_ChargeStorage.TypeChargeFee,VIEW_ChargeStorage.Rate,VIEW_ChargeStorage.str2,VIEW_ChargeStorage.Ref_No1,VIEW_ChargeStorage.Ref_No2,VIEW_ChargeStorage.Sum_QtyOut,VIEW_ChargeStorage.Sum_WeightOut,VIEW_ChargeStorage.Sum_VolumeOut ,"
            strSQL = strSQL & "			                                 VIEW_ChargeStorage. Customer_Index,VIEW_ChargeStorage. ServiceRate_Id,VIEW_ChargeStorage. Description,VIEW_ChargeStorage. ServiceFee_Unit_Index,VIEW_ChargeStorage. ProductType_Index,Day ,tb_OrderItemLocation.location_index "
            strSQL = strSQL & "							      ) AS tmpDailyBalance   "
            strSQL = strSQL & "					 GROUP BY DocumentPlan_Index,DocumentPlanItem_Index,DocumentPlan_No,Process_Id,order_No,Order_Index,Order_Date,Customer_Index,ServiceRate_Id,Unit,Currency_Index,Currency,TypeChargeFee,Rate,str2,Ref_No1,Ref_No2 "
            strSQL = strSQL & "		             ) abc "
            strSQL = strSQL & "					Inner join ( SELECT * FROM   tb_OrderItem ) Ord ON Ord.Order_Index = abc.Order_Index "
            strSQL = strSQL & "				 ) aa "
            strSQL = strSQL & "			where DocumentPlan_Index not in ("
            strSQL = strSQL & "										select MMI.DocumentPlan_Index"
            strSQL = strSQL & "										from   tb_MemoHeader MM inner join"
            strSQL = strSQL & "												 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
            strSQL = strSQL & "										where  MM.Status_Id not in (-1)"
            strSQL = strSQL & "													and 	MMI.Status_Id <> -1"
            ' Same storage memo exclusion as AutoStorageCharge (Flo10 = 3, Process_Id = 1).
            strSQL = strSQL & "													and 	MMI.Flo10 = 3"
            strSQL = strSQL & "												and   MMI.Process_Id = 1)"
            strSQL = strSQL & "			group by DocumentPlan_Index,DocumentPlanItem_Index,DocumentPlan_No,Process_Id,order_No,Order_Index,Order_Date,Customer_Index,ServiceRate_Id,Unit,Currency_Index,Currency,TypeChargeFee,Rate,str2,Ref_No1,Ref_No2,Total_Amount,Num_Day,Sum_QtyOut,Sum_WeightOut,Sum_VolumeOut "
            strSQL = strSQL & "		) selectgroup "
            strSQL = strSQL & " group by DocumentPlan_Index,DocumentPlan_No,Process_Id,order_No,Order_Index,Order_Date,Customer_Index,ServiceRate_Id,Unit,Currency_Index,Currency"

           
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
    ''' Row-level unload charges per document plan and unit, before any summary. A caller value of 0
    ''' becomes 3 for the Charge_Status comparison, and anything else becomes 0.
    ''' </summary>
    Public Sub getUnLoadChargeOrder(ByVal Customer_Index As String, ByVal Order_No As String, ByVal _RefNo1 As String, ByVal Order_RefNo2 As String, ByVal strDate As String, ByVal Charge_Status As Integer, ByVal ServiceCharge_Index As String)
        If (Charge_Status = 0) Then
            Charge_Status = 3
        Else
            Charge_Status = 0
        End If

        Dim sqlStr As New StringBuilder
        Dim strWhere As New StringBuilder
        Dim strSQL As String

        If (Customer_Index <> "") Then strWhere.Append(" AND  VIEW_ChargeStorageUnLoad.Customer_Index='" & Replace(Customer_Index, "'", "''") & "'")
        ' Order_No and Order_RefNo2 are referenced as @ parameters; the values are bound below,
        ' after the SQL text is built.
        If (Order_No <> "") Then strWhere.Append(" AND  VIEW_ChargeStorageUnLoad.Order_No=@Order_No")
        If (Order_RefNo2 <> "") Then strWhere.Append(" AND  VIEW_ChargeStorageUnLoad.Ref_No2=@Order_RefNo2")
        If (strDate <> "") Then strWhere.Append(" AND " & strDate)

        Try
            strSQL = ""
            strSQL = strSQL & " select  chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index,"
            strSQL = strSQL & "             Unit,sum(Weight)as Weight, sum(Volume)as Volume, sum(Total_Qty) as Total_Qty "
            strSQL = strSQL & "              ,sum(Amount) as Amount ,round( sum(Amount)/sum(Total_Qty),2) as RatePerItem "
            strSQL = strSQL & " from("
            strSQL = strSQL & "		SELECT chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index,"
            strSQL = strSQL & "             Unit,Rate_UnLoad as RatePerItem,Flo2,Weight, Volume, Total_Qty, "
            strSQL = strSQL & "              Amount = 	CASE UnLoad_Unit_Index "
            strSQL = strSQL & "              WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Total_Qty,0,Flo2)) "
            strSQL = strSQL & "              WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Weight,0,Flo2)) "
            strSQL = strSQL & "             WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Volume,0,Flo2))  "
            strSQL = strSQL & "             WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Weight,Volume,Flo2)) "
            strSQL = strSQL & "                 End "
            strSQL = strSQL & "		FROM(		 "
            strSQL = strSQL & "					SELECT   *, "
            strSQL = strSQL & "					QtyUnit = 	CASE UnLoad_Unit_Index "
            strSQL = strSQL & "					WHEN '1' THEN Total_Qty "
            strSQL = strSQL & "					WHEN '2' THEN Weight "
            strSQL = strSQL & "					WHEN '3' THEN Volume "
            strSQL = strSQL & "					 WHEN '4' THEN (SELECT dbo.SelectNumRT(Weight,Volume)) "
            strSQL = strSQL & "					 END, "
            strSQL = strSQL & "					Unit = 	    CASE UnLoad_Unit_Index "
            strSQL = strSQL & "					 WHEN '1' THEN Description "
            strSQL = strSQL & "					WHEN '2' THEN Description "
            strSQL = strSQL & "					WHEN '3' THEN Description "
            strSQL = strSQL & "					WHEN '4' THEN (SELECT dbo.SelectUnitRT(Weight,Volume)) "
            strSQL = strSQL & "					End "
            strSQL = strSQL & "					FROM VIEW_ChargeStorageUnLoad "
            strSQL = strSQL & "					WHERE	isnull(VIEW_ChargeStorageUnLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageUnLoad.Charge_Status,0) <> " & Charge_Status & strWhere.ToString & "  "
            strSQL = strSQL & "					And Sku_index  not in ( select sku_index from ms_SkuServiceNoCharge where status_id <> - 1 and ServiceCharge_index = '" & Replace(ServiceCharge_Index, "'", "''") & " '  )"
            ' _RefNo1 is inserted as raw SQL text inside both branches, so it must be empty or a
            ' complete condition starting with " AND" that is valid against
            ' VIEW_ChargeStorageUnLoad.
            strSQL = strSQL & "	                " & _RefNo1
            strSQL = strSQL & "					) AS tmpDailyLoad "
            strSQL = strSQL & "		WHERE  DocumentPlan_Index not in ("
            strSQL = strSQL & "									select MMI.DocumentPlan_Index"
            strSQL = strSQL & "									from   tb_MemoHeader MM inner join"
            strSQL = strSQL & "											 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
            strSQL = strSQL & "									where  MM.Status_Id not in (-1)"
            strSQL = strSQL & "												and 	MMI.Status_Id <> -1"
            strSQL = strSQL & "												and 	MMI.Flo10 = 1"
            strSQL = strSQL & "												and   MMI.Process_Id = 1)"
            strSQL = strSQL & "	Union"
            strSQL = strSQL & "	   SELECT  chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index"
            strSQL = strSQL & "			   ,Description as Unit,rate as RatePerItem ,limit as Flo2 ,Weight,Volume,Total_Qty"
            strSQL = strSQL & "		    	,Amount = "
            strSQL = strSQL & "			   CASE ServiceFee_Unit_Index "
            strSQL = strSQL & "				   WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Total_Qty,0,Flo2)) "
            strSQL = strSQL & "				   WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight ,0,Flo2)) "
            strSQL = strSQL & "				   WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Volume,0,Flo2)) "
            strSQL = strSQL & "				   WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight,Volume,Flo2))"
            strSQL = strSQL & "			   End"
            strSQL = strSQL & "	   FROM"
            strSQL = strSQL & "			  (select VIEW_ChargeStorageUnLoad.* , ms_SkuServiceNoCharge.ServiceCharge_Index ,ms_SkuServiceNoCharge.Rate, ms_SkuServiceNoCharge.Limit, ms_SkuServiceNoCharge.ServiceFee_Unit_Index  "
            strSQL = strSQL & "				from VIEW_ChargeStorageUnLoad  "
            strSQL = strSQL & "				LEFT OUTER JOIN ms_SkuServiceNoCharge "
            strSQL = strSQL & "				ON VIEW_ChargeStorageUnLoad.Sku_Index = ms_SkuServiceNoCharge.Sku_Index "
            strSQL = strSQL & "				where isnull(VIEW_ChargeStorageUnLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageUnLoad.Charge_Status,0) <> " & Charge_Status & strWhere.ToString & "  "
            strSQL = strSQL & "					  And VIEW_ChargeStorageUnLoad.Sku_Index  in ( "
            strSQL = strSQL & "																select Sku_index "
            strSQL = strSQL & "																from ms_SkuServiceNoCharge "
            strSQL = strSQL & "																where  ServiceCharge_Index <> '' And ServiceFee_Unit_Index <> '' and status_id <> -1 and ServiceCharge_index = '" & Replace(ServiceCharge_Index, "'", "''") & "' )"
            ' As in AutoUnloadCharge, the joined list row must match the requested service charge,
            ' so each SKU takes one rate.
            strSQL = strSQL & "	                 And ServiceCharge_index = '" & Replace(ServiceCharge_Index, "'", "''") & "'"
            strSQL = strSQL & "	                " & _RefNo1
            strSQL = strSQL & "			  )as selectSku"
            strSQL = strSQL & "	   WHERE  DocumentPlan_Index not in ("
            strSQL = strSQL & "									  select MMI.DocumentPlan_Index"
            strSQL = strSQL & "									  from   tb_MemoHeader MM inner join"
            strSQL = strSQL & "											 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
            strSQL = strSQL & "									  where  MM.Status_Id not in (-1)"
            strSQL = strSQL & "												and 	MMI.Status_Id <> -1"
            strSQL = strSQL & "												and 	MMI.Flo10 = 1"
            strSQL = strSQL & "												and   MMI.Process_Id = 1)"
            strSQL = strSQL & " )as selectUnion"
            strSQL = strSQL & " group by Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index,Unit"

            ' Both parameters are added every call, even when their filters were not appended; the
            ' statement simply does not reference an unused one.
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlClient.SqlParameter("@Order_No", SqlDbType.VarChar, 50)).Value = Order_No
                .Add(New SqlClient.SqlParameter("@Order_RefNo2", SqlDbType.NVarChar, 100)).Value = Order_RefNo2
            End With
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
    ''' Item-level unload rows for one customer and service charge, with SKU, package and
    ''' product-name columns. Charge_Status &lt;&gt; 3 is fixed. pstrWhere follows the closing alias
    ''' xxx, so it must be empty or start with WHERE.
    ''' </summary>
    Public Sub getSkuUnLoadChargeOrder(ByVal pstrWhere As String, ByVal _customer_index As String, ByVal _svcharge_index As String)
        Dim strSQL As String = ""
        strSQL = " select * From ( "
        strSQL = strSQL & "		SELECT chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index,"
        ' Adds item columns (Qty, DocumentPlanItem_Index, package and SKU identifiers, product
        ' names) so a caller can show the lines behind each unload total.
        strSQL = strSQL & "             Qty,DocumentPlanItem_Index,Package_Desc,Package_Index,sku_index,sku_id,Product_Name_th,Product_Name_en,Unit,Rate_UnLoad as RatePerItem,Flo2,Weight, Volume, Total_Qty, "
        strSQL = strSQL & "              Amount = 	CASE UnLoad_Unit_Index "
        strSQL = strSQL & "              WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Total_Qty,0,Flo2)) "
        strSQL = strSQL & "              WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Weight,0,Flo2)) "
        strSQL = strSQL & "              WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Volume,0,Flo2)) "
        strSQL = strSQL & "              WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(UnLoad_Unit_Index,Rate_UnLoad,Weight,Volume,Flo2)) "
        strSQL = strSQL & "                 End "
        strSQL = strSQL & "		FROM(		 "
        strSQL = strSQL & "					SELECT   *, "
        strSQL = strSQL & "					QtyUnit = 	CASE UnLoad_Unit_Index "
        strSQL = strSQL & "					WHEN '1' THEN Total_Qty "
        strSQL = strSQL & "					WHEN '2' THEN Weight "
        strSQL = strSQL & "					WHEN '3' THEN Volume "
        strSQL = strSQL & "					 WHEN '4' THEN (SELECT dbo.SelectNumRT(Weight,Volume)) "
        strSQL = strSQL & "					 END, "
        strSQL = strSQL & "					Unit = 	    CASE UnLoad_Unit_Index "
        strSQL = strSQL & "					 WHEN '1' THEN Description "
        strSQL = strSQL & "					WHEN '2' THEN Description "
        strSQL = strSQL & "					WHEN '3' THEN Description "
        strSQL = strSQL & "					WHEN '4' THEN (SELECT dbo.SelectUnitRT(Weight,Volume)) "
        strSQL = strSQL & "					End "
        strSQL = strSQL & "					FROM VIEW_ChargeStorageUnLoad "
        ' Customer is embedded as a quoted literal; Charge_Status is not a parameter here.
        strSQL = strSQL & "					WHERE	isnull(VIEW_ChargeStorageUnLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageUnLoad.Charge_Status,0) <> 3  AND  Customer_Index='" & Replace(_customer_index, "'", "''") & "' "
        strSQL = strSQL & "					And Sku_index  not in ( select sku_index from ms_SkuServiceNoCharge where status_id <> - 1 and ServiceCharge_index = '" & Replace(_svcharge_index, "'", "''") & "'  )"
        strSQL = strSQL & "					) AS tmpDailyLoad "
        strSQL = strSQL & "		WHERE  DocumentPlan_Index not in ("
        strSQL = strSQL & "									select MMI.DocumentPlan_Index"
        strSQL = strSQL & "									from   tb_MemoHeader MM inner join"
        strSQL = strSQL & "											 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
        strSQL = strSQL & "									where  MM.Status_Id not in (-1)"
        strSQL = strSQL & "												and 	MMI.Status_Id <> -1"
        strSQL = strSQL & "												and 	MMI.Flo10 = 1"
        strSQL = strSQL & "												and   MMI.Process_Id = 1)"
        strSQL = strSQL & "	Union"
        strSQL = strSQL & "	   SELECT  chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index"
        strSQL = strSQL & "			   ,Qty,DocumentPlanItem_Index,Package_Desc,Package_Index,sku_index,sku_id,Product_Name_th,Product_Name_en,Description as Unit,rate as RatePerItem ,limit as Flo2 ,Weight,Volume,Total_Qty"
        strSQL = strSQL & "		    	,Amount = "
        strSQL = strSQL & "			   CASE ServiceFee_Unit_Index "
        strSQL = strSQL & "				   WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Total_Qty,0,limit))  "
        strSQL = strSQL & "				   WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight ,0,limit)) "
        strSQL = strSQL & "				   WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Volume,0,limit)) "
        strSQL = strSQL & "				   WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight,Volume,limit))"
        strSQL = strSQL & "			   End"
        strSQL = strSQL & "	   FROM"
        strSQL = strSQL & "			  (select VIEW_ChargeStorageUnLoad.* , ms_SkuServiceNoCharge.ServiceCharge_Index ,ms_SkuServiceNoCharge.Rate, ms_SkuServiceNoCharge.Limit, ms_SkuServiceNoCharge.ServiceFee_Unit_Index  "
        strSQL = strSQL & "				from VIEW_ChargeStorageUnLoad  "
        strSQL = strSQL & "				LEFT OUTER JOIN ms_SkuServiceNoCharge "
        strSQL = strSQL & "				ON VIEW_ChargeStorageUnLoad.Sku_Index = ms_SkuServiceNoCharge.Sku_Index "
        strSQL = strSQL & "				where isnull(VIEW_ChargeStorageUnLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageUnLoad.Charge_Status,0) <> 3  AND  VIEW_ChargeStorageUnLoad.Customer_Index='" & Replace(_customer_index, "'", "''") & "' "
        strSQL = strSQL & "					  And VIEW_ChargeStorageUnLoad.Sku_Index  in ( "
        strSQL = strSQL & "																select Sku_index "
        strSQL = strSQL & "																from ms_SkuServiceNoCharge "
        strSQL = strSQL & "																where  ServiceCharge_Index <> '' And ServiceFee_Unit_Index <> '' and status_id <> -1 and ServiceCharge_index = '" & Replace(_svcharge_index, "'", "''") & "' )"
        strSQL = strSQL & "	                  And ServiceCharge_index = '" & Replace(_svcharge_index, "'", "''") & "'"
        strSQL = strSQL & "					)as selectSku"
        strSQL = strSQL & "	   WHERE  DocumentPlan_Index not in ("
        strSQL = strSQL & "									  select MMI.DocumentPlan_Index"
        strSQL = strSQL & "									  from   tb_MemoHeader MM inner join"
        strSQL = strSQL & "											 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
        strSQL = strSQL & "									  where  MM.Status_Id not in (-1)"
        strSQL = strSQL & "												and 	MMI.Status_Id <> -1"
        strSQL = strSQL & "												and 	MMI.Flo10 = 1"
        strSQL = strSQL & "												and   MMI.Process_Id = 1)"
        strSQL = strSQL & "	)xxx"

        ' No Catch block: a failure propagates directly, and Finally still disconnects.
        Try
            SetSQLString = strSQL & pstrWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Item-level load rows for one customer and service charge, bound as VarChar(13) parameters.
    ''' Charge_Status &lt;&gt; 3 is fixed here. pstrWhere follows the alias xxx, so it must be empty
    ''' or start with WHERE.
    ''' </summary>
    Public Sub getSkuLoadCharge(ByVal pstrWhere As String, ByVal _customer_index As String, ByVal _svcharge_index As String)
        Dim strSQL As String = ""
        strSQL = " select * FROM ( "
        strSQL = strSQL & " SELECT 	chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No  ,Customer_Index,Currency,Currency_Index,Load_Unit_Index "
        strSQL = strSQL & "               ,Qty,DocumentPlanItem_Index,Package_Desc,Package_Index,sku_index,sku_id,Product_Name_th,Product_Name_en,Unit,RatePerItem,Flo2,Weight ,Volume ,Total_Qty, "
        strSQL = strSQL & "               Amount = CASE Load_Unit_Index "
        strSQL = strSQL & "                           WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Total_Qty,0,Flo2)) "
        strSQL = strSQL & "                           WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Weight ,0,Flo2)) "
        strSQL = strSQL & "                           WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Volume,0,Flo2)) "
        strSQL = strSQL & "                           WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Weight,Volume,Flo2))  "
        strSQL = strSQL & "                        End "
        strSQL = strSQL & "	 FROM(	 "
        strSQL = strSQL & "              	    SELECT   *,	 "
        strSQL = strSQL & "                   QtyUnit = 	CASE Load_Unit_Index 	 "
        strSQL = strSQL & "                           	WHEN '1' THEN Total_Qty			 "
        strSQL = strSQL & "                               WHEN '2' THEN Weight		 "
        strSQL = strSQL & "              	                WHEN '3' THEN Volume		    "
        strSQL = strSQL & "              	                WHEN '4' THEN (SELECT dbo.SelectNumRT(Weight,Volume))	 "
        strSQL = strSQL & "              	                END  "
        strSQL = strSQL & "              	    ,Unit =     CASE Load_Unit_Index "
        strSQL = strSQL & "              	                WHEN '1' THEN Description	 "
        strSQL = strSQL & "              	                WHEN '2' THEN Description	 "
        strSQL = strSQL & "              	                WHEN '3' THEN Description	 "
        strSQL = strSQL & "              	                WHEN '4' THEN (SELECT dbo.SelectUnitRT(Weight,Volume)) "
        strSQL = strSQL & "                               End "
        strSQL = strSQL & "					FROM        VIEW_ChargeStorageLoad "
        ' @Customer_Index and @ServiceCharge_Index are reused in both branches; one bound value
        ' serves every reference.
        strSQL = strSQL & "             	    WHERE	isnull(VIEW_ChargeStorageLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageLoad.Charge_Status,0) <> 3 AND  Customer_Index=@Customer_Index "
        strSQL = strSQL & "					And Sku_index  not in ( select sku_index from ms_SkuServiceNoCharge where status_id <> - 1 and ServiceCharge_index = @ServiceCharge_Index   )		"
        strSQL = strSQL & "					) AS tmpDailyLoad "
        strSQL = strSQL & "	WHERE  DocumentPlan_Index not in ("
        strSQL = strSQL & "									select MMI.DocumentPlan_Index"
        strSQL = strSQL & "									from   tb_MemoHeader MM inner join"
        strSQL = strSQL & "											 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
        strSQL = strSQL & "									where  MM.Status_Id not in (-1)"
        strSQL = strSQL & "												and 	MMI.Status_Id <> -1"
        strSQL = strSQL & "												 and 	MMI.Flo10 = 2"
        strSQL = strSQL & "												and   MMI.Process_Id = 2)"
        strSQL = strSQL & " Union"
        strSQL = strSQL & "    SELECT 	chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No  ,Customer_Index,Currency,Currency_Index,Load_Unit_Index "
        strSQL = strSQL & "               ,Qty,DocumentPlanItem_Index,Package_Desc,Package_Index,sku_index,sku_id,Product_Name_th,Product_Name_en,Description as unit ,rate as RatePerItem ,limit as Flo2,Weight ,Volume ,Total_Qty, "
        strSQL = strSQL & "               Amount = CASE ServiceFee_Unit_Index "
        strSQL = strSQL & "                           WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Total_Qty,0,limit)) "
        strSQL = strSQL & "                           WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight ,0,limit)) "
        strSQL = strSQL & "                           WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Volume,0,limit)) "
        strSQL = strSQL & "                           WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight,Volume,limit))  "
        strSQL = strSQL & "                        End "
        strSQL = strSQL & "	From ("
        strSQL = strSQL & "			select VIEW_ChargeStorageLoad.* , ms_SkuServiceNoCharge.ServiceCharge_Index ,ms_SkuServiceNoCharge.Rate, ms_SkuServiceNoCharge.Limit, ms_SkuServiceNoCharge.ServiceFee_Unit_Index  "
        strSQL = strSQL & "			from VIEW_ChargeStorageLoad  "
        strSQL = strSQL & "			LEFT OUTER JOIN ms_SkuServiceNoCharge "
        strSQL = strSQL & "			ON VIEW_ChargeStorageLoad.Sku_Index = ms_SkuServiceNoCharge.Sku_Index "
        strSQL = strSQL & "			where isnull(VIEW_ChargeStorageLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageLoad.Charge_Status,0) <> 3  AND  VIEW_ChargeStorageLoad.Customer_Index=@Customer_Index "
        strSQL = strSQL & "			And VIEW_ChargeStorageLoad.Sku_Index  in ( "
        strSQL = strSQL & "														select Sku_index "
        strSQL = strSQL & "														from ms_SkuServiceNoCharge "
        strSQL = strSQL & "														where  ServiceCharge_Index <> '' And ServiceFee_Unit_Index <> '' and status_id <> -1 and ServiceCharge_index = @ServiceCharge_Index )"
        ' Restricts the joined list row to the requested service charge, so each listed SKU takes
        ' that entry's rate and limit.
        strSQL = strSQL & "		   and ServiceCharge_index = @ServiceCharge_Index"
        strSQL = strSQL & "			)as selectSku"
        strSQL = strSQL & "     WHERE  DocumentPlan_Index not in ("
        strSQL = strSQL & "									  select MMI.DocumentPlan_Index"
        strSQL = strSQL & "									from   tb_MemoHeader MM inner join"
        strSQL = strSQL & "											 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
        strSQL = strSQL & "									where  MM.Status_Id not in (-1)"
        strSQL = strSQL & "												and 	MMI.Status_Id <> -1"
        strSQL = strSQL & "												 and 	MMI.Flo10 = 2"
        strSQL = strSQL & "												and   MMI.Process_Id = 2)"
        strSQL = strSQL & "	)xxx"

        Try
            ' Parameters are cleared and re-added before SetSQLString, so values left from an
            ' earlier call are not sent.
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlClient.SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _customer_index
                .Add(New SqlClient.SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _svcharge_index
            End With
            SetSQLString = strSQL & pstrWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Raw read of VIEW_ChargePacking; pstrWhere supplies the whole filter, including the WHERE
    ''' keyword, since none is written here.
    ''' </summary>
    Public Sub getSkuPackingCharge(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        strSQL = " select * FROM VIEW_ChargePacking  "

        Try
            SetSQLString = strSQL & pstrWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Raw read of VIEW_ChargeStorage; pstrWhere must carry its own WHERE keyword.
    ''' </summary>
    Public Sub getSkuStorageCharge(ByVal pstrWhere As String)
        Dim strSQL As String = ""
        strSQL = " select * FROM VIEW_ChargeStorage  "

        Try
            SetSQLString = strSQL & pstrWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Row-level load charges per document plan and unit, the detail counterpart of AutoLoadCharge.
    ''' A caller value of 0 becomes 4 for the Charge_Status comparison, and anything else becomes 0.
    ''' </summary>
    Public Sub getLoadChargeOrder(ByVal Customer_Index As String, ByVal Order_No As String, ByVal _RefNo1 As String, ByVal Order_RefNo2 As String, ByVal strDate As String, ByVal Charge_Status As Integer, ByVal ServiceCharge_Index As String)
        If (Charge_Status = 0) Then
            Charge_Status = 4
        Else
            Charge_Status = 0
        End If

        Dim sqlStr As New StringBuilder
        Dim strWhere As New StringBuilder
        Dim strSQL As String

        If (Customer_Index <> "") Then strWhere.Append(" AND  VIEW_ChargeStorageLoad.Customer_Index='" & Replace(Customer_Index, "'", "''") & "'")
        ' The Order_No argument filters on Withdraw_No, as a quoted literal.
        If (Order_No <> "") Then strWhere.Append(" AND  Withdraw_No='" & Replace(Order_No, "'", "''") & "'")
        ' Ref_No2 is matched through the @Order_RefNo2 parameter bound below.
        If (Order_RefNo2 <> "") Then strWhere.Append(" AND  VIEW_ChargeStorageLoad.Ref_No2=@Order_RefNo2")
        If (strDate <> "") Then strWhere.Append(" AND " & strDate)

        Try
            strSQL = ""
            strSQL = strSQL & " select  chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index,"
            strSQL = strSQL & "             Unit,sum(Weight)as Weight, sum(Volume)as Volume, sum(Total_Qty) as Total_Qty "
            strSQL = strSQL & "              ,sum(Amount) as Amount , round( sum(Amount)/sum(Total_Qty),2) as RatePerItem"
            strSQL = strSQL & "  from(	"
            strSQL = strSQL & "		SELECT 	chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No  ,Customer_Index,Currency,Currency_Index,Load_Unit_Index "
            strSQL = strSQL & "				    ,Unit,RatePerItem,Flo2,Weight ,Volume ,Total_Qty, "
            strSQL = strSQL & "				    Amount = CASE Load_Unit_Index "
            strSQL = strSQL & "				                WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Total_Qty,0,Flo2)) "
            strSQL = strSQL & "				                WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Weight ,0,Flo2)) "
            strSQL = strSQL & "				                WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Volume,0,Flo2)) "
            strSQL = strSQL & "				               WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(Load_Unit_Index,RatePerItem,Weight,Volume,Flo2))  "
            strSQL = strSQL & "				             End "
            strSQL = strSQL & "		 FROM(	 "
            strSQL = strSQL & "				SELECT   *,	 "
            strSQL = strSQL & "						 QtyUnit = CASE Load_Unit_Index 	 "
            strSQL = strSQL & "						 		  WHEN '1' THEN Total_Qty			 "
            strSQL = strSQL & "								  WHEN '2' THEN Weight		 "
            strSQL = strSQL & "              				  WHEN '3' THEN Volume		    "
            strSQL = strSQL & "              				  WHEN '4' THEN (SELECT dbo.SelectNumRT(Weight,Volume))	 "
            strSQL = strSQL & "             					 END  "
            strSQL = strSQL & "              	    ,Unit =  CASE Load_Unit_Index "
            strSQL = strSQL & "              	             WHEN '1' THEN Description	 "
            strSQL = strSQL & "              	             WHEN '2' THEN Description	 "
            strSQL = strSQL & "              	             WHEN '3' THEN Description	 "
            strSQL = strSQL & "              	             WHEN '4' THEN (SELECT dbo.SelectUnitRT(Weight,Volume)) "
            strSQL = strSQL & "                               End "
            strSQL = strSQL & "				FROM        VIEW_ChargeStorageLoad "
            strSQL = strSQL & "             	WHERE	isnull(VIEW_ChargeStorageLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageLoad.Charge_Status,0) <>" & Charge_Status & strWhere.ToString
            strSQL = strSQL & "			    And Sku_index  not in ( select sku_index from ms_SkuServiceNoCharge where status_id <> - 1 and ServiceCharge_index = '" & Replace(ServiceCharge_Index, "'", "''") & "'  )		"
            ' _RefNo1 is spliced in as raw SQL in both branches, so it must be empty or a full
            ' condition beginning with " AND".
            strSQL = strSQL & "	            " & _RefNo1
            strSQL = strSQL & "			) AS tmpDailyLoad "
            strSQL = strSQL & "		WHERE  DocumentPlan_Index not in ("
            strSQL = strSQL & "									select MMI.DocumentPlan_Index"
            strSQL = strSQL & "									from   tb_MemoHeader MM inner join"
            strSQL = strSQL & "											 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
            strSQL = strSQL & "									where  MM.Status_Id not in (-1)"
            strSQL = strSQL & "												and 	MMI.Status_Id <> -1"
            strSQL = strSQL & "												 and 	MMI.Flo10 = 2"
            strSQL = strSQL & "												and   MMI.Process_Id = 2)"
            strSQL = strSQL & "		Union"
            strSQL = strSQL & "		SELECT 	chkSelect = convert(bit,0),Process_Id,DocumentPlan_Index,DocumentPlan_No  ,Customer_Index,Currency,Currency_Index,Load_Unit_Index "
            strSQL = strSQL & "              ,Description as unit ,rate as RatePerItem ,limit as Flo2,Weight ,Volume ,Total_Qty, "
            strSQL = strSQL & "               Amount = CASE ServiceFee_Unit_Index "
            strSQL = strSQL & "                           WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Total_Qty,0,limit)) "
            strSQL = strSQL & "                           WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight ,0,limit)) "
            strSQL = strSQL & "                           WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Volume,0,limit)) "
            strSQL = strSQL & "                           WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(ServiceFee_Unit_Index,rate,Weight,Volume,limit))  "
            strSQL = strSQL & "                        End "
            strSQL = strSQL & "		From ("
            strSQL = strSQL & "				select VIEW_ChargeStorageLoad.* , ms_SkuServiceNoCharge.ServiceCharge_Index ,ms_SkuServiceNoCharge.Rate, ms_SkuServiceNoCharge.Limit, ms_SkuServiceNoCharge.ServiceFee_Unit_Index  "
            strSQL = strSQL & "				from VIEW_ChargeStorageLoad  "
            strSQL = strSQL & "				LEFT OUTER JOIN ms_SkuServiceNoCharge "
            strSQL = strSQL & "				ON VIEW_ChargeStorageLoad.Sku_Index = ms_SkuServiceNoCharge.Sku_Index "
            strSQL = strSQL & "				where isnull(VIEW_ChargeStorageLoad.Status,0) <> -1 AND isnull(VIEW_ChargeStorageLoad.Charge_Status,0) <>" & Charge_Status & strWhere.ToString
            strSQL = strSQL & "				And VIEW_ChargeStorageLoad.Sku_Index  in ( "
            strSQL = strSQL & "														select Sku_index "
            strSQL = strSQL & "														from ms_SkuServiceNoCharge "
            strSQL = strSQL & "														where  ServiceCharge_Index <> '' And ServiceFee_Unit_Index <> '' and status_id <> -1 and ServiceCharge_index = '" & Replace(ServiceCharge_Index, "'", "''") & "' )"
            strSQL = strSQL & "	            " & _RefNo1
            strSQL = strSQL & "			  )as selectSku"
            strSQL = strSQL & "     WHERE  DocumentPlan_Index not in ("
            strSQL = strSQL & "									    select MMI.DocumentPlan_Index"
            strSQL = strSQL & "									    from   tb_MemoHeader MM inner join"
            strSQL = strSQL & "									    		 tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index"
            strSQL = strSQL & "									    where  MM.Status_Id not in (-1)"
            strSQL = strSQL & "											    	and 	MMI.Status_Id <> -1"
            strSQL = strSQL & "											    	 and 	MMI.Flo10 = 2"
            strSQL = strSQL & "											    	and   MMI.Process_Id = 2)"
            strSQL = strSQL & " )as selectUnion"
            strSQL = strSQL & " group by Process_Id,DocumentPlan_Index,DocumentPlan_No,Customer_Index,Currency,Currency_Index,Unit"

            ' Only @Order_RefNo2 is bound; the customer and order number were embedded as literals
            ' above.
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlClient.SqlParameter("@Order_RefNo2", SqlDbType.NVarChar, 100)).Value = Order_RefNo2
            End With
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
    ''' Lists packing rows with Status 2 that are not yet on a packing memo, with optional customer,
    ''' shipping, packing number and reference filters. A caller value of 0 becomes 2 for the
    ''' Charge_Status comparison, and anything else becomes 0.
    ''' </summary>
    Public Sub getPackingCharge(ByVal Customer_Index As String, ByVal Customer_Shipping_Index As String, ByVal Packing_No As String, ByVal Packing_RefNo1 As String, ByVal Packing_RefNo2 As String, ByVal strDate As String, ByVal Charge_Status As Integer)

        If (Charge_Status = 0) Then
            Charge_Status = 2
        Else
            Charge_Status = 0
        End If

        Dim sqlStr As New StringBuilder
        Dim strWhere As New StringBuilder

        ' Each filter is added only for a non-empty argument; all are quoted literals with doubled
        ' quotes.
        If (Customer_Index <> "") Then strWhere.Append(" AND  Customer_Index='" & Replace(Customer_Index, "'", "''") & "'")
        If (Customer_Shipping_Index <> "") Then strWhere.Append(" AND  Customer_Shipping_Index='" & Replace(Customer_Shipping_Index, "'", "''") & "'")
        If (Packing_No <> "") Then strWhere.Append(" AND  Packing_No='" & Replace(Packing_No, "'", "''") & "'")
        If (Packing_RefNo1 <> "") Then strWhere.Append(" AND  Ref_No1='" & Replace(Packing_RefNo1, "'", "''") & "'")
        If (Packing_RefNo2 <> "") Then strWhere.Append(" AND  Ref_No2='" & Replace(Packing_RefNo2, "'", "''") & "'")

        If (strDate <> "") Then strWhere.Append(" AND " & strDate)

        Try
            sqlStr.Append("  SELECT 		chkSelect = convert(bit,0),*")
            sqlStr.Append("  FROM        VIEW_ChargePacking")
            ' strWhere follows the Charge_Status comparison directly, so its pieces all open with
            ' " AND".
            sqlStr.Append("	WHERE	isnull(VIEW_ChargePacking.Status,0) = 2 AND isnull(VIEW_ChargePacking.Charge_Status,0) <> " & Charge_Status & strWhere.ToString)
            ' Same packing memo exclusion as AutoPackingCharge (Flo10 = 4, Process_Id = 7).
            sqlStr.Append("	AND DocumentPlan_Index not in ( ")
            sqlStr.Append("                                    select MMI.DocumentPlan_Index")
            sqlStr.Append("                                    from   tb_MemoHeader MM inner join")
            sqlStr.Append("                                          tb_MemoItemDetail MMI ON MM.Memo_Index = MMI.Memo_Index")
            sqlStr.Append("                                    where  MM.Status_Id not in (-1)")
            sqlStr.Append("                                          and 	MMI.Status_Id <> -1 ")
            sqlStr.Append("                                           and 	MMI.Flo10 = 4 ")
            sqlStr.Append("                                          and   MMI.Process_Id = 7)")

            SetSQLString = sqlStr.ToString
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

#Region "Insert"

    ''' <summary>
    ''' Writes the current property values as a new svar_StorageCharge row through bound parameters.
    ''' StorageCharge_Index must be set by the caller, since the statement supplies it explicitly.
    ''' </summary>
    Public Sub Insert()

        Dim strSQL As String = " "

        Try

            ' Column list covers Str1 to Str5 and Flo1 to Flo5 only; the remaining Str and Flo
            ' properties and the service-charge properties are not written.
            strSQL = " INSERT INTO svar_StorageCharge(StorageCharge_Index,StorageFee_Index,Customer_Index,ProductType_Index,StorageChargeGroup_Id,Currency_Index,Description,QtyStart,QtyEnd,QtyMax,Rate,Unit_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,status_id) "
            strSQL = strSQL & "      VALUES(@StorageCharge_Index,@StorageFee_Index,@Customer_Index,@ProductType_Index,@StorageChargeGroup_Id,@Currency_Index,@Description,@QtyStart,@QtyEnd,@QtyMax,@Rate,@Unit_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@status_id)"

            With SQLServerCommand.Parameters

                ' Clears parameters left by an earlier command so only this statement's values are
                ' sent.
                .Clear()
                .Add(New SqlClient.SqlParameter("@StorageCharge_Index", SqlDbType.VarChar, 13)).Value = _StorageCharge_Index
                .Add(New SqlClient.SqlParameter("@StorageFee_Index", SqlDbType.VarChar, 13)).Value = _StorageFee_Index
                .Add(New SqlClient.SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _Customer_Index
                .Add(New SqlClient.SqlParameter("@ProductType_Index", SqlDbType.VarChar, 13)).Value = _ProductType_Index
                .Add(New SqlClient.SqlParameter("@StorageChargeGroup_Id", SqlDbType.Int, 10)).Value = _StorageChargeGroup_Id
                .Add(New SqlClient.SqlParameter("@Currency_Index", SqlDbType.VarChar, 13)).Value = _Currency_Index
                .Add(New SqlClient.SqlParameter("@Description", SqlDbType.VarChar, 1000)).Value = _Description
                .Add(New SqlClient.SqlParameter("@QtyStart", SqlDbType.Float, 15)).Value = _QtyStart
                .Add(New SqlClient.SqlParameter("@QtyEnd", SqlDbType.Float, 15)).Value = _QtyEnd
                .Add(New SqlClient.SqlParameter("@QtyMax", SqlDbType.Float, 15)).Value = _QtyMax
                .Add(New SqlClient.SqlParameter("@Rate", SqlDbType.Float, 15)).Value = _Rate
                .Add(New SqlClient.SqlParameter("@Unit_Index", SqlDbType.VarChar, 13)).Value = _Unit_Index
                .Add(New SqlClient.SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                .Add(New SqlClient.SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                .Add(New SqlClient.SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                .Add(New SqlClient.SqlParameter("@Str4", SqlDbType.NVarChar, 2000)).Value = _Str4
                .Add(New SqlClient.SqlParameter("@Str5", SqlDbType.NVarChar, 2000)).Value = _Str5
                .Add(New SqlClient.SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlClient.SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlClient.SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlClient.SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlClient.SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                ' SmallDateTime stores to the minute, so seconds in add_date and update_date are
                ' rounded on save.
                .Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlClient.SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
            End With

            SetSQLString = strSQL
            ' Write methods set text command type and NonQuery execution before EXEC_Command.
            SetCommandType = enuCommandType.CT_Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Clears the last read result even on success, so DataTable is Nothing after a write.
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub
#End Region

#Region "Update"

    ''' <summary>
    ''' Overwrites every listed column of the row matching StorageCharge_Index with the current
    ''' property values.
    ''' </summary>
    Public Sub Update()

        Dim strSQL As String = " "

        Try

            ' StorageCharge_Index is also in the SET list; since the same parameter feeds the
            ' WHERE clause, the key value is written back unchanged.
            strSQL = " UPDATE svar_StorageCharge SET StorageCharge_Index=@StorageCharge_Index,     StorageFee_Index=@StorageFee_Index,     Customer_Index=@Customer_Index,     ProductType_Index=@ProductType_Index,     StorageChargeGroup_Id=@StorageChargeGroup_Id,     Currency_Index=@Currency_Index,     Description=@Description,     QtyStart=@QtyStart,     QtyEnd=@QtyEnd,     QtyMax=@QtyMax,     Rate=@Rate,     Unit_Index=@Unit_Index,     Str1=@Str1,     Str2=@Str2,     Str3=@Str3,     Str4=@Str4,     Str5=@Str5,     Flo1=@Flo1,     Flo2=@Flo2,     Flo3=@Flo3,     Flo4=@Flo4,     Flo5=@Flo5,     add_by=@add_by,     add_date=@add_date,     add_branch=@add_branch,     update_by=@update_by,     update_date=@update_date,     update_branch=@update_branch,     status_id=@status_id        "
            strSQL = strSQL & "    WHERE          StorageCharge_Index = @StorageCharge_Index"
            
            With SQLServerCommand.Parameters

                .Clear()
                .Add(New SqlClient.SqlParameter("@StorageCharge_Index", SqlDbType.VarChar, 13)).Value = _StorageCharge_Index
                .Add(New SqlClient.SqlParameter("@StorageFee_Index", SqlDbType.VarChar, 13)).Value = _StorageFee_Index
                .Add(New SqlClient.SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _Customer_Index
                .Add(New SqlClient.SqlParameter("@ProductType_Index", SqlDbType.VarChar, 13)).Value = _ProductType_Index
                .Add(New SqlClient.SqlParameter("@StorageChargeGroup_Id", SqlDbType.Int, 10)).Value = _StorageChargeGroup_Id
                .Add(New SqlClient.SqlParameter("@Currency_Index", SqlDbType.VarChar, 13)).Value = _Currency_Index
                .Add(New SqlClient.SqlParameter("@Description", SqlDbType.VarChar, 1000)).Value = _Description
                .Add(New SqlClient.SqlParameter("@QtyStart", SqlDbType.Float, 15)).Value = _QtyStart
                .Add(New SqlClient.SqlParameter("@QtyEnd", SqlDbType.Float, 15)).Value = _QtyEnd
                .Add(New SqlClient.SqlParameter("@QtyMax", SqlDbType.Float, 15)).Value = _QtyMax
                .Add(New SqlClient.SqlParameter("@Rate", SqlDbType.Float, 15)).Value = _Rate
                .Add(New SqlClient.SqlParameter("@Unit_Index", SqlDbType.VarChar, 13)).Value = _Unit_Index
                .Add(New SqlClient.SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                .Add(New SqlClient.SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                .Add(New SqlClient.SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                .Add(New SqlClient.SqlParameter("@Str4", SqlDbType.NVarChar, 2000)).Value = _Str4
                .Add(New SqlClient.SqlParameter("@Str5", SqlDbType.NVarChar, 2000)).Value = _Str5
                .Add(New SqlClient.SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlClient.SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlClient.SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlClient.SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlClient.SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                ' The add_* audit values are rewritten too, so they must still hold the row's
                ' creation data.
                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlClient.SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
            End With

            SetSQLString = strSQL
            SetCommandType = enuCommandType.CT_Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub
#End Region

#Region "Delete"

    ''' <summary>
    ''' Soft delete: the row stays in the table with status_id -1, which the status_id = 0 filters
    ''' in GetAllAsDataTable and GetStorageChargeProductType exclude.
    ''' </summary>
    Public Sub Delete()

        Dim strSQL As String = ""

        Try

            ' The key is embedded as a literal with quotes doubled. No parameters are added, and
            ' the command runs with whatever the parameter collection already holds.
            strSQL = " UPDATE svar_StorageCharge SET Status_Id=-1 WHERE StorageCharge_Index='" & Replace(_StorageCharge_Index, "'", "''") & "'"
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CT_Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Lists withdraw lines not yet linked to an invoice for one charge type: 0 load, 1 storage, 2
    ''' unload. Any other value adds no SELECT, leaving only pstrWhere as the statement. pstrWhere
    ''' follows the invoice test, so it must start with " AND". Charge_Status is not used in the
    ''' SQL.
    ''' </summary>
    Public Sub chkChargeOrder_WithDraw(ByVal pintCharge_Type As Integer, ByVal pstrWhere As String, ByVal Charge_Status As Integer)
        Dim sqlStr As New System.Text.StringBuilder

        Try

            ' Each view is filtered on its own invoice-link column, and a NULL link counts as
            ' empty through Isnull.
            Select Case pintCharge_Type
                Case 0
                    sqlStr.Append("    SELECT * ")
                    sqlStr.Append("    FROM  VIEW_LOADCHARGE_WITHDRAW ")
                    sqlStr.Append("    WHERE Isnull(Invoice_Index_LoadCharge,'') = ''")
                Case 1
                    sqlStr.Append("    SELECT * ")
                    sqlStr.Append("    FROM  VIEW_STORAGECHARGE_WITHDRAW ")
                    sqlStr.Append("    WHERE Isnull(Invoice_Index_StorageCharge,'') = ''")
                Case 2
                    sqlStr.Append("    SELECT * ")
                    sqlStr.Append("    FROM  VIEW_UNLOADCHARGE_WITHDRAW ")
                    sqlStr.Append("    WHERE Isnull(Invoice_Index_UNLOADCharge,'') = ''")
            End Select
            sqlStr.Append(pstrWhere)

            SetSQLString = sqlStr.ToString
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
    ''' Returns the earliest non-deleted order date between the two bounds, formatted "yyyy/MM/dd",
    ''' or "" when there is none. BETWEEN includes both ends.
    ''' </summary>
    Public Function getMinOrder_Date(ByVal pBdate As String, ByVal pEdate As String) As String

        Dim strSQL As String
        Try
            strSQL = " select min(Order_Date) from tb_Order where status <> -1  "
            strSQL = strSQL & " and Order_date between '" & Replace(pBdate, "'", "''") & "' and '" & Replace(pEdate, "'", "''") & "'"
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CT_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            connectDB()
            EXEC_Command()
            ' The scalar output is stored on the instance before formatting, so ScalarOutput shows
            ' the unformatted value.
            _scalarOutput = GetScalarOutput

            ' In a VB string Select Case, Nothing and "" compare equal, so MIN over no rows
            ' returns "" through either branch.
            Select Case _scalarOutput
                Case Nothing
                    Return ""
                Case ""
                    Return ""
                Case Else
                    ' CDate parses the returned text using the current culture; the result is
                    ' reformatted to a fixed year/month/day layout.
                    Return CDate(_scalarOutput).ToString("yyyy/MM/dd")
            End Select
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as getMinOrder_Date, but returns the latest non-deleted withdraw date in the
    ''' range.
    ''' </summary>
    Public Function getMaxWithDraw_Date(ByVal pBdate As String, ByVal pEdate As String) As String

        Dim strSQL As String
        Try
            strSQL = " select max(WithDraw_Date) from tb_WithDraw where status <> -1  "
            strSQL = strSQL & " and WithDraw_Date between '" & Replace(pBdate, "'", "''") & "' and '" & Replace(pEdate, "'", "''") & "'"
            SetSQLString = strSQL
            SetCommandType = enuCommandType.CT_Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            Select Case _scalarOutput
                Case Nothing
                    Return ""
                Case ""
                    Return ""
                Case Else
                    Return CDate(_scalarOutput).ToString("yyyy/MM/dd")
            End Select
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Storage charges per withdraw document, for either unbilled rows (empty invoice index) or one
    ''' invoice. An inner level prices each order item; the outer level sums the results per
    ''' withdraw.
    ''' </summary>
    Public Sub getDailyChargeOrder(ByVal pInvoice_Index_StorageCharge As String, ByVal pstrWhere As String, ByVal Charge_Status As Integer)
        Dim sqlStr As New System.Text.StringBuilder

        Try


            sqlStr.Append("    SELECT     Withdraw_Index,WithDraw_no,WithDraw_Date,Unit,Currency,Currency_Index")
            sqlStr.Append("    ,sum(Total_Qty) as Total_Qty")
            sqlStr.Append("    ,sum(Weight) as Weight")
            sqlStr.Append("    ,sum(Volume) as Volume")
            sqlStr.Append("    ,sum(RateTotal) as RateTotal")
            sqlStr.Append("    ,Max(Rate) as Rate")
            sqlStr.Append("    ,Max(TypeChargeFee) as TypeChargeFee")
            sqlStr.Append("    ,Max(NumDay) as NumDay")
            sqlStr.Append("    FROM (")
            ' RateTotal for each order item comes from dbo.fnCalculateRateDaily_WithDraw, given
            ' the customer, order and withdraw dates and the item's summed quantity, weight and
            ' volume.
            sqlStr.Append("    SELECT     RateTotal =  (select dbo.fnCalculateRateDaily_WithDraw  (Customer_Index,Order_Date,WithDraw_Date,OrderItem_Index, sum(Total_Qty), sum(Weight), sum(Volume)))")
            ' Rate is the smallest non-deleted storage rate in svar_StorageCharge for the row's
            ' customer under the product-type condition as written; the outer level then takes Max
            ' of these per withdraw.
            sqlStr.Append("    ,Rate = (Select min(Rate) from svar_StorageCharge svst where svst.Customer_Index=VIEW_STORAGECHARGE_WITHDRAW.Customer_Index and svst.ProductType_Index = ProductType_Index and status_id <> -1)")
            sqlStr.Append("    ,Withdraw_Index,WithDraw_no,WithDraw_Date,Unit,Currency,Currency_Index,OrderItem_Index,Customer_Index,Customer_Shipping_Index,Order_Date")
            sqlStr.Append("    ,Ref_No1,Ref_No2")
            sqlStr.Append("    ,sum(Total_Qty) as Total_Qty")
            sqlStr.Append("    ,sum(Weight) as Weight")
            sqlStr.Append("    ,sum(Volume) as Volume")
            sqlStr.Append("    ,Max(TypeChargeFee) as TypeChargeFee")
            sqlStr.Append("    ,Max(NumDay) as NumDay")
            sqlStr.Append("               FROM  VIEW_STORAGECHARGE_WITHDRAW   ")

            ' "" selects rows not yet linked to any storage invoice; any other value selects rows
            ' already on that invoice.
            Select Case pInvoice_Index_StorageCharge
                Case ""
                    sqlStr.Append(" WHERE  Isnull(Invoice_Index_StorageCharge,'') = ''")
                Case Else
                    sqlStr.Append(" WHERE Invoice_Index_StorageCharge='" & Replace(pInvoice_Index_StorageCharge, "'", "''") & "'")
            End Select

            ' pstrWhere is placed after the invoice condition and before GROUP BY, so it must
            ' start with " AND" and refer to view columns.
            sqlStr.Append(pstrWhere)
            sqlStr.Append("     GROUP BY Withdraw_Index,WithDraw_no,WithDraw_Date,Unit,Currency,Currency_Index,OrderItem_Index,Customer_Index,Customer_Shipping_Index,Order_Date")
            sqlStr.Append("    ,Ref_No1,Ref_No2")
            sqlStr.Append("     ) StorageCharge")
            sqlStr.Append("     WHERE 1=1 ")
            ' Outer grouping sums quantities and RateTotal per withdraw, unit and currency, and
            ' keeps the largest Rate, TypeChargeFee and NumDay.
            sqlStr.Append("     GROUP BY Withdraw_Index,WithDraw_no,WithDraw_Date,Unit,Currency,Currency_Index")

            SetSQLString = sqlStr.ToString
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
    ''' Load charges per withdraw, for unbilled rows or one invoice. Each view row is priced with
    ''' dbo.CalculateRateLoadUnLoad using Minimumrate as the last argument, and rows priced at 0 or
    ''' less are left out.
    ''' </summary>
    Public Sub getLoadChargeOrder(ByVal pInvoice_Index_LoadCharge As String, ByVal pstrWhere As String, ByVal Charge_Status As Integer)
        Dim sqlStr As New System.Text.StringBuilder

        Try
            sqlStr.Append("    SELECT     Withdraw_Index,WithDraw_no,WithDraw_Date,Unit,Currency,Currency_Index")
            sqlStr.Append("    ,sum(Total_Qty) as Total_Qty")
            sqlStr.Append("    ,sum(Weight) as Weight")
            sqlStr.Append("    ,sum(Volume) as Volume")
            sqlStr.Append("    ,sum(RateTotal) as RateTotal")
            sqlStr.Append("    ,Max(Rate) as Rate")
            sqlStr.Append("    ,Max(NumDay) as NumDay")
            sqlStr.Append("    FROM (")
            sqlStr.Append("    SELECT     ")
            ' Unit_Index picks the measure: '1' quantity, '2' weight, '3' volume, '4' weight and
            ' volume. Any other index gives NULL, which fails the > 0 test below.
            sqlStr.Append("    RateTotal =	(CASE Unit_Index")
            sqlStr.Append("                 WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Total_Qty,0,Minimumrate))")
            sqlStr.Append("                 WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Weight ,0,Minimumrate))")
            sqlStr.Append("                 WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Volume,0,Minimumrate))")
            sqlStr.Append("                 WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Weight,Volume,Minimumrate)) ")
            sqlStr.Append("                           End )")
            sqlStr.Append("                  ,*")
            sqlStr.Append("    FROM  VIEW_LOADCHARGE_WITHDRAW")
            ' The pricing CASE is repeated in WHERE because a SELECT-list alias such as RateTotal
            ' cannot be referenced in the same query's WHERE clause.
            sqlStr.Append("    WHERE (CASE Unit_Index")
            sqlStr.Append("                 WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Total_Qty,0,Minimumrate))")
            sqlStr.Append("                 WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Weight ,0,Minimumrate))")
            sqlStr.Append("                WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Volume,0,Minimumrate))")
            sqlStr.Append("                WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Weight,Volume,Minimumrate)) ")
            sqlStr.Append("                          End ) > 0   ")

            ' Empty invoice index means unbilled rows; otherwise only rows already linked to that
            ' load invoice.
            Select Case pInvoice_Index_LoadCharge
                Case ""
                    sqlStr.Append(" AND  Isnull(Invoice_Index_LoadCharge,'') = ''")
                Case Else
                    sqlStr.Append(" AND Invoice_Index_LoadCharge='" & Replace(pInvoice_Index_LoadCharge, "'", "''") & "'")
            End Select

            sqlStr.Append(pstrWhere)
            ' pstrWhere must begin with " AND", since it follows the invoice condition inside the
            ' subquery.
            sqlStr.Append("     ) LoadCharge")
            sqlStr.Append("     GROUP BY Withdraw_Index,WithDraw_no,WithDraw_Date,Unit,Currency,Currency_Index")

            SetSQLString = sqlStr.ToString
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
    ''' Unload counterpart of the withdraw-based load query, reading VIEW_UNLOADCHARGE_WITHDRAW and
    ''' its unload invoice link.
    ''' </summary>
    Public Sub getUnLoadChargeOrder(ByVal pInvoice_Index_UnLoadCharge As String, ByVal pstrWhere As String, ByVal Charge_Status As Integer)
        Dim sqlStr As New System.Text.StringBuilder

        Try
           

            sqlStr.Append("    SELECT     Withdraw_Index,WithDraw_no,WithDraw_Date,Unit,Currency,Currency_Index")
            sqlStr.Append("    ,sum(Total_Qty) as Total_Qty")
            sqlStr.Append("    ,sum(Weight) as Weight")
            sqlStr.Append("    ,sum(Volume) as Volume")
            sqlStr.Append("    ,sum(RateTotal) as RateTotal")
            sqlStr.Append("    ,Max(Rate) as Rate")
            sqlStr.Append("    ,Max(NumDay) as NumDay")
            sqlStr.Append("    FROM (")
            sqlStr.Append("    SELECT     ")
            ' Same pricing rule as the load version; the CASE is duplicated in WHERE to drop rows
            ' priced at 0 or less.
            sqlStr.Append("    RateTotal =	(CASE Unit_Index")
            sqlStr.Append("                 WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Total_Qty,0,Minimumrate))")
            sqlStr.Append("                 WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Weight ,0,Minimumrate))")
            sqlStr.Append("                 WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Volume,0,Minimumrate))")
            sqlStr.Append("                 WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Weight,Volume,Minimumrate)) ")
            sqlStr.Append("                           End )")
            sqlStr.Append("                  ,*")
            sqlStr.Append("    FROM  VIEW_UNLOADCHARGE_WITHDRAW")
            sqlStr.Append("    WHERE (CASE Unit_Index")
            sqlStr.Append("                 WHEN '1' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Total_Qty,0,Minimumrate))")
            sqlStr.Append("                 WHEN '2' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Weight ,0,Minimumrate))")
            sqlStr.Append("                WHEN '3' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Volume,0,Minimumrate))")
            sqlStr.Append("                WHEN '4' THEN (SELECT dbo.CalculateRateLoadUnLoad(Unit_Index,Rate,Weight,Volume,Minimumrate)) ")
            sqlStr.Append("                          End ) > 0   ")
            Select Case pInvoice_Index_UnLoadCharge
                Case ""
                    sqlStr.Append(" AND  Isnull(Invoice_Index_UnLoadCharge,'') = ''")
                Case Else
                    sqlStr.Append(" AND Invoice_Index_UnLoadCharge='" & Replace(pInvoice_Index_UnLoadCharge, "'", "''") & "'")
            End Select

            sqlStr.Append(pstrWhere)
            sqlStr.Append("     ) UnLoadCharge")
            sqlStr.Append("     GROUP BY Withdraw_Index,WithDraw_no,WithDraw_Date,Unit,Currency,Currency_Index")


            SetSQLString = sqlStr.ToString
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
    ''' Fills tmp_RPT_STORAGECHARGE_WITHDRAW for one invoice. The first batch clears the table and
    ''' lists the invoice's withdraw lines; each listed line is then inserted through
    ''' dbo.spCalculateRateDaily_WithDraw.
    ''' </summary>
    Public Sub getReport_StorageCharge_WithDraw(ByVal pstrInvoice_Index As String)
        Dim sqlStr As New System.Text.StringBuilder

        Try
            ' The DELETE runs in the same batch as the following SELECT, so the table is emptied
            ' before any new rows are inserted, including when the SELECT finds nothing.
            sqlStr.Append("    DELETE    tmp_RPT_STORAGECHARGE_WITHDRAW ")

            Dim strSQL As String = ""
            Dim strSQL_1 As String = ""

            sqlStr.Append("    SELECT NumDay,Order_Index,WithDraw_Index,Order_date,WithDraw_No,WithDraw_date,Customer_Index,OrderItem_Index, sum(Total_Qty) as Total_Qty, sum(Weight) as Weight, sum(Volume) as Volume")
            sqlStr.Append("    FROM  VIEW_STORAGECHARGE_WITHDRAW ")
            ' An empty pstrInvoice_Index matches lines with no storage invoice, because NULL links
            ' are turned into '' before comparing.
            sqlStr.Append("    WHERE Isnull(Invoice_Index_StorageCharge,'') = '" & Replace(pstrInvoice_Index, "'", "''") & "'")
            sqlStr.Append("    GROUP BY  NumDay,Order_Index,WithDraw_Index,Order_date,WithDraw_No,WithDraw_date,Customer_Index,OrderItem_Index")

            SetSQLString = sqlStr.ToString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            ' With no lines, the method returns early, leaving the temp table empty; Finally still
            ' disconnects.
            If _dataTable.Rows.Count <= 0 Then
                Exit Sub
            Else
                Dim dr As DataRow
                ' _dataTable is not reassigned inside the loop, so the rows being enumerated stay
                ' the ones from the SELECT above.
                For Each dr In _dataTable.Rows
                    strSQL = ""
                    ' INSERT ... EXEC stores the procedure's result set directly, so the
                    ' procedure's output columns must match the temp table's columns.
                    strSQL = "  INSERT INTO tmp_RPT_STORAGECHARGE_WITHDRAW EXEC dbo.spCalculateRateDaily_WithDraw "
                    strSQL = strSQL & " '" & Replace(pstrInvoice_Index, "'", "''") & "'"

                    strSQL = strSQL & " ,'" & Replace(dr("WithDraw_No").ToString, "'", "''") & "'"
                    ' Dates are passed as "yyyy/MM/dd" text. WithDraw_Date is sent twice, in the
                    ' second and fifth date positions of the argument list.
                    strSQL = strSQL & " ,'" & CDate(dr("WithDraw_Date").ToString.Trim).ToString("yyyy/MM/dd") & "'"
                    strSQL = strSQL & " ,'" & Replace(dr("Customer_Index").ToString.Trim, "'", "''") & "'"
                    strSQL = strSQL & " ,'" & CDate(dr("Order_Date").ToString.Trim).ToString("yyyy/MM/dd") & "'"
                    strSQL = strSQL & " ,'" & CDate(dr("WithDraw_Date").ToString.Trim).ToString("yyyy/MM/dd") & "'"
                    strSQL = strSQL & " ,'" & Replace(dr("OrderItem_Index").ToString, "'", "''") & "'"
                    ' Numeric values are concatenated using their default string form, with no
                    ' quoting.
                    strSQL = strSQL & " ," & dr("Total_Qty")
                    strSQL = strSQL & " ," & dr("Weight")
                    strSQL = strSQL & " ," & dr("Volume")
                    strSQL = strSQL & " ," & dr("NumDay")
                    SetSQLString = strSQL
                    connectDB()
                    ' connectDB is called again for each row before executing that row's insert.
                    EXEC_DataAdapter()

                Next
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

End Class
