' Stores and reads vehicle master rows in the ms_Vehicle table through the inherited SQL Server
' helper. A caller creates the object with an operation type and then calls SaveData. SaveData
' copies its arguments into the properties, picks a new or given Vehicle_Index according to that
' type, and then inserts or updates. Deletion is soft: Delete_Master sets status_id to -1, and
' several reads exclude those rows. Every database method fills the one inherited
' SQLServerCommand, connects, executes and disconnects in Finally. Searches leave their rows in
' the DataTable property, and the ID checks leave the count text in ScalarOutput.
Imports WMS_STD_Formula

Public Class ms_Vehicle
    Inherits DBType_SQLServer
#Region " Inner class 'enuOperation_Type' Private"
    ''' <summary>
    ''' The first five members take 0 to 4 in declaration order. enuDelete, SaveData and UpdateData
    ''' are aliases equal to DELETE, ADDNEW and UPDATE, so either name compares equal. enuSelect,
    ''' Load and Select_by_Criteria are 100 to 102. In this class only ADDNEW and UPDATE, or their
    ''' aliases, lead SaveData to the database.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        enuDelete = DELETE
        enuSelect = 100
        Load = 101
        SaveData = ADDNEW
        Select_by_Criteria = 102
        UpdateData = UPDATE
    End Enum
#End Region

#Region " Variables "
    ''' <summary>
    ''' Each search method reassigns this field with its result. It starts as an empty table, so
    ''' DataTable is not Nothing before the first search.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Holds the count text from the latest isChckID or isExistID call, and is readable afterwards
    ''' through ScalarOutput.
    ''' </summary>
    Private _scalarOutput As String = ""

    Private _Vehicle_Index As String = ""
    Private _Vehicle_ID As String = ""
    Private _Vehicle_No As String = ""
    Private _VehicleType_Index As String = ""
    Private _Weight_Vehicle As Double
    Private _pallet_Vehicle As Integer
    Private _Volume_Vehicle As Double
    Private _Vehicle_Date As Date
    Private _Vehicle_color As String = ""
    Private _Vehicle_Brand As String = ""
    Private _Vehicle_Model As String = ""
    Private _Vehicle_Year As Integer
    ''' <summary>
    ''' Unlike the string fields above, _Employee_Index and _Carrier_Index have no initializer. They
    ''' stay Nothing until set, and they are bound to the command as they are.
    ''' </summary>
    Private _Employee_Index As String
    Private _Vehicle_Owner As Integer
    Private _Carrier_Index As String


    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _str3 As String = ""
    Private _str4 As String = ""
    Private _str5 As String = ""

    Private _comment As String = ""
    Private _add_by As String = ""
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String = ""
    Private _update_date As DateTime
    Private _update_branch As Integer
    ''' <summary>
    ''' Set only by the constructor and never changed afterwards, so it fixes which branch SaveData
    ''' takes for this object's whole life.
    ''' </summary>
    Private objStatus As enuOperation_Type
#End Region

