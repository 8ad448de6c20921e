' Reads and writes package records in the ms_Package table through the SQL Server helper this
' class inherits. Query methods build SQL text, hand it to the helper, and store the rows in
' _dataTable, which callers read through DataTable. Scalar lookups store their result in
' _scalarOutput and turn it into a Boolean or an index. SaveData fills the fields and then inserts
' or updates, depending on the operation type fixed by the constructor. Deletion only sets
' status_id to -1, and most reads skip such rows; SelectData_ByIndex and SearchPackage do not.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_Formula.W_Module
Public Class ms_Package
    Inherits WMS_STD_Formula.DBType_SQLServer
#Region "Contructor"

    ''' <summary>
    ''' Holds the rows from the most recent query method on this instance. Each query replaces it,
    ''' so read it before running the next query.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' Raw text from the last scalar lookup (isChckID, getPackage_Index or isExistID). It is
    ''' Nothing until one of them runs.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property


    ''' <summary>
    ''' SaveData acts only on ADDNEW and UPDATE. With any other value it writes nothing and returns
    ''' "".
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
        Inquiry = 100
        PopUpSelect = 101
        Receive = 102
        SearchData = 103
        Show_All_by_Order_by_Desc = 104
        singleSearchByName = 105
    End Enum

    ''' <summary>
    ''' Created up front so that DataTable returns an empty table, not Nothing, before any query has
    ''' run.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String

    Private m_package_Index As String
    Private m_package_Id As String
    Private _description As String
    Private _Des_Package As String
    Private m_dimension_Hi As Double
    Private m_dimension_Wd As Double
    Private m_dimension_Len As Double
    Private _isItem_Package As Integer = 0
    Private _dimension_Unit_Id As String
    Private m_dimensionType_Index As String
    ''' <summary>
    ''' The write methods never read _add_by, _add_branch, _update_by or _update_branch. Those
    ''' columns take WV_UserName and WV_Branch_ID at execution time.
    ''' </summary>
    Private _add_by As String
    ''' <summary>
    ''' Add_date and Update_date are held only for callers. Insert_Master and Update_Master stamp
    ''' the row with the server's getdate() instead.
    ''' </summary>
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _Weight As Double
    Private _Barcode As String


    ''' <summary>
    ''' Set only by the constructors and has no setter, so a given instance either always inserts or
    ''' always updates when SaveData is called.
    ''' </summary>
    Private objStatus As enuOperation_Type


#End Region

