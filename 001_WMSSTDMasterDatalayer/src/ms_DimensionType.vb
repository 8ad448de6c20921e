' Reads and maintains rows of ms_DimensionType using helpers inherited from DBType_SQLServer. Each
' row column has a matching property, and Insert, Update and Delete build their parameters from
' those properties, so the caller sets the properties first and then calls the write method. Reads
' either store their result in _dataTable (GetAllAsDataTable) or return a table or scalar
' directly. The ratio and digit lookups substitute defaults of 1 and 4 when no value is found. A
' deletion only sets Status_Id to -1, and the status-filtered queries then leave the row out.
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Public Class ms_DimensionType

    Inherits DBType_SQLServer

#Region " Variable "

    ''' <summary>
    ''' Only GetAllAsDataTable fills this table. Insert, Update and Delete set it to Nothing, so
    ''' after a write DataTable returns Nothing until GetAllAsDataTable runs again.
    ''' </summary>
    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Private _DimensionType_Index As String

    Private _DimensionType_Id As String

    Private _Description As String

    ''' <summary>
    ''' Defaults to 0 when never set, so Insert writes status 0 unless the caller sets another
    ''' value. Status 0 is what GetAllAsDataTable selects, and -1 marks a deleted row.
    ''' </summary>
    Private _Status_Id As Int32

    ''' <summary>
    ''' Gives the sort order used by GetDimensionTypeData.
    ''' </summary>
    Private _Seq As Int32
    Private _Customer_Index As String
    Private _str1 As String
    Private _str2 As String

    Private _str3 As String

    Private _str4 As String
    Private _str5 As String

#End Region

#Region " Property "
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
    ''' Get or Set Property DimensionType_Index
    ''' </summary>
    Public Property DimensionType_Index() As String
        Get
            Return _DimensionType_Index
        End Get
        Set(ByVal Value As String)
            _DimensionType_Index = Value
        End Set
    End Property

    ''' <summary>    
    ''' Get or Set Property DimensionType_Id
    ''' </summary>
    Public Property DimensionType_Id() As String
        Get
            Return _DimensionType_Id
        End Get
        Set(ByVal Value As String)
            _DimensionType_Id = Value
        End Set
    End Property

    ''' <summary>    
    ''' Get or Set Property Description
    ''' </summary>
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property

    ''' <summary>    
    ''' Get or Set Property Status_Id
    ''' </summary>
    Public Property Status_Id() As Int32
        Get
            Return _Status_Id
        End Get
        Set(ByVal Value As Int32)
            _Status_Id = Value
        End Set
    End Property

    ''' <summary>    
    ''' Get or Set Property Seq
    ''' </summary>
    Public Property Seq() As Int32
        Get
            Return _Seq
        End Get
        Set(ByVal Value As Int32)
            _Seq = Value
        End Set
    End Property

    ''' <summary>    
    ''' Get or Set Property Customer_Index
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    ''' <summary>    
    ''' Get or Set Property str1
    ''' </summary>
    Public Property str1() As String
        Get
            Return _str1
        End Get
        Set(ByVal Value As String)
            _str1 = Value
        End Set
    End Property

    ''' <summary>    
    ''' Get or Set Property str2
    ''' </summary>
    Public Property str2() As String
        Get
            Return _str2
        End Get
        Set(ByVal Value As String)
            _str2 = Value
        End Set
    End Property

    ''' <summary>    
    ''' Get or Set Property str3
    ''' </summary>
    Public Property str3() As String
        Get
            Return _str3
        End Get
        Set(ByVal Value As String)
            _str3 = Value
        End Set
    End Property

    ''' <summary>    
    ''' Get or Set Property str4
    ''' </summary>
    Public Property str4() As String
        Get
            Return _str4
        End Get
        Set(ByVal Value As String)
            _str4 = Value
        End Set
    End Property

    ''' <summary>    
    ''' Get or Set Property str5
    ''' </summary>
    Public Property str5() As String
        Get
            Return _str5
        End Get
        Set(ByVal Value As String)
            _str5 = Value
        End Set
    End Property


#End Region

