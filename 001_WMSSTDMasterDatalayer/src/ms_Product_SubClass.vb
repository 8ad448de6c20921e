' Reads and writes rows of the ms_Product_SubClass table through the SQL Server helper it
' inherits, and keeps the record to be written in its public properties. Every method runs the
' same cycle: set the SQL text, fill SQLServerCommand.Parameters where needed, choose how to
' execute, connect, execute, copy the result into _dataTable or _scalarOutput, and disconnect in a
' Finally block. Search methods leave their rows in DataTable. The is... checks turn a count into
' a Boolean and leave the raw count in ScalarOutput. Insert_Master, Update and Delete send the
' property values and then clear DataTable. Delete is a soft delete that sets status_id to -1, and
' most reads skip rows with that status.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
''' <summary>
''' The connection, the command and its parameter list all come from the base class, and each method
''' clears or replaces them before it runs. One instance should therefore run one call at a time,
''' and results from an earlier call are overwritten by the next.
''' </summary>
Public Class ms_Product_SubClass
    Inherits DBType_SQLServer

    ''' <summary>
    ''' Passed to the constructor to tag the instance with the operation it was created for; the
    ''' members are numbered from ADDNEW = 0 to NULL = 4.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
    End Enum

    ''' <summary>
    ''' Starts as an empty table, is replaced by each search, and is set to Nothing after every
    ''' write, so DataTable can return Nothing after Insert_Master, Update or Delete.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Holds the raw text of the last count returned by an is... check, as exposed through
    ''' ScalarOutput.
    ''' </summary>
    Private _scalarOutput As String
    Private objStatus As enuOperation_Type

#Region "Property"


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

    'Field Property
    Private _ProductSubClass_Index As String
    Private _ProductClass_Index As String
    Private _ProductSubClass_Id As String
    Private _Description As String
    ''' <summary>
    ''' The five str fields default to an empty string, so an insert or update that never sets them
    ''' still sends "" for each; the flo fields default to 0.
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
    ''' The add_ and update_ properties are only stored here: Insert_Master and Update take the user
    ''' name and branch from W_Module, and the database sets the dates with getdate().
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _status_id As Integer

    Public Property ProductSubClass_Index() As String
        Get
            Return _ProductSubClass_Index
        End Get
        Set(ByVal value As String)
            _ProductSubClass_Index = value
        End Set
    End Property
    Public Property ProductClass_Index() As String
        Get
            Return _ProductClass_Index
        End Get
        Set(ByVal value As String)
            _ProductClass_Index = value
        End Set
    End Property
    Public Property ProductSubClass_Id() As String
        Get
            Return _ProductSubClass_Id
        End Get
        Set(ByVal value As String)
            _ProductSubClass_Id = value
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
    Public Property str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal value As String)
            _str1 = value
        End Set
    End Property
    Public Property str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal value As String)
            _str2 = value
        End Set
    End Property
    Public Property str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal value As String)
            _str3 = value
        End Set
    End Property
    Public Property str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal value As String)
            _str4 = value
        End Set
    End Property
    Public Property str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal value As String)
            _str5 = value
        End Set
    End Property
    Public Property flo1() As Double
        Get
            Return _flo1
        End Get
        Set(ByVal value As Double)
            _flo1 = value
        End Set
    End Property
    Public Property flo2() As Double
        Get
            Return _flo2
        End Get
        Set(ByVal value As Double)
            _flo2 = value
        End Set
    End Property
    Public Property flo3() As Double
        Get
            Return _flo3
        End Get
        Set(ByVal value As Double)
            _flo3 = value
        End Set
    End Property
    Public Property flo4() As Double
        Get
            Return _flo4
        End Get
        Set(ByVal value As Double)
            _flo4 = value
        End Set
    End Property
    Public Property flo5() As Double
        Get
            Return _flo5
        End Get
        Set(ByVal value As Double)
            _flo5 = value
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


