' Reads, checks, adds, edits and soft-deletes rows of the ms_CustomerType table through the SQL
' Server helper it inherits. Every method follows the same order on the shared base command: it
' clears and adds parameters, sets the SQL text, command type and execution kind, connects,
' executes, and then disconnects in Finally whether or not the call failed. Query results land in
' _dataTable and count results in _scalarOutput, and the read-only properties expose both.
' SaveData is the write entry point. The operation type given to the constructor decides whether
' it assigns a new index and inserts after a duplicate-ID check, or updates the row keyed by
' CustomerType_Index. Deletion sets status_id to -1, and the listing, edit and duplicate queries
' skip such rows.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Module
Public Class ms_CustomerType
    Inherits WMS_STD_Formula.DBType_SQLServer


#Region "Member"

    ''' <summary>
    ''' Holds the rows from the most recent query method; because it starts as an empty table,
    ''' reading DataTable before any query gives an empty table rather than Nothing.
    ''' </summary>
    Dim _dataTable As New DataTable

    ''' <summary>
    ''' Text of the last ExecuteScalar result, written by isChckID and isExistID from the row count.
    ''' </summary>
    Private _scalarOutput As String

    ''' <summary>
    ''' Row key used in the WHERE of both update and delete; in ADDNEW mode SaveData fills it from
    ''' Sy_AutoNumber.getSys_Value.
    ''' </summary>
    Dim _customerType_Index As String
    Dim _customerType_Id As String
    Dim _description As String
    Dim _add_by As String
    Dim _add_date As Date
    Dim _add_branch As Integer
    Dim _update_by As String
    Dim _update_date As Date
    Dim _update_branch As Integer

    ''' <summary>
    ''' Fixed at construction; SaveData switches on it, and nothing else in the class changes it.
    ''' </summary>
    Dim objStatus As enuOperation_Type

#End Region

