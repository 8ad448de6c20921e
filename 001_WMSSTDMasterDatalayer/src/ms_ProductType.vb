' Gives data access to the ms_ProductType and ms_Province master tables, with each class
' inheriting a SQL Server helper and keeping one operation mode chosen in its constructor. Read
' methods build a SELECT string, pass it to SetSQLString, call connectDB and EXEC_DataAdapter,
' then copy getDataTable into the DataTable property, and every read calls disconnectDB in
' Finally. Writes go through SaveData, which copies its arguments into fields, picks a new or
' given index by mode, and then either checks for a duplicate ID and inserts, or updates. Deletes
' are soft: they set status_id to -1, and most reads filter such rows out. The write and count
' methods all use the inherited SQLServerCommand, so a caller reads DataTable or ScalarOutput only
' after the matching call has finished.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports WMS_STD_Formula
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_Formula.W_Module


''' <summary>
''' Handles product types, including a shelf life stored as separate year, month and day counts.
''' objStatus is fixed at construction and decides whether SaveData inserts or updates. Search
''' results replace _dataTable and count checks fill _scalarOutput, so one instance holds only the
''' result of its latest call.
''' </summary>
Public Class ms_ProductType : Inherits DBType_SQLServer

#Region "Variable Declarations"
    ''' <summary>
    ''' Starts as an empty table, so DataTable holds an empty table rather than Nothing until the
    ''' first search replaces it with the table from getDataTable.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Holds the raw text of the last count(*) result from isExistID, isChckID or isChckIDforEdit.
    ''' Those methods compare it as a string.
    ''' </summary>
    Private _scalarOutput As String
    Private _productType_Index As String
    Private _productType_Id As String
    Private _description As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' These three fields make up the shelf life. SearchData_Click turns them into days, counting
    ''' 365 per year and 30 per month.
    ''' </summary>
    Private _itemLife_y As Integer
    Private _itemLife_m As Integer
    Private _itemLife_d As Integer

    ''' <summary>
    ''' Has no setter, so only the constructor sets it. SaveData acts on ADDNEW and UPDATE, and on
    ''' any member whose value equals one of them.
    ''' </summary>
    Private objStatus As enuOperation_Type

#End Region

#Region "Property Declarations"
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
    Public Property ProductType_Index() As String
        Get
            Return _productType_Index
        End Get
        Set(ByVal Value As String)
            _productType_Index = Value
        End Set
    End Property
#Region "  Oracle nuber  "
    Public Property ProductType_Id() As String
        Get
            Return _productType_Id
        End Get
        Set(ByVal Value As String)
            _productType_Id = Value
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
#End Region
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
    Public Property ItemLife_y() As Integer
        Get
            Return _itemLife_y
        End Get
        Set(ByVal Value As Integer)
            _itemLife_y = Value
        End Set
    End Property
    Public Property ItemLife_m() As Integer
        Get
            Return _itemLife_m
        End Get
        Set(ByVal Value As Integer)
            _itemLife_m = Value
        End Set
    End Property
    Public Property ItemLife_d() As Integer
        Get
            Return _itemLife_d
        End Get
        Set(ByVal Value As Integer)
            _itemLife_d = Value
        End Set
    End Property
#End Region
#Region "Enumerations"
    ''' <summary>
    ''' The first five members take the values 0 to 4, and the named ones after them start at 100.
    ''' The exceptions are ForSaveData and Save, which equal ADDNEW (0), and ForUpdata, which equals
    ''' UPDATE (1). Select Case compares values, so an instance built with Save inserts exactly as
    ''' one built with ADDNEW.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Browse_List_Data = 100
        bySearch = 101
        Combo_Box = 102
        Combobox = 103
        Constructor_SearchData_Click = 104
        DataBase = 105
        DataSource = 106
        Delivery_Note = 107
        ForGetData = 108
        FORM_MODE = 109
        ForSaveData = ADDNEW
        ForSearch = 110
        ForSearchingUI = 111
        ForUpdata = UPDATE
        LOAD = 112
        NO_INSERT_UPDATE_DELETE = 113
        None = 114
        Normal = 115
        Other_Type = 116
        Popup = 117
        Popup_Search = 118
        ProductType_Select_To_ComboBox = 119
        Read = 120
        Read_All_Active_Record = 121
        Read_Only = 122
        Receive = 123
        Save = ADDNEW
        SEARCH_DATA = 124
        SearchByCriteria = 125
        Searching_ZENVERO = 126
        [Select] = 127
        Show_All_by_Order_by_Desc = 128
        SnapShort = 129
    End Enum
