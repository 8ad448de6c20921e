' Maps one row of tb_ReserveLocation to properties and runs its SQL through the inherited SQL
' Server base class: reading rows into a DataTable, inserting the current property values, marking
' a row deleted, and deleting a whole reservation. Every command method follows the same order:
' stage SQL text (and, for writes, parameters on the shared SQLServerCommand), connect, execute,
' then disconnect in a Finally block so the connection is released on success and on error. The
' select methods leave their result in the DataTable property, while Insert and Delete clear it
' afterwards. Read DataTable before calling a write method on the same instance.
Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Relies on the base class for SetSQLString, SetCommandType, SetEXEC_TYPE, SQLServerCommand,
''' connectDB, EXEC_DataAdapter, EXEC_Command, GetDataTable and disconnectDB, so one instance
''' carries one command and one connection state at a time.
''' </summary>
Public Class tb_ReserveLocation
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Feild Name"
    ''' <summary>
    ''' Starts as an empty table and is replaced by each select. Insert and Delete set it to
    ''' Nothing, so callers of the DataTable property must handle both an empty table and Nothing.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _ReserveLocation_Index As String
    Private _Reserve_Index As String
    Private _Package_Index As String
    Private _Sku_Index As String
    Private _Order_Index As String
    Private _OrderItem_Index As String
    Private _Lot_No As String
    Private _Plot As String
    Private _ItemStatus_Index As String
    Private _Serial_No As String
    Private _Tag_No As String
    Private _Total_Qty As Double
    Private _Weight As Double
    Private _Volume As Double
    Private _Location_Index As String
    ''' <summary>
    ''' String fields given "" here are sent as empty strings by Insert when never assigned. String
    ''' fields without an initializer start as Nothing and must be set by the caller.
    ''' </summary>
    Private _PalletType_Index As String = ""
    Private _Pallet_Qty As Double
    Private _AssetLocationBalance_Index As String
    ''' <summary>
    ''' Date fields start at the Date type's default, which lies outside the SmallDateTime range
    ''' Insert declares for them. MfgDate, ExpDate, add_date and update_date need real values before
    ''' Insert.
    ''' </summary>
    Private _MfgDate As Date
    Private _ExpDate As Date
    Private _PallNo As String = ""
    Private _Asset_No As String = ""
    Private _Status As Integer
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
    Private _add_by As String = ""
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String = ""
    Private _update_date As Date
    Private _update_branch As Integer
    Private _LocationBalance_Index As String = ""
    Private _Qty As Double
    Private _Ratio As Double
    Private _Price As Double
    Private _Item_Package_Index As String = ""
    Private _HandlingType_Index As String = ""
    Private _Item_Qty As Double = 0

    ''' <summary>
    ''' Returns the field itself, not a copy. It holds the last result of GetAllAsDataTable or
    ''' SearchReserveItemLocation, and Nothing after Insert or Delete.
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

    Public Property ReserveLocation_Index() As String
        Get
            Return _ReserveLocation_Index
        End Get
        Set(ByVal Value As String)
            _ReserveLocation_Index = Value
        End Set
    End Property

    Public Property Reserve_Index() As String
        Get
            Return _Reserve_Index
        End Get
        Set(ByVal Value As String)
            _Reserve_Index = Value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal Value As String)
            _Sku_Index = Value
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
    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal Value As String)
            _Package_Index = Value
        End Set
    End Property
    Public Property Lot_No() As String
        Get
            Return _Lot_No
        End Get
        Set(ByVal Value As String)
            _Lot_No = Value
        End Set
    End Property
    Public Property Plot() As String
        Get
            Return _Plot
        End Get
        Set(ByVal Value As String)
            _Plot = Value
        End Set
    End Property
    Public Property ItemStatus_Index() As String
        Get
            Return _ItemStatus_Index
        End Get
        Set(ByVal Value As String)
            _ItemStatus_Index = Value
        End Set
    End Property
    Public Property Serial_No() As String
        Get
            Return _Serial_No
        End Get
        Set(ByVal Value As String)
            _Serial_No = Value
        End Set
    End Property
    Public Property Tag_No() As String
        Get
            Return _Tag_No
        End Get
        Set(ByVal Value As String)
            _Tag_No = Value
        End Set
    End Property
    Public Property Total_Qty() As Double
        Get
            Return _Total_Qty
        End Get
        Set(ByVal Value As Double)
            _Total_Qty = Value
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
    Public Property LocationBalance_Index() As String
        Get
            Return _LocationBalance_Index
        End Get
        Set(ByVal Value As String)
            _LocationBalance_Index = Value
        End Set
    End Property
    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal Value As String)
            _Location_Index = Value
        End Set
    End Property
    Public Property PalletType_Index() As String
        Get
            Return _PalletType_Index
        End Get
        Set(ByVal Value As String)
            _PalletType_Index = Value
        End Set
    End Property
    Public Property Pallet_Qty() As Double
        Get
            Return _Pallet_Qty
        End Get
        Set(ByVal Value As Double)
            _Pallet_Qty = Value
        End Set
    End Property

    Public Property AssetLocationBalance_Index() As String
        Get
            Return _AssetLocationBalance_Index
        End Get
        Set(ByVal Value As String)
            _AssetLocationBalance_Index = Value
        End Set
    End Property
    Public Property MfgDate() As Date
        Get
            Return _MfgDate
        End Get
        Set(ByVal Value As Date)
            _MfgDate = Value
        End Set
    End Property
    Public Property ExpDate() As Date
        Get
            Return _ExpDate
        End Get
        Set(ByVal Value As Date)
            _ExpDate = Value
        End Set
    End Property
    Public Property PallNo() As String
        Get
            Return _PallNo
        End Get
        Set(ByVal Value As String)
            _PallNo = Value
        End Set
    End Property
    Public Property Asset_No() As String
        Get
            Return _Asset_No
        End Get
        Set(ByVal Value As String)
            _Asset_No = Value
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

    Public Property Qty() As Double
        Get
            Return _Qty
        End Get
        Set(ByVal Value As Double)
            _Qty = Value
        End Set
    End Property
    Public Property Ratio() As Double
        Get
            Return _Ratio
        End Get
        Set(ByVal Value As Double)
            _Ratio = Value
        End Set
    End Property
    Public Property Price() As Double
        Get
            Return _Price
        End Get
        Set(ByVal Value As Double)
            _Price = Value
        End Set
    End Property
    Public Property Item_Package_Index() As String
        Get
            Return _Item_Package_Index
        End Get
        Set(ByVal Value As String)
            _Item_Package_Index = Value
        End Set
    End Property
    Public Property HandlingType_Index() As String
        Get
            Return _HandlingType_Index
        End Get
        Set(ByVal Value As String)
            _HandlingType_Index = Value
        End Set
    End Property
    Public Property Item_Qty() As Double
        Get
            Return _Item_Qty
        End Get
        Set(ByVal Value As Double)
            _Item_Qty = Value
        End Set
    End Property