#Region "Private Declaration "
    Property Vehicle_Owner() As Integer
        Get
            Return _Vehicle_Owner
        End Get
        Set(ByVal Value As Integer)
            _Vehicle_Owner = Value
        End Set
    End Property
    Property Carrier_Index() As String
        Get
            Return _Carrier_Index
        End Get
        Set(ByVal Value As String)
            _Carrier_Index = Value
        End Set
    End Property
    Property Employee_Index() As String
        Get
            Return _Employee_Index
        End Get
        Set(ByVal Value As String)
            _Employee_Index = Value
        End Set
    End Property

    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Property Vehicle_Index() As String
        Get
            Return _Vehicle_Index
        End Get
        Set(ByVal Value As String)
            _Vehicle_Index = Value
        End Set
    End Property


    Property Vehicle_Id() As String
        Get
            Return _Vehicle_ID
        End Get
        Set(ByVal Value As String)
            _Vehicle_ID = Value
        End Set
    End Property
    Property Vehicle_No() As String
        Get
            Return _Vehicle_No
        End Get
        Set(ByVal Value As String)
            _Vehicle_No = Value
        End Set
    End Property
    Property VehicleType_Index() As String
        Get
            Return _VehicleType_Index
        End Get
        Set(ByVal Value As String)
            _VehicleType_Index = Value
        End Set
    End Property
    Property Weight_Vehicle() As Double
        Get
            Return _Weight_Vehicle
        End Get
        Set(ByVal Value As Double)
            _Weight_Vehicle = Value
        End Set
    End Property
    Property Pallet_Vehicle() As Integer
        Get
            Return _pallet_Vehicle
        End Get
        Set(ByVal Value As Integer)
            _pallet_Vehicle = Value
        End Set
    End Property
    Property Volume_Vehicle() As Double
        Get
            Return _Volume_Vehicle
        End Get
        Set(ByVal Value As Double)
            _Volume_Vehicle = Value
        End Set
    End Property
    Property Vehicle_Date() As Date
        Get
            Return _Vehicle_Date
        End Get
        Set(ByVal Value As Date)
            _Vehicle_Date = Value
        End Set
    End Property
    Property Vehicle_color() As String
        Get
            Return _Vehicle_color
        End Get
        Set(ByVal Value As String)
            _Vehicle_color = Value
        End Set
    End Property
    Property Vehicle_Brand() As String
        Get
            Return _Vehicle_Brand
        End Get
        Set(ByVal Value As String)
            _Vehicle_Brand = Value
        End Set
    End Property
    Property Vehicle_Model() As String
        Get
            Return _Vehicle_Model
        End Get
        Set(ByVal Value As String)
            _Vehicle_Model = Value
        End Set
    End Property
    Property Vehicle_Year() As Integer
        Get
            Return _Vehicle_Year
        End Get
        Set(ByVal Value As Integer)
            _Vehicle_Year = Value
        End Set
    End Property
    Property Str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property
    Property Str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property
    Property Str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property
    Property Str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property
    Property Str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property

    Property Comment() As String
        Get
            Return _comment
        End Get
        Set(ByVal Value As String)
            _comment = Value
        End Set
    End Property
    Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Property Add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property
    Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Property Update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property
    Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

#End Region