#End Region

#Region "Initial Object"
    ''' <summary>
    ''' The mode cannot change after construction, so a caller needs one instance in ADDNEW mode to
    ''' insert and another in UPDATE mode to update.
    ''' </summary>
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        objStatus = Operation_Type
    End Sub

#End Region
#Region "Overide Function"

#Region "Search Function"
    ''' <summary>
    ''' Lists live product types with the shelf life turned into day counts. y is ItemLife_y times
    ''' 365, m is ItemLife_m times 30, and sumdate adds both to ItemLife_d. For 1 year, 2 months and
    ''' 5 days that gives 365 + 60 + 5 = 430. pFilterValue is pasted between the WHERE clause and
    ''' the ORDER BY, so it must be empty or begin with AND, such as " AND ProductType_Id = 'A01'".
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim strCriteria As String = ""
        Try
            If ColumnName = "" Then
                strSQL = "  SELECT     ItemLife_y * 365 AS y, ItemLife_m * 30 AS m, ItemLife_d, ItemLife_y * 365 + ItemLife_m * 30 + ItemLife_d AS sumdate, ProductType_Index,"
                strSQL &= "             ProductType_Id, Description, add_by, add_date, add_branch, update_by, update_date, update_branch, status_id, ItemLife_y, ItemLife_m"
                strSQL &= "  FROM       dbo.ms_ProductType where status_id <> -1  "
                strCriteria = pFilterValue
            Else

            End If

            ' The sort is appended after the criteria, so a filter must not carry its own ORDER
            ' BY.
            SetSQLString = strSQL & strCriteria & " Order By Description ASC "
            ' Connect, fill, then take the table. disconnectDB in Finally runs even when the query
            ' throws, and the exception is rethrown to the caller.
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Returns every column of every live product type, sorted by Description. The SQL text is
    ''' fixed and does not include either argument.
    ''' </summary>
    Public Sub SearchData(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim strCriteria As String = ""
        Try
            strSQL = "SELECT     dbo.ms_ProductType.*"
            strSQL &= " FROM dbo.ms_ProductType  "
            strSQL &= "WHERE     (status_id <> - 1)  "
            SetSQLString = strSQL & " Order By Description"
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the whole VIEW_MS_ProductType_WithItemLife view and appends pFilterValue exactly as
    ''' given, so a filter must supply its own WHERE keyword. No status_id condition is added here.
    ''' </summary>
    Public Sub SearchProductDate(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim strCriteria As String = ""
        Try
            If ColumnName = "" Then
                strSQL = " SELECT * FROM VIEW_MS_ProductType_WithItemLife"
                strCriteria = pFilterValue
            Else

            End If
            SetSQLString = strSQL & strCriteria
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Lists live product types that have no row in tb_Zone_ProductType for the given zone, sorted
    ''' by ProductType_Id. Single quotes in ZoneIndex are doubled, so a value such as A'1 becomes
    ''' A''1 and stays inside the string literal.
    ''' </summary>
    Public Sub GetProductTypeZoneConfig(ByVal ZoneIndex As String)
        Dim strSQL As String = ""
        Try
            strSQL = " SELECT ProductType_Index,ProductType_Id,Description "
            strSQL &= " FROM ms_ProductType "
            strSQL &= " WHERE status_id != -1 "
            strSQL &= " AND ProductType_Index not in (select ProductType_Index from tb_Zone_ProductType WHERE Zone_Index = '" & Replace(ZoneIndex, "'", "''") & "')"
            SetSQLString = strSQL & " Order by ProductType_Id"
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Loads the live row whose ProductType_Id equals pFilterValue. It matches on the code, not on
    ''' ProductType_Index. Quotes are doubled in the same way as in the other literal filters.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim strSQL As String = " SELECT     *    FROM       ms_ProductType "
            Dim strCriteria As String = ""
            strCriteria &= " WHERE  ms_ProductType.ProductType_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"
            SetSQLString = strSQL & strCriteria
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Selects by ProductType_Index with no status condition, so soft-deleted rows come back as
    ''' well. pFilterValue follows the WHERE clause and needs a leading AND to narrow the result
    ''' further.
    ''' </summary>
    Public Sub SearchProducttype(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal ProductType_Index As String)
        Dim strSQL As String = ""
        Dim strCriteria As String = ""
        Try
            If ColumnName = "" Then
                strSQL = "SELECT     *    FROM       ms_ProductType where ProductType_Index ='" & Replace(ProductType_Index, "'", "''") & "'"
                strCriteria = pFilterValue
            Else

            End If
            SetSQLString = strSQL & strCriteria
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' The parameterless overload returns all live types except the row whose index is '0'.
    ''' </summary>
    Public Sub getProductType()
        Dim strSQL As String = ""
        Dim strCriteria As String = ""

        Try

            strSQL = " SELECT    *    FROM      ms_ProductType where  ProductType_Index not in ('0') and status_id  not in (-1) "

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' strAND is appended right after the status filter. For example, " AND ProductType_Id LIKE
    ''' 'A%'" produces "where status_id not in (-1) AND ProductType_Id LIKE 'A%'". Unlike the
    ''' parameterless overload, this one keeps the row whose index is '0'.
    ''' </summary>
    Public Sub getProductType(ByVal strAND As String)
        Dim strSQL As String = ""
        Try

            strSQL = " SELECT    *    FROM      ms_ProductType where status_id  not in (-1) "

            SetSQLString = strSQL & strAND
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same filters as the parameterless getProductType, narrowed to one index. An index
    ''' of '0' or a soft-deleted type therefore yields an empty table.
    ''' </summary>
    Public Sub SearchProductTypeForAutosku(ByVal ProductType_Index As String)
        Dim strSQL As String = ""
        Dim strCriteria As String = ""
        Try

            strSQL = " SELECT    *    FROM      ms_ProductType where  ProductType_Index not in ('0') and status_id  not in (-1) and ProductType_Index ='" & Replace(ProductType_Index, "'", "''") & "' "

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