#Region "Property"

    ''' <summary>
    ''' Key used in the WHERE clause of Update_Master and Delete_Master. SaveData overwrites it (a
    ''' new auto-number on ADDNEW) and so does Delete_Master.
    ''' </summary>
    Public Property Package_Index() As String
        Get
            Return m_package_Index
        End Get
        Set(ByVal Value As String)
            m_package_Index = Value
        End Set
    End Property

    Public Property Package_Id() As String
        Get
            Return m_package_Id
        End Get
        Set(ByVal Value As String)
            m_package_Id = Value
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
    Public Property Des_Package() As String
        Get
            Return _Des_Package
        End Get
        Set(ByVal Value As String)
            _Des_Package = Value
        End Set
    End Property
    Public Property Dimension_Hi() As Double
        Get
            Return m_dimension_Hi
        End Get
        Set(ByVal Value As Double)
            m_dimension_Hi = Value
        End Set
    End Property

    Public Property Dimension_Wd() As Double
        Get
            Return m_dimension_Wd
        End Get
        Set(ByVal Value As Double)
            m_dimension_Wd = Value
        End Set
    End Property

    Public Property Dimension_Len() As Double
        Get
            Return m_dimension_Len
        End Get
        Set(ByVal Value As Double)
            m_dimension_Len = Value
        End Set
    End Property

    Public Property Dimension_Unit_Id() As String
        Get
            Return _dimension_Unit_Id
        End Get
        Set(ByVal Value As String)
            _dimension_Unit_Id = Value
        End Set
    End Property
    Public Property DimensionType_Index() As String
        Get
            Return m_dimensionType_Index
        End Get
        Set(ByVal Value As String)
            m_dimensionType_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Integer value stored in the isItem_Package column. GetPopup_Search and GetItemPackage_Search
    ''' filter on the same column.
    ''' </summary>
    Public Property isItem_Package() As Integer
        Get
            Return _isItem_Package
        End Get
        Set(ByVal Value As Integer)
            _isItem_Package = Value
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

    Public Property Weight() As Double
        Get
            Return _Weight
        End Get
        Set(ByVal Value As Double)
            _Weight = Value
        End Set
    End Property

    Public Property Barcode() As String
        Get
            Return _Barcode
        End Get
        Set(ByVal Value As String)
            _Barcode = Value
        End Set
    End Property


#End Region

#Region "Method"

    ''' <summary>
    ''' Uses the NULL operation type, so an instance built this way can query and delete, but
    ''' SaveData on it returns "" without writing.
    ''' </summary>
    Public Sub New()
        Me.New(enuOperation_Type.NULL)
    End Sub

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        Me.objStatus = Operation_Type
    End Sub


    ''' <summary>
    ''' Only an empty ColumnName builds a query: every package whose status_id is not -1.
    ''' pFilterValue is not read here.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)

        Dim pSQLSelect As String = ""
        Dim pWhere As String = ""

        Try
            If ColumnName = "" Then
                pSQLSelect = " SELECT    *   FROM       ms_Package where status_id != -1 "
                pWhere = ""
            Else

            End If

            ' The SQL text must be set before connecting and executing. disconnectDB in Finally
            ' runs whether the query succeeds or throws.
            Me.SetSQLString = pSQLSelect & pWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Matches on Package_Id, the user-facing code, not on Package_Index, and excludes soft-deleted
    ''' rows. Single quotes are doubled so the value stays inside the literal: A'1 becomes WHERE
    ''' ms_Package.Package_Id = 'A''1'.
    ''' </summary>
    Public Sub SelectData_For_Edit(ByVal pFilterValue As String)

        Dim pSQLSelect As String
        Dim pWhere As String

        Try
            pSQLSelect = " SELECT     *    FROM       ms_Package "
            pWhere = ""
            pWhere &= " WHERE  ms_Package.Package_Id = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            Me.SetSQLString = pSQLSelect & pWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Has no status_id filter, so a row already marked -1 by Delete_Master is still returned.
    ''' </summary>
    Public Sub SelectData_ByIndex(ByVal Index As String)

        Dim pSQLSelect As String
        Dim pWhere As String = ""

        Try
            pSQLSelect = " SELECT     *    FROM       ms_Package "
            pWhere &= " WHERE  ms_Package.package_index = '" & Replace(Index, "'", "''") & "'"

            Me.SetSQLString = pSQLSelect & pWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()

            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' With an empty ColumnName, selects the row with the given Package_Index and appends
    ''' pFilterValue as-is. A non-empty filter must therefore start with something like " AND ...".
    ''' Soft-deleted rows are not excluded.
    ''' </summary>
    Public Sub SearchPackage(ByVal ColumnName As String, ByVal pFilterValue As String, ByVal Package_Index As String)

        Dim pSQLSelect As String = ""
        Dim pWhere As String = ""

        Try
            If ColumnName = "" Then
                pSQLSelect = "SELECT     *    FROM       ms_Package where Package_Index ='" & Replace(Package_Index, "'", "''") & "'"
                pWhere = pFilterValue
            Else

            End If

            Me.SetSQLString = pSQLSelect & pWhere
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Counts active rows with this Package_Id. The parameter is declared as 15 characters, so a
    ''' longer id is cut to that length before the comparison.
    ''' </summary>
    Public Function isChckID(ByVal _Package_Id As String) As Boolean

        Try
            Dim pSQL As String
            pSQL = " select count(*) from ms_Package where Package_Id = @Package_Id  and status_id <> -1"
            ' The command object belongs to the instance and every method reuses it, so parameters
            ' left by an earlier call are cleared first.
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Package_Id", SqlDbType.VarChar, 15).Value = _Package_Id
            Me.SetSQLString = pSQL
            Me.SetCommandType = enuCommandType.Command
            Me.SetEXEC_TYPE = EXEC.EXEC_Scalar
            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            ' A count of "0" or a blank result means no active row exists. Any positive count,
            ' such as "2" when duplicates exist, gives True.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try
    End Function
    ''' <summary>
    ''' Returns active packages that have no link to the given zone in tb_Zone_Package, sorted by
    ''' Package_Id. For example, with packages P1, P2 and P3 and only P2 linked to zone Z, the
    ''' result is P1 and P3.
    ''' </summary>
    Public Sub GetPackageZoneConfig(ByVal ZoneIndex As String)
        Dim pSQLSelect As String = ""
        Try

            pSQLSelect = " SELECT Package_Index,Package_Id,Description "
            pSQLSelect &= " FROM ms_Package "
            pSQLSelect &= " WHERE status_id != -1 "
            pSQLSelect &= " AND Package_Index not in (select Package_Index from tb_Zone_Package WHERE Zone_Index = '" & Replace(ZoneIndex, "'", "''") & "')"

            Me.SetSQLString = pSQLSelect & " Order by Package_Id"
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Looks up an active package by its exact Description. A Nothing scalar result is turned into
    ''' "", so callers test for an empty string rather than Nothing.
    ''' </summary>
    Public Function getPackage_Index(ByVal Description As String) As String

        Try
            Dim pSQL As String
            pSQL = " select Package_Index from ms_Package where Description = @Description and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Description", SqlDbType.NVarChar, 100).Value = Description
            Me.SetSQLString = pSQL
            Me.SetCommandType = enuCommandType.Command
            Me.SetEXEC_TYPE = EXEC.EXEC_Scalar
            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            If _scalarOutput Is Nothing Then
                Return ""
            Else
                Return _scalarOutput
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Groups active packages with the given isItem_Package by Description and sums their three
    ''' dimensions. Two "Box" rows with heights 10 and 5 yield one row, Box, with Dimension_Hi 15.
    ''' WhereString sits between the fixed filter and GROUP BY, so it must be empty or start with "
    ''' AND".
    ''' </summary>
    Public Sub GetPopup_Search(ByVal WhereString As String, ByVal isItem_Package As Integer)

        Dim pSQLSelect As String = ""
        Dim pGroup As String = ""

        Try
            pSQLSelect = "  SELECT Description,Sum(Dimension_Hi) as Dimension_Hi,sum(Dimension_Wd) as Dimension_Wd,sum(Dimension_Len) as Dimension_Len "
            pSQLSelect &= " FROM ms_Package "
            pSQLSelect &= " where status_id <> -1 and isItem_Package = '" & isItem_Package & "'"
            pGroup = " GROUP BY Description "

            Me.SetSQLString = pSQLSelect & WhereString & pGroup & " Order By Description ASC"
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Joins ms_SKU to ms_Package through the SKU's Item_Package_index. It returns every package
    ''' column plus Sku_Index for one SKU, limited to active packages with the given isItem_Package.
    ''' WhereString is appended after the SKU condition.
    ''' </summary>
    Public Sub GetItemPackage_Search(ByVal Sku_Index As String, ByVal isItem_Package As Integer, ByVal WhereString As String)

        Dim pSQLSelect As String = ""
        Try
            pSQLSelect = "  SELECT     ms_SKU.Sku_Index AS Sku_Index, ms_Package.*"
            pSQLSelect &= " FROM         ms_SKU INNER JOIN"
            pSQLSelect &= "           ms_Package ON ms_SKU.Item_Package_index = ms_Package.Package_Index"
            pSQLSelect &= " where ms_Package.status_id <> -1 and ms_Package.isItem_Package = '" & isItem_Package & "'"
            pSQLSelect &= " and ms_SKU.Sku_Index='" & Replace(Sku_Index, "'", "''") & "'"
            Me.SetSQLString = pSQLSelect & WhereString
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try

    End Sub
    ''' <summary>
    ''' Writes every field as a new row, with add_date set by getdate(). It returns m_package_Index,
    ''' so SaveData's non-empty check depends on the index having been set first. A database error
    ''' propagates as an exception rather than producing "".
    ''' </summary>
    Private Function Insert_Master() As String
        Dim pSQLInsert As String
        Try
            Try

                pSQLInsert = " insert into ms_Package (Package_Index,Package_Id,Description,Dimension_Hi,Dimension_Wd,Dimension_Len,add_by,add_date,add_branch,isItem_Package,Weight,Barcode,DimensionType_Index) "
                pSQLInsert += " values (@Package_Index,@Package_Id ,@description,@Dimension_Hi,@Dimension_Wd,@Dimension_Len,@add_by,getdate(),@add_branch,@isItem_Package,@Weight,@Barcode,@DimensionType_Index)"

                pSQLInsert = pSQLInsert

                With Me.SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 30).Value = m_package_Index
                    .Parameters.Add("@Package_Id", SqlDbType.VarChar, 30).Value = m_package_Id
                    .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                    .Parameters.Add("@Dimension_Hi", SqlDbType.Float).Value = m_dimension_Hi
                    .Parameters.Add("@Dimension_Wd", SqlDbType.Float).Value = m_dimension_Wd
                    .Parameters.Add("@Dimension_Len", SqlDbType.Float).Value = m_dimension_Len
                    .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@add_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@isItem_Package", SqlDbType.Int, 4).Value = _isItem_Package
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = _Weight
                    .Parameters.Add("@Barcode", SqlDbType.VarChar, 50).Value = _Barcode
                    .Parameters.Add("@DimensionType_Index", SqlDbType.NVarChar, 13).Value = m_dimensionType_Index

                End With

                Me.SetSQLString = pSQLInsert
                Me.SetCommandType = enuCommandType.Command
                Me.SetEXEC_TYPE = EXEC.EXEC_NonQuery
                Me.connectDB()
                Me.EXEC_Command()
                Return m_package_Index
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            ' The outer Finally disconnects even after the inner Catch rethrows.
            Me.disconnectDB()
            pSQLInsert = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Overwrites the editable columns of the row whose Package_Index equals m_package_Index and
    ''' stamps update_date with getdate(). If no row matches, nothing changes, yet the index is
    ''' still returned.
    ''' </summary>
    Private Function Update_Master() As String
        Dim pSQLUpdate As String
        Try
            Try
                pSQLUpdate = "update ms_Package set Package_Id=@Package_Id "
                pSQLUpdate &= ",Description=@Description"
                pSQLUpdate &= ",Dimension_Hi =@Dimension_Hi"
                pSQLUpdate &= ",Dimension_Wd =@Dimension_Wd"
                pSQLUpdate &= ",Dimension_Len =@Dimension_Len"
                pSQLUpdate &= ",DimensionType_Index =@DimensionType_Index"
                pSQLUpdate &= ",Barcode =@Barcode"
                pSQLUpdate &= ",Update_by =@Update_by"
                pSQLUpdate &= ",isItem_Package =@isItem_Package"
                pSQLUpdate &= ",update_date=getdate() "
                pSQLUpdate &= ",update_branch=@update_branch"
                pSQLUpdate &= ",Weight =@Weight"
                pSQLUpdate &= " WHERE Package_Index=@Package_Index"

                With Me.SQLServerCommand
                    .Parameters.Clear()
                    .Parameters.Add("@Package_Index", SqlDbType.VarChar, 30).Value = m_package_Index
                    .Parameters.Add("@Package_Id", SqlDbType.VarChar, 50).Value = m_package_Id
                    .Parameters.Add("@description", SqlDbType.VarChar, 100).Value = _description
                    .Parameters.Add("@Dimension_Hi", SqlDbType.Float).Value = m_dimension_Hi
                    .Parameters.Add("@Dimension_Wd", SqlDbType.Float).Value = m_dimension_Wd
                    .Parameters.Add("@Dimension_Len", SqlDbType.Float).Value = m_dimension_Len
                    .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Parameters.Add("@update_branch", SqlDbType.Int, 4).Value = WV_Branch_ID
                    .Parameters.Add("@isItem_Package", SqlDbType.Int, 4).Value = _isItem_Package
                    .Parameters.Add("@Weight", SqlDbType.Float, 8).Value = _Weight
                    .Parameters.Add("@Barcode", SqlDbType.VarChar, 50).Value = _Barcode
                    .Parameters.Add("@DimensionType_Index", SqlDbType.NVarChar, 30).Value = m_dimensionType_Index
                End With

                Me.SetSQLString = pSQLUpdate
                Me.SetCommandType = enuCommandType.Command
                Me.SetEXEC_TYPE = EXEC.EXEC_NonQuery
                Me.connectDB()
                Me.EXEC_Command()
                Return m_package_Index
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            Me.disconnectDB()
            pSQLUpdate = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Soft delete: the row stays in the table with status_id -1, which the filtered queries
    ''' exclude. It also stores the index in m_package_Index and returns True even when no row
    ''' matched.
    ''' </summary>
    Public Function Delete_Master(ByVal Package_Index As String) As Boolean

        Dim pSQLDelete As String
        m_package_Index = Package_Index
        Try
            pSQLDelete = "update ms_Package set status_id = -1"
            pSQLDelete = pSQLDelete & " WHERE package_Index=@Package_Index "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Package_Index", SqlDbType.VarChar, 30).Value = m_package_Index
            Me.SetSQLString = pSQLDelete
            Me.SetCommandType = enuCommandType.Command
            Me.SetEXEC_TYPE = EXEC.EXEC_NonQuery
            Me.connectDB()
            Me.EXEC_Command()
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
            pSQLDelete = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same count check as isChckID, but the parameter is declared as 20 characters, so ids up to
    ''' 20 characters are compared in full.
    ''' </summary>
    Public Function isExistID(ByVal _package_Id As String) As Boolean

        Try
            Dim pSQL As String
            pSQL = " select count(*) from ms_Package where Package_Id = @Package_Id and status_id <> -1 "
            Me.SQLServerCommand.Parameters.Clear()
            Me.SQLServerCommand.Parameters.Add("@Package_Id", SqlDbType.VarChar, 20).Value = _package_Id
            Me.SetSQLString = pSQL
            Me.SetCommandType = enuCommandType.Command
            Me.SetEXEC_TYPE = EXEC.EXEC_Scalar
            Me.connectDB()
            Me.EXEC_Command()

            _scalarOutput = Me.GetScalarOutput

            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()

        End Try
    End Function

    ''' <summary>
    ''' Copies the arguments into the fields, picks the key, and then inserts or updates according
    ''' to objStatus. When _DimensionType_Index is omitted, the default string is stored as given.
    ''' </summary>
    Public Function SaveData(ByVal _Package_Index As String, ByVal _Package_Id As String, ByVal _description As String, _
                            ByVal _Dimension_Hi As Double, _
                            ByVal _Dimension_Wd As Double, _
                            ByVal _Dimension_Len As Double, _
                            ByVal isItem_Package As Integer, _
                            ByVal pWeight As Double, _
                            ByVal pBarcode As String, _
                            Optional ByVal _DimensionType_Index As String = "0010000000002") As String
        m_package_Id = _Package_Id
        Me._description = _description
        m_dimension_Hi = _Dimension_Hi
        m_dimension_Wd = _Dimension_Wd
        m_dimension_Len = _Dimension_Len
        _isItem_Package = isItem_Package
        m_dimensionType_Index = _DimensionType_Index
        _Weight = pWeight
        _Barcode = pBarcode
        ' The key has to be settled before writing, because Insert_Master and Update_Master read
        ' m_package_Index. ADDNEW draws a new value from Sy_AutoNumber under "Package_Index",
        ' while UPDATE uses the caller's index. Other statuses leave the field as it was.
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim pAutoNum As New WMS_STD_Formula.Sy_AutoNumber
                m_package_Index = pAutoNum.getSys_Value("Package_Index")
                pAutoNum = Nothing
            Case enuOperation_Type.UPDATE
                m_package_Index = _Package_Index
        End Select

        'insert
        Try
            ' A write returns its index only when non-empty; otherwise SaveData returns "". Both
            ' write methods return m_package_Index, which on UPDATE equals the _Package_Index
            ' argument.
            Select Case objStatus
                Case enuOperation_Type.ADDNEW
                    If Insert_Master() <> "" Then
                        Return m_package_Index
                    Else
                        Return ""
                    End If
                Case enuOperation_Type.UPDATE
                    If Update_Master() <> "" Then
                        Return _Package_Index
                    Else
                        Return ""
                    End If

            End Select
        Catch ex As Exception
            Throw (ex)
        End Try
        ' Reached only when objStatus is neither ADDNEW nor UPDATE, in which case nothing was
        ' written.
        Return ""
    End Function
#End Region

End Class
