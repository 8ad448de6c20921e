' Holds the values of one ms_LocationServiceCharge row in properties and reads or writes that
' table through the inherited SQL Server helper. Read methods fill _dataTable for the DataTable
' property. Insert, Update and Delete_OldData instead load parameters from the private fields, run
' a non-query command and then set _dataTable to Nothing, so DataTable must be read before any
' write on the same instance. A caller sets the properties first and then calls the write method,
' because each write reads the fields only at call time. Every method calls disconnectDB in
' Finally, whether or not the statement throws.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class ms_LocationServiceCharge
    Inherits WMS_STD_Formula.DBType_SQLServer
    ' Store the table that the list will bind to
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
    ''' The fields are sent only when Insert, Update or Delete_OldData runs, and no method here
    ''' loads them back from the database.
    ''' </summary>
    Private _LocationServiceCharge_Index As String
    Private _ServiceCharge_Index As String
    Private _Location_Index As String
    Private _Customer_Index As String
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    ''' <summary>
    ''' Flo1 to Flo5 default to 0 when unset, and Insert and Update write that 0 as it stands.
    ''' </summary>
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    Private _add_by As String
    ''' <summary>
    ''' Insert takes add_date from the server's getdate() instead of this field.
    ''' </summary>
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _cancel_by As String
    Private _cancel_date As Date
    Private _cancel_branch As Integer
    ''' <summary>
    ''' Insert always writes Status_Id 0 and Update leaves that column alone, so this property never
    ''' reaches the database through these methods.
    ''' </summary>
    Private _Status_Id As Integer
    Private _ServiceChargeGroup_Index As String

    Public Property ServiceChargeGroup_Index() As String
        Get
            Return _ServiceChargeGroup_Index
        End Get
        Set(ByVal Value As String)
            _ServiceChargeGroup_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Update uses this value as the key of the row to change, while Insert ignores it and draws a
    ''' new key from Sy_AutoNumber.
    ''' </summary>
    Public Property LocationServiceCharge_Index() As String
        Get
            Return _LocationServiceCharge_Index
        End Get
        Set(ByVal Value As String)
            _LocationServiceCharge_Index = Value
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
    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal Value As String)
            _Location_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Together with ServiceCharge_Index, this value selects which rows Delete_OldData removes.
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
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
    Public Property Status_Id() As Integer
        Get
            Return _Status_Id
        End Get
        Set(ByVal Value As Integer)
            _Status_Id = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns only rows whose status_id is exactly 0, so any other status is left out, not just
    ''' -1.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     *  FROM ms_LocationServiceCharge  WHERE    status_id = 0 "

            SetSQLString = strSQL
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
    ''' Reads the view rather than the base table and matches both keys exactly. Quotes in each
    ''' value are doubled, so a value like C'1 stays inside its literal.
    ''' </summary>
    Public Sub GetLocationServiceChargeByCustomerIndex(ByVal CustomerIndex As String, ByVal ServiceChargeGroup_Index As String)
        Dim strSQL As String = " "

        Try
            strSQL = " SELECT     * "
            strSQL += " FROM    VIEW_StorageCharge_LocationServiceCharge"
            strSQL += " WHERE   Customer_Index = '" & Replace(CustomerIndex, "'", "''") & "' AND ServiceChargeGroup_Index = '" & Replace(ServiceChargeGroup_Index, "'", "''") & "'"

            SetSQLString = strSQL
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
    ''' Adds one row under a freshly drawn key; the key is not stored back in
    ''' LocationServiceCharge_Index.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "
        ' Sy_AutoNumber supplies the next value of the LocationServiceCharge_Index series when the
        ' first parameter is built.
        Dim dbAutonumber As New WMS_STD_Formula.Sy_AutoNumber
        Try
            strSQL = " INSERT INTO ms_LocationServiceCharge(LocationServiceCharge_Index,ServiceCharge_Index,Location_Index,Customer_Index,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,Status_Id)  " & _
                     "     VALUES(@LocationServiceCharge_Index,@ServiceCharge_Index,@Location_Index,@Customer_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,getdate(),@add_branch,@Status_Id)"

            With SQLServerCommand.Parameters
                ' Clear removes any parameters an earlier call left on the inherited
                ' SQLServerCommand, so only this statement's parameters are sent.
                .Clear()
                .Add(New SqlParameter("@LocationServiceCharge_Index", SqlDbType.VarChar, 13)).Value = dbAutonumber.getSys_Value("LocationServiceCharge_Index")
                .Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _ServiceCharge_Index
                .Add(New SqlParameter("@Location_Index", SqlDbType.VarChar, 13)).Value = _Location_Index
                .Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _Customer_Index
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
                ' add_by and add_branch come from the module-wide user name and branch values, not
                ' from the add_by and add_branch properties.
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                ' New rows always start with Status_Id 0, which is the only status
                ' GetAllAsDataTable returns.
                .Add(New SqlParameter("@Status_Id", SqlDbType.Int, 10)).Value = 0
            End With

            SetSQLString = strSQL
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text_
            ' NonQuery execution runs the INSERT without reading any rows back, so _dataTable gets
            ' no new result.
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
            ' We could log the error here then re-throw the error
        Finally
            _dataTable = Nothing ' Just to free up some memory
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites the service charge, location, customer, Str and Flo columns of the row whose key
    ''' equals LocationServiceCharge_Index. The add, update and cancel columns and Status_Id are not
    ''' touched, and a key that matches no row changes nothing.
    ''' </summary>
    Public Sub Update()
        Dim strSQL As String = " "
        Try
            strSQL = " UPDATE ms_LocationServiceCharge SET ServiceCharge_Index=@ServiceCharge_Index,Location_Index=@Location_Index,Customer_Index=@Customer_Index,Str1=@Str1,Str2=@Str2,Str3=@Str3,Str4=@Str4,Str5=@Str5,Flo1=@Flo1,Flo2=@Flo2,Flo3=@Flo3,Flo4=@Flo4,Flo5=@Flo5  " & _
                     "     WHERE LocationServiceCharge_Index=@LocationServiceCharge_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@LocationServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _LocationServiceCharge_Index
                .Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _ServiceCharge_Index
                .Add(New SqlParameter("@Location_Index", SqlDbType.VarChar, 13)).Value = _Location_Index
                .Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 13)).Value = _Customer_Index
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
            End With

            SetSQLString = strSQL
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text_
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
            ' We could log the error here then re-throw the error
        Finally
            _dataTable = Nothing ' Just to free up some memory
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every row for the pair of Customer_Index and ServiceCharge_Index, whatever its
    ''' location, in one statement.
    ''' </summary>
    Public Sub Delete_OldData()
        Dim strSQL As String = ""
        Try
            strSQL = " Delete ms_LocationServiceCharge "
            strSQL = strSQL & " WHERE  Customer_Index = @Customer_Index"
            strSQL = strSQL & " and ServiceCharge_Index = @ServiceCharge_Index"
            With SQLServerCommand.Parameters
                .Clear()
                ' If() turns an unset field into an empty string, so the statement still runs and
                ' then matches only rows whose column is empty.
                .Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar)).Value = If(_Customer_Index, "")
                .Add(New SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar)).Value = If(_ServiceCharge_Index, "")
            End With
            SetSQLString = strSQL
            SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text_
            SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.NonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Clears _dataTable as the other writes do, so DataTable returns Nothing afterwards.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

End Class
