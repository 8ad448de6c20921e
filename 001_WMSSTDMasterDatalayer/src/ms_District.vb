' Holds one district master record and reads and writes it in the ms_District table through the
' inherited SQL Server helper. Each database method follows the same sequence on the shared
' command. It clears and adds parameters, sets the SQL text (plus command and execution type for
' non-queries), connects, executes, and then reads GetDataTable or GetScalarOutput. Disconnection
' happens in Finally. The mode passed to the constructor decides whether SaveData inserts or
' updates. Deletion is soft, setting status_id to -1, and every query here except SearchDistrict
' skips those rows. Results stay in _dataTable and _scalarOutput for callers to read through the
' read-only properties.
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Imports System.Data.SqlClient

Public Class ms_District
    Inherits WMS_STD_Formula.DBType_SQLServer

    '#** Property இனது பெறுமானம் காவுவதற்கு
    Dim _dataTable As New DataTable
    ''' <summary>
    ''' Text form of the last count returned by isChckID or isExistID.
    ''' </summary>
    Dim _scalarOutput As String
    Private _district_Index As String
    Private _district_Id As String
    Private _province_Index As String
    Private _district As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Set only by the constructor. SaveData branches on it: with any mode other than ADDNEW or
    ''' UPDATE, SaveData copies its arguments into the fields and returns False without touching the
    ''' database.
    ''' </summary>
    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Defaults to False and is sent as a bit parameter on both insert and update.
    ''' </summary>
    Private _IsCapitalDistrict As Boolean = False

    '#*** Property registers 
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
    ''' district உடைய ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property District_Index() As String
        Get
            Return _district_Index
        End Get
        Set(ByVal Value As String)
            _district_Index = Value
        End Set
    End Property


    ''' <summary>
    ''' district உடைய ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property District_Id() As String
        Get
            Return _district_Id
        End Get
        Set(ByVal Value As String)
            _district_Id = Value
        End Set
    End Property

    ''' <summary>
    ''' province உடைய ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Province_Index() As String
        Get
            Return _province_Index
        End Get
        Set(ByVal Value As String)
            _province_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' district actual name எடுக்கவும் கொடுக்கவும்
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property District() As String

        Get
            Return _district
        End Get
        Set(ByVal Value As String)
            _district = Value
        End Set

    End Property

