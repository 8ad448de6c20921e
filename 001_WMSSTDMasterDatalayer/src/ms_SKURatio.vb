' Reads and writes ms_SKURatio rows, each tying an SKU (sku_Index) to a package (package_Index)
' with a numeric ratio, through the inherited SQL Server helpers. Every read builds SQL text,
' hands it to SetSQLString, opens the connection, runs EXEC_DataAdapter, copies GetDataTable into
' _dataTable for the DataTable property, and disconnects in Finally. Writes go through SaveData,
' whose path is fixed by the operation type given to the constructor. ADDNEW takes a new key from
' Sy_AutoNumber, refuses a live duplicate via isExistID, then runs Insert_Master; UPDATE runs
' Update_Master on the caller's key. Delete_AllRatio only flags rows with status_id -1, and every
' read except SelectData and Delete_Master's lookup-free delete skips flagged rows.
Imports System.Data.SqlClient
Imports WMS_STD_Formula

Public Class ms_SKURatio
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region " Enumeration "
    ''' <summary>
    ''' ADDNEW through NULL take the implicit values 0 to 4; only ADDNEW and UPDATE change what
    ''' SaveData does.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        NULL
        All = 100
        Browse = 101
        SkipPaging = 102
        View = 103
    End Enum
#End Region

#Region " Private Member Variables"
    ''' <summary>
    ''' Replaced by each select method with its query result; starts as an empty table.
    ''' </summary>
    Private _dataTable As New DataTable
    ''' <summary>
    ''' Set only by isExistID, to the text of its count(*) result.
    ''' </summary>
    Private _scalarOutput As String

    'Property 
    Private _skuratio_Index As String
    Private _sku_Index As String
    Private _package_Index As String
    Private _ratio As Double


    Private _add_by As String
    Private _add_date As DateTime
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As DateTime
    Private _update_branch As Integer

    ''' <summary>
    ''' Fixed in the constructor and read twice by SaveData to choose between key generation plus
    ''' insert and update.
    ''' </summary>
    Private objStatus As enuOperation_Type
#End Region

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

    Public Property SkuRatio_Index() As String
        Get
            Return _skuratio_Index
        End Get
        Set(ByVal Value As String)
            _skuratio_Index = Value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _sku_Index
        End Get
        Set(ByVal Value As String)
            _sku_Index = Value
        End Set
    End Property
    Public Property Package_Index() As String
        Get
            Return _package_Index
        End Get
        Set(ByVal Value As String)
            _package_Index = Value
        End Set
    End Property
  
    Public Property Ratio() As Double
        Get
            Return _ratio
        End Get
        Set(ByVal Value As Double)
            _ratio = Value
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

    Public Property Add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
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

    Public Property Update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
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

#Region "Constructor"

    Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
    End Sub

#End Region

#Region " PUBLIC SELECT Method "

    ''' <summary>
    ''' ColumnName carries an sku_Index value, not a column name; when it is empty, every live ratio
    ''' is returned with its package description. Replace doubles single quotes so the value stays
    ''' inside the literal, e.g. O'B becomes 'O''B'.
    ''' </summary>
    Public Sub SearchData_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim StrSQL As String = ""
        Dim StrWhere As String = ""

        Try
            If ColumnName = "" Then
                StrSQL = "select *, package.description"
                StrSQL += " from ms_skuratio ratio,ms_package package"
                StrSQL += " where(Ratio.package_index = package.package_index) and ratio.status_id != -1"
            Else
                StrSQL = "select *, package.description"
                StrSQL += " from ms_skuratio ratio,ms_package package"
                StrSQL += " where(Ratio.package_index = package.package_index)"
                StrSQL += " and Ratio.sku_Index ='" & Replace(ColumnName, "'", "''") & "' and ratio.status_id != -1"
            End If

            SetSQLString = StrSQL & StrWhere
            connectDB()

            EXEC_DataAdapter()

            'Return dataTable
            _dataTable = GetDataTable

        Catch ex As System.Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try


    End Sub

    ''' <summary>
    ''' Joins ms_Package twice: package is the ratio's own package, and ms_Package_1 is the SKU's
    ''' main package, returned as package_main. Rows with status_id -1 or 2 are dropped, and so are
    ''' rows where either package is an item package (isItem_Package &lt;&gt; 0).
    ''' </summary>
    Public Sub SearchData2_Click(ByVal ColumnName As String, ByVal pFilterValue As String)
        Dim StrSQL As String = ""
        Dim StrWhere As String = ""

        Try
            If ColumnName = "" Then
                StrSQL = " SELECT     *, ms_Package_1.Description AS package_main"
                StrSQL += " FROM         dbo.ms_SKURatio ratio INNER JOIN"
                StrSQL += "      dbo.ms_Package package ON ratio.Package_Index = package.Package_Index INNER JOIN"
                StrSQL += "      dbo.ms_SKU ON ratio.Sku_Index = dbo.ms_SKU.Sku_Index INNER JOIN"
                StrSQL += "      dbo.ms_Package ms_Package_1 ON dbo.ms_SKU.Package_Index = ms_Package_1.Package_Index"
                ' Repeats the join condition already in the ON clause, so the filtering comes only
                ' from the status and isItem_Package tests.
                StrSQL += " where(Ratio.package_index = package.package_index) and ratio.status_id != -1 and ratio.status_id != 2 and  (package.isItem_Package = 0) AND (ms_Package_1.isItem_Package = 0)"
            Else
                StrSQL = " SELECT     *, ms_Package_1.Description AS package_main"
                StrSQL += " " & vbTab & vbTab & vbTab & ",isnull(package.DimensionType_Index,'') as DimensionType_Index "
                StrSQL += "             ,isnull(ms_dimensionType.DimensionType_id,'')as DimensionType_id"
                StrSQL += " FROM         dbo.ms_SKURatio ratio INNER JOIN"
                StrSQL += "      dbo.ms_Package package ON ratio.Package_Index = package.Package_Index INNER JOIN"
                StrSQL += "      dbo.ms_SKU ON ratio.Sku_Index = dbo.ms_SKU.Sku_Index INNER JOIN"
                StrSQL += "      dbo.ms_Package ms_Package_1 ON dbo.ms_SKU.Package_Index = ms_Package_1.Package_Index"
                ' With a key, the filters below are appended to this last ON clause instead of a
                ' WHERE; for inner joins this filters the same rows. A ratio whose package has no
                ' matching ms_dimensionType row is dropped from the keyed result.
                StrSQL += "     INNER JOIN" & vbTab & vbTab & "dbo.ms_dimensionType on package.dimensionType_index = ms_dimensionType .dimensionType_index"
                StrSQL += " AND Ratio.sku_Index ='" & Replace(ColumnName, "'", "''") & "' and ratio.status_id != -1 and ratio.status_id != 2 and  (package.isItem_Package = 0) AND (ms_Package_1.isItem_Package = 0)"
                ' Leaves out the ratio for the SKU's own main package. For example, with main
                ' package P1 and ratios for P1 and P2, only the P2 row comes back.
                StrSQL += " AND ratio.Package_Index <> ms_SKU.Package_Index"
            End If

            SetSQLString = StrSQL & StrWhere
            connectDB()

            EXEC_DataAdapter()

            'Return dataTable
            _dataTable = GetDataTable

        Catch ex As System.Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try


    End Sub

    ''' <summary>
    ''' Returns the bare ms_SKURatio columns for one SKU's live ratios, with no package join.
    ''' </summary>
    Public Sub SelectData_For_Sku(ByVal pFilterValue As String)


        Try
            Dim strSQL As String = " SELECT     *    FROM       ms_SKURatio "
            Dim StrWhere As String = ""

            StrWhere += " WHERE  ms_SKURatio.sku_Index = '" & Replace(pFilterValue, "'", "''") & "' and status_id != -1"

            SetSQLString = strSQL & StrWhere
            connectDB()

            EXEC_DataAdapter()

            'Return dataTable
            _dataTable = GetDataTable

        Catch ex As System.Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Narrows SelectData_For_Sku to one SKU and package pair. isExistID runs the same live-row
    ''' test as a count.
    ''' </summary>
    Public Sub SelectData_ByPackage(ByVal sku_index As String, ByVal package_index As String)

        Try
            Dim strSQL As String = " SELECT     *    FROM       ms_SKURatio "
            Dim StrWhere As String = ""

            StrWhere += " WHERE  ms_SKURatio.sku_Index = '" & Replace(sku_index, "'", "''") & "' and status_id != -1"
            StrWhere += " and Package_Index = '" & Replace(package_index, "'", "''") & "'"

            SetSQLString = strSQL & StrWhere
            connectDB()

            EXEC_DataAdapter()

            'Return dataTable
            _dataTable = GetDataTable

        Catch ex As System.Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' pstrWhere is appended verbatim after WHERE 1=1, so it must begin with AND, e.g. " AND
    ''' ms_skuRatio.sku_Index = 'X'". An empty string returns every joined row, including rows
    ''' flagged with status_id -1.
    ''' </summary>
    Public Sub SelectData(ByVal pstrWhere As String)

        Try

            Dim StrSQL As String = " select * from ms_skuRatio inner join ms_package on ms_skuRatio.package_Index = ms_package.package_Index "

            If pstrWhere <> "" Then

                StrSQL &= " WHERE 1=1 " & pstrWhere

            End If
            SetSQLString = StrSQL
            connectDB()

            EXEC_DataAdapter()

            'Return dataTable
            _dataTable = GetDataTable

        Catch ex As System.Exception
            Throw (ex)
        Finally
            disconnectDB()

        End Try

    End Sub


#End Region


#Region "PRIVATE UPDATE Method "

    ''' <summary>
    ''' Returns True or throws, never False. add_date comes from the server's getdate(), while
    ''' add_by and add_branch come from WV_UserName and WV_Branch_ID rather than from the Add_by and
    ''' Add_branch properties.
    ''' </summary>
    Private Function Insert_Master() As Boolean
        Dim StrSQL As String
        Try
            StrSQL = " insert into ms_SKURatio (skuratio_Index,sku_Index,package_Index,ratio,add_by,add_date,add_branch) "
            StrSQL += " values (@skuratio_Index,@sku_Index,@package_Index ,@ratio,@add_by,getdate(),@add_branch)"
            StrSQL = StrSQL

            With SQLServerCommand
                ' SQLServerCommand still holds the two parameters isExistID added when SaveData
                ' checked for a duplicate, so they are cleared before this insert's own set is
                ' added.
                .Parameters.Clear()
                .Parameters.Add("@skuratio_Index", SqlDbType.VarChar, 13).Value = _skuratio_Index
                .Parameters.Add("@sku_Index", SqlDbType.VarChar, 13).Value = _sku_Index
                .Parameters.Add("@package_Index", SqlDbType.VarChar, 13).Value = _package_Index
                .Parameters.Add("@ratio", SqlDbType.Float).Value = _ratio

                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
            End With

            SetSQLString = StrSQL
            SetCommandType = enuCommandType.CommandText
            ' EXEC.com runs the command without reading a result. isExistID instead uses EXEC.sca
            ' and then reads GetScalarOutput.
            SetEXEC_TYPE = EXEC.com
            connectDB()
            EXEC_Command()

            Return True

        Catch ex As System.Exception
            Throw (ex)

        Finally
            disconnectDB()
            StrSQL = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Rewrites sku, package, ratio and the update audit columns of the row matching
    ''' skuratio_Index. add_* and status_id are left alone, so a flagged row stays flagged. The
    ''' count of changed rows is not checked, so an unknown key still returns True.
    ''' </summary>
    Private Function Update_Master() As Boolean
        Dim StrSQL As String
        Try

            StrSQL = "update ms_SKURatio "
            StrSQL += " Set package_Index=@package_Index"
            StrSQL += " ,ratio=@ratio"
            StrSQL += " ,sku_Index =@sku_Index"
            StrSQL += " ,Update_by =@Update_by"
            StrSQL += " ,update_date=getdate() "
            StrSQL += " ,update_branch=@update_branch"

            StrSQL += " WHERE skuratio_Index=@skuratio_Index"

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@skuratio_Index", SqlDbType.VarChar, 13).Value = _skuratio_Index
                .Parameters.Add("@package_Index", SqlDbType.VarChar, 13).Value = _package_Index
                .Parameters.Add("@sku_Index", SqlDbType.VarChar, 13).Value = _sku_Index
                .Parameters.Add("@ratio", SqlDbType.Float).Value = _ratio

                .Parameters.Add("@Update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID

            End With

            SetSQLString = StrSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.com
            connectDB()
            EXEC_Command()
            Return True

        Catch ex As System.Exception
            Throw (ex)
        Finally
            disconnectDB()
            StrSQL = Nothing
        End Try
    End Function

#End Region

#Region " Delete "

    ''' <summary>
    ''' Physically removes the single row with this key, unlike Delete_AllRatio, which only flags
    ''' rows.
    ''' </summary>
    Public Function Delete_Master(ByVal skuratio_Index As String) As Boolean

        _sku_Index = Sku_Index
        Dim StrSQL As String

        Try

            StrSQL = " Delete   From ms_SKURatio  WHERE skuratio_Index='" & Replace(skuratio_Index, "'", "''") & "' "

            SetSQLString = StrSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.com

            connectDB()

            EXEC_Command()

            Return True

        Catch ex As System.Exception
            Throw (ex)
        Finally
            disconnectDB()
            StrSQL = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Flags every ratio of the SKU with status_id -1 instead of deleting it. The flagged rows then
    ''' vanish from the search methods and from isExistID, so re-adding the same package inserts a
    ''' fresh row beside the flagged one.
    ''' </summary>
    Public Function Delete_AllRatio(ByVal sku_Index As String) As Boolean

        _sku_Index = sku_Index
        Dim StrSQL As String

        Try

            StrSQL = "update ms_SKURatio set status_id = -1"
            StrSQL &= " WHERE sku_Index='" & Replace(_sku_Index, "'", "''") & "' "
            SetSQLString = StrSQL
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.com

            connectDB()

            EXEC_Command()

            Return True

        Catch ex As System.Exception
            Throw (ex)
        Finally
            disconnectDB()
            StrSQL = Nothing
        End Try
    End Function