#End Region

#Region " Insert & Update & Delete Function"

    ''' <summary>
    ''' Inserts a row built from the fields SaveData has just set. add_date comes from the server's
    ''' getdate(), while add_by and add_branch come from WV_UserName and WV_Branch_ID rather than
    ''' from the Add_ properties. Returns True whenever the command does not throw, and any error
    ''' propagates.
    ''' </summary>
    Private Function InsertProductType_Master() As Boolean
        Dim objsysno As Sy_AutoNumber
        Dim strSQL As String
        Try
            ' A blank or whitespace-only ID is replaced with one from Sy_AutoNumber.getSys_ID.
            ' This happens after SaveData has run the duplicate check on the value it was given.
            If Trim(ProductType_Id) = "" Then
                objsysno = New Sy_AutoNumber
                ProductType_Id = objsysno.getSys_ID("ProductType_Id")
                _productType_Id = ProductType_Id
                objsysno = Nothing
            End If
            strSQL = " insert into ms_ProductType (ProductType_Index,ProductType_Id,Description,add_by,add_date,add_branch,itemLife_y,itemLife_m,itemLife_d) "
            strSQL &= " values (@ProductType_Index,@ProductType_Id ,@description,@add_by,getdate(),@add_branch,@itemLife_y,@itemLife_m,@itemLife_d)"
            strSQL = strSQL
            ' SQLServerCommand is also used by the ID checks, which leave their own parameters on
            ' it, so the insert clears the collection before binding its eight values.
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = ProductType_Index
                .Parameters.Add("@ProductType_Id", SqlDbType.VarChar, 50).Value = ProductType_Id
                .Parameters.Add("@description", SqlDbType.VarChar, 200).Value = _description
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Parameters.Add("@itemLife_y", SqlDbType.Int).Value = _itemLife_y
                .Parameters.Add("@itemLife_m", SqlDbType.Int).Value = _itemLife_m
                .Parameters.Add("@itemLife_d", SqlDbType.Int).Value = _itemLife_d
            End With
            ' The command text, command type and execution kind are all set before connectDB and
            ' EXEC_Command run, in the same order as in the other write methods.
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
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
    ''' Finds the row by _productType_Index, which SaveData sets from its argument in UPDATE mode,
    ''' so the ProductType_Id code itself can be changed. Only Description is bound as a parameter.
    ''' The user name, ID, branch and shelf-life values are written into the SQL text, with quotes
    ''' doubled in the text values.
    ''' </summary>
    Private Function UpdateProductType_Master() As Boolean
        Dim strSQL As String
        Try
            strSQL = "update ms_ProductType set ProductType_Id='" & Replace(_productType_Id, "'", "''") & "' ,Description=@description"
            strSQL &= ",Update_by = '" & Replace(WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= '" & WV_Branch_ID.ToString & "' "
            strSQL = strSQL & ",ItemLife_y= '" & _itemLife_y & "'"
            strSQL = strSQL & ",ItemLife_m= '" & _itemLife_m & "'"
            strSQL = strSQL & ",ItemLife_d= '" & _itemLife_d & "'"
            strSQL &= " WHERE ProductType_Index='" & Replace(_productType_Index, "'", "''") & "' "
            strSQL = strSQL

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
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
    ''' Soft delete: it sets status_id to -1 and stamps the update columns, so the filtered reads
    ''' stop returning the row while the row itself remains. As a side effect the given index is
    ''' stored in _productType_Index.
    ''' </summary>
    Public Function DeleteProductType_Master(ByVal ProductType_Index As String) As Boolean
        _productType_Index = ProductType_Index
        Dim strSQL As String
        Try
            strSQL = "update ms_ProductType set status_id = -1"
            strSQL &= ",Update_by = '" & Replace(WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & WV_Branch_ID & " "
            strSQL &= " WHERE productType_Index='" & Replace(_productType_Index, "'", "''") & "' "
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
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

#Region "isExist & isCheck"

    ''' <summary>
    ''' Counts live rows that have this ProductType_Id. Soft-deleted rows are not counted, so a
    ''' deleted code can be reused. A result of "0" or empty text returns False, and any other
    ''' count, such as "2", returns True.
    ''' </summary>
    Public Function isExistID(ByVal _size_Id As String) As Boolean
        'Check ID Script Running
        Dim strSQL As String
        Try
            strSQL = " select count(*) from ms_ProductType where ProductType_Id = @ProductType_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ProductType_Id", SqlDbType.VarChar, 20).Value = _size_Id

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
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
    ''' Runs the same count as isExistID, except that the ID is bound as VarChar with size 15
    ''' instead of 20. The result maps to True or False in the same way.
    ''' </summary>
    Public Function isChckID(ByVal _ProductType_Id As String) As Boolean
        'Check ID Script Running
        Dim strSQL As String
        Try
            strSQL = " select count(*) from ms_ProductType where ProductType_Id = @ProductType_Id  and status_id <> -1"
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ProductType_Id", SqlDbType.VarChar, 15).Value = _ProductType_Id

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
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
    ''' Reports whether another live row already uses _ProductType_Id, leaving out rows whose code
    ''' is _ProductType_IdForEdit. For example, renaming A01 to B02 passes "B02" and "A01", and the
    ''' result is True only if some other live row already has B02. Passing the same code for both
    ''' arguments always counts 0 and returns False.
    ''' </summary>
    Public Function isChckIDforEdit(ByVal _ProductType_Id As String, ByVal _ProductType_IdForEdit As String) As Boolean
        'Check ID Script Running
        Dim strSQL As String
        Try
            strSQL = " select count(*) from ms_ProductType where ProductType_Id = @ProductType_Id and ProductType_Id <> @ProductType_IdForEdit and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@ProductType_Id", SqlDbType.VarChar, 15).Value = _ProductType_Id
            SQLServerCommand.Parameters.Add("@ProductType_IdForEdit", SqlDbType.VarChar, 15).Value = _ProductType_IdForEdit

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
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
#End Region
#End Region