#Region "Method"

    ''' <summary>
    ''' ADDNEW through NULL take the implicit values 0 to 4, and the last two members are pinned to
    ''' 100 and 101; SaveData acts only on ADDNEW and UPDATE.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Adm_User_by_Click = 100
        SearchWithCondition = 101
    End Enum

    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

#End Region

#Region "Properties"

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

    Public Property CustomerType_Index() As String
        Get
            Return _customerType_Index
        End Get
        Set(ByVal Value As String)
            _customerType_Index = Value
        End Set
    End Property

    Public Property CustomerType_Id() As String
        Get
            Return _customerType_Id
        End Get
        Set(ByVal Value As String)
            _customerType_Id = Value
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

#Region "SQL_Command"

    ''' <summary>
    ''' With an empty ColumnName, loads into _dataTable every customer type whose status_id is not
    ''' -1.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim mySQL_Select As String = ""
        Dim mySQL_Where As String = ""

        Try
            '____ Find ข้อมูลของลูกค้า ตัวที่1.   
            If ColumnName = "" Then
                mySQL_Select = " SELECT     *    " & _
                                         "FROM       ms_CustomerType where status_id != -1"
                mySQL_Where = ""
            Else

            End If

            SetSQLString = mySQL_Select & mySQL_Where

            ' Connects after SetSQLString and before EXEC_DataAdapter so the adapter runs the text
            ' just set; disconnectDB in Finally closes the connection even when the query throws.
            connectDB()
            EXEC_DataAdapter()

            ' Replaces the previous table reference rather than merging rows, so the caller sees
            ' only this query's result.
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the non-deleted rows whose CustomerType_Id equals pFilterValue into _dataTable for
    ''' an edit screen.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)

        Dim mySQL_Select As String = ""
        Dim mySQL_Where As String = ""

        Try
            '____ Find ข้อมูลของลูกค้า ตัวที่1.   
            mySQL_Select = " SELECT     *    " & _
                                     "FROM       ms_CustomerType "

            mySQL_Where = ""
            ' Doubling each apostrophe keeps the value inside the SQL string literal, e.g. A'B is
            ' sent as 'A''B'; the status_id condition hides soft-deleted rows.
            mySQL_Where &= " WHERE  ms_CustomerType.CustomerType_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            SetSQLString = mySQL_Select & mySQL_Where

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
    ''' Loads the rows whose CustomerType_Index matches, narrowed by any extra SQL the caller
    ''' passes.
    ''' </summary>
    Public Sub SearchCustomerType(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal CustomerType_Index As String)
        Dim mySQL_Select As String = ""
        Dim mySQL_Where As String = ""

        Try
            'find ข้อมูลของรายการประเภทลูกค้า
            If ColumnName = "" Then
                ' The index is quoted with its apostrophes doubled, but this query has no
                ' status_id condition, so a soft-deleted row is still returned.
                mySQL_Select = "SELECT     *    " & _
                                     "FROM       ms_CustomerType " & _
                                     "where CustomerType_Index ='" & Replace(CustomerType_Index, "'", "''") & "'"
                ' pFilterValue is appended unchanged after the index condition, so it must be
                ' empty or text that continues the WHERE clause, for example " and CustomerType_Id
                ' = 'X'".
                mySQL_Where = pFilterValue
            Else

            End If

            SetSQLString = mySQL_Select & mySQL_Where
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    'ฟังก์ชั่นนี่ใช้สำหรับเช็คประเภทของลูกค้า id ซ้ำ หรือไม่
    Public Function isChckID(ByVal _CustomerType_Id As String) As Boolean
        ' Counts non-deleted rows with the given CustomerType_Id and reports whether any exist; it
        ' matches isExistID except that the parameter is declared 15 characters instead of 20.
        Try
            Dim mySQL_Select As String = " select count(*) from ms_CustomerType " & _
                            "where CustomerType_Id = @CustomerType_Id  and status_id <> -1"

            ' SQLServerCommand is shared by every method of the object, so clearing first drops
            ' parameters left on it by an earlier call.
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@CustomerType_Id", SqlDbType.VarChar, 15).Value = _CustomerType_Id
            SetSQLString = mySQL_Select
            SetCommandType = enuCommandType.Text_
            SetEXEC_TYPE = EXEC.ExecuteScalar

            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput

            ' Example: a count of 0 gives "0" and False, and a count of 1 gives "1" and True; an
            ' empty result is also treated as no match.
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

    'ฟังก็ชั่นนี้จะทำหน้าที่บันทึกประเภทของลูกค้าลงระบบ
    Private Function InsertCustomerType_Master() As Boolean
        ' Inserts one row from the fields; SaveData calls it only after assigning the index and
        ' passing the duplicate check.
        Dim mySQL_Insert As String
        Try
            Dim aAutoNumber As Sy_AutoNumber
            ' A blank ID, including one of only spaces since it is trimmed, is replaced by one
            ' from getSys_ID; a nonblank ID is kept as given.
            If Trim(_customerType_Id) = "" Then
                aAutoNumber = New Sy_AutoNumber
                _customerType_Id = aAutoNumber.getSys_ID("CustomerType_Id")
                aAutoNumber = Nothing
            End If

            mySQL_Insert = " insert into ms_CustomerType (CustomerType_Index,CustomerType_Id,Description,add_by,add_date,add_branch) "
            ' add_date comes from the server's getdate(), and add_by and add_branch come from
            ' WV_UserName and WV_Branch_ID, not from the Add_date, Add_by and Add_branch
            ' properties.
            mySQL_Insert &= " values (@CustomerType_Index,@CustomerType_Id ,@description,@add_by,getdate(),@add_branch)"

            mySQL_Insert = mySQL_Insert

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@CustomerType_Index", SqlDbType.VarChar, 30).Value = _customerType_Index
                .Parameters.Add("@CustomerType_Id", SqlDbType.VarChar, 15).Value = _customerType_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
            End With

            SetSQLString = mySQL_Insert
            SetCommandType = enuCommandType.Text_
            SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

            ' Reaching this line means the command ran without an exception; failures are rethrown
            ' rather than turned into False.
            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            mySQL_Insert = Nothing
        End Try
    End Function

    'ฟังก์ชั่นนี่ใช้สำหรับแก้ไขประเภทของลูกค้า
    Private Function UpdateCustomerType_Master() As Boolean
        ' Rewrites CustomerType_Id and Description of the row matched by CustomerType_Index and
        ' stamps the update user, time and branch.
        Dim mySQL_Update As String

        Try
            mySQL_Update = "update ms_CustomerType" & _
                    " set CustomerType_Id=@CustomerType_Id ,Description=@description"
            mySQL_Update &= ",Update_by = @update_by"
            mySQL_Update &= ",update_date=getdate() "
            ' The branch number is concatenated into the SQL text as a literal, while the other
            ' values travel as parameters.
            mySQL_Update &= ",update_branch= " & WV_Branch_ID & " "
            mySQL_Update &= " WHERE CustomerType_Index=@CustomerType_Index "

            mySQL_Update = mySQL_Update

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                ' If(x, "") sends an empty string when the field is Nothing; an empty index then
                ' matches only rows whose CustomerType_Index is empty.
                .Parameters.Add("@CustomerType_Id", SqlDbType.VarChar).Value = If(_customerType_Id, "")
                .Parameters.Add("@update_by", SqlDbType.VarChar).Value = If(WV_UserName, "")
                .Parameters.Add("@CustomerType_Index", SqlDbType.VarChar).Value = If(_customerType_Index, "")
            End With

            SetSQLString = mySQL_Update
            SetCommandType = enuCommandType.Text_
            SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            mySQL_Update = Nothing
        End Try
    End Function

    'ฟังก์ชั่นนี่ใช้สำหรับลบประเภทของลูกค้าออกจากระบบ
    Public Function DeleteCustomerType_Master(ByVal CustomerType_Index As String) As Boolean
        ' Also stores the index in the field, so after the call CustomerType_Index reports the row
        ' just deleted.
        _customerType_Index = CustomerType_Index
        Dim mySQL_Event As String
        Try
            ' Soft delete: the row stays in the table with status_id -1 and fresh update stamps,
            ' and the listing, edit and duplicate queries skip it.
            mySQL_Event = "update ms_CustomerType" & _
                        " set status_id = -1"
            mySQL_Event &= ",Update_by = @update_by"
            mySQL_Event &= ",update_date=getdate() "
            mySQL_Event &= ",update_branch= " & WV_Branch_ID & " "
            mySQL_Event &= " WHERE CustomerType_Index=@CustomerType_Index "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@update_by", SqlDbType.VarChar).Value = If(WV_UserName, "")
                .Parameters.Add("@CustomerType_Index", SqlDbType.VarChar).Value = If(_customerType_Index, "")
            End With

            SetSQLString = mySQL_Event
            SetCommandType = enuCommandType.Text_
            SetEXEC_TYPE = EXEC.ExecuteNonQuery

            connectDB()
            EXEC_Command()

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            mySQL_Event = Nothing

        End Try
    End Function

    'ฟังก์ชั่นนี่เอาไว้เช็คcustomerType_id ว่าซ้ำ หรือไม่
    Public Function isExistID(ByVal _CustomerType_Id As String) As Boolean

        ' Counts non-deleted rows with this CustomerType_Id; SaveData calls it in ADDNEW mode to
        ' refuse a duplicate, and the result is True for any count other than 0.
        Try
            Dim mySQL_Select As String = " select count(*) from ms_CustomerType " & _
                            "where CustomerType_Id = @CustomerType_Id and status_id <> -1  "

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@CustomerType_Id", SqlDbType.VarChar, 20).Value = _CustomerType_Id
            SetSQLString = mySQL_Select
            SetCommandType = enuCommandType.Text_
            SetEXEC_TYPE = EXEC.ExecuteScalar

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

    'ฟังก์ชั่นนี่ใช้เรียกในหน้าสร้างใหม่
    Public Function SaveData( _
                        ByVal _CustomerType_Index As String, _
                        ByVal _CustomerType_Id As String, _
                        ByVal _description As String) _
                        As Boolean


        ' ID and description are copied into the fields first because InsertCustomerType_Master
        ' and UpdateCustomerType_Master read only the fields.
        Me._customerType_Id = _CustomerType_Id
        Me._description = _description
        Select Case objStatus

            ' getSys_Value is called before the duplicate check, so it runs even when the save is
            ' then refused.
            Case enuOperation_Type.ADDNEW
                Dim aAutoNumber As New Sy_AutoNumber

                Me._customerType_Index = aAutoNumber.getSys_Value("CustomerType_Index")

                aAutoNumber = Nothing

            ' UPDATE uses the caller's index as the row key; in other modes the field keeps
            ' whatever value it had before.
            Case enuOperation_Type.UPDATE
                Me._customerType_Index = _CustomerType_Index
        End Select

        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' Checks the ID exactly as passed, so a blank ID is checked as blank before
                    ' InsertCustomerType_Master replaces it with a generated one; a duplicate
                    ' returns False before any insert.
                    Dim yExisted As Boolean = isExistID(_CustomerType_Id)
                    If yExisted = True Then
                        Return False
                    End If
                    Dim yInsertSuccess As Boolean = InsertCustomerType_Master()
                    If yInsertSuccess = True Then
                        Return True
                    Else
                        Return False
                    End If


                Case enuOperation_Type.UPDATE

                    ' The UPDATE path writes straight through without calling isExistID.
                    Dim yUpdateSuccess As Boolean = UpdateCustomerType_Master()

                    If yUpdateSuccess = True Then
                        Return True
                    Else
                        Return False
                    End If

                ' DELETE, SEARCH and the other modes fall through, and the function ends without a
                ' Return, so it yields Boolean's default of False.
                Case Else

            End Select
        Catch ex As Exception

            Throw ex
        Finally

        End Try

    End Function

#End Region

End Class
