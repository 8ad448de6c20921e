' Maps one row of tb_AdjustGroupItemLocation onto properties and runs SQL for that table through
' members inherited from the SQL Server base class. A caller fills the properties and then calls
' Insert, Update or Delete. Each of these clears the shared command's parameter list, binds its
' values, selects non-query execution, connects, runs the statement and disconnects in its Finally
' block. GetAllAsDataTable loads every row whose status_id is 0 into DataTable. Delete does not
' remove a row: it sets Status_Id to -1, so the row drops out of that listing. Every write method
' leaves DataTable set to Nothing, so a fresh load is needed before reading it again.
Imports System.Data.SqlClient
''' <summary>
''' Holds the values of a single row. SetSQLString, ConnectDB, EXEC_DataAdapter, GetDataTable,
''' SQLServerCommand, SetCommandType, SetEXEC_TYPE, EXEC_Command and DisconnectDB are not declared
''' here, so they come from the base class this type inherits.
''' </summary>
Public Class tb_AdjustGroupItemLocation
    Inherits WMS_STD_Formula.DBType_SQLServer


#Region " Constructor"
    ''' <summary>
    ''' Starts as an empty table, so DataTable returns a non-null value before the first load.
    ''' GetAllAsDataTable replaces it, and Insert, Update and Delete set it to Nothing in their
    ''' Finally blocks.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String = ""
#End Region

#Region " Private member variables"
    ''' <summary>
    ''' Row key. Update and Delete locate their target row with it in the WHERE clause, and every
    ''' statement binds it as VarChar of length 13.
    ''' </summary>
    Private _AdjustGroupItemLocation_Index As String = ""
    Private _Adjust_Index As String = ""
    Private _Sku_Index As String = ""
    Private _Location_Index As String = ""
    ''' <summary>
    ''' The six balance and first-count figures are Doubles. They are sent as SQL float parameters
    ''' by both Insert and Update.
    ''' </summary>
    Private _Qty_Bal As Double = 0
    Private _Weight_Bal As Double = 0
    Private _Volume_Bal As Double = 0
    Private _Qty_1st_Count As Double = 0
    Private _Weight_1st_Count As Double = 0
    Private _Volume_1st_Count As Double = 0
    ''' <summary>
    ''' The five Str fields are bound as NVarChar of length 100, and the five Flo fields as float.
    ''' Both Insert and Update write all ten columns on every call.
    ''' </summary>
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    Private _Flo1 As Double = 0
    Private _Flo2 As Double = 0
    Private _Flo3 As Double = 0
    Private _Flo4 As Double = 0
    Private _Flo5 As Double = 0
    Private _add_by As String = ""
    ''' <summary>
    ''' Now is read once, when the object is constructed, not when Insert runs. A long-lived
    ''' instance therefore writes its construction time unless the caller sets add_date. The value
    ''' is sent as SmallDateTime, which SQL Server rounds to the minute: 10:15:29 is stored as 10:15
    ''' and 10:15:30 as 10:16.
    ''' </summary>
    Private _add_date As DateTime = Now
    Private _add_branch As Int32 = 0
    Private _update_by As String = ""
    ''' <summary>
    ''' Like add_date, this defaults to construction time and is written by both Insert and Update.
    ''' </summary>
    Private _update_date As DateTime = Now
    Private _update_branch As Int32 = 0
    Private _cancel_by As String = ""
    ''' <summary>
    ''' Defaults to construction time as well. Insert and Update always write this column, so a row
    ''' gets a cancel_date even when cancel_by is left empty.
    ''' </summary>
    Private _cancel_date As DateTime = Now
    Private _cancel_branch As Int32 = 0
#End Region


