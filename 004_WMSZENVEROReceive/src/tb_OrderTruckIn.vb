' Reads and writes rows of tb_OrderTruckIn, which records the vehicle, driver, container, route
' and gate and loading times against an order. It uses the SQL Server helper it inherits. Reads
' fill the DataTable property, and every query skips rows whose status_id is -1. Writes go through
' SaveData, which dispatches on the operation type given to the constructor. Every column value
' comes from a second tb_OrderTruckIn instance passed in with it, so one instance holds the values
' and another runs the statement. Each read and write opens the connection and closes it in a
' Finally block, while isExistID leaves the connection to its caller.
Imports WMS_SM_Formula
Public Class tb_OrderTruckIn
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Selects which statement SaveData runs. GET_ORDERTRUCKIN_DETAIL shares the value 3 with
    ''' SEARCH, so a Select Case cannot tell the two apart and both fall to its Case Else.
    ''' </summary>
    Enum enuOperation_Type As Integer
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        GET_ORDERTRUCKIN_DETAIL = SEARCH

    End Enum

    ''' <summary>
    ''' Holds the instance whose properties Insert, Update and Delete read. Only the two-argument
    ''' constructor sets it, and without it those methods fail inside their Try and return "".
    ''' </summary>
    Private _objOrderTruckInItem As tb_OrderTruckIn

    Private _dataTable As New System.Data.DataTable
    ''' <summary>
    ''' Holds the last result string: the key returned by a save, or the count text left by
    ''' isExistID. It starts as "" and is what SaveData returns for the non-write operation types.
    ''' </summary>
    Private _scalarOutput As String = ""

    Private _OrderTruckIn_Index As String
    Private _Order_Index As String
    Private _Container_Index As String
    Private _Transport_From As String
    Private _Transport_To As String
    Private _VehicleType_Index As String
    Private _Vehicle_No As String
    Private _Driver_Name As String
    Private _Container_No As String
    Private _Time_InGate As String
    Private _Time_OutGate As String
    Private _Time_StartLoad As String
    Private _Time_FinistLoad As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer

    ''' <summary>
    ''' Stays 0, which is ADDNEW, when the parameterless constructor is used.
    ''' </summary>
    Private objStatus As enuOperation_Type

    ''' <summary>
    ''' Filled by the three read methods and set to Nothing in the Finally of Insert, Update and
    ''' Delete, so it holds rows only after a read.
    ''' </summary>
    Public ReadOnly Property DataTable() As System.Data.DataTable
        Get
            Return (_dataTable)
        End Get
    End Property

    Public ReadOnly Property ScalarOutput() As String
        Get
            Return (_scalarOutput)
        End Get
    End Property
    Public Property OrderTruckIn_Index() As String
        Get
            Return (_OrderTruckIn_Index)

        End Get
        Set(ByVal Value As String)
            _OrderTruckIn_Index = Value
        End Set
    End Property
    Public Property Order_Index() As String
        Get
            Return (_Order_Index)

        End Get
        Set(ByVal Value As String)
            _Order_Index = Value
        End Set
    End Property
    Public Property Container_Index() As String
        Get
            Return (_Container_Index)

        End Get
        Set(ByVal Value As String)
            _Container_Index = Value
        End Set
    End Property
    Public Property Transport_From() As String
        Get
            Return (_Transport_From)

        End Get
        Set(ByVal Value As String)
            _Transport_From = Value
        End Set
    End Property
    Public Property Transport_To() As String
        Get
            Return (_Transport_To)

        End Get
        Set(ByVal Value As String)
            _Transport_To = Value
        End Set
    End Property
    Public Property VehicleType_Index() As String
        Get
            Return (_VehicleType_Index)

        End Get
        Set(ByVal Value As String)
            _VehicleType_Index = Value
        End Set
    End Property
    Public Property Vehicle_No() As String
        Get
            Return (_Vehicle_No)

        End Get
        Set(ByVal Value As String)
            _Vehicle_No = Value
        End Set
    End Property
    Public Property Driver_Name() As String
        Get
            Return (_Driver_Name)

        End Get
        Set(ByVal Value As String)
            _Driver_Name = Value
        End Set
    End Property
    Public Property Container_No() As String
        Get
            Return (_Container_No)

        End Get
        Set(ByVal Value As String)
            _Container_No = Value
        End Set
    End Property
    Public Property Time_InGate() As String
        Get
            Return (_Time_InGate)

        End Get
        Set(ByVal Value As String)
            _Time_InGate = Value
        End Set
    End Property
    Public Property Time_OutGate() As String
        Get
            Return (_Time_OutGate)

        End Get
        Set(ByVal Value As String)
            _Time_OutGate = Value
        End Set
    End Property
    Public Property Time_StartLoad() As String
        Get
            Return (_Time_StartLoad)

        End Get
        Set(ByVal Value As String)
            _Time_StartLoad = Value
        End Set
    End Property
    Public Property Time_FinistLoad() As String
        Get
            Return (_Time_FinistLoad)

        End Get
        Set(ByVal Value As String)
            _Time_FinistLoad = Value
        End Set
    End Property
    ''' <summary>
    ''' Not sent by Insert, which writes add_by and add_branch from W_Module.WV_UserName and
    ''' WV_Branch_ID instead; Update does the same with the update_ properties.
    ''' </summary>
    Public Property add_by() As String
        Get
            Return (_add_by)

        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property add_date() As Date
        Get
            Return (_add_date)

        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property add_branch() As Integer
        Get
            Return (_add_branch)

        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property update_by() As String
        Get
            Return (_update_by)

        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property update_date() As Date
        Get
            Return (_update_date)

        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Public Property update_branch() As Integer
        Get
            Return (_update_branch)

        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

    ''' <summary>
    ''' Leaves the operation at ADDNEW and the item at Nothing, which suits the read methods because
    ''' they need neither.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Sub New(ByVal Operation_Type As enuOperation_Type)

        objStatus = Operation_Type

    End Sub

    ''' <summary>
    ''' This is the usual setup for a save: the item carries the column values and this instance
    ''' runs the statement, e.g. New tb_OrderTruckIn(enuOperation_Type.UPDATE, item).SaveData().
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objOrderTruckInItem As tb_OrderTruckIn)

        objStatus = Operation_Type
        _objOrderTruckInItem = objOrderTruckInItem

    End Sub

    ''' <summary>
    ''' Returns the row key when the chosen write succeeds and "" when it fails, because each write
    ''' method returns the key or "" and SaveData passes that result through.
    ''' </summary>
    Public Function SaveData() As String
        Try
            'ขั้นตอนการบันทึกลงฐานข้อมูล

            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    _scalarOutput = Insert()
                    Dim B As Boolean = _scalarOutput = "" ' หากการบันทึกสำเร็จ B จะมีค่าเป็น false
                    If Not B Then Return _scalarOutput Else Return ""

                Case enuOperation_Type.UPDATE
                    _scalarOutput = Update()
                    Dim B As Boolean = _scalarOutput = "" ' หากการบันทึกสำเร็จ B จะมีค่าเป็น false
                    If Not B Then Return _scalarOutput Else Return ""
                Case enuOperation_Type.DELETE
                    _scalarOutput = Delete()
                    Dim B As Boolean = _scalarOutput = "" ' หากการบันทึกสำเร็จ B จะมีค่าเป็น false
                    If Not B Then Return _scalarOutput Else Return ""
                ' No statement runs here, and _scalarOutput is "" unless an earlier save or
                ' isExistID changed it.
                Case Else
                    Return _scalarOutput
            End Select


        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Loads every row not marked with status_id -1 into _dataTable, replacing its previous
    ''' contents; the connection is closed even when the query throws.
    ''' </summary>
    Public Sub GetAllAsDataTable()

        Dim strSql As String = " "
        Try
            strSql = " SELECT     * " & _
                             " FROM tb_OrderTruckIn " & _
                             " WHERE    status_id <> -1 "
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
    ''' Doubling quotes keeps the key inside the SQL literal, e.g. A'1 is sent as 'A''1'. The
    ''' matching row replaces the contents of DataTable.
    ''' </summary>
    Public Sub getOrderTruckInItem(ByVal strOrderTruckIn_index As String)

        Dim strSql As String = " "
        Try
            strSql = " SELECT     * " & _
                             " FROM tb_OrderTruckIn " & _
                             " WHERE    status_id <> -1 and OrderTruckIn_index='" & Replace(strOrderTruckIn_index, "'", "''") & "'"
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
    ''' Reads the VIEW_OrderTruckInDetail view rather than the table, filtered to one order and to
    ''' rows whose Status_Id is not -1. The order key is quoted the same way as in
    ''' getOrderTruckInItem.
    ''' </summary>
    Public Sub getOrderTruckInDetail(ByVal Order_Index As String)

        Dim strSql As String = " "
        Try
            strSql = " SELECT     *" & _
                             " FROM VIEW_OrderTruckInDetail" & _
                             " WHERE Status_Id <> -1 "
            strSql &= " AND Order_Index = '" & Replace(Order_Index, "'", "''") & "'"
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
    ''' The connection must be open before BeginTransaction, hence connectDB first. The command is
    ''' enlisted in the transaction so the insert commits or rolls back as one unit. Returns the
    ''' item's OrderTruckIn_Index on success and "" after a rollback, and swallows any exception
    ''' raised inside the Try.
    ''' </summary>
    Public Function Insert() As String
        Dim strSql As String = " "
        connectDB()
        Dim myTran As System.Data.SqlClient.SqlTransaction
        myTran = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTran

        Try
            ' add_date and the update columns are not listed, so the row gets the table's defaults
            ' or NULL for them.
            strSql = " INSERT INTO tb_OrderTruckIn" & _
                         "(OrderTruckIn_Index,Order_Index,Container_Index,Transport_From,Transport_To,Vehicle_No,VehicleType_Index,Driver_Name,Container_No,Time_InGate,Time_OutGate,Time_StartLoad,Time_FinistLoad,add_by,add_branch) " & _
                         "      VALUES(@OrderTruckIn_Index,@Order_Index,@Container_Index,@Transport_From,@Transport_To,@Vehicle_No,@VehicleType_Index,@Driver_Name,@Container_No,@Time_InGate,@Time_OutGate,@Time_StartLoad,@Time_FinistLoad,@add_by,@add_branch)"
            With SQLServerCommand.Parameters
                .Clear()
                ' The caller must supply the key, because this insert does not generate one.
                .Add("@OrderTruckIn_Index", SqlDbType.VarChar, 13).Value = _objOrderTruckInItem.OrderTruckIn_Index
                .Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objOrderTruckInItem.Order_Index
                .Add("@Container_Index", SqlDbType.VarChar, 13).Value = _objOrderTruckInItem.Container_Index
                .Add("@Transport_From", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Transport_From
                .Add("@Transport_To", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Transport_To
                .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = _objOrderTruckInItem.VehicleType_Index
                .Add("@Vehicle_No", SqlDbType.VarChar, 13).Value = _objOrderTruckInItem.Vehicle_No
                .Add("@Driver_Name", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Driver_Name
                .Add("@Container_No", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Container_No
                .Add("@Time_InGate", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Time_InGate
                .Add("@Time_OutGate", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Time_OutGate
                .Add("@Time_StartLoad", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Time_StartLoad
                .Add("@Time_FinistLoad", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Time_FinistLoad

                ' The audit columns come from the session values in W_Module, not from the item's
                ' add_by and add_branch properties.
                .Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID


            End With
            SetSQLString = strSql
            Me.SetCommandType = enuCommandType.Sql
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            ' The commit comes before the return, so a caller that receives the key knows the row
            ' is stored.
            myTran.Commit()
            Return _objOrderTruckInItem.OrderTruckIn_Index

        Catch ex As Exception
            myTran.Rollback()
            Return ""
        Finally
            ' Clears the read result after every write path. disconnectDB then runs whether the
            ' statement committed or rolled back.
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Follows the same transaction pattern as Insert. The key is both the WHERE match and a SET
    ''' target with the same parameter, so its value stays the same. The method returns the key once
    ''' the statement runs without error, including when no row matches.
    ''' </summary>
    Public Function Update() As String
        Dim strSql As String = " "
        connectDB()
        Dim myTran As System.Data.SqlClient.SqlTransaction
        myTran = Connection.BeginTransaction()
        SQLServerCommand.Transaction = myTran

        Try
            strSql = " UPDATE tb_OrderTruckIn" & _
                             " SET OrderTruckIn_Index=@OrderTruckIn_Index, " & _
                    "    Order_Index=@Order_Index, " & _
                    "    Container_Index=@Container_Index, " & _
                    "    Transport_From=@Transport_From, " & _
                    "    Transport_To=@Transport_To, " & _
                    "    VehicleType_Index=@VehicleType_Index, " & _
                    "    Vehicle_No=@Vehicle_No, " & _
                    "    Driver_Name=@Driver_Name, " & _
                    "    Container_No=@Container_No, " & _
                    "    Time_InGate=@Time_InGate, " & _
                    "    Time_OutGate=@Time_OutGate, " & _
                    "    Time_StartLoad=@Time_StartLoad, " & _
                    "    Time_FinistLoad=@Time_FinistLoad, " & _
                    "    update_by=@update_by, " & _
                    "    update_branch=@update_branch " & _
                             "           WHERE  " & _
                             "        OrderTruckIn_Index = @OrderTruckIn_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@OrderTruckIn_Index", SqlDbType.VarChar, 13).Value = _objOrderTruckInItem.OrderTruckIn_Index
                .Add("@Order_Index", SqlDbType.VarChar, 13).Value = _objOrderTruckInItem.Order_Index
                .Add("@Container_Index", SqlDbType.VarChar, 13).Value = _objOrderTruckInItem.Container_Index
                .Add("@Transport_From", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Transport_From
                .Add("@Transport_To", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Transport_To
                .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = _objOrderTruckInItem.VehicleType_Index
                .Add("@Vehicle_No", SqlDbType.VarChar, 13).Value = _objOrderTruckInItem.Vehicle_No
                .Add("@Driver_Name", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Driver_Name
                .Add("@Container_No", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Container_No
                .Add("@Time_InGate", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Time_InGate
                .Add("@Time_OutGate", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Time_OutGate
                .Add("@Time_StartLoad", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Time_StartLoad
                .Add("@Time_FinistLoad", SqlDbType.VarChar, 50).Value = _objOrderTruckInItem.Time_FinistLoad

                ' update_date is not in the SET list, so this statement does not assign it.
                .Add("@update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID

            End With
            SetSQLString = strSql
            Me.SetCommandType = enuCommandType.Sql
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            myTran.Commit()
            Return _objOrderTruckInItem.OrderTruckIn_Index

        Catch ex As Exception
            myTran.Rollback()
            Return ""
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Chooses its scope from the item. An empty key deletes every row of the item's Order_Index
    ''' whose Status_Id is 0, e.g. Order_Index O1 removes all status-0 rows for O1, while a set key
    ''' deletes that one row whatever its status. A key of Nothing also takes the order-wide branch,
    ''' since VB compares a Nothing string equal to "". No transaction is used, and the result is
    ''' the key, which is "" in the order-wide branch, or "" on failure.
    ''' </summary>
    Public Function Delete() As String
        Dim strSql As String = ""
        Try
            If _objOrderTruckInItem.OrderTruckIn_Index = "" Then

                strSql = " DELETE tb_OrderTruckIn"
                strSql = strSql & " WHERE Status_Id = 0 AND Order_Index='" & Replace(_objOrderTruckInItem.Order_Index, "'", "''") & "'"

            Else
                strSql = " DELETE tb_OrderTruckIn"
                strSql = strSql & " WHERE OrderTruckIn_Index='" & Replace(_objOrderTruckInItem.OrderTruckIn_Index, "'", "''") & "'"

            End If

            SetSQLString = strSql
            Me.SetCommandType = enuCommandType.Sql
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()

            Return _objOrderTruckInItem.OrderTruckIn_Index
        Catch ex As Exception
            Return ""
        Finally
            _dataTable = Nothing
            disconnectDB()

        End Try
    End Function

    ''' <summary>
    ''' Counts tb_OrderTruckIn rows with the given container number and reports True when the count
    ''' is above zero. It neither opens nor closes the connection, so the caller must have one open,
    ''' and it overwrites _scalarOutput with the count text.
    ''' </summary>
    Private Function isExistID(ByVal Container_No As String) As Boolean
        Try
            Dim strSql As String = " select count(*) from tb_OrderTruckIn where Container_No = @Container_No  "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Container_No", SqlDbType.VarChar, 13).Value = Container_No

            SetSQLString = strSql
            Me.SetCommandType = enuCommandType.Sql
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Scalar
            EXEC_Command()

            _scalarOutput = GetScalarOutput

            ' For example, "0" or a blank result gives False and "2" gives True, and Trim ignores
            ' padding around the count text.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
