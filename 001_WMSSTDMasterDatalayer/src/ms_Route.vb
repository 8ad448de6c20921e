' Maps the ms_Route table to a single record object: the caller fills the properties and then
' calls Insert, Update or Delete, or calls a read method and takes the rows from the DataTable
' property. Every database method follows the same sequence on the inherited command members: set
' the SQL text (and parameters where used), call connectDB, execute, copy the result into
' _dataTable or _scalarOutput, and call disconnectDB in a Finally block. Rows are never physically
' removed; Delete sets status_id to -1, and the list reads and isExistID skip rows with that
' value. Insert, Update and Delete set _dataTable to Nothing, so DataTable has to be re-read after
' a write.
Imports System.Data
Imports System.Data.SqlClient

Imports WMS_STD_Formula

Public Class ms_Route
    Inherits DBType_SQLServer

#Region " Enumulator Data Type for style "

    ''' <summary>
    ''' Operation kinds passed to the constructor; the first five take the default values 0 to 4,
    ''' and the last three are pinned to 100, 101 and 102.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        GetList = 100
        Read = 101
        UseForWCF = 102
    End Enum


#End Region

    ''' <summary>
    ''' Holds the enuOperation_Type passed to New; the class declares only a constructor with a
    ''' parameter, so no instance can be created without one.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Result of the last read; it starts as an empty table, is replaced by each read method and is
    ''' set to Nothing by Insert, Update and Delete.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Text form of the last scalar result, written by isExistID.
    ''' </summary>
    Private _scalarOutput As String = ""
    ''' <summary>
    ''' The column fields start as empty strings and zeros, so an Insert with properties left unset
    ''' writes empty text and 0 rather than NULL.
    ''' </summary>
    Private _Route_Index As String = ""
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
    Private _Flo1 As Double = 0
    Private _Flo2 As Double = 0
    Private _Flo3 As Double = 0
    Private _Flo4 As Double = 0
    Private _Flo5 As Double = 0
    Private _Comment As String = ""
    Private _Description As String = ""
    Private _Route_No As String = ""
    ''' <summary>
    ''' Only backs the status_id property; Insert and Update always send 0 for the status_id column,
    ''' not this field.
    ''' </summary>
    Private _status_id As Integer = 0
    ''' <summary>
    ''' The audit fields have no initializer and start as Nothing or DateTime.MinValue; Insert and
    ''' Update take the user and branch from WV_UserName and WV_Branch_ID and the date from the
    ''' server's getdate(), so setting these properties does not change what is written.
    ''' </summary>
    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime

    ''' <summary>
    ''' Stores the operation type only; no database work happens until a method is called.
    ''' </summary>
    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Rows from the most recent read method; Nothing after any write until another read runs.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Set only by isExistID; holds the count as text, for example "0" or "2".
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property


    ''' <summary>
    ''' Loads every ms_Route column for the rows whose status_id is not -1, that is, the rows Delete
    ''' has not marked, and replaces _dataTable with the result.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim Sql As String = " "
        Try

            Sql = " SELECT     *  " & _
                  "FROM ms_Route " & _
                  " WHERE    status_id <> -1 "
            Me.SetSQLString = Sql
            ' connectDB comes after the SQL text is set and before EXEC_DataAdapter; disconnectDB
            ' sits in Finally, so the disconnect step runs whether the query succeeds or throws.
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw (ex)
        Finally

            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same filter as GetAllAsDataTable with strAnd appended verbatim. The base text ends
    ''' in a space, so strAnd must bring its own connective: "AND Route_No = 'R01'" gives "... WHERE
    ''' status_id &lt;&gt; -1 AND Route_No = 'R01'". An empty strAnd returns the same rows as
    ''' GetAllAsDataTable.
    ''' </summary>
    Public Sub GetRoute_ByStrAnd(ByVal strAnd As String)
        Dim Sql As String = " "
        Try

            Sql = " SELECT     *  " & _
                  "FROM ms_Route  "
            Sql &= " WHERE    status_id <> -1 "

            Me.SetSQLString = Sql & strAnd
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw (ex)
        Finally

            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the rows whose Route_Index equals the argument, with no status_id filter, so a row
    ''' that Delete has marked -1 is still returned. Single quotes are doubled before the value goes
    ''' into the literal: an argument R'1 becomes 'R''1', which SQL Server reads back as R'1.
    ''' </summary>
    Public Sub SearchRoute(ByVal Route_Index As String)
        Dim strSql As String = ""
        Dim strAnd As String = ""
        Try
            strSql = "SELECT     *  " & _
                        "  FROM       ms_Route where Route_Index ='" & Replace(Route_Index, "'", "''") & "'"
            Me.SetSQLString = strSql & strAnd
            connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Key used by Update and Delete in their WHERE clauses. Writes send it as VarChar with size
    ''' 13, so it has to be set before Update or Delete is called.
    ''' </summary>
    Public Property Route_Index() As String
        Get
            Return _Route_Index
        End Get
        Set(ByVal Value As String)
            _Route_Index = Value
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
    Public Property Comment() As String
        Get
            Return _Comment
        End Get
        Set(ByVal Value As String)
            _Comment = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
    Public Property Route_No() As String
        Get
            Return _Route_No
        End Get
        Set(ByVal Value As String)
            _Route_No = Value
        End Set
    End Property
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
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

    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Reports whether a row that is not deleted already has the given Route_No. The parameter
    ''' shadows the _Route_No field inside this function, so the argument is checked, not the
    ''' instance's Route_No. The result is False when the count text is "0" or blank and True for
    ''' any other count, such as "1".
    ''' </summary>
    Public Function isExistID(ByVal _Route_No As String) As Boolean
        Try

            Dim strsql As String = " select count(*) from ms_Route where Route_No = @Route_No and status_id <> -1 "

            ' Parameters is cleared before adding, so nothing added by an earlier call through
            ' SQLServerCommand is sent with this query.
            Me.SQLServerCommand.Parameters.Clear()
            ' Declared as VarChar with size 15, so a longer argument is cut to its first 15
            ' characters when sent, and two numbers that share those characters compare as equal.
            Me.SQLServerCommand.Parameters.Add("@Route_No", SqlDbType.VarChar, 15).Value = _Route_No
            Me.SetSQLString = strsql
            Me.SetCommandType = enuCommandType.TEXT
            ' The exec type is chosen before EXEC_Command runs; the count is then read through
            ' GetScalarOutput.
            Me.SetEXEC_TYPE = EXEC.ExecuteScalar
            connectDB()
            Me.EXEC_Command()
            _scalarOutput = Me.GetScalarOutput

            If (_scalarOutput.Trim = "0") Or (_scalarOutput.Trim = "") Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Writes the current property values as a new row with status_id 0. If Route_No is empty, a
    ''' value is first fetched from Sy_AutoNumber.getSys_ID with the key "Route_Id" and stored in
    ''' _Route_No, so after the call the Route_No property returns the number that was written.
    ''' </summary>
    Public Sub Insert()
        Dim Sql As String = " "
        Dim Sy As Sy_AutoNumber
        Try

            Try
                If Me.Route_No = "" Then
                    Sy = New Sy_AutoNumber
                    _Route_No = Sy.getSys_ID("Route_Id")
                    Sy = Nothing
                End If
                ' add_date is filled by getdate() on the server rather than from a parameter, so
                ' the add_date property has no effect here.
                Sql = " INSERT INTO ms_Route(Route_Index,Str1,Str2,Str3,Str4,Str5,Str6,Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,Route_No,Description,Comment,status_id,add_by,add_date,add_branch)  " & _
                     "     VALUES(@Route_Index,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6,@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Route_No,@Description,@Comment,@status_id,@add_by,getdate(),@add_branch)"
                With Me.SQLServerCommand.Parameters
                    .Clear()
                    ' Parameters are matched by name, so their order need not follow the column
                    ' list; note that Route_No is sent as NVarChar(255) here.
                    .Add(New SqlParameter("@Route_Index", SqlDbType.VarChar, 13)).Value = _Route_Index
                    .Add(New SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                    .Add(New SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                    .Add(New SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                    .Add(New SqlParameter("@Str4", SqlDbType.NVarChar, 100)).Value = _Str4
                    .Add(New SqlParameter("@Str5", SqlDbType.NVarChar, 100)).Value = _Str5
                    .Add(New SqlParameter("@Str6", SqlDbType.NVarChar, 100)).Value = _Str6
                    .Add(New SqlParameter("@Str7", SqlDbType.NVarChar, 100)).Value = _Str7
                    .Add(New SqlParameter("@Str8", SqlDbType.NVarChar, 100)).Value = _Str8
                    ' Str9 and Str10 allow 2000 characters and the other Str columns 100; a longer
                    ' value is cut to the parameter size when sent.
                    .Add(New SqlParameter("@Str9", SqlDbType.NVarChar, 2000)).Value = _Str9
                    .Add(New SqlParameter("@Str10", SqlDbType.NVarChar, 2000)).Value = _Str10
                    ' Float is a fixed-size type, so the size 15 given with these parameters does
                    ' not limit the value.
                    .Add(New SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                    .Add(New SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                    .Add(New SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                    .Add(New SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                    .Add(New SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                    .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 255)).Value = _Description
                    .Add(New SqlParameter("@Route_No", SqlDbType.NVarChar, 255)).Value = _Route_No
                    .Add(New SqlParameter("@Comment", SqlDbType.NVarChar, 255)).Value = _Comment
                    ' Always 0, so a new row starts out active whatever the status_id property
                    ' holds.
                    .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = 0
                    ' The creator and branch come from WV_UserName and WV_Branch_ID, not from the
                    ' add_by and add_branch properties.
                    .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = WV_UserName
                    .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = WV_Branch_ID
                End With
                Me.SetSQLString = Sql
                Me.SetCommandType = enuCommandType.TEXT
                Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery

                connectDB()
                Me.EXEC_Command()
            Catch ex As Exception
                Throw (ex)
            End Try

        Finally
            ' Runs in Finally, so after any Insert, successful or not, DataTable returns Nothing
            ' until a read method runs again.
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites every listed column of the row matched by Route_Index with the current property
    ''' values; columns not listed, such as add_by and add_date, keep their stored values. Because
    ''' status_id is sent as 0, updating a row that Delete had marked -1 makes it active again.
    ''' Unlike Insert, no number is fetched here, so an empty Route_No is written as empty.
    ''' </summary>
    Public Sub Update()
        Dim Sql As String = " "
        Try

            Try
                Sql = " UPDATE ms_Route SET " & _
                  "Route_Index=@Route_Index,     " & _
                  "Str1=@Str1,     " & _
                  "Str2=@Str2,     " & _
                  "Str3=@Str3,     " & _
                  "Str4=@Str4,     " & _
                  "Str5=@Str5,     " & _
                  "Str6=@Str6,     " & _
                  "Str7=@Str7,     " & _
                  "Str8=@Str8,     " & _
                  "Str9=@Str9,     " & _
                  "Str10=@Str10,     " & _
                  "Flo1=@Flo1,     " & _
                  "Flo2=@Flo2,     " & _
                  "Flo3=@Flo3,     " & _
                  "Flo4=@Flo4,     " & _
                  "Flo5=@Flo5,     " & _
                  "Route_No=@Route_No,     " & _
                  "Description=@Description,     " & _
                  "Comment=@Comment,     " & _
                  "status_id=@status_id,     " & _
                  "update_by=@update_by,     " & _
                  "update_branch=@update_branch,     " & _
                  "update_date=getdate()            " & _
                  "WHERE          " & _
                  "Route_Index = @Route_Index"
                With Me.SQLServerCommand.Parameters
                    .Clear()
                    .Add(New SqlParameter("@Route_Index", SqlDbType.VarChar, 13)).Value = _Route_Index
                    .Add(New SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                    .Add(New SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                    .Add(New SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                    .Add(New SqlParameter("@Str4", SqlDbType.NVarChar, 100)).Value = _Str4
                    .Add(New SqlParameter("@Str5", SqlDbType.NVarChar, 100)).Value = _Str5
                    .Add(New SqlParameter("@Str6", SqlDbType.NVarChar, 100)).Value = _Str6
                    .Add(New SqlParameter("@Str7", SqlDbType.NVarChar, 100)).Value = _Str7
                    .Add(New SqlParameter("@Str8", SqlDbType.NVarChar, 100)).Value = _Str8
                    .Add(New SqlParameter("@Str9", SqlDbType.NVarChar, 2000)).Value = _Str9
                    .Add(New SqlParameter("@Str10", SqlDbType.NVarChar, 2000)).Value = _Str10
                    .Add(New SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                    .Add(New SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                    .Add(New SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                    .Add(New SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                    .Add(New SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                    .Add(New SqlParameter("@Route_No", SqlDbType.NVarChar, 255)).Value = _Route_No
                    .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 255)).Value = _Description
                    .Add(New SqlParameter("@Comment", SqlDbType.NVarChar, 255)).Value = _Comment
                    ' Sent as 0 whatever the status_id property holds.
                    .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = 0
                    .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = WV_UserName
                    ' update_branch is written from WV_Branch_ID; the class has no field of its
                    ' own for it.
                    .Add(New SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = WV_Branch_ID
                End With
                Me.SetSQLString = Sql
                Me.SetCommandType = enuCommandType.TEXT
                Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
                connectDB()
                Me.EXEC_Command()
            Catch ex As Exception
                Throw (ex)
            End Try
        Finally
            ' As in Insert, DataTable returns Nothing after any Update until the next read.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the row with the current Route_Index as deleted by setting Status_Id to -1 instead of
    ''' removing it. GetAllAsDataTable, GetRoute_ByStrAnd and isExistID then skip the row, while
    ''' SearchRoute still finds it. The key is placed in a literal with its single quotes doubled,
    ''' as in SearchRoute.
    ''' </summary>
    Public Sub Delete()
        Dim Sql As String = ""
        Try
            Sql = " UPDATE ms_Route SET Status_Id=-1 WHERE Route_Index='" & Replace(_Route_Index, "'", "''") & "'"
            Me.SetSQLString = Sql
            Me.SetCommandType = enuCommandType.TEXT
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            Me.EXEC_Command()

        Catch ex As Exception
            Throw (ex)
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

End Class
