' Reads daily storage balances, location counts and overflow figures from SQL Server for billing.
' It also writes billing rows to svar_TransactionLocationBillingDaily and links invoices to
' documents. Each read method builds a SQL string and passes it to the inherited DBType_SQLServer
' helpers through SetSQLString, connectDB and EXEC_DataAdapter. It stores the result in
' _dataTable, which callers read through the DataTable property, and disconnects in a Finally
' block. Writes go through SaveData, which picks Insert, Update or Delete from the operation given
' to the constructor; Insert saves every object in the list passed to that constructor in one
' transaction, while Update and Delete use this instance's own fields. When overflow figures are
' wanted, getDataDailyBalance calls getOverFlowValue_Daily once per result row, between its own
' connectDB and the disconnectDB in its Finally.
Imports WMS_STD_Formula
Public Class svar_TransactionLocationBillingDaily
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Insert is an alias with the same value as ADDNEW, so SaveData's ADDNEW case also matches
    ''' Insert. SEARCH has no case of its own and falls to the default branch, which returns "PASS"
    ''' without touching the database. ADDNEW is the first member, so its value is 0, which is also
    ''' what _objStatus holds after the parameterless constructor.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        Insert = ADDNEW
    End Enum
    ''' <summary>
    ''' Set only by the second constructor and read only by SaveData; nothing else in the class
    ''' changes it.
    ''' </summary>
    Private _objStatus As enuOperation_Type
    ''' <summary>
    ''' Rows that Insert writes. Only Insert reads this list; Update and Delete ignore it and use
    ''' the fields of the instance itself. It stays Nothing after the parameterless constructor.
    ''' </summary>
    Private _objItemDalily As List(Of svar_TransactionLocationBillingDaily)
    ''' <summary>
    ''' Leaves _objStatus at ADDNEW (0) and _objItemDalily at Nothing, which suits query calls and
    ''' direct Update or Delete calls. If SaveData is called on such an instance it takes the Insert
    ''' path, the loop over Nothing throws inside Insert's Try, the transaction is rolled back and
    ''' the exception message is returned.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The list is a reference type and is stored by reference, so items changed after construction
    ''' and before SaveData are saved with their later values.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objItemDalily As List(Of svar_TransactionLocationBillingDaily))
        _objStatus = Operation_Type
        _objItemDalily = objItemDalily
    End Sub
    ''' <summary>
    ''' Reports the outcome as text: "PASS" on success, otherwise an exception message, so callers
    ''' must compare the returned string rather than catch errors. Insert, Update and Delete already
    ''' catch failures inside their own Try blocks and return the message. This Catch therefore
    ''' mainly sees exceptions raised before those blocks, such as connectDB or BeginTransaction
    ''' failing at the start of Insert.
    ''' </summary>
    Public Function SaveData() As String
        Try
            Select Case _objStatus
                Case enuOperation_Type.ADDNEW
                    Return Insert()
                Case enuOperation_Type.UPDATE
                    Return Update()
                Case enuOperation_Type.DELETE
                    Return Delete()
                Case Else
                    Return "PASS"
            End Select
        Catch ex As Exception
            Return ex.Message.ToString
        End Try

    End Function
    ''' <summary>
    ''' Shared result slot. Every query method except getOverFlowValue_Daily and getTableFromReader
    ''' overwrites it, and Insert, Update and Delete set it to Nothing in their Finally. After any
    ''' save, DataTable returns Nothing until the next query.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String = ""
    ''' <summary>
    ''' Exposes the last query result held in _dataTable. getOverFlowValue_Daily and
    ''' getTableFromReader return their tables directly and leave this property unchanged.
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
#Region "Row Mapping Table"
    ''' <summary>
    ''' Backing fields for one billing row, named after the columns Insert writes. Numeric fields
    ''' start at 0 and strings at an empty string, so values never set are saved as zeros and empty
    ''' text rather than NULL.
    ''' </summary>
    Private _TransactionLocationBillingDaily_Index As String = ""
	Private _Invoice_Index As String = ""
	Private _Transaction_Date As Date 
	Private _ServiceFee_Unit_Index As String = ""
	Private _Total_Qty_BF As Double = 0
	Private _Weight_BF As Double = 0
	Private _Volume_BF As Double = 0
	Private _Pallet_BF As Double = 0 
	Private _Total_Qty_In As Double = 0
	Private _Weight_In As Double = 0
	Private _Volume_In As Double = 0
	Private _Pallet_In As Double = 0 
	Private _Total_Qty_Out As Double = 0
	Private _Weight_Out As Double = 0
	Private _Volume_Out As Double = 0
	Private _Pallet_Out As Double = 0
	Private _Total_Qty_Bal As Double = 0
	Private _Weight_Bal As Double = 0
	Private _Volume_Bal As Double = 0
	Private _Pallet_Bal As Double = 0
	Private _Total_Qty_OverFlow As Double = 0
	Private _Weight_OverFlow As Double = 0
	Private _Volume_OverFlow As Double = 0
	Private _RT_OverFlow As Double = 0
	Private _Pallet_OverFlow As Double = 0
	Private _OverFlow_Rental As Double = 0
	Private _OverFlow_Rental_Unit_Index As String = ""
	Private _Booking_Rental As Double = 0 
	Private _Booking_Rental_Unit_Index As String = ""
	Private _Rental_Type As Integer = 0
	Private _Description As String = ""
    Private _ServiceChargeGroup_Index As String = ""
	Private _RentalFix_Storage_Charge As Double = 0
    Private _Charge_Value As Double = 0
	Private _Charge_Storage As Double = 0
	Private _Storage_Charge As Double = 0 
	Private _Overflow_Value As Double = 0
	Private _Charge_Overflow As Double = 0 
	Private _Overflow_Charge As Double = 0
    ''' <summary>
    ''' Starts as the client's clock at object creation. Update writes it back as add_date, while
    ''' Insert ignores it and stores the server's getdate() instead.
    ''' </summary>
    Private _add_date As Date = Now
    ''' <summary>
    ''' Neither Insert nor Update reads _add_by or _add_branch; both store the current WV_UserName
    ''' and WV_Branch_ID in their place.
    ''' </summary>
    Private _add_by As String = "" 
	Private _add_branch As Integer = 0
    ''' <summary>
    ''' Update writes this value unchanged, while Insert always stores 1 in the Status column
    ''' whatever the item holds.
    ''' </summary>
    Private _Status As Integer = 0
    ''' <summary>
    ''' Sent to the database as a Bit parameter by both Insert and Update.
    ''' </summary>
    Private _isOverFlow As Boolean = False

    ''' <summary>
    ''' Key of the billing row. Update and Delete find their row by this value, and Insert stores it
    ''' as given without generating one, so the caller supplies it before saving.
    ''' </summary>
    Public Property TransactionLocationBillingDaily_Index() As String
        Get
            TransactionLocationBillingDaily_Index = _TransactionLocationBillingDaily_Index
        End Get
        Set(ByVal Value As String)
            _TransactionLocationBillingDaily_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Index of the invoice this billing row belongs to, stored as VarChar(13) by Insert and
    ''' Update. Insert_Invoice_DocReference takes an invoice index of the same kind as its first
    ''' argument.
    ''' </summary>
    Public Property Invoice_Index() As String
        Get
            Invoice_Index = _Invoice_Index
        End Get
        Set(ByVal Value As String)
            _Invoice_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Saved as a SmallDateTime parameter, which keeps the value only to the minute and must lie
    ''' within that type's range.
    ''' </summary>
    Public Property Transaction_Date() As Date
        Get
            Transaction_Date = _Transaction_Date
        End Get
        Set(ByVal Value As Date)
            _Transaction_Date = Value
        End Set
    End Property
    Public Property ServiceFee_Unit_Index() As String
        Get
            ServiceFee_Unit_Index = _ServiceFee_Unit_Index
        End Get
        Set(ByVal Value As String)
            _ServiceFee_Unit_Index = Value
        End Set
    End Property
    Public Property Total_Qty_BF() As Double
        Get
            Total_Qty_BF = _Total_Qty_BF
        End Get
        Set(ByVal Value As Double)
            _Total_Qty_BF = Value
        End Set
    End Property
    Public Property Weight_BF() As Double
        Get
            Weight_BF = _Weight_BF
        End Get
        Set(ByVal Value As Double)
            _Weight_BF = Value
        End Set
    End Property
    Public Property Volume_BF() As Double
        Get
            Volume_BF = _Volume_BF
        End Get
        Set(ByVal Value As Double)
            _Volume_BF = Value
        End Set
    End Property
    Public Property Pallet_BF() As Double 
        Get
            Pallet_BF = _Pallet_BF
        End Get
        Set(ByVal Value As Double)
            _Pallet_BF = Value
        End Set
    End Property
    Public Property Total_Qty_In() As Double
        Get
            Total_Qty_In = _Total_Qty_In
        End Get
        Set(ByVal Value As Double)
            _Total_Qty_In = Value
        End Set
    End Property
    Public Property Weight_In() As Double
        Get
            Weight_In = _Weight_In
        End Get
        Set(ByVal Value As Double)
            _Weight_In = Value
        End Set
    End Property
    Public Property Volume_In() As Double
        Get
            Volume_In = _Volume_In
        End Get
        Set(ByVal Value As Double)
            _Volume_In = Value
        End Set
    End Property
    Public Property Pallet_In() As Double 
        Get
            Pallet_In = _Pallet_In
        End Get
        Set(ByVal Value As Double)
            _Pallet_In = Value
        End Set
    End Property
    Public Property Total_Qty_Out() As Double
        Get
            Total_Qty_Out = _Total_Qty_Out
        End Get
        Set(ByVal Value As Double)
            _Total_Qty_Out = Value
        End Set
    End Property
    Public Property Weight_Out() As Double
        Get
            Weight_Out = _Weight_Out
        End Get
        Set(ByVal Value As Double)
            _Weight_Out = Value
        End Set
    End Property
    Public Property Volume_Out() As Double
        Get
            Volume_Out = _Volume_Out
        End Get
        Set(ByVal Value As Double)
            _Volume_Out = Value
        End Set
    End Property
    Public Property Pallet_Out() As Double
        Get
            Pallet_Out = _Pallet_Out
        End Get
        Set(ByVal Value As Double)
            _Pallet_Out = Value
        End Set
    End Property
    Public Property Total_Qty_Bal() As Double
        Get
            Total_Qty_Bal = _Total_Qty_Bal
        End Get
        Set(ByVal Value As Double)
            _Total_Qty_Bal = Value
        End Set
    End Property
    Public Property Weight_Bal() As Double
        Get
            Weight_Bal = _Weight_Bal
        End Get
        Set(ByVal Value As Double)
            _Weight_Bal = Value
        End Set
    End Property
    Public Property Volume_Bal() As Double
        Get
            Volume_Bal = _Volume_Bal
        End Get
        Set(ByVal Value As Double)
            _Volume_Bal = Value
        End Set
    End Property
    Public Property Pallet_Bal() As Double
        Get
            Pallet_Bal = _Pallet_Bal
        End Get
        Set(ByVal Value As Double)
            _Pallet_Bal = Value
        End Set
    End Property
    Public Property Total_Qty_OverFlow() As Double
        Get
            Total_Qty_OverFlow = _Total_Qty_OverFlow
        End Get
        Set(ByVal Value As Double)
            _Total_Qty_OverFlow = Value
        End Set
    End Property
    Public Property Weight_OverFlow() As Double
        Get
            Weight_OverFlow = _Weight_OverFlow
        End Get
        Set(ByVal Value As Double)
            _Weight_OverFlow = Value
        End Set
    End Property
    Public Property Volume_OverFlow() As Double
        Get
            Volume_OverFlow = _Volume_OverFlow
        End Get
        Set(ByVal Value As Double)
            _Volume_OverFlow = Value
        End Set
    End Property
    Public Property RT_OverFlow() As Double
        Get
            RT_OverFlow = _RT_OverFlow
        End Get
        Set(ByVal Value As Double)
            _RT_OverFlow = Value
        End Set
    End Property
    Public Property Pallet_OverFlow() As Double
        Get
            Pallet_OverFlow = _Pallet_OverFlow
        End Get
        Set(ByVal Value As Double)
            _Pallet_OverFlow = Value
        End Set
    End Property
    Public Property OverFlow_Rental() As Double
        Get
            OverFlow_Rental = _OverFlow_Rental
        End Get
        Set(ByVal Value As Double)
            _OverFlow_Rental = Value
        End Set
    End Property
    Public Property OverFlow_Rental_Unit_Index() As String
        Get
            OverFlow_Rental_Unit_Index = _OverFlow_Rental_Unit_Index
        End Get
        Set(ByVal Value As String)
            _OverFlow_Rental_Unit_Index = Value
        End Set
    End Property
    Public Property Booking_Rental() As Double
        Get
            Booking_Rental = _Booking_Rental
        End Get
        Set(ByVal Value As Double)
            _Booking_Rental = Value
        End Set
    End Property
    Public Property Booking_Rental_Unit_Index() As String
        Get
            Booking_Rental_Unit_Index = _Booking_Rental_Unit_Index
        End Get
        Set(ByVal Value As String)
            _Booking_Rental_Unit_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored as an Int column as given; neither this class nor its queries interpret the value.
    ''' </summary>
    Public Property Rental_Type() As Integer
        Get
            Rental_Type = _Rental_Type
        End Get
        Set(ByVal Value As Integer)
            _Rental_Type = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Description = _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
    Public Property ServiceChargeGroup_Index() As String
        Get
            ServiceChargeGroup_Index = _ServiceChargeGroup_Index
        End Get
        Set(ByVal Value As String)
            _ServiceChargeGroup_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Auto-implemented property. Update reaches the backing field that Visual Basic generates for
    ''' it, _OverFlow_Rental_Unit_Charge_Index, while Insert reads the property itself.
    ''' </summary>
    Public Property OverFlow_Rental_Unit_Charge_Index As String = ""
    Public Property RentalFix_Storage_Charge() As Double
        Get
            RentalFix_Storage_Charge = _RentalFix_Storage_Charge
        End Get
        Set(ByVal Value As Double)
            _RentalFix_Storage_Charge = Value
        End Set
    End Property
    Public Property Charge_Value() As Double
        Get
            Charge_Value = _Charge_Value
        End Get
        Set(ByVal Value As Double)
            _Charge_Value = Value
        End Set
    End Property
    Public Property Charge_Storage() As Double
        Get
            Charge_Storage = _Charge_Storage
        End Get
        Set(ByVal Value As Double)
            _Charge_Storage = Value
        End Set
    End Property
    Public Property Storage_Charge() As Double
        Get
            Storage_Charge = _Storage_Charge
        End Get
        Set(ByVal Value As Double)
            _Storage_Charge = Value
        End Set
    End Property
    Public Property Overflow_Value() As Double
        Get
            Overflow_Value = _Overflow_Value
        End Get
        Set(ByVal Value As Double)
            _Overflow_Value = Value
        End Set
    End Property
    Public Property Charge_Overflow() As Double
        Get
            Charge_Overflow = _Charge_Overflow
        End Get
        Set(ByVal Value As Double)
            _Charge_Overflow = Value
        End Set
    End Property
    Public Property Overflow_Charge() As Double
        Get
            Overflow_Charge = _Overflow_Charge
        End Get
        Set(ByVal Value As Double)
            _Overflow_Charge = Value
        End Set
    End Property
    Public Property add_date() As Date
        Get
            add_date = _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property add_by() As String
        Get
            add_by = _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            add_branch = _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property Status() As Integer
        Get
            Status = _Status
        End Get
        Set(ByVal Value As Integer)
            _Status = Value
        End Set
    End Property
    Public Property isOverFlow() As Boolean
        Get
            isOverFlow = _isOverFlow
        End Get
        Set(ByVal Value As Boolean)
            _isOverFlow = Value
        End Set
    End Property
    ''' <summary>
    ''' Auto-implemented day and charge settings start at StorageDay 1, NumDay 1, FreeDay 0 and
    ''' StorageGroupDay 1, and everything else at 0. Insert writes all of them except NumDay. Update
    ''' writes only Charge_Value_BF, through its generated backing field _Charge_Value_BF.
    ''' </summary>
    Public Property StorageDay As Integer = 1
    Public Property NumDay As Integer = 1
    Public Property FreeDay As Integer = 0
    Public Property StorageGroupDay As Integer = 1
    Public Property Total_Qty_FreeDay As Double = 0
    Public Property Weight_FreeDay As Double = 0
    Public Property Volume_FreeDay As Double = 0
    Public Property Pallet_FreeDay As Double = 0
    Public Property Charge_Value_BF As Double = 0
    Public Property Charge_Value_IN_GroupCalendaDay As Double = 0
    Public Property Charge_Value_StorageDay As Double = 0
    Public Property Minimum_StorageCharge As Double = 0
    Public Property RT_In As Double = 0
    Public Property RT_Out As Double = 0
    Public Property RT_BF As Double = 0
    Public Property RT_Bal As Double = 0
    Public Property RT_Charge As Double = 0
    ''' <summary>
    ''' Returns one row per add_date and customer from svar_DailyBalance for the given customer and
    ''' day. Its four figures are taken from the scalar function dbo.DailyRT, called with the mode
    ''' 'BF', 'IN', 'OUT' or 'BAL'. RT_CHARGE is a constant 0.0 column, so the table carries a
    ''' numeric slot for a caller to fill. Because of the GROUP BY there is at most one row, and
    ''' none when the customer has no balance rows that day.
    ''' </summary>
    Public Sub getRT_DailyBalance(ByVal pCustomer_index As String, ByVal padd_date As String)
        Dim strSQL As String = " "
        Try
            ' Both values are placed in quoted literals with single quotes doubled, so padd_date
            ' must be a date string the server can parse under its own date settings.
            strSQL = " SELECT	add_date" & _
                     "		,RT_BF		=	(select dbo.DailyRT('BF',Customer_Index,add_date))" & _
                     "		,RT_IN		=	(select dbo.DailyRT('IN',Customer_Index,add_date))" & _
                     "		,RT_OUT		=	(select dbo.DailyRT('OUT',Customer_Index,add_date))" & _
                     "		,RT_BAL		=	(select dbo.DailyRT('BAL',Customer_Index,add_date))" & _
                     "		,RT_CHARGE	=	0.0" & _
                     " FROM    svar_DailyBalance   " & _
                     " WHERE	Customer_Index  = '" & Replace(pCustomer_index, "'", "''") & "'" & _
                     "         AND	add_date  = '" & Replace(padd_date, "'", "''") & "'" & _
                     " GROUP BY add_date,Customer_Index"
            ' Sequence shared by every read method: set the SQL text, open with connectDB, fill
            ' with EXEC_DataAdapter, then copy GetDataTable into _dataTable before the Finally
            ' calls disconnectDB.
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            ' The Finally still runs disconnectDB before the rethrown exception reaches the
            ' caller, so a failed query does not leave this object connected.
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Per-phase overflow figures, named like the BF, IN, OUT and BAL columns that
    ''' getDataDailyBalance fills from getOverFlowValue_Daily. Insert stores them; Update does not
    ''' write them.
    ''' </summary>
    Public Property Total_Qty_Overflow_BF As Double = 0
    Public Property Weight_Overflow_BF As Double = 0
    Public Property Volume_Overflow_BF As Double = 0
    Public Property RT_Overflow_BF As Double = 0
    Public Property Pallet_Overflow_BF As Double = 0

    Public Property Total_Qty_Overflow_IN As Double = 0
    Public Property Weight_Overflow_IN As Double = 0
    Public Property Volume_Overflow_IN As Double = 0
    Public Property RT_Overflow_IN As Double = 0
    Public Property Pallet_Overflow_IN As Double = 0

    Public Property Total_Qty_Overflow_OUT As Double = 0
    Public Property Weight_Overflow_OUT As Double = 0
    Public Property Volume_Overflow_OUT As Double = 0
    Public Property RT_Overflow_OUT As Double = 0
    Public Property Pallet_Overflow_OUT As Double = 0

    Public Property Total_Qty_Overflow_BAL As Double = 0
    Public Property Weight_Overflow_BAL As Double = 0
    Public Property Volume_Overflow_BAL As Double = 0
    Public Property RT_Overflow_BAL As Double = 0
    Public Property Pallet_Overflow_BAL As Double = 0

    ''' <summary>
    ''' Stored only by Insert; Update's SET list does not include these three columns, so an update
    ''' keeps their saved values.
    ''' </summary>
    Public Property Overflow_Value_BF As Double = 0
    Public Property Overflow_Value_IN_GroupCalendaDay As Double = 0
    Public Property Overflow_Value_StorageDay As Double = 0