#End Region

#Region "Save Data"
    ''' <summary>
    ''' Entry point for writes. The parameters share the fields' names, so the fields are reached
    ''' with Me. In ADDNEW mode a fresh index comes from getSys_Value and the _ProductType_Index
    ''' argument is ignored, while in UPDATE mode that argument selects the row. Returns False if
    ''' the ID already exists or if the mode is neither ADDNEW nor UPDATE. Returns True after a
    ''' write that did not throw, and rethrows database errors.
    ''' </summary>
    Public Function SaveData( _
    ByVal _ProductType_Index As String, _
    ByVal _ProductType_Id As String, _
    ByVal _description As String, _
    ByVal _itemLife_y As Integer, _
    ByVal _itemLife_m As Integer, _
    ByVal _itemLife_d As Integer) As Boolean

        Dim blnResult As Boolean

        Me._productType_Id = _ProductType_Id
        Me._description = _description
        Me._itemLife_d = _itemLife_d
        Me._itemLife_m = _itemLife_m
        Me._itemLife_y = _itemLife_y

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim objsysno As New Sy_AutoNumber
                ' The new index is requested before the duplicate check, so it is taken from
                ' Sy_AutoNumber even when the insert is then refused.
                Me._productType_Index = objsysno.getSys_Value("ProductType_Index")
                objsysno = Nothing
            Case enuOperation_Type.UPDATE
                Me._productType_Index = _ProductType_Index
        End Select


        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' check duplicate ID 
                    Dim blnChk As Boolean = isExistID(_ProductType_Id)
                    ' A duplicate live ID returns False without raising an error, and the caller
                    ' decides how to report it.
                    If blnChk Then
                        blnResult = False
                    Else
                        blnChk = InsertProductType_Master()
                        If blnChk Then
                            blnResult = True
                        Else
                            blnResult = False
                        End If
                    End If

                ' No duplicate check runs on update. A caller can use isChckIDforEdit first if the
                ' code is being changed.
                Case enuOperation_Type.UPDATE

                    Dim blnChk As Boolean = UpdateProductType_Master()
                    If blnChk Then
                        blnResult = True
                    Else
                        blnResult = False
                    End If
                ' Any other mode, including DELETE and SEARCH, leaves blnResult at its default of
                ' False.
                Case Else

            End Select

        Catch ex As Exception
            Throw ex
        End Try
        Return blnResult
    End Function

#End Region

End Class
''' <summary>
''' Follows the same pattern for ms_Province, with a single province text column and no shelf life.
''' Its mode also comes only from the constructor, and SaveData switches on ADDNEW and UPDATE.
''' </summary>
Public Class ms_Province : Inherits DBType_SQLServer

#Region "Variable Declarations"
    ''' <summary>
    ''' Starts empty and is replaced by each search, in the same way as in ms_ProductType.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String
    Private _province_Index As String
    Private _province_Id As String
    Private _province As String
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer

    ''' <summary>
    ''' The constructor sets this mode, and SaveData reads it twice: once to choose the index and
    ''' once to choose the write.
    ''' </summary>
    Private objStatus As enuOperation_Type

#End Region

#Region "Property Declarations"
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
    Public Property Province_Index() As String
        Get
            Return _province_Index
        End Get
        Set(ByVal Value As String)
            _province_Index = Value
        End Set
    End Property
#Region "  Oracle nuber  "
    Public Property Province_Id() As String
        Get
            Return _province_Id
        End Get
        Set(ByVal Value As String)
            _province_Id = Value
        End Set
    End Property
    Public Property Province() As String
        Get
            Return _province
        End Get
        Set(ByVal Value As String)
            _province = Value
        End Set
    End Property
#End Region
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
#Region "Enumerations"
    ''' <summary>
    ''' ADDNEW to NULL take 0 to 4, and the named members start at 100. Delete_Type equals DELETE
    ''' (2), so an instance built with it makes SaveData return False.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        Adm_User_by_Click = 100
        Delete_Type = DELETE
        DropDownList = 101
        SearchWithCondition = 102
        Select_Type = 103
        SelectAll = 104
        Show_Form = 105
        UseForWCF = 106
        Viewdata = 107
    End Enum
