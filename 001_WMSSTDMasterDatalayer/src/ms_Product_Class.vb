' Reads and writes the product class master table through the inherited SQL Server helper. Each
' public method sets SQL text and, where needed, command parameters, then connects and runs the
' command. It then copies the result into DataTable or ScalarOutput and disconnects in its Finally
' block. Writes read the record properties, so callers set them first and then call Insert_Master,
' Update or Delete. Rows are never physically removed: status_id -1 marks a deleted class, and
' every query here skips such rows. Results are held in instance fields, so read them right after
' the call that filled them.
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_Formula.W_Module
Imports System.Data.SqlClient

Public Class ms_Product_Class
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Only stores the chosen operation kind in objStatus; nothing touches the database until one
    ''' of the methods below runs.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub


    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum
    Private objStatus As enuOperation_Type

    ''' <summary>
    ''' Starts as an empty table, so DataTable is not Nothing before the first search. The three
    ''' write methods set it to Nothing in their Finally blocks, so it stays Nothing until the next
    ''' read.
    ''' </summary>
    Private _dataTable As New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Raw text of the last count(*) result, compared by the check methods; it is Nothing until one
    ''' of them has run.
    ''' </summary>
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

    ''''''' Property
    Private _ProductClass_Index As String
    Private _Customer_Index As String
    Private _ProductClass_Id As String
    Private _Description As String
    ''' <summary>
    ''' The five extra strings start as empty text, so they are never Nothing when bound as insert
    ''' or update parameters; the flo fields start at 0.
    ''' </summary>
    Private _str1 As String = ""
    Private _str2 As String = ""
    Private _str3 As String = ""
    Private _str4 As String = ""
    Private _str5 As String = ""
    Private _flo1 As Double
    Private _flo2 As Double
    Private _flo3 As Double
    Private _flo4 As Double
    Private _flo5 As Double
    ''' <summary>
    ''' The add_/update_ audit values are exposed here, but Insert_Master and Update take the user
    ''' and branch from WV_UserName and WV_Branch_ID and the dates from the server's getdate(), not
    ''' from these fields.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Insert_Master writes status 1 and Delete writes -1 whatever this field holds.
    ''' </summary>
    Private _status_id As Integer
    ''''''' EndProperty

    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    Public Property ProductClass_Index() As String
        Get
            Return _ProductClass_Index
        End Get
        Set(ByVal Value As String)
            _ProductClass_Index = Value
        End Set
    End Property

    Public Property ProductClass_Id() As String
        Get
            Return _ProductClass_Id
        End Get
        Set(ByVal Value As String)
            _ProductClass_Id = Value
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

    Public Property str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property

    Public Property str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property

    Public Property str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property

    Public Property str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property

    Public Property str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property

    Public Property flo1() As Double
        Get
            Return _flo1
        End Get
        Set(ByVal Value As Double)
            _flo1 = Value
        End Set
    End Property

    Public Property flo2() As Double
        Get
            Return _flo2
        End Get
        Set(ByVal Value As Double)
            _flo2 = Value
        End Set
    End Property

    Public Property flo3() As Double
        Get
            Return _flo3
        End Get
        Set(ByVal Value As Double)
            _flo3 = Value
        End Set
    End Property

    Public Property flo4() As Double
        Get
            Return _flo4
        End Get
        Set(ByVal Value As Double)
            _flo4 = Value
        End Set
    End Property

    Public Property flo5() As Double
        Get
            Return _flo5
        End Get
        Set(ByVal Value As Double)
            _flo5 = Value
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

    Public Property status_id() As Integer
        Get
            Return _status_id
        End Get
        Set(ByVal Value As Integer)
            _status_id = Value
        End Set
    End Property


    ''' <summary>
    ''' Loads one class by its index, joined to its customer, into DataTable. With an empty
    ''' ColumnName, pFilterValue is appended after the status filter, so it must start with its own
    ''' connector such as " and ".
    ''' </summary>
    Public Sub SearchGroup_Index(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal _Index As String)
        Dim str As String = ""
        Dim strWhere As String = ""

        Try

            If ColumnName = "" Then
                ' The index is inlined as a literal, so each single quote is doubled: an index of
                ' A'B becomes 'A''B' in the SQL text.
                str = "select * from dbo.ms_Product_Class LEFT JOIN dbo.ms_customer ON dbo.ms_Product_Class.customer_index = dbo.ms_customer.customer_index " & _
                            " where ProductClass_Index ='" & Replace(_Index, "'", "''") & "' and dbo.ms_Product_Class.status_id <> -1"
                strWhere = pFilterValue
            Else

            End If

            SetSQLString = str & strWhere
            ' connectDB, EXEC_DataAdapter and GetDataTable must run in this order, as the table is
            ' read only after the adapter has filled it.
            connectDB() : EXEC_DataAdapter() : _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on both success and failure, so the connection is released even when the query
            ' throws.
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when at least one active subclass still points at this class, and False when
    ''' the count is zero.
    ''' </summary>
    Public Function isChckdelete(ByVal _productClass_Index As String) As Boolean
        Dim Str As String
        Try
            Str = " select count(*) from ms_Product_subClass where ProductClass_Index = @ProductClass_Index" & _
                        " and  status_id <> -1 "
            With SQLServerCommand.Parameters
                ' The command object belongs to the instance and is reused by every method, so
                ' this removes parameters left by an earlier call before adding this one's.
                .Clear()
                .Add(New SqlParameter("@ProductClass_Index", SqlDbType.VarChar, 15)).Value = _productClass_Index
            End With
            SetSQLString = Str
            SetCommandType = enuCommandType.Text_Command_Type
            SetEXEC_TYPE = EXEC.Com
            connectDB() : EXEC_Command() : _scalarOutput = GetScalarOutput

            ' The text count is converted to a number for the comparison: "0" gives False, "3"
            ' gives True.
            If _scalarOutput.Trim < 1 Then Return False Else Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Counts active SKUs by class, by subclass or by both. True means at least one matches. With
    ''' both arguments empty, no key filter is added, so any active SKU at all gives True.
    ''' </summary>
    Public Function isChckdelete_with_SKU(Optional ByVal _productClass_Index As String = "", Optional ByVal _ProductSubClass_Index As String = "") As Boolean
        Dim Str As String
        Try
            ' The 1=1 lets each optional filter begin with " and " no matter which ones are added.
            Str = " select count(*) from ms_SKU where 1=1 "
            If _productClass_Index <> "" Then
                Str += " and ProductClass_Index = @ProductClass_Index  "
            End If
            If _ProductSubClass_Index <> "" Then
                Str += " and ProductSubClass_Index = @ProductSubClass_Index  "

            End If
            Str += " and status_id <> -1 "
            With SQLServerCommand.Parameters
                .Clear()
                ' Both parameters are added on every call, even when the SQL text does not name
                ' one of them, so the text decides which filters apply.
                .Add(New SqlParameter("@ProductClass_Index", SqlDbType.VarChar, 15)).Value = _productClass_Index
                .Add(New SqlParameter("@ProductSubClass_Index", SqlDbType.VarChar, 15)).Value = _ProductSubClass_Index
            End With
            SetSQLString = Str
            SetCommandType = enuCommandType.Text_Command_Type
            SetEXEC_TYPE = EXEC.Com
            connectDB() : EXEC_Command() : _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim < 1 Then Return False Else Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Counts active svar_Handling rows whose type is "ProductClass" and whose type_index is this
    ''' class index; True means at least one exists. An empty index adds neither filter, so every
    ''' active row in the table is counted.
    ''' </summary>
    Public Function isChckdelete_with_Billing(ByVal _productClass_Index As String) As Boolean
        Dim Str As String
        Try
            Str = " select count(*) from svar_Handling where 1=1 "
            If _productClass_Index <> "" Then
                Str += " and type_index = @type_index  "
                Str += " and type = @type  "


            End If
            Str += " and status_id <> -1 "
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@type_index", SqlDbType.VarChar, 15)).Value = _productClass_Index
                .Add(New SqlParameter("@type", SqlDbType.NVarChar, 100)).Value = "ProductClass"
            End With
            SetSQLString = Str
            SetCommandType = enuCommandType.Text_Command_Type
            SetEXEC_TYPE = EXEC.Com
            connectDB() : EXEC_Command() : _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim < 1 Then Return False Else Return True

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Loads all active classes without the customer join, so the columns come from
    ''' ms_Product_Class only.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim str As String = " "
        Try
            str = " SELECT     *  " & _
                              "FROM ms_Product_Class " & _
                              " WHERE    status_id <> -1 "
            SetSQLString = str
            connectDB() : EXEC_DataAdapter() : _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' With an empty ColumnName, this loads every active class joined to its customer into
    ''' DataTable.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim Str As String = ""
        Dim strWhere As String = ""

        Try

            If ColumnName = "" Then
                Str = " SELECT     *    FROM       dbo.ms_Product_Class  LEFT JOIN " & _
                        " dbo.ms_customer ON dbo.ms_Product_Class.customer_index = dbo.ms_customer.customer_index  where dbo.ms_Product_Class.status_id <> -1"
                ' pFilterValue is not used here: the WHERE part stays empty and only the status
                ' filter applies.
                strWhere = ""
            Else

            End If

            SetSQLString = Str & strWhere
            connectDB() : EXEC_DataAdapter() : _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Checks whether an active class with this Id already exists for the given customer. The same
    ''' Id under another customer does not count.
    ''' </summary>
    Public Function isChckID(ByVal _productClass_Id As String, ByVal _pCustomer_Index As String) As Boolean
        Dim Str As String
        Try
            Str = " select count(*) from ms_Product_Class " & _
                   " where ProductClass_Id = @ProductClass_Id and customer_index = @customer_index and   status_id <> -1 "
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductClass_Id", SqlDbType.VarChar, 15)).Value = _productClass_Id
                .Add(New SqlParameter("@customer_index", SqlDbType.VarChar, 13)).Value = _pCustomer_Index
            End With
            SetSQLString = Str
            SetCommandType = enuCommandType.Text_Command_Type
            SetEXEC_TYPE = EXEC.Com
            connectDB() : EXEC_Command() : _scalarOutput = GetScalarOutput

            ' Here the count is compared as text: "0" or an empty result gives False, and any
            ' other count gives True.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then Return False Else Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Like isChckID but across all customers: any active class with this Id gives True.
    ''' </summary>
    Public Function isExistID(ByVal _proClass_Id As String) As Boolean
        Dim Str As String
        Try
            Str = " select count(*) from ms_Product_Class where ProductClass_Id = @ProductClass_Id and status_id <> -1 "
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductClass_Id", SqlDbType.VarChar, 15)).Value = _proClass_Id
            End With
            SetSQLString = Str
            SetCommandType = enuCommandType.Text_Command_Type
            SetEXEC_TYPE = EXEC.Com
            connectDB() : EXEC_Command() : _scalarOutput = GetScalarOutput

            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then Return False Else Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Inserts the record held in the properties. The caller must supply ProductClass_Index, as the
    ''' SQL does not generate one. The row is created active with status_id 1 and with add_date
    ''' taken from the server clock.
    ''' </summary>
    Public Sub Insert_Master()
        Dim str As String = " "
        Try
            str = " INSERT INTO ms_Product_Class" & _
                  "(ProductClass_Index,Customer_Index,ProductClass_Id,Description,str1,str2,str3,str4,str5,flo1,flo2,flo3,flo4,flo5,add_by,add_date,add_branch,status_id)  " & _
                  "     VALUES(@ProductClass_Index,@Customer_Index,@ProductClass_Id,@Description,@str1,@str2,@str3,@str4,@str5,@flo1,@flo2,@flo3,@flo4,@flo5,@add_by,getdate(),@add_branch,1)"

            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductClass_Index", SqlDbType.VarChar, 13)).Value = _ProductClass_Index
                .Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 15)).Value = _Customer_Index
                .Add(New SqlParameter("@ProductClass_Id", SqlDbType.VarChar, 15)).Value = _ProductClass_Id
                .Add(New SqlParameter("@Description", SqlDbType.VarChar, 100)).Value = _Description
                .Add(New SqlParameter("@str1", SqlDbType.VarChar, 50)).Value = _str1
                .Add(New SqlParameter("@str2", SqlDbType.VarChar, 50)).Value = _str2
                .Add(New SqlParameter("@str3", SqlDbType.VarChar, 50)).Value = _str3
                .Add(New SqlParameter("@str4", SqlDbType.VarChar, 50)).Value = _str4
                .Add(New SqlParameter("@str5", SqlDbType.VarChar, 50)).Value = _str5
                .Add(New SqlParameter("@flo1", SqlDbType.Float, 15)).Value = _flo1
                .Add(New SqlParameter("@flo2", SqlDbType.Float, 15)).Value = _flo2
                .Add(New SqlParameter("@flo3", SqlDbType.Float, 15)).Value = _flo3
                .Add(New SqlParameter("@flo4", SqlDbType.Float, 15)).Value = _flo4
                .Add(New SqlParameter("@flo5", SqlDbType.Float, 15)).Value = _flo5
                ' Audit user and branch come from WV_UserName and WV_Branch_ID, not from the
                ' add_by and add_branch properties.
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = WV_UserName
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = WV_Branch_ID
            End With
            SetSQLString = str
            SetCommandType = enuCommandType.Text_Command_Type
            ' Non_Query runs the command without reading a result, so ScalarOutput is left
            ' unchanged.
            SetEXEC_TYPE = EXEC.Non_Query
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Clears DataTable after every write, whether or not it succeeded, so earlier search
            ' results are not used as if they were current.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every editable column of the row found by ProductClass_Index. The index is
    ''' matched and also set to the same parameter, so the key cannot change here. status_id, add_
    ''' audit columns and update_branch are left untouched.
    ''' </summary>
    Public Sub Update()
        Dim str As String = " "
        Try
            str = " UPDATE ms_Product_Class " & _
                                "SET " & _
                                "ProductClass_Index=@ProductClass_Index, " & _
                                    "    Customer_Index=@Customer_Index, " & _
                                    "    ProductClass_Id=@ProductClass_Id, " & _
                                    "    Description=@Description, " & _
                                    "    str1=@str1, " & _
                                    "    str2=@str2, " & _
                                    "    str3=@str3, " & _
                                    "    str4=@str4, " & _
                                    "    str5=@str5, " & _
                                    "    flo1=@flo1, " & _
                                    "    flo2=@flo2, " & _
                                    "    flo3=@flo3, " & _
                                    "    flo4=@flo4, " & _
                                    "    flo5=@flo5, " & _
                                    "    update_by=@update_by, " & _
                                    "    update_date=getdate() " & _
                                      "          WHERE " & _
              "         ProductClass_Index = @ProductClass_Index"

            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductClass_Index", SqlDbType.VarChar, 13)).Value = _ProductClass_Index
                .Add(New SqlParameter("@Customer_Index", SqlDbType.VarChar, 15)).Value = _Customer_Index
                .Add(New SqlParameter("@ProductClass_Id", SqlDbType.VarChar, 15)).Value = _ProductClass_Id
                .Add(New SqlParameter("@Description", SqlDbType.VarChar, 100)).Value = _Description
                .Add(New SqlParameter("@str1", SqlDbType.VarChar, 50)).Value = _str1
                .Add(New SqlParameter("@str2", SqlDbType.VarChar, 50)).Value = _str2
                .Add(New SqlParameter("@str3", SqlDbType.VarChar, 50)).Value = _str3
                .Add(New SqlParameter("@str4", SqlDbType.VarChar, 50)).Value = _str4
                .Add(New SqlParameter("@str5", SqlDbType.VarChar, 50)).Value = _str5
                .Add(New SqlParameter("@flo1", SqlDbType.Float, 15)).Value = _flo1
                .Add(New SqlParameter("@flo2", SqlDbType.Float, 15)).Value = _flo2
                .Add(New SqlParameter("@flo3", SqlDbType.Float, 15)).Value = _flo3
                .Add(New SqlParameter("@flo4", SqlDbType.Float, 15)).Value = _flo4
                .Add(New SqlParameter("@flo5", SqlDbType.Float, 15)).Value = _flo5
                ' update_by comes from WV_UserName. update_date is set by getdate() in the SQL
                ' text, so no parameter is needed for it.
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = WV_UserName
            End With
            SetSQLString = str
            SetCommandType = enuCommandType.Text_Command_Type
            SetEXEC_TYPE = EXEC.Non_Query
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: sets status_id to -1 for the row with this index, so the row stays in the table
    ''' but every query in this class skips it. The update_ audit columns are not changed.
    ''' </summary>
    Public Sub Delete()
        Dim str As String = ""
        Try

            str = " UPDATE ms_Product_Class" & _
                  " SET Status_Id=-1" & _
                  " WHERE ProductClass_Index=@ProductClass_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' Only ProductClass_Index is needed for the delete; the other properties are
                ' ignored.
                .Add(New SqlParameter("@ProductClass_Index", SqlDbType.VarChar, 13)).Value = _ProductClass_Index
            End With
            SetSQLString = str
            SetCommandType = enuCommandType.Text_Command_Type
            SetEXEC_TYPE = EXEC.Non_Query
            connectDB()
            EXEC_Command()


        Catch ex As Exception
            Throw ex
        Finally
            ' As in the other writes, DataTable is Nothing after a delete.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub


End Class
