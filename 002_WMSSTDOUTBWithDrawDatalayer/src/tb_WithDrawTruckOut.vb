' Reads and writes rows of tb_WithDrawTruckOut, which hold the truck, driver and loading details
' of a withdrawal, through the inherited SQL Server helper. An instance built with an operation
' type and a second instance acts as a command. SaveData picks Insert, Update or Delete from that
' type and writes the second instance's values, so the command object's own fields are not read by
' these methods. The two get methods load rows into the shared DataTable instead, and each save
' method resets it to Nothing in its Finally. Each public query or save opens the connection
' itself and calls disconnectDB in Finally.
Imports WMS_STD_Formula.W_Module
Imports System.Data
Imports System.Data.SqlClient

Public Class tb_WithDrawTruckOut
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' The record that SaveData writes. Only the two-argument constructor sets it, and Insert,
    ''' Update and Delete read every written value from it except the user and branch.
    ''' </summary>
    Private _objWithDrawTruckOutItem As tb_WithDrawTruckOut
    ''' <summary>
    ''' Holds the last result of a get method. Insert, Update and Delete reset it to Nothing whether
    ''' they succeed or fail, so read it before saving.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Starts empty. SaveData overwrites it for the three write types, and isExistID overwrites it
    ''' with its count as text.
    ''' </summary>
    Private _scalarOutput As String = ""

    ''' <summary>
    ''' Record fields mirror table columns. The four times are kept and sent as text (VarChar 50),
    ''' and only Loading_Date goes to the database as a date.
    ''' </summary>
    Private _WithDrawTruckOut_Index As String
    Private _WithDraw_Index As String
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
    ''' <summary>
    ''' Insert and Update do not read add_by, add_branch or the update_* fields; they take the
    ''' current user and branch from WV_UserName and WV_Branch_ID. No shown statement writes
    ''' add_date or update_date.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _Round As String
    Private _Loading_Date As Date
    ''' <summary>
    ''' Chooses what SaveData does. The parameterless constructor leaves it at 0, which is ADDNEW.
    ''' </summary>
    Private objStatus As enuOperation_Type

    Public Property Round() As String
        Get
            Return _Round
        End Get
        Set(ByVal value As String)
            _Round = value
        End Set
    End Property

    Public Property Loading_Date() As Date
        Get
            Return _Loading_Date
        End Get
        Set(ByVal value As Date)
            _Loading_Date = value
        End Set
    End Property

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
    ''' Only ADDNEW, UPDATE and DELETE make SaveData touch the database; SEARCH and NULL fall to its
    ''' Case Else.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        [SEARCH] = 3
        NULL = 4
    End Enum

    Public Property WithDrawTruckOut_Index() As String
        Get
            Return _WithDrawTruckOut_Index
        End Get
        Set(ByVal value As String)
            _WithDrawTruckOut_Index = value
        End Set
    End Property

    Public Property WithDraw_Index() As String
        Get
            Return _WithDraw_Index
        End Get
        Set(ByVal value As String)
            _WithDraw_Index = value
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

    Public Property VehicleType_Index() As String
        Get
            Return _VehicleType_Index
        End Get
        Set(ByVal value As String)
            _VehicleType_Index = value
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

    Public Property Driver_Name() As String
        Get
            Return _Driver_Name
        End Get
        Set(ByVal value As String)
            _Driver_Name = value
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

    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Public Property add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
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

    Public Property update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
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

    ''' <summary>
    ''' Leaves no item, so SaveData runs Insert against Nothing, which fails inside its Try and
    ''' throws.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets only the operation, so any of the three write types then reads a Nothing item and
    ''' throws. This form fits SEARCH or NULL.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' The form used for saving: the item carries the values, and this object only runs the command
    ''' against them.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type, ByVal objWithDrawTruckOutItem As tb_WithDrawTruckOut)
        objStatus = Operation_Type
        _objWithDrawTruckOutItem = objWithDrawTruckOutItem
    End Sub

    ''' <summary>
    ''' Returns the saved record's index. A failed Insert, Update or Delete passes its error on to
    ''' the caller. The result is also kept in ScalarOutput.
    ''' </summary>
    Public Function SaveData() As String
        Try
            ' Each write branch stores its result before returning it. In VB a Nothing string
            ' compares equal to "", so if a write method returned Nothing, SaveData would return
            ' "" while _scalarOutput stayed Nothing.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    _scalarOutput = Insert()
                    If _scalarOutput <> "" Then
                        Return _scalarOutput
                    Else
                        Return ""
                    End If
                Case enuOperation_Type.UPDATE
                    _scalarOutput = Update()
                    If _scalarOutput <> "" Then
                        Return _scalarOutput
                    Else
                        Return ""
                    End If
                Case enuOperation_Type.DELETE
                    _scalarOutput = Delete()
                    If _scalarOutput <> "" Then
                        Return _scalarOutput
                    Else
                        Return ""
                    End If
                ' SEARCH and NULL run nothing and return whatever the last write or isExistID
                ' left, which is "" on a fresh object.
                Case Else
                    Return _scalarOutput
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Sub getWithDrawTruckOutItem(ByVal strWithDrawTruckOut_index As String)
        Dim sql As String = " "
        Try
            ' Rows whose status_id is -1 are left out. Each single quote in the index is doubled
            ' so the value stays inside one quoted literal.
            sql = " SELECT     *  FROM tb_WithDrawTruckOut " & _
                    " WHERE    status_id <> -1 and WithDrawTruckOut_index='" & Replace(strWithDrawTruckOut_index, "'", "''") & "'"

            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()

            ' Results can only be read through the DataTable property, and the next save sets it
            ' to Nothing.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Loads every detail row of one withdrawal whose Status_Id is not -1 into DataTable. The rows
    ''' come from the VIEW_3PL_WithDrawTruckOutDetail view, not the table.
    ''' </summary>
    Public Sub getWithDrawTruckOutDetail(ByVal WithDraw_Index As String)
        Dim sql As String = " "
        Try
            sql = " SELECT     * FROM VIEW_3PL_WithDrawTruckOutDetail WHERE Status_Id <> -1 "
            sql &= " AND WithDraw_Index = '" & Replace(WithDraw_Index, "'", "''") & "'"

            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    Public Function Insert() As String
        Dim sql As String = " "

        connectDB()
        ' Connecting and starting the transaction sit outside the Try. A failure here reaches the
        ' caller as an exception.
        Dim sqlTran As SqlTransaction = Connection.BeginTransaction
        ' The shared command must carry the transaction. SqlClient rejects a command run on a
        ' connection that has an open transaction if that transaction is not set on the command.
        SQLServerCommand.Transaction = sqlTran

        Try

            sql = " INSERT INTO tb_WithDrawTruckOut(WithDrawTruckOut_Index,WithDraw_Index,Container_Index,Transport_From,Transport_To,Vehicle_No,VehicleType_Index,Driver_Name,Container_No,Time_InGate,Time_OutGate,Time_StartLoad,Time_FinistLoad,add_by,add_branch,Loading_Date,Round) " & _
                    "      VALUES(@WithDrawTruckOut_Index,@WithDraw_Index,@Container_Index,@Transport_From,@Transport_To,@Vehicle_No,@VehicleType_Index,@Driver_Name,@Container_No,@Time_InGate,@Time_OutGate,@Time_StartLoad,@Time_FinistLoad,@add_by,@add_branch,@Loading_Date,@Round)"


            With SQLServerCommand.Parameters
                ' Clearing drops parameters left on the shared command by an earlier call, which
                ' would otherwise be sent again alongside these.
                .Clear()
                ' A property left as Nothing sets the parameter Value to Nothing. SqlClient then
                ' treats the parameter as not supplied, the insert fails and the error is
                ' passed on.
                .Add("@WithDrawTruckOut_Index", SqlDbType.VarChar, 13).Value = _objWithDrawTruckOutItem.WithDrawTruckOut_Index
                .Add("@WithDraw_Index", SqlDbType.VarChar, 13).Value = _objWithDrawTruckOutItem.WithDraw_Index
                .Add("@Container_Index", SqlDbType.VarChar, 13).Value = _objWithDrawTruckOutItem.Container_Index
                .Add("@Transport_From", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Transport_From
                .Add("@Transport_To", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Transport_To
                .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = _objWithDrawTruckOutItem.VehicleType_Index
                ' Sizes cap what is sent, and a longer string is cut to the size given. For
                ' example, a 20-character vehicle number goes out as its first 13 characters.
                .Add("@Vehicle_No", SqlDbType.VarChar, 13).Value = _objWithDrawTruckOutItem.Vehicle_No
                .Add("@Driver_Name", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Driver_Name
                .Add("@Container_No", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Container_No
                .Add("@Time_InGate", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Time_InGate
                .Add("@Time_OutGate", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Time_OutGate
                .Add("@Time_StartLoad", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Time_StartLoad
                .Add("@Time_FinistLoad", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Time_FinistLoad
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                ' smalldatetime covers 1900-01-01 to 2079-06-06. An unset Loading_Date (year 1) is
                ' out of that range, so the insert fails and rolls back.
                .Add("@Loading_Date", SqlDbType.SmallDateTime, 4).Value = _objWithDrawTruckOutItem.Loading_Date
                .Add("@Round", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Round
            End With

            SetSQLString = sql
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            sqlTran.Commit()
            ' Returns the index the caller supplied. Nothing is generated here, so the item must
            ' already carry a fresh index before ADDNEW.
            Return _objWithDrawTruckOutItem.WithDrawTruckOut_Index
        Catch ex As Exception
            ' The transaction is rolled back and the exception is passed on to the caller.
            sqlTran.Rollback()
            Throw
        Finally
            ' Runs on success and failure alike, so DataTable is Nothing after any insert.
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Rewrites every listed column of the row whose index matches the item, inside a transaction
    ''' set up the same way as in Insert.
    ''' </summary>
    Public Function Update() As String
        Dim sql As String = " "

        connectDB()
        Dim sqlTran As SqlTransaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = sqlTran

        Try


            ' The index appears in both SET and WHERE through the same parameter. It is therefore
            ' written back unchanged, and Update cannot change a row's index.
            sql = " UPDATE tb_WithDrawTruckOut" & _
                    " SET WithDrawTruckOut_Index=@WithDrawTruckOut_Index,   " & _
                    "  WithDraw_Index=@WithDraw_Index,   " & _
                    "  Container_Index=@Container_Index,   " & _
                    "  Transport_From=@Transport_From,   " & _
                    "  Transport_To=@Transport_To,   " & _
                    "  VehicleType_Index=@VehicleType_Index,   " & _
                    "  Vehicle_No=@Vehicle_No,   " & _
                    "  Driver_Name=@Driver_Name,   " & _
                    "  Container_No=@Container_No,   " & _
                    "  Time_InGate=@Time_InGate,   " & _
                    "  Time_OutGate=@Time_OutGate,   " & _
                    "  Time_StartLoad=@Time_StartLoad,   " & _
                    "  Time_FinistLoad=@Time_FinistLoad,   " & _
                    "  update_by=@update_by,   " & _
                    "  update_branch=@update_branch,   " & _
                    "   Loading_Date=@Loading_Date,   " & _
                    "  Round=@Round   " & _
                    "   WHERE    WithDrawTruckOut_Index = @WithDrawTruckOut_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add("@WithDrawTruckOut_Index", SqlDbType.VarChar, 13).Value = _objWithDrawTruckOutItem.WithDrawTruckOut_Index
                .Add("@WithDraw_Index", SqlDbType.VarChar, 13).Value = _objWithDrawTruckOutItem.WithDraw_Index
                .Add("@Container_Index", SqlDbType.VarChar, 13).Value = _objWithDrawTruckOutItem.Container_Index
                .Add("@Transport_From", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Transport_From
                .Add("@Transport_To", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Transport_To
                .Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = _objWithDrawTruckOutItem.VehicleType_Index
                .Add("@Vehicle_No", SqlDbType.VarChar, 13).Value = _objWithDrawTruckOutItem.Vehicle_No
                .Add("@Driver_Name", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Driver_Name
                .Add("@Container_No", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Container_No
                .Add("@Time_InGate", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Time_InGate
                .Add("@Time_OutGate", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Time_OutGate
                .Add("@Time_StartLoad", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Time_StartLoad
                .Add("@Time_FinistLoad", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Time_FinistLoad
                ' update_by and update_branch come from the session values, not from the item, and
                ' the row's add_by and add_branch are left as they were.
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Add("@Loading_Date", SqlDbType.SmallDateTime, 4).Value = _objWithDrawTruckOutItem.Loading_Date
                .Add("@Round", SqlDbType.VarChar, 50).Value = _objWithDrawTruckOutItem.Round
            End With

            SetSQLString = sql
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.NonQuery
            EXEC_Command()

            sqlTran.Commit()
            Return _objWithDrawTruckOutItem.WithDrawTruckOut_Index

        Catch ex As Exception
            ' Undoes the update and rethrows the original exception to the caller.
            sqlTran.Rollback()
            Throw
        Finally
            ' As in Insert, DataTable is Nothing after any update.
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Runs without a transaction. It deletes either one row or, when the item's index is empty,
    ''' every status-0 row of the withdrawal.
    ''' </summary>
    Public Function Delete() As String
        Dim sql As String = ""

        Try
            ' A Nothing index equals "" in VB, so an item with no index also takes the bulk
            ' branch. Example: index "" and WithDraw_Index "W1" delete the W1 rows whose Status_Id
            ' is 0 and return "W1".
            If _objWithDrawTruckOutItem.WithDrawTruckOut_Index = "" Then
                sql = " DELETE tb_WithDrawTruckOut"
                sql &= " WHERE Status_Id = 0 AND WithDraw_Index='" & Replace(_objWithDrawTruckOutItem.WithDraw_Index, "'", "''") & "'"
            Else
                sql = " DELETE tb_WithDrawTruckOut"
                ' This branch does not check Status_Id and removes the row whatever its status.
                sql &= " WHERE WithDrawTruckOut_Index='" & Replace(_objWithDrawTruckOutItem.WithDrawTruckOut_Index, "'", "''") & "'"
            End If

            SetSQLString = sql
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.NonQuery

            ' The connection opens only after the SQL is built, so an error while building it (a
            ' Nothing item) skips connecting; Finally still calls disconnectDB.
            connectDB()
            EXEC_Command()
            ' The bulk branch has no item index, so it returns the withdrawal's index.
            If _objWithDrawTruckOutItem.WithDrawTruckOut_Index = "" Then
                Return _objWithDrawTruckOutItem.WithDraw_Index
            End If
            Return _objWithDrawTruckOutItem.WithDrawTruckOut_Index
        Catch ex As Exception
            Throw
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Counts rows with the given container number and reports whether any exist. It binds its
    ''' parameter on the shared command and opens no connection itself.
    ''' </summary>
    Private Function isExistID(ByVal Container_No As String) As Boolean
        Try
            Dim sql As String = " select count(*) from tb_WithDrawTruckOut where Container_No = @Container_No  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Container_No", SqlDbType.VarChar, 13).Value = Container_No

            SetSQLString = sql
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            EXEC_Command()
            _scalarOutput = GetScalarOutput
            ' A count of "0" or an empty result means none exist, and any other text, for example
            ' "2", gives True. The count also replaces ScalarOutput.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