#Region "Constructor"
    ''' <summary>
    ''' No property exposes objStatus. To switch between adding and updating, a caller creates a new
    ''' instance.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
#End Region

#Region "Method "
    ''' <summary>
    ''' Inserts one ms_Vehicle row from the current property values. Add_by and Add_branch come from
    ''' W_Module's user name and branch ID, not from this class's Add_by and Add_branch properties.
    ''' Add_date is not in the column list. The function returns True once the command runs, and any
    ''' database error is rethrown rather than turned into False.
    ''' </summary>
    Private Function InsertVehicleType_Master() As Boolean
        Dim strSQL As String
        Try
            strSQL = " insert into ms_Vehicle(Vehicle_Index, Vehicle_ID, Vehicle_No, VehicleType_Index," & _
                       " Weight_Vehicle, pallet_Vehicle,Volume_Vehicle,Vehicle_Date,Vehicle_color,Vehicle_Brand,Vehicle_Model,Vehicle_Year,str1,str2,str3,str4,str5,comment,Add_by,Add_branch,Employee_Index,Vehicle_Owner,Carrier_Index)"

            strSQL = strSQL & " values (@Vehicle_Index,@Vehicle_ID, @Vehicle_No, @VehicleType_Index,@Weight_Vehicle, @pallet_Vehicle," & _
                            "@Volume_Vehicle,@Vehicle_Date,@Vehicle_color,@Vehicle_Brand,@Vehicle_Model,@Vehicle_Year,@str1,@str2,@str3,@str4,@str5,@comment,@Add_by,@Add_branch,@Employee_Index,@Vehicle_Owner,@Carrier_Index)"


            ' Clearing first drops parameters left on the shared command by an earlier call.
            ' Without it, a name such as @Vehicle_Index would be added twice. The Add order
            ' differs from the placeholder order, which is harmless because SqlClient matches
            ' text-command parameters by name.
            With Me.SQLServerCommand
                .Parameters.Clear()

                .Parameters.Add("@Vehicle_Index", SqlDbType.VarChar, 13).Value = Me.Vehicle_Index
                .Parameters.Add("@Vehicle_ID", SqlDbType.VarChar, 13).Value = Me.Vehicle_Id
                .Parameters.Add("@Vehicle_No", SqlDbType.VarChar, 13).Value = Me.Vehicle_No
                .Parameters.Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = Me.VehicleType_Index
                .Parameters.Add("@Employee_Index", SqlDbType.VarChar, 13).Value = Me.Employee_Index
                .Parameters.Add("@Weight_Vehicle", SqlDbType.Float).Value = Me.Weight_Vehicle
                .Parameters.Add("@pallet_Vehicle", SqlDbType.Int).Value = Me.Pallet_Vehicle
                .Parameters.Add("@Volume_Vehicle", SqlDbType.Float).Value = Me.Volume_Vehicle
                ' The full Date value is passed here, so any time part reaches the smalldatetime
                ' column. The update method below sends the date only.
                .Parameters.Add("@Vehicle_Date", SqlDbType.SmallDateTime).Value = Me.Vehicle_Date
                .Parameters.Add("@Vehicle_color", SqlDbType.VarChar, 50).Value = Me.Vehicle_color
                .Parameters.Add("@Vehicle_Brand", SqlDbType.VarChar, 50).Value = Me.Vehicle_Brand
                .Parameters.Add("@Vehicle_Model", SqlDbType.VarChar, 50).Value = Me.Vehicle_Model
                .Parameters.Add("@Vehicle_Year", SqlDbType.Int).Value = Me.Vehicle_Year
                .Parameters.Add("@str1", SqlDbType.NVarChar, 50).Value = Me.Str1
                .Parameters.Add("@str2", SqlDbType.NVarChar, 50).Value = Me.Str2
                .Parameters.Add("@str3", SqlDbType.NVarChar, 50).Value = Me.Str3
                .Parameters.Add("@str4", SqlDbType.NVarChar, 50).Value = Me.Str4
                .Parameters.Add("@str5", SqlDbType.NVarChar, 50).Value = Me.Str5
                .Parameters.Add("@comment", SqlDbType.NVarChar, 100).Value = Me.Comment
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@Vehicle_Owner", SqlDbType.Int).Value = Me.Vehicle_Owner
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 50).Value = Me.Carrier_Index

            End With

            ' The SQL text, command type and execution kind must all be set before connectDB and
            ' EXEC_Command, because the base class runs whatever was configured last.
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.COMMAND_TEXT
            Me.SetEXEC_TYPE = EXEC.NON_QUERY
            Me.connectDB()
            Me.EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure, so the connection is released even when the insert
            ' throws.
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rewrites every editable column of the row whose Vehicle_Index matches. Add_by and the add
    ''' columns are left alone, and update_date comes from the server's getdate(), not from
    ''' Update_date. The affected row count is not checked, so an index that matches nothing still
    ''' returns True.
    ''' </summary>
    Private Function UpdateVehicle_Master() As Boolean
        Dim strSQL As String
        Try
            strSQL = "update ms_Vehicle "
            strSQL = strSQL & " set Vehicle_ID=@Vehicle_ID"
            strSQL = strSQL & ",Vehicle_No=@Vehicle_No"
            strSQL = strSQL & ",VehicleType_Index=@VehicleType_Index"
            strSQL = strSQL & ",Weight_Vehicle=@Weight_Vehicle"
            strSQL = strSQL & ",pallet_Vehicle=@pallet_Vehicle"
            strSQL = strSQL & ",Volume_Vehicle=@Volume_Vehicle"
            strSQL = strSQL & ",Vehicle_Date=@Vehicle_Date"
            strSQL = strSQL & ",Vehicle_color=@Vehicle_color"
            strSQL = strSQL & ",Vehicle_Brand=@Vehicle_Brand"
            strSQL = strSQL & ",Employee_Index=@Employee_Index"
            strSQL = strSQL & ",str1=@str1"
            strSQL = strSQL & ",str2=@str2"
            strSQL = strSQL & ",str3=@str3"
            strSQL = strSQL & ",str4=@str4"
            strSQL = strSQL & ",str5=@str5"
            strSQL = strSQL & ",comment=@comment"
            strSQL = strSQL & ",Vehicle_Model=@Vehicle_Model"
            strSQL = strSQL & ",Vehicle_Year=@Vehicle_Year"
            strSQL = strSQL & ",Update_by = @Update_by"
            strSQL = strSQL & ",update_date=getdate() "
            strSQL = strSQL & ",update_branch=@update_branch"
            strSQL = strSQL & ",Vehicle_Owner=@Vehicle_Owner"
            strSQL = strSQL & ",Carrier_Index=@Carrier_Index"
            strSQL = strSQL & " WHERE Vehicle_Index=@Vehicle_Index "

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Vehicle_Index", SqlDbType.VarChar, 13).Value = Me.Vehicle_Index
                .Parameters.Add("@Vehicle_ID", SqlDbType.VarChar, 13).Value = Me.Vehicle_Id
                .Parameters.Add("@Vehicle_No", SqlDbType.VarChar, 13).Value = Me.Vehicle_No
                .Parameters.Add("@VehicleType_Index", SqlDbType.VarChar, 13).Value = Me.VehicleType_Index
                .Parameters.Add("@Employee_Index", SqlDbType.VarChar, 13).Value = Me.Employee_Index
                .Parameters.Add("@Weight_Vehicle", SqlDbType.Float).Value = Me.Weight_Vehicle
                .Parameters.Add("@pallet_Vehicle", SqlDbType.Int).Value = Me.Pallet_Vehicle
                .Parameters.Add("@Volume_Vehicle", SqlDbType.Float).Value = Me.Volume_Vehicle

                ' The date goes as text in "yyyy/MM/dd" form, which drops the time of day. In .NET
                ' custom formats, "/" becomes the current culture's date separator and the year
                ' follows the culture's calendar, so the text depends on the thread's culture.
                .Parameters.Add("@Vehicle_Date", SqlDbType.SmallDateTime).Value = Me.Vehicle_Date.ToString("yyyy/MM/dd")
                .Parameters.Add("@Vehicle_color", SqlDbType.VarChar, 50).Value = Me.Vehicle_color
                .Parameters.Add("@Vehicle_Brand", SqlDbType.VarChar, 50).Value = Me.Vehicle_Brand
                .Parameters.Add("@Vehicle_Model", SqlDbType.VarChar, 50).Value = Me.Vehicle_Model
                .Parameters.Add("@Vehicle_Year", SqlDbType.Int).Value = Me.Vehicle_Year
                .Parameters.Add("@str1", SqlDbType.NVarChar, 100).Value = Me.Str1
                .Parameters.Add("@str2", SqlDbType.NVarChar, 100).Value = Me.Str2
                .Parameters.Add("@str3", SqlDbType.NVarChar, 100).Value = Me.Str3
                .Parameters.Add("@str4", SqlDbType.NVarChar, 100).Value = Me.Str4
                .Parameters.Add("@str5", SqlDbType.NVarChar, 100).Value = Me.Str5
                .Parameters.Add("@comment", SqlDbType.NVarChar, 100).Value = Me.Comment
                .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = W_Module.WV_Branch_ID
                .Parameters.Add("@Vehicle_Owner", SqlDbType.Int).Value = Me.Vehicle_Owner
                ' Carrier_Index is bound with size 13 here, while the insert binds it with size
                ' 50.
                .Parameters.Add("@Carrier_Index", SqlDbType.VarChar, 13).Value = Me.Carrier_Index
            End With

            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.COMMAND_TEXT
            Me.SetEXEC_TYPE = EXEC.NON_QUERY
            Me.connectDB()
            Me.EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a query only when ColumnName is empty. pFilterValue is appended right after
    ''' "status_id != -1", so it must be empty or begin with a clause such as " and ...". The
    ''' parameters on the shared command are not cleared here.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim strSQLWhere As String = ""
        Try
            If ColumnName = "" Then
                strSQL = " SELECT     *    FROM       ms_Vehicle where status_id != -1"
                strSQLWhere = pFilterValue
            Else
            End If

            ' Example: pFilterValue " and Vehicle_No like 'A%'" yields "... where status_id != -1
            ' and Vehicle_No like 'A%'", which is then run through the data adapter into
            ' _dataTable.
            Me.SetSQLString = strSQL & strSQLWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Returns only Vehicle_Index and Vehicle_No of rows that are not soft-deleted. An empty
    ''' VehicleNo returns all such rows.
    ''' </summary>
    Public Sub SelectVehicle(ByVal VehicleNo As String)
        Dim strSQL As String = ""
        Dim strSQLWhere As String = ""
        Try
            strSQL = " SELECT    Vehicle_Index,Vehicle_No    FROM       ms_Vehicle "
            strSQLWhere = " where status_id != -1"
            If VehicleNo <> "" Then
                strSQLWhere = strSQLWhere & " and Vehicle_No = @Vehicle_No"
                ' The parameter list is cleared and refilled only when filtering by number. With
                ' an empty VehicleNo, the SQL has no placeholder, so no parameter is needed.
                Me.SQLServerCommand.Parameters.Clear()
                Me.SQLServerCommand.Parameters.Add("@Vehicle_No", SqlDbType.VarChar, 13).Value = VehicleNo
            End If

            Me.SetSQLString = strSQL & strSQLWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Reads VIEW_Vehicle_Detail with no status filter of its own. pAndFilterValue follows the view
    ''' name directly, so it must be empty or start with a full " where ..." clause.
    ''' </summary>
    Public Sub SearchData_Vehicle(ByVal pAndFilterValue As String)
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT    * "
            strSQL = strSQL & "  FROM   VIEW_Vehicle_Detail "

            Me.SetSQLString = strSQL & pAndFilterValue
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Fetches one vehicle by index together with its type Description. Because of the inner join,
    ''' a vehicle whose VehicleType_Index has no match in ms_VehicleType is not returned. Rows with
    ''' status_id -1 are not excluded.
    ''' </summary>
    Public Sub SearchVehicle(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Vehicle_Index As String)
        Dim strSQL As String = ""
        Dim strSQLWhere As String = ""
        Try
            If ColumnName = "" Then
                ' The index is written into the SQL literal with each single quote doubled. For
                ' example, O'1 becomes 'O''1', so the quote stays part of the value.
                strSQL = "SELECT    ms_VehicleType.Description , ms_Vehicle.* FROM   ms_Vehicle INNER JOIN ms_VehicleType ON ms_Vehicle.VehicleType_Index = ms_VehicleType.VehicleType_Index where Vehicle_Index ='" & Replace(Vehicle_Index, "'", "''") & "'"


                ' pFilterValue follows the closing quote of the index literal, so it must be empty
                ' or start with " and ...".
                strSQLWhere = pFilterValue

            Else
            End If

            Me.SetSQLString = strSQL & strSQLWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes one vehicle by setting its status_id to -1 and stamping the update columns,
    ''' without removing the row. The index argument is also stored in _Vehicle_Index, so the
    ''' Vehicle_Index property reports the deleted row afterwards.
    ''' </summary>
    Public Function Delete_Master(ByVal Vehicle_Index As String) As Boolean
        Me._Vehicle_Index = Vehicle_Index
        Dim strSQL As String
        Try
            strSQL = "update ms_Vehicle set status_id = -1"

            strSQL = strSQL & ",Update_by = @Update_by"
            strSQL = strSQL & ",update_date=getdate() "
            ' The branch ID is an Integer concatenated into the text, so it needs no parameter.
            ' The user name and index, by contrast, are bound as parameters below.
            strSQL = strSQL & ",update_branch= " & W_Module.WV_Branch_ID & " "

            strSQL = strSQL & " WHERE Vehicle_Index=@Vehicle_Index "

            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName
            Me.SQLServerCommand.Parameters.Add("@Vehicle_Index", SqlDbType.VarChar, 13).Value = Me._Vehicle_Index

            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.COMMAND_TEXT
            Me.SetEXEC_TYPE = EXEC.NON_QUERY
            Me.connectDB()
            Me.EXEC_Command()
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Counts rows that are not soft-deleted and have this Vehicle_ID. A result of "0" or blank
    ''' gives False, and any other count gives True. For example, two live rows give "2" and so
    ''' True. The ID is bound with size 15, while isExistID uses 13.
    ''' </summary>
    Public Function isChckID(ByVal Vehicle_ID As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_Vehicle where Vehicle_ID = @Vehicle_ID and status_id <> -1 "

            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Vehicle_ID", SqlDbType.VarChar, 15).Value = Vehicle_ID

            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.COMMAND_TEXT
            Me.SetEXEC_TYPE = EXEC.QUERY

            Me.connectDB()
            Me.EXEC_Command()
            Me._scalarOutput = Me.GetScalarOutput()

            ' Compares text, not numbers, because GetScalarOutput yields a string. Trim allows for
            ' surrounding spaces before the comparison.
            If Me._scalarOutput.Trim = "0" Or Me._scalarOutput.Trim = "" Then
                Return (False)
            Else
                Return (True)
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Makes the same live-row count as isChckID. SaveData calls it to refuse a new vehicle whose
    ''' ID is already used by a row that is not deleted.
    ''' </summary>
    Public Function isExistID(ByVal Vehicle_ID As String) As Boolean
        Try
            Dim strSQL As String = " select count(*) from ms_Vehicle where Vehicle_Id = @Vehicle_Id  and status_id <> -1 "

            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Vehicle_ID", SqlDbType.VarChar, 13).Value = Vehicle_ID

            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.COMMAND_TEXT
            Me.SetEXEC_TYPE = EXEC.QUERY

            Me.connectDB()
            Me.EXEC_Command()
            Me._scalarOutput = Me.GetScalarOutput()

            If Me._scalarOutput.Trim = "0" Or Me._scalarOutput.Trim = "" Then
                Return (False)
            Else
                Return (True)
            End If

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Converts text to Double, treating an empty or all-space string as 0. Otherwise CDbl parses
    ''' with the current culture, so " 12.5 " gives 12.5, and non-numeric text throws
    ''' InvalidCastException.
    ''' </summary>
    Public Function xNumber(ByVal ptValue As String) As Double
        If ptValue.Trim = "" Then
            Return CDbl(0)
        Else
            Return CDbl(ptValue)
        End If
    End Function

    ''' <summary>
    ''' Inside this method, the parameters named _Vehicle_ID, _Vehicle_No and so on hide the fields
    ''' of the same names. Every assignment below therefore reads the argument and writes through
    ''' the property. Str3 to Str5 and Employee_Index are not set here, so they keep whatever the
    ''' caller assigned before this call.
    ''' </summary>
    Public Function SaveData(ByVal _Vehicle_Index As String, ByVal _Vehicle_ID As String, ByVal _Vehicle_No As String, ByVal _VehicleType_Index As String, ByVal _Weight_Vehicle As String, ByVal _pallet_Vehicle As String, ByVal _Volume_Vehicle As String, ByVal _Vehicle_Date As String, ByVal _Vehicle_color As String, ByVal _Vehicle_Brand As String, ByVal _Vehicle_Model As String, ByVal _Vehicle_Year As Integer, ByVal _Str1 As String, ByVal _Str2 As String, ByVal _comment As String, ByVal pintVehicle_Owner As Integer, ByVal pstrCarrier_Index As String) As Boolean
        Vehicle_Id = _Vehicle_ID
        Vehicle_No = _Vehicle_No
        VehicleType_Index = _VehicleType_Index
        ' These conversions run before the Try block. Empty or malformed text makes CDbl, CInt or
        ' CDate throw before any database work. CInt rounds half to even, so "2.5" becomes 2 and
        ' "3.5" becomes 4.
        Weight_Vehicle = CDbl(_Weight_Vehicle)
        Pallet_Vehicle = CInt(_pallet_Vehicle)
        Volume_Vehicle = CDbl(_Volume_Vehicle)
        Vehicle_Date = CDate(_Vehicle_Date)
        Vehicle_color = _Vehicle_color
        Vehicle_Brand = _Vehicle_Brand
        Vehicle_Model = _Vehicle_Model
        Vehicle_Year = _Vehicle_Year
        Str1 = _Str1
        Str2 = _Str2
        Comment = _comment
        Vehicle_Owner = pintVehicle_Owner
        Carrier_Index = pstrCarrier_Index

        Try
            ' ADDNEW takes a fresh index from Sy_AutoNumber under the key "Vehicle_Index", and the
            ' _Vehicle_Index argument is ignored. UPDATE uses the argument as the key of the row
            ' to change. Other operation types leave Vehicle_Index as it was.
            Select Case Me.objStatus
                Case enuOperation_Type.ADDNEW
                    ' The new index is drawn before the duplicate-ID check below. It is fetched
                    ' even when that check later rejects the save.
                    Dim objRunning As New Sy_AutoNumber
                    Vehicle_Index = objRunning.getSys_Value("Vehicle_Index")
                    objRunning = Nothing
                Case enuOperation_Type.UPDATE
                    Vehicle_Index = _Vehicle_Index
            End Select

            ' Only ADDNEW checks for a duplicate ID and returns False when it finds one, without
            ' inserting. UPDATE writes directly with no such check. Database errors in either
            ' branch are rethrown, not returned as False.
            Select Case Me.objStatus
                Case enuOperation_Type.ADDNEW
                    Dim isExist As Boolean = isExistID(_Vehicle_ID)
                    If isExist = True Then
                        Return False
                    End If
                    Dim isComplete As Boolean = InsertVehicleType_Master()
                    If isComplete = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case enuOperation_Type.UPDATE
                    Dim isComplete As Boolean = UpdateVehicle_Master()

                    If isComplete = True Then
                        Return True
                    Else
                        Return False
                    End If
            End Select
        Catch ex As Exception
            Throw ex
        End Try
        ' Reached when objStatus is neither ADDNEW nor UPDATE, for example SEARCH, DELETE or Load.
        ' In that case the properties are set but nothing is written.
        Return False
    End Function

#End Region

End Class
