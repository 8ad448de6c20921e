' Reads and writes production line master rows in the ms_ProductionLine table and the
' VIEW_LORDATIX_ProductionLine_Load view, using the connection and command helpers inherited from
' DBType_SQLServer. Every database method follows the same order: put parameters or SQL text on
' the shared command, set the SQL string, command type and execution kind, connect, execute, copy
' the result into _dataTable or _scalarOutput, and disconnect in Finally. The operation type given
' to the constructor decides whether SaveData inserts a new row with a generated index or updates
' an existing one. Deletion is a soft delete that sets status_id to -1, and most reads exclude
' such rows.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.DBType_SQLServer
Imports System.Data
Imports System.Data.SqlClient
Public Class ms_ProductionLine

    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Property"

    ''' <summary>
    ''' Operation types passed to the constructor; Insert and Save are aliases of ADDNEW, so all
    ''' three share the value 0, while SaveData acts only on ADDNEW and UPDATE.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Construct = 100
        Insert = ADDNEW
        Non_Query = 101
        Retrieve = 102
        Save = ADDNEW
        SELECTION = 103
        Tranction = 104
    End Enum

    ''' <summary>
    ''' Result of the latest search method; each search replaces it with the table returned by
    ''' GetDataTable rather than filling the existing one.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Text of the last count read by isChckID or isExistID, kept so callers can see the raw count
    ''' through ScalarOutput.
    ''' </summary>
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    Private _ProductionLine_Index As String
    Private _ProductionLine_Id As String
    Private _description As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _status_id As Integer
    Private _Plant_Index As String
    Private _Location_Index As String
    ''' <summary>
    ''' Starts as an empty string, unlike the other text fields, which stay Nothing until set.
    ''' </summary>
    Private _Department_Name As String = ""
    ''' <summary>
    ''' Operation chosen at construction; SaveData branches on it, so an instance built for UPDATE
    ''' cannot insert.
    ''' </summary>
    Private objStatus As enuOperation_Type

    Public Property Location_Index() As String
        Get
            Return _Location_Index
        End Get
        Set(ByVal Value As String)
            _Location_Index = Value
        End Set
    End Property

    Public Property Department_Name() As String
        Get
            Return _Department_Name
        End Get
        Set(ByVal Value As String)
            _Department_Name = Value
        End Set
    End Property

    Public Property ProductionLine_Index() As String
        Get
            Return _ProductionLine_Index
        End Get
        Set(ByVal Value As String)
            _ProductionLine_Index = Value
        End Set
    End Property
    Public Property ProductionLine_Id() As String
        Get
            Return _ProductionLine_Id
        End Get
        Set(ByVal Value As String)
            _ProductionLine_Id = Value
        End Set
    End Property
    Public Property Plant_Index() As String
        Get
            Return _Plant_Index
        End Get
        Set(ByVal Value As String)
            _Plant_Index = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal Value As String)
            _description = Value
        End Set
    End Property
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal Value As Date)
            _add_date = Value
        End Set
    End Property
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal Value As Date)
            _update_date = Value
        End Set
    End Property
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal Value As Integer)
            _update_branch = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Only stores the operation type; no database work happens until a method is called.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)

        objStatus = Operation_Type

    End Sub

    ''' <summary>
    ''' Counts rows with the given Id whose status_id is not -1 and returns True when that count is
    ''' neither 0 nor blank, e.g. one live row gives "1" and True. The parameter is declared 15
    ''' characters long here and 20 in isExistID.
    ''' </summary>
    Public Function isChckID(ByVal _ProductionLine_Id As String) As Boolean

        Try
            Dim strSQL As String = " select count(*) " & _
                                           "from ms_ProductionLine " & _
                                           "where ProductionLine_Id = @ProductionLine_Id " & _
                                           "And status_id  <> -1 "

            ' The command object belongs to the instance and is reused by every method, so
            ' parameters left from an earlier call are cleared before this one is added.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ProductionLine_Id", SqlDbType.VarChar, 15).Value = _ProductionLine_Id

            SetSQLString = strSQL
            SetCommandType = enuCommandType.clsText
            SetEXEC_TYPE = EXEC.clsScalar


            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' A count of 0 or an empty result means no live row uses the Id; any other count means
            ' it is taken.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on error, so the connection opened by connectDB is closed even
            ' when the query throws.
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' When ColumnName is empty, loads the view row for one index and appends pFilterValue
    ''' unchanged right after the closing quote, so a filter must start with a space and a
    ''' connector, such as " and status_id &lt;&gt; -1".
    ''' </summary>
    Public Sub Searchms_ProductionLine(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal ProductionLine_Index As String)
        Dim strSQL As String = ""
        Dim WhereString As String = ""

        Try
            If ColumnName = "" Then

                ' Doubling each single quote keeps the value inside the quoted literal: an index
                ' A'B is sent as 'A''B'.
                strSQL = "SELECT     *    " & _
                         "FROM       VIEW_LORDATIX_ProductionLine_Load where ProductionLine_Index ='" & Replace(ProductionLine_Index, "'", "''") & "'"
                WhereString = pFilterValue

            Else
            End If

            SetSQLString = strSQL & WhereString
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
    ''' Loads every production line of one plant whose status_id is not -1, straight from the base
    ''' table; WhereString is always empty here, so nothing extra is appended.
    ''' </summary>
    Public Sub SearchData_Click(ByVal Plant_Index As String)
        Dim strSQL As String = ""
        Dim WhereString As String = ""
        Try
            strSQL = " SELECT     *    " & _
                    "FROM       ms_ProductionLine where status_id != -1 and Plant_Index ='" & Replace(Plant_Index, "'", "''") & "'"


            WhereString = ""

            SetSQLString = strSQL & WhereString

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
    ''' Loads the row whose Id matches pFilterValue, skipping soft-deleted rows; an empty table
    ''' means the Id is absent or only deleted rows carry it.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim strSQL As String = " SELECT     *    " & _
                                   "FROM       ms_ProductionLine "
            Dim WhereString As String = ""

            WhereString = WhereString & " WHERE  ms_ProductionLine.ProductionLine_Id = '" & Replace(pFilterValue, "'", "''") & "'" & _
                                        " and status_id != -1"


            SetSQLString = strSQL & WhereString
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
    ''' Returns all rows whose status_id is not -1, plus whatever condition the caller appends;
    ''' WhereString is joined directly after that condition, so pass an empty string for all rows or
    ''' text like " and Plant_Index = 'X'".
    ''' </summary>
    Public Sub getAllProductionLine(ByVal WhereString As String)
        Dim strSQL As String = ""
        Dim WhereString1 As String = ""

        Try
            strSQL = " select  * from ms_ProductionLine "
            strSQL = strSQL & " where status_id  <> -1"

            SetSQLString = strSQL & WhereString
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
    ''' Same contract as getAllProductionLine, but reads from the view and also leaves out the row
    ''' whose index is the literal '-1'.
    ''' </summary>
    Public Sub getProductionLine(ByVal WhereString As String)
        Dim strSQL As String = ""
        Dim WhereString1 As String = ""

        Try
            strSQL = " select  * from VIEW_LORDATIX_ProductionLine_Load  "
            strSQL = strSQL & " where ProductionLine_Index not in ('-1') and status_id  <> -1"

            SetSQLString = strSQL & WhereString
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
    ''' Inserts the current field values as a new row, generating an Id first when none was given.
    ''' add_date comes from the server clock through getdate(), and add_by and add_branch come from
    ''' WV_UserName and WV_Branch_ID in W_Module rather than from this object's properties.
    ''' </summary>
    Private Function InsertProductionLine_Master() As Boolean
        Dim strSQL As String
        Try
            'ตรวจสอบ
            If Trim(_ProductionLine_Id) = "" Then
                'gen รหัส

                Dim Sy_AutoNumber As New Sy_AutoNumber
                ' A blank or whitespace Id is replaced with a value from Sy_AutoNumber, so the
                ' field already holds that value when the insert parameters are read below.
                _ProductionLine_Id = Sy_AutoNumber.getSys_ID("ProductionLine_Id")
                Sy_AutoNumber = Nothing
            End If

            strSQL = " insert into ms_ProductionLine(ProductionLine_Index,ProductionLine_Id,Description,add_by,add_date,add_branch,Plant_Index,Location_Index,Department_Name) "

            strSQL = strSQL & " values (@ProductionLine_Index,@ProductionLine_Id ,@description,@add_by,getdate(),@add_branch,@Plant_Index,@Location_Index,@Department_Name)"
            strSQL = strSQL

            With SQLServerCommand
                .Parameters.Clear()
                ' Index, Id, Plant and Location parameters are declared 13 characters long;
                ' description and department are declared 100.
                .Parameters.Add("@ProductionLine_Index", SqlDbType.VarChar, 13).Value = _ProductionLine_Index
                .Parameters.Add("@ProductionLine_Id", SqlDbType.VarChar, 13).Value = _ProductionLine_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@Plant_Index", SqlDbType.VarChar, 13).Value = _Plant_Index
                .Parameters.Add("@Location_Index", SqlDbType.VarChar, 13).Value = _Location_Index
                .Parameters.Add("@Department_Name", SqlDbType.VarChar, 100).Value = _Department_Name
            End With


            SetSQLString = strSQL
            SetCommandType = enuCommandType.clsText
            SetEXEC_TYPE = EXEC.clsNonQuery
            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rewrites Id, description, location and department of the row matched by
    ''' ProductionLine_Index, and stamps update_by, update_date and update_branch. Plant_Index is
    ''' not part of the update, so a line keeps its plant. The affected row count is not examined,
    ''' so True comes back whenever the command runs without an exception.
    ''' </summary>
    Private Function UpdateProductionLine_Master() As Boolean
        Dim strSQL As String

        Try
            'ข้อความ SQL

            strSQL = "update ms_ProductionLine set ProductionLine_Id='" & Replace(_ProductionLine_Id, "'", "''") & "' " & _
                                          ",Description='" & Replace(_description, "'", "''") & "' " & _
                                          ",Location_Index='" & Replace(_Location_Index, "'", "''") & "' " & _
                                          ",Department_Name='" & Replace(_Department_Name, "'", "''") & "'"
            strSQL = strSQL & ",Update_by = '" & Replace(WMS_STD_Formula.W_Module.WV_UserName, "'", "''") & "'"
            strSQL = strSQL & ",update_date=getdate() "
            ' The branch ID is an Integer and is concatenated without quotes, e.g. branch 3 gives
            ' update_branch= 3.
            strSQL = strSQL & ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            strSQL = strSQL & " WHERE ProductionLine_Index='" & Replace(_ProductionLine_Index, "'", "''") & "' "


            SetSQLString = strSQL
            SetCommandType = enuCommandType.clsText
            SetEXEC_TYPE = EXEC.clsNonQuery
            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
            strSQL = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Soft delete: marks the row with status_id -1 and records who changed it and when, leaving
    ''' the row in the table, so the queries that filter on status_id stop returning it. It also
    ''' copies the index into the instance field before building the SQL.
    ''' </summary>
    Public Function DeleteProductionLine_Master(ByVal ProductionLine_Index As String) As Boolean
        _ProductionLine_Index = ProductionLine_Index
        Dim strSQL As String
        Try
            strSQL = "update ms_ProductionLine set status_id = -1"
            strSQL = strSQL & ",Update_by = '" & Replace(WMS_STD_Formula.W_Module.WV_UserName, "'", "''") & "'"
            strSQL = strSQL & ",update_date=getdate() "
            strSQL = strSQL & ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            strSQL = strSQL & " WHERE ProductionLine_Index='" & Replace(_ProductionLine_Index, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.clsText
            SetEXEC_TYPE = EXEC.clsNonQuery
            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex

        Finally
            disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same count check as isChckID with a 20-character parameter; SaveData calls this one before
    ''' inserting, to refuse an Id already used by a live row.
    ''' </summary>
    Public Function isExistID(ByVal _ProductionLine_Id As String) As Boolean

        Try
            Dim strSQL As String = " select count(*) " & _
                                           "from ms_ProductionLine " & _
                                           "where ProductionLine_Id = @ProductionLine_Id " & _
                                           "And status_id  <> -1  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ProductionLine_Id", SqlDbType.VarChar, 20).Value = _ProductionLine_Id

            SetSQLString = strSQL
            SetCommandType = enuCommandType.clsText
            SetEXEC_TYPE = EXEC.clsScalar

            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Copies the arguments into the fields, chooses the row index by operation type, then inserts
    ''' or updates. For ADDNEW the ProductionLine_Index argument is ignored and a new index is taken
    ''' from Sy_AutoNumber; for UPDATE the argument names the row to change.
    ''' </summary>
    Public Function SaveData(ByVal _ProductionLine_Index As String, ByVal _ProductionLine_Id As String, ByVal _description As String, ByVal _Plant_Index As String, ByVal _Location_Index As String, ByVal _Department_Name As String) As Boolean
        ' Parameters share the fields' names, so Me. is needed to reach the fields; the Plant and
        ' Location values go through their properties instead.
        Me._ProductionLine_Id = _ProductionLine_Id
        Me._description = _description

        Plant_Index = _Plant_Index
        Location_Index = _Location_Index
        Me._Department_Name = _Department_Name

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim Sy_AutoNumber As New Sy_AutoNumber
                Me._ProductionLine_Index = Sy_AutoNumber.getSys_Value("ProductionLine_Index")
                Sy_AutoNumber = Nothing
            Case enuOperation_Type.UPDATE
                Me._ProductionLine_Index = _ProductionLine_Index
        End Select

        Try
            Dim chcID As Boolean
            ' Any operation type other than ADDNEW or UPDATE, such as DELETE or SEARCH, reaches no
            ' Return, so the function yields the Boolean default False without touching the
            ' database.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW

                    ' Checked against the argument before any Id is generated, so a blank Id is
                    ' tested as blank and only gets its generated value inside
                    ' InsertProductionLine_Master. Example: an Id "PL01" held by a live row makes
                    ' this True, and SaveData returns False with no insert.
                    chcID = isExistID(_ProductionLine_Id)
                    If chcID Then
                        Return False
                    End If

                    Dim blnRecord As Boolean
                    blnRecord = InsertProductionLine_Master()
                    If blnRecord Then
                        Return True
                    Else
                        Return False
                    End If

                Case enuOperation_Type.UPDATE
                    Dim blnRecord As Boolean
                    blnRecord = UpdateProductionLine_Master()
                    If blnRecord Then
                        Return True
                    Else
                        Return False
                    End If

            End Select

        Catch ex As Exception
            Throw ex

        End Try

    End Function
End Class
