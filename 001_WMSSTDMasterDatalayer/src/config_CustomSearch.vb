' Reads and writes rows of config_CustomSearch through the inherited SQL Server helper. Each
' method sets SetSQLString, and for writes also the command parameters, type and execution mode,
' then calls connectDB, runs the statement and disconnects in Finally. Reads leave their result in
' the DataTable property. Insert and Update take their values from the public properties, which
' must be filled first, and afterwards reset DataTable to Nothing. Errors are rethrown wrapped in
' a new Exception whose message is the full text of the original.
Option Explicit On
Option Strict On
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class config_CustomSearch
    Inherits DBType_SQLServer

    'Class of ConFig_CustomSearch
    Private _dataTable As DataTable = New DataTable()
    Private _scalarOutput As String

    'Property of config_CustomSearch Table
    Dim _Branch_Id As Integer
    Dim _Process_Id As Integer
    Dim _Table_Name As String
    Dim _Field_Name As String
    Dim _Seq As Integer
    Dim _Description_th As String
    Dim _Description_en As String
    Dim _Remark As String

    ''' <summary>
    ''' Holds the result of the latest GetAllAsDataTable or GetSomeAsDataTable call; after Insert or
    ''' Update it is Nothing, so read it only after a Get call.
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

    Public Property Branch_Id() As Integer
        Get
            Return _Branch_Id
        End Get
        Set(ByVal value As Integer)
            _Branch_Id = value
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
    Public Property Table_Name() As String
        Get
            Return _Table_Name
        End Get
        Set(ByVal value As String)
            _Table_Name = value
        End Set
    End Property
    Public Property Field_Name() As String
        Get
            Return _Field_Name
        End Get
        Set(ByVal value As String)
            _Field_Name = value
        End Set
    End Property
    Public Property Seq() As Integer
        Get
            Return _Seq
        End Get
        Set(ByVal value As Integer)
            _Seq = value
        End Set
    End Property
    Public Property Description_th() As String
        Get
            Return _Description_th
        End Get
        Set(ByVal value As String)
            _Description_th = value
        End Set
    End Property
    Public Property Description_en() As String
        Get
            Return _Description_en
        End Get
        Set(ByVal value As String)
            _Description_en = value
        End Set
    End Property
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal value As String)
            _Remark = value
        End Set
    End Property
    
    ''' <summary>
    ''' Loads every row of config_CustomSearch with no branch or process filter.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSQL As String = " "


        Try

            strSQL = " SELECT     * "
            strSQL = strSQL & " FROM config_CustomSearch "
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            ' Wrapping keeps the original exception only as text in the message, so callers cannot
            ' catch a SqlException here by its type.
            Throw (New Exception(ex.ToString))
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Filters on Process_Id when Fillter is non-empty; an empty string returns the whole table,
    ''' the same as GetAllAsDataTable.
    ''' </summary>
    Public Sub GetSomeAsDataTable(ByVal Fillter As String)
        Dim strSQL As String = " "


        Try


            strSQL = " SELECT     * "
            strSQL = strSQL & " FROM config_CustomSearch "
            If Fillter <> "" Then
                ' The filter has its quotes doubled and is compared as a string literal. For
                ' example, Fillter 7 gives WHERE Process_Id = '7', which SQL Server converts to
                ' the integer column's type; a non-numeric filter makes that conversion fail.
                strSQL = strSQL & " WHERE    Process_Id = '" & Replace(Fillter, "'", "''") & "'"
            End If
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable

        Catch ex As Exception
            Throw (New Exception(ex.ToString))
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row built from all eight properties, passing the values as parameters rather than
    ''' in the SQL text.
    ''' </summary>
    Public Sub Insert()
        Dim strSQL As String = " "

        Try

            strSQL = " INSERT INTO config_CustomSearch(Branch_Id,Process_Id,Table_Name,Field_Name,Seq,Description_th,Description_en,Remark)       VALUES(@Branch_Id,@Process_Id,@Table_Name,@Field_Name,@Seq,@Description_th,@Description_en,@Remark)"

            With SQLServerCommand.Parameters
                ' Clearing first drops parameters left on the shared SQLServerCommand by an
                ' earlier write on this object.
                .Clear()
                .Add("@Branch_Id", SqlDbType.Int, 10).Value = _Branch_Id
                .Add("@Process_Id", SqlDbType.Int, 10).Value = _Process_Id
                ' For NVarChar parameters the size caps what is sent, so a Table_Name longer than
                ' 100 characters is cut to 100; the size given for the Int parameters has no
                ' effect.
                .Add("@Table_Name", SqlDbType.NVarChar, 100).Value = _Table_Name
                .Add("@Field_Name", SqlDbType.NVarChar, 100).Value = _Field_Name
                .Add("@Seq", SqlDbType.Int, 10).Value = _Seq
                .Add("@Description_th", SqlDbType.NVarChar, 255).Value = _Description_th
                .Add("@Description_en", SqlDbType.NVarChar, 255).Value = _Description_en
                .Add("@Remark", SqlDbType.NVarChar, 500).Value = _Remark
            End With

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw (New Exception(ex.ToString))
        Finally
            ' DataTable is reset even when the insert succeeds, so an earlier Get result is not
            ' kept.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' The four columns in the WHERE clause identify the row and are also written back with their
    ''' own values. In effect only Seq, Description_th, Description_en and Remark change, and a row
    ''' whose key differs from the properties is not touched.
    ''' </summary>
    Public Sub Update()

        Dim strSQL As String = " "

        Try

            strSQL = " UPDATE config_CustomSearch SET Branch_Id=@Branch_Id" & _
                ",     Process_Id=@Process_Id" & _
                ",     Table_Name=@Table_Name" & _
                ",     Field_Name=@Field_Name" & _
                ",     Seq=@Seq" & _
                ",     Description_th=@Description_th" & _
                ",     Description_en=@Description_en" & _
                ",     Remark=@Remark " & _
                       "           WHERE          Branch_Id = @Branch_Id AND Process_Id = @Process_Id AND Table_Name = @Table_Name AND Field_Name = @Field_Name "


            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Branch_Id", SqlDbType.Int, 10).Value = _Branch_Id
                .Add("@Process_Id", SqlDbType.Int, 10).Value = _Process_Id
                .Add("@Table_Name", SqlDbType.NVarChar, 100).Value = _Table_Name
                .Add("@Field_Name", SqlDbType.NVarChar, 100).Value = _Field_Name
                .Add("@Seq", SqlDbType.Int, 10).Value = _Seq
                .Add("@Description_th", SqlDbType.NVarChar, 255).Value = _Description_th
                .Add("@Description_en", SqlDbType.NVarChar, 255).Value = _Description_en
                .Add("@Remark", SqlDbType.NVarChar, 500).Value = _Remark
            End With

            SetSQLString = strSQL
            SetCommandType = DBType_SQLServer.enuCommandType.Text
            SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            connectDB()

            EXEC_Command()

        Catch ex As Exception
            Throw (New Exception(ex.ToString))
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try

    End Sub

    Public Sub Delete()

    End Sub

End Class