#End Region


#Region " PRIVATE IsExist Method "

    ''' <summary>
    ''' The parameters shadow the fields of the same names, so the count uses the arguments. Only
    ''' rows with status_id &lt;&gt; -1 are counted. For example, one flagged row plus one live row
    ''' for the pair gives 1, so the method returns True.
    ''' </summary>
    Private Function isExistID(ByVal _package_Index As String, ByVal _sku_Index As String) As Boolean

        Try
            Dim sqlCmd As String = " select count(*) from ms_SKURatio where package_Index = @package_Index  and sku_Index = @sku_Index AND status_id <> -1"

            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@package_Index", SqlDbType.VarChar, 20).Value = _package_Index
            SQLServerCommand.Parameters.Add("@sku_Index", SqlDbType.VarChar, 20).Value = _sku_Index

            SetSQLString = sqlCmd
            SetCommandType = enuCommandType.CommandText
            SetEXEC_TYPE = EXEC.sca

            connectDB()

            EXEC_Command()

            _scalarOutput = GetScalarOutput

            ' A blank scalar output is treated like a zero count.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            End If

            Return True

        Catch ex As System.Exception
            Throw (ex)
        Finally
            disconnectDB()
        End Try

    End Function


#End Region


#Region " PUBLIC SaveData Method "
    ''' <summary>
    ''' The parameters shadow the fields, hence Me. on the left. _ratio arrives as text and is
    ''' converted to Double on assignment, e.g. "12" becomes 12.0. Non-numeric text throws before
    ''' any database work. Any operation type other than ADDNEW or UPDATE passes both Select blocks
    ''' untouched and returns False.
    ''' </summary>
    Public Function SaveData(ByVal _skuratio_Index As String, ByVal _sku_Index As String, ByVal _package_Index As String, ByVal _ratio As String) As Boolean

        Me._sku_Index = _sku_Index
        Me._package_Index = _package_Index
        Me._ratio = _ratio

        'INSERT AUTO RUNNIG
        Select Case objStatus
            Case enuOperation_Type.ADDNEW
                Dim objSN As New WMS_STD_Formula.Sy_AutoNumber
                ' The new key is fetched before the duplicate check runs. A rejected duplicate
                ' therefore still calls getSys_Value.
                Me._skuratio_Index = objSN.getSys_Value("skuratio_Index") 'new  
                objSN = Nothing
            Case enuOperation_Type.UPDATE
                ' For other operation types, _skuratio_Index keeps whatever value it held before.
                Me._skuratio_Index = _skuratio_Index
        End Select

        Try

            Select Case objStatus

                Case enuOperation_Type.ADDNEW

                    Dim isExistEmp As Boolean = isExistID(_package_Index, _sku_Index)
                    ' A live row for the same package and SKU stops the insert, and the method
                    ' returns False with no database write.
                    If isExistEmp Then  'Already Exist 
                        Return (False)
                    End If

                    Dim result As Boolean = Insert_Master() ' Insert new

                    If result Then
                        Return (True)
                    Else
                        Return (False)
                    End If

                Case enuOperation_Type.UPDATE

                    Dim result As Boolean = Update_Master() ' Update data

                    If result Then
                        Return (True)
                    Else
                        Return (False)
                    End If

            End Select

        Catch ex As System.Exception
            Throw (ex)
        End Try

    End Function
#End Region

End Class
