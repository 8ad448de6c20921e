' Holds the column values of one tb_InvoiceItem row in private fields behind public properties,
' and runs queries and commands against that table and two views through members inherited from
' DBType_SQLServer. Read methods assign a SELECT to SetSQLString, call connectDB and
' EXEC_DataAdapter, and keep GetDataTable in _dataTable, which callers read through the DataTable
' property. Insert and Update bind the field values as parameters on the shared SQLServerCommand,
' so the fields must be filled through the properties first. Delete marks the row with Status -1
' instead of removing it, and getAmountInvoice leaves such rows out of its sum.
Imports WMS_STD_Formula.DBType_SQLServer
''' <remarks>
''' Class Name		:	tb_InvoiceItem
''' Document Number	:	ERS-RENLARIA-BE-01
''' Business Name	:	WMS Standard Invoice
''' Created On		:	5/13/2010 4:18:14 PM
''' Last Update On	:	
''' Description		:	Invoice Item General Class
''' </remarks>
Public Class tb_InvoiceItem
	Inherits DBType_SQLServer


	''' <Definition>
	''' enuOperation_Type
	''' </Definition>
	Public Enum enuOperation_Type
		''' <summary>
		''' Operation kinds an instance can be built with; the second constructor stores the chosen
		''' value in objStatus, and the default constructor leaves it at ADDNEW, the enum's zero
		''' value.
		''' </summary>
		ADDNEW
		UPDATE
		DELETE
		SEARCH
		NULL
	End Enum

	''' <summary>
	''' Set only by the constructor that takes an enuOperation_Type; none of the query or command
	''' methods below branch on it.
	''' </summary>
	Private objStatus As enuOperation_Type
	''' <summary>
	''' Result of the most recent query method; Insert, Update and Delete set it to Nothing in their
	''' Finally blocks, so the DataTable property returns Nothing after any of them until a query
	''' runs again.
	''' </summary>
	Private _dataTable As New DataTable

	''' <Definition>
	''' _scalarOutput
	''' </Definition>
	Private _scalarOutput As String = ""

	''' <Definition>
	''' _InvoiceItem_Index
	''' </Definition>
	Private _InvoiceItem_Index As String = ""
	''' <Definition>
	''' _Item_Seq
	''' </Definition>
	Private _Item_Seq As Integer = 0
	''' <Definition>
	''' _Invoice_Index
	''' </Definition>
	Private _Invoice_Index As String = ""
	''' <Definition>
	''' _Item_Code
	''' </Definition>
	Private _Item_Code As String = ""
	''' <Definition>
	''' _Description
	''' </Definition>
	Private _Description As String = ""
	''' <Definition>
	''' _Package_Index
	''' </Definition>
	Private _Package_Index As String = ""
	''' <Definition>
	''' _Qty
	''' </Definition>
	Private _Qty As Double = 0
	''' <Definition>
	''' _Weight
	''' </Definition>
	Private _Weight As Double = 0
	''' <Definition>
	''' _Volume
	''' </Definition>
	Private _Volume As Double = 0
	''' <Definition>
	''' _UnitPrice
	''' </Definition>
	Private _UnitPrice As Double = 0
	''' <Definition>
	''' _Amount
	''' </Definition>
	Private _Amount As Double = 0
	''' <Definition>
	''' _Currency_Index
	''' </Definition>
	Private _Currency_Index As String = ""
	''' <Definition>
	''' _Status
	''' </Definition>
	Private _Status As Integer = 0
	''' <Definition>
	''' _Remark
	''' </Definition>
	Private _Remark As String = ""
	''' <Definition>
	''' _Ref_No1
	''' </Definition>
	Private _Ref_No1 As String = ""
	''' <Definition>
	''' _Ref_No2
	''' </Definition>
	Private _Ref_No2 As String = ""
	''' <Definition>
	''' _SKU_Index
	''' </Definition>
	Private _SKU_Index As String = ""
	''' <Definition>
	''' _Order_Index
	''' </Definition>
	Private _Order_Index As String = ""
	''' <Definition>
	''' _OrderItem_Index
	''' </Definition>
	Private _OrderItem_Index As String = ""
	''' <Definition>
	''' _Str1
	''' </Definition>
	Private _Str1 As String = ""
	''' <Definition>
	''' _Str2
	''' </Definition>
	Private _Str2 As String = ""
	''' <Definition>
	''' _Str3
	''' </Definition>
	Private _Str3 As String = ""
	''' <Definition>
	''' _Str4
	''' </Definition>
	Private _Str4 As String = ""
	''' <Definition>
	''' _Str5
	''' </Definition>
	Private _Str5 As String = ""
	''' <Definition>
	''' _Str6
	''' </Definition>
	Private _Str6 As String = ""
	''' <Definition>
	''' _Str7
	''' </Definition>
	Private _Str7 As String = ""
	''' <Definition>
	''' _Str8
	''' </Definition>
	Private _Str8 As String = ""
	''' <Definition>
	''' _Str9
	''' </Definition>
	Private _Str9 As String = ""
	''' <Definition>
	''' _Str10
	''' </Definition>
	Private _Str10 As String = ""
	''' <Definition>
	''' _Flo1
	''' </Definition>
	Private _Flo1 As Double = 0
	''' <Definition>
	''' _Flo2
	''' </Definition>
	Private _Flo2 As Double = 0
	''' <Definition>
	''' _Flo3
	''' </Definition>
	Private _Flo3 As Double = 0
	''' <Definition>
	''' _Flo4
	''' </Definition>
	Private _Flo4 As Double = 0
	''' <Definition>
	''' _Flo5
	''' </Definition>
	Private _Flo5 As Double = 0
	''' <Definition>
	''' _add_by
	''' </Definition>
	Private _add_by As String = ""
	''' <Definition>
	''' _add_date
	''' </Definition>
	Private _add_date As Date
	''' <Definition>
	''' _add_branch
	''' </Definition>
	Private _add_branch As Integer = 0
	''' <Definition>
	''' _update_by
	''' </Definition>
	Private _update_by As String = ""
	''' <Definition>
	''' _update_date
	''' </Definition>
	Private _update_date As Date
	''' <Definition>
	''' _update_branch
	''' </Definition>
	Private _update_branch As Integer = 0
	''' <Definition>
	''' _cancel_by
	''' </Definition>
	Private _cancel_by As String = ""
	''' <Definition>
	''' _cancel_date
	''' </Definition>
	Private _cancel_date As Date
	''' <Definition>
	''' _cancel_branch
	''' </Definition>
	Private _cancel_branch As Integer = 0
	''' <Definition>
	''' _Charge_Status
	''' </Definition>
	Private _Charge_Status As Integer = 0
	''' <Definition>
	''' _ServiceCharge_Index
	''' </Definition>
	Private _ServiceCharge_Index As String = ""
	''' <Definition>
	''' _Memo_Item_Index
	''' </Definition>
	Private _Memo_Item_Index As String = ""
	''' <Definition>
	''' _Memo_Index
	''' </Definition>
	Private _Memo_Index As String = ""

	''' <Definition>
	''' _ServiceChargeGroup_Index
	''' </Definition>
	Private _ServiceChargeGroup_Index As String = ""


	''' <Definition>
	''' _ServiceCharge_Type
	''' </Definition>
	Private _ServiceCharge_Type As Integer = 0

	''' <Definition>
	''' _Type_Index
	''' </Definition>
	Private _Type_Index As String = ""
	''' <Definition>
	''' _Type
	''' </Definition>
	Private _Type As String = ""

	''' <summary>
	''' The backing field _HandlingType_Index is declared further down the class; in Visual Basic
	''' the order of member declarations does not matter. Insert and Update do not include this
	''' value, so it lives only in the object.
	''' </summary>
	Public Property HandlingType_Index() As String
		Get
			Return _HandlingType_Index
		End Get
		Set(ByVal Value As String)
			_HandlingType_Index = Value
		End Set
	End Property

	''' <summary>
	''' Like Type_Index below, this value is not bound by Insert or Update, so setting it has no
	''' effect on the stored row through this class.
	''' </summary>
	Public Property Type() As String
		Get
			Return _Type
		End Get
		Set(ByVal Value As String)
			_Type = Value
		End Set
	End Property


	Public Property Type_Index() As String
		Get
			Return _Type_Index
		End Get
		Set(ByVal Value As String)
			_Type_Index = Value
		End Set
	End Property


	''' <summary>
	''' Read-only view of _dataTable; it holds whatever GetAllAsDataTable, getInvoiceItemView or
	''' getAmountInvoice loaded last, and is Nothing after Insert, Update or Delete.
	''' </summary>
	Public ReadOnly Property DataTable() As DataTable
		Get
			Return _dataTable
		End Get

	End Property

	''' <summary>
	''' Read-only exposure of _scalarOutput, which starts as an empty string and is not assigned by
	''' any method in this class.
	''' </summary>
	Public ReadOnly Property ScalarOutput() As String
		Get
			Return _scalarOutput
		End Get

	End Property
	''' <summary>
	''' Key of the row; Update uses it both in its WHERE clause and in its SET list, so the key
	''' value is written back unchanged, and Delete takes its own argument rather than this field.
	''' </summary>
	Public Property InvoiceItem_Index() As String
		Get
			Return _InvoiceItem_Index
		End Get
		Set(ByVal Value As String)
			_InvoiceItem_Index = Value
		End Set
	End Property
	Public Property Item_Seq() As Integer
		Get
			Return _Item_Seq
		End Get
		Set(ByVal Value As Integer)
			_Item_Seq = Value
		End Set
	End Property
	Public Property Invoice_Index() As String
		Get
			Return _Invoice_Index
		End Get
		Set(ByVal Value As String)
			_Invoice_Index = Value
		End Set
	End Property
	Public Property Item_Code() As String
		Get
			Return _Item_Code
		End Get
		Set(ByVal Value As String)
			_Item_Code = Value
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
	Public Property Package_Index() As String
		Get
			Return _Package_Index
		End Get
		Set(ByVal Value As String)
			_Package_Index = Value
		End Set
	End Property
	''' <summary>
	''' Qty, UnitPrice and Amount are each stored as given; nothing in this class multiplies Qty by
	''' UnitPrice, so a caller who changes either must also set Amount, because getAmountInvoice
	''' sums the stored Amount column.
	''' </summary>
	Public Property Qty() As Double
		Get
			Return _Qty
		End Get
		Set(ByVal Value As Double)
			_Qty = Value
		End Set
	End Property
	Public Property Weight() As Double
		Get
			Return _Weight
		End Get
		Set(ByVal Value As Double)
			_Weight = Value
		End Set
	End Property
	Public Property Volume() As Double
		Get
			Return _Volume
		End Get
		Set(ByVal Value As Double)
			_Volume = Value
		End Set
	End Property
	Public Property UnitPrice() As Double
		Get
			Return _UnitPrice
		End Get
		Set(ByVal Value As Double)
			_UnitPrice = Value
		End Set
	End Property
	''' <summary>
	''' Bound as a Float parameter by Insert and Update and summed per invoice by getAmountInvoice;
	''' for example items of 100 and 250 give an Invoice_Amount of 350.
	''' </summary>
	Public Property Amount() As Double
		Get
			Return _Amount
		End Get
		Set(ByVal Value As Double)
			_Amount = Value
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
	''' <summary>
	''' Delete writes -1 into this column, and getAmountInvoice skips rows with -1; a caller running
	''' Update after Delete with this field still at 0 writes 0 back over the -1.
	''' </summary>
	Public Property Status() As Integer
		Get
			Return _Status
		End Get
		Set(ByVal Value As Integer)
			_Status = Value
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
	Public Property Ref_No1() As String
		Get
			Return _Ref_No1
		End Get
		Set(ByVal Value As String)
			_Ref_No1 = Value
		End Set
	End Property
	Public Property Ref_No2() As String
		Get
			Return _Ref_No2
		End Get
		Set(ByVal Value As String)
			_Ref_No2 = Value
		End Set
	End Property
	Public Property SKU_Index() As String
		Get
			Return _SKU_Index
		End Get
		Set(ByVal Value As String)
			_SKU_Index = Value
		End Set
	End Property
	Public Property Order_Index() As String
		Get
			Return _Order_Index
		End Get
		Set(ByVal Value As String)
			_Order_Index = Value
		End Set
	End Property
	Public Property OrderItem_Index() As String
		Get
			Return _OrderItem_Index
		End Get
		Set(ByVal Value As String)
			_OrderItem_Index = Value
		End Set
	End Property
	''' <summary>
	''' Str1 to Str10 are bound as NVarChar(100) parameters, and Flo1 to Flo5 as Float; their
	''' meaning comes from the callers, not from this class.
	''' </summary>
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
	''' <summary>
	''' Flo1 to Flo5 default to 0, and Insert and Update always send them, so an unset one stores 0
	''' rather than NULL.
	''' </summary>
	Public Property Flo1() As Double
		Get
			Return _Flo1
		End Get
		Set(ByVal Value As Double)
			_Flo1 = Value
		End Set
	End Property

	''' <summary>
	''' Exposed as Double but stored as Integer: the setter converts with CInt, which rounds half to
	''' even, so 2.5 is stored as 2, 3.5 as 4 and 2.4 as 2; the getter widens the Integer back to
	''' Double. Insert and Update do not send this value.
	''' </summary>
	Public Property ServiceCharge_Type() As Double
		Get
			Return _ServiceCharge_Type
		End Get
		Set(ByVal Value As Double)
			_ServiceCharge_Type = CInt(Value)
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
	''' <summary>
	''' add_date, update_date and cancel_date start as the default Date value (1 January of year 1)
	''' and are bound as SmallDateTime, which accepts only 1900-01-01 through 2079-06-06 and keeps
	''' whole minutes, so each must be set within that range before Insert or Update.
	''' </summary>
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
	Public Property cancel_by() As String
		Get
			Return _cancel_by
		End Get
		Set(ByVal Value As String)
			_cancel_by = Value
		End Set
	End Property
	Public Property cancel_date() As Date
		Get
			Return _cancel_date
		End Get
		Set(ByVal Value As Date)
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
	''' <summary>
	''' Bound as an Int parameter by Insert and Update, after every other column, matching its last
	''' place in both column lists.
	''' </summary>
	Public Property Charge_Status() As Integer
		Get
			Return _Charge_Status
		End Get
		Set(ByVal Value As Integer)
			_Charge_Status = Value
		End Set
	End Property

	''' <summary>
	''' Memo_Index, Memo_Item_Index, ServiceCharge_Index and ServiceChargeGroup_Index are held only
	''' in the object; neither Insert nor Update includes them.
	''' </summary>
	Public Property Memo_Index() As String
		Get
			Return _Memo_Index
		End Get
		Set(ByVal Value As String)
			_Memo_Index = Value
		End Set
	End Property

	Public Property Memo_Item_Index() As String
		Get
			Return _Memo_Item_Index
		End Get
		Set(ByVal Value As String)
			_Memo_Item_Index = Value
		End Set
	End Property

	Public Property ServiceCharge_Index() As String
		Get
			Return _ServiceCharge_Index
		End Get
		Set(ByVal Value As String)
			_ServiceCharge_Index = Value
		End Set
	End Property

	Public Property ServiceChargeGroup_Index() As String
		Get
			Return _ServiceChargeGroup_Index
		End Get
		Set(ByVal Value As String)
			_ServiceChargeGroup_Index = Value
		End Set
	End Property
	''' <summary>
	''' Backing field for HandlingType_Index, declared here after its property; Container_Index,
	''' VehicleType_Index, DocumentRef, DocumentPlan fields and Process_Id below follow the same
	''' property-then-field layout.
	''' </summary>
	Private _HandlingType_Index As String = ""
	Public Property Container_Index() As String
		Get
			Return _Container_Index
		End Get
		Set(ByVal Value As String)
			_Container_Index = Value
		End Set
	End Property
	Private _Container_Index As String = ""
	Public Property VehicleType_Index() As String
		Get
			Return _VehicleType_Index
		End Get
		Set(ByVal Value As String)
			_VehicleType_Index = Value
		End Set
	End Property
	Private _VehicleType_Index As String = ""

	Public Property DocumentRef() As String
		Get
			Return _DocumentRef
		End Get
		Set(ByVal Value As String)
			_DocumentRef = Value
		End Set
	End Property
	Private _DocumentRef As String = ""


	Public Property DocumentPlan_Index() As String
		Get
			Return _DocumentPlan_Index
		End Get
		Set(ByVal Value As String)
			_DocumentPlan_Index = Value
		End Set
	End Property
	Private _DocumentPlan_Index As String = ""

	Public Property DocumentPlan_No() As String
		Get
			Return _DocumentPlan_No
		End Get
		Set(ByVal Value As String)
			_DocumentPlan_No = Value
		End Set
	End Property
	Private _DocumentPlan_No As String = ""

	Public Property DocumentPlan_Date() As Date
		Get
			Return _DocumentPlan_Date
		End Get
		Set(ByVal Value As Date)
			_DocumentPlan_Date = Value
		End Set
	End Property
	''' <summary>
	''' Assigning Nothing to a Date gives the default Date value, the same as leaving it unassigned.
	''' </summary>
	Private _DocumentPlan_Date As Date = Nothing

	Public Property Process_Id() As Integer
		Get
			Return _Process_Id
		End Get
		Set(ByVal Value As Integer)
			_Process_Id = Value
		End Set
	End Property
	''' <summary>
	''' Starts at 0 and, like the other fields in this trailing group, is not part of the INSERT or
	''' UPDATE statements.
	''' </summary>
	Private _Process_Id As Integer = 0

	Public Sub New()

	End Sub

	''' <summary>
	''' Records the requested operation kind; all fields keep the defaults from their declarations.
	''' </summary>
	Public Sub New(ByVal Operation_Type As enuOperation_Type)
		objStatus = Operation_Type
	End Sub


	''' <summary>
	''' Loads every column of tb_InvoiceItem for rows whose status_id is 0 into _dataTable; callers
	''' read the result through the DataTable property after this returns.
	''' </summary>
	Public Sub GetAllAsDataTable()
		Dim strSql As String = " "
		Try
			strSql = "" _
					  & " SELECT     *  " _
					  & "FROM tb_InvoiceItem  " _
					  & "WHERE    status_id = 0 "

			SetSQLString = strSql
			' The call order connectDB, EXEC_DataAdapter, GetDataTable is the same in every read
			' method here, and disconnectDB in Finally runs whether or not the query throws.
			connectDB()
			EXEC_DataAdapter()
			_dataTable = GetDataTable

		Catch ex As Exception
			' Rethrows to the caller after Finally has disconnected; nothing is logged or
			' swallowed here.
			Throw ex
		Finally
			disconnectDB()
		End Try

	End Sub

	''' <summary>
	''' Unlike the other readers this one also returns the table, while still leaving it in
	''' _dataTable for the DataTable property.
	''' </summary>
	Public Function getServiceCharge_Invoice(ByVal pstrInvoice_Index As String) As DataTable
		Dim strSql As String = " "
		Try
			strSql = " select * from VIEW_RPT_TransactionLocationBillingDaily "
			' Each single quote in the argument is doubled before being placed between quotes, so
			' O'Neil becomes 'O''Neil' in the WHERE text.
			strSql &= "  WHERE  Invoice_Index ='" & Replace(pstrInvoice_Index, "'", "''") & "'"

			SetSQLString = strSql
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
	''' Fills _dataTable with the VIEW_InvoiceItem rows of one invoice, sorted by Item_Seq so lines
	''' come back in their item order; an unknown index gives an empty table, not an error.
	''' </summary>
	Public Sub getInvoiceItemView(ByVal Invoice_Index As String)
		Dim strSql As String = " "
		Try
			strSql = " select * from VIEW_InvoiceItem "
			strSql &= "  WHERE  Invoice_Index ='" & Replace(Invoice_Index, "'", "''") & "'"

			strSql &= " Order by Item_Seq "

			SetSQLString = strSql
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
	''' Sums Amount over rows whose status is not -1, which leaves out items marked by Delete.
	''' </summary>
	Public Sub getAmountInvoice(ByVal Invoice_Index As String)
		Dim strSql As String = " "
		Try
			strSql = " select Sum(Amount) as Invoice_Amount from tb_invoiceItem "

			strSql &= " WHERE status <> -1 "
			' With an empty index no invoice filter or GROUP BY is added, so the result is one row
			' holding the sum over all such items in the table, or NULL if there are none. With an
			' index, the GROUP BY means an invoice with no matching rows returns zero rows instead
			' of one row with NULL.
			If Invoice_Index <> "" Then
				strSql &= "AND Invoice_Index='" & Replace(Invoice_Index, "'", "''") & "' GROUP BY Invoice_Index "
			End If

			SetSQLString = strSql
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
	''' Writes one new row built from the current field values; every column in the list is bound,
	''' so fields never set through the properties are stored as empty strings, 0, or the default
	''' Date.
	''' </summary>
	Public Sub Insert()

		Dim strSql As String = " "
		Try
			strSql = "" _
											& " INSERT INTO tb_InvoiceItem(" _
											  & "InvoiceItem_Index" _
											  & ",Item_Seq" _
											  & ",Invoice_Index" _
											  & ",Item_Code" _
											  & ",Description" _
											  & ",Package_Index" _
											  & ",Qty" _
											  & ",Weight" _
											  & ",Volume" _
											  & ",UnitPrice" _
											  & ",Amount" _
											  & ",Currency_Index" _
											  & ",Status" _
											  & ",Remark" _
											  & ",Ref_No1" _
											  & ",Ref_No2" _
											  & ",SKU_Index" _
											  & ",Order_Index" _
											  & ",OrderItem_Index" _
											  & ",Str1" _
											  & ",Str2" _
											  & ",Str3" _
											  & ",Str4" _
											  & ",Str5" _
											  & ",Str6" _
											  & ",Str7" _
											  & ",Str8" _
											  & ",Str9" _
											  & ",Str10" _
											  & ",Flo1" _
											  & ",Flo2" _
											  & ",Flo3" _
											  & ",Flo4" _
											  & ",Flo5" _
											  & ",add_by" _
											  & ",add_date" _
											  & ",add_branch" _
											  & ",update_by" _
											  & ",update_date" _
											  & ",update_branch" _
											  & ",cancel_by" _
											  & ",cancel_date" _
											  & ",cancel_branch" _
											  & ",Charge_Status" _
											& ")" _
											& "       VALUES(" _
											  & "@InvoiceItem_Index" _
											  & ",@Item_Seq" _
											  & ",@Invoice_Index" _
											  & ",@Item_Code" _
											  & ",@Description" _
											  & ",@Package_Index" _
											  & ",@Qty" _
											  & ",@Weight" _
											  & ",@Volume" _
											  & ",@UnitPrice" _
											  & ",@Amount" _
											  & ",@Currency_Index" _
											  & ",@Status" _
											  & ",@Remark" _
											  & ",@Ref_No1" _
											  & ",@Ref_No2" _
											  & ",@SKU_Index" _
											  & ",@Order_Index" _
											  & ",@OrderItem_Index" _
											  & ",@Str1" _
											  & ",@Str2" _
											  & ",@Str3" _
											  & ",@Str4" _
											  & ",@Str5" _
											  & ",@Str6" _
											  & ",@Str7" _
											  & ",@Str8" _
											  & ",@Str9" _
											  & ",@Str10" _
											  & ",@Flo1" _
											  & ",@Flo2" _
											  & ",@Flo3" _
											  & ",@Flo4" _
											  & ",@Flo5" _
											  & ",@add_by" _
											  & ",@add_date" _
											  & ",@add_branch" _
											  & ",@update_by" _
											  & ",@update_date" _
											  & ",@update_branch" _
											  & ",@cancel_by" _
											  & ",@cancel_date" _
											  & ",@cancel_branch" _
											  & ",@Charge_Status" _
											& ")"

			' SQLServerCommand comes from the base class and is shared across calls on this
			' object, so its parameter list is cleared first to drop parameters left from a
			' previous command.
			With SQLServerCommand.Parameters
				.Clear()
				' The third argument is the parameter size; for VarChar and NVarChar it caps the
				' length sent, and a longer input value is cut to that many characters. For Int,
				' Float and SmallDateTime the size is ignored because those types have a fixed
				' length.
				.Add(New SqlClient.SqlParameter("@InvoiceItem_Index", SqlDbType.VarChar, 13)).Value = _InvoiceItem_Index
				.Add(New SqlClient.SqlParameter("@Item_Seq", SqlDbType.Int, 10)).Value = _Item_Seq
				.Add(New SqlClient.SqlParameter("@Invoice_Index", SqlDbType.VarChar, 13)).Value = _Invoice_Index
				.Add(New SqlClient.SqlParameter("@Item_Code", SqlDbType.NVarChar, 50)).Value = _Item_Code
				.Add(New SqlClient.SqlParameter("@Description", SqlDbType.NVarChar, 1000)).Value = _Description
				.Add(New SqlClient.SqlParameter("@Package_Index", SqlDbType.VarChar, 13)).Value = _Package_Index
				.Add(New SqlClient.SqlParameter("@Qty", SqlDbType.Float, 15)).Value = _Qty
				.Add(New SqlClient.SqlParameter("@Weight", SqlDbType.Float, 15)).Value = _Weight
				.Add(New SqlClient.SqlParameter("@Volume", SqlDbType.Float, 15)).Value = _Volume
				.Add(New SqlClient.SqlParameter("@UnitPrice", SqlDbType.Float, 15)).Value = _UnitPrice
				.Add(New SqlClient.SqlParameter("@Amount", SqlDbType.Float, 15)).Value = _Amount
				.Add(New SqlClient.SqlParameter("@Currency_Index", SqlDbType.VarChar, 13)).Value = _Currency_Index
				.Add(New SqlClient.SqlParameter("@Status", SqlDbType.Int, 10)).Value = _Status
				.Add(New SqlClient.SqlParameter("@Remark", SqlDbType.NVarChar, 100)).Value = _Remark
				.Add(New SqlClient.SqlParameter("@Ref_No1", SqlDbType.VarChar, 50)).Value = _Ref_No1
				.Add(New SqlClient.SqlParameter("@Ref_No2", SqlDbType.VarChar, 50)).Value = _Ref_No2
				.Add(New SqlClient.SqlParameter("@SKU_Index", SqlDbType.VarChar, 13)).Value = _SKU_Index
				.Add(New SqlClient.SqlParameter("@Order_Index", SqlDbType.VarChar, 13)).Value = _Order_Index
				.Add(New SqlClient.SqlParameter("@OrderItem_Index", SqlDbType.VarChar, 13)).Value = _OrderItem_Index
				.Add(New SqlClient.SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
				.Add(New SqlClient.SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
				.Add(New SqlClient.SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
				.Add(New SqlClient.SqlParameter("@Str4", SqlDbType.NVarChar, 100)).Value = _Str4
				.Add(New SqlClient.SqlParameter("@Str5", SqlDbType.NVarChar, 100)).Value = _Str5
				.Add(New SqlClient.SqlParameter("@Str6", SqlDbType.NVarChar, 100)).Value = _Str6
				.Add(New SqlClient.SqlParameter("@Str7", SqlDbType.NVarChar, 100)).Value = _Str7
				.Add(New SqlClient.SqlParameter("@Str8", SqlDbType.NVarChar, 100)).Value = _Str8
				.Add(New SqlClient.SqlParameter("@Str9", SqlDbType.NVarChar, 100)).Value = _Str9
				.Add(New SqlClient.SqlParameter("@Str10", SqlDbType.NVarChar, 100)).Value = _Str10
				.Add(New SqlClient.SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
				.Add(New SqlClient.SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
				.Add(New SqlClient.SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
				.Add(New SqlClient.SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
				.Add(New SqlClient.SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
				.Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
				' Default Date values fall outside the SmallDateTime range, so this and the other
				' two date parameters need real dates in range or the command fails and the
				' exception is rethrown.
				.Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
				.Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
				.Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
				.Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
				.Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
				.Add(New SqlClient.SqlParameter("@cancel_by", SqlDbType.VarChar, 50)).Value = _cancel_by
				.Add(New SqlClient.SqlParameter("@cancel_date", SqlDbType.SmallDateTime, 16)).Value = _cancel_date
				.Add(New SqlClient.SqlParameter("@cancel_branch", SqlDbType.Int, 10)).Value = _cancel_branch
				.Add(New SqlClient.SqlParameter("@Charge_Status", SqlDbType.Int, 10)).Value = _Charge_Status
			End With

			SetSQLString = strSql
			' Text command type and non-query execution are set each time because the base object
			' holds them as state shared with the other methods.
			SetCommandType = enuCommandType.TEXT
			SetEXEC_TYPE = EXEC.NONQUERY
			connectDB()
			EXEC_Command()

		Catch ex As Exception
			Throw ex
		Finally
			' Clearing _dataTable here means a caller must rerun a query method after any write
			' before reading the DataTable property.
			_dataTable = Nothing
			disconnectDB()
		End Try
	End Sub

	''' <summary>
	''' Overwrites every listed column of the row whose InvoiceItem_Index matches
	''' _InvoiceItem_Index, including add_by and add_date, so a caller should load all fields from
	''' the stored row before changing some of them. Nothing here checks how many rows were
	''' affected, so an unknown key changes nothing and raises no error.
	''' </summary>
	Public Sub Update()

		Dim strSql As String = " "
		Try
			strSql = "" _
											& " UPDATE tb_InvoiceItem" _
											& " SET " _
													& "InvoiceItem_Index=@InvoiceItem_Index," _
													& "     Item_Seq=@Item_Seq," _
													& "     Invoice_Index=@Invoice_Index," _
													& "     Item_Code=@Item_Code," _
													& "     Description=@Description," _
													& "     Package_Index=@Package_Index," _
													& "     Qty=@Qty," _
													& "     Weight=@Weight," _
													& "     Volume=@Volume," _
													& "     UnitPrice=@UnitPrice," _
													& "     Amount=@Amount," _
													& "     Currency_Index=@Currency_Index," _
													& "     Status=@Status," _
													& "     Remark=@Remark," _
													& "     Ref_No1=@Ref_No1," _
													& "     Ref_No2=@Ref_No2," _
													& "     SKU_Index=@SKU_Index," _
													& "     Order_Index=@Order_Index," _
													& "     OrderItem_Index=@OrderItem_Index," _
													& "     Str1=@Str1," _
													& "     Str2=@Str2," _
													& "     Str3=@Str3," _
													& "     Str4=@Str4," _
													& "     Str5=@Str5," _
													& "     Str6=@Str6," _
													& "     Str7=@Str7," _
													& "     Str8=@Str8," _
													& "     Str9=@Str9," _
													& "     Str10=@Str10," _
													& "     Flo1=@Flo1," _
													& "     Flo2=@Flo2," _
													& "     Flo3=@Flo3," _
													& "     Flo4=@Flo4," _
													& "     Flo5=@Flo5," _
													& "     add_by=@add_by," _
													& "     add_date=@add_date," _
													& "     add_branch=@add_branch," _
													& "     update_by=@update_by," _
													& "     update_date=@update_date," _
													& "     update_branch=@update_branch," _
													& "     cancel_by=@cancel_by," _
													& "     cancel_date=@cancel_date," _
													& "     cancel_branch=@cancel_branch," _
													& "     Charge_Status=@Charge_Status" _
											& "            WHERE " _
													& "         InvoiceItem_Index = @InvoiceItem_Index"

			With SQLServerCommand.Parameters
				.Clear()
				' The same parameter feeds both the SET list and the WHERE clause, so one value
				' serves as key and as the written column.
				.Add(New SqlClient.SqlParameter("@InvoiceItem_Index", SqlDbType.VarChar, 13)).Value = _InvoiceItem_Index
				.Add(New SqlClient.SqlParameter("@Item_Seq", SqlDbType.Int, 10)).Value = _Item_Seq
				.Add(New SqlClient.SqlParameter("@Invoice_Index", SqlDbType.VarChar, 13)).Value = _Invoice_Index
				.Add(New SqlClient.SqlParameter("@Item_Code", SqlDbType.NVarChar, 50)).Value = _Item_Code
				.Add(New SqlClient.SqlParameter("@Description", SqlDbType.NVarChar, 1000)).Value = _Description
				.Add(New SqlClient.SqlParameter("@Package_Index", SqlDbType.VarChar, 13)).Value = _Package_Index
				.Add(New SqlClient.SqlParameter("@Qty", SqlDbType.Float, 15)).Value = _Qty
				.Add(New SqlClient.SqlParameter("@Weight", SqlDbType.Float, 15)).Value = _Weight
				.Add(New SqlClient.SqlParameter("@Volume", SqlDbType.Float, 15)).Value = _Volume
				.Add(New SqlClient.SqlParameter("@UnitPrice", SqlDbType.Float, 15)).Value = _UnitPrice
				.Add(New SqlClient.SqlParameter("@Amount", SqlDbType.Float, 15)).Value = _Amount
				.Add(New SqlClient.SqlParameter("@Currency_Index", SqlDbType.VarChar, 13)).Value = _Currency_Index
				.Add(New SqlClient.SqlParameter("@Status", SqlDbType.Int, 10)).Value = _Status
				.Add(New SqlClient.SqlParameter("@Remark", SqlDbType.NVarChar, 100)).Value = _Remark
				.Add(New SqlClient.SqlParameter("@Ref_No1", SqlDbType.VarChar, 50)).Value = _Ref_No1
				.Add(New SqlClient.SqlParameter("@Ref_No2", SqlDbType.VarChar, 50)).Value = _Ref_No2
				.Add(New SqlClient.SqlParameter("@SKU_Index", SqlDbType.VarChar, 13)).Value = _SKU_Index
				.Add(New SqlClient.SqlParameter("@Order_Index", SqlDbType.VarChar, 13)).Value = _Order_Index
				.Add(New SqlClient.SqlParameter("@OrderItem_Index", SqlDbType.VarChar, 13)).Value = _OrderItem_Index
				.Add(New SqlClient.SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
				.Add(New SqlClient.SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
				.Add(New SqlClient.SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
				.Add(New SqlClient.SqlParameter("@Str4", SqlDbType.NVarChar, 100)).Value = _Str4
				.Add(New SqlClient.SqlParameter("@Str5", SqlDbType.NVarChar, 100)).Value = _Str5
				.Add(New SqlClient.SqlParameter("@Str6", SqlDbType.NVarChar, 100)).Value = _Str6
				.Add(New SqlClient.SqlParameter("@Str7", SqlDbType.NVarChar, 100)).Value = _Str7
				.Add(New SqlClient.SqlParameter("@Str8", SqlDbType.NVarChar, 100)).Value = _Str8
				.Add(New SqlClient.SqlParameter("@Str9", SqlDbType.NVarChar, 100)).Value = _Str9
				.Add(New SqlClient.SqlParameter("@Str10", SqlDbType.NVarChar, 100)).Value = _Str10
				.Add(New SqlClient.SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
				.Add(New SqlClient.SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
				.Add(New SqlClient.SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
				.Add(New SqlClient.SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
				.Add(New SqlClient.SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
				.Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
				.Add(New SqlClient.SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
				.Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
				.Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
				.Add(New SqlClient.SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
				.Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
				.Add(New SqlClient.SqlParameter("@cancel_by", SqlDbType.VarChar, 50)).Value = _cancel_by
				.Add(New SqlClient.SqlParameter("@cancel_date", SqlDbType.SmallDateTime, 16)).Value = _cancel_date
				.Add(New SqlClient.SqlParameter("@cancel_branch", SqlDbType.Int, 10)).Value = _cancel_branch
				.Add(New SqlClient.SqlParameter("@Charge_Status", SqlDbType.Int, 10)).Value = _Charge_Status
			End With

			SetSQLString = strSql
			SetCommandType = enuCommandType.TEXT
			SetEXEC_TYPE = EXEC.NONQUERY
			connectDB()
			EXEC_Command()

		Catch ex As Exception
			Throw ex
		Finally
			_dataTable = Nothing
			disconnectDB()
		End Try
	End Sub

	''' <summary>
	''' Marks the row by setting Status to -1 rather than removing it; the row stays in
	''' tb_InvoiceItem, getAmountInvoice skips it, and the key comes from the argument, not from the
	''' InvoiceItem_Index property.
	''' </summary>
	Public Sub Delete(ByVal InvoiceItem_Index As String)

		Dim strSql As String = ""
		Try
			' Single quotes in the key are doubled before concatenation, the same way as in the
			' read methods, since this statement is built as text without parameters.
			strSql = " UPDATE tb_InvoiceItem SET Status=-1 WHERE InvoiceItem_Index='" & Replace(InvoiceItem_Index, "'", "''") & "'"

			SetSQLString = strSql
			SetCommandType = enuCommandType.TEXT
			SetEXEC_TYPE = EXEC.NONQUERY
			connectDB()
			EXEC_Command()

		Catch ex As Exception
			Throw ex
		Finally
			' As in Insert and Update, the last query result is dropped so the DataTable property
			' does not show rows from before the change.
			_dataTable = Nothing
			disconnectDB()
		End Try
	End Sub

End Class
