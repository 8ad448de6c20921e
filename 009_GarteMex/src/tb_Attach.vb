' Maps one table of attachment records to an object and runs its reads and writes against SQL
' Server through helpers inherited from DBType_SQLServer. For a write, the caller fills the
' properties and then calls Insert or Update, which bind the backing fields as command parameters.
' The read methods put their rows into _dataTable, and the DataTable property hands that table
' out. Every database method sets the SQL text before it connects and executes, and it disconnects
' in a Finally block, so each call opens and closes its own connection.
Imports System.Data.SqlClient
Imports WMS_SM_Formula
''' <summary>
'''ClassName : tb_Attach
''' </summary>
Public Class tb_Attach
    Inherits WMS_SM_Formula.DBType_SQLServer
    ''' <summary>
    ''' Holds the rows from the last GetAllAsDataTable or GetAttachDetail call. Insert and Update
    ''' set it to Nothing, so DataTable returns Nothing after a write until the next read.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String = ""


    ''' <summary>
    ''' The language backs this auto-property with a hidden field named _Attach_NO. Insert and
    ''' Update bind that field, so the value set here is the value they send.
    ''' </summary>
    Public Property Attach_NO As String = ""
    Public Property Supplier_Index As String = ""
    ''' <summary>
    ''' Neither Insert nor Update sends this value, so it has no effect on what they write.
    ''' </summary>
    Public Property Status As Integer = 0

    ''' <summary>
    ''' Returns the live table object, not a copy, so a caller's edits change this instance's stored
    ''' result.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ''' <summary>
    ''' get value from command such as count,max
    ''' </summary>
    ''' <returns>string</returns>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property




    ''' <summary>
    ''' Key of the attachment row. Update uses it both to find the row and to set the column, so the
    ''' key stays the same, and Delete_Attach overwrites it with its argument.
    ''' </summary>
    Private _Attach_Index As String = ""
    Public Property Attach_Index() As String
        Get
            Return _Attach_Index
        End Get
        Set(ByVal Value As String)
            _Attach_Index = Value
        End Set
    End Property
    Private _Sku_Index As String = ""
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal Value As String)
            _Sku_Index = Value
        End Set
    End Property
    Private _PLot As String = ""
    Public Property PLot() As String
        Get
            Return _PLot
        End Get
        Set(ByVal Value As String)
            _PLot = Value
        End Set
    End Property
    Private _Attach_FileName As String = ""
    Public Property Attach_FileName() As String
        Get
            Return _Attach_FileName
        End Get
        Set(ByVal Value As String)
            _Attach_FileName = Value
        End Set
    End Property
    ''' <summary>
    ''' The Str fields are general-purpose text columns, sent as NVarChar of length 200. The Flo
    ''' fields that follow are sent as Float.
    ''' </summary>
    Private _Str1 As String = ""
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property
    Private _Str2 As String = ""
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property
    Private _Str3 As String = ""
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property
    Private _Str4 As String = ""
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property
    Private _Str5 As String = ""
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property
    Private _Flo1 As Double = 0
    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal Value As Double)
            _Flo1 = Value
        End Set
    End Property
    Private _Flo2 As Double = 0
    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property
    Private _Flo3 As Double = 0
    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property
    Private _Flo4 As Double = 0
    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property
    Private _Flo5 As Double = 0
    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
        End Set
    End Property
    Private _add_by As String = ""
    Public Property add_by() As String
        Get
            Return _add_by
        End Get
        Set(ByVal Value As String)
            _add_by = Value
        End Set
    End Property
    ''' <summary>
    ''' Insert and Update never send the add and update date and by fields, so these hold only what
    ''' a caller assigns.
    ''' </summary>
    Private _add_date As DateTime
    Public Property add_date() As DateTime
        Get
            Return _add_date
        End Get
        Set(ByVal Value As DateTime)
            _add_date = Value
        End Set
    End Property
    Private _add_branch As Integer
    Public Property add_branch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal Value As Integer)
            _add_branch = Value
        End Set
    End Property
    Private _update_by As String = ""
    Public Property update_by() As String
        Get
            Return _update_by
        End Get
        Set(ByVal Value As String)
            _update_by = Value
        End Set
    End Property
    Private _update_date As DateTime
    Public Property update_date() As DateTime
        Get
            Return _update_date
        End Get
        Set(ByVal Value As DateTime)
            _update_date = Value
        End Set
    End Property
    ''' <summary>
    ''' The value is kept as text and converted on each access. For example, setting 7 stores "7",
    ''' and reading it back gives 7.
    ''' </summary>
    Private _update_branch As String = ""
    Public Property update_branch() As Integer
        Get
            Return CInt(_update_branch)
        End Get
        Set(ByVal Value As Integer)
            _update_branch = CStr(Value)
        End Set
    End Property


    ''' <summary>
    ''' Loads rows into _dataTable. The steps run in order: set the SQL, connect, run the adapter,
    ''' then copy its table. Disconnect sits in Finally, so it runs even when the query throws.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim strsql As String = " "
        Try
            ' Rows whose status_id is -1 are left out, and every column is returned.
            strsql = " SELECT     *  FROM tb_Attach  WHERE    status_id <> -1 "
            Me.SetSQLString = strsql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row from the current field values. The caller must set Attach_Index and the other
    ''' fields first, because nothing here generates a key.
    ''' </summary>
    Public Sub Insert()
        Dim strsql As String = " "

        Try
            ' The column list and the VALUES list must stay in the same order and have the same
            ' length. add_date and Status are not listed, so this statement supplies no value for
            ' them.
            strsql = " INSERT INTO tb_Attach(Attach_Index,Sku_Index,PLot,Attach_FileName,Str1,Str2,Str3,Str4,Str5,Flo1,Flo2,Flo3,Flo4,Flo5,add_by,add_branch,Attach_NO,Supplier_Index) " _
            & "      VALUES(@Attach_Index,@Sku_Index,@PLot,@Attach_FileName,@Str1,@Str2,@Str3,@Str4,@Str5,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@add_by,@add_branch,@Attach_NO,@Supplier_Index)"
            With SQLServerCommand
                ' SQLServerCommand is shared by every method on this instance, so parameters left
                ' over from an earlier call are cleared before new ones are added.
                .Parameters.Clear()
                .Parameters.Add("@Attach_Index", SqlDbType.VarChar, 13).Value = _Attach_Index

                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index

                .Parameters.Add("@PLot", SqlDbType.NVarChar, 50).Value = _PLot

                .Parameters.Add("@Attach_FileName", SqlDbType.NVarChar, 500).Value = _Attach_FileName

                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _Str1

                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _Str2

                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _Str3

                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _Str4

                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _Str5

                .Parameters.Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1

                .Parameters.Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2

                .Parameters.Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3

                .Parameters.Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4

                .Parameters.Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5

                ' The creator and branch come from W_Module.WV_UserName and W_Module.WV_Branch_ID,
                ' not from the add_by and add_branch properties.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName

                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID

                .Parameters.Add("@Attach_NO", SqlDbType.NVarChar, 100).Value = _Attach_NO

                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = _Supplier_Index

            End With
            Me.SetSQLString = strsql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQL_TEXT
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.execNonQuery
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' The cached read result is dropped after a write, whether the write succeeds or
            ' fails.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites every listed column of the row whose Attach_Index matches the field. If no row
    ''' matches, the statement changes nothing and raises no error.
    ''' </summary>
    Public Sub Update()
        Dim strsql As String = " "

        Try
            ' Attach_Index is both set and matched with the same parameter, so the row keeps its
            ' key. add_by and add_branch are rewritten from W_Module on each update.
            strsql = " UPDATE tb_Attach SET Attach_Index=@Attach_Index, " _
    & "    Sku_Index=@Sku_Index, " _
    & "    PLot=@PLot, " _
    & "    Attach_FileName=@Attach_FileName, " _
    & "    Str1=@Str1, " _
    & "    Str2=@Str2, " _
    & "    Str3=@Str3, " _
    & "    Str4=@Str4, " _
    & "    Str5=@Str5, " _
    & "    Flo1=@Flo1, " _
    & "    Flo2=@Flo2, " _
    & "    Flo3=@Flo3, " _
    & "    Flo4=@Flo4, " _
    & "    Flo5=@Flo5, " _
    & "    add_by=@add_by, " _
    & "    add_branch=@add_branch, " _
    & "    Attach_NO=@Attach_NO, " _
    & "    Supplier_Index=@Supplier_Index " _
    & "       WHERE Attach_Index = @Attach_Index"
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Attach_Index", SqlDbType.VarChar, 13).Value = _Attach_Index

                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index

                .Parameters.Add("@PLot", SqlDbType.NVarChar, 50).Value = _PLot

                .Parameters.Add("@Attach_FileName", SqlDbType.NVarChar, 500).Value = _Attach_FileName

                .Parameters.Add("@Str1", SqlDbType.NVarChar, 200).Value = _Str1

                .Parameters.Add("@Str2", SqlDbType.NVarChar, 200).Value = _Str2

                .Parameters.Add("@Str3", SqlDbType.NVarChar, 200).Value = _Str3

                .Parameters.Add("@Str4", SqlDbType.NVarChar, 200).Value = _Str4

                .Parameters.Add("@Str5", SqlDbType.NVarChar, 200).Value = _Str5

                .Parameters.Add("@Flo1", SqlDbType.Float, 15).Value = _Flo1

                .Parameters.Add("@Flo2", SqlDbType.Float, 15).Value = _Flo2

                .Parameters.Add("@Flo3", SqlDbType.Float, 15).Value = _Flo3

                .Parameters.Add("@Flo4", SqlDbType.Float, 15).Value = _Flo4

                .Parameters.Add("@Flo5", SqlDbType.Float, 15).Value = _Flo5

                ' As in Insert, these two values come from W_Module, so an update records the
                ' current user and branch in the add columns.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = W_Module.WV_UserName

                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = W_Module.WV_Branch_ID

                .Parameters.Add("@Attach_NO", SqlDbType.NVarChar, 100).Value = _Attach_NO

                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = _Supplier_Index

            End With
            Me.SetSQLString = strsql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQL_TEXT
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.execNonQuery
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
    ''' Marks a row as deleted by setting its status to -1 instead of removing it. The read queries
    ''' skip rows with that status. Any error is rethrown, so the function either returns True or
    ''' throws and never returns False.
    ''' </summary>
    Function Delete_Attach(ByVal Attach_Index As String) As Boolean
        _Attach_Index = Attach_Index
        Dim strsql As String
        Try
            strsql = "UPDATE tb_Attach set status = -1"
            ' Single quotes are doubled before the value goes into the literal. For example, A'1
            ' becomes 'A''1', so the quote stays part of the value.
            strsql = strsql & " WHERE Attach_Index='" & Replace(_Attach_Index, "'", "''") & "' "
            Me.SetSQLString = strsql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.SQL_TEXT
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.execNonQuery
            connectDB()
            EXEC_Command()
            ' Returns True once the command runs, even when no row matched the index.
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            strsql = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Loads one attachment, with its SKU and supplier columns, into _dataTable. A missing index
    ''' gives an empty table, not an error.
    ''' </summary>
    Public Sub GetAttachDetail(ByVal Attach_Index As String)
        Dim strsql As String = ""

        Dim strWhere As String = ""
        Try
            strsql = " SELECT     dbo.ms_SKU.Sku_Id, dbo.ms_SKU.Str1, dbo.tb_Attach.Sku_Index, dbo.tb_Attach.Attach_Index, dbo.tb_Attach.PLot, dbo.tb_Attach.Attach_FileName, "
            strsql &= "  dbo.tb_Attach.Attach_NO, dbo.tb_Attach.Supplier_Index, dbo.ms_Supplier.Supplier_Id, dbo.ms_Supplier.Supplier_Name, dbo.tb_Attach.Status"
            ' The RIGHT join from supplier to attachment keeps each attachment row even when it
            ' has no supplier. The LEFT join to ms_SKU also keeps rows with no SKU, and their SKU
            ' and supplier columns come back as null.
            strsql &= " FROM         dbo.ms_Supplier RIGHT OUTER JOIN"
            strsql &= "           dbo.tb_Attach ON dbo.ms_Supplier.Supplier_Index = dbo.tb_Attach.Supplier_Index LEFT OUTER JOIN"
            strsql &= "        dbo.ms_SKU ON dbo.tb_Attach.Sku_Index = dbo.ms_SKU.Sku_Index"


            ' 1=1 lets each extra condition start with "and". "- 1" is the negative number -1, so
            ' deleted rows are excluded. The index is quote-doubled, just as in Delete_Attach.
            strWhere = "  where 1=1 and dbo.tb_Attach.Status <> - 1  and dbo.tb_Attach.Attach_Index ='" & Replace(Attach_Index, "'", "''") & "'"
            strsql &= strWhere

            Me.SetSQLString = strsql
            connectDB()
            EXEC_DataAdapter()
            ' Replaces any earlier result. A later Insert or Update sets it back to Nothing.
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

End Class
