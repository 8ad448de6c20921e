' Carries one tb_Packing row as properties and moves it to and from SQL Server. Insert and Update
' send each mapped property as a typed parameter, Delete marks the row by setting Status_Id to -1,
' and the get methods read a table or view into a DataTable. Callers set the properties before a
' write and read DataTable after a get. Each get replaces the DataTable and each write leaves it
' Nothing. Each database method opens the connection itself and closes it in Finally, and several
' get methods splice caller-supplied filter text into their SQL.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_SM_Formula


''' <summary>
''' Command, connection and execution helpers such as SQLServerCommand, SetSQLString, EXEC_Command
''' and EXEC_DataAdapter come from the inherited WMS_SM_Formula.DBType_SQLServer.
''' </summary>
Public Class ml_tb_Packing
    Inherits WMS_SM_Formula.DBType_SQLServer


#Region "Membership"
    '''Properties
    '''

    
    Private _Product_Value As Double
    ''' <summary>
    ''' Backed by _Order_Item_index, which is declared further down among the packing fields;
    ''' neither this property nor the seven after it is bound in Insert or Update, so their values
    ''' travel only on the object.
    ''' </summary>
    Public Property OrderItemIndex() As String
        Get
            Return _Order_Item_index
        End Get
        Set(value As String)
            _Order_Item_index = value
        End Set
    End Property
    Private _Order_Index As String
    Public Property OrderIndex() As String
        Get
            Return _Order_Index
        End Get
        Set(value As String)
            _Order_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Held as text, unlike the DateTime fields below, which go through DateOrNull when saved.
    ''' </summary>
    Private _Exp_Date As String
    Public Property ExpDate() As String
        Get
            Return _Exp_Date
        End Get
        Set(value As String)
            _Exp_Date = value
        End Set
    End Property
    Private _Mfg_Date As String
    Public Property MfgDate() As String
        Get
            Return _Mfg_Date
        End Get
        Set(value As String)
            _Mfg_Date = value
        End Set
    End Property
    Private _ItemStatus_Index As String
    Public Property ItemStatus_Index() As String
        Get
            Return _ItemStatus_Index
        End Get
        Set(value As String)
            _ItemStatus_Index = value
        End Set
    End Property
    Private _Plot As String
    Public Property Plot() As String
        Get
            Return _Plot
        End Get
        Set(value As String)
            _Plot = value
        End Set
    End Property
    Private _Currency_Index As String
    Public Property CurrencyIndex() As String
        Get
            Return _Currency_Index
        End Get
        Set(value As String)
            _Currency_Index = value
        End Set
    End Property
    Public Property ProductValue() As Double
        Get
            Return _Product_Value
        End Get
        Set(value As Double)
            _Product_Value = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the result of the latest get call; Insert, Update and Delete set it to Nothing in
    ''' Finally, so DataTable returns Nothing after any write until the next read.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property


    ''' <summary>
    ''' Backing field of OrderItemIndex, declared here rather than beside that property.
    ''' </summary>
    Private _Order_Item_index As String
    ''' <summary>
    ''' Key of the row: Update and Delete find the row by it, and Insert sends it as VarChar of size
    ''' 13.
    ''' </summary>
    Private _Packing_Index As String
    Public Property Packing_Index() As String
        Get
            Return _Packing_Index
        End Get
        Set(value As String)
            _Packing_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Bound as VarChar of size 50.
    ''' </summary>
    Private _Packing_No As String
    Public Property Packing_No() As String
        Get
            Return _Packing_No
        End Get
        Set(value As String)
            _Packing_No = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the optional dates further down, Insert and Update send this value as it is, not
    ''' through DateOrNull, so it must hold a real date when saving.
    ''' </summary>
    Private _Packing_date As DateTime
    Public Property Packing_date() As DateTime
        Get
            Return _Packing_date
        End Get
        Set(value As DateTime)
            _Packing_date = value
        End Set
    End Property
    ''' <summary>
    ''' Bound as Int; getProcessStatus filters on a fixed Process_Id and does not read this
    ''' property.
    ''' </summary>
    Private _Process_Id As Int32
    Public Property Process_Id() As Int32
        Get
            Return _Process_Id
        End Get
        Set(value As Int32)
            _Process_Id = value
        End Set
    End Property
    ''' <summary>
    ''' Sku_Index, Package_Index, Customer_Index, Employee_Index and Bom_Index are all bound as
    ''' VarChar of size 13, the same size as Packing_Index.
    ''' </summary>
    Private _Sku_Index As String
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(value As String)
            _Sku_Index = value
        End Set
    End Property
    Private _Package_Index As String
    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(value As String)
            _Package_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Written to column status by Insert and Update, while Delete and GetAllAsDataTable use a
    ''' separate column, Status_Id, so setting this property does not change what GetAllAsDataTable
    ''' lists.
    ''' </summary>
    Private _status As Int32
    Public Property status() As Int32
        Get
            Return _status
        End Get
        Set(value As Int32)
            _status = value
        End Set
    End Property
    ''' <summary>
    ''' Bound as VarChar of size 30, wider than the other index fields.
    ''' </summary>
    Private _DocumentType_Index As String
    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(value As String)
            _DocumentType_Index = value
        End Set
    End Property
    Private _Customer_Index As String
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(value As String)
            _Customer_Index = value
        End Set
    End Property
    Private _Employee_Index As String
    Public Property Employee_Index() As String
        Get
            Return _Employee_Index
        End Get
        Set(value As String)
            _Employee_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Bound as NVarChar of size 100, like Str1 to Str8 and Type_Work.
    ''' </summary>
    Private _comment As String
    Public Property comment() As String
        Get
            Return _comment
        End Get
        Set(value As String)
            _comment = value
        End Set
    End Property
    ''' <summary>
    ''' Quantities, weights, volumes and the cost figures are Double and bound as SqlDbType.Float,
    ''' which holds a Double without rounding.
    ''' </summary>
    Private _Qty_Product As Double
    Public Property Qty_Product() As Double
        Get
            Return _Qty_Product
        End Get
        Set(value As Double)
            _Qty_Product = value
        End Set
    End Property
    Private _Weight As Double
    Public Property Weight() As Double
        Get
            Return _Weight
        End Get
        Set(value As Double)
            _Weight = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as the caller sets it; nothing in this class adds up weights to produce it.
    ''' </summary>
    Private _Weight_Sum As Double
    Public Property Weight_Sum() As Double
        Get
            Return _Weight_Sum
        End Get
        Set(value As Double)
            _Weight_Sum = value
        End Set
    End Property
    Private _VolumeX As Double
    Public Property VolumeX() As Double
        Get
            Return _VolumeX
        End Get
        Set(value As Double)
            _VolumeX = value
        End Set
    End Property
    Private _VolumeY As Double
    Public Property VolumeY() As Double
        Get
            Return _VolumeY
        End Get
        Set(value As Double)
            _VolumeY = value
        End Set
    End Property
    Private _VolumeZ As Double
    Public Property VolumeZ() As Double
        Get
            Return _VolumeZ
        End Get
        Set(value As Double)
            _VolumeZ = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as given, since this class does not compute it from VolumeX, VolumeY and VolumeZ; a
    ''' caller that changes a side must set Volume as well.
    ''' </summary>
    Private _Volume As Double
    Public Property Volume() As Double
        Get
            Return _Volume
        End Get
        Set(value As Double)
            _Volume = value
        End Set
    End Property
    ''' <summary>
    ''' Bound as Bit, so True is stored as 1 and False as 0.
    ''' </summary>
    Private _Cost As Boolean
    Public Property Cost() As Boolean
        Get
            Return _Cost
        End Get
        Set(value As Boolean)
            _Cost = value
        End Set
    End Property
    Private _Bom_Index As String
    Public Property Bom_Index() As String
        Get
            Return _Bom_Index
        End Get
        Set(value As String)
            _Bom_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Round and the six time fields after it use DateTime.MinValue to mean not set; Insert and
    ''' Update pass them through DateOrNull, which sends NULL for that value.
    ''' </summary>
    Private _Round As DateTime
    Public Property Round() As DateTime
        Get
            Return _Round
        End Get
        Set(value As DateTime)
            _Round = value
        End Set
    End Property
    ''' <summary>
    ''' Start_Load_Time, End_Load_Time and the later trip times are stored independently; nothing
    ''' here checks that one falls after another.
    ''' </summary>
    Private _Start_Load_Time As DateTime
    Public Property Start_Load_Time() As DateTime
        Get
            Return _Start_Load_Time
        End Get
        Set(value As DateTime)
            _Start_Load_Time = value
        End Set
    End Property
    Private _End_Load_Time As DateTime
    Public Property End_Load_Time() As DateTime
        Get
            Return _End_Load_Time
        End Get
        Set(value As DateTime)
            _End_Load_Time = value
        End Set
    End Property
    Private _Leave_Time As DateTime
    Public Property Leave_Time() As DateTime
        Get
            Return _Leave_Time
        End Get
        Set(value As DateTime)
            _Leave_Time = value
        End Set
    End Property
    Private _Destination_In As DateTime
    Public Property Destination_In() As DateTime
        Get
            Return _Destination_In
        End Get
        Set(value As DateTime)
            _Destination_In = value
        End Set
    End Property
    Private _Destination_Out As DateTime
    Public Property Destination_Out() As DateTime
        Get
            Return _Destination_Out
        End Get
        Set(value As DateTime)
            _Destination_Out = value
        End Set
    End Property
    Private _Return_Time As DateTime
    Public Property Return_Time() As DateTime
        Get
            Return _Return_Time
        End Get
        Set(value As DateTime)
            _Return_Time = value
        End Set
    End Property
    ''' <summary>
    ''' Str1 to Str8 are bound as NVarChar of size 100.
    ''' </summary>
    Private _Str1 As String
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(value As String)
            _Str1 = value
        End Set
    End Property
    Private _Str2 As String
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(value As String)
            _Str2 = value
        End Set
    End Property
    Private _Str3 As String
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(value As String)
            _Str3 = value
        End Set
    End Property
    Private _Str4 As String
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(value As String)
            _Str4 = value
        End Set
    End Property
    Private _Str5 As String
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(value As String)
            _Str5 = value
        End Set
    End Property
    Private _Str6 As String
    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(value As String)
            _Str6 = value
        End Set
    End Property
    Private _Str7 As String
    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(value As String)
            _Str7 = value
        End Set
    End Property
    Private _Str8 As String
    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(value As String)
            _Str8 = value
        End Set
    End Property
    ''' <summary>
    ''' Str9 and Str10 are bound as NVarChar of size 2000, twenty times the size of Str1 to Str8.
    ''' </summary>
    Private _Str9 As String
    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(value As String)
            _Str9 = value
        End Set
    End Property
    Private _Str10 As String
    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(value As String)
            _Str10 = value
        End Set
    End Property
    ''' <summary>
    ''' Ref_No1 to Ref_No5 are bound as VarChar of size 50, not NVarChar like the Str fields.
    ''' </summary>
    Private _Ref_No1 As String
    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(value As String)
            _Ref_No1 = value
        End Set
    End Property
    Private _Ref_No2 As String
    Public Property Ref_No2() As String
        Get
            Return _Ref_No2
        End Get
        Set(value As String)
            _Ref_No2 = value
        End Set
    End Property
    Private _Ref_No3 As String
    Public Property Ref_No3() As String
        Get
            Return _Ref_No3
        End Get
        Set(value As String)
            _Ref_No3 = value
        End Set
    End Property
    Private _Ref_No4 As String
    Public Property Ref_No4() As String
        Get
            Return _Ref_No4
        End Get
        Set(value As String)
            _Ref_No4 = value
        End Set
    End Property
    Private _Ref_No5 As String
    Public Property Ref_No5() As String
        Get
            Return _Ref_No5
        End Get
        Set(value As String)
            _Ref_No5 = value
        End Set
    End Property
    ''' <summary>
    ''' Update writes add_by, add_date and add_branch as well, so before Update the object must
    ''' still hold the stored values, or those columns are overwritten with whatever it holds.
    ''' </summary>
    Private _add_by As String
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(value As String)
            _add_by = value
        End Set
    End Property
    ''' <summary>
    ''' An unset add_date (DateTime.MinValue) is stored as NULL through DateOrNull.
    ''' </summary>
    Private _add_date As DateTime
    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(value As DateTime)
            _add_date = value
        End Set
    End Property
    ''' <summary>
    ''' add_branch, update_branch and cancel_branch are Int32 bound as Int; an unset branch goes out
    ''' as 0, not NULL, unlike an unset date.
    ''' </summary>
    Private _add_branch As Int32
    Public Property add_branch() As Int32
        Get
            Return _add_branch
        End Get
        Set(value As Int32)
            _add_branch = value
        End Set
    End Property
    ''' <summary>
    ''' Set by the caller only; nothing in this class fills the update or cancel fields from the
    ''' current user or clock.
    ''' </summary>
    Private _update_by As String
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(value As String)
            _update_by = value
        End Set
    End Property
    Private _update_date As DateTime
    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(value As DateTime)
            _update_date = value
        End Set
    End Property
    Private _update_branch As Int32
    Public Property update_branch() As Int32
        Get
            Return _update_branch
        End Get
        Set(value As Int32)
            _update_branch = value
        End Set
    End Property
    Private _cancel_by As String
    Public Property cancel_by() As String
        Get
            Return _cancel_by
        End Get
        Set(value As String)
            _cancel_by = value
        End Set
    End Property
    ''' <summary>
    ''' Also sent through DateOrNull; Delete sets no cancel field and changes only Status_Id.
    ''' </summary>
    Private _cancel_date As DateTime
    Public Property cancel_date() As DateTime
        Get
            Return _cancel_date
        End Get
        Set(value As DateTime)
            _cancel_date = value
        End Set
    End Property
    Private _cancel_branch As Int32
    Public Property cancel_branch() As Int32
        Get
            Return _cancel_branch
        End Get
        Set(value As Int32)
            _cancel_branch = value
        End Set
    End Property
    ''' <summary>
    ''' Qty_Work to Cost_Time_Total are stored as the caller sets them; this class does not derive
    ''' Cost_Worktotal from Qty_Work and Cost_Perwork, or House_Peremployee_Total from House_Total
    ''' and Employee_Total.
    ''' </summary>
    Private _Qty_Work As Double
    Public Property Qty_Work() As Double
        Get
            Return _Qty_Work
        End Get
        Set(value As Double)
            _Qty_Work = value
        End Set
    End Property
    ''' <summary>
    ''' Bound as NVarChar of size 100.
    ''' </summary>
    Private _Type_Work As String
    Public Property Type_Work() As String
        Get
            Return _Type_Work
        End Get
        Set(value As String)
            _Type_Work = value
        End Set
    End Property
    Private _Cost_Perwork As Double
    Public Property Cost_Perwork() As Double
        Get
            Return _Cost_Perwork
        End Get
        Set(value As Double)
            _Cost_Perwork = value
        End Set
    End Property
    Private _Cost_Worktotal As Double
    Public Property Cost_Worktotal() As Double
        Get
            Return _Cost_Worktotal
        End Get
        Set(value As Double)
            _Cost_Worktotal = value
        End Set
    End Property
    Private _House_Total As Double
    Public Property House_Total() As Double
        Get
            Return _House_Total
        End Get
        Set(value As Double)
            _House_Total = value
        End Set
    End Property
    ''' <summary>
    ''' Bound as Int; because this class does no arithmetic with it, a zero count is stored as it
    ''' is.
    ''' </summary>
    Private _Employee_Total As Int32
    Public Property Employee_Total() As Int32
        Get
            Return _Employee_Total
        End Get
        Set(value As Int32)
            _Employee_Total = value
        End Set
    End Property
    Private _House_Peremployee_Total As Double
    Public Property House_Peremployee_Total() As Double
        Get
            Return _House_Peremployee_Total
        End Get
        Set(value As Double)
            _House_Peremployee_Total = value
        End Set
    End Property
    Private _Cost_Time_Total As Double
    Public Property Cost_Time_Total() As Double
        Get
            Return _Cost_Time_Total
        End Get
        Set(value As Double)
            _Cost_Time_Total = value
        End Set
    End Property
    '''Select
    Public Sub GetAllAsDataTable()
        Dim sqlTxt As String = " "
        Try
            ' Only rows with status_id 0 are listed, and Delete sets Status_Id to -1, so a deleted
            ' row drops out of this list.
            sqlTxt = " SELECT     *  FROM tb_Packing  WHERE    status_id = 0 "
            Me.SetSQLString = sqlTxt
            Me.connectDB()
            Me.EXEC_DataAdapter()
            ' Replaces _dataTable; callers read the rows through DataTable after this call.
            _dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    'View  Packing 
    Public Sub getView_Packing_Header(ByVal Packing_Index As String, ByVal Where As String)
        ' The rows are chosen by the argument, not by the Packing_Index property, so the object
        ' need not be loaded first.
        Dim sql As New Text.StringBuilder
        Try
            sql.Append(" select *")
            sql.Append(" from VIEW_Packing_Header")
            ' Single quotes in the index are doubled so the value stays inside the literal; for
            ' example A'B becomes 'A''B'.
            sql.Append(" where Packing_Index ='" & Replace(Packing_Index, "'", "''") & "'")
            ' Where is appended as raw SQL after the index condition, so it is either empty or a
            ' further clause such as " AND Status = 1"; Nothing adds nothing in VB string
            ' concatenation.
            Me.SetSQLString = sql.ToString & Where
            Call Me.connectDB()
            Call Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Public Sub getVIEW_Packing_Order(ByVal Packing_Index As String, ByVal Where As String)
        Dim sql As New Text.StringBuilder
        Try
            sql.Append(" select *")
            sql.Append(" from VIEW_Packing_Order")
            ' A space already follows the closing quote here, so Where can start straight with
            ' AND.
            sql.Append(" where Packing_Index ='" & Replace(Packing_Index, "'", "''") & "' ")
            Me.SetSQLString = sql.ToString & Where
            Call Me.connectDB()
            Call Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Takes no extra filter, so every VIEW_Packing_Detail row for the given index is returned.
    ''' </summary>
    Public Sub getView_Packing_Detail(ByVal Packing_Index As String)
        Dim sql As New Text.StringBuilder
        Try
            sql.Append(" select *")
            sql.Append(" from VIEW_Packing_Detail")
            sql.Append(" where Packing_Index ='" & Replace(Packing_Index, "'", "''") & "'")
            Me.SetSQLString = sql.ToString 

            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub


    Public Sub getPackingView(ByVal WhereString As String)
        Dim sqlTxt As String = ""
        Dim sqlTxt2 As String = ""
        Try
            sqlTxt = "SELECT     * "
            sqlTxt &= " FROM    VIEW_PackingView"
            ' WhereString follows the view name directly and must carry its own leading space and
            ' WHERE keyword, as in " WHERE Packing_No = 'X'"; an empty string returns the whole
            ' view.
            Me.SetSQLString = sqlTxt & WhereString
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    'getProcessStatus
    Public Sub getProcessStatus()
        Dim sqlTxt As String = ""

        Try
            sqlTxt = "  SELECT * "
            sqlTxt &= " FROM     VIEW_ProcessStatus "
            ' The filter is fixed: Process_Id 7 and Show 1, sorted by Seq ascending, with no input
            ' from the caller or the object.
            sqlTxt &= " WHERE Process_Id= 7  AND Show=1"
            sqlTxt &= " ORDER BY Seq ASC "
            Me.SetSQLString = sqlTxt
            Me.connectDB()
            Me.EXEC_DataAdapter()
            ' As in the other reads, EXEC_DataAdapter fills the result and GetDataTable hands it
            ' to _dataTable.
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub


    ''' Insert , update ,Delte
    ''' 
    Public Sub Insert()
        Dim sqlTxt As String = " "
        Try
            ' Every mapped column is listed; the order of the Add calls below does not matter
            ' because SqlClient matches parameters by name, but each @name in VALUES needs exactly
            ' one Add.
            sqlTxt = " INSERT INTO tb_Packing(Packing_Index,Packing_No,Packing_date,Process_Id,Sku_Index,Package_Index,status,DocumentType_Index,Customer_Index,Employee_Index,comment,Qty_Product,Weight,Weight_Sum,VolumeX,VolumeY,VolumeZ,Volume,Cost,Bom_Index,Round,Start_Load_Time,End_Load_Time,Leave_Time,Destination_In,Destination_Out,Return_Time,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Ref_No1,Ref_No2,Ref_No3,Ref_No4,Ref_No5,add_by,add_date,add_branch,update_by,update_date,update_branch,cancel_by,cancel_date,cancel_branch,Qty_Work,Type_Work,Cost_Perwork,Cost_Worktotal,House_Total,Employee_Total,House_Peremployee_Total,Cost_Time_Total)  " & _
            "     VALUES(@Packing_Index,@Packing_No,@Packing_date,@Process_Id,@Sku_Index,@Package_Index,@status,@DocumentType_Index,@Customer_Index,@Employee_Index,@comment,@Qty_Product,@Weight,@Weight_Sum,@VolumeX,@VolumeY,@VolumeZ,@Volume,@Cost,@Bom_Index,@Round,@Start_Load_Time,@End_Load_Time,@Leave_Time,@Destination_In,@Destination_Out,@Return_Time,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Ref_No1,@Ref_No2,@Ref_No3,@Ref_No4,@Ref_No5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@cancel_by,@cancel_date,@cancel_branch,@Qty_Work,@Type_Work,@Cost_Perwork,@Cost_Worktotal,@House_Total,@Employee_Total,@House_Peremployee_Total,@Cost_Time_Total)"
            With Me.SQLServerCommand.Parameters
                ' Insert and Update reuse the same inherited command, so its parameters from an
                ' earlier call are removed before the new ones are added.
                .Clear()
                .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = _Packing_Index
                .Add("@Packing_No", SqlDbType.VarChar, 50).Value = _Packing_No
                ' Sent as it is, while the optional dates further down go through DateOrNull.
                .Add("@Packing_date", SqlDbType.SmallDateTime, 16).Value = _Packing_date
                .Add("@Process_Id", SqlDbType.Int, 10).Value = _Process_Id
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
                .Add("@status", SqlDbType.Int, 10).Value = _status
                .Add("@DocumentType_Index", SqlDbType.VarChar, 30).Value = _DocumentType_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Add("@Employee_Index", SqlDbType.VarChar, 13).Value = _Employee_Index
                .Add("@comment", SqlDbType.NVarChar, 100).Value = _comment
                .Add("@Qty_Product", SqlDbType.Float, 15).Value = _Qty_Product
                .Add("@Weight", SqlDbType.Float, 15).Value = _Weight
                .Add("@Weight_Sum", SqlDbType.Float, 15).Value = _Weight_Sum
                .Add("@VolumeX", SqlDbType.Float, 15).Value = _VolumeX
                .Add("@VolumeY", SqlDbType.Float, 15).Value = _VolumeY
                .Add("@VolumeZ", SqlDbType.Float, 15).Value = _VolumeZ
                .Add("@Volume", SqlDbType.Float, 15).Value = _Volume
                .Add("@Cost", SqlDbType.Bit, 1).Value = _Cost
                .Add("@Bom_Index", SqlDbType.VarChar, 13).Value = _Bom_Index
                ' Round, the trip times, add_date, update_date and cancel_date are the values sent
                ' through DateOrNull.
                .Add("@Round", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Round)
                .Add("@Start_Load_Time", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Start_Load_Time)
                .Add("@End_Load_Time", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_End_Load_Time)
                .Add("@Leave_Time", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Leave_Time)
                .Add("@Destination_In", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Destination_In)
                .Add("@Destination_Out", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Destination_Out)
                .Add("@Return_Time", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Return_Time)
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                .Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _Ref_No1
                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _Ref_No2
                .Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _Ref_No3
                .Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _Ref_No4
                .Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _Ref_No5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_add_date)
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_update_date)
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@cancel_by", SqlDbType.VarChar, 50).Value = _cancel_by
                .Add("@cancel_date", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_cancel_date)
                .Add("@cancel_branch", SqlDbType.Int, 10).Value = _cancel_branch
                .Add("@Qty_Work", SqlDbType.Float, 15).Value = _Qty_Work
                .Add("@Type_Work", SqlDbType.NVarChar, 100).Value = _Type_Work
                .Add("@Cost_Perwork", SqlDbType.Float, 15).Value = _Cost_Perwork
                .Add("@Cost_Worktotal", SqlDbType.Float, 15).Value = _Cost_Worktotal
                .Add("@House_Total", SqlDbType.Float, 15).Value = _House_Total
                .Add("@Employee_Total", SqlDbType.Int, 10).Value = _Employee_Total
                .Add("@House_Peremployee_Total", SqlDbType.Float, 15).Value = _House_Peremployee_Total
                .Add("@Cost_Time_Total", SqlDbType.Float, 15).Value = _Cost_Time_Total
            End With
            Me.SetSQLString = sqlTxt
            ' Text tells the helper that the statement is inline SQL, not a stored procedure name.
            Me.SetCommandType = enuCommandType.Text
            ' NonQuery returns no rows, so Insert never fills DataTable.
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            ' The connection opens only after all parameters are set, and Finally closes it even
            ' when EXEC_Command throws.
            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw (ex)
        Finally
            ' Runs after every write, success or failure, so a caller must run a get again before
            ' using DataTable.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
    Public Sub Update()
        Dim sqlTxt As String = " "
        Try
            ' Every column is set, Packing_Index included, which gets its own value back because
            ' WHERE uses the same parameter; the key cannot be changed through this method.
            sqlTxt = " UPDATE tb_Packing SET " & _
            "Packing_Index=@Packing_Index, " & _
            "    Packing_No=@Packing_No, " & _
            "    Packing_date=@Packing_date, " & _
            "    Process_Id=@Process_Id, " & _
            "    Sku_Index=@Sku_Index, " & _
            "    Package_Index=@Package_Index, " & _
            "    status=@status, " & _
            "    DocumentType_Index=@DocumentType_Index, " & _
            "    Customer_Index=@Customer_Index, " & _
            "    Employee_Index=@Employee_Index, " & _
            "    comment=@comment, " & _
            "    Qty_Product=@Qty_Product, " & _
            "    Weight=@Weight, " & _
            "    Weight_Sum=@Weight_Sum, " & _
            "    VolumeX=@VolumeX, " & _
            "    VolumeY=@VolumeY, " & _
            "    VolumeZ=@VolumeZ, " & _
            "    Volume=@Volume, " & _
            "    Cost=@Cost, " & _
            "    Bom_Index=@Bom_Index, " & _
            "    Round=@Round, " & _
            "    Start_Load_Time=@Start_Load_Time, " & _
            "    End_Load_Time=@End_Load_Time, " & _
            "    Leave_Time=@Leave_Time, " & _
            "    Destination_In=@Destination_In, " & _
            "    Destination_Out=@Destination_Out, " & _
            "    Return_Time=@Return_Time, " & _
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
            "    Ref_No1=@Ref_No1, " & _
            "    Ref_No2=@Ref_No2, " & _
            "    Ref_No3=@Ref_No3, " & _
            "    Ref_No4=@Ref_No4, " & _
            "    Ref_No5=@Ref_No5, " & _
            "    add_by=@add_by, " & _
            "    add_date=@add_date, " & _
            "    add_branch=@add_branch, " & _
            "    update_by=@update_by, " & _
            "    update_date=@update_date, " & _
            "    update_branch=@update_branch, " & _
            "    cancel_by=@cancel_by, " & _
            "    cancel_date=@cancel_date, " & _
            "    cancel_branch=@cancel_branch, " & _
            "    Qty_Work=@Qty_Work, " & _
            "    Type_Work=@Type_Work, " & _
            "    Cost_Perwork=@Cost_Perwork, " & _
            "    Cost_Worktotal=@Cost_Worktotal,  " & _
            "    House_Total=@House_Total, " & _
            "    Employee_Total=@Employee_Total, " & _
            "    House_Peremployee_Total=@House_Peremployee_Total, " & _
            "    Cost_Time_Total=@Cost_Time_Total " & _
            "       " & _
            "    WHERE  " & _
            "    	   Packing_Index = @Packing_Index"
            With Me.SQLServerCommand.Parameters
                .Clear()
                ' Same parameters as Insert; an index that matches no row makes the statement
                ' change nothing, and this method does not check how many rows changed.
                .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = _Packing_Index
                .Add("@Packing_No", SqlDbType.VarChar, 50).Value = _Packing_No
                .Add("@Packing_date", SqlDbType.SmallDateTime, 16).Value = _Packing_date
                .Add("@Process_Id", SqlDbType.Int, 10).Value = _Process_Id
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = _Package_Index
                .Add("@status", SqlDbType.Int, 10).Value = _status
                .Add("@DocumentType_Index", SqlDbType.VarChar, 30).Value = _DocumentType_Index
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Add("@Employee_Index", SqlDbType.VarChar, 13).Value = _Employee_Index
                .Add("@comment", SqlDbType.NVarChar, 100).Value = _comment
                .Add("@Qty_Product", SqlDbType.Float, 15).Value = _Qty_Product
                .Add("@Weight", SqlDbType.Float, 15).Value = _Weight
                .Add("@Weight_Sum", SqlDbType.Float, 15).Value = _Weight_Sum
                .Add("@VolumeX", SqlDbType.Float, 15).Value = _VolumeX
                .Add("@VolumeY", SqlDbType.Float, 15).Value = _VolumeY
                .Add("@VolumeZ", SqlDbType.Float, 15).Value = _VolumeZ
                .Add("@Volume", SqlDbType.Float, 15).Value = _Volume
                .Add("@Cost", SqlDbType.Bit, 1).Value = _Cost
                .Add("@Bom_Index", SqlDbType.VarChar, 13).Value = _Bom_Index
                .Add("@Round", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Round)
                .Add("@Start_Load_Time", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Start_Load_Time)
                .Add("@End_Load_Time", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_End_Load_Time)
                .Add("@Leave_Time", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Leave_Time)
                .Add("@Destination_In", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Destination_In)
                .Add("@Destination_Out", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Destination_Out)
                .Add("@Return_Time", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_Return_Time)
                .Add("@Str1", SqlDbType.NVarChar, 100).Value = _Str1
                .Add("@Str2", SqlDbType.NVarChar, 100).Value = _Str2
                .Add("@Str3", SqlDbType.NVarChar, 100).Value = _Str3
                .Add("@Str4", SqlDbType.NVarChar, 100).Value = _Str4
                .Add("@Str5", SqlDbType.NVarChar, 100).Value = _Str5
                .Add("@Str6", SqlDbType.NVarChar, 100).Value = _Str6
                .Add("@Str7", SqlDbType.NVarChar, 100).Value = _Str7
                .Add("@Str8", SqlDbType.NVarChar, 100).Value = _Str8
                .Add("@Str9", SqlDbType.NVarChar, 2000).Value = _Str9
                .Add("@Str10", SqlDbType.NVarChar, 2000).Value = _Str10
                .Add("@Ref_No1", SqlDbType.VarChar, 50).Value = _Ref_No1
                .Add("@Ref_No2", SqlDbType.VarChar, 50).Value = _Ref_No2
                .Add("@Ref_No3", SqlDbType.VarChar, 50).Value = _Ref_No3
                .Add("@Ref_No4", SqlDbType.VarChar, 50).Value = _Ref_No4
                .Add("@Ref_No5", SqlDbType.VarChar, 50).Value = _Ref_No5
                .Add("@add_by", SqlDbType.VarChar, 50).Value = _add_by
                .Add("@add_date", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_add_date)
                .Add("@add_branch", SqlDbType.Int, 10).Value = _add_branch
                .Add("@update_by", SqlDbType.VarChar, 50).Value = _update_by
                .Add("@update_date", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_update_date)
                .Add("@update_branch", SqlDbType.Int, 10).Value = _update_branch
                .Add("@cancel_by", SqlDbType.VarChar, 50).Value = _cancel_by
                .Add("@cancel_date", SqlDbType.SmallDateTime, 16).Value = DateOrNull(_cancel_date)
                .Add("@cancel_branch", SqlDbType.Int, 10).Value = _cancel_branch
                .Add("@Qty_Work", SqlDbType.Float, 15).Value = _Qty_Work
                .Add("@Type_Work", SqlDbType.NVarChar, 100).Value = _Type_Work
                .Add("@Cost_Perwork", SqlDbType.Float, 15).Value = _Cost_Perwork
                .Add("@Cost_Worktotal", SqlDbType.Float, 15).Value = _Cost_Worktotal
                .Add("@House_Total", SqlDbType.Float, 15).Value = _House_Total
                .Add("@Employee_Total", SqlDbType.Int, 10).Value = _Employee_Total
                .Add("@House_Peremployee_Total", SqlDbType.Float, 15).Value = _House_Peremployee_Total
                .Add("@Cost_Time_Total", SqlDbType.Float, 15).Value = _Cost_Time_Total
            End With
            Me.SetSQLString = sqlTxt
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery

            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw (ex)
        Finally
            ' As in Insert, DataTable is Nothing after Update until the next get.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
    Private Function DateOrNull(ByVal value As DateTime) As Object
        ' DateTime.MinValue, the default of an unset DateTime field, becomes DBNull so the column
        ' is stored as NULL; any other value is returned unchanged, boxed as Object.
        If value = DateTime.MinValue Then Return DBNull.Value
        Return value
    End Function
    Public Sub Delete()
        Dim sqlTxt As String = ""
        Try
            ' Marks the row instead of removing it, so only Status_Id changes and
            ' GetAllAsDataTable's status_id = 0 filter then leaves the row out. Every property but
            ' Packing_Index is ignored, and quotes in it are doubled as in the get methods.
            sqlTxt = " UPDATE tb_Packing SET Status_Id=-1 WHERE Packing_Index='" & Replace(_Packing_Index, "'", "''") & "'"
            Me.SetSQLString = sqlTxt
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.ExecuteNonQuery
            Me.connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw (ex)
        Finally
            ' As with Insert and Update, DataTable is Nothing after a Delete until the next get.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
#End Region
End Class