#Region "Auditing"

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
    Public Property IsCapitalDistrict() As Boolean
        Get
            Return _IsCapitalDistrict
        End Get
        Set(ByVal value As Boolean)
            _IsCapitalDistrict = value
        End Set
    End Property

    ''' <summary>
    ''' The first five members take 0 to 4, then numbering jumps to 100. Within this class only
    ''' ADDNEW and UPDATE change behaviour.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Adm_User_by_Click = 100
        DropDownList = 101
        Read = 102
        SearchData_Click = 103
        SearchWithCondition = 104
        SelectAll = 105
        Show_Form = 106
        UseForWCF = 107
    End Enum

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

    ''' <summary>
    '''  search data
    ''' </summary>
    ''' <param name="ColumnName"></param>
    ''' <param name="ProVince_Index"></param>
    ''' <remarks></remarks>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal ProVince_Index As String)
        ' Builds the province filter separately so it can be spliced in between the WHERE clause
        ' and the ORDER BY.
        Dim StrSQL As String = ""
        Dim strHaving As String = ""
        Try
            ' Joins to ms_Province so each row carries the province name beside the district
            ' columns.
            StrSQL = "  SELECT      ms_Province.Province_index,ms_Province.Province AS Province, ms_District.District_Id AS District_Id, ms_District.District_Index AS District_Index, ms_District.District AS District, ms_District.status_id " & _
                     " FROM ms_District INNER JOIN ms_Province ON ms_District.Province_Index = ms_Province.Province_Index  "

            StrSQL = StrSQL & " WHERE       ms_District.status_id != -1 "
            ' The command object is shared by every method, so its parameters are cleared first to
            ' send only this query's values.
            Me.SQLServerCommand.Parameters.Clear()
            ' An empty province index adds no filter. For example, "" returns every active
            ' district sorted by name, while a province index returns only that province's active
            ' districts.
            If Not ProVince_Index = "" Then
                strHaving = " AND  ms_Province.Province_index = @Province_Index "
                Me.SQLServerCommand.Parameters.Add("@Province_Index", SqlDbType.VarChar, 15).Value = ProVince_Index
            End If

            Me.SetSQLString = StrSQL & strHaving & " ORDER BY ms_District.District ASC"
            Me.connectDB()
            Me.EXEC_DataAdapter()
            ' Replaces any earlier result held in _dataTable.
            _dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs after success or failure, so the connection is closed even when the query
            ' throws.
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Looks a record up by its District_Id code, not by District_Index, and returns all columns of
    ''' matching active rows.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try

            Dim StrSQL As String = " SELECT     *    FROM       ms_District "
            Dim strWhere As String = ""
            strWhere = strWhere & " WHERE  ms_District.district_Id = @District_Id and status_id != -1"
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@District_Id", SqlDbType.VarChar, 15).Value = pFilterValue
            Me.SetSQLString = StrSQL & strWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Counts active rows carrying the given District_Id. This is the same test as isExistID,
    ''' except the parameter is declared with length 15 instead of 20.
    ''' </summary>
    Public Function isChckID(ByVal _District_Id As String) As Boolean
        Try
            Dim StrSQL As String
            StrSQL = " select count(*) from ms_District where District_Id = @District_Id and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@District_Id", SqlDbType.VarChar, 15).Value = _District_Id

            SetSQLString = StrSQL
            SetCommandType = enuCommandType.SQL_Query
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()

            _scalarOutput = GetScalarOutput()
            ' A count of "0" or a blank result gives False, and any other count gives True. For
            ' example, "2" returns True.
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
    ''' district attribute
    ''' </summary>
    ''' <param name="ColumnName"></param>
    ''' <param name="pFilterValue"></param>
    ''' <param name="District_Index"></param>
    ''' <remarks></remarks>
    Public Sub SearchDistrict(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal District_Index As String)
        Dim StrSQL As String = ""
        Dim strHaving As String = ""
        Try
            If ColumnName = "" Then
                StrSQL = "SELECT     dbo.ms_Province.Province AS Province, dbo.ms_District.* " & _
                    "FROM dbo.ms_District INNER JOIN " & _
                    "dbo.ms_Province ON " & _
                    "dbo.ms_District.Province_Index = dbo.ms_Province.Province_Index where District_Index = @District_Index"
                Me.SQLServerCommand.Parameters.Clear()
                Me.SQLServerCommand.Parameters.Add("@District_Index", SqlDbType.VarChar, 13).Value = District_Index

                ' pFilterValue is appended to the SQL text as it stands, directly after the index
                ' condition. It must therefore be empty or a valid continuation such as an extra
                ' AND clause.
                strHaving = pFilterValue
            Else

            End If


            Me.SetSQLString = StrSQL & strHaving
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable()
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Inserts the current field values as a new row. It returns True when the command completes,
    ''' and any database error is rethrown instead of producing False.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim strSQL As String

        Try
            ' A blank code is replaced here by a generated one from getSys_ID. SaveData has
            ' already run its duplicate check with the blank code, so the generated code is not
            ' checked.
            If Trim(_district_Id) = "" Then
                Dim objSysAutoNumber As New Sy_AutoNumber()
                _district_Id = objSysAutoNumber.getSys_ID("district_Id")
                Me._district_Id = _district_Id
                objSysAutoNumber = Nothing
            End If

            strSQL = " insert into ms_District (district_Index,District_Id,Province_Index,district,add_by,add_date,add_branch,IsCapitalDistrict) "
            ' add_date comes from the server clock through getdate(), while add_by and add_branch
            ' come from WV_UserName and WV_Branch_ID rather than from this object's audit
            ' properties.
            strSQL = strSQL & " values (@district_Index,@District_Id ,@Province_Index,@district,@add_by,getdate(),@add_branch,@IsCapitalDistrict)"

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@district_Index", SqlDbType.VarChar, 13).Value = _district_Index
                .Parameters.Add("@district_Id", SqlDbType.VarChar, 15).Value = _district_Id
                .Parameters.Add("@Province_Index", SqlDbType.VarChar, 15).Value = _province_Index
                .Parameters.Add("@district", SqlDbType.VarChar, 255).Value = _district
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@IsCapitalDistrict", SqlDbType.Bit).Value = _IsCapitalDistrict
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID

            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.SQL_Query
            Me.SetEXEC_TYPE = EXEC.Command
            Me.connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Rewrites the row matched by district_Index with the current code, name, province and capital
    ''' flag. It also stamps the update audit columns from WV_UserName, WV_Branch_ID and the server
    ''' clock. The add_* columns are left unchanged, and no duplicate-code check runs on this path.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strSQL As String

        Try
            strSQL = "update ms_District set district_Id=@district_Id " & _
                    ",district=@district"

            strSQL = strSQL & ",province_Index = @province_Index"
            strSQL = strSQL & ",Update_by = @Update_by"
            strSQL = strSQL & ",update_date=getdate() "
            strSQL = strSQL & ",update_branch= @update_branch "
            strSQL = strSQL & ",IsCapitalDistrict= @IsCapitalDistrict "
            strSQL = strSQL & " WHERE district_Index=@district_Index "
            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@district_Id", SqlDbType.VarChar, 15).Value = _district_Id
                .Parameters.Add("@district", SqlDbType.VarChar, 255).Value = _district
                .Parameters.Add("@province_Index", SqlDbType.VarChar, 15).Value = _province_Index
                .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Parameters.Add("@IsCapitalDistrict", SqlDbType.Bit, 1).Value = _IsCapitalDistrict
                .Parameters.Add("@district_Index", SqlDbType.VarChar, 13).Value = _district_Index
            End With


            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.SQL_Query
            Me.SetEXEC_TYPE = EXEC.Command
            connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            strSQL = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Soft delete: the row stays in the table with status_id -1, which the other queries filter
    ''' out. The index is also stored in _district_Index. The method returns True when the command
    ''' completes and rethrows on error.
    ''' </summary>
    Public Function Delete_Master(ByVal district_Index As String) As Boolean
        _district_Index = district_Index
        Dim strSQL As String

        Try

            strSQL = "update ms_District set status_id = -1"

            strSQL = strSQL & ",Update_by = @Update_by"
            strSQL = strSQL & ",update_date=getdate() "
            strSQL = strSQL & ",update_branch= @update_branch "

            ' Matches on the internal index, so exactly the row chosen by the caller is marked,
            ' whatever its code.
            strSQL = strSQL & " WHERE district_Index=@district_Index "
            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Parameters.Add("@district_Index", SqlDbType.VarChar, 13).Value = _district_Index
            End With
            Me.SetSQLString = strSQL
            Me.SetCommandType = enuCommandType.SQL_Query
            Me.SetEXEC_TYPE = EXEC.Command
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
    ''' Counts active rows with the given code. SaveData calls it before inserting so that an active
    ''' code is not reused.
    ''' </summary>
    Public Function isExistID(ByVal _district_Id As String) As Boolean
        Try
            Dim StrSQL As String
            StrSQL = " select count(*) from ms_District where district_Id = @district_Id  and status_id <> -1"
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@district_Id", SqlDbType.VarChar, 20).Value = _district_Id

            SetSQLString = StrSQL
            SetCommandType = enuCommandType.SQL_Query
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()

            _scalarOutput = GetScalarOutput()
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
    ''' The parameter names shadow the fields, so Me. is needed to assign the fields. Code, province
    ''' and name are copied first for both modes.
    ''' </summary>
    Public Function SaveData(ByVal _district_Index As String, ByVal _district_Id As String, ByVal province_Index As String, ByVal _district As String) As Boolean

        Me._district_Id = _district_Id
        Me._province_Index = province_Index
        Me._district = _district

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                ' A new record ignores the passed _district_Index and takes a fresh index from
                ' getSys_Value.
                Dim objSysAutoNumber As New Sy_AutoNumber()
                Me._district_Index = objSysAutoNumber.getSys_Value("district_Index")
                objSysAutoNumber = Nothing

            Case enuOperation_Type.UPDATE
                ' An update keeps the caller's index, which Update_Master then uses as its WHERE
                ' key.
                Me._district_Index = _district_Index
        End Select


        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' Rejects the insert when an active row already has this code. For example,
                    ' ADDNEW with code "D01" while an active "D01" exists returns False and writes
                    ' nothing.
                    Dim _BlnOut As Boolean = isExistID(_district_Id)
                    If _BlnOut = True Then
                        Return False
                    Else
                        _BlnOut = Insert_Master()
                        If _BlnOut = True Then
                            Return True
                        Else
                            Return False
                        End If
                    End If

                Case enuOperation_Type.UPDATE
                    ' The update path has no existence check, so a code already used by another
                    ' active row is written anyway.
                    Dim _BlnOut As Boolean = Update_Master()
                    If _BlnOut = True Then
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