#Region " Public Property"
    ''' <summary>
    ''' Exposes the table loaded by GetAllAsDataTable. After any call to Insert, Update or Delete it
    ''' returns Nothing, until GetAllAsDataTable runs again.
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

    '*** Table Property 
    Public Property AdjustGroupItemLocation_Index() As String
        Get
            Return _AdjustGroupItemLocation_Index
        End Get
        Set(ByVal Value As String)
            _AdjustGroupItemLocation_Index = Value
        End Set
    End Property

    Public Property Adjust_Index() As String
        Get
            Return _Adjust_Index
        End Get
        Set(ByVal Value As String)
            _Adjust_Index = Value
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

    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal Value As String)
            _Location_Index = Value
        End Set
    End Property

    Public Property Qty_Bal() As Double
        Get
            Return _Qty_Bal
        End Get
        Set(ByVal Value As Double)
            _Qty_Bal = Value
        End Set
    End Property

    Public Property Weight_Bal() As Double
        Get
            Return _Weight_Bal
        End Get
        Set(ByVal Value As Double)
            _Weight_Bal = Value
        End Set
    End Property

    Public Property Volume_Bal() As Double
        Get
            Return _Volume_Bal
        End Get
        Set(ByVal Value As Double)
            _Volume_Bal = Value
        End Set
    End Property

    Public Property Qty_1st_Count() As Double
        Get
            Return _Qty_1st_Count
        End Get
        Set(ByVal Value As Double)
            _Qty_1st_Count = Value
        End Set
    End Property

    Public Property Weight_1st_Count() As Double
        Get
            Return _Weight_1st_Count
        End Get
        Set(ByVal Value As Double)
            _Weight_1st_Count = Value
        End Set
    End Property

    Public Property Volume_1st_Count() As Double
        Get
            Return _Volume_1st_Count
        End Get
        Set(ByVal Value As Double)
            _Volume_1st_Count = Value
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

    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property

    Public Property add_branch() As Int32
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Int32)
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

    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property

    Public Property update_branch() As Int32
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Int32)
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

    Public Property cancel_date() As DateTime
        Get
            Return _cancel_date
        End Get
        Set(ByVal Value As DateTime)
            _cancel_date = Value
        End Set
    End Property

    Public Property cancel_branch() As Int32
        Get
            Return _cancel_branch
        End Get
        Set(ByVal Value As Int32)
            _cancel_branch = Value
        End Set
    End Property

#End Region

#Region " Method show data to grid"
    ''' <summary>
    ''' Loads the listing into _dataTable. It passes the SQL text to the base class, opens the
    ''' connection, fills through the data adapter and copies out the result, then disconnects even
    ''' when a step throws.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim sql As String = " "

        Try

            ' The filter keeps only rows whose status_id is 0. Delete sets rows to -1, so those
            ' rows are excluded. Insert does not write status_id, so whether a new row appears
            ' here depends on the value the table assigns to that column.
            sql = _
           " SELECT     *" & _
           "  FROM tb_AdjustGroupItemLocation " & _
           " WHERE    status_id = 0 "

            SetSQLString = sql
            ConnectDB()
            EXEC_DataAdapter()
            ' Replaces the reference held in _dataTable with the adapter's result. A failed load
            ' throws before this line, which leaves the earlier table in place.
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure, so the connection opened by ConnectDB is released
            ' either way.
            DisconnectDB()
        End Try
    End Sub
#End Region

#Region " Method for execute command"
    ''' <summary>
    ''' Adds one row from the current property values. The key is not generated here; the caller
    ''' must set AdjustGroupItemLocation_Index first.
    ''' </summary>
    Public Sub Insert()
        Dim sql As String = " "
        Try

            ' Lists 29 columns and 29 matching placeholders in the same order. Adding a column
            ' means adding it to both lists and adding a parameter below.
            sql = _
            " INSERT INTO tb_AdjustGroupItemLocation(" & _
            "AdjustGroupItemLocation_Index," & _
            "Adjust_Index," & _
            "Sku_Index," & _
            "Location_Index," & _
            "Qty_Bal," & _
            "Weight_Bal," & _
            "Volume_Bal," & _
            "Qty_1st_Count," & _
            "Weight_1st_Count," & _
            "Volume_1st_Count," & _
            "Str1," & _
            "Str2," & _
            "Str3," & _
            "Str4," & _
            "Str5," & _
            "Flo1," & _
            "Flo2," & _
            "Flo3," & _
            "Flo4," & _
            "Flo5," & _
            "add_by," & _
            "add_date," & _
            "add_branch," & _
            "update_by," & _
            "update_date," & _
            "update_branch," & _
            "cancel_by," & _
            "cancel_date," & _
            "cancel_branch" & _
            ")" & _
            "       VALUES(" & _
            "@AdjustGroupItemLocation_Index," & _
            "@Adjust_Index," & _
            "@Sku_Index," & _
            "@Location_Index," & _
            "@Qty_Bal," & _
            "@Weight_Bal," & _
            "@Volume_Bal," & _
            "@Qty_1st_Count," & _
            "@Weight_1st_Count," & _
            "@Volume_1st_Count," & _
            "@Str1," & _
            "@Str2," & _
            "@Str3," & _
            "@Str4," & _
            "@Str5," & _
            "@Flo1," & _
            "@Flo2," & _
            "@Flo3," & _
            "@Flo4," & _
            "@Flo5," & _
            "@add_by," & _
            "@add_date," & _
            "@add_branch," & _
            "@update_by," & _
            "@update_date," & _
            "@update_branch," & _
            "@cancel_by," & _
            "@cancel_date," & _
            "@cancel_branch" & _
            ")"

            With SQLServerCommand.Parameters
                ' The parameter collection belongs to the command shared by every method of this
                ' class. Clearing it first means a parameter bound by an earlier call is not sent
                ' again alongside the new ones.
                .Clear()
                ' Because Size is given for this VarChar parameter, a longer string is cut to 13
                ' characters when sent. A 15-character index would therefore be stored or matched
                ' as its first 13 characters.
                .Add(New SqlParameter("@AdjustGroupItemLocation_Index", SqlDbType.VarChar, 13)).Value = _AdjustGroupItemLocation_Index
                .Add(New SqlParameter("@Adjust_Index", SqlDbType.VarChar, 13)).Value = _Adjust_Index
                .Add(New SqlParameter("@Sku_Index", SqlDbType.VarChar, 13)).Value = _Sku_Index
                .Add(New SqlParameter("@Location_Index", SqlDbType.VarChar, 13)).Value = _Location_Index
                ' Float is a fixed-size type, so the Size argument of 15 has no effect on what is
                ' sent.
                .Add(New SqlParameter("@Qty_Bal", SqlDbType.Float, 15)).Value = _Qty_Bal
                .Add(New SqlParameter("@Weight_Bal", SqlDbType.Float, 15)).Value = _Weight_Bal
                .Add(New SqlParameter("@Volume_Bal", SqlDbType.Float, 15)).Value = _Volume_Bal
                .Add(New SqlParameter("@Qty_1st_Count", SqlDbType.Float, 15)).Value = _Qty_1st_Count
                .Add(New SqlParameter("@Weight_1st_Count", SqlDbType.Float, 15)).Value = _Weight_1st_Count
                .Add(New SqlParameter("@Volume_1st_Count", SqlDbType.Float, 15)).Value = _Volume_1st_Count
                ' As with the index fields, the explicit size means Str values longer than 100
                ' characters are truncated to 100.
                .Add(New SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                .Add(New SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                .Add(New SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                .Add(New SqlParameter("@Str4", SqlDbType.NVarChar, 100)).Value = _Str4
                .Add(New SqlParameter("@Str5", SqlDbType.NVarChar, 100)).Value = _Str5
                .Add(New SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                ' SmallDateTime is fixed-size, so the 16 is ignored. The minute rounding described
                ' at the field applies here.
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlParameter("@cancel_by", SqlDbType.VarChar, 50)).Value = _cancel_by
                .Add(New SqlParameter("@cancel_date", SqlDbType.SmallDateTime, 16)).Value = _cancel_date
                .Add(New SqlParameter("@cancel_branch", SqlDbType.Int, 10)).Value = _cancel_branch
            End With

            SetSQLString = sql
            ' The command type and execution mode are set before ConnectDB and EXEC_Command,
            ' because those two calls read them.
            SetCommandType = enuCommandType.SQL
            SetEXEC_TYPE = EXEC.NonQuery

            ConnectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Clears the loaded table on every path, including failure, so DataTable is Nothing
            ' after any write.
            _dataTable = Nothing
            DisconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row whose key matches, not only the changed ones. Properties
    ''' the caller did not load keep their defaults and are written as-is. For example, a fresh
    ''' object with only Qty_Bal set writes empty strings to add_by and the other text columns,
    ''' zeros to the other numbers and the construction time to all three dates.
    ''' </summary>
    Public Sub Update()
        Dim sql As String = " "
        Try
            ' The key column is assigned its own parameter, the same one the WHERE clause uses.
            ' That assignment can never change the key, so a key cannot be renamed through this
            ' method.
            sql = _
        " UPDATE tb_AdjustGroupItemLocation SET " & _
        "AdjustGroupItemLocation_Index=@AdjustGroupItemLocation_Index," & _
        "     Adjust_Index=@Adjust_Index," & _
        "     Sku_Index=@Sku_Index," & _
        "     Location_Index=@Location_Index," & _
        "     Qty_Bal=@Qty_Bal," & _
        "     Weight_Bal=@Weight_Bal," & _
        "     Volume_Bal=@Volume_Bal," & _
        "     Qty_1st_Count=@Qty_1st_Count," & _
        "     Weight_1st_Count=@Weight_1st_Count," & _
        "     Volume_1st_Count=@Volume_1st_Count," & _
        "     Str1=@Str1," & _
        "     Str2=@Str2," & _
        "     Str3=@Str3," & _
        "     Str4=@Str4," & _
        "     Str5=@Str5," & _
        "     Flo1=@Flo1," & _
        "     Flo2=@Flo2," & _
        "     Flo3=@Flo3," & _
        "     Flo4=@Flo4," & _
        "     Flo5=@Flo5," & _
        "     add_by=@add_by," & _
        "     add_date=@add_date," & _
        "     add_branch=@add_branch," & _
        "     update_by=@update_by," & _
        "     update_date=@update_date," & _
        "     update_branch=@update_branch," & _
        "     cancel_by=@cancel_by," & _
        "     cancel_date=@cancel_date," & _
        "     cancel_branch=@cancel_branch" & _
        "            WHERE  " & _
        "        AdjustGroupItemLocation_Index = @AdjustGroupItemLocation_Index"


            With SQLServerCommand.Parameters
                .Clear()
                ' This single parameter supplies both the SET value and the WHERE match. If it
                ' names no existing row, the UPDATE affects nothing and the statement itself
                ' raises no error.
                .Add(New SqlParameter("@AdjustGroupItemLocation_Index", SqlDbType.VarChar, 13)).Value = _AdjustGroupItemLocation_Index
                .Add(New SqlParameter("@Adjust_Index", SqlDbType.VarChar, 13)).Value = _Adjust_Index
                .Add(New SqlParameter("@Sku_Index", SqlDbType.VarChar, 13)).Value = _Sku_Index
                .Add(New SqlParameter("@Location_Index", SqlDbType.VarChar, 13)).Value = _Location_Index
                .Add(New SqlParameter("@Qty_Bal", SqlDbType.Float, 15)).Value = _Qty_Bal
                .Add(New SqlParameter("@Weight_Bal", SqlDbType.Float, 15)).Value = _Weight_Bal
                .Add(New SqlParameter("@Volume_Bal", SqlDbType.Float, 15)).Value = _Volume_Bal
                .Add(New SqlParameter("@Qty_1st_Count", SqlDbType.Float, 15)).Value = _Qty_1st_Count
                .Add(New SqlParameter("@Weight_1st_Count", SqlDbType.Float, 15)).Value = _Weight_1st_Count
                .Add(New SqlParameter("@Volume_1st_Count", SqlDbType.Float, 15)).Value = _Volume_1st_Count
                .Add(New SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                .Add(New SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                .Add(New SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                .Add(New SqlParameter("@Str4", SqlDbType.NVarChar, 100)).Value = _Str4
                .Add(New SqlParameter("@Str5", SqlDbType.NVarChar, 100)).Value = _Str5
                .Add(New SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = _add_by
                .Add(New SqlParameter("@add_date", SqlDbType.SmallDateTime, 16)).Value = _add_date
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = _add_branch
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = _update_by
                .Add(New SqlParameter("@update_date", SqlDbType.SmallDateTime, 16)).Value = _update_date
                .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = _update_branch
                .Add(New SqlParameter("@cancel_by", SqlDbType.VarChar, 50)).Value = _cancel_by
                .Add(New SqlParameter("@cancel_date", SqlDbType.SmallDateTime, 16)).Value = _cancel_date
                .Add(New SqlParameter("@cancel_branch", SqlDbType.Int, 10)).Value = _cancel_branch
            End With

            ' Same execution setup as Insert: SQL text, plain command type and non-query mode,
            ' then connect and execute.
            SetSQLString = sql
            SetCommandType = enuCommandType.SQL
            SetEXEC_TYPE = EXEC.NonQuery
            ConnectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' As in Insert, DataTable is emptied to Nothing whether or not the update succeeded.
            _dataTable = Nothing
            DisconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the row as removed instead of deleting it. Only AdjustGroupItemLocation_Index needs to
    ''' be set, and every other column keeps its value.
    ''' </summary>
    Public Sub Delete()
        Dim sql As String = ""

        Try

            ' Writes -1 to Status_Id. GetAllAsDataTable lists only rows with 0, so this is what
            ' hides the row. Calling Delete twice on the same key simply writes -1 again.
            sql = " UPDATE tb_AdjustGroupItemLocation" & _
                        " SET Status_Id=-1" & _
                        " WHERE AdjustGroupItemLocation_Index=@AdjustGroupItemLocation_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' Only the key is bound here, after clearing, so values left on the shared command
                ' by an earlier Insert or Update are not carried into this statement.
                .Add(New SqlParameter("@AdjustGroupItemLocation_Index", SqlDbType.VarChar, 13)).Value = _AdjustGroupItemLocation_Index
            End With

            SetSQLString = sql
            SetCommandType = enuCommandType.SQL
            SetEXEC_TYPE = EXEC.NonQuery
            ConnectDB()

            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Leaves DataTable as Nothing after a delete, just as the other write methods do.
            _dataTable = Nothing
            DisconnectDB()
        End Try
    End Sub
#End Region

End Class
