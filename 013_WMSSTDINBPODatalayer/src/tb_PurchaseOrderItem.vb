' Maps one purchase-order item row onto fields and writes it to SQL Server through the members it
' inherits from DBType_SQLServer. Callers fill the public properties, then call Insert to add a
' row with every column bound as a typed parameter, or Delete to mark the rows matching
' PurchaseOrderItem_Index with -1 instead of removing them. Both methods follow the same order:
' clear and load parameters on the inherited SQLServerCommand, set the SQL text, command type and
' execution kind, connect, execute, and disconnect in Finally whether or not execution throws.
' Property values stay on the instance between calls, so a reused object keeps whatever an earlier
' row left in any property that is not reset.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports WMS_STD_Formula

''' <summary>
''' Each public property wraps one private field with no validation, so lengths and ranges are
''' checked only when SQL Server receives the parameters built in Insert.
''' </summary>
Public Class tb_PurchaseOrderItem
    Inherits DBType_SQLServer
#Region "Data Field Region"
    ''' <summary>
    ''' Starts as an empty DataTable, but the Finally blocks of Insert and Delete both set it to
    ''' Nothing, so after either call the DataTable property returns Nothing.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Private and never assigned by any method of this class, so ScalarOutput always returns the
    ''' empty string.
    ''' </summary>
    Private _scalarOutput As String = ""
#End Region

#Region "Constructor Region"

#End Region

#Region "Property Region"
    ''' <summary>
    ''' Hands out the field itself rather than a copy, so a caller holds the same reference, which
    ''' is Nothing once Insert or Delete has run.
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
#End Region


#Region "Primary Key Region"
#End Region

