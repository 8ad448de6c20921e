' Maps a single production-order record onto private fields and reads or writes it in SQL Server
' through the command, connection and adapter helpers inherited from DBType_SQLServer. Read
' methods build SELECT text against tb_ProductionOrder or several views, run it through
' EXEC_DataAdapter and leave the rows in the shared _dataTable, which callers read through the
' DataTable property. Write methods bind fields as named parameters on the inherited
' SQLServerCommand and run EXEC_Command. Every method sets the SQL text, calls connectDB,
' executes, and calls disconnectDB in a Finally block. Each call replaces the previous result, and
' every write sets the result table to Nothing.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports WMS_STD_Formula
''' <summary>
''' The class relies on base members it does not declare: SetSQLString, SetCommandType,
''' SetEXEC_TYPE, SQLServerCommand, connectDB, EXEC_DataAdapter, EXEC_Command, GetDataTable and
''' disconnectDB. One instance reuses one inherited command object, so parameters from one call stay
''' on it until the next write clears them.
''' </summary>
Public Class tb_ProductionOrder
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Field"
    Private _Product_Value As Double
    Private _Currency_Index As String
    Private _Plot As String
    Private _ItemStatus_Index As String
    Private _Mfg_Date As String
    Private _Exp_Date As String
    Private _Order_Index As String
    Private _Order_Item_index As String
    ''' <summary>
    ''' Starts as an empty table, so DataTable returns a non-null empty table before any query runs.
    ''' Each read method replaces it with the adapter result. Insert, Update, Delete and
    ''' UpdateRevers_Staus set it to Nothing in their Finally blocks, so after any write DataTable
    ''' returns Nothing until another read runs.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    ''' <summary>
    ''' Row key. Update and Delete use it to find the row, and it is bound as VarChar of size 13.
    ''' SqlClient truncates a longer string to 13 characters when it sends the value, so a longer
    ''' key would match a different value.
    ''' </summary>
    Private _ProductionOrder_Index As String
    Private _ProductionOrder_No As String
    ''' <summary>
    ''' Like the other DateTime fields, this one keeps DateTime.MinValue until a caller sets it.
    ''' Insert and Update turn MinValue into a database NULL instead of sending it as a date.
    ''' </summary>
    Private _ProductionOrder_date As DateTime
    Private _Process_Id As Integer
    Private _Sku_Index As String
    Private _Package_Index As String
    ''' <summary>
    ''' Written to the status column by Insert and Update. UpdateRevers_Staus ignores this field and
    ''' always writes 2. It is a different column from Status_Id, which GetAllAsDataTable filters on
    ''' and Delete sets.
    ''' </summary>
    Private _status As Integer
    Private _DocumentType_Index As String
    Private _Customer_Index As String
    Private _Employee_Index As String
    ''' <summary>
    ''' Bound as NVarChar of size 100, so Unicode text up to 100 characters is sent. Str1 through
    ''' Str8 and Type_Work use the same size.
    ''' </summary>
    Private _comment As String
    ''' <summary>
    ''' Insert and Update write this value to Qty_Product. UpdateRevers_Staus reads it from the
    ''' passed object and writes it to the Qty_Receive column instead.
    ''' </summary>
    Private _Qty_Product As Double
    Private _Weight As Double
    ''' <summary>
    ''' UpdateRevers_Staus copies this value into Weight_Receive. Insert and Update write it to
    ''' Weight_Sum.
    ''' </summary>
    Private _Weight_Sum As Double
    Private _VolumeX As Double
    Private _VolumeY As Double
    Private _VolumeZ As Double
    ''' <summary>
    ''' Nothing in this class computes Volume from VolumeX, VolumeY and VolumeZ. It is stored as
    ''' whatever the caller set. UpdateRevers_Staus copies it into Volume_Receive.
    ''' </summary>
    Private _Volume As Double
    ''' <summary>
    ''' Bound as Bit. False is sent as 0, not NULL, because the NULL conversion in Insert and Update
    ''' only applies to Nothing and DateTime.MinValue.
    ''' </summary>
    Private _Cost As Boolean
    Private _Bom_Index As String
    Private _Round As DateTime
    Private _Start_Load_Time As DateTime
    Private _End_Load_Time As DateTime
    Private _Leave_Time As DateTime
    Private _Destination_In As DateTime
    Private _Destination_Out As DateTime
    Private _Return_Time As DateTime
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    Private _Str6 As String
    Private _Str7 As String
    Private _Str8 As String
    ''' <summary>
    ''' Str9 and Str10 are bound with size 2000, while Str1 to Str8 use 100. Text longer than the
    ''' bound size is cut off when sent.
    ''' </summary>
    Private _Str9 As String
    Private _Str10 As String
    Private _Ref_No1 As String
    Private _Ref_No2 As String
    Private _Ref_No3 As String
    Private _Ref_No4 As String
    Private _Ref_No5 As String
    ''' <summary>
    ''' Update rewrites the add_* columns along with the rest. An object whose add_by and add_date
    ''' were never filled sends NULL for them and replaces the stored creation values.
    ''' </summary>
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer
    Private _cancel_by As String
    Private _cancel_date As DateTime
    Private _cancel_branch As Integer
    Private _Qty_Work As Double
    Private _Type_Work As String
    Private _Cost_Perwork As Double
    Private _Cost_Worktotal As Double
    Private _House_Total As Double
    ''' <summary>
    ''' Numeric fields left at zero are written as 0, never NULL. Only Nothing strings and unset
    ''' DateTime values become NULL in Insert and Update.
    ''' </summary>
    Private _Employee_Total As Integer
    Private _House_Peremployee_Total As Double
    Private _Cost_Time_Total As Double
    Private _Machinery_Index As String
    Private _Plant_Index As String
    Private _Shift_Index As String
    Private _ProductionLine_Index As String
#End Region

#Region "Attribute"
    Public Property ProductionLine_Index() As String
        Get
            Return _ProductionLine_Index
        End Get
        Set(ByVal Value As String)
            _ProductionLine_Index = Value
        End Set
    End Property
    Public Property OrderItemIndex() As String
        Get
            Return _Order_Item_index
        End Get
        Set(ByVal value As String)
            _Order_Item_index = value
        End Set
    End Property
    Public Property OrderIndex() As String
        Get
            Return _Order_Index
        End Get
        Set(ByVal value As String)
            _Order_Index = value
        End Set
    End Property
    Public Property ExpDate() As String
        Get
            Return _Exp_Date
        End Get
        Set(ByVal value As String)
            _Exp_Date = value
        End Set
    End Property
    Public Property MfgDate() As String
        Get
            Return _Mfg_Date
        End Get
        Set(ByVal value As String)
            _Mfg_Date = value
        End Set
    End Property
    Public Property ItemStatus_Index() As String
        Get
            Return _ItemStatus_Index
        End Get
        Set(ByVal value As String)
            _ItemStatus_Index = value
        End Set
    End Property
    Public Property Plot() As String
        Get
            Return _Plot
        End Get
        Set(ByVal value As String)
            _Plot = value
        End Set
    End Property
    Public Property CurrencyIndex() As String
        Get
            Return _Currency_Index
        End Get
        Set(ByVal value As String)
            _Currency_Index = value
        End Set
    End Property
    Public Property ProductValue() As Double
        Get
            Return _Product_Value
        End Get
        Set(ByVal value As Double)
            _Product_Value = value
        End Set
    End Property

    ''' <summary>
    ''' Gives the table left by the last method that ran on this instance. This is Nothing after any
    ''' write method and an empty table on a new instance.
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
    ''' Must be set before calling Update or Delete, because both identify the target row only by
    ''' this value.
    ''' </summary>
    Public Property ProductionOrder_Index() As String
        Get
            Return _ProductionOrder_Index
        End Get
        Set(ByVal value As String)
            _ProductionOrder_Index = value
        End Set
    End Property
    Public Property ProductionOrder_No() As String
        Get
            Return _ProductionOrder_No
        End Get
        Set(ByVal value As String)
            _ProductionOrder_No = value
        End Set
    End Property
    Public Property ProductionOrder_date() As DateTime
        Get
            Return _ProductionOrder_date
        End Get
        Set(ByVal value As DateTime)
            _ProductionOrder_date = value
        End Set
    End Property
    Public Property Process_Id() As Integer
        Get
            Return _Process_Id
        End Get
        Set(ByVal value As Integer)
            _Process_Id = value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = value
        End Set
    End Property
    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal value As String)
            _Package_Index = value
        End Set
    End Property
    Public Property status() As Integer
        Get
            Return _status
        End Get
        Set(ByVal value As Integer)
            _status = value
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
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    Public Property Employee_Index() As String
        Get
            Return _Employee_Index
        End Get
        Set(ByVal value As String)
            _Employee_Index = value
        End Set
    End Property
    Public Property comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal value As String)
            _comment = value
        End Set
    End Property
    Public Property Qty_Product() As Double
        Get
            Return _Qty_Product
        End Get
        Set(ByVal value As Double)
            _Qty_Product = value
        End Set
    End Property
    Public Property Weight() As Double
        Get
            Return _Weight
        End Get
        Set(ByVal value As Double)
            _Weight = value
        End Set
    End Property
    Public Property Weight_Sum() As Double
        Get
            Return _Weight_Sum
        End Get
        Set(ByVal value As Double)
            _Weight_Sum = value
        End Set
    End Property
    Public Property VolumeX() As Double
        Get
            Return _VolumeX
        End Get
        Set(ByVal value As Double)
            _VolumeX = value
        End Set
    End Property
    Public Property VolumeY() As Double
        Get
            Return _VolumeY
        End Get
        Set(ByVal value As Double)
            _VolumeY = value
        End Set
    End Property
    Public Property VolumeZ() As Double
        Get
            Return _VolumeZ
        End Get
        Set(ByVal value As Double)
            _VolumeZ = value
        End Set
    End Property
    Public Property Volume() As Double
        Get
            Return _Volume
        End Get
        Set(ByVal value As Double)
            _Volume = value
        End Set
    End Property
    Public Property Cost() As Boolean
        Get
            Return _Cost
        End Get
        Set(ByVal value As Boolean)
            _Cost = value
        End Set
    End Property
    Public Property Bom_Index() As String
        Get
            Return _Bom_Index
        End Get
        Set(ByVal value As String)
            _Bom_Index = value
        End Set
    End Property
    Public Property Round() As DateTime
        Get
            Return _Round
        End Get
        Set(ByVal value As DateTime)
            _Round = value
        End Set
    End Property
    Public Property Start_Load_Time() As DateTime
        Get
            Return _Start_Load_Time
        End Get
        Set(ByVal value As DateTime)
            _Start_Load_Time = value
        End Set
    End Property
    Public Property End_Load_Time() As DateTime
        Get
            Return _End_Load_Time
        End Get
        Set(ByVal value As DateTime)
            _End_Load_Time = value
        End Set
    End Property
    Public Property Leave_Time() As DateTime
        Get
            Return _Leave_Time
        End Get
        Set(ByVal value As DateTime)
            _Leave_Time = value
        End Set
    End Property
    Public Property Destination_In() As DateTime
        Get
            Return _Destination_In
        End Get
        Set(ByVal value As DateTime)
            _Destination_In = value
        End Set
    End Property
    Public Property Destination_Out() As DateTime
        Get
            Return _Destination_Out
        End Get
        Set(ByVal value As DateTime)
            _Destination_Out = value
        End Set
    End Property
    Public Property Return_Time() As DateTime
        Get
            Return _Return_Time
        End Get
        Set(ByVal value As DateTime)
            _Return_Time = value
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
    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal value As String)
            _Str6 = value
        End Set
    End Property
    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal value As String)
            _Str7 = value
        End Set
    End Property
    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal value As String)
            _Str8 = value
        End Set
    End Property
    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal value As String)
            _Str9 = value
        End Set
    End Property
    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal value As String)
            _Str10 = value
        End Set
    End Property
    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(ByVal value As String)
            _Ref_No1 = value
        End Set
    End Property
    Public Property Ref_No2() As String
        Get
            Return _Ref_No2
        End Get
        Set(ByVal value As String)
            _Ref_No2 = value
        End Set
    End Property
    Public Property Ref_No3() As String
        Get
            Return _Ref_No3
        End Get
        Set(ByVal value As String)
            _Ref_No3 = value
        End Set
    End Property
    Public Property Ref_No4() As String
        Get
            Return _Ref_No4
        End Get
        Set(ByVal value As String)
            _Ref_No4 = value
        End Set
    End Property
    Public Property Ref_No5() As String
        Get
            Return _Ref_No5
        End Get
        Set(ByVal value As String)
            _Ref_No5 = value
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
    Public Property cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(ByVal value As String)
            _cancel_by = value
        End Set
    End Property
    Public Property cancel_date() As DateTime
        Get
            Return _cancel_date
        End Get
        Set(ByVal value As DateTime)
            _cancel_date = value
        End Set
    End Property
    Public Property cancel_branch() As Integer
        Get
            Return _cancel_branch
        End Get
        Set(ByVal value As Integer)
            _cancel_branch = value
        End Set
    End Property
    Public Property Qty_Work() As Double
        Get
            Return _Qty_Work
        End Get
        Set(ByVal value As Double)
            _Qty_Work = value
        End Set
    End Property
    Public Property Type_Work() As String
        Get
            Return _Type_Work
        End Get
        Set(ByVal value As String)
            _Type_Work = value
        End Set
    End Property
    Public Property Cost_Perwork() As Double
        Get
            Return _Cost_Perwork
        End Get
        Set(ByVal value As Double)
            _Cost_Perwork = value
        End Set
    End Property
    Public Property Cost_Worktotal() As Double
        Get
            Return _Cost_Worktotal
        End Get
        Set(ByVal value As Double)
            _Cost_Worktotal = value
        End Set
    End Property
    Public Property House_Total() As Double
        Get
            Return _House_Total
        End Get
        Set(ByVal value As Double)
            _House_Total = value
        End Set
    End Property
    Public Property Employee_Total() As Integer
        Get
            Return _Employee_Total
        End Get
        Set(ByVal value As Integer)
            _Employee_Total = value
        End Set
    End Property
    Public Property House_Peremployee_Total() As Double
        Get
            Return _House_Peremployee_Total
        End Get
        Set(ByVal value As Double)
            _House_Peremployee_Total = value
        End Set
    End Property
    Public Property Cost_Time_Total() As Double
        Get
            Return _Cost_Time_Total
        End Get
        Set(ByVal value As Double)
            _Cost_Time_Total = value
        End Set
    End Property
    Public Property Machinery_Index() As String
        Get
            Return _Machinery_Index
        End Get
        Set(ByVal value As String)
            _Machinery_Index = value
        End Set

    End Property
    Public Property Shift_Index() As String
        Get
            Return _Shift_Index
        End Get
        Set(ByVal value As String)
            _Shift_Index = value
        End Set
    End Property
    Public Property Plant_Index() As String
        Get
            Return _Plant_Index
        End Get
        Set(ByVal value As String)
            _Plant_Index = value
        End Set

    End Property
#End Region

#Region "Dataacess"
    ''' <summary>
    ''' Loads every column of each tb_ProductionOrder row whose status_id is 0. Rows that Delete
    ''' marked with Status_Id -1 are therefore left out. The result replaces _dataTable.
    ''' </summary>
    Public Sub GetAllAsDataTable()



        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     *  FROM tb_ProductionOrder  WHERE    status_id = 0 "

            ' The base class runs whatever text is set here when EXEC_DataAdapter is called, so
            ' the text must be assigned before connecting and executing.
            Me.SetSQLString = strSQL

            connectDB()
            EXEC_DataAdapter()
            ' GetDataTable returns the table the adapter filled. Assigning it here is the only way
            ' the rows reach callers, through the DataTable property.
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            ' The exception goes back to the caller. The Finally block below still runs first, so
            ' the connection is closed even when the query fails.
            Throw ex
        Finally

            disconnectDB()

        End Try
    End Sub

    ''' <summary>
    ''' Reads VIEW_PackingBom rows, optionally filtered by PackingBom_Index and Sku_IndexBom. Either
    ''' argument can be empty to skip its filter. With both empty, every row of the view is
    ''' returned. In VB, Nothing compares equal to "", so a Nothing argument also skips its filter.
    ''' </summary>
    Public Sub getPackingBomItem(ByVal Bom_Index As String, ByVal SKU_Index As String)
        Dim strQuery As String = ""
        Dim strSql As New StringBuilder

        Try

            strSql.Append("SELECT    *")
            strSql.Append(" FROM    VIEW_PackingBom")
            ' WHERE 1=1 is always true. It lets each optional condition below begin with AND,
            ' whether or not the one before it was added.
            strSql.Append("  WHERE  1=1  ")
            ' Single quotes are doubled before the value is placed inside the literal. For
            ' example, Bom_Index = A'B produces AND PackingBom_Index = 'A''B', which SQL Server
            ' reads as the text A'B.
            If Bom_Index <> "" Then strSql.Append(" AND PackingBom_Index = '" & Replace(Bom_Index, "'", "''") & "'")
            If SKU_Index <> "" Then strSql.Append(" AND Sku_IndexBom = '" & Replace(SKU_Index, "'", "''") & "'")
            Me.SetSQLString = strSql.ToString()


            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the header view row for one production order. The Where argument is appended unchanged
    ''' right after the index condition, so it must start with a connector. For example,
    ''' ProductionOrder_Index P1 with Where " AND status=1" gives where ProductionOrder_Index ='P1'
    ''' AND status=1. An empty or Nothing Where adds nothing.
    ''' </summary>
    Public Sub getView_ProductionOrder_Header(ByVal ProductionOrder_Index As String, ByVal Where As String)
        Dim strSql As New StringBuilder
        Try
            strSql.Append(" select *")
            strSql.Append(" from VIEW_ProductionOrder_Header")
            strSql.Append(" where ProductionOrder_Index ='" & Replace(ProductionOrder_Index, "'", "''") & "'")
            ' The quoted index condition is built first and Where is appended after it. Reversing
            ' the order would place caller text before the WHERE clause.
            Me.SetSQLString = strSql.ToString() & Where
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the detail view rows for one production order, matched only on its index. The same
    ''' quote doubling as in the header query is applied.
    ''' </summary>
    Public Sub getView_ProductionOrder_Detail(ByVal ProductionOrder_Index As String)

        Dim strSql As New StringBuilder
        Try
            strSql.Append(" select *")
            strSql.Append(" from VIEW_ProductionOrder_Detail")
            strSql.Append(" where ProductionOrder_Index ='" & Replace(ProductionOrder_Index, "'", "''") & "'")
            Me.SetSQLString = strSql.ToString()
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Queries VIEW_ProductionOrderView with caller-supplied conditions and an optional row limit.
    ''' WhereString is appended after WHERE 1=1, so it should start with AND or ORDER BY, for
    ''' example " AND status=1 ORDER BY ProductionOrder_No".
    ''' </summary>
    Public Sub getProductionOrderView(ByVal WhereString As String, Optional ByVal TmpTop As Integer = 0)
        Dim sql As String = ""
        Dim strSql As String = ""


        Try

            ' The default TmpTop of 0 means no limit and selects all matching rows. Any other
            ' value is written into the text. For example, TmpTop = 20 gives SELECT Top 20 * FROM
            ' VIEW_ProductionOrderView WHERE 1=1 followed by WhereString.
            If Val(TmpTop) = 0 Then
                sql = " SELECT * "
            Else
                sql = " SELECT Top " & TmpTop & " * "
            End If

            sql &= " FROM    VIEW_ProductionOrderView"
            sql &= " WHERE 1=1 "

            ' Without a TOP clause or an ORDER BY inside WhereString, the row order is whatever
            ' the view returns.
            Me.SetSQLString = sql & WhereString

            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()

        End Try
    End Sub
    ''' <summary>
    ''' Loads the VIEW_ProcessStatus rows for the fixed Process_Id 202 that have Show=1, ordered by
    ''' Seq ascending, so callers receive them in sequence order.
    ''' </summary>
    Public Sub getProcessStatus()

        Dim sql As String = ""
        Try

            sql = "  SELECT * "
            sql &= " FROM     VIEW_ProcessStatus "
            sql &= " WHERE Process_Id= 202  AND Show=1"
            sql &= " ORDER BY Seq ASC "

            Me.SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the current field values as a new tb_ProductionOrder row through a parameterised text
    ''' command. The caller must set ProductionOrder_Index and the other values first. Duplicate or
    ''' constraint failures surface as exceptions from EXEC_Command.
    ''' </summary>
    Public Sub Insert()

        Dim strSQL As String = " "
        Try
            strSQL = " INSERT INTO tb_ProductionOrder(ProductionOrder_Index,ProductionOrder_No,ProductionOrder_date,Process_Id,Sku_Index,Package_Index,status,DocumentType_Index,"
            strSQL &= "Customer_Index,Employee_Index,comment,Qty_Product,Weight,Weight_Sum,VolumeX,VolumeY,"
            strSQL &= "VolumeZ,Volume,Cost,Bom_Index,Round,Start_Load_Time,End_Load_Time,Leave_Time,"
            strSQL &= "Destination_In,Destination_Out,Return_Time,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,"
            strSQL &= "Str9,Str10,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,"
            strSQL &= "add_branch,update_by,update_date,update_branch,"
            strSQL &= "cancel_by,cancel_date,cancel_branch,Qty_Work,Type_Work,Cost_Perwork,Cost_Worktotal,"
            strSQL &= "House_Total,Employee_Total,House_Peremployee_Total,Cost_Time_Total)"
            strSQL &= "       VALUES(@ProductionOrder_Index,@ProductionOrder_No,@ProductionOrder_date,@Process_Id,@Sku_Index,@Package_Index,@status,@DocumentType_Index,@Customer_Index,@Employee_Index,@comment,@Qty_Product,"
            strSQL &= "@Weight,@Weight_Sum,@VolumeX,@VolumeY,@VolumeZ,@Volume,@Cost,@Bom_Index,@Round,@Start_Load_Time,@End_Load_Time,"
            strSQL &= "@Leave_Time,@Destination_In,@Destination_Out,"
            strSQL &= "@Return_Time,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,"
            strSQL &= "@Ref_No5,@add_by,@add_date,@add_branch,@update_by,"
            strSQL &= "@update_date,@update_branch,@cancel_by,@cancel_date,@cancel_branch,@Qty_Work,@Type_Work,@Cost_Perwork,"
            strSQL &= "@Cost_Worktotal,@House_Total,@Employee_Total,@House_Peremployee_Total,@Cost_Time_Total)"

            Dim cmd As SqlClient.SqlParameterCollection = Me.SQLServerCommand.Parameters
            ' The command object is reused across calls on this instance. Clearing it removes
            ' parameters left by an earlier Insert, Update, Delete or UpdateRevers_Staus, which
            ' would otherwise cause duplicate-name errors.
            cmd.Clear()
            ' Parameter names must match the @ placeholders in the text above. SqlClient binds by
            ' name, so the Add order does not have to follow the column order.
            cmd.Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = _ProductionOrder_Index
            cmd.Add("@ProductionOrder_No", SqlDbType.VarChar, 50).Value = _ProductionOrder_No
            cmd.Add("@ProductionOrder_date", SqlDbType.SmallDateTime, 16).Value = _ProductionOrder_date
            cmd.Add("@Process_Id", SqlDbType.Int, 10).Value = _Process_Id
            cmd.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
            cmd.Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
            cmd.Add("@status", SqlDbType.Int, 10).Value = _status
            cmd.Add("@DocumentType_Index", SqlDbType.VarChar, 30).Value = _DocumentType_Index
            cmd.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
            cmd.Add("@Employee_Index", SqlDbType.VarChar, 13).Value = _Employee_Index
            cmd.Add("@comment", SqlDbType.NVarChar, 100).Value = _comment
            cmd.Add("@Qty_Product", SqlDbType.Float, 15).Value = _Qty_Product
            cmd.Add("@Weight", SqlDbType.Float, 15).Value = _Weight
            cmd.Add("@Weight_Sum", SqlDbType.Float, 15).Value = _Weight_Sum
            cmd.Add("@VolumeX", SqlDbType.Float, 15).Value = _VolumeX
            cmd.Add("@VolumeY", SqlDbType.Float, 15).Value = _VolumeY
            cmd.Add("@VolumeZ", SqlDbType.Float, 15).Value = _VolumeZ
            cmd.Add("@Volume", SqlDbType.Float, 15).Value = _Volume
            cmd.Add("@Cost", SqlDbType.Bit, 1).Value = _Cost
            cmd.Add("@Bom_Index", SqlDbType.VarChar, 13).Value = _Bom_Index
            cmd.Add("@Round", SqlDbType.SmallDateTime, 16).Value = _Round
            cmd.Add("@Start_Load_Time", SqlDbType.SmallDateTime, 16).Value = _Start_Load_Time
            cmd.Add("@End_Load_Time", SqlDbType.SmallDateTime, 16).Value = _End_Load_Time
            cmd.Add("@Leave_Time", SqlDbType.SmallDateTime, 16).Value = _Leave_Time
            cmd.Add("@Destination_In", SqlDbType.SmallDateTime, 16).Value = _Destination_In
            cmd.Add("@Destination_Out", SqlDbType.SmallDateTime, 16).Value = _Destination_Out
            cmd.Add("@Return_Time", SqlDbType.SmallDateTime, 16).Value = _Return_Time
            cmd.Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
            cmd.Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
            cmd.Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
            cmd.Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
            cmd.Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
            cmd.Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
            cmd.Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
            cmd.Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
            cmd.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
            cmd.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
            cmd.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _Ref_No1
            cmd.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _Ref_No2
            cmd.Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _Ref_No3
            cmd.Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _Ref_No4
            cmd.Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _Ref_No5
            cmd.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
            cmd.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
            cmd.Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
            cmd.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
            cmd.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
            cmd.Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
            cmd.Add("@cancel_by", SqlDbType.VarChar, 50).Value = _cancel_by
            cmd.Add("@cancel_date", SqlDbType.SmallDateTime, 16).Value = _cancel_date
            cmd.Add("@cancel_branch", SqlDbType.Int, 10).Value = _cancel_branch
            cmd.Add("@Qty_Work", SqlDbType.Float, 15).Value = _Qty_Work
            cmd.Add("@Type_Work", SqlDbType.NVarChar, 100).Value = _Type_Work
            cmd.Add("@Cost_Perwork", SqlDbType.Float, 15).Value = _Cost_Perwork
            cmd.Add("@Cost_Worktotal", SqlDbType.Float, 15).Value = _Cost_Worktotal
            cmd.Add("@House_Total", SqlDbType.Float, 15).Value = _House_Total
            cmd.Add("@Employee_Total", SqlDbType.Int, 10).Value = _Employee_Total
            cmd.Add("@House_Peremployee_Total", SqlDbType.Float, 15).Value = _House_Peremployee_Total
            cmd.Add("@Cost_Time_Total", SqlDbType.Float, 15).Value = _Cost_Time_Total
            ' Each parameter holding Nothing, and each DateTime still at DateTime.MinValue, is
            ' changed to DBNull.Value. An unset string or date is therefore stored as NULL rather
            ' than causing a failure. Numeric and Boolean values are left as they are.
            For Each p As SqlParameter In cmd
                If p.Value Is Nothing OrElse (TypeOf p.Value Is DateTime AndAlso CDate(p.Value) = DateTime.MinValue) Then p.Value = DBNull.Value
            Next
            ' Only the local reference is dropped here. The filled parameters stay on
            ' SQLServerCommand for EXEC_Command to use.
            cmd = Nothing

            Me.SetSQLString = strSQL
            ' The command runs as plain text carrying the named parameters above, and EXEC.Command
            ' selects the non-query path used by EXEC_Command.
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Command

            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Setting the table to Nothing means DataTable returns Nothing after any Insert,
            ' whether it succeeded or failed.
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites every column of the row whose ProductionOrder_Index matches the field. A
    ''' partially filled object therefore replaces stored values with NULL or 0, so callers should
    ''' load all fields before changing some of them. If no row matches, the statement changes
    ''' nothing and this code raises no error.
    ''' </summary>
    Public Sub Update()

        Dim strSQL As String = " "
        Try

            strSQL = " UPDATE tb_ProductionOrder SET "
            ' The key is set to the same parameter the WHERE clause uses, so it stays unchanged.
            ' Changing the key this way is not possible.
            strSQL &= "ProductionOrder_Index=@ProductionOrder_Index, "
            strSQL &= "    ProductionOrder_No=@ProductionOrder_No, "
            strSQL &= "    ProductionOrder_date=@ProductionOrder_date, "
            strSQL &= "    Process_Id=@Process_Id, "
            strSQL &= "    Sku_Index=@Sku_Index, "
            strSQL &= "    Package_Index=@Package_Index, "
            strSQL &= "    status=@status, "
            strSQL &= "    DocumentType_Index=@DocumentType_Index, "
            strSQL &= "    Customer_Index=@Customer_Index, "
            strSQL &= "    Employee_Index=@Employee_Index, "
            strSQL &= "    comment=@comment, "
            strSQL &= "    Qty_Product=@Qty_Product, "
            strSQL &= "    Weight=@Weight, "
            strSQL &= "    Weight_Sum=@Weight_Sum, "
            strSQL &= "    VolumeX=@VolumeX, "
            strSQL &= "    VolumeY=@VolumeY, "
            strSQL &= "    VolumeZ=@VolumeZ, "
            strSQL &= "    Volume=@Volume, "
            strSQL &= "    Cost=@Cost, "
            strSQL &= "    Bom_Index=@Bom_Index, "
            strSQL &= "    Round=@Round, "
            strSQL &= "    Start_Load_Time=@Start_Load_Time, "
            strSQL &= "    End_Load_Time=@End_Load_Time, "
            strSQL &= "    Leave_Time=@Leave_Time, "
            strSQL &= "    Destination_In=@Destination_In, "
            strSQL &= "    Destination_Out=@Destination_Out, "
            strSQL &= "    Return_Time=@Return_Time, "
            strSQL &= "    Str1=@Str1, "
            strSQL &= "    Str2=@Str2, "
            strSQL &= "    Str3=@Str3, "
            strSQL &= "    Str4=@Str4, "
            strSQL &= "    Str5=@Str5, "
            strSQL &= "    Str6=@Str6, "
            strSQL &= "    Str7=@Str7, "
            strSQL &= "    Str8=@Str8, "
            strSQL &= "    Str9=@Str9, "
            strSQL &= "    Str10=@Str10, "
            strSQL &= "    Ref_No1=@Ref_No1, "
            strSQL &= "    Ref_No2=@Ref_No2, "
            strSQL &= "    Ref_No3=@Ref_No3, "
            strSQL &= "    Ref_No4=@Ref_No4, "
            strSQL &= "    Ref_No5=@Ref_No5, "
            strSQL &= "    add_by=@add_by, "
            strSQL &= "    add_date=@add_date, "
            strSQL &= "    add_branch=@add_branch, "
            strSQL &= "    update_by=@update_by, "
            strSQL &= "    update_date=@update_date, "
            strSQL &= "    update_branch=@update_branch, "
            strSQL &= "    cancel_by=@cancel_by, "
            strSQL &= "    cancel_date=@cancel_date, "
            strSQL &= "    cancel_branch=@cancel_branch, "
            strSQL &= "    Qty_Work=@Qty_Work, "
            strSQL &= "    Type_Work=@Type_Work, "
            strSQL &= "    Cost_Perwork=@Cost_Perwork, "
            strSQL &= "    Cost_Worktotal=@Cost_Worktotal,  "
            strSQL &= "    House_Total=@House_Total, "
            strSQL &= "    Employee_Total=@Employee_Total, "
            strSQL &= "    House_Peremployee_Total=@House_Peremployee_Total, "
            ' The final assignment has no trailing comma. Adding a column after it requires
            ' putting a comma back on this line.
            strSQL &= "    Cost_Time_Total=@Cost_Time_Total    "
            strSQL &= "        WHERE  "
            strSQL &= "        ProductionOrder_Index = @ProductionOrder_Index"

            Dim cmd As SqlClient.SqlParameterCollection = Me.SQLServerCommand.Parameters
            cmd.Clear()
            cmd.Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = _ProductionOrder_Index
            cmd.Add("@ProductionOrder_No", SqlDbType.VarChar, 50).Value = _ProductionOrder_No
            cmd.Add("@ProductionOrder_date", SqlDbType.SmallDateTime, 16).Value = _ProductionOrder_date
            cmd.Add("@Process_Id", SqlDbType.Int, 10).Value = _Process_Id
            cmd.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
            cmd.Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
            cmd.Add("@status", SqlDbType.Int, 10).Value = _status
            cmd.Add("@DocumentType_Index", SqlDbType.VarChar, 30).Value = _DocumentType_Index
            cmd.Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
            cmd.Add("@Employee_Index", SqlDbType.VarChar, 13).Value = _Employee_Index
            cmd.Add("@comment", SqlDbType.NVarChar, 100).Value = _comment
            cmd.Add("@Qty_Product", SqlDbType.Float, 15).Value = _Qty_Product
            cmd.Add("@Weight", SqlDbType.Float, 15).Value = _Weight
            cmd.Add("@Weight_Sum", SqlDbType.Float, 15).Value = _Weight_Sum
            cmd.Add("@VolumeX", SqlDbType.Float, 15).Value = _VolumeX
            cmd.Add("@VolumeY", SqlDbType.Float, 15).Value = _VolumeY
            cmd.Add("@VolumeZ", SqlDbType.Float, 15).Value = _VolumeZ
            cmd.Add("@Volume", SqlDbType.Float, 15).Value = _Volume
            cmd.Add("@Cost", SqlDbType.Bit, 1).Value = _Cost
            cmd.Add("@Bom_Index", SqlDbType.VarChar, 13).Value = _Bom_Index
            cmd.Add("@Round", SqlDbType.SmallDateTime, 16).Value = _Round
            cmd.Add("@Start_Load_Time", SqlDbType.SmallDateTime, 16).Value = _Start_Load_Time
            cmd.Add("@End_Load_Time", SqlDbType.SmallDateTime, 16).Value = _End_Load_Time
            cmd.Add("@Leave_Time", SqlDbType.SmallDateTime, 16).Value = _Leave_Time
            cmd.Add("@Destination_In", SqlDbType.SmallDateTime, 16).Value = _Destination_In
            cmd.Add("@Destination_Out", SqlDbType.SmallDateTime, 16).Value = _Destination_Out
            cmd.Add("@Return_Time", SqlDbType.SmallDateTime, 16).Value = _Return_Time
            cmd.Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
            cmd.Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
            cmd.Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
            cmd.Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
            cmd.Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
            cmd.Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
            cmd.Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
            cmd.Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
            cmd.Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
            cmd.Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
            cmd.Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _Ref_No1
            cmd.Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _Ref_No2
            cmd.Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _Ref_No3
            cmd.Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _Ref_No4
            cmd.Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _Ref_No5
            cmd.Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
            cmd.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = _add_date
            cmd.Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
            cmd.Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
            cmd.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = _update_date
            cmd.Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
            cmd.Add("@cancel_by", SqlDbType.VarChar, 50).Value = _cancel_by
            cmd.Add("@cancel_date", SqlDbType.SmallDateTime, 16).Value = _cancel_date
            cmd.Add("@cancel_branch", SqlDbType.Int, 10).Value = _cancel_branch
            cmd.Add("@Qty_Work", SqlDbType.Float, 15).Value = _Qty_Work
            cmd.Add("@Type_Work", SqlDbType.NVarChar, 100).Value = _Type_Work
            cmd.Add("@Cost_Perwork", SqlDbType.Float, 15).Value = _Cost_Perwork
            cmd.Add("@Cost_Worktotal", SqlDbType.Float, 15).Value = _Cost_Worktotal
            cmd.Add("@House_Total", SqlDbType.Float, 15).Value = _House_Total
            cmd.Add("@Employee_Total", SqlDbType.Int, 10).Value = _Employee_Total
            cmd.Add("@House_Peremployee_Total", SqlDbType.Float, 15).Value = _House_Peremployee_Total
            cmd.Add("@Cost_Time_Total", SqlDbType.Float, 15).Value = _Cost_Time_Total
            ' The same rule as in Insert applies: Nothing values and unset DateTime values become
            ' database NULL before the command runs.
            For Each p As SqlParameter In cmd
                If p.Value Is Nothing OrElse (TypeOf p.Value Is DateTime AndAlso CDate(p.Value) = DateTime.MinValue) Then p.Value = DBNull.Value
            Next
            cmd = Nothing


            Me.SetSQLString = strSQL
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Command

            connectDB()
            ' EXEC_Command runs the statement using the parameters left on SQLServerCommand by the
            ' loop above.
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the row with Status_Id = -1 instead of removing it. The row stays in
    ''' tb_ProductionOrder, but GetAllAsDataTable, which keeps only status_id 0, no longer returns
    ''' it.
    ''' </summary>
    Public Sub Delete()
        Dim sql As String = ""
        Try
            sql = " UPDATE tb_ProductionOrder SET Status_Id=-1 WHERE ProductionOrder_Index=@ProductionOrder_Index"

            Dim cmd As SqlClient.SqlParameterCollection = Me.SQLServerCommand.Parameters
            cmd.Clear()
            ' A Nothing index is sent as an empty string rather than NULL. The statement then
            ' matches only a row whose index is an empty string.
            cmd.Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = If(_ProductionOrder_Index, String.Empty)
            cmd = Nothing

            Me.SetSQLString = sql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Command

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
    ''' Writes status 2 and the receive quantity, weight and volume for the row keyed by the passed
    ''' object's ProductionOrder_Index. All values come from objProductionOrder, not from this
    ''' instance's fields, but the statement runs on this instance's command and connection. The
    ''' result is True once EXEC_Command returns. It is False if any step raises, and the exception
    ''' itself is not passed on.
    ''' </summary>
    Public Function UpdateRevers_Staus(ByVal objProductionOrder As tb_ProductionOrder) As Boolean

        Try

            Dim strSql As String = " "
            Try


                strSql = " UPDATE tb_ProductionOrder SET "
                strSql &= "ProductionOrder_Index=@ProductionOrder_Index, "
                strSql &= "    status=@status, "
                ' The columns filled here differ from the ones they are read from: Qty_Product
                ' goes to Qty_Receive, Weight_Sum goes to Weight_Receive, and Volume goes to
                ' Volume_Receive.
                strSql &= "    Qty_Receive=@Qty_Receive, "
                strSql &= "    Weight_Receive=@Weight_Receive, "
                strSql &= "    Volume_Receive=@Volume_Receive   "
                strSql &= "        WHERE  "
                strSql &= "        ProductionOrder_Index = @ProductionOrder_Index"

                Dim cmd As SqlClient.SqlParameterCollection = Me.SQLServerCommand.Parameters
                cmd.Clear()
                ' This method skips the NULL conversion loop used by Insert and Update. Values are
                ' sent exactly as read from the passed object.
                cmd.Add("@ProductionOrder_Index", SqlDbType.VarChar, 13).Value = objProductionOrder.ProductionOrder_Index
                cmd.Add("@Qty_Receive", SqlDbType.Float, 15).Value = objProductionOrder.Qty_Product
                cmd.Add("@Weight_Receive", SqlDbType.Float, 15).Value = objProductionOrder.Weight_Sum
                cmd.Add("@Volume_Receive", SqlDbType.Float, 15).Value = objProductionOrder.Volume
                ' Status is always 2, whatever the passed object's status field holds. Because
                ' parameters bind by name, adding it last does not matter.
                cmd.Add("@status", SqlDbType.Int, 10).Value = 2
                cmd = Nothing

                Me.SetSQLString = strSql
                Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
                Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Command

                connectDB()
                EXEC_Command()
                ' The Finally block runs before the True result reaches the caller, so the
                ' connection is closed in both the success and failure cases.
                Return True
            Catch ex As Exception

                ' Any failure in building or running the update ends here as False. Callers learn
                ' only that the update failed, not why.
                Return False
            Finally
                _dataTable = Nothing
                disconnectDB()
            End Try

        Catch ex As Exception

        End Try

    End Function

#End Region


End Class
