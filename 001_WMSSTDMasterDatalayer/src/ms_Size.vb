''' <summary>
''' Reads and writes rows of the ms_Size table through the SQL Server helpers inherited from the
''' base class. The constructor fixes an operation type, and that type decides whether SaveData
''' generates a new Size_Index and inserts, or updates by the supplied index. Search methods load
''' their rows into DataTable, and the duplicate checks leave the count text in ScalarOutput.
''' Deletion is soft: status_id is set to -1, and most reads and both duplicate checks skip those
''' rows. Every database method puts its SQL into the shared base command, opens the connection,
''' executes it and closes it in Finally, so calls on one instance must not overlap.
''' </summary>
Public Class ms_Size
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Fields . . ."

    '- ตัวแปรที่ใช้เก็บ DataTable หลัก
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Holds the rows from the most recent search. Each search replaces the whole table rather than
    ''' adding to it.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    '- ตัวแปรที่รับ ScalarOutput 
    Private _scalarOutput As String
    ''' <summary>
    ''' Count text from the last isChckID or isExistID call, as returned by the base scalar
    ''' execution.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    'Keep value ก่อน save ข้อมูล 
    Private _size_Index As String
    ''' <summary>
    ''' Row key used by the WHERE clauses of update and delete. SaveData sets it, drawing a new
    ''' value from the auto-number service when adding.
    ''' </summary>
    Public Property Size_Index() As String
        Get
            Return _size_Index
        End Get
        Set(ByVal value As String)
            _size_Index = value
        End Set
    End Property


    Private _size_Id As String
    Public Property Size_Id() As String
        Get
            Return _size_Id
        End Get
        Set(ByVal value As String)
            _size_Id = value
        End Set
    End Property


    Private _description As String
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property

    Private _add_by As String
    Public Property Add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property
    Private _add_date As Date
    Public Property Add_date() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property
    Private _add_branch As Integer
    Public Property Add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Private _update_by As String
    Public Property Update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property
    Private _update_date As Date
    Public Property Update_date() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property
    Private _update_branch As Integer
    Public Property Update_branch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

    'Keep ค่าสถานะของปุ่ม
    Private objStatus As enuOperation_Type

#End Region

    '-> OppType ========================================
    Enum enuOperation_Type
        ''' <summary>
        ''' ADDNEW is 0, so UPDATE, DELETE, SEARCH and NULL follow as 1 to 4.
        ''' </summary>
        ADDNEW = 0
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum
    '<- OppType ========================================

    '-> New ========================================
    Public Sub New( _
                    ByVal Operation_Type As enuOperation_Type _
                  )

        ' The stored mode is read only by SaveData. With DELETE, SEARCH or NULL, SaveData runs no
        ' SQL.
        objStatus = Operation_Type

    End Sub
    '<- New ========================================

#Region "Search Data . . ."
    ''' <summary>
    ''' Builds a query only when ColumnName is empty. That query returns every row whose status_id
    ''' is not -1.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim tstrSelectFrom As String = ""
        Dim tstrWhere As String = ""

        Try

            If ColumnName = "" Then
                tstrSelectFrom = " SELECT     *    FROM       ms_Size where status_id != -1"
                tstrWhere = ""
            Else

            End If

            SetSQLString = tstrSelectFrom & tstrWhere
            connectDB()
            EXEC_DataAdapter()
            ' Copies the adapter's filled table into the field that the DataTable property
            ' exposes.
            _dataTable = GetDataTable

        Catch ex As Exception
            ' The exception is rethrown to the caller, and the Finally block still closes the
            ' connection.
            Throw ex
        Finally
            disconnectDB()
        End Try


    End Sub
#End Region
#Region "Search Data for Edit. . ."
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)

        Try
            Dim tstrSelectFrom As String = " SELECT     *    FROM       ms_Size "
            Dim tstrWhere As String = ""
            ' Single quotes are doubled so the value stays one string literal. For example, A'1
            ' becomes 'A''1'. Soft-deleted rows are excluded.
            tstrWhere &= " WHERE  ms_Size.Size_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"
            SetSQLString = tstrSelectFrom & tstrWhere
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
#End Region

#Region "Search Size_Index. . ."
    ''' <summary>
    ''' Loads a row by Size_Index with no status_id filter, so soft-deleted rows are returned too.
    ''' pFilterValue is appended directly after the WHERE clause, so it must be empty or begin with
    ''' a connector such as " and ".
    ''' </summary>
    Public Sub SearchSize_Index(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Size_Index As String)

        Dim tstrSelectFrom As String = ""
        Dim tstrWhere As String = ""

        Try

            If ColumnName = "" Then
                tstrSelectFrom = "SELECT     *    FROM       ms_Size where Size_Index ='" & Replace(Size_Index, "'", "''") & "'"
                tstrWhere = pFilterValue
            Else

            End If

            SetSQLString = tstrSelectFrom & tstrWhere
            connectDB()
            EXEC_DataAdapter()

            _dataTable = GetDataTable


        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Counts rows with this Size_Id whose status_id is not -1, using a 50-character VarChar
    ''' parameter. Any nonzero count means the id is already in use.
    ''' </summary>
    Public Function isChckID(ByVal _Size_Id As String) As Boolean
        Try
            Dim tstrSQL As String
            tstrSQL = " select count(*) from ms_size where Size_Id = @Size_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Size_Id", SqlDbType.VarChar, 50).Value = _Size_Id
            SetSQLString = tstrSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' A result of "2" returns True. A result of "0", or an empty result, returns False.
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


