' Maps one row of tb_Reserve onto a set of fields and moves it to and from SQL Server through the
' connection and command members reached through DBType_SQLServer. Callers fill the properties,
' then call Insert or Update, which bind every persisted field to a typed parameter on the shared
' SQLServerCommand and run a non-query. Delete marks the row with Status -1 and leaves it in
' place. The read methods set the SQL text, connect, fill, and store the result in the shared
' _dataTable exposed by the DataTable property. Every database method disconnects in its Finally
' block, and each call replaces or empties _dataTable, so a caller must keep or use a result
' before making the next call.
Imports System
Imports System.Data
Imports System.Data.SqlClient
'-----Import  WMS namespace------'
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_Datalayer
Imports WMS_STD_Master_Datalayer

''' <summary>
''' One instance carries one header's values plus the last read result. Fields keep their values
''' between calls, so reusing an instance for a second Insert re-sends the first header's data
''' except what the caller has overwritten.
''' </summary>
Public Class tb_Reserve
    Inherits WMS_STD_Formula.DBType_SQLServer


    ''' <summary>
    ''' Holds the result of the most recent read. ReserveView, getReserveHeader and both config
    ''' readers replace it with a new table, and Clear empties it in place. Insert, Update and
    ''' Delete swap in an empty table in their Finally blocks, and Dispose sets it to Nothing.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Assigned only here, by Clear (empty string) and by Dispose (Nothing); none of the queries in
    ''' this class write it.
    ''' </summary>
    Private _scalarOutput As String = ""
    ''' <summary>
    ''' Key of the row. Update matches on it in its WHERE clause and Delete uses it to pick the row
    ''' to mark. It is sent as VarChar of size 13, so a longer string is cut to its first 13
    ''' characters before it reaches the server.
    ''' </summary>
    Private _Reserve_Index As String = ""
    Private _Reserve_No As String = ""
    ''' <summary>
    ''' Date fields start at the Date default, 1 January of year 1, which is below the lowest value
    ''' SQL Server DateTime (1753) and SmallDateTime (1900) accept. Each date must therefore be set
    ''' before Insert or Update, or converting the parameter fails and the call throws.
    ''' </summary>
    Private _Reserve_Date As Date
    Private _Carrier_Index As String = ""
    Private _Customer_Receive_Location_Index As String = ""
    Private _Expected_Delivery_Date As Date
    Private _Delivery_Date As Date
    Private _Customer_Shipping_Index As String = ""
    Private _Department_Index As String = ""
    Private _DocumentType_Index As String = ""
    Private _Remark As String = ""
    Private _Credit_Term As String = ""
    Private _Currency_Index As String = ""
    ''' <summary>
    ''' Sent as SQL float, the server type that matches a .NET Double, so the value is stored
    ''' without conversion.
    ''' </summary>
    Private _Exchange_Rate As Double
    Private _PaymentMethod_Index As String = ""
    Private _Payment_Ref As String = ""
    Private _FullPaid_Date As Date
    ''' <summary>
    ''' Amount, discount, deposit, total, VAT and net amounts are stored exactly as given. Nothing
    ''' in this class computes any of them from the others, so each column receives whatever the
    ''' caller last set.
    ''' </summary>
    Private _Amount As Double
    ''' <summary>
    ''' Holds whole percentages only, as _VAT_Percent does; both are sent as SQL int.
    ''' </summary>
    Private _Discount_Percent As Integer
    Private _Discount_Amt As Double
    Private _Deposit_Amt As Double
    Private _Total_Amt As Double
    Private _VAT_Percent As Integer
    Private _VAT As Double
    Private _Net_Amt As Double
    ''' <summary>
    ''' Insert and Update bind Str1 to Str8 as NVarChar 100 and Str9 and Str10 as NVarChar 2000; the
    ''' Flo fields go out as float like the amounts.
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
    ''' The add, update and cancel dates are bound as SmallDateTime, which stores whole minutes and
    ''' accepts only years 1900 through 2079.
    ''' </summary>
    Private _add_by As String = ""
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String = ""
    Private _update_date As Date
    Private _update_branch As Integer
    Private _cancel_by As String = ""
    Private _cancel_date As Date
    Private _cancel_branch As Integer
    ''' <summary>
    ''' Insert and Update write the Status column from this field. Delete sets the column to -1 in
    ''' the database without touching this field, so after Delete the object still holds the earlier
    ''' status.
    ''' </summary>
    Private _Status As Integer
    Private _Salesman_Index As String = ""
    Private _Sales_Region_Index As String = ""
    Private _Promotion_Index As String = ""
    Private _CommissionGroup_Index As String = ""
    Private _Supplier_Index As String = ""
    Private _Customer_Index As String = ""
    ''' <summary>
    ''' Bound by Insert and Update like the other index fields, but it has no property. From outside
    ''' the class it therefore keeps its initial empty string.
    ''' </summary>
    Private _Customer_Shipping_Location_Index As String = ""
    ''' <summary>
    ''' _comment, _ApprovedBy_Name, _Checker_Name and _Invoice_No live on the object only. Neither
    ''' Insert nor Update lists them, so values set through their properties are not written to
    ''' tb_Reserve.
    ''' </summary>
    Private _comment As String = ""
    Private _ApprovedBy_Name As String = ""
    Private _Checker_Name As String = ""
    Private _Invoice_No As String = ""

    ''' <summary>
    ''' Returns the table object the class holds, not a copy. A later Clear empties the rows a
    ''' caller already has, while a later read or write replaces the reference and leaves the
    ''' caller's table as it was.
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
    Public Property Reserve_Index() As String
        Get
            Return _Reserve_Index
        End Get
        Set(ByVal Value As String)
            _Reserve_Index = Value
        End Set
    End Property
    Public Property Reserve_No() As String
        Get
            Return _Reserve_No
        End Get
        Set(ByVal Value As String)
            _Reserve_No = Value
        End Set
    End Property
    Public Property Reserve_Date() As Date
        Get
            Return _Reserve_Date
        End Get
        Set(ByVal Value As Date)
            _Reserve_Date = Value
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
    Public Property FullPaid_Date() As Date
        Get
            Return _FullPaid_Date
        End Get
        Set(ByVal Value As Date)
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
    Public Property Discount_Percent() As Integer
        Get
            Return _Discount_Percent
        End Get
        Set(ByVal Value As Integer)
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
    Public Property VAT_Percent() As Integer
        Get
            Return _VAT_Percent
        End Get
        Set(ByVal Value As Integer)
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
    Public Property Comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal value As String)
            _comment = value
        End Set
    End Property
    Public Property Invoice_No() As String
        Get
            Return _Invoice_No
        End Get
        Set(ByVal Value As String)
            _Invoice_No = Value
        End Set
    End Property

    ''' <summary>
    ''' Drops the references to the result table and the scalar output; it does not disconnect.
    ''' After it, call Clear only once a read or write has given _dataTable a new table, because
    ''' Clear works on the existing object.
    ''' </summary>
    Public Sub Dispose()
        Me._dataTable = Nothing
        Me._scalarOutput = Nothing

    End Sub

    '---- Clear -------'
    Public Sub Clear()
        ' Clears rows on the existing table object, so any reference handed out earlier by
        ' DataTable or by a config reader is emptied too.
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub

    ''' <summary>
    ''' Reads VIEW_ReserveHeader filtered by the caller's fragment. strAND is appended verbatim
    ''' after WHERE 1=1, so it must begin with a space and AND. For example, " AND Reserve_No =
    ''' 'R1'" yields "... WHERE   1=1 AND Reserve_No = 'R1'", and an empty string returns every row
    ''' of the view.
    ''' </summary>
    Public Sub ReserveView(ByVal strAND As String)
        Dim strSQL As String = " "
        Try
            ' The constant 1=1 lets any filter be written the same way, as an AND clause, whether
            ' or not other conditions follow it.
            strSQL = " SELECT     *  " & _
                        "FROM VIEW_ReserveHeader " & _
                        " WHERE   1=1"

            ' The SQL goes in through SetSQLString before connecting, since EXEC_DataAdapter takes
            ' no statement argument of its own.
            Me.SetSQLString = strSQL & strAND
            Call Me.connectDB()
            Call Me.EXEC_DataAdapter()
            ' Replaces the reference; a table returned to a caller earlier is left as it was.
            Me._dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            ' In Finally so the connection is released whether the query succeeded or threw; the
            ' exception still reaches the caller after this runs.
            Call Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the rows for one Reserve_Index from VIEW_ReserveHeader_MainLoad into _dataTable. The
    ''' index goes into the SQL as a quoted literal, with each single quote doubled so it stays
    ''' inside the literal: an index A'1 becomes 'A''1'. An index with no match leaves _dataTable
    ''' without rows.
    ''' </summary>
    Public Sub getReserveHeader(ByVal Reserve_Index As String)

        Dim strSQL As String = ""
        Dim strOrderBy As String = ""
        Try
            ' "*from" parses as "* from", so the select list is every column of the view.
            strSQL += " select *from  VIEW_ReserveHeader_MainLoad "
            strSQL += " where Reserve_Index = '" & Replace(Reserve_Index, "'", "''") & "'"
            ' Ordering by Reserve_No fixes the row order whenever the view returns more than one
            ' row for the index.
            strOrderBy += " ORDER BY Reserve_No "
            strSQL += strOrderBy
            Me.SetSQLString = strSQL

            Call Me.connectDB()
            Call Me.EXEC_DataAdapter()
            ' The method returns nothing; callers read the loaded rows through the DataTable
            ' property.
            Me._dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Call Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the config_Reserve rows whose IsUse is 0 and returns the same object it stores in
    ''' _dataTable. The return value and the DataTable property refer to one table until the next
    ''' call replaces it.
    ''' </summary>
    Public Function getFieldConfig_Reserve() As DataTable
        Try
            Dim strSQL As String = " SELECT *    " & _
                                   "FROM   config_Reserve " & _
                                   " WHERE IsUse=0 "

            Me.SetSQLString = strSQL
            Me.connectDB()
            EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable()
            Return Me._dataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Follows the pattern of getFieldConfig_Reserve but reads config_ReserveItem. Calling one
    ''' reader after the other replaces _dataTable, so a caller needing both results must keep the
    ''' first returned reference.
    ''' </summary>
    Public Function getField_Reserv() As DataTable
        Try
            Dim strSQL As String = " SELECT *    " & _
                                   "FROM   config_ReserveItem " & _
                                   " WHERE IsUse=0 "

            Me.SetSQLString = strSQL
            Me.connectDB()
            EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable()
            Return Me._dataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    '---- Insert tb_Reserve -----'
    Public Sub Insert()
        ' Writes one new tb_Reserve row from the current fields. The column list, the VALUES list
        ' and the parameters below each name the same 57 columns; a column added to one of the
        ' three must be added to the other two, or the statement no longer matches.
        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO tb_Reserve(Reserve_Index,Reserve_No,Reserve_Date,Carrier_Index,Customer_Receive_Location_Index,Expected_Delivery_Date,Delivery_Date,Customer_Shipping_Index,Department_Index,DocumentType_Index,Remark,Credit_Term,Currency_Index,Exchange_Rate,PaymentMethod_Index,Payment_Ref,FullPaid_Date,Amount,Discount_Percent,Discount_Amt,Deposit_Amt,Total_Amt,VAT_Percent,VAT,Net_Amt,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,cancel_by,cancel_date,cancel_branch,Status,Salesman_Index,Sales_Region_Index,Promotion_Index,CommissionGroup_Index,Supplier_Index,Customer_Index,Customer_Shipping_Location_Index)       VALUES(@Reserve_Index,@Reserve_No,@Reserve_Date,@Carrier_Index,@Customer_Receive_Location_Index,@Expected_Delivery_Date,@Delivery_Date,@Customer_Shipping_Index,@Department_Index,@DocumentType_Index,@Remark,@Credit_Term,@Currency_Index,@Exchange_Rate,@PaymentMethod_Index,@Payment_Ref,@FullPaid_Date,@Amount,@Discount_Percent,@Discount_Amt,@Deposit_Amt,@Total_Amt,@VAT_Percent,@VAT,@Net_Amt,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@cancel_by,@cancel_date,@cancel_branch,@Status,@Salesman_Index,@Sales_Region_Index,@Promotion_Index,@CommissionGroup_Index,@Supplier_Index,@Customer_Index,@Customer_Shipping_Location_Index)"

            ' SQLServerCommand is reached through Me and reused across calls. Clearing first
            ' removes the parameters of a previous Insert, Update or Delete, which would otherwise
            ' still be attached to the command.
            With Me.SQLServerCommand
                .Parameters.Clear()
                ' Index fields are VarChar 13. For variable-length types a string longer than the
                ' given size is cut to that size rather than rejected, so a 60-character
                ' Reserve_No is sent as its first 50 characters.
                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar, 13).Value = _Reserve_Index
                .Parameters.Add("@Reserve_No", SqlDbType.VarChar, 50).Value = _Reserve_No
                ' The size argument has no effect on fixed-size types such as DateTime, Float and
                ' Int; only their SqlDbType matters.
                .Parameters.Add("@Reserve_Date", SqlDbType.DateTime, 23).Value = _Reserve_Date
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = _Carrier_Index
                .Parameters.Add("@Customer_Receive_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Receive_Location_Index
                .Parameters.Add("@Expected_Delivery_Date", SqlDbType.DateTime, 23).Value = _Expected_Delivery_Date
                .Parameters.Add("@Delivery_Date", SqlDbType.DateTime, 23).Value = _Delivery_Date
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Index
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _Department_Index
                .Parameters.Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _DocumentType_Index
                ' Remark, Credit_Term, PaymentMethod_Index, Payment_Ref and the Str fields are
                ' NVarChar and sent as Unicode; the other text fields are VarChar and sent as
                ' non-Unicode text.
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
                ' SmallDateTime rounds to the nearest minute, so an add_date of 10:15:40 is stored
                ' as 10:16.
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
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Location_Index
            End With

            ' The SQL text, command type and non-query mode are all set on every write, so this
            ' method does not depend on what an earlier call left in the shared settings.
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text_
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            Call Me.connectDB()
            Call Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' In Finally so rows left in _dataTable by an earlier read are dropped after every
            ' write, successful or not. The disconnect follows so the connection is released even
            ' when EXEC_Command throws.
            _dataTable = New DataTable
            Call Me.disconnectDB()
        End Try
    End Sub

    '---- Update tb_Reserve ----'
    Public Sub Update()
        ' Overwrites every listed column of the row whose Reserve_Index equals the field, using
        ' the fields as they stand, including the add and cancel values. A caller must first put
        ' the stored values back into any fields it does not mean to change. An index with no
        ' matching row updates nothing.
        Dim strSQL As String = " "
        Try
            ' Reserve_Index appears in both SET and WHERE through the same parameter, so the key
            ' is written back unchanged; the key cannot be changed here, since the new value would
            ' also be the one searched for.
            strSQL = " UPDATE tb_Reserve SET " & _
                "Reserve_Index=@Reserve_Index, " & _
                "    Reserve_No=@Reserve_No, " & _
                "    Reserve_Date=@Reserve_Date, " & _
                "    Carrier_Index=@Carrier_Index, " & _
                "    Customer_Receive_Location_Index=@Customer_Receive_Location_Index, " & _
                "    Expected_Delivery_Date=@Expected_Delivery_Date, " & _
                "    Delivery_Date=@Delivery_Date, " & _
                "    Customer_Shipping_Index=@Customer_Shipping_Index, " & _
                "    Department_Index=@Department_Index, " & _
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
                "    add_by=@add_by, " & _
                "    add_date=@add_date, " & _
                "    add_branch=@add_branch, " & _
                "    update_by=@update_by, " & _
                "    update_date=@update_date, " & _
                "    update_branch=@update_branch, " & _
                "    cancel_by=@cancel_by, " & _
                "    cancel_date=@cancel_date, " & _
                "    cancel_branch=@cancel_branch, " & _
                "    Status=@Status, " & _
                "    Salesman_Index=@Salesman_Index, " & _
                "    Sales_Region_Index=@Sales_Region_Index, " & _
                "    Promotion_Index=@Promotion_Index, " & _
                "    CommissionGroup_Index=@CommissionGroup_Index, " & _
                "    Supplier_Index=@Supplier_Index, " & _
                "    Customer_Index=@Customer_Index, " & _
                "    Customer_Shipping_Location_Index=@Customer_Shipping_Location_Index        " & _
                    "    WHERE          Reserve_Index = @Reserve_Index"

            ' This parameter block matches Insert's one for one; keep types and sizes identical in
            ' both so the two writes store a field the same way.
            With Me.SQLServerCommand
                .Parameters.Clear()
                ' The single @Reserve_Index parameter serves both its SET use and its WHERE use in
                ' the statement.
                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar, 13).Value = _Reserve_Index
                .Parameters.Add("@Reserve_No", SqlDbType.VarChar, 50).Value = _Reserve_No
                .Parameters.Add("@Reserve_Date", SqlDbType.DateTime, 23).Value = _Reserve_Date
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = _Carrier_Index
                .Parameters.Add("@Customer_Receive_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Receive_Location_Index
                .Parameters.Add("@Expected_Delivery_Date", SqlDbType.DateTime, 23).Value = _Expected_Delivery_Date
                .Parameters.Add("@Delivery_Date", SqlDbType.DateTime, 23).Value = _Delivery_Date
                .Parameters.Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Index
                .Parameters.Add("@Department_Index", SqlDbType.VarChar, 13).Value = _Department_Index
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
                .Parameters.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Parameters.Add("@Customer_Shipping_Location_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Location_Index
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text_
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            Call Me.connectDB()
            Call Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = New DataTable
            Call Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Marks the row as deleted by setting Status to -1 instead of removing it, so the row stays in
    ''' tb_Reserve. The reads in this class add no Status condition of their own. An index matching
    ''' no row changes nothing and raises no SQL error.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE tb_Reserve SET Status=-1 WHERE Reserve_Index=@Reserve_Index"
            With Me.SQLServerCommand
                .Parameters.Clear()
                ' If() turns a Nothing index into an empty string so AddWithValue has a value to
                ' bind. AddWithValue infers NVarChar from a .NET String, unlike the VarChar 13
                ' that Insert and Update declare for the same key.
                .Parameters.AddWithValue("@Reserve_Index", If(Me._Reserve_Index, ""))
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text_
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            Call Me.connectDB()
            Call Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = New DataTable
            Call Me.disconnectDB()
        End Try
    End Sub

End Class