#End Region
    ''' <summary>
    ''' Only records the operation type; no connection is opened until a method runs.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        Me.objStatus = Operation_Type
    End Sub

    ''' <summary>
    ''' Loads one subclass by its index, joined to its product class and to that class's customer,
    ''' so a row carries subclass, class and customer columns together. No status filter is applied
    ''' here, so a soft-deleted subclass is still returned.
    ''' </summary>
    Public Sub SearchGroup_Index(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal _Index As String)
        Dim pStrSQL As String = ""
        Dim pStrWHERE As String = ""
        Try
            ' Only an empty ColumnName builds a query; any other value leaves the SQL text empty.
            If ColumnName = "" Then
                'Search All Data
                pStrSQL = "SELECT     *    FROM       ms_Product_SubClass left join ms_Product_Class on ms_Product_Class.ProductClass_Index =ms_Product_SubClass.ProductClass_Index left join    ms_customer on ms_customer.customer_index = ms_Product_Class.customer_index where ProductSubClass_Index ='" & Replace(_Index, "'", "''") & "'"
                pStrWHERE = pFilterValue
            Else
                'Search on Any Filter Field Contain
            End If
            Me.SetSQLString = pStrSQL & pStrWHERE
            connectDB()
            Me.EXEC_DataAdapter()
            ' The new table replaces the old one, so DataTable reflects only the latest search.
            Me._dataTable = Me.GetDataTable
        Catch ex As Exception

            Throw ex
        Finally
            ' Runs on success and on failure alike, so each call opens and closes its own
            ' connection.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Although the parameter is named _Index, it is matched against ProductClass_Index. This
    ''' returns every non-deleted subclass of one product class, for example all subclasses under
    ''' class index 0000000001 when given that value.
    ''' </summary>
    Public Sub SearchData_Index(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal _Index As String)
        Dim pStrSQL As String = ""
        Dim pStrWHERE As String = ""
        Try
            If ColumnName = "" Then
                'Search All Data
                pStrSQL = "SELECT     *    FROM       ms_Product_SubClass where ProductClass_Index ='" & Replace(_Index, "'", "''") & "'  And Status_id <> -1 "
                pStrWHERE = pFilterValue
            Else
                'Search on Any Filter Field Contain
            End If
            Me.SetSQLString = pStrSQL & pStrWHERE
            connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable
        Catch ex As Exception

            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Lists every subclass whose status_id is not -1, with no other filter and no join.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim pstrSQL As String = " "
        Try
            pstrSQL = " SELECT     *  FROM ms_Product_SubClass  " & _
                      " WHERE    status_id <> -1 "
            Me.SetSQLString = pstrSQL
            connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Reads from the view rather than the base table. pStrWHERE is reset to empty, so pFilterValue
    ''' has no effect on the query even when it is supplied.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim pStrSQL As String = ""
        Dim pStrWHERE As String = ""
        Try
            If ColumnName = "" Then
                pStrSQL = "select * from VIEW_SOLRITIX_Product_SubClass where status_id <> -1   "  'VIEW
                pStrWHERE = ""
            Else
                'Search on Any Filter Field Contain
            End If
            Me.SetSQLString = pStrSQL & pStrWHERE
            connectDB()
            Me.EXEC_DataAdapter()
            Me._dataTable = Me.GetDataTable
        Catch ex As Exception

            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Duplicate check scoped to one customer and one product class. It returns True only when that
    ''' class, owned by that customer, already has a non-deleted subclass with the given Id. The
    ''' same Id under another class or customer does not count.
    ''' </summary>
    Public Function isChckID(ByVal _productSubClass_Id As String, ByVal _productClass_Index As String, ByVal _customer_Index As String) As Boolean
        Try
            Dim pstrSQL As String

            Try
                pstrSQL = "  select count(*) from ms_Product_SubClass left join "
                pstrSQL = pstrSQL & " ms_Product_Class on ms_Product_Class.ProductClass_Index = ms_Product_SubClass.ProductClass_Index"
                pstrSQL = pstrSQL & " where ms_Product_Class.Customer_Index = @Customer_Index and ms_Product_Class.ProductClass_Index = @ProductClass_Index and ms_Product_SubClass.ProductSubClass_Id = @ProductSubClass_Id and  ms_Product_SubClass.status_id <> -1 "
                ' Because of the GROUP BY, a search with no match returns no row at all, not a row
                ' holding 0. The checks below therefore treat an empty result the same as a count
                ' of 0.
                pstrSQL = pstrSQL & " group by ms_Product_Class.customer_Index"
                ' Parameters left over from an earlier call on this instance are removed first, so
                ' only the three named here are sent.
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@ProductSubClass_Id", SqlDbType.VarChar, 15).Value = _productSubClass_Id
                SQLServerCommand.Parameters.Add("@ProductClass_Index", SqlDbType.VarChar, 15).Value = _productClass_Index
                SQLServerCommand.Parameters.Add("@customer_Index", SqlDbType.VarChar, 15).Value = _customer_Index
                SetSQLString = pstrSQL
                SetCommandType = enuCommandType.StoredProcedure
                SetEXEC_TYPE = EXEC.ExecuteScalar
                connectDB()
                EXEC_Command()
                _scalarOutput = GetScalarOutput
                ' Turns a missing result into "" so the Trim call below does not fail on Nothing.
                If _scalarOutput = Nothing Then _scalarOutput = ""

                ' For example, "0" or "" gives False, while "1" gives True, meaning the Id is
                ' already taken in that class.
                If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                    Return False
                Else
                    Return True
                End If
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            ' The outer Finally disconnects whether the inner block returns or rethrows.
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Global duplicate check: it counts non-deleted subclasses with this Id across all classes and
    ''' customers. A match anywhere returns True, which is stricter than isChckID.
    ''' </summary>
    Public Function isExistID(ByVal _proSubClass_Id As String) As Boolean
        Try
            ' With no GROUP BY, count(*) always yields one row, so the text is "0" rather than
            ' empty when there is no match.
            Dim pstrSQL As String = " select count(*) from ms_Product_SubClass where ProductSubClass_Id = @ProductSubClass_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ProductSubClass_Id", SqlDbType.VarChar, 15).Value = _proSubClass_Id
            SetSQLString = pstrSQL
            SetCommandType = enuCommandType.StoredProcedure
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

    ''' <summary>
    ''' Answers whether the subclass is still referenced by any non-deleted SKU. True means at least
    ''' one SKU points at it, for example a count of 3 gives 3.0, which is not below 1, so it
    ''' returns True.
    ''' </summary>
    Public Function isChckdelete(ByVal _productSubClass_Index As String) As Boolean
        Try
            Dim pdecCount As Double
            Dim pstrSQL As String = " select count(*) from ms_SKU where ProductSubClass_Index = @ProductSubClass_Index and  status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ProductSubClass_Index", SqlDbType.VarChar, 15).Value = _productSubClass_Index
            SetSQLString = pstrSQL
            SetCommandType = enuCommandType.StoredProcedure
            SetEXEC_TYPE = EXEC.ExecuteScalar
            connectDB()
            EXEC_Command()
            _scalarOutput = GetScalarOutput


            ' CDbl converts the trimmed count text and throws if the text is not numeric, for
            ' example if it is empty.
            pdecCount = CDbl(_scalarOutput.Trim)


            If pdecCount < 1 Then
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
    ''' Answers whether non-deleted handling rows in svar_Handling are tied to this subclass through
    ''' type_index and the fixed type "ProductSubClass".
    ''' </summary>
    Public Function isChckdelete_with_Billing(ByVal _productSubClass_Index As String) As Boolean
        Try

            Dim pstrSQL As String
            Dim pdecCount As Double

            Try
                pstrSQL = " select count(*) from svar_Handling where 1=1 "

                ' With an empty index, the type_index and type conditions are left out, so the
                ' count covers every non-deleted row in svar_Handling and any existing row makes
                ' the result True.
                If _productSubClass_Index <> "" Then

                    pstrSQL += " and type_index = @type_index  "
                    pstrSQL += " and type = @type  "

                End If


                pstrSQL += " and status_id <> -1 "

                ' Both parameters are added in every case. When the index is empty, the SQL text
                ' names neither of them.
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@type_index", SqlDbType.VarChar, 15).Value = _productSubClass_Index
                SQLServerCommand.Parameters.Add("@type", SqlDbType.NVarChar, 100).Value = "ProductSubClass"

                SetSQLString = pstrSQL
                SetCommandType = enuCommandType.StoredProcedure
                SetEXEC_TYPE = EXEC.ExecuteScalar
                connectDB()
                EXEC_Command()
                _scalarOutput = GetScalarOutput


                ' As in isChckdelete, the count text is converted with CDbl, and any value of 1 or
                ' more returns True.
                pdecCount = CDbl(_scalarOutput.Trim)


                If pdecCount < 1 Then
                    Return False
                Else
                    Return True
                End If
            Catch ex As Exception
                Throw ex
            End Try

        Finally
            disconnectDB()
        End Try

    End Function

    ''' <summary>
    ''' Inserts the current property values as a new row. The caller must set ProductSubClass_Index
    ''' beforehand, because nothing here generates it. The row always starts with status_id 1 and
    ''' add_date set by the server's getdate(); the update columns are not written.
    ''' </summary>
    Public Sub Insert_Master()
        Dim pstrSQL As String = " "
        Try
            pstrSQL = " INSERT INTO ms_Product_SubClass" & _
                      "(" & _
                      "ProductSubClass_Index," & _
                      "ProductClass_Index," & _
                      "ProductSubClass_Id," & _
                      "Description," & _
                      "str1," & _
                      "str2," & _
                      "str3," & _
                      "str4," & _
                      "str5," & _
                      "flo1," & _
                      "flo2," & _
                      "flo3," & _
                      "flo4," & _
                      "flo5," & _
                      "add_by," & _
                      "add_date," & _
                      "add_branch," & _
                      "status_id" & _
                      ")" & _
                      "       VALUES" & _
                      "(" & _
                      "@ProductSubClass_Index," & _
                      "@ProductClass_Index," & _
                      "@ProductSubClass_Id," & _
                      "@Description," & _
                      "@str1," & _
                      "@str2," & _
                      "@str3," & _
                      "@str4," & _
                      "@str5," & _
                      "@flo1," & _
                      "@flo2," & _
                      "@flo3," & _
                      "@flo4," & _
                      "@flo5," & _
                      "@add_by," & _
                      "getdate()," & _
                      "@add_branch," & _
                      "1" & _
                      ")"
            ' Parameters are cleared and re-added in full, so a second insert on the same instance
            ' sends only the current values. add_by and add_branch come from W_Module, not from
            ' the add_by and add_branch properties.
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductSubClass_Index", SqlDbType.VarChar, 13)).Value = Me._ProductSubClass_Index
                .Add(New SqlParameter("@ProductClass_Index", SqlDbType.VarChar, 13)).Value = Me._ProductClass_Index
                .Add(New SqlParameter("@ProductSubClass_Id", SqlDbType.VarChar, 15)).Value = Me._ProductSubClass_Id
                .Add(New SqlParameter("@Description", SqlDbType.VarChar, 100)).Value = Me._Description
                .Add(New SqlParameter("@str1", SqlDbType.VarChar, 50)).Value = Me._str1
                .Add(New SqlParameter("@str2", SqlDbType.VarChar, 50)).Value = Me._str2
                .Add(New SqlParameter("@str3", SqlDbType.VarChar, 50)).Value = Me._str3
                .Add(New SqlParameter("@str4", SqlDbType.VarChar, 50)).Value = Me._str4
                .Add(New SqlParameter("@str5", SqlDbType.VarChar, 50)).Value = Me._str5
                .Add(New SqlParameter("@flo1", SqlDbType.Float, 15)).Value = Me._flo1
                .Add(New SqlParameter("@flo2", SqlDbType.Float, 15)).Value = Me._flo2
                .Add(New SqlParameter("@flo3", SqlDbType.Float, 15)).Value = Me._flo3
                .Add(New SqlParameter("@flo4", SqlDbType.Float, 15)).Value = Me._flo4
                .Add(New SqlParameter("@flo5", SqlDbType.Float, 15)).Value = Me._flo5
                .Add(New SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
                .Add(New SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = W_Module.WV_Branch_ID
            End With
            Me.SetSQLString = pstrSQL
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the table after a write means earlier search results cannot be read as if
            ' they were still current.
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the row whose ProductSubClass_Index matches the property with all current
    ''' property values, including the index, class, Id, description and str and flo fields.
    ''' status_id, the add_ columns and update_branch keep their stored values, and update_date is
    ''' set by the server.
    ''' </summary>
    Public Sub Update()
        Dim pstrSQL As String = " "
        Try
            pstrSQL = " UPDATE ms_Product_SubClass SET " & _
                "ProductSubClass_Index=@ProductSubClass_Index," & _
                "     ProductClass_Index=@ProductClass_Index," & _
                "     ProductSubClass_Id=@ProductSubClass_Id," & _
                "     Description=@Description," & _
                "     str1=@str1," & _
                "     str2=@str2," & _
                "     str3=@str3," & _
                "     str4=@str4," & _
                "     str5=@str5," & _
                "     flo1=@flo1," & _
                "     flo2=@flo2," & _
                "     flo3=@flo3," & _
                "     flo4=@flo4," & _
                "     flo5=@flo5," & _
                "     update_by=@update_by," & _
                "     update_date= getdate()" & _
            "           WHERE          ProductSubClass_Index = @ProductSubClass_Index"
            ' @ProductSubClass_Index serves both the SET list and the WHERE clause. Setting the
            ' index to itself therefore leaves it unchanged and only selects the row.
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductSubClass_Index", SqlDbType.VarChar, 13)).Value = Me._ProductSubClass_Index
                .Add(New SqlParameter("@ProductClass_Index", SqlDbType.VarChar, 13)).Value = Me._ProductClass_Index
                .Add(New SqlParameter("@ProductSubClass_Id", SqlDbType.VarChar, 15)).Value = Me._ProductSubClass_Id
                .Add(New SqlParameter("@Description", SqlDbType.VarChar, 100)).Value = Me._Description
                .Add(New SqlParameter("@str1", SqlDbType.VarChar, 50)).Value = Me._str1
                .Add(New SqlParameter("@str2", SqlDbType.VarChar, 50)).Value = Me._str2
                .Add(New SqlParameter("@str3", SqlDbType.VarChar, 50)).Value = Me._str3
                .Add(New SqlParameter("@str4", SqlDbType.VarChar, 50)).Value = Me._str4
                .Add(New SqlParameter("@str5", SqlDbType.VarChar, 50)).Value = Me._str5
                .Add(New SqlParameter("@flo1", SqlDbType.Float, 15)).Value = Me._flo1
                .Add(New SqlParameter("@flo2", SqlDbType.Float, 15)).Value = Me._flo2
                .Add(New SqlParameter("@flo3", SqlDbType.Float, 15)).Value = Me._flo3
                .Add(New SqlParameter("@flo4", SqlDbType.Float, 15)).Value = Me._flo4
                .Add(New SqlParameter("@flo5", SqlDbType.Float, 15)).Value = Me._flo5
                .Add(New SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = W_Module.WV_UserName
            End With
            Me.SetSQLString = pstrSQL
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in the table with Status_Id set to -1, which hides it from every
    ''' read here except SearchGroup_Index. Only ProductSubClass_Index has to be set before the
    ''' call.
    ''' </summary>
    Public Sub Delete()
        Dim pstrSQL As String = ""
        Try
            pstrSQL = " UPDATE ms_Product_SubClass SET Status_Id=-1 WHERE ProductSubClass_Index=@ProductSubClass_Index"
            With SQLServerCommand.Parameters
                .Clear()
                .Add(New SqlParameter("@ProductSubClass_Index", SqlDbType.VarChar, 13)).Value = Me._ProductSubClass_Index
            End With
            Me.SetSQLString = pstrSQL
            Me.SetCommandType = enuCommandType.StoredProcedure
            Me.SetEXEC_TYPE = EXEC.ExecuteNonQuery
            connectDB()
            Me.EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' As with the other writes, DataTable returns Nothing afterwards until a search runs
            ' again.
            Me._dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
End Class