#Region "Attribute Region"
    Dim _PurchaseOrderItem_Index As String = ""
    ''' <summary>
    ''' Key that Delete matches on and the first column Insert writes; Insert declares it
    ''' VarChar(13), so the value should fit in 13 characters.
    ''' </summary>
    Public Property PurchaseOrderItem_Index() As String
        Get
            Return _PurchaseOrderItem_Index
        End Get
        Set(ByVal Value As String)
            _PurchaseOrderItem_Index = Value
        End Set
    End Property
    Dim _Percent_Over_Allow As Double
    Public Property Percent_Over_Allow() As Double
        Get
            Return _Percent_Over_Allow
        End Get
        Set(ByVal Value As Double)
            _Percent_Over_Allow = Value
        End Set
    End Property
    Dim _Percent_Under_Allow As Double
    Public Property Percent_Under_Allow() As Double
        Get
            Return _Percent_Under_Allow
        End Get
        Set(ByVal Value As Double)
            _Percent_Under_Allow = Value
        End Set
    End Property
    ''' <summary>
    ''' Sent as an Int by Insert; nothing in this class compares it with other items of the same
    ''' order, so duplicate sequence numbers are not rejected here.
    ''' </summary>
    Dim _Item_Seq As Integer
    Public Property Item_Seq() As Integer
        Get
            Return _Item_Seq
        End Get
        Set(ByVal Value As Integer)
            _Item_Seq = Value
        End Set
    End Property

    Dim _PurchaseOrder_Index As String = ""
    ''' <summary>
    ''' Links the item to its parent order row; like the other index keys it is bound as
    ''' VarChar(13).
    ''' </summary>
    Public Property PurchaseOrder_Index() As String
        Get
            Return _PurchaseOrder_Index
        End Get
        Set(ByVal Value As String)
            _PurchaseOrder_Index = Value
        End Set
    End Property

    Dim _Sku_Index As String = ""
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal Value As String)
            _Sku_Index = Value
        End Set
    End Property

    Dim _Package_Index As String = ""
    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal Value As String)
            _Package_Index = Value
        End Set
    End Property

    Dim _Ratio As Double
    Public Property Ratio() As Double
        Get
            Return _Ratio
        End Get
        Set(ByVal Value As Double)
            _Ratio = Value
        End Set
    End Property

    Dim _Total_Qty As Double
    Public Property Total_Qty() As Double
        Get
            Return _Total_Qty
        End Get
        Set(ByVal Value As Double)
            _Total_Qty = Value
        End Set
    End Property

    Dim _Qty As Double
    Public Property Qty() As Double
        Get
            Return _Qty
        End Get
        Set(ByVal Value As Double)
            _Qty = Value
        End Set
    End Property

    Dim _Weight As Double
    Public Property Weight() As Double
        Get
            Return _Weight
        End Get
        Set(ByVal Value As Double)
            _Weight = Value
        End Set
    End Property

    Dim _Volume As Double
    Public Property Volume() As Double
        Get
            Return _Volume
        End Get
        Set(ByVal Value As Double)
            _Volume = Value
        End Set
    End Property

    Dim _Serial_No As String = ""
    ''' <summary>
    ''' Bound as NVarChar(100) in Insert, so it may carry non-ASCII text up to that length.
    ''' </summary>
    Public Property Serial_No() As String
        Get
            Return _Serial_No
        End Get
        Set(ByVal Value As String)
            _Serial_No = Value
        End Set
    End Property

    Dim _Total_Received_Qty As Double
    Public Property Total_Received_Qty() As Double
        Get
            Return _Total_Received_Qty
        End Get
        Set(ByVal Value As Double)
            _Total_Received_Qty = Value
        End Set
    End Property

    Dim _Received_Qty As Double
    Public Property Received_Qty() As Double
        Get
            Return _Received_Qty
        End Get
        Set(ByVal Value As Double)
            _Received_Qty = Value
        End Set
    End Property

    Dim _Received_Weight As Double
    Public Property Received_Weight() As Double
        Get
            Return _Received_Weight
        End Get
        Set(ByVal Value As Double)
            _Received_Weight = Value
        End Set
    End Property

    Dim _Received_Volume As Double
    Public Property Received_Volume() As Double
        Get
            Return _Received_Volume
        End Get
        Set(ByVal Value As Double)
            _Received_Volume = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to Date.MinValue when never set and, unlike update_date and cancel_date, Insert
    ''' passes it unchanged to a DateTime parameter, so it has to be set to a date SQL Server's
    ''' DateTime type can hold before inserting.
    ''' </summary>
    Dim _Last_Received_Date As DateTime
    Public Property Last_Received_Date() As DateTime
        Get
            Return _Last_Received_Date
        End Get
        Set(ByVal Value As DateTime)
            _Last_Received_Date = Value
        End Set
    End Property

    Dim _UnitPrice As Double
    Public Property UnitPrice() As Double
        Get
            Return _UnitPrice
        End Get
        Set(ByVal Value As Double)
            _UnitPrice = Value
        End Set
    End Property

    Dim _Amount As Double
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
    End Property

    Dim _Currency_Index As String = ""
    Public Property Currency_Index() As String
        Get
            Return _Currency_Index
        End Get
        Set(ByVal Value As String)
            _Currency_Index = Value
        End Set
    End Property

    Dim _Discount_Amt As Double
    Public Property Discount_Amt() As Double
        Get
            Return _Discount_Amt
        End Get
        Set(ByVal Value As Double)
            _Discount_Amt = Value
        End Set
    End Property

    Dim _Total_Amt As Double
    Public Property Total_Amt() As Double
        Get
            Return _Total_Amt
        End Get
        Set(ByVal Value As Double)
            _Total_Amt = Value
        End Set
    End Property

    Dim _Status As Integer
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal Value As Integer)
            _Status = Value
        End Set
    End Property

    Dim _Remark As String = ""
    ''' <summary>
    ''' Remark and Reason are both bound as NVarChar(1000); an unset value is written as an empty
    ''' string, not NULL.
    ''' </summary>
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property

    Dim _Reason As String = ""
    Public Property Reason() As String
        Get
            Return _Reason
        End Get
        Set(ByVal Value As String)
            _Reason = Value
        End Set
    End Property

    Dim _Ref_No1 As String = ""
    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(ByVal Value As String)
            _Ref_No1 = Value
        End Set
    End Property

    Dim _Ref_No2 As String = ""
    Public Property Ref_No2() As String
        Get
            Return _Ref_No2
        End Get
        Set(ByVal Value As String)
            _Ref_No2 = Value
        End Set
    End Property

    Dim _Str1 As String = ""
    ''' <summary>
    ''' Str1 to Str8 are bound as NVarChar(100) and Str9 and Str10 as NVarChar(2000); all start as
    ''' empty strings, so an unset one is stored as '' rather than NULL.
    ''' </summary>
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property

    Dim _Str2 As String = ""
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property

    Dim _Str3 As String = ""
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property

    Dim _Str4 As String = ""
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property

    Dim _Str5 As String = ""
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property

    Dim _Str6 As String = ""
    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal Value As String)
            _Str6 = Value
        End Set
    End Property

    Dim _Str7 As String = ""
    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal Value As String)
            _Str7 = Value
        End Set
    End Property

    Dim _Str8 As String = ""
    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal Value As String)
            _Str8 = Value
        End Set
    End Property

    Dim _Str9 As String = ""
    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal Value As String)
            _Str9 = Value
        End Set
    End Property

    Dim _Str10 As String = ""
    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal Value As String)
            _Str10 = Value
        End Set
    End Property

    Dim _Flo1 As Double
    ''' <summary>
    ''' Flo1 to Flo5 default to 0.0 and are written as Float, so an unset value is stored as 0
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

    Dim _Flo2 As Double
    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property

    Dim _Flo3 As Double
    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property

    Dim _Flo4 As Double
    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property

    Dim _Flo5 As Double
    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
        End Set
    End Property

    Dim _add_by As String = ""
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property

    Dim _add_date As DateTime
    ''' <summary>
    ''' Bound as SmallDateTime with no Date.MinValue check, so it must be set before Insert to a
    ''' date SmallDateTime can store, from 1900-01-01 through 2079-06-06.
    ''' </summary>
    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property

    Dim _add_branch As Integer
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property

    Dim _update_by As String = ""
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property

    Dim _update_date As DateTime
    ''' <summary>
    ''' Left unset it stays Date.MinValue, which Insert turns into NULL for the update_date column.
    ''' </summary>
    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property

    Dim _update_branch As Integer
    Public Property update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    Dim _cancel_by As String = ""
    Public Property cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(ByVal Value As String)
            _cancel_by = Value
        End Set
    End Property

    Dim _cancel_date As DateTime
    ''' <summary>
    ''' Same rule as update_date: an unset value reaches the database as NULL through the IIf in
    ''' Insert.
    ''' </summary>
    Public Property cancel_date() As DateTime
        Get
            Return _cancel_date
        End Get
        Set(ByVal Value As DateTime)
            _cancel_date = Value
        End Set
    End Property

    Dim _cancel_branch As Integer
    ''' <summary>
    ''' Like add_branch and update_branch this is a plain Integer, so an unset branch is stored as
    ''' 0, not NULL.
    ''' </summary>
    Public Property cancel_branch() As Integer
        Get
            Return _cancel_branch
        End Get
        Set(ByVal Value As Integer)
            _cancel_branch = Value
        End Set
    End Property

    Dim _Charge_Status As Integer
    Public Property Charge_Status() As Integer
        Get
            Return _Charge_Status
        End Get
        Set(ByVal Value As Integer)
            _Charge_Status = Value
        End Set
    End Property

#End Region

#Region "Function 'Insert' Region"

    ''' <summary>
    ''' Adds one row built from the current property values; it returns nothing, does not read back
    ''' any generated value, and leaves DataTable set to Nothing.
    ''' </summary>
    Public Sub Insert()

        Dim strSQL As String = " "

        Try
            ' The column list and the VALUES list are matched by position, so a new column must be
            ' added at the same place in both strings and given a matching parameter below.
            strSQL = " INSERT INTO tb_PurchaseOrderItem(PurchaseOrderItem_Index,Item_Seq,PurchaseOrder_Index,Sku_Index,Package_Index,Ratio,Total_Qty,Qty,Weight,Volume,Serial_No,Total_Received_Qty,Received_Qty,Received_Weight,Received_Volume,Last_Received_Date,UnitPrice,Amount,Currency_Index,Discount_Amt,Total_Amt,Status,Remark,Reason,Ref_No1,Ref_No2,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,cancel_by,cancel_date,cancel_branch,Charge_Status)  " & _
                   "     VALUES(@PurchaseOrderItem_Index,@Item_Seq,@PurchaseOrder_Index,@Sku_Index,@Package_Index,@Ratio,@Total_Qty,@Qty,@Weight,@Volume,@Serial_No,@Total_Received_Qty,@Received_Qty,@Received_Weight,@Received_Volume,@Last_Received_Date,@UnitPrice,@Amount,@Currency_Index,@Discount_Amt,@Total_Amt,@Status,@Remark,@Reason,@Ref_No1,@Ref_No2,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@cancel_by,@cancel_date,@cancel_branch,@Charge_Status)"
            With SQLServerCommand
                ' SQLServerCommand belongs to the base object and is reused by every call on this
                ' instance; clearing first keeps parameters from an earlier Insert or Delete from
                ' piling up or clashing by name.
                .Parameters.Clear()
                ' Each parameter gets an explicit SqlDbType and, for text, a size, so SqlClient
                ' does not infer types from the .NET values; index keys use VarChar(13).
                .Parameters.Add("@PurchaseOrderItem_Index", SqlDbType.VarChar, 13).Value = _PurchaseOrderItem_Index
                .Parameters.Add("@Item_Seq", SqlDbType.Int).Value = _Item_Seq
                .Parameters.Add("@PurchaseOrder_Index", SqlDbType.VarChar, 13).Value = _PurchaseOrder_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
                .Parameters.Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
                .Parameters.Add("@Ratio", SqlDbType.Float).Value = _Ratio
                .Parameters.Add("@Total_Qty", SqlDbType.Float).Value = _Total_Qty
                .Parameters.Add("@Qty", SqlDbType.Float).Value = _Qty
                .Parameters.Add("@Weight", SqlDbType.Float).Value = _Weight
                .Parameters.Add("@Volume", SqlDbType.Float).Value = _Volume
                .Parameters.Add("@Serial_No", SqlDbType.NVarChar, 100).Value = _Serial_No
                .Parameters.Add("@Total_Received_Qty", SqlDbType.Float).Value = _Total_Received_Qty
                .Parameters.Add("@Received_Qty", SqlDbType.Float).Value = _Received_Qty
                .Parameters.Add("@Received_Weight", SqlDbType.Float).Value = _Received_Weight
                .Parameters.Add("@Received_Volume", SqlDbType.Float).Value = _Received_Volume
                ' Passed as DateTime without the MinValue-to-NULL mapping applied to update_date
                ' and cancel_date.
                .Parameters.Add("@Last_Received_Date", SqlDbType.DateTime).Value = _Last_Received_Date
                .Parameters.Add("@UnitPrice", SqlDbType.Float).Value = _UnitPrice
                .Parameters.Add("@Amount", SqlDbType.Float).Value = _Amount
                .Parameters.Add("@Currency_Index", SqlDbType.VarChar, 13).Value = _Currency_Index
                .Parameters.Add("@Discount_Amt", SqlDbType.Float).Value = _Discount_Amt
                .Parameters.Add("@Total_Amt", SqlDbType.Float).Value = _Total_Amt
                .Parameters.Add("@Status", SqlDbType.Int).Value = _Status
                .Parameters.Add("@Remark", SqlDbType.NVarChar, 1000).Value = _Remark
                .Parameters.Add("@Reason", SqlDbType.NVarChar, 1000).Value = _Reason
                .Parameters.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _Ref_No2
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
                .Parameters.Add("@Flo1", SqlDbType.Float).Value = _Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float).Value = _Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float).Value = _Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float).Value = _Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float).Value = _Flo5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                ' SmallDateTime keeps only minute precision, so seconds in add_date are not kept
                ' exactly.
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime).Value = _add_date
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = _add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                ' IIf returns Object and evaluates both branches, which is harmless here; an unset
                ' update_date equals Date.MinValue (0001-01-01), which SmallDateTime cannot hold,
                ' so DBNull is sent and the column becomes NULL.
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime).Value = IIf(_update_date = Date.MinValue, DBNull.Value, _update_date)
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = _update_branch
                .Parameters.Add("@cancel_by", SqlDbType.VarChar, 50).Value = _cancel_by
                ' Same MinValue-to-NULL mapping, so an item that was never cancelled stores NULL
                ' in cancel_date.
                .Parameters.Add("@cancel_date", SqlDbType.SmallDateTime).Value = IIf(_cancel_date = Date.MinValue, DBNull.Value, _cancel_date)
                .Parameters.Add("@cancel_branch", SqlDbType.Int).Value = _cancel_branch
                .Parameters.Add("@Charge_Status", SqlDbType.Int).Value = _Charge_Status
            End With

            ' SQL text, command type and execution kind go to the base object only after all
            ' parameters are loaded, so the following execute call sees a fully prepared command.
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.QueryString_Text
            Me.SetEXEC_TYPE = EXEC.Command

            ' The connection opens only after the command is ready and is closed by disconnectDB
            ' in Finally, on success and on failure alike.
            connectDB()
            Me.EXEC_Command()

            ' Leaving through Exit Sub inside Try still runs the Finally block.
            Exit Sub
        Catch Ex As Exception
            ' A bare Throw rethrows the caught exception with its original stack trace, after
            ' Finally has disconnected.
            Throw
        Finally
            ' Runs on every exit path, which is why DataTable is Nothing after each Insert.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

#End Region

#Region "Function 'Delete' Region"

    ''' <summary>
    ''' Marks rows instead of deleting them: the UPDATE sets Status_Id to -1 where
    ''' PurchaseOrderItem_Index equals the current property, so the row stays in the table; if no
    ''' row matches, the UPDATE affects zero rows without a SQL error.
    ''' </summary>
    Public Sub Delete()

        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE tb_PurchaseOrderItem " & _
                     "SET Status_Id=-1 " & _
                     "WHERE PurchaseOrderItem_Index=@PurchaseOrderItem_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' A VarChar parameter without a size is sized by SqlClient from its value; If(x,
                ' "") sends an empty string when the field is Nothing, so the WHERE clause then
                ' matches only rows whose index is empty.
                .Add(New SqlClient.SqlParameter("@PurchaseOrderItem_Index", SqlDbType.VarChar)).Value = If(_PurchaseOrderItem_Index, "")
            End With
            Me.SetSQLString = strSQL

            Me.SetCommandType = enuCommandType.QueryString_Text
            Me.SetEXEC_TYPE = EXEC.Command

            ' Same connect-execute-disconnect order as Insert, with the command settings applied
            ' just before.
            connectDB()
            Me.EXEC_Command()

            Exit Sub
        Catch Ex As Exception
            Throw
        Finally
            ' As in Insert, DataTable is Nothing after Delete whether the update succeeded or
            ' threw.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

#End Region

End Class