#End Region

#Region "Initial Object"
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        MyBase.New()
        objStatus = Operation_Type
    End Sub

#End Region
#Region "Overide Function"

#Region "Search Function"
    ''' <summary>
    ''' Returns all live provinces ordered by name. The ORDER BY is already part of the base text,
    ''' and strCriteria is set to empty, so pFilterValue does not reach the SQL.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim strSQL As String = ""
        Dim strCriteria As String = ""
        Try
            If ColumnName = "" Then
                strSQL = " SELECT     *    FROM       ms_Province where status_id != -1 Order by  Province ASC "
                strCriteria = ""
            Else

            End If

            SetSQLString = strSQL & strCriteria
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the live province whose Province_Id equals pFilterValue, with single quotes doubled.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)
        Try
            Dim strSQL As String = " SELECT     *    FROM       ms_Province "
            Dim strCriteria As String = ""
            strCriteria &= " WHERE  ms_Province.Province_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"
            SetSQLString = strSQL & strCriteria
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Selects by Province_Index with no status condition, so a soft-deleted province is returned
    ''' too. pFilterValue is appended after the WHERE clause and needs a leading AND.
    ''' </summary>
    Public Sub SearchProvince(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Province_Index As String)
        Dim strSQL As String = ""
        Dim strCriteria As String = ""
        Try
            If ColumnName = "" Then
                strSQL = "SELECT     *    FROM     ms_Province where Province_Index ='" & Replace(Province_Index, "'", "''") & "'"
                strCriteria = pFilterValue
            Else

            End If
            SetSQLString = strSQL & strCriteria
            connectDB()
            EXEC_DataAdapter()
            _dataTable = getDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

#End Region

#Region " Insert & Update & Delete Function"


#Region "isExist & isCheck"

    ''' <summary>
    ''' Counts live provinces with this Province_Id, binding it as VarChar 15. A result of "0" or
    ''' empty text gives False, and anything else gives True.
    ''' </summary>
    Public Function isChckID(ByVal _Province_Id As String) As Boolean
        'Check ID Script Running
        Dim strSQL As String
        Try
            strSQL = " select count(*) from ms_Province where Province_Id = @Province_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Province_Id", SqlDbType.VarChar, 15).Value = _Province_Id

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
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
#End Region

    ''' <summary>
    ''' Inserts the province from the fields SaveData set. The index comes from getSys_Value in
    ''' ADDNEW mode, and add_date, add_by and add_branch are taken in the same way as for product
    ''' types.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim objsysno As Sy_AutoNumber
        Dim strSQL As String
        Try
            ' A blank ID is replaced with one from getSys_ID("province_Id") before the insert,
            ' after SaveData has already checked the blank value for duplicates.
            If Trim(_province_Id) = "" Then
                objsysno = New Sy_AutoNumber
                _province_Id = objsysno.getSys_ID("province_Id")
                _province_Id = _province_Id
                objsysno = Nothing
            End If
            strSQL = " insert into ms_Province (province_Index,province_Id,province,add_by,add_date,add_branch) "
            strSQL &= " values (@province_Index,@province_Id ,@province,@add_by,getdate(),@add_branch)"
            strSQL = strSQL
            ' Clears whatever parameters an earlier check left on the command, then binds the five
            ' insert values.
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@province_Index", SqlDbType.VarChar, 13).Value = _province_Index
                .Parameters.Add("@province_Id", SqlDbType.VarChar, 50).Value = _province_Id
                .Parameters.Add("@province", SqlDbType.VarChar, 255).Value = _province
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
            End With
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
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
    ''' Binds no parameters: province_Id, province and the user name are written into the SQL text
    ''' with quotes doubled, and the branch is written as a bare number. The row is found by
    ''' _province_Index.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim strSQL As String
        Try
            strSQL = "update ms_Province set province_Id='" & Replace(_province_Id, "'", "''") & "' ,province='" & Replace(_province, "'", "''") & "'"
            strSQL &= ",Update_by = '" & Replace(WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & WV_Branch_ID & " "
            strSQL &= " WHERE province_Index='" & Replace(_province_Index, "'", "''") & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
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
    ''' Soft delete: it sets status_id to -1 and stamps the update columns. It also stores the given
    ''' index in _province_Index.
    ''' </summary>
    Public Function Delete_Master(ByVal province_Index As String) As Boolean
        _province_Index = province_Index
        Dim strSQL As String
        Try

            strSQL = "update ms_Province set status_id = -1"
            strSQL &= ",Update_by = '" & Replace(WV_UserName, "'", "''") & "'"
            strSQL &= ",update_date=getdate() "
            strSQL &= ",update_branch= " & WV_Branch_ID & " "
            strSQL &= " WHERE province_Index='" & Replace(_province_Index, "'", "''") & "' "
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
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
    ''' Same live-row count as isChckID, but with the ID bound as VarChar 20. SaveData uses this
    ''' method for its duplicate check.
    ''' </summary>
    Public Function isExistID(ByVal _province_Id As String) As Boolean
        'Check ID Script Running
        Dim strSQL As String
        Try
            strSQL = " select count(*) from ms_Province where province_Id = @province_Id and status_id <> -1 "
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@province_Id", SqlDbType.VarChar, 20).Value = _province_Id

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Text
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

#End Region
#End Region
    ''' <summary>
    ''' Copies the ID and name into the fields, then chooses the index: a new one from Sy_AutoNumber
    ''' in ADDNEW mode, or the given one in UPDATE mode. Returns False for a duplicate ID or for any
    ''' other mode, returns True after a write that did not throw, and rethrows errors.
    ''' </summary>
    Public Function SaveData( _
    ByVal _province_Index As String, _
    ByVal _province_Id As String, _
    ByVal _province As String) As Boolean

        Dim blnResult As Boolean

        Me._province_Id = _province_Id
        Me._province = _province

        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim objsysno As New Sy_AutoNumber
                ' Taken before the duplicate check, so an index is drawn even when the insert is
                ' refused.
                Me._province_Index = objsysno.getSys_Value("province_Index")
                objsysno = Nothing
            Case enuOperation_Type.UPDATE
                Me._province_Index = _province_Index
        End Select


        Try
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    ' check duplicate ID 
                    Dim blnChk As Boolean = isExistID(_province_Id)
                    ' A duplicate live province ID returns False instead of raising an error.
                    If blnChk Then
                        blnResult = False
                    Else
                        blnChk = Insert_Master()
                        If blnChk Then
                            blnResult = True
                        Else
                            blnResult = False
                        End If
                    End If

                Case enuOperation_Type.UPDATE
                    Dim blnChk As Boolean = Update_Master()
                    If blnChk Then
                        blnResult = True
                    Else
                        blnResult = False
                    End If
                ' Modes other than ADDNEW and UPDATE fall through, leaving blnResult at False.
                Case Else

            End Select
        Catch ex As Exception
            Throw ex

        End Try
        Return blnResult
    End Function

End Class