#Region "InsertSize_Master. . ."
    ''' <summary>
    ''' Runs only through SaveData in ADDNEW mode, after Size_Index has been generated. add_date
    ''' comes from the server's getdate(). The user and branch come from the W_Module globals, not
    ''' from this class's Add_ properties.
    ''' </summary>
    Private Function InsertSize_Master() As Boolean

        Dim lstrSQL As String

        Try

            If Trim(_size_Id) = "" Then
                Dim lAuto As New WMS_STD_Formula.Sy_AutoNumber
                ' Example: a Size_Id of "  " trims to "", so a new id is drawn under the key
                ' "size_Id" before the insert.
                _size_Id = lAuto.getSys_ID("size_Id")
                lAuto = Nothing
            End If

            lstrSQL = " insert into ms_Size (Size_Index,Size_Id,Description,add_by,add_date,add_branch) "
            lstrSQL &= " values (@Size_Index,@size_Id ,@description,@add_by,getdate(),@add_branch)"

            With SQLServerCommand

                .Parameters.Clear()
                .Parameters.Add("@Size_Index", SqlDbType.VarChar, 13).Value = _size_Index
                .Parameters.Add("@size_Id", SqlDbType.VarChar, 50).Value = _size_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID

            End With

            SetSQLString = lstrSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            ' True means no exception was raised. A failed insert surfaces as an exception, not as
            ' False.
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            lstrSQL = Nothing

        End Try

    End Function
#End Region

#Region "UpdateSize_Master. . ."
    ''' <summary>
    ''' Updates the row matching _size_Index, changing its Size_Id, description and audit columns.
    ''' The branch id is concatenated into the SQL as a number rather than passed as a parameter.
    ''' </summary>
    Private Function UpdateSize_Master() As Boolean

        Dim lstrSQL As String

        Try

            lstrSQL = "update ms_Size set Size_Id=@size_Id ,Description=@description"
            lstrSQL &= ",Update_by = @update_by"
            lstrSQL &= ",update_date=getdate() "
            lstrSQL &= ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            lstrSQL &= " WHERE Size_Index=@Size_Index "

            With SQLServerCommand

                .Parameters.Clear()
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                ' If(CObj(x), DBNull.Value) sends DBNull when the field is Nothing, because
                ' ADO.NET will not bind a Nothing value.
                .Parameters.Add("@size_Id", SqlDbType.VarChar).Value = If(CObj(_size_Id), DBNull.Value)
                .Parameters.Add("@update_by", SqlDbType.VarChar).Value = If(CObj(WMS_STD_Formula.W_Module.WV_UserName), DBNull.Value)
                .Parameters.Add("@Size_Index", SqlDbType.VarChar).Value = If(CObj(_size_Index), DBNull.Value)

            End With

            SetSQLString = lstrSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            lstrSQL = Nothing

        End Try

    End Function
#End Region

#Region "DeleteSize_Master. . ."
    ''' <summary>
    ''' Soft delete that keeps the row and sets status_id to -1 along with the update audit columns.
    ''' It can be called directly whatever mode the constructor set. It also stores the index in
    ''' _size_Index.
    ''' </summary>
    Public Function DeleteSize_Master(ByVal Size_Index As String) As Boolean

        _size_Index = Size_Index
        Dim lstrSQL As String

        Try
            lstrSQL = "update ms_size set status_id = -1"
            lstrSQL &= ",Update_by = @update_by"
            lstrSQL &= ",update_date=getdate() "
            lstrSQL &= ",update_branch= " & WMS_STD_Formula.W_Module.WV_Branch_ID & " "
            lstrSQL &= " WHERE Size_Index=@Size_Index "

            With SQLServerCommand

                .Parameters.Clear()
                .Parameters.Add("@update_by", SqlDbType.VarChar).Value = If(CObj(WMS_STD_Formula.W_Module.WV_UserName), DBNull.Value)
                .Parameters.Add("@Size_Index", SqlDbType.VarChar).Value = If(CObj(_size_Index), DBNull.Value)

            End With

            SetSQLString = lstrSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            lstrSQL = Nothing

        End Try

    End Function
#End Region

    ''' <summary>
    ''' Runs the same active-row count as isChckID. SaveData uses this one to block duplicate ids
    ''' when adding.
    ''' </summary>
    Public Function isExistID(ByVal _size_Id As String) As Boolean
        Try
            Dim tstrSQL As String
            tstrSQL = " select count(*) from ms_Size where Size_Id = @Size_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Size_Id", SqlDbType.VarChar, 50).Value = _size_Id
            SetSQLString = tstrSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar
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
    ''' Copies the arguments into the fields that the insert and update read. In ADDNEW mode the
    ''' passed index is ignored and a new one comes from the "Size_Index" auto number. In UPDATE
    ''' mode the passed index is used as the key.
    ''' </summary>
    Public Function SaveData(ByVal _size_Index As String, ByVal _size_Id As String, ByVal _description As String) As Boolean
        Me._size_Id = _size_Id
        Me._description = _description
        Dim lAuto As WMS_STD_Formula.Sy_AutoNumber

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                lAuto = New WMS_STD_Formula.Sy_AutoNumber
                Me._size_Index = lAuto.getSys_Value("Size_Index")
                lAuto = Nothing
            Case enuOperation_Type.UPDATE
                Me._size_Index = _size_Index
        End Select

        Try

            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' A Size_Id already held by an active row returns False and nothing is
                    ' inserted. A blank id is checked while still blank, before the insert
                    ' replaces it.
                    If isExistID(_size_Id) = True Then
                        Return False
                    End If
                    If InsertSize_Master() = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case enuOperation_Type.UPDATE
                    If UpdateSize_Master() = True Then
                        Return True
                    Else
                        Return False
                    End If

                ' No SQL runs here, so the function ends with the default Boolean, False. Rows are
                ' removed through DeleteSize_Master.
                Case enuOperation_Type.DELETE

            End Select

        Catch ex As Exception
            Throw ex
        End Try

    End Function

End Class
