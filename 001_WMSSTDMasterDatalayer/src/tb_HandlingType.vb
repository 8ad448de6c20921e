' Reads and maintains handling-type rows in tb_HandlingType through the inherited SQL Server
' helper. A caller fills the public properties, then calls Insert or Update, which bind all
' nineteen columns as parameters from the private fields. Delete instead marks the row with
' Status_Id -1, and GetAllAsDataTable loads every row whose status_id is not -1 into DataTable.
' The write methods set _dataTable to Nothing in Finally, so DataTable reads Nothing after any
' write until the next GetAllAsDataTable.
Option Strict Off
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports WMS_STD_Formula.DBType_SQLServer
Public Class tb_HandlingType
    Inherits DBType_SQLServer
    ''' <summary>
    ''' Filled only by GetAllAsDataTable; Insert, Update and Delete reset it to Nothing.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String
    ''' <summary>
    ''' Identifies the row for Update and Delete; Insert stores it exactly as given, since no number
    ''' is generated in this class.
    ''' </summary>
    Private _HandlingType_Index As String
    Private _Description As String
    ''' <summary>
    ''' Str1 to Str3 are bound as NVarChar 100, and Str4 and Str5 as NVarChar 2000, in both Insert
    ''' and Update.
    ''' </summary>
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    ''' <summary>
    ''' Flo1 to Flo5 are sent as SQL float; a Double field never assigned is written as 0.
    ''' </summary>
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    Private _add_by As String
    ''' <summary>
    ''' add_date and update_date are sent as SmallDateTime, whose range starts far later than the
    ''' .NET minimum Date an unassigned field holds, so both must be set before Insert or Update.
    ''' </summary>
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Written as given by Insert and Update; -1 is the value Delete uses and GetAllAsDataTable
    ''' filters out, and any other value, including the default 0, keeps the row visible.
    ''' </summary>
    Private _status_id As Integer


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
    Public Property HandlingType_Index() As String
        Get
            Return _HandlingType_Index
        End Get
        Set(ByVal value As String)
            _HandlingType_Index = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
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
    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal value As Double)
            _Flo1 = value
        End Set
    End Property
    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal value As Double)
            _Flo2 = value
        End Set
    End Property
    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal value As Double)
            _Flo3 = value
        End Set
    End Property
    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal value As Double)
            _Flo4 = value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal value As Double)
            _Flo5 = value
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
    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal value As Integer)
            _status_id = value
        End Set
    End Property


    ''' <summary>
    ''' Leaves objStatus at its zero value, ADDNEW.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)

        objStatus = Operation_Type
    End Sub
    ''' <summary>
    ''' Unnumbered members count up from 0 (ADDNEW 0 through NULL 4); the later ones are fixed at
    ''' 100, 101 and 102.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        CheckExitsing_Value = 100
        Monitor = 101
        Others = 102
    End Enum
    Private objStatus As enuOperation_Type
    'Porpose : Get All Table Handling Type
    Public Sub GetAllAsDataTable()
        Dim SQLString As String = " "

        Try
            'Type SQL Command
            SQLString = " SELECT     *  " & _
                        "FROM tb_HandlingType " & _
                        " WHERE    status_id <> -1 "

            ' Rows with any status other than -1 are returned, so rows marked by Delete are
            ' excluded.
            Me.SetSQLString = SQLString
            'Execute Data Adapter
            Call connectDB()
            Call Me.EXEC_DataAdapter()
            ' The adapter result replaces whatever table an earlier call or a write method left
            ' behind.
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Call disconnectDB()
        End Try
    End Sub

    'Purpose : Insert Data Handling Type
    Public Sub Insert()
        ' Inserts one row from the private fields with every value bound as a parameter, so quotes
        ' in text need no escaping.
        Dim SQLString As String = " "

        Try
            SQLString = " INSERT INTO tb_HandlingType(HandlingType_Index,Description,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_date,add_branch,update_by,update_date,update_branch,status_id) " & _
                            "      VALUES(@HandlingType_Index,@Description,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_date,@add_branch,@update_by,@update_date,@update_branch,@status_id)"

            With Me.SQLServerCommand.Parameters
                ' Clearing first keeps parameters from an earlier command on the shared
                ' SQLServerCommand out of this one.
                .Clear()
                .Add(New SqlParameter("@HandlingType_Index", SqlDbType.VarChar, 13)).Value = _HandlingType_Index
                .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 200)).Value = _Description
                ' A string field left as Nothing gives a parameter with no value, which SqlClient
                ' rejects as not supplied, so every string property must be set, even to an empty
                ' string.
                .Add(New SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                .Add(New SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                .Add(New SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                .Add(New SqlParameter("@Str4", SqlDbType.NVarChar, 2000)).Value = _Str4
                .Add(New SqlParameter("@Str5", SqlDbType.NVarChar, 2000)).Value = _Str5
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
                .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
            End With

            Me.SetSQLString = SQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            ' The connection opens only after the SQL, command type and parameters are in place,
            ' and Finally closes it whether or not the command succeeds.
            Call connectDB()
            Call Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Cleared even on success, so DataTable returns Nothing after Insert.
            _dataTable = Nothing
            Call disconnectDB()
        End Try

    End Sub
    'Purpose : Update Data Handling Type
    Public Sub Update()
        ' Overwrites every column of the row whose HandlingType_Index matches, including add_by,
        ' add_date and add_branch, so any field not loaded from the row replaces the stored value
        ' with its default.
        Dim SQLString As String = " "

        Try
            ' The index appears in both SET and WHERE through the same parameter, so it is
            ' rewritten with its own value and cannot be renamed this way.
            SQLString = " UPDATE tb_HandlingType SET " & _
                         "HandlingType_Index=@HandlingType_Index, " & _
                         "    Description=@Description, " & _
                         "    Str1=@Str1, " & _
                         "    Str2=@Str2, " & _
                         "    Str3=@Str3, " & _
                         "    Str4=@Str4, " & _
                         "    Str5=@Str5, " & _
                         "    Flo1=@Flo1, " & _
                         "    Flo2=@Flo2, " & _
                         "    Flo3=@Flo3, " & _
                         "    Flo4=@Flo4, " & _
                         "    Flo5=@Flo5, " & _
                         "    add_by=@add_by, " & _
                         "    add_date=@add_date, " & _
                         "    add_branch=@add_branch, " & _
                         "    update_by=@update_by, " & _
                         "    update_date=@update_date, " & _
                         "    update_branch=@update_branch, " & _
                         "    status_id=@status_id " & _
                            "           WHERE " & _
                            "         HandlingType_Index = @HandlingType_Index"


            ' Same names, types and sizes as the Insert bindings, so the two methods write the
            ' columns identically.
            With Me.SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@HandlingType_Index", SqlDbType.VarChar, 13)).Value = _HandlingType_Index
                .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 200)).Value = _Description
                .Add(New SqlParameter("@Str1", SqlDbType.NVarChar, 100)).Value = _Str1
                .Add(New SqlParameter("@Str2", SqlDbType.NVarChar, 100)).Value = _Str2
                .Add(New SqlParameter("@Str3", SqlDbType.NVarChar, 100)).Value = _Str3
                .Add(New SqlParameter("@Str4", SqlDbType.NVarChar, 2000)).Value = _Str4
                .Add(New SqlParameter("@Str5", SqlDbType.NVarChar, 2000)).Value = _Str5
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
                .Add(New SqlParameter("@status_id", SqlDbType.Int, 10)).Value = _status_id
            End With

            Me.SetSQLString = SQLString
            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Call connectDB()
            Call Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Call disconnectDB()
        End Try

    End Sub
    'Purpose : Delete Data Handling Type
    Public Sub Delete()
        ' Sets Status_Id to -1 instead of removing the row, which GetAllAsDataTable then skips;
        ' the row is chosen by the HandlingType_Index property, which must be set first.
        Dim SQLString As String = ""

        Try
            ' The index is spliced in as a literal with each single quote doubled, e.g. a'b
            ' becomes 'a''b', so no parameters are bound for this command.
            SQLString = " UPDATE tb_HandlingType SET Status_Id=-1 WHERE HandlingType_Index='" & Replace(_HandlingType_Index, "'", "''") & "'"

            Me.SetSQLString = SQLString

            Me.SetCommandType = enuCommandType.Text
            Me.SetEXEC_TYPE = EXEC.NonQuery
            Call connectDB()
            Call Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' As in Insert and Update, DataTable is reset, so a read is needed to see the table
            ' again.
            _dataTable = Nothing
            Call disconnectDB()
        End Try

    End Sub

End Class