#Region " Method "

    ''' <summary>
    ''' Loads only rows whose status_id is exactly 0 into DataTable. Rows with any other non-deleted
    ''' status are left out here, though GetDimensionTypeData includes them.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strSearchValue As String = " "

        Try
            strSearchValue = " SELECT     *  FROM ms_DimensionType " & " WHERE    status_id = 0 "

            Me.SetSQLString = strSearchValue
            Me.connectDB()

            'execute query with dataaddapter
            Me.EXEC_DataAdapter()

            'return the result
            _dataTable = Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' pstrWhere is inserted between the status filter and "Order by Seq", so it must begin with a
    ''' connector, such as " AND Customer_Index = 'C1'". An empty string returns all non-deleted
    ''' rows sorted by Seq. The table is returned directly and DataTable is left unchanged.
    ''' </summary>
    Public Function GetDimensionTypeData(ByVal pstrWhere As String) As DataTable
        Dim strSearchValue As String = ""

        Try
            strSearchValue = " SELECT     *  FROM ms_DimensionType  WHERE    status_id <> -1 " & pstrWhere & " Order by Seq "

            Me.SetSQLString = strSearchValue
            Me.connectDB()

            'execute query with dataaddapter
            Me.EXEC_DataAdapter()

            'return the result
            Return Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 both when the row's Ratio is NULL (through isnull) and when no active row has this
    ''' index. Otherwise the stored Ratio is converted with CDbl, so a stored 1000 comes back as
    ''' 1000.0.
    ''' </summary>
    Public Function GetRatioDimensionTypeData(ByVal pstrDimensionType_Index As String) As Double
        Dim strSearchValue As String = ""

        Try
            strSearchValue = " SELECT    isnull(Ratio,1)as Ratio  FROM ms_DimensionType  WHERE    status_id <> -1  And DimensionType_Index = '" & Replace(pstrDimensionType_Index, "'", "''") & "'"

            Me.SetSQLString = strSearchValue
            Me.connectDB()

            'execute query with dataaddapter
            Me.EXEC_DataAdapter()

            'return the result
            If Me.GetDataTable.Rows.Count = 0 Then Return 1
            Return CDbl(Me.GetDataTable.Rows(0).Item("Ratio"))
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function
    ''' <summary>
    ''' Uses the same pattern with 4 as the fallback. A NULL Digit or a missing row yields 4;
    ''' otherwise the stored Digit is converted with CInt.
    ''' </summary>
    Public Function GetDigitDimensionTypeData(ByVal pstrDimensionType_Index As String) As Integer
        Dim strSearchValue As String = ""

        Try
            strSearchValue = " SELECT    isnull(Digit,4)as Digit  FROM ms_DimensionType  WHERE    status_id <> -1  And DimensionType_Index = '" & Replace(pstrDimensionType_Index, "'", "''") & "'"

            Me.SetSQLString = strSearchValue
            Me.connectDB()

            'execute query with dataaddapter
            Me.EXEC_DataAdapter()

            'return the result
            If Me.GetDataTable.Rows.Count = 0 Then Return 4
            Return CInt(Me.GetDataTable.Rows(0).Item("Digit"))
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' The left join keeps the package row even when its DimensionType_Index matches no dimension
    ''' type; DimensionRatio, DimensionType_Id and DimensionType_Des are then null. Neither table is
    ''' filtered by status, so a dimension type marked -1 still joins.
    ''' </summary>
    Public Function GetPackageDimensionTypeData(ByVal pstrPackage_Index As String) As DataTable
        Dim strSearchValue As String = ""

        Try
            strSearchValue = " select pk.* ,Dmt.Ratio as DimensionRatio,Dmt.DimensionType_Id,Dmt.Description as DimensionType_Des from ms_Package pk " & _
                             " left join  ms_DimensionType Dmt on pk.DimensionType_Index  = Dmt.DimensionType_Index " & _
                             " where pk.Package_Index  = '" & Replace(pstrPackage_Index, "'", "''") & "'"


            Me.SetSQLString = strSearchValue
            Me.connectDB()

            'execute query with dataaddapter
            Me.EXEC_DataAdapter()

            'return the result
            Return Me.GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Function

    ' Summary : Insert statement
    Public Sub Insert()
        ' Inserts one row from the current property values. The index and Id are passed as they
        ' are, while Nothing in the other string properties is sent as an empty string.
        Dim strSearchValue As String = " "

        Try
            strSearchValue = " INSERT INTO ms_DimensionType" & _
                    "(DimensionType_Index,DimensionType_Id,Description,Status_Id,Seq,Customer_Index,str1,str2,str3,str4,str5)" & _
                    "       VALUES(@DimensionType_Index,@DimensionType_Id,@Description,@Status_Id,@Seq,@Customer_Index,@str1,@str2,@str3,@str4,@str5)"

            With Me.SQLServerCommand.Parameters
                .Clear()

                .Add(New SqlParameter("@DimensionType_Index", SqlDbType.NVarChar, 13)).Value = _DimensionType_Index
                .Add(New SqlParameter("@DimensionType_Id", SqlDbType.NVarChar, 50)).Value = _DimensionType_Id
                .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 255)).Value = If(_Description, "")
                ' For Int parameters the size argument of 10 has no effect, because the type has a
                ' fixed width.
                .Add(New SqlParameter("@Status_Id", SqlDbType.Int, 10)).Value = _Status_Id
                .Add(New SqlParameter("@Seq", SqlDbType.Int, 10)).Value = _Seq
                .Add(New SqlParameter("@Customer_Index", SqlDbType.NVarChar, 13)).Value = If(_Customer_Index, "")
                .Add(New SqlParameter("@str1", SqlDbType.NVarChar, 255)).Value = If(_str1, "")
                .Add(New SqlParameter("@str2", SqlDbType.NVarChar, 255)).Value = If(_str2, "")
                .Add(New SqlParameter("@str3", SqlDbType.NVarChar, 255)).Value = If(_str3, "")
                .Add(New SqlParameter("@str4", SqlDbType.NVarChar, 255)).Value = If(_str4, "")
                .Add(New SqlParameter("@str5", SqlDbType.NVarChar, 255)).Value = If(_str5, "")

            End With

            Me.SetSQLString = strSearchValue
            Me.SetCommandType = enuCommandType.[TEXT]
            Me.SetEXEC_TYPE = EXEC.Execute_Non_Query
            Me.connectDB()

            'execute
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            ' Clearing the table here happens after both success and failure.
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ' Summary : Update statement
    Public Sub Update()
        Dim strSearchValue As String = " "

        Try
            ' Writes every column from the properties to the row matched by DimensionType_Index.
            ' The index is both set and used as the key, so this method cannot change it. String
            ' properties left unset (other than the Id) overwrite stored values with empty
            ' strings, and an unset Status_Id or Seq writes 0.
            strSearchValue = " UPDATE ms_DimensionType" & _
                    " SET DimensionType_Index=@DimensionType_Index, " & _
                    "    DimensionType_Id=@DimensionType_Id, " & _
                    "    Description=@Description, " & _
                    "    Status_Id=@Status_Id, " & _
                    "    Seq=@Seq, " & _
                    "    Customer_Index=@Customer_Index, " & _
                    "    str1=@str1, " & _
                    "    str2=@str2, " & _
                    "    str3=@str3, " & _
                    "    str4=@str4, " & _
                    "    str5=@str5 " & _
                    "           WHERE " & _
                    "         DimensionType_Index = @DimensionType_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()

                .Add(New SqlParameter("@DimensionType_Index", SqlDbType.NVarChar, 13)).Value = _DimensionType_Index
                .Add(New SqlParameter("@DimensionType_Id", SqlDbType.NVarChar, 50)).Value = _DimensionType_Id
                .Add(New SqlParameter("@Description", SqlDbType.NVarChar, 255)).Value = If(_Description, "")
                .Add(New SqlParameter("@Status_Id", SqlDbType.Int, 10)).Value = _Status_Id
                .Add(New SqlParameter("@Seq", SqlDbType.Int, 10)).Value = _Seq
                .Add(New SqlParameter("@Customer_Index", SqlDbType.NVarChar, 13)).Value = If(_Customer_Index, "")
                .Add(New SqlParameter("@str1", SqlDbType.NVarChar, 255)).Value = If(_str1, "")
                .Add(New SqlParameter("@str2", SqlDbType.NVarChar, 255)).Value = If(_str2, "")
                .Add(New SqlParameter("@str3", SqlDbType.NVarChar, 255)).Value = If(_str3, "")
                .Add(New SqlParameter("@str4", SqlDbType.NVarChar, 255)).Value = If(_str4, "")
                .Add(New SqlParameter("@str5", SqlDbType.NVarChar, 255)).Value = If(_str5, "")

            End With

            Me.SetSQLString = strSearchValue
            Me.SetCommandType = enuCommandType.[TEXT]
            Me.SetEXEC_TYPE = EXEC.Execute_Non_Query
            Me.connectDB()

            'execute
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub

    ' Summary : Delete statement
    Public Sub Delete()
        Dim strSearchValue As String = ""

        Try

            ' Marks the row as deleted by setting Status_Id to -1 and leaves every other column as
            ' it is.
            strSearchValue = " UPDATE ms_DimensionType" & _
                    " SET Status_Id=-1" & _
                    " WHERE DimensionType_Index=@DimensionType_Index"

            With Me.SQLServerCommand.Parameters
                .Clear()
                ' An unset index is sent as '' and so matches only a row whose index is empty.
                .Add(New SqlParameter("@DimensionType_Index", SqlDbType.NVarChar, 13)).Value = If(_DimensionType_Index, "")
            End With

            Me.SetSQLString = strSearchValue
            Me.SetCommandType = enuCommandType.[TEXT]
            Me.SetEXEC_TYPE = EXEC.Execute_Non_Query
            Me.connectDB()

            'execute
            Me.EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            Me.disconnectDB()
        End Try
    End Sub
#End Region

End Class