#End Region

#Region "Constructor"
    Sub New()

    End Sub
#End Region

#Region "Select Command"

    ''' <summary>
    ''' Loads only rows whose status_id is 0 into _dataTable. Rows marked -1 by Delete are left out,
    ''' and so is any row with another status value.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "


        Try

            strSQL = " SELECT     *  FROM tb_ReserveLocation  WHERE    status_id = 0 "

            ' The SQL must be set before connectDB and EXEC_DataAdapter. GetDataTable is read only
            ' after the fill has run.
            Me.SetSQLString = strSQL
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable
        Catch ex As Exception
            ' Errors reach the caller after the Finally block has disconnected, and _dataTable
            ' keeps whatever it held before the call.
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reads VIEW_ReserveItemLocation with a caller-built filter. strCondition is raw SQL placed
    ''' after WHERE, so it must be a complete, valid predicate with its own quoting. For example
    ''' "Order_Index = 'A1'" yields " SELECT  * FROM  VIEW_ReserveItemLocation  where Order_Index =
    ''' 'A1'".
    ''' </summary>
    Public Sub SearchReserveItemLocation(ByVal strCondition As String)

        Dim strSQL As String = ""
        Dim strSQLWhere As String = ""
        Try
            strSQL = " SELECT  *"
            strSQL &= " FROM  VIEW_ReserveItemLocation "
            ' An empty condition omits WHERE and returns the whole view. In VB, Nothing compares
            ' equal to "", so a Nothing condition also takes this branch instead of failing.
            If strCondition <> "" Then
                strSQLWhere = " where " & strCondition
            End If
            ' Concatenation supplies the space: strSQL ends with a space and strSQLWhere begins
            ' with one, so the view name and "where" stay apart.
            Me.SetSQLString = strSQL & strSQLWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            Me.disconnectDB()
        End Try

    End Sub

#End Region
#Region "Insert Command"
    ''' <summary>
    ''' Inserts one row built from the current property values. ReserveLocation_Index and the other
    ''' keys are taken as given, with no generation or duplicate check here, so the caller must
    ''' supply a new key.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "

        Try
            strSQL = " INSERT INTO tb_ReserveLocation(ReserveLocation_Index,Reserve_Index,Sku_Index,Order_Index,OrderItem_Index,Lot_No,Plot,ItemStatus_Index,Serial_No,Tag_No,Total_Qty,Weight,Volume,Location_Index,PalletType_Index,Pallet_Qty,AssetLocationBalance_Index,MfgDate,ExpDate,PallNo,Asset_No,Status,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,LocationBalance_Index)       VALUES(@ReserveLocation_Index,@Reserve_Index,@Sku_Index,@Order_Index,@OrderItem_Index,@Lot_No,@Plot,@ItemStatus_Index,@Serial_No,@Tag_No,@Total_Qty,@Weight,@Volume,@Location_Index,@PalletType_Index,@Pallet_Qty,@AssetLocationBalance_Index,@MfgDate,@ExpDate,@PallNo,@Asset_No,@Status,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@LocationBalance_Index)"

            With SQLServerCommand
                ' SQLServerCommand is shared by every method on this instance. Clearing it stops
                ' parameters from an earlier Insert, Delete or delete_ReserveItem from staying
                ' attached to this command.
                .Parameters.Clear()
                ' The Size argument limits how much of a string value is sent. Key values longer
                ' than 13 characters are cut to 13 before reaching the server, not rejected.
                .Parameters.Add("@ReserveLocation_Index", SqlDbType.VarChar, 13).Value = Me._ReserveLocation_Index
                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar, 13).Value = Me._Reserve_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = Me._Sku_Index
                .Parameters.Add("@Order_Index", SqlDbType.VarChar, 13).Value = Me._Order_Index
                .Parameters.Add("@OrderItem_Index", SqlDbType.VarChar, 13).Value = Me._OrderItem_Index
                .Parameters.Add("@Lot_No", SqlDbType.VarChar, 50).Value = Me._Lot_No
                .Parameters.Add("@Plot", SqlDbType.VarChar, 50).Value = Me._Plot
                .Parameters.Add("@ItemStatus_Index", SqlDbType.VarChar, 13).Value = Me._ItemStatus_Index
                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 50).Value = Me._Serial_No
                .Parameters.Add("@Tag_No", SqlDbType.VarChar, 50).Value = Me._Tag_No
                ' Size is ignored for fixed-length types such as Float, Int and SmallDateTime. The
                ' 15, 10 and 16 values on those parameters have no effect on what is sent.
                .Parameters.Add("@Total_Qty", SqlDbType.Float, 15).Value = Me._Total_Qty
                .Parameters.Add("@Weight", SqlDbType.Float, 15).Value = Me._Weight
                .Parameters.Add("@Volume", SqlDbType.Float, 15).Value = Me._Volume
                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = Me._Location_Index
                .Parameters.Add("@PalletType_Index", SqlDbType.VarChar, 13).Value = Me._PalletType_Index
                .Parameters.Add("@Pallet_Qty", SqlDbType.Float, 15).Value = Me._Pallet_Qty
                ' AssetLocationBalance_Index, PallNo, Asset_No and Str1 to Str5 are declared
                ' NVarChar and go as Unicode. The other string parameters are VarChar.
                .Parameters.Add("@AssetLocationBalance_Index", SqlDbType.NVarChar, 13).Value = Me._AssetLocationBalance_Index
                ' SmallDateTime keeps whole minutes, so MfgDate, ExpDate, add_date and update_date
                ' lose their seconds when stored.
                .Parameters.Add("@MfgDate", SqlDbType.SmallDateTime, 16).Value = Me._MfgDate
                .Parameters.Add("@ExpDate", SqlDbType.SmallDateTime, 16).Value = Me._ExpDate
                .Parameters.Add("@PallNo", SqlDbType.NVarChar, 100).Value = Me._PallNo
                .Parameters.Add("@Asset_No", SqlDbType.NVarChar, 50).Value = Me._Asset_No
                .Parameters.Add("@Status", SqlDbType.Int, 10).Value = Me._Status
                .Parameters.Add("@Str1", SqlDbType.NVarChar, 100).Value = Me._Str1
                .Parameters.Add("@Str2", SqlDbType.NVarChar, 100).Value = Me._Str2
                .Parameters.Add("@Str3", SqlDbType.NVarChar, 100).Value = Me._Str3
                .Parameters.Add("@Str4", SqlDbType.NVarChar, 100).Value = Me._Str4
                .Parameters.Add("@Str5", SqlDbType.NVarChar, 100).Value = Me._Str5
                .Parameters.Add("@Flo1", SqlDbType.Float, 15).Value = Me._Flo1
                .Parameters.Add("@Flo2", SqlDbType.Float, 15).Value = Me._Flo2
                .Parameters.Add("@Flo3", SqlDbType.Float, 15).Value = Me._Flo3
                .Parameters.Add("@Flo4", SqlDbType.Float, 15).Value = Me._Flo4
                .Parameters.Add("@Flo5", SqlDbType.Float, 15).Value = Me._Flo5
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = Me._add_by
                .Parameters.Add("@add_date", SqlDbType.SmallDateTime, 16).Value = Me._add_date
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = Me._add_branch
                .Parameters.Add("@update_by", SqlDbType.VarChar, 50).Value = Me._update_by
                .Parameters.Add("@update_date", SqlDbType.SmallDateTime, 16).Value = Me._update_date
                .Parameters.Add("@update_branch", SqlDbType.Int, 10).Value = Me._update_branch
                .Parameters.Add("@LocationBalance_Index", SqlDbType.VarChar, 13).Value = Me._LocationBalance_Index
            End With

            ' Command text and execution mode are set before connectDB and EXEC_Command, the same
            ' order Delete and delete_ReserveItem use.
            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.EXEC_NON_SELECT
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_COMMAND
            Me.connectDB()
            Me.EXEC_Command()


        Catch ex As Exception
            Throw (ex)
        Finally
            ' Runs on success and on failure, so the previous select result is always dropped
            ' after an Insert attempt.
            Me._dataTable = Nothing
            Me.disconnectDB()
        End Try

    End Sub
#End Region

#Region "Delete Command"
    ''' <summary>
    ''' Soft delete: the row stays in tb_ReserveLocation with Status_Id set to -1. Because
    ''' GetAllAsDataTable keeps only status_id 0, the row then drops out of that listing.
    ''' </summary>
    Public Sub Delete()
        Dim strSQL As String = ""
        Try
            strSQL = " UPDATE tb_ReserveLocation SET Status_Id=-1 WHERE ReserveLocation_Index=@ReserveLocation_Index"

            With SQLServerCommand
                .Parameters.Clear()
                ' If sends an empty string instead of Nothing when ReserveLocation_Index was never
                ' assigned, so the parameter always carries a value.
                .Parameters.Add("@ReserveLocation_Index", SqlDbType.VarChar, 13).Value = If(Me._ReserveLocation_Index, "")
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.EXEC_NON_SELECT
            Me.SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_COMMAND
            Me.connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw (ex)
        Finally
            ' Like Insert, clears any earlier select result whether or not the update succeeded.
            Me._dataTable = Nothing
            Me.disconnectDB()

        End Try
    End Sub
    ''' <summary>
    ''' Hard delete of a whole reservation: removes the tb_Reserve row and all tb_ReserveLocation
    ''' rows that share the given Reserve_Index. Unlike Delete, it does not use any property of this
    ''' object. Returns True on success and throws on failure, so False is never returned.
    ''' </summary>
    Public Function delete_ReserveItem(ByVal strReserve_Index As String) As Boolean
        Dim strSQL As String = ""
        ' connectDB is called before the Try, so a connection failure propagates straight to the
        ' caller without passing through the Finally block.
        connectDB()
        Try
            ' Both DELETE statements go in one batch text; SQL Server accepts statements separated
            ' only by whitespace. The tb_Reserve row is removed first, then its location rows.
            strSQL = " delete  "
            strSQL &= " FROM  tb_Reserve "
            strSQL &= " where Reserve_Index = @Reserve_Index"

            ' The second statement reuses the same @Reserve_Index parameter, so both deletes match
            ' the same key with one parameter value.
            strSQL &= " delete  "
            strSQL &= " FROM  tb_ReserveLocation "
            strSQL &= " where Reserve_Index = @Reserve_Index"

            With SQLServerCommand
                .Parameters.Clear()
                ' A Nothing argument becomes an empty string, so the parameter is never left
                ' without a value.
                .Parameters.Add("@Reserve_Index", SqlDbType.VarChar, 13).Value = If(strReserve_Index, "")
            End With

            ' These calls go to the inherited members without Me, unlike Insert and Delete; they
            ' act on the same shared command and connection either way.
            SetSQLString = strSQL
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.EXEC_NON_SELECT
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_COMMAND
            EXEC_Command()
            Return True
        Catch ex As Exception
            Throw (ex)
        Finally
            ' Disconnects after the batch runs or fails. Any error from EXEC_Command is rethrown
            ' after this point.
            disconnectDB()
        End Try
    End Function
#End Region
End Class
