''' <summary>
''' Holds the header fields of one withdraw record and runs SQL Server reads and one update for it
''' through the inherited DBType_SQLServer members. Every query method follows the same sequence:
''' build the SQL text, assign it to SetSQLString, call connectDB and then EXEC_DataAdapter, copy
''' GetDataTable into the shared _dataTable field, and call disconnectDB in a Finally block so it
''' runs on success and on error. Results reach callers through the DataTable property, and the two
''' getFieldConfig functions also return that same object, so each call replaces what the previous
''' one left there. Update_Withdraw is the only method that writes: callers set the properties
''' first, then call it to write them to tb_Withdraw by Withdraw_Index and then update the matching
''' tb_WithDrawTruckOut rows. Exceptions are rethrown to the caller, and the Finally block calls
''' disconnectDB before the exception leaves the method.
''' </summary>
Public Class tb_Withdraw : Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Starts as an empty table with no columns. Each query method replaces it with the table read
    ''' back through GetDataTable, so a caller still holding an earlier reference keeps the old
    ''' object.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Nothing in this class writes a query result here. Clear resets it to an empty string and
    ''' Dispose sets it to Nothing, so ScalarOutput reads "" until one of those runs.
    ''' </summary>
    Private _scalarOutput As String = ""
    Private _withdraw_Index As String = ""
    Private _withdraw_No As String = ""
    Private _withdraw_No_tmp As String = ""
    ''' <summary>
    ''' Date fields initialised with Date.Now take the time this object was created, so a caller
    ''' that never sets one still sends that creation time from Update_Withdraw. _add_date below has
    ''' no initializer and starts at Date.MinValue.
    ''' </summary>
    Private _withdraw_Date As Date = Date.Now

    Private _customer_Index As String = ""
    Private _department_Index As String = ""

    Private _ref_No1 As String = ""
    Private _ref_No2 As String = ""
    Private _ref_No3 As String = ""
    Private _ref_No4 As String = ""
    Private _ref_No5 As String = ""

    Private _documentType_Index As String = ""
    Private _comment As String = ""
    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _str3 As String = ""
    Private _str4 As String = ""
    Private _str5 As String = ""
    Private _str6 As String = ""
    Private _str7 As String = ""
    Private _str8 As String = ""
    Private _str9 As String = ""
    Private _str10 As String = ""
    Private _flo1 As Double = 0
    Private _flo2 As Double = 0
    Private _flo3 As Double = 0
    Private _flo4 As Double = 0
    Private _flo5 As Double = 0
    Private _add_by As String = ""
    Private _add_date As Date
    Private _add_branch As Integer

    Private _update_by As String = ""
    ''' <summary>
    ''' Update_Withdraw does not send this value; it stamps update_date with the server's getdate()
    ''' instead.
    ''' </summary>
    Private _update_date As Date = Date.Now
    Private _update_branch As Integer

    Private _cancel_by As String = ""
    Private _cancel_date As Date = Date.Now
    Private _cancel_branch As Integer
    Private _contact_Name As String = ""

    Private _Customer_Shipping_Index As String = ""
    Private _Driver_Index As String = ""
    ''' <summary>
    ''' Update_Withdraw sends these five Date fields with both date and time, formatted "yyyy/MM/dd
    ''' HH:mm:ss", into SmallDateTime parameters.
    ''' </summary>
    Private _Round As Date = Date.Now
    Private _Leave_Time As Date = Date.Now
    Private _Factory_In As Date = Date.Now
    Private _Factory_Out As Date = Date.Now
    Private _Return_Time As Date = Date.Now
    Private _Shipper_Index As String = ""
    Private _Departure_Date As Date = Date.Now
    Private _Arrival_Date As Date = Date.Now
    Private _PkgQty As Object
    Private _Transport_From As String = ""
    Private _Transport_To As String = ""
    Private _Container_No As String = ""
    Private _Container_Index As String = ""
    Private _VehicleType_Index As String = ""
    Private _Driver_Name As String = ""
    Private _Checker_Name As String = ""
    Private _ApprovedBy_Name As String = ""
    ''' <summary>
    ''' The gate and loading times are plain strings, not Date, so no format or range is checked on
    ''' them in this class.
    ''' </summary>
    Private _Time_InGate As String = ""
    Private _Time_OutGate As String = ""
    Private _Time_StartLoad As String = ""
    Private _Time_FinistLoad As String = ""
    Private _HandlingType_Index As String = ""

    Private _Vassel_Name As String = ""
    Private _Flight_No As String = ""
    Private _Vehicle_No As String = ""
    Private _Transport_by As String = ""
    Private _Origin_Port_Id As String = ""
    Private _Origin_Country_Id As String = ""
    Private _Destination_Port_Id As String = ""
    Private _Destination_Country_Id As String = ""
    Private _Terminal_Id As String = ""
    Private _SO_No As String = ""
    Private _Invoice_No As String = ""
    Private _ASN_No As String = ""
    Private _Declaration_No As String = ""
    Private _serial_No As String = ""

    ''' <summary>
    ''' Defaults to False and is not among the columns written by Update_Withdraw.
    ''' </summary>
    Private _Withdraw_Type As Boolean
    Public Property Withdraw_Type() As Boolean
        Get
            Return _Withdraw_Type
        End Get
        Set(ByVal value As Boolean)
            _Withdraw_Type = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the field itself, not a copy. A reference taken here is emptied by a later Clear,
    ''' while a later query swaps in a new table that only a fresh read of this property returns.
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
    ''' Update_Withdraw matches on this key in both tables. If it is empty or matches no row, both
    ''' UPDATE statements change nothing, and this method checks no row count.
    ''' </summary>
    Public Property Withdraw_Index() As String
        Get
            Return _withdraw_Index
        End Get
        Set(ByVal value As String)
            _withdraw_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Written by Update_Withdraw as VarChar(13), like the other index fields.
    ''' </summary>
    Public Property Shipper_Index() As String
        Get
            Return _Shipper_Index
        End Get
        Set(ByVal value As String)
            _Shipper_Index = value
        End Set
    End Property
    Public Property Withdraw_No() As String
        Get
            Return _withdraw_No
        End Get
        Set(ByVal value As String)
            _withdraw_No = value
        End Set
    End Property

    ''' <summary>
    ''' Kept separately from Withdraw_No; Update_Withdraw writes only Withdraw_No.
    ''' </summary>
    Public Property withdraw_No_tmp() As String
        Get
            Return _withdraw_No_tmp
        End Get
        Set(ByVal value As String)
            _withdraw_No_tmp = value
        End Set
    End Property
    ''' <summary>
    ''' Update_Withdraw sends only the date part of this value; see the format note on its
    ''' parameter.
    ''' </summary>
    Public Property Withdraw_Date() As Date
        Get
            Return _withdraw_Date
        End Get
        Set(ByVal value As Date)
            _withdraw_Date = value
        End Set
    End Property
    Public Property Departure_Date() As Date
        Get
            Return _Departure_Date
        End Get
        Set(ByVal value As Date)
            _Departure_Date = value
        End Set
    End Property
    Public Property Arrival_Date() As Date
        Get
            Return _Arrival_Date
        End Get
        Set(ByVal value As Date)
            _Arrival_Date = value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _customer_Index
        End Get
        Set(ByVal value As String)
            _customer_Index = value
        End Set
    End Property
    Public Property Department_Index() As String
        Get
            Return _department_Index
        End Get
        Set(ByVal value As String)
            _department_Index = value
        End Set
    End Property

    Public Property Ref_No1() As String
        Get
            Return _ref_No1
        End Get
        Set(ByVal value As String)
            _ref_No1 = value
        End Set
    End Property
    Public Property Ref_No2() As String
        Get
            Return _ref_No2
        End Get
        Set(ByVal value As String)
            _ref_No2 = value
        End Set
    End Property
    Public Property Ref_No3() As String
        Get
            Return _ref_No3
        End Get
        Set(ByVal value As String)
            _ref_No3 = value
        End Set
    End Property
    Public Property Ref_No4() As String
        Get
            Return _ref_No4
        End Get
        Set(ByVal value As String)
            _ref_No4 = value
        End Set
    End Property
    Public Property Ref_No5() As String
        Get
            Return _ref_No5
        End Get
        Set(ByVal value As String)
            _ref_No5 = value
        End Set
    End Property
    Public Property DocumentType_Index() As String
        Get
            Return _documentType_Index
        End Get
        Set(ByVal value As String)
            _documentType_Index = value
        End Set
    End Property
    Public Property Comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal value As String)
            _comment = value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal value As String)
            _str1 = value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal value As String)
            _str2 = value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal value As String)
            _str3 = value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal value As String)
            _str4 = value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal value As String)
            _str5 = value
        End Set
    End Property
    Public Property Str6() As String
        Get
            Return _str6
        End Get
        Set(ByVal value As String)
            _str6 = value
        End Set
    End Property
    Public Property Str7() As String
        Get
            Return _str7
        End Get
        Set(ByVal value As String)
            _str7 = value
        End Set
    End Property
    Public Property Str8() As String
        Get
            Return _str8
        End Get
        Set(ByVal value As String)
            _str8 = value
        End Set
    End Property
    Public Property Str9() As String
        Get
            Return _str9
        End Get
        Set(ByVal value As String)
            _str9 = value
        End Set
    End Property
    Public Property Str10() As String
        Get
            Return _str10
        End Get
        Set(ByVal value As String)
            _str10 = value
        End Set
    End Property
    Public Property Flo1() As Double
        Get
            Return _flo1
        End Get
        Set(ByVal value As Double)
            _flo1 = value
        End Set
    End Property

    Public Property Flo2() As Double
        Get
            Return _flo2
        End Get
        Set(ByVal value As Double)
            _flo2 = value
        End Set
    End Property
    Public Property Flo3() As Double
        Get
            Return _flo3
        End Get
        Set(ByVal value As Double)
            _flo3 = value
        End Set
    End Property
    Public Property Flo4() As Double
        Get
            Return _flo4
        End Get
        Set(ByVal value As Double)
            _flo4 = value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return _flo5
        End Get
        Set(ByVal value As Double)
            _flo5 = value
        End Set
    End Property
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property
    Public Property Cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(ByVal value As String)
            _cancel_by = value
        End Set
    End Property
    Public Property Cancel_date() As Date
        Get
            Return _cancel_date
        End Get
        Set(ByVal value As Date)
            _cancel_date = value
        End Set
    End Property
    Public Property Cancel_branch() As Integer
        Get
            Return _cancel_branch
        End Get
        Set(ByVal value As Integer)
            _cancel_branch = value
        End Set
    End Property

    Public Property Contact_Name() As String
        Get
            Return _contact_Name
        End Get
        Set(ByVal value As String)
            _contact_Name = value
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
    Public Property Driver_Index() As String
        Get
            Return _Driver_Index
        End Get
        Set(ByVal value As String)
            _Driver_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Holds a Date, not a count, and Update_Withdraw writes it with its time of day.
    ''' </summary>
    Public Property Round() As Date
        Get
            Return _Round
        End Get
        Set(ByVal value As Date)
            _Round = value
        End Set
    End Property
    Public Property Leave_Time() As Date
        Get
            Return _Leave_Time
        End Get
        Set(ByVal value As Date)
            _Leave_Time = value
        End Set
    End Property
    Public Property Factory_In() As Date
        Get
            Return _Factory_In
        End Get
        Set(ByVal value As Date)
            _Factory_In = value
        End Set
    End Property
    Public Property Factory_Out() As Date
        Get
            Return _Factory_Out
        End Get
        Set(ByVal value As Date)
            _Factory_Out = value
        End Set
    End Property
    Public Property Return_Time() As Date
        Get
            Return _Return_Time
        End Get
        Set(ByVal value As Date)
            _Return_Time = value
        End Set
    End Property
    Public Property Transport_From() As String
        Get
            Return _Transport_From
        End Get
        Set(ByVal value As String)
            _Transport_From = value
        End Set
    End Property
    Public Property Transport_To() As String
        Get
            Return _Transport_To
        End Get
        Set(ByVal value As String)
            _Transport_To = value
        End Set
    End Property
    Public Property Container_No() As String
        Get
            Return _Container_No
        End Get
        Set(ByVal value As String)
            _Container_No = value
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
    Public Property VehicleType_Index() As String
        Get
            Return _VehicleType_Index
        End Get
        Set(ByVal value As String)
            _VehicleType_Index = value
        End Set
    End Property
    Public Property Driver_Name() As String
        Get
            Return _Driver_Name
        End Get
        Set(ByVal value As String)
            _Driver_Name = value
        End Set
    End Property
    Public Property Checker_Name() As String
        Get
            Return _Checker_Name
        End Get
        Set(ByVal value As String)
            _Checker_Name = value
        End Set
    End Property
    Public Property ApprovedBy_Name() As String
        Get
            Return _ApprovedBy_Name
        End Get
        Set(ByVal value As String)
            _ApprovedBy_Name = value
        End Set
    End Property
    Public Property Time_InGate() As String
        Get
            Return _Time_InGate
        End Get
        Set(ByVal value As String)
            _Time_InGate = value
        End Set
    End Property
    Public Property Time_OutGate() As String
        Get
            Return _Time_OutGate
        End Get
        Set(ByVal value As String)
            _Time_OutGate = value
        End Set
    End Property
    Public Property Time_StartLoad() As String
        Get
            Return _Time_StartLoad
        End Get
        Set(ByVal value As String)
            _Time_StartLoad = value
        End Set
    End Property
    Public Property Time_FinistLoad() As String
        Get
            Return _Time_FinistLoad
        End Get
        Set(ByVal value As String)
            _Time_FinistLoad = value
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

    Public Property Vassel_Name() As String
        Get
            Return _Vassel_Name
        End Get
        Set(ByVal value As String)
            _Vassel_Name = value
        End Set
    End Property
    Public Property Flight_No() As String
        Get
            Return _Flight_No
        End Get
        Set(ByVal value As String)
            _Flight_No = value
        End Set
    End Property
    Public Property Vehicle_No() As String
        Get
            Return _Vehicle_No
        End Get
        Set(ByVal value As String)
            _Vehicle_No = value
        End Set
    End Property
    Public Property Transport_by() As String
        Get
            Return _Transport_by
        End Get
        Set(ByVal value As String)
            _Transport_by = value
        End Set
    End Property
    Public Property Origin_Port_Id() As String
        Get
            Return _Origin_Port_Id
        End Get
        Set(ByVal value As String)
            _Origin_Port_Id = value
        End Set
    End Property
    Public Property Origin_Country_Id() As String
        Get
            Return _Origin_Country_Id
        End Get
        Set(ByVal value As String)
            _Origin_Country_Id = value
        End Set
    End Property
    Public Property Destination_Port_Id() As String
        Get
            Return _Destination_Port_Id
        End Get
        Set(ByVal value As String)
            _Destination_Port_Id = value
        End Set
    End Property
    Public Property Destination_Country_Id() As String
        Get
            Return _Destination_Country_Id
        End Get
        Set(ByVal value As String)
            _Destination_Country_Id = value
        End Set
    End Property
    Public Property Terminal_Id() As String
        Get
            Return _Terminal_Id
        End Get
        Set(ByVal value As String)
            _Terminal_Id = value
        End Set
    End Property
    Public Property SO_No() As String
        Get
            Return _SO_No
        End Get
        Set(ByVal value As String)
            _SO_No = value
        End Set
    End Property
    Public Property Invoice_No() As String
        Get
            Return _Invoice_No
        End Get
        Set(ByVal value As String)
            _Invoice_No = value
        End Set
    End Property
    Public Property ASN_No() As String
        Get
            Return _ASN_No
        End Get
        Set(ByVal value As String)
            _ASN_No = value
        End Set
    End Property
    Public Property Declaration_No() As String
        Get
            Return _Declaration_No
        End Get
        Set(ByVal value As String)
            _Declaration_No = value
        End Set
    End Property
    Public Property Serial_No() As String
        Get
            Return _serial_No
        End Get
        Set(ByVal value As String)
            _serial_No = value
        End Set
    End Property

    ''' <summary>
    ''' Drops the references to the result table and scalar output. After this, Clear throws a
    ''' NullReferenceException because _dataTable is Nothing, until a query assigns a new table.
    ''' </summary>
    Sub Dispose()
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    ''' <summary>
    ''' Removes the rows of the current table but keeps its columns, and resets ScalarOutput to an
    ''' empty string. Because getFieldConfig and getFieldConfig_Validate return this same object, a
    ''' table a caller got from them is emptied too.
    ''' </summary>
    Sub Clear()
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub
    ''' <summary>
    ''' Loads withdraw headers together with the customer's Id, Name and Title. The LEFT OUTER JOIN
    ''' keeps a withdraw whose Customer_Index matches no ms_Customer row, and those three columns
    ''' come back null for it.
    ''' </summary>
    Sub SearchData_Click(ByVal strCondition As String)
        Dim sqlSearch As String = ""
        Dim sqlCondition As String = ""
        Try
            sqlSearch = " SELECT dbo.tb_Withdraw.*, dbo.ms_Customer.Customer_Id, dbo.ms_Customer.Customer_Name, dbo.ms_Customer.Title"
            sqlSearch += " FROM  dbo.tb_Withdraw LEFT OUTER JOIN "
            sqlSearch += " dbo.ms_Customer ON dbo.tb_Withdraw.Customer_Index = dbo.ms_Customer.Customer_Index "
            ' strCondition is placed after WHERE exactly as given, so it must be valid SQL over
            ' both joined tables, with any quotes in its values already doubled. Customer_Index
            ' exists in both tables and has to be qualified, such as
            ' dbo.tb_Withdraw.Customer_Index. An empty string adds no WHERE and returns every
            ' withdraw row; "Withdraw_No = 'A1'" yields "... where Withdraw_No = 'A1'".
            If strCondition <> "" Then
                sqlCondition = " where " & strCondition
            End If

            SetSQLString = sqlSearch & sqlCondition
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception

            ' Rethrows to the caller; the Finally block still calls disconnectDB before the
            ' exception leaves this method.
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as SearchData_Click but over VIEW_WithDrawAssetHeader alone. The condition must
    ''' use that view's column names, and an empty condition returns the whole view.
    ''' </summary>
    Sub SearchData_WithDrawAssetHeader(ByVal strCondition As String)
        Dim sqlSearch As String = ""
        Dim sqlCondition As String = ""
        Try
            sqlSearch = " select *"
            sqlSearch += " FROM VIEW_WithDrawAssetHeader "
            If strCondition <> "" Then
                sqlCondition = " where " & strCondition
            End If
            SetSQLString = sqlSearch & sqlCondition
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
    ''' Reads the VIEW_SO_Auto_Withdraw rows for one SalesOrder_Index and replaces _dataTable with
    ''' them.
    ''' </summary>
    Public Sub getSO_Auto_WithdrawHeader(ByVal SalesOrder_Index As String)
        Dim sqlSearch As String = ""
        Try
            sqlSearch = " select * from VIEW_SO_Auto_Withdraw"
            ' Single quotes in the key are doubled so the value stays inside the string literal; a
            ' key AB'C becomes 'AB''C' in the WHERE clause.
            sqlSearch &= " WHERE SalesOrder_Index ='" & Replace(SalesOrder_Index, "'", "''") & "' "

            sqlSearch = sqlSearch

            SetSQLString = sqlSearch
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
    ''' Same as getSO_Auto_WithdrawHeader but keyed by Reserve_Index in VIEW_Reserve_Auto_Withdraw,
    ''' with the same quote doubling.
    ''' </summary>
    Public Sub getReserve_Auto_WithdrawHeader(ByVal Reserve_Index As String)
        Dim sqlSearch As String = ""
        Try
            sqlSearch = " select * from VIEW_Reserve_Auto_Withdraw"
            sqlSearch &= " WHERE Reserve_Index ='" & Replace(Reserve_Index, "'", "''") & "' "

            sqlSearch = sqlSearch

            SetSQLString = sqlSearch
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
    ''' Loads the VIEW_Tran_withdraw rows whose Withdraw_No equals the argument exactly, after
    ''' doubling its single quotes. The WHERE clause is built into sqlSearch itself, so the empty
    ''' sqlCondition appended below adds nothing.
    ''' </summary>
    Public Sub getWithdraw(ByVal withdraw_No As String)
        Dim sqlSearch As String = ""
        Dim sqlCondition As String = ""
        Try
            sqlSearch = "   select * "
            sqlSearch &= "  from  VIEW_Tran_withdraw "
            sqlSearch &= "  where Withdraw_No = '" & Replace(withdraw_No, "'", "''") & "'"


            SetSQLString = sqlSearch & sqlCondition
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
    ''' Writes the properties listed in the SET clause to the tb_Withdraw row whose Withdraw_Index
    ''' matches, then sets Status_Id to 1 on the tb_WithDrawTruckOut rows with the same
    ''' WithDraw_Index. Both statements run between the single connectDB at the start and
    ''' disconnectDB in Finally. No transaction is opened in this method, so if the second statement
    ''' throws, the first has already been executed.
    ''' </summary>
    Sub Update_Withdraw()
        Dim strCmd As String = ""
        '------------ tb_Withdraw -------------'
        Try
            connectDB()
            strCmd = " UPDATE tb_Withdraw "
            strCmd &= " SET "
            strCmd += " Withdraw_No=@Withdraw_No,Withdraw_Date=@Withdraw_Date,Customer_Index=@Customer_Index,Department_Index=@Department_Index,DocumentType_Index=@DocumentType_Index,"
            strCmd += " Ref_No1=@Ref_No1,Ref_No2=@Ref_No2,Ref_No3=@Ref_No3,Ref_No4=@Ref_No4,Ref_No5=@Ref_No5, "
            strCmd += " Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5,"
            strCmd += " Str6=@Str6,Str7=@Str7,Str8=@Str8,Str9=@Str9,Str10=@Str10,"
            strCmd += " Contact_Name=@Contact_Name,Comment=@Comment,ASN_No=@ASN_No,Departure_Date=@Departure_Date,Arrival_Date=@Arrival_Date,"
            ' update_date comes from the server's getdate(), so the Update_date property is not
            ' sent; update_by and update_branch come from the caller.
            strCmd += " Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5,update_date=getdate(),update_by=@update_by,update_branch=@update_branch, "
            strCmd += " Customer_Shipping_Index=@Customer_Shipping_Index,Driver_Index=@Driver_Index,Round=@Round,Leave_Time=@Leave_Time,Factory_In=@Factory_In,Factory_Out=@Factory_Out,Return_Time=@Return_Time,SO_No=@SO_No,Invoice_No=@Invoice_No,"
            strCmd += " Vassel_Name=@Vassel_Name, Flight_No=@Flight_No, Vehicle_No=@Vehicle_No, Transport_by=@Transport_by, Origin_Port_Id=@Origin_Port_Id, Origin_Country_Id=@Origin_Country_Id, Destination_Port_Id=@Destination_Port_Id, "
            strCmd += " Destination_Country_Id=@Destination_Country_Id, Terminal_Id=@Terminal_Id,HandlingType_Index=@HandlingType_Index, ApprovedBy_Name=@ApprovedBy_Name,Checker_Name=@Checker_Name,Shipper_Index=@Shipper_Index"
            ' Withdraw_No is among the columns set, so this statement can also change a withdraw's
            ' number; the row is found only by Withdraw_Index.
            strCmd += " WHERE Withdraw_Index=@Withdraw_Index "
            With SQLServerCommand
                ' SQLServerCommand is inherited and reused across calls, so its parameters are
                ' cleared before this statement's set is added. Adding the same names again
                ' without clearing would give the command duplicate parameters.
                .Parameters.Clear()
                ' Index columns are sent as VarChar(13); a longer value is cut to 13 characters by
                ' the parameter size when sent.
                .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = _withdraw_Index
                .Parameters.Add("@Withdraw_No", SqlDbType.VarChar, 50).Value = _withdraw_No
                ' The format keeps only year, month and day plus a trailing space, so the time is
                ' dropped: a value at 14:35 is stored as that day at 00:00. In a .NET custom
                ' format, "/" and yyyy follow the current culture's date separator and calendar,
                ' so the text depends on the machine's culture settings.
                .Parameters.Add("@Withdraw_Date", SqlDbType.SmallDateTime, 4).Value = Format(_withdraw_Date, "yyyy/MM/dd ").ToString()
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _customer_Index
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _department_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _documentType_Index
                ' Contact_Name and Comment are sent as NVarChar (Unicode), unlike the VarChar
                ' reference fields. Comment is cut at 255 characters and Contact_Name at 50.
                .Parameters.Add("@Contact_Name", SqlDbType.NVarChar, 50).Value = _contact_Name
                .Parameters.Add("@Comment", SqlDbType.NVarChar, 255).Value = _comment
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _ref_No2
                .Parameters.Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _ref_No3
                .Parameters.Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _ref_No4
                .Parameters.Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _ref_No5

                ' Str1 to Str10 are sent as NVarChar(100), so a longer value is cut to 100
                ' characters when sent.
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = _str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = _str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = _str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = _str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = _str5
                .Parameters.Add("@Str6", SqlDbType.NVarChar, 100).Value = _str6
                .Parameters.Add("@Str7", SqlDbType.NVarChar, 100).Value = _str7
                .Parameters.Add("@Str8", SqlDbType.NVarChar, 100).Value = _str8
                .Parameters.Add("@Str9", SqlDbType.NVarChar, 100).Value = _str9
                .Parameters.Add("@Str10", SqlDbType.NVarChar, 100).Value = _str10
                .Parameters.Add("@Status", SqlDbType.Int, 4).Value = 1
                ' Flo1 to Flo5 go as SQL float, whose 8 bytes match a Double with no conversion.
                .Parameters.Add("@Flo1", SqlDbType.Float, 8).Value = _flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 8).Value = _flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 8).Value = _flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 8).Value = _flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 8).Value = _flo5
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                ' Reads the Update_branch property rather than the field, but that property
                ' returns _update_branch unchanged, so the value is the same.
                .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = Update_branch
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Index
                .Parameters.Add("@Driver_Index", SqlDbType.VarChar, 13).Value = _Driver_Index
                ' The text carries hours, minutes and seconds, but SmallDateTime stores no
                ' seconds, so the seconds in these values do not reach the column. The culture
                ' note on @Withdraw_Date applies here as well.
                .Parameters.Add("@Round", SqlDbType.SmallDateTime, 4).Value = Format(_Round, "yyyy/MM/dd HH:mm:ss").ToString()
                .Parameters.Add("@Leave_Time", SqlDbType.SmallDateTime, 4).Value = Format(_Leave_Time, "yyyy/MM/dd HH:mm:ss").ToString()
                .Parameters.Add("@Factory_In", SqlDbType.SmallDateTime, 4).Value = Format(_Factory_In, "yyyy/MM/dd HH:mm:ss").ToString()
                .Parameters.Add("@Factory_Out", SqlDbType.SmallDateTime, 4).Value = Format(_Factory_Out, "yyyy/MM/dd HH:mm:ss").ToString()
                .Parameters.Add("@Return_Time", SqlDbType.SmallDateTime, 4).Value = Format(_Return_Time, "yyyy/MM/dd HH:mm:ss").ToString()
                .Parameters.Add("@Vassel_Name", SqlDbType.VarChar, 50).Value = _Vassel_Name
                .Parameters.Add("@Flight_No", SqlDbType.VarChar, 50).Value = _Flight_No
                .Parameters.Add("@Vehicle_No", SqlDbType.VarChar, 50).Value = _Vehicle_No
                .Parameters.Add("@Transport_by", SqlDbType.VarChar, 50).Value = _Transport_by
                .Parameters.Add("@Origin_Port_Id", SqlDbType.VarChar, 50).Value = _Origin_Port_Id
                .Parameters.Add("@Origin_Country_Id", SqlDbType.VarChar, 50).Value = _Origin_Country_Id
                .Parameters.Add("@Destination_Port_Id", SqlDbType.VarChar, 50).Value = _Destination_Port_Id
                .Parameters.Add("@Destination_Country_Id", SqlDbType.VarChar, 50).Value = _Destination_Country_Id
                .Parameters.Add("@Terminal_Id", SqlDbType.VarChar, 50).Value = _Terminal_Id
                .Parameters.Add("@HandlingType_Index", SqlDbType.VarChar, 13).Value = _HandlingType_Index
                .Parameters.Add("@SO_No", SqlDbType.VarChar, 50).Value = _SO_No
                .Parameters.Add("@Invoice_No", SqlDbType.VarChar, 50).Value = _Invoice_No
                .Parameters.Add("@ASN_No", SqlDbType.VarChar, 50).Value = _ASN_No
                ' Departure_Date and Arrival_Date keep their time of day, unlike Withdraw_Date,
                ' which is sent as a date only.
                .Parameters.Add("@Departure_Date", SqlDbType.SmallDateTime, 4).Value = Format(_Departure_Date, "yyyy/MM/dd HH:mm:ss").ToString()
                .Parameters.Add("@Arrival_Date", SqlDbType.SmallDateTime, 4).Value = Format(_Arrival_Date, "yyyy/MM/dd HH:mm:ss").ToString()

                ' ApprovedBy_Name and Checker_Name are VarChar(100), wider than the 50 used for
                ' most other text in this statement.
                .Parameters.Add("@ApprovedBy_Name", SqlDbType.VarChar, 100).Value = _ApprovedBy_Name
                .Parameters.Add("@Checker_Name", SqlDbType.VarChar, 100).Value = _Checker_Name
                .Parameters.Add("@Shipper_Index", SqlDbType.VarChar, 13).Value = _Shipper_Index

            End With

            ' The text, command type and execution mode are set only after all parameters are
            ' attached, and then EXEC_Command runs. The same three settings are repeated for the
            ' second statement below.
            SetSQLString = strCmd
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.Command
            EXEC_Command()


            ' The SET assigns WithDraw_Index its own value, so only Status_Id changes, to 1, on
            ' each tb_WithDrawTruckOut row carrying this withdraw's index, with its quotes
            ' doubled. Zero matching rows is not an SQL error.
            strCmd = " UPDATE tb_WithDrawTruckOut SET  "
            strCmd &= " WithDraw_Index='" & Replace(_withdraw_Index, "'", "''") & "' ,Status_Id =1 "
            strCmd &= " WHERE WithDraw_Index='" & Replace(_withdraw_Index, "'", "''") & "'"

            SetSQLString = strCmd
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.Command
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Looks up SKU and package details by package barcode. Each row needs an ms_SKURatio row for
    ''' the SKU and an ms_Package row for that ratio's package, since those joins are inner.
    ''' Location, product, product type, brand and model are left joins and give nulls when absent.
    ''' When there is no dimension type, ISNULL defaults DimensionRatio to 1 and DimensionType_Id to
    ''' an empty N string.
    ''' </summary>
    Sub getSKU_Detail_ByCode_Package(ByVal pstrBarCodePackage As String)
        Dim sqlSearch As String = ""
        Try

            sqlSearch = "SELECT     dbo.ms_SKU.Sku_Index, dbo.ms_SKU.Package_Index, dbo.ms_SKU.Sku_Id, dbo.ms_SKU.Str1, dbo.ms_Package.Description AS Package, "
            sqlSearch &= "     dbo.ms_Package.Description AS Sku_PackageDescription, dbo.ms_Model.Description AS Model, dbo.ms_Brand.Description AS Brand, "
            sqlSearch &= "       dbo.ms_SKU.Str10 AS Group_Sku, dbo.ms_ProductType.Description AS ProductType, dbo.ms_ProductType.ProductType_Id, dbo.ms_SKU.status_id, "
            sqlSearch &= "       dbo.ms_SKU.Price1, dbo.ms_SKU.Unit_Width AS _W, dbo.ms_SKU.Unit_Length AS _L, dbo.ms_SKU.Unit_Height AS _H, dbo.ms_SKU.Unit_Volume, "
            sqlSearch &= "       dbo.ms_SKU.UnitWeight_Index AS UnitWeight, dbo.ms_SKU.Barcode1, dbo.ms_SKU.Barcode2, dbo.ms_SKU.RFIDCode, dbo.ms_SKU.Str1 AS Product_Name_th, "
            sqlSearch &= "       dbo.ms_SKU.Str2 AS Product_Name_eng, dbo.ms_Location.Location_Index, dbo.ms_Location.Location_Alias, dbo.ms_SKU.Item_Package_index, "
            sqlSearch &= "      dbo.ms_SKU.Customer_Index, dbo.ms_SKU.Str4, dbo.ms_SKU.Str5, dbo.ms_Package.Barcode, dbo.ms_SKU.Qty_Per_Pallet, dbo.ms_SKU.Price2, "
            sqlSearch &= "      ISNULL(dbo.ms_DimensionType.Ratio, 1) AS DimensionRatio, ISNULL(dbo.ms_DimensionType.DimensionType_Id, N'') AS DimensionType_Id, "
            ' Unit_Height, Unit_Width and Unit_Length here come from the package's dimensions,
            ' while the SKU's own unit sizes come back under _H, _W and _L, so the two sets can
            ' differ in one row.
            sqlSearch &= "       dbo.ms_Package.Dimension_Hi AS Unit_Height, dbo.ms_Package.Dimension_Wd AS Unit_Width, dbo.ms_Package.Dimension_Len AS Unit_Length"
            sqlSearch &= "       ,dbo.ms_SKURatio.Ratio AS Ratio"
            ' The RIGHT OUTER JOIN, whose ON clause comes at the very end, wraps the whole
            ' package, SKU and ratio chain. Every row of that chain is therefore kept whether or
            ' not ms_DimensionType has a match.
            sqlSearch &= " FROM         dbo.ms_DimensionType RIGHT OUTER JOIN"
            sqlSearch &= "   dbo.ms_Package INNER JOIN"
            sqlSearch &= "    dbo.ms_SKU INNER JOIN"
            sqlSearch &= "    dbo.ms_SKURatio ON dbo.ms_SKU.Sku_Index = dbo.ms_SKURatio.Sku_Index ON "
            sqlSearch &= "     dbo.ms_Package.Package_Index = dbo.ms_SKURatio.Package_Index LEFT OUTER JOIN"
            sqlSearch &= "     dbo.ms_Location ON dbo.ms_SKU.Location_Index = dbo.ms_Location.Location_Index LEFT OUTER JOIN"
            sqlSearch &= "     dbo.ms_Product ON dbo.ms_SKU.Product_Index = dbo.ms_Product.Product_Index LEFT OUTER JOIN"
            sqlSearch &= "     dbo.ms_ProductType ON dbo.ms_Product.ProductType_Index = dbo.ms_ProductType.ProductType_Index LEFT OUTER JOIN"
            sqlSearch &= "     dbo.ms_Brand ON dbo.ms_SKU.Brand_Index = dbo.ms_Brand.Brand_Index LEFT OUTER JOIN"
            sqlSearch &= "      dbo.ms_Model ON dbo.ms_SKU.Model_Index = dbo.ms_Model.Model_Index ON "
            sqlSearch &= " dbo.ms_DimensionType.DimensionType_Index = dbo.ms_Package.DimensionType_Index"
            ' SKUs with status_id -1 are excluded. The barcode is compared after its quotes are
            ' doubled, and a barcode shared by the ratios of several SKUs returns one row per
            ' match.
            sqlSearch &= " WHERE  dbo.ms_SKU.status_id  not in (-1) "
            sqlSearch &= " AND Barcode='" & Replace(pstrBarCodePackage, "'", "''") & "'"

            SetSQLString = sqlSearch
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
    ''' Returns the config_Withdraw rows with IsUse = 0 as the same object now held in _dataTable. A
    ''' later Clear therefore empties the returned table, while a later query replaces the field but
    ''' not the caller's reference.
    ''' </summary>
    Function getFieldConfig() As DataTable
        Try
            Dim sqlSearch = " SELECT *    FROM   config_Withdraw  WHERE IsUse=0 "
            SetSQLString = sqlSearch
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
    ''' Like getFieldConfig but selects only the rows with IsUse = 1 and IsRequired = 1; the result
    ''' also replaces _dataTable and is the object returned.
    ''' </summary>
    Function getFieldConfig_Validate() As DataTable
        Try
            Dim sqlSearch = " SELECT *    FROM   config_Withdraw  WHERE IsUse=1 AND IsRequired = 1 "
            SetSQLString = sqlSearch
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
End Class