#End Region
    ''' <summary>
    ''' Lists documents with a ChargeStatus that shows whether they are already linked in
    ''' tb_Invoice_DocReferrence, the table Insert_Invoice_DocReference writes. Process_Id 1 lists
    ''' orders that have rows in svar_DailyBalance. Process_Id 2 lists withdrawals whose customer
    ''' has a balance row on the withdrawal date. pstrCondition is SQL text placed right after
    ''' O.Status = 2, so it must start with AND and may use only the aliases of the chosen branch
    ''' (svdb, O, M). bdate and edate are inclusive BETWEEN bounds.
    ''' </summary>
    Public Sub getDataStorageChargeOrder_Crossdock(ByVal pstrCondition As String, ByVal bdate As Date, ByVal edate As Date, ByVal pintProcess_Id As Int32, ByVal boolNoCharge As Boolean)
        Dim strSQL As String = " "
        Try
            Select Case pintProcess_Id
                Case 1
                    ' The join to svar_DailyBalance produces one row per balance row of the order;
                    ' the GROUP BY below folds them back to one row per order.
                    strSQL = " SELECT		convert(bit,0) as chkSelect,Process_Id =1,svdb.Customer_Index,M.Customer_Id,M.Customer_Name,O.Order_Index,O.Order_No,O.Order_Date,O.Ref_No1 as Ref_No"
                    ' count(*) always yields a single number, which top 1 simply takes. A count of
                    ' 0 maps to 'NO' and any other count to 'YES'. Only links with Process_Id 1
                    ' count, so a withdrawal link carrying the same index does not mark an order
                    ' as charged.
                    strSQL &= ",case  (select top 1 count(*) from tb_Invoice_DocReferrence doc where doc.Document_Index =  O.Order_Index and Process_Id = 1 ) when 0 then 'NO' else 'YES' end as ChargeStatus"
                    ' ChargeBy is the add_by of one matching link. It is NULL when no link exists,
                    ' because isnull applies only to rows the subquery finds.
                    strSQL &= ",(select top 1 isnull(doc.add_by,'') from tb_Invoice_DocReferrence doc where doc.Document_Index =  O.Order_Index and Process_Id = 1 )  as ChargeBy "
                    strSQL &= " FROM		svar_DailyBalance svdb inner join"
                    strSQL &= "	tb_Order O ON O.Order_Index = svdb.Order_Index inner join"
                    strSQL &= "	ms_Customer M ON M.Customer_Index = svdb.Customer_Index"
                    ' Dates are written as yyyy/MM/dd with the invariant culture, so the literal
                    ' keeps the same digits, calendar and separators whatever the client's
                    ' regional settings are.
                    strSQL &= " WHERE O.Status = 2  " & pstrCondition & " AND O.Order_Date Between '" & bdate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "' AND '" & edate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"
                    strSQL &= " GROUP BY	svdb.Customer_Index,M.Customer_Id,M.Customer_Name,O.Order_Index,O.Order_No,O.Order_Date,O.Ref_No1"

                    ' With boolNoCharge the HAVING clause repeats the ChargeStatus expression and
                    ' keeps only 'NO' rows, that is, documents not yet linked. HAVING is used
                    ' because the filter has to apply after the GROUP BY.
                    If boolNoCharge = True Then
                        strSQL &= " Having (case  (select top 1 count(*) from tb_Invoice_DocReferrence doc where doc.Document_Index =  O.Order_Index and Process_Id = 1 ) when 0 then 'NO' else 'YES' end = 'NO')"
                    End If
                    strSQL &= " ORDER BY O.Order_Date,O.Order_No"

                Case 2
                    ' Here the balance table is joined on customer and date only, so it acts as an
                    ' existence test: a withdrawal appears only if its customer has at least one
                    ' balance row on Withdraw_Date. Columns are renamed to the Order_ names so
                    ' both cases return the same layout. This branch adds no ORDER BY, so row
                    ' order is left to the server. Any other pintProcess_Id leaves strSQL as its
                    ' initial single space, which is still passed on.
                    strSQL &= " SELECT     CONVERT(bit, 0) AS chkSelect,Process_Id =2, O.Customer_Index, M.Customer_Id, M.Customer_Name, O.Withdraw_Index AS Order_Index, O.Withdraw_No AS Order_No, O.Withdraw_Date AS Order_Date,O.Ref_No2 as Ref_No"
                    strSQL &= ",case  (select top 1 count(*) from tb_Invoice_DocReferrence doc where doc.Document_Index =  O.Withdraw_Index and Process_Id = 2 ) when 0 then 'NO' else 'YES' end as ChargeStatus"
                    strSQL &= ",(select top 1 isnull(doc.add_by,'') from tb_Invoice_DocReferrence doc where doc.Document_Index =  O.Withdraw_Index and Process_Id = 2 )  as ChargeBy "
                    strSQL &= " FROM         dbo.tb_Withdraw AS O INNER JOIN"
                    strSQL &= "                       dbo.ms_Customer AS M ON M.Customer_Index = O.Customer_Index INNER JOIN"
                    strSQL &= "                       dbo.svar_DailyBalance AS svdb ON O.Customer_Index = svdb.Customer_Index AND O.Withdraw_Date = svdb.add_date"
                    strSQL &= " WHERE O.Status = 2   " & pstrCondition & " AND O.Withdraw_Date Between '" & bdate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "' AND '" & edate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"
                    strSQL &= " GROUP BY O.Customer_Index, M.Customer_Id, M.Customer_Name, O.Withdraw_Index, O.Withdraw_No, O.Withdraw_Date,O.Ref_No2"
                    If boolNoCharge = True Then
                        strSQL &= " Having (case  (select top 1 count(*) from tb_Invoice_DocReferrence doc where doc.Document_Index =  O.Withdraw_Index and Process_Id = 2 ) when 0 then 'NO' else 'YES' end = 'NO')"
                    End If

            End Select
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
    ''' Totals the withdrawn quantity, weight and volume of one order item per Num_Day and
    ''' Withdraw_Date from VIEW_WithDrawAssetItemLocation, between the two inclusive date strings.
    ''' pstrWithDraw_Indexs is SQL text appended to both WHERE clauses. It must be empty or start
    ''' with AND, and it should use unqualified column names, since the subquery calls the view WIN
    ''' and the main query gives it no alias.
    ''' </summary>
    Public Sub getWithDraw_Crossdock(ByVal pOrderItem_Index As String _
                              , ByVal pstrWithDraw_Indexs As String _
                              , ByVal pMinWithDraw_Date As String _
                              , ByVal pMaxWithDraw_Date As String _
                              )
        Dim strSQL As String = " "
        Try
            ' The inner Try only rethrows; the outer Try exists so that its Finally calls
            ' disconnectDB on both success and failure.
            Try
                strSQL = "   SELECT     Charge.Num_Day,Charge.Withdraw_Date"
                strSQL &= " , SUM(Charge.Total_Qty) AS Total_Qty"
                strSQL &= " , SUM(Charge.WeightOut) AS Weight"
                strSQL &= " , SUM(Charge.VolumeOut) AS Volume"
                ' This subquery is not tied to the outer group, so every result row carries the
                ' same count: the distinct locations this order item was drawn from across the
                ' whole date range and filter.
                strSQL &= " ,(SELECT	COUNT(Location_Index)  	as Pallet_Out"
                strSQL &= "	FROM(	SELECT  WIN.Location_Index"
                strSQL &= "			FROM	VIEW_WithDrawAssetItemLocation WIN"
                strSQL &= "			WHERE   WIN.OrderItem_Index = '" & Replace(pOrderItem_Index, "'", "''") & "' AND WithDraw_Date between '" & Replace(pMinWithDraw_Date, "'", "''") & "' AND '" & Replace(pMaxWithDraw_Date, "'", "''") & "' " & pstrWithDraw_Indexs
                strSQL &= "			GROUP BY WIN.Location_Index) ddd  ) as Pallet_Out"
                strSQL &= ""
                ' Num_Day counts calendar days from Order_Date to Withdraw_Date inclusive. An
                ' order on the 1st withdrawn on the 3rd gives DATEDIFF 2 and Num_Day 3, and a
                ' same-day withdrawal gives Num_Day 1.
                strSQL &= " FROM( 	    SELECT * , (DATEDIFF(day, Order_Date,Withdraw_Date ))+1 as Num_Day          "
                strSQL &= "			FROM    VIEW_WithDrawAssetItemLocation   	    "
                strSQL &= "			WHERE   OrderItem_Index = '" & Replace(pOrderItem_Index, "'", "''") & "' AND WithDraw_Date between '" & Replace(pMinWithDraw_Date, "'", "''") & "' AND '" & Replace(pMaxWithDraw_Date, "'", "''") & "'" & pstrWithDraw_Indexs
                strSQL &= "	)Charge "
                strSQL &= "GROUP BY  Charge.Num_Day,Charge.Withdraw_Date"

                SetSQLString = strSQL
                connectDB()
                EXEC_DataAdapter()
                _dataTable = GetDataTable
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Lists each order item drawn by one withdrawal once, with the withdrawal's index and date.
    ''' The GROUP BY removes repeats when several withdraw lines carry the same order item; an
    ''' unknown index yields an empty table.
    ''' </summary>
    Public Sub getOrderItem_WithDraw(ByVal pstrWithDraw_Index As String)
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     WI.OrderItem_Index,WI.WithDraw_Index,W.WithDraw_Date "
            strSQL &= "  FROM tb_WithDrawItem WI inner join"
            strSQL &= "         tb_WithDraw W ON W.WithDraw_Index = WI.WithDraw_Index "
            strSQL &= "  WHERE  W.WithDraw_Index = '" & Replace(pstrWithDraw_Index, "'", "''") & "'"
            strSQL &= "  GROUP BY   WI.OrderItem_Index,WI.WithDraw_Index,W.WithDraw_Date"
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
    ''' Loads every billing row whose status_id is 0. Rows that Delete has marked with -1 are
    ''' therefore left out.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "
        Try
            strSQL = " SELECT     *  FROM svar_TransactionLocationBillingDaily  WHERE    status_id = 0 " 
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
    ''' Sums daily charge amounts per add_date and customer, split further by the grouping chosen
    ''' with pstrType: PRODUCTCLASS, PACKAGE, PRODUCT or PRODUCTTYPE. ToUpper makes the match
    ''' case-insensitive. The chosen column is returned as Description. Any other pstrType adds no
    ''' Description column and groups only by ratio, date and customer. strCondition is SQL text
    ''' after WHERE 1=1 and must start with AND, using the aliases svd, OI, Package, Ratio, Sku or
    ''' Product.
    ''' </summary>
    Public Sub getPackage_StorageCharge(ByVal pstrType As String, ByVal strCondition As String)
        Dim strSQL As String = " "
        Try
            Try
                strSQL = " SELECT   svd.add_date,svd.Customer_Index"
                Select Case pstrType.ToUpper
                    Case "PRODUCTCLASS"
                        strSQL &= " ,Sku.ProductClass_Index as Description"
                    Case "PACKAGE"
                        strSQL &= " ,Package.Description as Description"
                    Case "PRODUCT"
                        strSQL &= " ,Sku.Sku_Index as Description"
                    Case "PRODUCTTYPE"
                        strSQL &= " ,Product.ProductType_Index  as Description"
                End Select
                ' Sums are multiplied by Ratio.Ratio, and the GROUP BY includes the ratio, so
                ' items whose packages have different ratios end up in separate rows instead of
                ' sharing one product.
                strSQL &= "         	,SUM(svd.Sum_QtyBal_Begin) as Sum_QtyBal_Begin ,SUM(svd.Qty_Amount) as Qty_Amount,Ratio.Ratio"
                strSQL &= "         	,(SUM(svd.Sum_QtyBal_Begin) * Ratio.Ratio) as Qty_BF"
                strSQL &= "         	,(SUM(svd.Qty_Amount) * Ratio.Ratio) as Qty_Charge"
                strSQL &= "         	,(SUM(svd.Weight_Amount) * Ratio.Ratio) as Weight_Charge"
                strSQL &= "         	,(SUM(svd.Volume_Amount) * Ratio.Ratio) as Volume_Charge"
                ' RT_Charge takes the larger of the scaled volume and the scaled weight divided by
                ' 1000. With volume 1.2 and weight 2000 at ratio 1, the comparison is 1.2 against
                ' 2, so RT_Charge is 2.
                strSQL &= "         	,case when (SUM(svd.Volume_Amount) * Ratio.Ratio) > ((SUM(svd.Weight_Amount) * Ratio.Ratio)/1000) then (SUM(svd.Volume_Amount) * Ratio.Ratio) else ((SUM(svd.Weight_Amount) * Ratio.Ratio)/1000) end as RT_Charge"
                strSQL &= " FROM    svar_DailyBalance svd   inner join "
                strSQL &= "         tb_OrderItem OI		ON svd.OrderItem_Index = OI.OrderItem_Index inner join"
                strSQL &= "         ms_Package  Package ON Package.Package_Index = OI.Package_Index inner join"
                strSQL &= "         ms_SkuRatio Ratio   ON Package.Package_Index = Ratio.Package_Index inner join "
                strSQL &= "         ms_Sku      Sku     ON Sku.Sku_Index = OI.Sku_Index inner join"
                strSQL &= "         ms_Product  Product ON Product.Product_Index = Sku.Product_Index"
                strSQL &= " WHERE 1=1 " & strCondition
                strSQL &= " GROUP BY Ratio.Ratio,svd.add_date,svd.Customer_Index"
                ' Must add the same column the first Select Case chose, so that Description is a
                ' grouped column. The two blocks have to change together.
                Select Case pstrType.ToUpper
                    Case "PRODUCTCLASS"
                        strSQL &= " ,Sku.ProductClass_Index"
                    Case "PACKAGE"
                        strSQL &= " ,Package.Description"
                    Case "PRODUCT"
                        strSQL &= " ,Sku.Sku_Index"
                    Case "PRODUCTTYPE"
                        strSQL &= " ,Product.ProductType_Index"
                End Select
                strSQL &= " ORDER BY svd.add_date"
                SetSQLString = strSQL
                connectDB()
                EXEC_DataAdapter()
                _dataTable = GetDataTable
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Produces one row per add_date and customer, or per add_date, customer, Num_Day and
    ''' OrderItem_Index when pboolCheckOrderItem is True. Each row holds quantity, weight, volume
    ''' and location counts for BF, In, Out, Bal and charge, plus the amounts excused by free days
    ''' and by non-chargeable locations. The inner query BALDAILYBILL does the grouping; the outer
    ''' query nets the free amounts off the charge columns and adds 0.0 overflow placeholders.
    ''' strCondition and pstrOrderOROrderItem_Indexs are SQL text after WHERE 1=1, each starting
    ''' with AND and using the alias svdb.
    ''' </summary>
    Public Sub getDataDailyBalance(ByVal strCondition As String _
                                   , ByVal intFreeDay As Integer _
                                   , ByVal pboolPallet_Location As Boolean _
                                   , ByVal pstrOrderOROrderItem_Indexs As String _
                                   , ByVal pboolCheckOrderItem As Boolean)
        Dim strSQL As String = " "
        Try
            ' FreeDay copies intFreeDay into every row as a literal column. Num_Day and
            ' OrderItem_Index are selected here only under the same flag that makes the inner
            ' query select and group by them further down.
            strSQL = "SELECT		0 as Seq ,add_date,Customer_Index ,FreeDay=" & intFreeDay
            If pboolCheckOrderItem = True Then
                strSQL &= "     ,Num_Day,OrderItem_Index"
            End If
            strSQL &= "     ,Total_Qty_BF,Weight_BF,Volume_BF,Pallet_BF"
            strSQL &= "     ,Total_Qty_In,Weight_In,Volume_In,Pallet_In"
            strSQL &= "     ,Total_Qty_Out,Weight_Out,Volume_Out,Pallet_Out"
            strSQL &= "     ,Total_Qty_BAL,Weight_BAL,Volume_BAL,Pallet_BAL"
            strSQL &= "     ,Total_Qty_FreeLocation,Weight_FreeLocation,Volume_FreeLocation,Pallet_FreeLocation"
            ' Each free total adds the free-location part and the free-day part. For example, 30
            ' units in non-chargeable locations plus 20 units within free days give
            ' Total_Qty_FreeDay 50.
            strSQL &= "     ,(Total_Qty_FreeLocation + Total_Qty_FreeDay) as Total_Qty_FreeDay,(Weight_FreeLocation+Weight_FreeDay) as Weight_FreeDay,(Volume_FreeLocation+Volume_FreeDay) as Volume_FreeDay,(Pallet_FreeLocation+Pallet_FreeDay) as Pallet_FreeDay"
            ' Each charge column is the chargeable amount minus that free total, floored at zero.
            ' A chargeable 100 with 50 free gives 50, while a chargeable 40 with 50 free gives 0
            ' rather than -10; pallets follow the same rule.
            strSQL &= "     ,case when (Total_Qty_Charge-(Total_Qty_FreeLocation + Total_Qty_FreeDay)) > 0  then (Total_Qty_Charge-(Total_Qty_FreeLocation + Total_Qty_FreeDay)) else 0 end as Total_Qty_Charge"
            strSQL &= "     ,case when (Weight_Charge-(Weight_FreeLocation + Weight_FreeDay)) > 0  then (Weight_Charge-(Weight_FreeLocation + Weight_FreeDay)) else 0 end as Weight_Charge"
            strSQL &= "     ,case when (Volume_Charge-(Volume_FreeLocation + Volume_FreeDay)) > 0  then (Volume_Charge-(Volume_FreeLocation + Volume_FreeDay)) else 0 end as Volume_Charge"
            strSQL &= "     ,case when (Pallet_Charge-(Pallet_FreeLocation + Pallet_FreeDay)) > 0  then (Pallet_Charge-(Pallet_FreeLocation + Pallet_FreeDay)) else 0 end as Pallet_Charge"
            '-----------------OverFlowAll-----------
            strSQL &= " ,0.0 as Total_Qty_Overflow"
            ' These 0.0 columns give every row slots that the pboolPallet_Location loop can write
            ' into. When that flag is False they stay 0.0 in the returned table.
            strSQL &= " ,0.0 as Weight_Overflow"
            strSQL &= " ,0.0 as Volume_Overflow"
            strSQL &= " ,0.0 as RT_Overflow"
            strSQL &= " ,0.0 as Pallet_Overflow"
            '-----------------OverFlow BF-----------
            strSQL &= " ,0.0 as Total_Qty_Overflow_BF"
            strSQL &= " ,0.0 as Weight_Overflow_BF"
            strSQL &= " ,0.0 as Volume_Overflow_BF"
            strSQL &= " ,0.0 as RT_Overflow_BF"
            strSQL &= " ,0.0 as Pallet_Overflow_BF"
            '-----------------OverFlow IN-----------
            strSQL &= " ,0.0 as Total_Qty_Overflow_IN"
            strSQL &= " ,0.0 as Weight_Overflow_IN"
            strSQL &= " ,0.0 as Volume_Overflow_IN"
            strSQL &= " ,0.0 as RT_Overflow_IN"
            strSQL &= " ,0.0 as Pallet_Overflow_IN"
            '-----------------OverFlow OUT-----------
            strSQL &= " ,0.0 as Total_Qty_Overflow_OUT"
            strSQL &= " ,0.0 as Weight_Overflow_OUT"
            strSQL &= " ,0.0 as Volume_Overflow_OUT"
            strSQL &= " ,0.0 as RT_Overflow_OUT"
            strSQL &= " ,0.0 as Pallet_Overflow_OUT"
            '-----------------OverFlow BAL-----------
            strSQL &= " ,0.0 as Total_Qty_Overflow_BAL"
            strSQL &= " ,0.0 as Weight_Overflow_BAL"
            strSQL &= " ,0.0 as Volume_Overflow_BAL"
            strSQL &= " ,0.0 as RT_Overflow_BAL"
            strSQL &= " ,0.0 as Pallet_Overflow_BAL"
            strSQL &= " FROM (" 'BALDAILYBILL
            strSQL &= " SELECT		0 as Seq ,svdb.add_date,svdb.Customer_Index"
            strSQL &= " ,SUM(Sum_QtyBal_Begin) as Total_Qty_BF"
            strSQL &= " ,SUM(Sum_WeightBal_Begin) as Weight_BF"
            strSQL &= " ,SUM(Sum_VolumeBal_Begin) as Volume_BF"
            ' Each Pallet_ figure counts distinct locations in svar_DailyBalanceBy_Location for
            ' the same add_date and customer; grouping by Location_Index makes a location with
            ' several rows count once. The filters differ: Pallet_BF needs no receipt that day
            ' (Sum_QtyIn = 0) and a positive Qty_Amount, Pallet_In any non-zero receipt,
            ' Pallet_Out a positive issue, Pallet_Bal a positive balance and Pallet_Charge a
            ' positive Qty_Amount.
            strSQL &= " ,(	SELECT COUNT(Location_Index)  "
            strSQL &= "     FROM (SELECT Location_Index"
            strSQL &= "             FROM svar_DailyBalanceBy_Location "
            strSQL &= " 		    WHERE add_date = svdb.add_date"
            strSQL &= " 			    and Customer_Index = svdb.Customer_Index"
            strSQL &= " 			    and Sum_QtyIn = 0 and Qty_Amount > 0 "
            strSQL &= " 		    GROUP BY Location_Index)cntl) as Pallet_BF"
            '''''''''''INBALANCE
            strSQL &= " ,SUM(Sum_QtyIn) as Total_Qty_In"
            strSQL &= " ,SUM(Sum_WeightIn) as Weight_In"
            strSQL &= " ,SUM(Sum_VolumeIn) as Volume_In"
            ' The location counts match only date and customer, so when pboolCheckOrderItem splits
            ' a day into Num_Day and order item rows, each of those rows repeats the same counts.
            strSQL &= " ,(	SELECT COUNT(Location_Index)  "
            strSQL &= "     FROM (SELECT Location_Index"
            strSQL &= "             FROM svar_DailyBalanceBy_Location svdd "
            strSQL &= " 		    WHERE add_date = svdb.add_date"
            strSQL &= " 			    and Customer_Index = svdb.Customer_Index"
            strSQL &= " 			     and Sum_QtyIn <> 0"
            strSQL &= " 		    GROUP BY Location_Index)cntl) as Pallet_In"
            strSQL &= " ,SUM(Sum_QtyOut) as Total_Qty_Out"
            strSQL &= " ,SUM(Sum_WeightOut) as Weight_Out"
            strSQL &= " ,SUM(Sum_VolumeOut) as Volume_Out"
            strSQL &= " ,(	SELECT COUNT(Location_Index)  "
            strSQL &= "     FROM (SELECT Location_Index"
            strSQL &= "             FROM svar_DailyBalanceBy_Location "
            strSQL &= " 		    WHERE add_date = svdb.add_date"
            strSQL &= " 			    and Customer_Index = svdb.Customer_Index"
            strSQL &= " 			    and Sum_QtyOut > 0  "
            strSQL &= " 		    GROUP BY Location_Index)cntl) as Pallet_Out"
            strSQL &= " ,SUM(Sum_QtyBal) as Total_Qty_Bal"
            strSQL &= " ,SUM(Sum_WeightBal) as Weight_Bal"
            strSQL &= " ,SUM(Sum_VolumeBal) as Volume_Bal"
            strSQL &= " ,(	SELECT COUNT(Location_Index)  "
            strSQL &= "     FROM (SELECT Location_Index"
            strSQL &= "             FROM svar_DailyBalanceBy_Location "
            strSQL &= " 		    WHERE add_date = svdb.add_date"
            strSQL &= " 			    and Customer_Index = svdb.Customer_Index"
            strSQL &= " 			    and Sum_QtyBal > 0 "
            strSQL &= " 		    GROUP BY Location_Index)cntl) as Pallet_Bal"
            strSQL &= " ,SUM(Qty_Amount) as Total_Qty_Charge"
            strSQL &= " ,SUM(Weight_Amount) as Weight_Charge"
            strSQL &= " ,SUM(Volume_Amount) as Volume_Charge"
            strSQL &= " ,(	SELECT COUNT(Location_Index)  "
            strSQL &= "     FROM (SELECT Location_Index"
            strSQL &= "             FROM svar_DailyBalanceBy_Location "
            strSQL &= " 		    WHERE add_date = svdb.add_date"
            strSQL &= " 			    and Customer_Index = svdb.Customer_Index"
            strSQL &= " 			    and Qty_Amount > 0 "
            strSQL &= " 		    GROUP BY Location_Index)cntl) as Pallet_Charge"
            ' When intFreeDay is positive, the free-day amounts sum Qty_Amount, Weight_Amount and
            ' Volume_Amount of balance rows for the same day and customer whose Num_Day is at most
            ' intFreeDay. With intFreeDay 3, Num_Day 1 to 3 are free and Num_Day 4 onward is
            ' charged. For zero or negative values all four columns are constant 0.0.
            If intFreeDay > 0 Then
                If pboolCheckOrderItem = True Then
                    ' With pboolCheckOrderItem the sum is also tied to the row's own
                    ' OrderItem_Index, so each order item row nets off only its own free amount.
                    strSQL &= " ,(select isnull(SUM(svdin.Qty_Amount),0) from svar_DailyBalance    svdin where svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index and svdin.Num_Day <= " & intFreeDay & " AND svdin.OrderItem_Index = svdb.OrderItem_Index ) as Total_Qty_FreeDay"
                    strSQL &= " ,(select isnull(SUM(svdin.Weight_Amount),0) from svar_DailyBalance    svdin where svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index and svdin.Num_Day <= " & intFreeDay & " AND svdin.OrderItem_Index = svdb.OrderItem_Index ) as Weight_FreeDay"
                    strSQL &= " ,(select isnull(SUM(svdin.Volume_Amount),0) from svar_DailyBalance    svdin where svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index and svdin.Num_Day <= " & intFreeDay & " AND svdin.OrderItem_Index = svdb.OrderItem_Index ) as Volume_FreeDay"
                Else
                    ' Otherwise the caller's filter is reused inside the subquery by renaming the
                    ' alias svdb to svdin. A fragment such as AND svdb.Order_Index = ... then
                    ' restricts the inner table the same way it restricts the outer one. Replace
                    ' works on plain text, so every occurrence of svdb in the fragment is renamed,
                    ' including any inside a literal.
                    strSQL &= " ,(select isnull(SUM(svdin.Qty_Amount),0) from svar_DailyBalance    svdin where svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index and svdin.Num_Day <= " & intFreeDay & pstrOrderOROrderItem_Indexs.Replace("svdb", "svdin") & ") as Total_Qty_FreeDay"
                    strSQL &= " ,(select isnull(SUM(svdin.Weight_Amount),0) from svar_DailyBalance    svdin where svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index and svdin.Num_Day <= " & intFreeDay & pstrOrderOROrderItem_Indexs.Replace("svdb", "svdin") & ") as Weight_FreeDay"
                    strSQL &= " ,(select isnull(SUM(svdin.Volume_Amount),0) from svar_DailyBalance    svdin where svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index and svdin.Num_Day <= " & intFreeDay & pstrOrderOROrderItem_Indexs.Replace("svdb", "svdin") & ") as Volume_FreeDay"
                End If
                ' Counts distinct locations with a positive Qty_Amount on Num_Day at most
                ' intFreeDay for the same day and customer. Unlike the sums above, it is not
                ' narrowed by order item or by the caller's filter.
                strSQL &= " ,(	SELECT COUNT(Location_Index)  "
                strSQL &= "     FROM (SELECT Location_Index"
                strSQL &= "             FROM svar_DailyBalanceBy_Location "
                strSQL &= " 		    WHERE add_date = svdb.add_date"
                strSQL &= " 			    and Customer_Index = svdb.Customer_Index"
                strSQL &= " 			    and Qty_Amount > 0 and Num_Day <= " & intFreeDay & " "
                strSQL &= " 		    GROUP BY Location_Index)cntl) as Pallet_FreeDay"
            Else
                strSQL &= " ,0.0 as Total_Qty_FreeDay"
                strSQL &= " ,0.0 as Weight_FreeDay"
                strSQL &= " ,0.0 as Volume_FreeDay"
                strSQL &= " ,0.0 as Pallet_FreeDay"
            End If
            '''''FreeLocation          
            strSQL &= " ,(select isnull(SUM(svdin.Qty_Amount),0)    from svar_DailyBalanceBy_Location       svdin   inner join ms_Location ML ON ML.Location_Index = svdin.Location_Index		where ML.isNotStorageCharge  in (1) and svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index   and svdin.Qty_Amount > 0 ) as Total_Qty_FreeLocation"
            strSQL &= " ,(select isnull(SUM(svdin.Weight_Amount),0) from svar_DailyBalanceBy_Location       svdin   inner join ms_Location ML ON ML.Location_Index = svdin.Location_Index       where ML.isNotStorageCharge  in (1) and svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index   and svdin.Qty_Amount > 0 ) as Weight_FreeLocation"
            strSQL &= " ,(select isnull(SUM(svdin.Volume_Amount),0) from svar_DailyBalanceBy_Location       svdin   inner join ms_Location ML ON ML.Location_Index = svdin.Location_Index       where ML.isNotStorageCharge  in (1) and svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index   and svdin.Qty_Amount > 0 ) as Volume_FreeLocation"
            strSQL &= " ,(	SELECT COUNT(Location_Index)"
            strSQL &= "     FROM  (SELECT svdin.Location_Index "
            strSQL &= "             FROM svar_DailyBalanceBy_Location svdin inner join "
            strSQL &= " 			      ms_Location ML ON ML.Location_Index = svdin.Location_Index    "
            strSQL &= " 		    WHERE ML.isNotStorageCharge  in (1) and svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index and svdin.Qty_Amount > 0 "
            strSQL &= " 	        GROUP BY svdin.Location_Index)cntl) as Pallet_FreeLocation"

            If pboolCheckOrderItem = True Then
                strSQL &= "     ,svdb.Num_Day,svdb.OrderItem_Index"
            End If
            ' The inner joins keep only balance rows whose order item, package, SKU, product,
            ' order and document type all exist. Rows whose order has the document type in the NOT
            ' IN list below are excluded.
            strSQL &= " FROM    svar_DailyBalance svdb "
            strSQL &= "        inner join tb_OrderItem OI		ON svdb.OrderItem_Index = OI.OrderItem_Index inner join"
            strSQL &= "                   ms_Package    ON ms_Package.Package_Index = OI.Package_Index  inner join"
            strSQL &= "                   ms_Sku        ON ms_Sku.Sku_Index = svdb.Sku_Index   inner join"
            strSQL &= "                   ms_Product    ON ms_Product.Product_Index = ms_Sku.Product_Index inner join "
            strSQL &= "                   tb_Order O    ON O.Order_Index = OI.Order_Index inner join "
            strSQL &= "                   ms_DocumentType  ON O.DocumentType_Index = ms_DocumentType.DocumentType_Index  "
            ' The caller's filters narrow only the svdb rows being grouped. The location
            ' subqueries above still match on date and customer alone.
            strSQL &= " WHERE 1=1 " & strCondition & pstrOrderOROrderItem_Indexs
            strSQL &= " AND ms_DocumentType.DocumentType_Index not in ('0010000000005')"
            strSQL &= " GROUP BY	svdb.add_date,svdb.Customer_Index"
            If pboolCheckOrderItem = True Then
                strSQL &= "      ,svdb.Num_Day,svdb.OrderItem_Index"
            End If
            strSQL &= " ) BALDAILYBILL"
            strSQL &= " ORDER BY	add_date"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            ' Runs only when pboolPallet_Location is True. Each row costs one more overflow query
            ' against the database, so the time grows with the number of day rows returned.
            If pboolPallet_Location = True Then
                Dim dr1 As DataRow
                Dim drbil As DataRow
                Dim dou_Discount_Amount As Double
                For Each drbil In _dataTable.Rows
                    ' Rows(0) always exists: the overflow query's outer SELECT aggregates without
                    ' GROUP BY over a derived table that has at least one row, so it returns
                    ' exactly one row.
                    dr1 = Me.getOverFlowValue_Daily(drbil).Rows(0)
                    dou_Discount_Amount = 0
                    ' The overall overflow is the overflow total less this row's free-location
                    ' amount, floored at zero. An overflow of 80 less 30 free leaves 50, while 20
                    ' less 30 becomes 0. Weight, volume and pallets follow below in the same way.
                    dou_Discount_Amount = dr1("Total_Qty_Overflow") - drbil("Total_Qty_FreeLocation")
                    If dou_Discount_Amount > 0 Then
                        drbil("Total_Qty_Overflow") = dou_Discount_Amount
                    Else
                        drbil("Total_Qty_Overflow") = 0
                    End If
                    dou_Discount_Amount = dr1("Weight_Overflow") - drbil("Weight_FreeLocation")
                    If dou_Discount_Amount > 0 Then
                        drbil("Weight_Overflow") = dou_Discount_Amount
                    Else
                        drbil("Weight_Overflow") = 0
                    End If
                    dou_Discount_Amount = dr1("Volume_Overflow") - drbil("Volume_FreeLocation")
                    If dou_Discount_Amount > 0 Then
                        drbil("Volume_Overflow") = dou_Discount_Amount
                    Else
                        drbil("Volume_Overflow") = 0
                    End If
                    dou_Discount_Amount = dr1("Pallet_Overflow") - drbil("Pallet_FreeLocation")
                    If dou_Discount_Amount > 0 Then
                        drbil("Pallet_Overflow") = dou_Discount_Amount
                    Else
                        drbil("Pallet_Overflow") = 0
                    End If
                    ' RT_Overflow is the larger of volume and weight divided by 1000, each rounded
                    ' to four decimals by FormatNumber and converted back before comparing. Volume
                    ' 1.23456 and weight 1500 compare 1.2346 with 1.5, so RT_Overflow is 1.5. On a
                    ' tie the volume figure is taken.
                    If CDbl(FormatNumber(drbil("Volume_Overflow"), 4)) >= CDbl(FormatNumber(drbil("Weight_Overflow") / 1000, 4)) Then
                        dou_Discount_Amount = FormatNumber(drbil("Volume_Overflow"), 4)
                    Else
                        dou_Discount_Amount = FormatNumber(drbil("Weight_Overflow") / 1000, 4)
                    End If
                    If dou_Discount_Amount > 0 Then
                        drbil("RT_Overflow") = dou_Discount_Amount
                    Else
                        drbil("RT_Overflow") = 0
                    End If
                    '''''''BF########################################################
                    dou_Discount_Amount = dr1("Total_Qty_Overflow_BF")
                    ' The per-phase figures are copied from the overflow query without subtracting
                    ' free-location amounts, and only when positive. Otherwise the 0.0 placeholder
                    ' from the SELECT remains in the row.
                    If dou_Discount_Amount > 0 Then
                        drbil("Total_Qty_Overflow_BF") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Weight_Overflow_BF")
                    If dou_Discount_Amount > 0 Then
                        drbil("Weight_Overflow_BF") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Volume_Overflow_BF")
                    If dou_Discount_Amount > 0 Then
                        drbil("Volume_Overflow_BF") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Pallet_Overflow_BF")
                    If dou_Discount_Amount > 0 Then
                        drbil("Pallet_Overflow_BF") = dou_Discount_Amount
                    End If
                    ' The phase's RT uses the same four-decimal comparison of volume against
                    ' weight divided by 1000 as RT_Overflow above.
                    If CDbl(FormatNumber(drbil("Volume_Overflow_BF"), 4)) >= CDbl(FormatNumber(drbil("Weight_Overflow_BF") / 1000, 4)) Then
                        dou_Discount_Amount = FormatNumber(drbil("Volume_Overflow_BF"), 4)
                    Else
                        dou_Discount_Amount = FormatNumber(drbil("Weight_Overflow_BF") / 1000, 4)
                    End If
                    If dou_Discount_Amount > 0 Then
                        drbil("RT_Overflow_BF") = dou_Discount_Amount
                    Else
                        drbil("RT_Overflow_BF") = 0
                    End If
                    '''''''IN########################################################
                    dou_Discount_Amount = dr1("Total_Qty_Overflow_IN")
                    ' The IN, OUT and BAL blocks repeat the BF steps exactly: copy each positive
                    ' dr1 value, then derive that phase's RT from its volume and weight.
                    If dou_Discount_Amount > 0 Then
                        drbil("Total_Qty_Overflow_IN") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Weight_Overflow_IN")
                    If dou_Discount_Amount > 0 Then
                        drbil("Weight_Overflow_IN") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Volume_Overflow_IN")
                    If dou_Discount_Amount > 0 Then
                        drbil("Volume_Overflow_IN") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Pallet_Overflow_IN")
                    If dou_Discount_Amount > 0 Then
                        drbil("Pallet_Overflow_IN") = dou_Discount_Amount
                    End If
                    If CDbl(FormatNumber(drbil("Volume_Overflow_IN"), 4)) >= CDbl(FormatNumber(drbil("Weight_Overflow_IN") / 1000, 4)) Then
                        dou_Discount_Amount = FormatNumber(drbil("Volume_Overflow_IN"), 4)
                    Else
                        dou_Discount_Amount = FormatNumber(drbil("Weight_Overflow_IN") / 1000, 4)
                    End If
                    If dou_Discount_Amount > 0 Then
                        drbil("RT_Overflow_IN") = dou_Discount_Amount
                    Else
                        drbil("RT_Overflow_IN") = 0
                    End If

                    '''''''OUT########################################################
                    dou_Discount_Amount = dr1("Total_Qty_Overflow_OUT")
                    If dou_Discount_Amount > 0 Then
                        drbil("Total_Qty_Overflow_OUT") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Weight_Overflow_OUT")
                    If dou_Discount_Amount > 0 Then
                        drbil("Weight_Overflow_OUT") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Volume_Overflow_OUT")
                    If dou_Discount_Amount > 0 Then
                        drbil("Volume_Overflow_OUT") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Pallet_Overflow_OUT")
                    If dou_Discount_Amount > 0 Then
                        drbil("Pallet_Overflow_OUT") = dou_Discount_Amount
                    End If
                    If CDbl(FormatNumber(drbil("Volume_Overflow_OUT"), 4)) >= CDbl(FormatNumber(drbil("Weight_Overflow_OUT") / 1000, 4)) Then
                        dou_Discount_Amount = FormatNumber(drbil("Volume_Overflow_OUT"), 4)
                    Else
                        dou_Discount_Amount = FormatNumber(drbil("Weight_Overflow_OUT") / 1000, 4)
                    End If
                    If dou_Discount_Amount > 0 Then
                        drbil("RT_Overflow_OUT") = dou_Discount_Amount
                    Else
                        drbil("RT_Overflow_OUT") = 0
                    End If

                    '''''''BAL########################################################
                    dou_Discount_Amount = dr1("Total_Qty_Overflow_BAL")
                    If dou_Discount_Amount > 0 Then
                        drbil("Total_Qty_Overflow_BAL") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Weight_Overflow_BAL")
                    If dou_Discount_Amount > 0 Then
                        drbil("Weight_Overflow_BAL") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Volume_Overflow_BAL")
                    If dou_Discount_Amount > 0 Then
                        drbil("Volume_Overflow_BAL") = dou_Discount_Amount
                    End If
                    dou_Discount_Amount = dr1("Pallet_Overflow_BAL")
                    If dou_Discount_Amount > 0 Then
                        drbil("Pallet_Overflow_BAL") = dou_Discount_Amount
                    End If
                    If CDbl(FormatNumber(drbil("Volume_Overflow_BAL"), 4)) >= CDbl(FormatNumber(drbil("Weight_Overflow_BAL") / 1000, 4)) Then
                        dou_Discount_Amount = FormatNumber(drbil("Volume_Overflow_BAL"), 4)
                    Else
                        dou_Discount_Amount = FormatNumber(drbil("Weight_Overflow_BAL") / 1000, 4)
                    End If
                    If dou_Discount_Amount > 0 Then
                        drbil("RT_Overflow_BAL") = dou_Discount_Amount
                    Else
                        drbil("RT_Overflow_BAL") = 0
                    End If
                Next
            End If
            ' Marks every row Unchanged, including rows edited by the loop, so the table reads as
            ' freshly loaded and GetChanges on it reports no edits.
            _dataTable.AcceptChanges()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Returns one row of overflow figures for the customer and day taken from drRow. For each
    ''' measure, it is the total over all location rows of that day minus the total over locations
    ''' that have an ms_LocationServiceCharge entry for the same customer. ALLOVER is a UNION of two
    ''' one-row aggregates, one filling the All columns and one the NO columns, so summing each
    ''' column and subtracting gives All minus NO. It has no Finally; closing the connection is left
    ''' to the caller, as getDataDailyBalance does.
    ''' </summary>
    Public Function getOverFlowValue_Daily(ByVal drRow As DataRow) As DataTable
        Dim strSQL As String
        Try
            strSQL = ""
            ' Date and customer are set once into T-SQL variables that all the subqueries share.
            ' @Customer_Index is varchar(13), so the customer index must fit in 13 characters to
            ' match.
            strSQL &= " declare @add_date as smalldatetime"
            strSQL &= " declare @Customer_Index as varchar(13)"
            ' drRow must carry add_date and Customer_index columns, as the rows of
            ' getDataDailyBalance do. The date is written as yyyy/MM/dd with the invariant
            ' culture.
            strSQL &= " set @add_date = '" & CDate(drRow("add_date")).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            strSQL &= " set @Customer_Index =  '" & Replace(drRow("Customer_index").ToString, "'", "''") & "' "
            strSQL &= " SELECT sum(Total_Qty_OverflowAll)-sum(Total_Qty_OverflowNO) as Total_Qty_Overflow"
            strSQL &= "		,sum(Weight_OverflowAll)-sum(Weight_OverflowNO) as Weight_Overflow"
            strSQL &= "		,sum(Volume_OverflowAll)-sum(Volume_OverflowNO) as Volume_Overflow"
            strSQL &= "		,sum(Pallet_OverflowAll)-sum(Pallet_OverflowNO) as Pallet_Overflow"
            strSQL &= "		,sum(Total_Qty_OverflowAll_BF)-sum(Total_Qty_OverflowNO_BF) as Total_Qty_Overflow_BF"
            strSQL &= "		,sum(Weight_OverflowAll_BF)-sum(Weight_OverflowNO_BF) as Weight_Overflow_BF"
            strSQL &= "		,sum(Volume_OverflowAll_BF)-sum(Volume_OverflowNO_BF) as Volume_Overflow_BF"
            strSQL &= "		,sum(Pallet_OverflowAll_BF)-sum(Pallet_OverflowNO_BF) as Pallet_Overflow_BF"
            strSQL &= "		,sum(Total_Qty_OverflowAll_IN)-sum(Total_Qty_OverflowNO_IN) as Total_Qty_Overflow_IN"
            strSQL &= "		,sum(Weight_OverflowAll_IN)-sum(Weight_OverflowNO_IN) as Weight_Overflow_IN"
            strSQL &= "		,sum(Volume_OverflowAll_IN)-sum(Volume_OverflowNO_IN) as Volume_Overflow_IN"
            strSQL &= "		,sum(Pallet_OverflowAll_IN)-sum(Pallet_OverflowNO_IN) as Pallet_Overflow_IN"
            strSQL &= "		,sum(Total_Qty_OverflowAll_OUT)-sum(Total_Qty_OverflowNO_OUT) as Total_Qty_Overflow_OUT"
            strSQL &= "		,sum(Weight_OverflowAll_OUT)-sum(Weight_OverflowNO_OUT) as Weight_Overflow_OUT"
            strSQL &= "		,sum(Volume_OverflowAll_OUT)-sum(Volume_OverflowNO_OUT) as Volume_Overflow_OUT"
            strSQL &= "		,sum(Pallet_OverflowAll_OUT)-sum(Pallet_OverflowNO_OUT) as Pallet_Overflow_OUT"
            strSQL &= "		,sum(Total_Qty_OverflowAll_BAL)-sum(Total_Qty_OverflowNO_BAL) as Total_Qty_Overflow_BAL"
            strSQL &= "		,sum(Weight_OverflowAll_BAL)-sum(Weight_OverflowNO_BAL) as Weight_Overflow_BAL"
            strSQL &= "		,sum(Volume_OverflowAll_BAL)-sum(Volume_OverflowNO_BAL) as Volume_Overflow_BAL"
            strSQL &= "		,sum(Pallet_OverflowAll_BAL)-sum(Pallet_OverflowNO_BAL) as Pallet_Overflow_BAL"
            strSQL &= " FROM"
            strSQL &= " ("
            strSQL &= "	SELECT     ISNULL(SUM(Qty_Amount), 0) AS Total_Qty_OverflowAll"
            strSQL &= "	, ISNULL(SUM(Weight_Amount), 0) AS Weight_OverflowAll"
            strSQL &= "	, ISNULL(SUM(Volume_Amount), 0) AS Volume_OverflowAll"
            ' Location counts are distinct counts within each branch, so the Pallet results come
            ' out as the number of qualifying locations that have no service charge entry for the
            ' customer.
            strSQL &= "	,(SELECT COUNT(Location_Index) AS CountL"
            strSQL &= "			FROM("
            strSQL &= "				SELECT     svard.Location_Index"
            strSQL &= "				FROM          dbo.svar_DailyBalanceBy_Location AS svard"
            strSQL &= "				WHERE      svard.add_date = @add_date AND svard.Customer_Index = @Customer_Index AND svard.Qty_Amount > 0 "
            strSQL &= "				GROUP BY	svard.Location_Index"
            strSQL &= "				) as cnt) as Pallet_OverflowAll"
            strSQL &= "	,0 as Total_Qty_OverflowNO,0 as Weight_OverflowNO,0 as Volume_OverflowNO,0 as Pallet_OverflowNO"
            strSQL &= "	, ISNULL(SUM(Sum_QtyBal_Begin), 0) AS Total_Qty_OverflowAll_BF"
            strSQL &= "	, ISNULL(SUM(Sum_WeightBal_Begin), 0) AS Weight_OverflowAll_BF"
            strSQL &= "	, ISNULL(SUM(Sum_VolumeBal_Begin), 0) AS Volume_OverflowAll_BF"
            strSQL &= "	,(SELECT COUNT(Location_Index) AS CountL"
            strSQL &= "			FROM("
            strSQL &= "				SELECT     svard.Location_Index"
            strSQL &= "				FROM          dbo.svar_DailyBalanceBy_Location AS svard"
            strSQL &= "				WHERE      svard.add_date = @add_date AND svard.Customer_Index = @Customer_Index AND svard.Sum_QtyBal_Begin > 0 "
            strSQL &= "				GROUP BY	svard.Location_Index"
            strSQL &= "				) as cnt) as Pallet_OverflowAll_BF"
            strSQL &= "	,0 as Total_Qty_OverflowNO_BF,0 as Weight_OverflowNO_BF,0 as Volume_OverflowNO_BF,0 as Pallet_OverflowNO_BF"
            strSQL &= "	, ISNULL(SUM(Sum_QtyIn), 0) AS Total_Qty_OverflowAll_IN"
            strSQL &= "	, ISNULL(SUM(Sum_WeightIn), 0) AS Weight_OverflowAll_IN"
            strSQL &= "	, ISNULL(SUM(Sum_VolumeIn), 0) AS Volume_OverflowAll_IN"
            strSQL &= "	,(SELECT COUNT(Location_Index) AS CountL"
            strSQL &= "			FROM("
            strSQL &= "				SELECT     svard.Location_Index"
            strSQL &= "				FROM          dbo.svar_DailyBalanceBy_Location AS svard"
            strSQL &= "				WHERE      svard.add_date = @add_date AND svard.Customer_Index = @Customer_Index AND svard.Sum_QtyIn > 0 "
            strSQL &= "				GROUP BY	svard.Location_Index"
            strSQL &= "				) as cnt) as Pallet_OverflowAll_IN"
            strSQL &= "	,0 as Total_Qty_OverflowNO_IN,0 as Weight_OverflowNO_IN,0 as Volume_OverflowNO_IN,0 as Pallet_OverflowNO_IN"
            strSQL &= "	, ISNULL(SUM(Sum_QtyOut), 0) AS Total_Qty_OverflowAll_OUT"
            strSQL &= "	, ISNULL(SUM(Sum_WeightOut), 0) AS Weight_OverflowAll_OUT"
            strSQL &= "	, ISNULL(SUM(Sum_VolumeOut), 0) AS Volume_OverflowAll_OUT"
            strSQL &= "	,(SELECT COUNT(Location_Index) AS CountL"
            strSQL &= "			FROM("
            strSQL &= "				SELECT     svard.Location_Index"
            strSQL &= "				FROM          dbo.svar_DailyBalanceBy_Location AS svard"
            strSQL &= "				WHERE      svard.add_date = @add_date AND svard.Customer_Index = @Customer_Index AND svard.Sum_QtyOut > 0 "
            strSQL &= "				GROUP BY	svard.Location_Index"
            strSQL &= "				) as cnt) as Pallet_OverflowAll_OUT"
            strSQL &= "	,0 as Total_Qty_OverflowNO_OUT,0 as Weight_OverflowNO_OUT,0 as Volume_OverflowNO_OUT,0 as Pallet_OverflowNO_OUT"
            strSQL &= "	, ISNULL(SUM(Sum_QtyBal), 0) AS Total_Qty_OverflowAll_BAL"
            strSQL &= "	, ISNULL(SUM(Sum_WeightBal), 0) AS Weight_OverflowAll_BAL"
            strSQL &= "	, ISNULL(SUM(Sum_VolumeBal), 0) AS Volume_OverflowAll_BAL"
            strSQL &= "	,(SELECT COUNT(Location_Index) AS CountL"
            strSQL &= "			FROM("
            strSQL &= "				SELECT     svard.Location_Index"
            strSQL &= "				FROM          dbo.svar_DailyBalanceBy_Location AS svard"
            strSQL &= "				WHERE      svard.add_date = @add_date AND svard.Customer_Index = @Customer_Index AND svard.Sum_QtyBal > 0 "
            strSQL &= "				GROUP BY	svard.Location_Index"
            strSQL &= "				) as cnt) as Pallet_OverflowALL_BAL"
            strSQL &= "	,0 as Total_Qty_OverflowNO_BAL,0 as Weight_OverflowNO_BAL,0 as Volume_OverflowNO_BAL,0 as Pallet_OverflowNO_BAL"
            strSQL &= "	FROM       dbo.svar_DailyBalanceBy_Location AS svard"
            ' The sums take only rows with a non-negative Qty_Amount, while each location count
            ' applies its own stricter test on the measure of its phase.
            strSQL &= "	WHERE     (svard.add_date = @add_date) AND (svard.Customer_Index = @Customer_Index) AND (svard.Qty_Amount >= 0)"
            strSQL &= "	UNION"
            ' Mirrors the first branch with the All columns zeroed. It sums only location rows
            ' joined to ms_LocationServiceCharge on both location and customer, and those totals
            ' are subtracted in the outer SELECT.
            strSQL &= "	SELECT   0 as Total_Qty_OverflowAll,0 as Weight_OverflowAll,0 as Volume_OverflowAll,0 as Pallet_OverflowAll"
            strSQL &= "	,	ISNULL(SUM(svard.Qty_Amount), 0) AS Total_Qty_OverflowNO"
            strSQL &= "	, ISNULL(SUM(svard.Weight_Amount), 0) AS Weight_OverflowNO"
            strSQL &= "	, ISNULL(SUM(svard.Volume_Amount), 0) AS Volume_OverflowNO"
            strSQL &= "	,(SELECT COUNT(Location_Index) AS CountL"
            strSQL &= "			FROM("
            strSQL &= "				SELECT     svard.Location_Index"
            strSQL &= "				FROM         dbo.svar_DailyBalanceBy_Location AS svard INNER JOIN"
            strSQL &= "							  dbo.ms_LocationServiceCharge AS MLN ON svard.Location_Index = MLN.Location_Index "
            strSQL &= "								AND svard.Customer_Index = MLN.Customer_Index"
            strSQL &= "				WHERE      svard.add_date = @add_date AND svard.Customer_Index = @Customer_Index AND svard.Qty_Amount > 0 "
            strSQL &= "				GROUP BY	svard.Location_Index"
            strSQL &= "				) as cnt) as Pallet_OverflowNO"
            strSQL &= "	,0 as Total_Qty_OverflowAll_BF,0 as Weight_OverflowAll_BF,0 as Volume_OverflowAll_BF,0 as Pallet_OverflowAll_BF"
            strSQL &= "	, ISNULL(SUM(Sum_QtyBal_Begin), 0) AS Total_Qty_OverflowNO_BF"
            strSQL &= "	, ISNULL(SUM(Sum_WeightBal_Begin), 0) AS Weight_OverflowNO_BF"
            strSQL &= "	, ISNULL(SUM(Sum_VolumeBal_Begin), 0) AS Volume_OverflowNO_BF"
            strSQL &= "	,(SELECT COUNT(Location_Index) AS CountL"
            strSQL &= "			FROM("
            strSQL &= "				SELECT     svard.Location_Index"
            strSQL &= "				FROM         dbo.svar_DailyBalanceBy_Location AS svard INNER JOIN"
            strSQL &= "							  dbo.ms_LocationServiceCharge AS MLN ON svard.Location_Index = MLN.Location_Index "
            strSQL &= "								AND svard.Customer_Index = MLN.Customer_Index"
            strSQL &= "				WHERE      svard.add_date = @add_date AND svard.Customer_Index = @Customer_Index AND svard.Sum_QtyBal_Begin > 0 "
            strSQL &= "				GROUP BY	svard.Location_Index"
            strSQL &= "				) as cnt) as Pallet_OverflowNO_BF"
            strSQL &= "	,0 as Total_Qty_OverflowAll_IN,0 as Weight_OverflowAll_IN,0 as Volume_OverflowAll_IN,0 as Pallet_OverflowAll_IN"
            strSQL &= "	, ISNULL(SUM(Sum_QtyIn), 0) AS Total_Qty_OverflowNO_IN"
            strSQL &= "	, ISNULL(SUM(Sum_WeightIn), 0) AS Weight_OverflowNO_IN"
            strSQL &= "	, ISNULL(SUM(Sum_VolumeIn), 0) AS Volume_OverflowNO_IN"
            strSQL &= "	,(SELECT COUNT(Location_Index) AS CountL"
            strSQL &= "			FROM("
            strSQL &= "				SELECT     svard.Location_Index"
            strSQL &= "				FROM         dbo.svar_DailyBalanceBy_Location AS svard INNER JOIN"
            strSQL &= "							  dbo.ms_LocationServiceCharge AS MLN ON svard.Location_Index = MLN.Location_Index "
            strSQL &= "								AND svard.Customer_Index = MLN.Customer_Index"
            strSQL &= "				WHERE      svard.add_date = @add_date AND svard.Customer_Index = @Customer_Index AND svard.Sum_QtyIn > 0 "
            strSQL &= "				GROUP BY	svard.Location_Index"
            strSQL &= "				) as cnt) as Pallet_OverflowNO_IN"
            strSQL &= "	,0 as Total_Qty_OverflowAll_OUT,0 as Weight_OverflowAll_OUT,0 as Volume_OverflowAll_OUT,0 as Pallet_OverflowAll_OUT"
            strSQL &= "	, ISNULL(SUM(Sum_QtyOut), 0) AS Total_Qty_OverflowNO_OUT"
            strSQL &= "	, ISNULL(SUM(Sum_WeightOut), 0) AS Weight_OverflowNO_OUT"
            strSQL &= "	, ISNULL(SUM(Sum_VolumeOut), 0) AS Volume_OverflowNO_OUT"
            strSQL &= "	,(SELECT COUNT(Location_Index) AS CountL"
            strSQL &= "			FROM("
            strSQL &= "				SELECT     svard.Location_Index"
            strSQL &= "				FROM         dbo.svar_DailyBalanceBy_Location AS svard INNER JOIN"
            strSQL &= "							  dbo.ms_LocationServiceCharge AS MLN ON svard.Location_Index = MLN.Location_Index "
            strSQL &= "								AND svard.Customer_Index = MLN.Customer_Index"
            strSQL &= "				WHERE      svard.add_date = @add_date AND svard.Customer_Index = @Customer_Index AND svard.Sum_QtyOut > 0 "
            strSQL &= "				GROUP BY	svard.Location_Index"
            strSQL &= "				) as cnt) as Pallet_OverflowNO_OUT"
            strSQL &= "	,0 as Total_Qty_OverflowAll_BAL,0 as Weight_OverflowAll_BAL,0 as Volume_OverflowAll_BAL,0 as Pallet_OverflowAll_BAL"
            strSQL &= "	, ISNULL(SUM(Sum_QtyBal), 0) AS Total_Qty_OverflowNO_BAL"
            strSQL &= "	, ISNULL(SUM(Sum_WeightBal), 0) AS Weight_OverflowNO_BAL"
            strSQL &= "	, ISNULL(SUM(Sum_VolumeBal), 0) AS Volume_OverflowNO_BAL"
            strSQL &= "	,(SELECT COUNT(Location_Index) AS CountL"
            strSQL &= "			FROM("
            strSQL &= "				SELECT     svard.Location_Index"
            strSQL &= "				FROM         dbo.svar_DailyBalanceBy_Location AS svard INNER JOIN"
            strSQL &= "							  dbo.ms_LocationServiceCharge AS MLN ON svard.Location_Index = MLN.Location_Index "
            strSQL &= "								AND svard.Customer_Index = MLN.Customer_Index"
            strSQL &= "				WHERE      svard.add_date = @add_date AND svard.Customer_Index = @Customer_Index AND svard.Sum_QtyBal > 0 "
            strSQL &= "				GROUP BY	svard.Location_Index"
            strSQL &= "				) as cnt) as Pallet_OverflowNO_BAL"
            strSQL &= "	FROM       dbo.svar_DailyBalanceBy_Location AS  svard INNER JOIN"
            strSQL &= "							  dbo.ms_LocationServiceCharge AS MLN ON svard.Location_Index = MLN.Location_Index "
            strSQL &= "								AND svard.Customer_Index = MLN.Customer_Index"
            strSQL &= "	WHERE     (svard.add_date = @add_date) AND (svard.Customer_Index = @Customer_Index) AND (svard.Qty_Amount >= 0)"
            strSQL &= ") as ALLOVER"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            Return GetDataTable
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' For one add_date, totals the outgoing quantity, weight and volume per customer and Num_Day,
    ''' and counts the distinct locations with a positive issue that day. Every Num_Day row repeats
    ''' that location count. strOrder_Indexs is SQL text appended right after the date test; it must
    ''' start with AND and use the alias svdb. stradd_date is a quoted literal that the server
    ''' parses as a date.
    ''' </summary>
    Public Sub getDataDailyBalance_Crossdocking(ByVal strOrder_Indexs As String, ByVal stradd_date As String, ByVal intFreeDay As Integer)
        Dim strSQL As String = " "
        Try
            Try
                strSQL &= " SELECT svdb.Num_Day"
                strSQL &= " ,SUM(Sum_QtyOut) as Total_Qty_Out"
                strSQL &= " ,SUM(Sum_WeightOut) as Weight_Out"
                strSQL &= " ,SUM(Sum_VolumeOut) as Volume_Out"
                strSQL &= " ,(	SELECT COUNT(Location_Index)  "
                strSQL &= "     FROM (SELECT Location_Index"
                strSQL &= "             FROM svar_DailyBalanceBy_Location "
                strSQL &= " 		    WHERE add_date = svdb.add_date"
                strSQL &= " 			    and Customer_Index = svdb.Customer_Index"
                strSQL &= " 			    and Sum_QtyOut > 0  "
                strSQL &= " 		    GROUP BY Location_Index)cntl) as Pallet_Out"
                If intFreeDay > 0 Then
                    ' The free-day figures equal the outgoing totals of the same customer, date
                    ' and Num_Day when Num_Day is at most intFreeDay, and 0 otherwise. With
                    ' intFreeDay 2, the Num_Day 1 and 2 rows are fully free and the Num_Day 3 row
                    ' gets 0 from isnull. These subqueries are not narrowed by strOrder_Indexs or
                    ' by the document type.
                    strSQL &= " ,(select isnull(SUM(svdin.Sum_QtyOut),0) from svar_DailyBalance         svdin where svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index and svdin.Num_Day = svdb.Num_Day and svdin.Num_Day <= " & intFreeDay & " ) as Total_Qty_FreeDay"
                    strSQL &= " ,(select isnull(SUM(svdin.Sum_WeightOut),0) from svar_DailyBalance      svdin where svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index and svdin.Num_Day = svdb.Num_Day and svdin.Num_Day <= " & intFreeDay & " ) as Weight_FreeDay"
                    strSQL &= " ,(select isnull(SUM(svdin.Sum_VolumeOut),0) from svar_DailyBalance      svdin where svdin.add_date = svdb.add_date and svdin.Customer_Index = svdb.Customer_Index and svdin.Num_Day = svdb.Num_Day and svdin.Num_Day <= " & intFreeDay & " ) as Volume_FreeDay"
                    strSQL &= " ,(	SELECT COUNT(Location_Index)  "
                    strSQL &= "     FROM (SELECT Location_Index"
                    strSQL &= "             FROM svar_DailyBalanceBy_Location "
                    strSQL &= " 		    WHERE add_date = svdb.add_date"
                    strSQL &= " 			    and Customer_Index = svdb.Customer_Index"
                    strSQL &= " 			    and Sum_QtyOut > 0 and Num_Day = svdb.Num_Day and Num_Day <= " & intFreeDay & " "
                    strSQL &= " 		    GROUP BY Location_Index)cntl) as Pallet_FreeDay"
                Else
                    strSQL &= " ,0.0 as Total_Qty_FreeDay"
                    strSQL &= " ,0.0 as Weight_FreeDay"
                    strSQL &= " ,0.0 as Volume_FreeDay"
                    strSQL &= " ,0.0 as Pallet_FreeDay"
                End If
                strSQL &= " FROM    svar_DailyBalance svdb "
                strSQL &= "        inner join tb_OrderItem OI		ON svdb.OrderItem_Index = OI.OrderItem_Index inner join"
                strSQL &= "                   ms_Package    ON ms_Package.Package_Index = OI.Package_Index  inner join"
                strSQL &= "                   ms_Sku        ON ms_Sku.Sku_Index = svdb.Sku_Index   inner join"
                strSQL &= "                   ms_Product    ON ms_Product.Product_Index = ms_Sku.Product_Index inner join "
                strSQL &= "                   tb_Order O    ON O.Order_Index = OI.Order_Index inner join "
                strSQL &= "                   ms_DocumentType  ON O.DocumentType_Index = ms_DocumentType.DocumentType_Index  "
                strSQL &= " WHERE svdb.add_date ='" & Replace(stradd_date, "'", "''") & "'" & strOrder_Indexs
                strSQL &= " AND ms_DocumentType.DocumentType_Index not in ('0010000000005')"
                strSQL &= " GROUP BY	svdb.add_date,svdb.Customer_Index,svdb.Num_Day"
                SetSQLString = strSQL
                connectDB()
                EXEC_DataAdapter()
                _dataTable = GetDataTable
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Writes each object in _objItemDalily as a new row, all inside one SqlTransaction. If any
    ''' insert fails, everything is rolled back and the exception message is returned; otherwise the
    ''' method returns "PASS". connectDB and BeginTransaction run before the Try, so a failure there
    ''' is not caught here and reaches SaveData's Catch instead.
    ''' </summary>
    Public Function Insert() As String
        Dim strSQL As String = " "
        connectDB()
        ' BeginTransaction needs an open connection, which is why connectDB comes first. The
        ' transaction is attached once to SQLServerCommand, the command whose parameters are
        ' rebuilt for every item.
        Dim SQLSTransaction As SqlClient.SqlTransaction = Me.Connection.BeginTransaction
        SQLServerCommand.Transaction = SQLSTransaction
        Try
            For Each Item As svar_TransactionLocationBillingDaily In _objItemDalily
                strSQL = " INSERT INTO svar_TransactionLocationBillingDaily(TransactionLocationBillingDaily_Index,Invoice_Index,Transaction_Date,ServiceFee_Unit_Index,Total_Qty_BF,Weight_BF,Volume_BF,Pallet_BF,Total_Qty_In,Weight_In,Volume_In,Pallet_In,Total_Qty_Out,Weight_Out,Volume_Out,Pallet_Out,Total_Qty_Bal,Weight_Bal,Volume_Bal,Pallet_Bal,Total_Qty_OverFlow,Weight_OverFlow,Volume_OverFlow,RT_OverFlow,Pallet_OverFlow,OverFlow_Rental,OverFlow_Rental_Unit_Index,Booking_Rental,Booking_Rental_Unit_Index,Rental_Type,Description,ServiceChargeGroup_Index,RentalFix_Storage_Charge,Charge_Value,Charge_Storage,Storage_Charge,isOverFlow,Overflow_Value,Charge_Overflow,Overflow_Charge,add_date,add_by,add_branch,Status,StorageDay,StorageGroupDay,FreeDay,Total_Qty_FreeDay,Weight_FreeDay,Volume_FreeDay,Pallet_FreeDay,Charge_Value_BF,Charge_Value_IN_GroupCalendaDay,Charge_Value_StorageDay,Minimum_StorageCharge,OverFlow_Rental_Unit_Charge_Index,RT_BF,RT_In,RT_Out,RT_Bal,RT_Charge"
                strSQL &= ",Total_Qty_Overflow_BF, Weight_Overflow_BF, Volume_Overflow_BF, RT_Overflow_BF, Pallet_Overflow_BF"
                strSQL &= ",Total_Qty_Overflow_IN, Weight_Overflow_IN, Volume_Overflow_IN, RT_Overflow_IN, Pallet_Overflow_IN"
                strSQL &= ",Total_Qty_Overflow_OUT,Weight_Overflow_OUT,Volume_Overflow_OUT,RT_Overflow_OUT,Pallet_Overflow_OUT"
                strSQL &= ",Total_Qty_Overflow_BAL, Weight_Overflow_BAL, Volume_Overflow_BAL, RT_Overflow_BAL, Pallet_Overflow_BAL"
                strSQL &= ",Overflow_Value_BF,Overflow_Value_IN_GroupCalendaDay,Overflow_Value_StorageDay)"
                ' add_date comes from the server's getdate() and Status is fixed at 1, so the
                ' items' add_date and Status values are not saved. NumDay is not written at all.
                strSQL &= " VALUES(@TransactionLocationBillingDaily_Index,@Invoice_Index,@Transaction_Date,@ServiceFee_Unit_Index,@Total_Qty_BF,@Weight_BF,@Volume_BF,@Pallet_BF,@Total_Qty_In,@Weight_In,@Volume_In,@Pallet_In,@Total_Qty_Out,@Weight_Out,@Volume_Out,@Pallet_Out,@Total_Qty_Bal,@Weight_Bal,@Volume_Bal,@Pallet_Bal,@Total_Qty_OverFlow,@Weight_OverFlow,@Volume_OverFlow,@RT_OverFlow,@Pallet_OverFlow,@OverFlow_Rental,@OverFlow_Rental_Unit_Index,@Booking_Rental,@Booking_Rental_Unit_Index,@Rental_Type,@Description,@ServiceChargeGroup_Index,@RentalFix_Storage_Charge,@Charge_Value,@Charge_Storage,@Storage_Charge,@isOverFlow,@Overflow_Value,@Charge_Overflow,@Overflow_Charge,getdate(),@add_by,@add_branch,1,@StorageDay,@StorageGroupDay,@FreeDay,@Total_Qty_FreeDay,@Weight_FreeDay,@Volume_FreeDay,@Pallet_FreeDay,@Charge_Value_BF,@Charge_Value_IN_GroupCalendaDay,@Charge_Value_StorageDay,@Minimum_StorageCharge,@OverFlow_Rental_Unit_Charge_Index,@RT_BF,@RT_In,@RT_Out,@RT_Bal,@RT_Charge"
                strSQL &= "     ,@Total_Qty_Overflow_BF, @Weight_Overflow_BF, @Volume_Overflow_BF, @RT_Overflow_BF, @Pallet_Overflow_BF"
                strSQL &= "     ,@Total_Qty_Overflow_IN, @Weight_Overflow_IN, @Volume_Overflow_IN, @RT_Overflow_IN, @Pallet_Overflow_IN"
                strSQL &= "     ,@Total_Qty_Overflow_OUT,@Weight_Overflow_OUT,@Volume_Overflow_OUT,@RT_Overflow_OUT,@Pallet_Overflow_OUT"
                strSQL &= "     ,@Total_Qty_Overflow_BAL, @Weight_Overflow_BAL, @Volume_Overflow_BAL, @RT_Overflow_BAL, @Pallet_Overflow_BAL"
                strSQL &= "     ,@Overflow_Value_BF,@Overflow_Value_IN_GroupCalendaDay,@Overflow_Value_StorageDay)"

                With SQLServerCommand.Parameters
                    ' The command object is reused for every item, so its parameters are cleared
                    ' first; otherwise the names from the previous item would be added a second
                    ' time.
                    .Clear()
                    .Add("@TransactionLocationBillingDaily_Index", SqlDbType.VarChar, 13).Value = Item.TransactionLocationBillingDaily_Index
                    .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = Item.Invoice_Index
                    .Add("@Transaction_Date", SqlDbType.SmallDateTime, 16).Value = Item.Transaction_Date
                    .Add("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13).Value = Item.ServiceFee_Unit_Index
                    .Add("@Total_Qty_BF", SqlDbType.Float, 15).Value = Item.Total_Qty_BF
                    .Add("@Weight_BF", SqlDbType.Float, 15).Value = Item.Weight_BF
                    .Add("@Volume_BF", SqlDbType.Float, 15).Value = Item.Volume_BF
                    .Add("@Pallet_BF", SqlDbType.Float, 15).Value = Item.Pallet_BF
                    .Add("@Total_Qty_In", SqlDbType.Float, 15).Value = Item.Total_Qty_In
                    .Add("@Weight_In", SqlDbType.Float, 15).Value = Item.Weight_In
                    .Add("@Volume_In", SqlDbType.Float, 15).Value = Item.Volume_In
                    .Add("@Pallet_In", SqlDbType.Float, 15).Value = Item.Pallet_In
                    .Add("@Total_Qty_Out", SqlDbType.Float, 15).Value = Item.Total_Qty_Out
                    .Add("@Weight_Out", SqlDbType.Float, 15).Value = Item.Weight_Out
                    .Add("@Volume_Out", SqlDbType.Float, 15).Value = Item.Volume_Out
                    .Add("@Pallet_Out", SqlDbType.Float, 15).Value = Item.Pallet_Out
                    .Add("@Total_Qty_Bal", SqlDbType.Float, 15).Value = Item.Total_Qty_Bal
                    .Add("@Weight_Bal", SqlDbType.Float, 15).Value = Item.Weight_Bal
                    .Add("@Volume_Bal", SqlDbType.Float, 15).Value = Item.Volume_Bal
                    .Add("@Pallet_Bal", SqlDbType.Float, 15).Value = Item.Pallet_Bal
                    .Add("@Total_Qty_OverFlow", SqlDbType.Float, 15).Value = Item.Total_Qty_OverFlow
                    .Add("@Weight_OverFlow", SqlDbType.Float, 15).Value = Item.Weight_OverFlow
                    .Add("@Volume_OverFlow", SqlDbType.Float, 15).Value = Item.Volume_OverFlow
                    .Add("@RT_OverFlow", SqlDbType.Float, 15).Value = Item.RT_OverFlow
                    .Add("@Pallet_OverFlow", SqlDbType.Float, 15).Value = Item.Pallet_OverFlow
                    .Add("@OverFlow_Rental", SqlDbType.Float, 15).Value = Item.OverFlow_Rental
                    .Add("@OverFlow_Rental_Unit_Index", SqlDbType.VarChar, 13).Value = Item.OverFlow_Rental_Unit_Index
                    .Add("@Booking_Rental", SqlDbType.Float, 15).Value = Item.Booking_Rental
                    .Add("@Booking_Rental_Unit_Index", SqlDbType.VarChar, 13).Value = Item.Booking_Rental_Unit_Index
                    .Add("@Rental_Type", SqlDbType.Int, 10).Value = Item.Rental_Type
                    .Add("@Description", SqlDbType.VarChar, 500).Value = Item.Description
                    .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13).Value = Item.ServiceChargeGroup_Index
                    .Add("@RentalFix_Storage_Charge", SqlDbType.Float, 15).Value = Item.RentalFix_Storage_Charge
                    .Add("@Charge_Value", SqlDbType.Float, 15).Value = Item.Charge_Value
                    .Add("@Charge_Storage", SqlDbType.Float, 15).Value = Item.Charge_Storage
                    .Add("@Storage_Charge", SqlDbType.Float, 15).Value = Item.Storage_Charge
                    .Add("@isOverFlow", SqlDbType.Bit, 1).Value = Item.isOverFlow
                    .Add("@Overflow_Value", SqlDbType.Float, 15).Value = Item.Overflow_Value
                    .Add("@Charge_Overflow", SqlDbType.Float, 15).Value = Item.Charge_Overflow
                    .Add("@Overflow_Charge", SqlDbType.Float, 15).Value = Item.Overflow_Charge
                    ' add_by and add_branch come from WV_UserName and WV_Branch_ID rather than
                    ' from the item, so each row records the current user and branch.
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                    .Add("@StorageDay", SqlDbType.Int, 10).Value = Item.StorageDay
                    .Add("@StorageGroupDay", SqlDbType.Int, 10).Value = Item.StorageGroupDay
                    .Add("@FreeDay", SqlDbType.Int, 10).Value = Item.FreeDay
                    .Add("@Total_Qty_FreeDay", SqlDbType.Float, 15).Value = Item.Total_Qty_FreeDay
                    .Add("@Weight_FreeDay", SqlDbType.Float, 15).Value = Item.Weight_FreeDay
                    .Add("@Volume_FreeDay", SqlDbType.Float, 15).Value = Item.Volume_FreeDay
                    .Add("@Pallet_FreeDay", SqlDbType.Float, 15).Value = Item.Pallet_FreeDay
                    .Add("@Charge_Value_BF", SqlDbType.Float, 15).Value = Item.Charge_Value_BF
                    .Add("@Charge_Value_IN_GroupCalendaDay", SqlDbType.Float, 15).Value = Item.Charge_Value_IN_GroupCalendaDay
                    .Add("@Charge_Value_StorageDay", SqlDbType.Float, 15).Value = Item.Charge_Value_StorageDay
                    .Add("@Minimum_StorageCharge", SqlDbType.Float, 15).Value = Item.Minimum_StorageCharge
                    .Add("@OverFlow_Rental_Unit_Charge_Index", SqlDbType.VarChar, 13).Value = Item.OverFlow_Rental_Unit_Charge_Index
                    .Add("@RT_BF", SqlDbType.Float, 15).Value = Item.RT_BF
                    .Add("@RT_In", SqlDbType.Float, 15).Value = Item.RT_In
                    .Add("@RT_Out", SqlDbType.Float, 15).Value = Item.RT_Out
                    .Add("@RT_Bal", SqlDbType.Float, 15).Value = Item.RT_Bal
                    .Add("@RT_Charge", SqlDbType.Float, 15).Value = Item.RT_Charge
                    .Add("@Total_Qty_Overflow_BF", SqlDbType.Float, 15).Value = Item.Total_Qty_Overflow_BF
                    .Add("@Weight_Overflow_BF", SqlDbType.Float, 15).Value = Item.Weight_Overflow_BF
                    .Add("@Volume_Overflow_BF", SqlDbType.Float, 15).Value = Item.Volume_Overflow_BF
                    .Add("@RT_Overflow_BF", SqlDbType.Float, 15).Value = Item.RT_Overflow_BF
                    .Add("@Pallet_Overflow_BF", SqlDbType.Float, 15).Value = Item.Pallet_Overflow_BF
                    .Add("@Total_Qty_Overflow_IN", SqlDbType.Float, 15).Value = Item.Total_Qty_Overflow_IN
                    .Add("@Weight_Overflow_IN", SqlDbType.Float, 15).Value = Item.Weight_Overflow_IN
                    .Add("@Volume_Overflow_IN", SqlDbType.Float, 15).Value = Item.Volume_Overflow_IN
                    .Add("@RT_Overflow_IN", SqlDbType.Float, 15).Value = Item.RT_Overflow_IN
                    .Add("@Pallet_Overflow_IN", SqlDbType.Float, 15).Value = Item.Pallet_Overflow_IN
                    .Add("@Total_Qty_Overflow_OUT", SqlDbType.Float, 15).Value = Item.Total_Qty_Overflow_OUT
                    .Add("@Weight_Overflow_OUT", SqlDbType.Float, 15).Value = Item.Weight_Overflow_OUT
                    .Add("@Volume_Overflow_OUT", SqlDbType.Float, 15).Value = Item.Volume_Overflow_OUT
                    .Add("@RT_Overflow_OUT", SqlDbType.Float, 15).Value = Item.RT_Overflow_OUT
                    .Add("@Pallet_Overflow_OUT", SqlDbType.Float, 15).Value = Item.Pallet_Overflow_OUT
                    .Add("@Total_Qty_Overflow_BAL", SqlDbType.Float, 15).Value = Item.Total_Qty_Overflow_BAL
                    .Add("@Weight_Overflow_BAL", SqlDbType.Float, 15).Value = Item.Weight_Overflow_BAL
                    .Add("@Volume_Overflow_BAL", SqlDbType.Float, 15).Value = Item.Volume_Overflow_BAL
                    .Add("@RT_Overflow_BAL", SqlDbType.Float, 15).Value = Item.RT_Overflow_BAL
                    .Add("@Pallet_Overflow_BAL", SqlDbType.Float, 15).Value = Item.Pallet_Overflow_BAL
                    .Add("@Overflow_Value_BF", SqlDbType.Float, 15).Value = Item.Overflow_Value_BF
                    .Add("@Overflow_Value_IN_GroupCalendaDay", SqlDbType.Float, 15).Value = Item.Overflow_Value_IN_GroupCalendaDay
                    .Add("@Overflow_Value_StorageDay", SqlDbType.Float, 15).Value = Item.Overflow_Value_StorageDay
                End With
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_COMMAND
                EXEC_Command()
            Next
            SQLSTransaction.Commit()
            Return "PASS"
        Catch ex As Exception
            SQLSTransaction.Rollback()
            Return ex.Message.ToString
        Finally
            ' _dataTable is cleared whether the save passed or failed, so any query result held
            ' before the save is gone afterwards.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Records which documents an invoice covers in tb_Invoice_DocReferrence, all in one
    ''' transaction; these are the links getDataStorageChargeOrder_Crossdock looks for. When
    ''' DtDocRefCharge has rows, each row's Process_Id, Document_Index and OrderItem_Index are
    ''' inserted, so those columns must exist. When it is empty, every distinct order and order item
    ''' in svar_DailyBalance for the customer between Begin_Date and End_Date is linked with
    ''' Process_Id 1. With no As clause the function returns Object holding "PASS" or the error
    ''' message.
    ''' </summary>
    Public Function Insert_Invoice_DocReference(ByVal Invoice_Index As String, ByVal Customer_Index As String, ByVal Begin_Date As String, ByVal End_Date As String, ByVal DtDocRefCharge As DataTable)
        Dim strSQL As String = ""
        connectDB()
        Dim SQLSTransaction As SqlClient.SqlTransaction = Me.Connection.BeginTransaction
        SQLServerCommand.Transaction = SQLSTransaction
        Try
            If DtDocRefCharge.Rows.Count > 0 Then

                Dim dr As DataRow
                For Each dr In DtDocRefCharge.Rows
                    strSQL = " INSERT INTO tb_Invoice_DocReferrence(Invoice_Index,Process_Id,Document_Index,OrderItem_Index,Status,add_by)"
                    strSQL &= "       VALUES(@Invoice_Index,@Process_Id,@Document_Index,@OrderItem_Index,1,@add_by)"
                    With SQLServerCommand.Parameters
                        .Clear()
                        .Add(New SqlClient.SqlParameter("@Invoice_Index", SqlDbType.VarChar, 13)).Value = Invoice_Index
                        .Add(New SqlClient.SqlParameter("@Process_Id", SqlDbType.Int, 10)).Value = dr("Process_Id")
                        ' ToString turns a DBNull cell into an empty string, so a missing index is
                        ' stored as empty text rather than NULL.
                        .Add(New SqlClient.SqlParameter("@Document_Index", SqlDbType.VarChar, 13)).Value = dr("Document_Index").ToString
                        .Add(New SqlClient.SqlParameter("@OrderItem_Index", SqlDbType.VarChar, 13)).Value = dr("OrderItem_Index").ToString
                        .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = WV_UserName
                    End With
                    SetSQLString = strSQL
                    SetCommandType = enuCommandType.Text
                    SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_COMMAND
                    EXEC_Command()
                Next
            Else
                ' Fallback that inserts from a SELECT in a single statement. Begin_Date and
                ' End_Date are quoted literals compared inclusively with BETWEEN, so they must be
                ' strings the server parses as dates.
                strSQL = " INSERT INTO tb_Invoice_DocReferrence(Invoice_Index,Process_Id,Document_Index,OrderItem_Index,Status,add_by)"
                strSQL &= " (SELECT '" & Replace(Invoice_Index, "'", "''") & "' as Invoice_Index ,1,Order_Index,OrderItem_Index,1,'" & Replace(WV_UserName, "'", "''") & "'"
                strSQL &= "     FROM svar_DailyBalance "
                strSQL &= "     WHERE Customer_Index = '" & Replace(Customer_Index, "'", "''") & "' and  add_Date Between '" & Replace(Begin_Date, "'", "''") & "' AND '" & Replace(End_Date, "'", "''") & "'"
                strSQL &= "     GROUP BY Order_Index,OrderItem_Index)"
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_COMMAND
                EXEC_Command()
            End If
            SQLSTransaction.Commit()
            Return "PASS"
        Catch ex As Exception
            SQLSTransaction.Rollback()
            Return ex.Message.ToString
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Writes this instance's fields, not the constructor's list, to the row with the same
    ''' TransactionLocationBillingDaily_Index, without a transaction; it does not check how many
    ''' rows were affected. Columns left out of the SET list keep their stored values. These include
    ''' StorageDay, FreeDay, the free-day amounts, the RT_ columns and the per-phase overflow
    ''' columns. add_by and add_branch are replaced with WV_UserName and WV_Branch_ID.
    ''' </summary>
    Public Function Update() As String
        Dim strSQL As String = " "
        Try
            strSQL = " UPDATE svar_TransactionLocationBillingDaily SET " & _
                     "Invoice_Index=@Invoice_Index, " & _
                     "  Transaction_Date=@Transaction_Date, " & _
                     "    ServiceFee_Unit_Index=@ServiceFee_Unit_Index, " & _
                     "    Total_Qty_BF=@Total_Qty_BF, " & _
                     "    Weight_BF=@Weight_BF, " & _
                     "    Volume_BF=@Volume_BF, " & _
                     "    Pallet_BF=@Pallet_BF, " & _
                     "    Total_Qty_In=@Total_Qty_In, " & _
                     "    Weight_In=@Weight_In, " & _
                     "    Volume_In=@Volume_In, " & _
                     "    Pallet_In=@Pallet_In, " & _
                     "    Total_Qty_Out=@Total_Qty_Out, " & _
                     "    Weight_Out=@Weight_Out, " & _
                     "    Volume_Out=@Volume_Out, " & _
                     "    Pallet_Out=@Pallet_Out, " & _
                     "    Total_Qty_Bal=@Total_Qty_Bal, " & _
                     "    Weight_Bal=@Weight_Bal, " & _
                     "    Volume_Bal=@Volume_Bal, " & _
                     "    Pallet_Bal=@Pallet_Bal, " & _
                     "    Total_Qty_OverFlow=@Total_Qty_OverFlow, " & _
                     "    Weight_OverFlow=@Weight_OverFlow, " & _
                     "    Volume_OverFlow=@Volume_OverFlow, " & _
                     "    RT_OverFlow=@RT_OverFlow, " & _
                     "    Pallet_OverFlow=@Pallet_OverFlow, " & _
                     "    OverFlow_Rental=@OverFlow_Rental, " & _
                     "    OverFlow_Rental_Unit_Index=@OverFlow_Rental_Unit_Index, " & _
                     "    Booking_Rental=@Booking_Rental, " & _
                     "    Booking_Rental_Unit_Index=@Booking_Rental_Unit_Index, " & _
                     "    Rental_Type=@Rental_Type, " & _
                     "    Description=@Description, " & _
                     "    ServiceChargeGroup_Index=@ServiceChargeGroup_Index, " & _
                     "    OverFlow_Rental_Unit_Charge_Index=@OverFlow_Rental_Unit_Charge_Index, " & _
                     "    RentalFix_Storage_Charge=@RentalFix_Storage_Charge, " & _
                     "    Charge_Value=@Charge_Value, " & _
                     "    Charge_Storage=@Charge_Storage, " & _
                     "    isOverFlow=@isOverFlow, " & _
                     "    Storage_Charge=@Storage_Charge, " & _
                     "    Overflow_Value=@Overflow_Value, " & _
                     "    Charge_Overflow=@Charge_Overflow, " & _
                     "    Overflow_Charge=@Overflow_Charge," & _
                     "Charge_Value_BF=@Charge_Value_BF, " & _
                     "    add_date=@add_date, " & _
                     "    add_by=@add_by, " & _
                     "    add_branch=@add_branch, " & _
                     "    Status=@Status " & _
                     "           WHERE          TransactionLocationBillingDaily_Index = @TransactionLocationBillingDaily_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@TransactionLocationBillingDaily_Index", SqlDbType.VarChar, 13).Value = _TransactionLocationBillingDaily_Index
                .Add("@Invoice_Index", SqlDbType.VarChar, 13).Value = Invoice_Index
                .Add("@Transaction_Date", SqlDbType.SmallDateTime, 16).Value = _Transaction_Date
                .Add("@ServiceFee_Unit_Index", SqlDbType.VarChar, 13).Value = _ServiceFee_Unit_Index
                .Add("@Total_Qty_BF", SqlDbType.Float, 15).Value = _Total_Qty_BF
                .Add("@Weight_BF", SqlDbType.Float, 15).Value = _Weight_BF
                .Add("@Volume_BF", SqlDbType.Float, 15).Value = _Volume_BF
                .Add("@Pallet_BF", SqlDbType.Float, 15).Value = _Pallet_BF
                .Add("@Total_Qty_In", SqlDbType.Float, 15).Value = _Total_Qty_In
                .Add("@Weight_In", SqlDbType.Float, 15).Value = _Weight_In
                .Add("@Volume_In", SqlDbType.Float, 15).Value = _Volume_In
                .Add("@Pallet_In", SqlDbType.Float, 15).Value = _Pallet_In
                .Add("@Total_Qty_Out", SqlDbType.Float, 15).Value = _Total_Qty_Out
                .Add("@Weight_Out", SqlDbType.Float, 15).Value = _Weight_Out
                .Add("@Volume_Out", SqlDbType.Float, 15).Value = _Volume_Out
                .Add("@Pallet_Out", SqlDbType.Float, 15).Value = _Pallet_Out
                .Add("@Total_Qty_Bal", SqlDbType.Float, 15).Value = _Total_Qty_Bal
                .Add("@Weight_Bal", SqlDbType.Float, 15).Value = _Weight_Bal
                .Add("@Volume_Bal", SqlDbType.Float, 15).Value = _Volume_Bal
                .Add("@Pallet_Bal", SqlDbType.Float, 15).Value = _Pallet_Bal
                .Add("@Total_Qty_OverFlow", SqlDbType.Float, 15).Value = _Total_Qty_OverFlow
                .Add("@Weight_OverFlow", SqlDbType.Float, 15).Value = _Weight_OverFlow
                .Add("@Volume_OverFlow", SqlDbType.Float, 15).Value = _Volume_OverFlow
                .Add("@RT_OverFlow", SqlDbType.Float, 15).Value = _RT_OverFlow
                .Add("@Pallet_OverFlow", SqlDbType.Float, 15).Value = _Pallet_OverFlow
                .Add("@OverFlow_Rental", SqlDbType.Float, 15).Value = _OverFlow_Rental
                .Add("@OverFlow_Rental_Unit_Index", SqlDbType.VarChar, 13).Value = _OverFlow_Rental_Unit_Index
                .Add("@Booking_Rental", SqlDbType.Float, 15).Value = _Booking_Rental
                .Add("@Booking_Rental_Unit_Index", SqlDbType.VarChar, 13).Value = _Booking_Rental_Unit_Index
                .Add("@Rental_Type", SqlDbType.Int, 10).Value = _Rental_Type
                .Add("@Description", SqlDbType.VarChar, 500).Value = _Description
                .Add("@ServiceChargeGroup_Index", SqlDbType.VarChar, 13).Value = _ServiceChargeGroup_Index
                ' _OverFlow_Rental_Unit_Charge_Index and, below, _Charge_Value_BF are the backing
                ' fields Visual Basic generates for the auto-implemented properties of the same
                ' names.
                .Add("@OverFlow_Rental_Unit_Charge_Index", SqlDbType.VarChar, 13).Value = _OverFlow_Rental_Unit_Charge_Index
                .Add("@RentalFix_Storage_Charge", SqlDbType.Float, 15).Value = _RentalFix_Storage_Charge
                .Add("@Charge_Value", SqlDbType.Float, 15).Value = _Charge_Value
                .Add("@Charge_Storage", SqlDbType.Float, 15).Value = _Charge_Storage
                .Add("@Storage_Charge", SqlDbType.Float, 15).Value = _Storage_Charge
                .Add("@isOverFlow", SqlDbType.Bit, 1).Value = _isOverFlow
                .Add("@Overflow_Value", SqlDbType.Float, 15).Value = _Overflow_Value
                .Add("@Charge_Overflow", SqlDbType.Float, 15).Value = _Charge_Overflow
                .Add("@Overflow_Charge", SqlDbType.Float, 15).Value = _Overflow_Charge
                .Add("@Charge_Value_BF", SqlDbType.Float, 15).Value = _Charge_Value_BF
                ' Unlike Insert, which uses the server clock, this writes _add_date, which is the
                ' client's Now from object creation unless the caller has set it.
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Add("@Status", SqlDbType.Int, 10).Value = _Status
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_COMMAND

            connectDB()
            EXEC_Command()
            Return "PASS"
        Catch ex As Exception
            Return ex.Message.ToString
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Soft delete: sets Status_Id to -1 on the row with this instance's index instead of removing
    ''' it. GetAllAsDataTable then skips that row, because it reads only status_id 0.
    ''' </summary>
    Public Function Delete() As String
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE svar_TransactionLocationBillingDaily SET Status_Id=-1 WHERE TransactionLocationBillingDaily_Index='" & Replace(_TransactionLocationBillingDaily_Index, "'", "''") & "'"
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_COMMAND
            connectDB()
            EXEC_Command()
            Return "PASS"
        Catch ex As Exception
            Return ex.Message.ToString
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Runs whatever SQL text strSQL holds through a data reader and loads all rows into a new
    ''' DataTable held in memory, which stays usable after disconnectDB. The reader is closed and
    ''' set to Nothing straight after loading, so the Finally does not close it a second time. If
    ''' anything fails before that, the Finally closes the reader before disconnecting. Unlike the
    ''' other read methods, it returns the table and leaves _dataTable unchanged.
    ''' </summary>
    Public Function getTableFromReader(ByVal strSQL As String) As DataTable
        Dim drd As System.Data.SqlClient.SqlDataReader = Nothing
        Try
            Dim dtb As New DataTable
            connectDB()
            SetSQLString = strSQL
            SetEXEC_TYPE = DBType_SQLServer.EXEC.EXEC_READER
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            EXEC_Command()

            drd = GetDataReader()
            dtb.Load(drd)
            drd.Close()   'ไม่ปิดข้อมูลตัวนี้จะค้าง'
            drd = Nothing

            Return dtb
        Catch ex As Exception
            Throw ex
        Finally
            If drd IsNot Nothing Then drd.Close()
            disconnectDB()
        End Try
    End Function
End Class
