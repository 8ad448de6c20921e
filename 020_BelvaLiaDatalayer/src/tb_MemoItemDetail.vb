''' <summary>
''' Maps one row of the tb_MemoItemDetail table to a set of properties and moves it to and from SQL
''' Server through the connection and command members inherited from DBType_SQLServer. A caller
''' fills the properties, then calls Insert or Update to write them as parameters of one text
''' command. To remove a row, the caller sets MemoItemDetail_Index and calls Delete, which only
''' marks the row with status -1. GetAllAsDataTable reads every row not so marked into the DataTable
''' property. Each method sets the SQL string and parameters, connects, runs, and disconnects in its
''' Finally block, so this class keeps no connection open between its calls. After any write,
''' DataTable returns Nothing until the next load.
''' </summary>
Public Class tb_MemoItemDetail
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Starts as an empty table so DataTable is not Nothing before the first load.
    ''' GetAllAsDataTable replaces it, and the Finally block of Insert, Update and Delete sets it to
    ''' Nothing, so read it right after a load.
    ''' </summary>
    Private _dataTable As DataTable = New DataTable
    Private _scalarOutput As String

    ''*** Template Column Table < tb_MemoItemDetail > ***/
    Private _MemoItemDetail_Index As String
    Private _Memo_Index As String
    Private _Memo_Item_Index As String
    ''' <summary>
    ''' The only column field given a starting value, so a row built without setting it sends an
    ''' empty string rather than Nothing.
    ''' </summary>
    Private _ServiceCharge_Index As String = ""
    Private _Sku_Index As String
    Private _Process_Id As Integer
    Private _DocumentPlan_No As String
    Private _DocumentPlan_Index As String
    Private _DocumentPlanItem_Index As String
    Private _Package_Index As String
    Private _Total_Qty As Double
    Private _Qty As Double
    Private _Amount As Double
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Str4 As String
    Private _Str5 As String
    Private _Str6 As String
    Private _Str7 As String
    Private _Str8 As String
    Private _Str9 As String
    Private _Str10 As String
    Private _Flo1 As Double
    Private _Flo2 As Double
    Private _Flo3 As Double
    Private _Flo4 As Double
    Private _Flo5 As Double
    Private _Flo6 As Double
    Private _Flo7 As Double
    Private _Flo8 As Double
    Private _Flo9 As Double
    Private _Flo10 As Double
    ''' <summary>
    ''' The add_* and update_* fields are held only for callers. Insert and Update take the user and
    ''' branch from W_Module and the dates from the server's getdate(), and never read these fields.
    ''' </summary>
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    ''' <summary>
    ''' Never read by the writes: Insert and Update send 1 and Delete sets -1 in the database, so
    ''' setting this field changes nothing that is stored.
    ''' </summary>
    Private _status_id As Integer
    ''' <summary>
    ''' Returns the table object the class holds, not a copy, so changes made through it act on that
    ''' object; after a write it is Nothing.
    ''' </summary>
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
    ''' The row key. Update and Delete match it in their WHERE clause, and Insert stores it exactly
    ''' as given, since no value is generated in this class.
    ''' </summary>
    Public Property MemoItemDetail_Index() As String
        Get
            Return _MemoItemDetail_Index
        End Get
        Set(ByVal Value As String)
            _MemoItemDetail_Index = Value
        End Set
    End Property
    Public Property Memo_Index() As String
        Get
            Return _Memo_Index
        End Get
        Set(ByVal value As String)
            _Memo_Index = value
        End Set
    End Property
    Public Property Memo_Item_Index() As String
        Get
            Return _Memo_Item_Index
        End Get
        Set(ByVal value As String)
            _Memo_Item_Index = value
        End Set
    End Property
    Public Property ServiceCharge_Index() As String
        Get
            Return _ServiceCharge_Index
        End Get
        Set(ByVal value As String)
            _ServiceCharge_Index = value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = value
        End Set
    End Property
    Public Property Process_Id() As Integer
        Get
            Return _Process_Id
        End Get
        Set(ByVal Value As Integer)
            _Process_Id = Value
        End Set
    End Property
    Public Property DocumentPlan_No() As String
        Get
            Return _DocumentPlan_No
        End Get
        Set(ByVal Value As String)
            _DocumentPlan_No = Value
        End Set
    End Property
    Public Property DocumentPlan_Index() As String
        Get
            Return _DocumentPlan_Index
        End Get
        Set(ByVal Value As String)
            _DocumentPlan_Index = Value
        End Set
    End Property
    Public Property DocumentPlanItem_Index() As String
        Get
            Return _DocumentPlanItem_Index
        End Get
        Set(ByVal Value As String)
            _DocumentPlanItem_Index = Value
        End Set
    End Property
    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal value As String)
            _Package_Index = value
        End Set
    End Property
    Public Property Total_Qty() As Double
        Get
            Return _Total_Qty
        End Get
        Set(ByVal value As Double)
            _Total_Qty = value
        End Set
    End Property
    Public Property Qty() As Double
        Get
            Return _Qty
        End Get
        Set(ByVal Value As Double)
            _Qty = Value
        End Set
    End Property
    Public Property Amount() As Double
        Get
            Return _Amount
        End Get
        Set(ByVal Value As Double)
            _Amount = Value
        End Set
    End Property
    ''' <summary>
    ''' Str1 to Str10 are sent as VarChar of size 255, so a longer value is cut to its first 255
    ''' characters by the parameter size.
    ''' </summary>
    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal Value As String)
            _Str1 = Value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal Value As String)
            _Str2 = Value
        End Set
    End Property
    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal Value As String)
            _Str3 = Value
        End Set
    End Property
    Public Property Str4() As String
        Get
            Return _Str4
        End Get
        Set(ByVal Value As String)
            _Str4 = Value
        End Set
    End Property
    Public Property Str5() As String
        Get
            Return _Str5
        End Get
        Set(ByVal Value As String)
            _Str5 = Value
        End Set
    End Property
    Public Property Str6() As String
        Get
            Return _Str6
        End Get
        Set(ByVal Value As String)
            _Str6 = Value
        End Set
    End Property
    Public Property Str7() As String
        Get
            Return _Str7
        End Get
        Set(ByVal Value As String)
            _Str7 = Value
        End Set
    End Property
    Public Property Str8() As String
        Get
            Return _Str8
        End Get
        Set(ByVal Value As String)
            _Str8 = Value
        End Set
    End Property
    Public Property Str9() As String
        Get
            Return _Str9
        End Get
        Set(ByVal Value As String)
            _Str9 = Value
        End Set
    End Property
    Public Property Str10() As String
        Get
            Return _Str10
        End Get
        Set(ByVal Value As String)
            _Str10 = Value
        End Set
    End Property
    ''' <summary>
    ''' Flo1 to Flo10 are sent as SQL float. As Double fields they default to 0, so any not set are
    ''' stored as 0 rather than NULL.
    ''' </summary>
    Public Property Flo1() As Double
        Get
            Return _Flo1
        End Get
        Set(ByVal Value As Double)
            _Flo1 = Value
        End Set
    End Property
    Public Property Flo2() As Double
        Get
            Return _Flo2
        End Get
        Set(ByVal Value As Double)
            _Flo2 = Value
        End Set
    End Property
    Public Property Flo3() As Double
        Get
            Return _Flo3
        End Get
        Set(ByVal Value As Double)
            _Flo3 = Value
        End Set
    End Property
    Public Property Flo4() As Double
        Get
            Return _Flo4
        End Get
        Set(ByVal Value As Double)
            _Flo4 = Value
        End Set
    End Property
    Public Property Flo5() As Double
        Get
            Return _Flo5
        End Get
        Set(ByVal Value As Double)
            _Flo5 = Value
        End Set
    End Property
    Public Property Flo6() As Double
        Get
            Return _Flo6
        End Get
        Set(ByVal Value As Double)
            _Flo6 = Value
        End Set
    End Property
    Public Property Flo7() As Double
        Get
            Return _Flo7
        End Get
        Set(ByVal Value As Double)
            _Flo7 = Value
        End Set
    End Property
    Public Property Flo8() As Double
        Get
            Return _Flo8
        End Get
        Set(ByVal Value As Double)
            _Flo8 = Value
        End Set
    End Property
    Public Property Flo9() As Double
        Get
            Return _Flo9
        End Get
        Set(ByVal Value As Double)
            _Flo9 = Value
        End Set
    End Property
    Public Property Flo10() As Double
        Get
            Return _Flo10
        End Get
        Set(ByVal Value As Double)
            _Flo10 = Value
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
    ''' Loads every row whose status_id is not -1. Rows that Delete marks -1 are left out.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim wSql As String = " "

        ' The filter status_id <> -1 also leaves out rows whose status_id is NULL, because a
        ' comparison with NULL is not true in SQL. A row written by Insert always has 1 and
        ' passes.
        Try
            'SQL String
            wSql = " SELECT     *  FROM tb_MemoItemDetail " & _
                    " WHERE    status_id <> -1 "


            ' The SQL string is set before connecting. EXEC_DataAdapter runs while the connection
            ' is open, and GetDataTable is read after it to replace the earlier table in
            ' _dataTable.
            SetSQLString() = wSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
        Catch ex As Exception
            ' The failure goes on to the caller. _dataTable keeps its earlier value because the
            ' assignment above was not reached.
            Throw ex
        Finally
            ' Runs on success and on failure, so the connection opened above is closed either way.
            disconnectDB()
        End Try
    End Sub

    Public Sub Insert()
        Dim wSql As String = " "


        Try
            ' add_date is not a parameter, since getdate() stamps it with the database server's
            ' clock. update_by, update_date and update_branch are left out of the column list, so
            ' a new row gets whatever the table gives those columns.
            wSql = " INSERT INTO tb_MemoItemDetail" & _
                   "(MemoItemDetail_Index,Memo_Index,Memo_Item_Index,ServiceCharge_Index,Sku_Index,Process_Id ,DocumentPlan_No," & _
                   "DocumentPlan_Index,DocumentPlanItem_Index,Package_Index,Total_Qty,Qty,Amount,Str1,Str2,Str3,Str4,Str5,Str6," & _
                   "Str7,Str8,Str9,Str10,Flo1,Flo2,Flo3,Flo4,Flo5,Flo6,Flo7,Flo8,Flo9,Flo10,add_by,add_date,add_branch,status_id) " & _
                   "      VALUES(@MemoItemDetail_Index,@Memo_Index,@Memo_Item_Index,@ServiceCharge_Index,@Sku_Index,@Process_Id ,@DocumentPlan_No," & _
                   "@DocumentPlan_Index,@DocumentPlanItem_Index,@Package_Index,@Total_Qty,@Qty,@Amount,@Str1,@Str2,@Str3,@Str4,@Str5,@Str6," & _
                   "@Str7,@Str8,@Str9,@Str10,@Flo1,@Flo2,@Flo3,@Flo4,@Flo5,@Flo6,@Flo7,@Flo8,@Flo9,@Flo10,@add_by,getdate(),@add_branch,@status_id)"


            With SQLServerCommand.Parameters
                ' Clears parameters left on the shared command by an earlier call on this object,
                ' so the same names are not added twice.
                .Clear()
                ' Index columns go as VarChar of size 13, so a longer index is cut to fit. For
                ' example, a 15-character value keeps only its first 13 characters.
                .Add(New SqlClient.SqlParameter("@MemoItemDetail_Index", SqlDbType.VarChar, 13)).Value = _MemoItemDetail_Index
                .Add(New SqlClient.SqlParameter("@Memo_Index", SqlDbType.VarChar, 13)).Value = _Memo_Index
                .Add(New SqlClient.SqlParameter("@Memo_Item_Index", SqlDbType.VarChar, 13)).Value = _Memo_Item_Index
                .Add(New SqlClient.SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _ServiceCharge_Index
                .Add(New SqlClient.SqlParameter("@Sku_Index", SqlDbType.VarChar, 13)).Value = _Sku_Index
                .Add(New SqlClient.SqlParameter("@Process_Id ", SqlDbType.Int, 10)).Value = _Process_Id
                .Add(New SqlClient.SqlParameter("@DocumentPlan_No", SqlDbType.VarChar, 13)).Value = _DocumentPlan_No
                .Add(New SqlClient.SqlParameter("@DocumentPlan_Index", SqlDbType.VarChar, 13)).Value = _DocumentPlan_Index
                .Add(New SqlClient.SqlParameter("@DocumentPlanItem_Index", SqlDbType.VarChar, 13)).Value = _DocumentPlanItem_Index
                .Add(New SqlClient.SqlParameter("@Package_Index", SqlDbType.VarChar, 13)).Value = _Package_Index
                ' Size 15 here, and size 10 on the Int parameters, do not limit the value, because
                ' the width of fixed-length types such as float and int is set by the type itself.
                .Add(New SqlClient.SqlParameter("@Total_Qty", SqlDbType.Float, 15)).Value = _Total_Qty
                .Add(New SqlClient.SqlParameter("@Qty", SqlDbType.Float, 15)).Value = _Qty
                .Add(New SqlClient.SqlParameter("@Amount", SqlDbType.Float, 15)).Value = _Amount
                .Add(New SqlClient.SqlParameter("@Str1", SqlDbType.VarChar, 255)).Value = _Str1
                .Add(New SqlClient.SqlParameter("@Str2", SqlDbType.VarChar, 255)).Value = _Str2
                .Add(New SqlClient.SqlParameter("@Str3", SqlDbType.VarChar, 255)).Value = _Str3
                .Add(New SqlClient.SqlParameter("@Str4", SqlDbType.VarChar, 255)).Value = _Str4
                .Add(New SqlClient.SqlParameter("@Str5", SqlDbType.VarChar, 255)).Value = _Str5
                .Add(New SqlClient.SqlParameter("@Str6", SqlDbType.VarChar, 255)).Value = _Str6
                .Add(New SqlClient.SqlParameter("@Str7", SqlDbType.VarChar, 255)).Value = _Str7
                .Add(New SqlClient.SqlParameter("@Str8", SqlDbType.VarChar, 255)).Value = _Str8
                .Add(New SqlClient.SqlParameter("@Str9", SqlDbType.VarChar, 255)).Value = _Str9
                .Add(New SqlClient.SqlParameter("@Str10", SqlDbType.VarChar, 255)).Value = _Str10
                .Add(New SqlClient.SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlClient.SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlClient.SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlClient.SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlClient.SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                .Add(New SqlClient.SqlParameter("@Flo6", SqlDbType.Float, 15)).Value = _Flo6
                .Add(New SqlClient.SqlParameter("@Flo7", SqlDbType.Float, 15)).Value = _Flo7
                .Add(New SqlClient.SqlParameter("@Flo8", SqlDbType.Float, 15)).Value = _Flo8
                .Add(New SqlClient.SqlParameter("@Flo9", SqlDbType.Float, 15)).Value = _Flo9
                .Add(New SqlClient.SqlParameter("@Flo10", SqlDbType.Float, 15)).Value = _Flo10
                ' The creator is taken from the shared W_Module user and branch at the moment of
                ' the call, not from the add_by and add_branch properties.
                .Add(New SqlClient.SqlParameter("@add_by", SqlDbType.VarChar, 50)).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Add(New SqlClient.SqlParameter("@add_branch", SqlDbType.Int, 10)).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                ' Every new row starts with status 1, whatever status_id holds. GetAllAsDataTable
                ' shows it until Delete sets -1.
                .Add(New SqlClient.SqlParameter("@status_id", SqlDbType.Int, 10)).Value = 1
            End With
            ' The SQL text, the text command type and the command execution mode are all set
            ' before connectDB. EXEC_Command then runs the insert, and no result rows are read
            ' back.
            SetSQLString() = wSql
            SetCommandType() = CommandType.Text
            SetEXEC_TYPE() = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_COMMAND
            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Drops the loaded table after the write whether it worked or not, so DataTable
            ' returns Nothing here. Call GetAllAsDataTable again to see the new row.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    Public Sub Update()
        Dim wSql As String = " "


        Try


            ' Every listed column is overwritten from the fields, including ones the caller did
            ' not set. MemoItemDetail_Index is set to the same value it is matched on in WHERE, so
            ' the key never changes. Nothing in this method checks how many rows were changed.
            wSql = " UPDATE tb_MemoItemDetail SET MemoItemDetail_Index=@MemoItemDetail_Index, " & _
                    "    Memo_Index=@Memo_Index, " & _
                    "    Memo_Item_Index=@Memo_Item_Index, " & _
                    "    ServiceCharge_Index=@ServiceCharge_Index, " & _
                    "    Sku_Index=@Sku_Index, " & _
                    "    Process_Id =@Process_Id , " & _
                    "    DocumentPlan_No=@DocumentPlan_No, " & _
                    "    DocumentPlan_Index=@DocumentPlan_Index, " & _
                    "    DocumentPlanItem_Index=@DocumentPlanItem_Index, " & _
                    "    Package_Index=@Package_Index, " & _
                    "    Total_Qty=@Total_Qty, " & _
                    "    Qty=@Qty, " & _
                    "    Amount=@Amount, " & _
                    "    Str1=@Str1, " & _
                    "    Str2=@Str2, " & _
                    "    Str3=@Str3, " & _
                    "    Str4=@Str4, " & _
                    "    Str5=@Str5, " & _
                    "    Str6=@Str6, " & _
                    "    Str7=@Str7, " & _
                    "    Str8=@Str8, " & _
                    "    Str9=@Str9, " & _
                    "    Str10=@Str10, " & _
                    "    Flo1=@Flo1, " & _
                    "    Flo2=@Flo2, " & _
                    "    Flo3=@Flo3, " & _
                    "    Flo4=@Flo4, " & _
                    "    Flo5=@Flo5, " & _
                    "    Flo6=@Flo6, " & _
                    "    Flo7=@Flo7, " & _
                    "    Flo8=@Flo8, " & _
                    "    Flo9=@Flo9, " & _
                    "    Flo10=@Flo10, " & _
                    "    update_by=@update_by, " & _
                    "    update_date=getdate(), " & _
                    "    update_branch=@update_branch, " & _
                    "    status_id=@status_id " & _
                    "       " & _
                    "       WHERE          MemoItemDetail_Index = @MemoItemDetail_Index"


            With SQLServerCommand.Parameters
                .Clear()
                ' The same parameter feeds both the SET list and the WHERE clause, so it must hold
                ' the key of an existing row.
                .Add(New SqlClient.SqlParameter("@MemoItemDetail_Index", SqlDbType.VarChar, 13)).Value = _MemoItemDetail_Index
                .Add(New SqlClient.SqlParameter("@Memo_Index", SqlDbType.VarChar, 13)).Value = _Memo_Index
                .Add(New SqlClient.SqlParameter("@Memo_Item_Index", SqlDbType.VarChar, 13)).Value = _Memo_Item_Index
                .Add(New SqlClient.SqlParameter("@ServiceCharge_Index", SqlDbType.VarChar, 13)).Value = _ServiceCharge_Index
                .Add(New SqlClient.SqlParameter("@Sku_Index", SqlDbType.VarChar, 13)).Value = _Sku_Index
                .Add(New SqlClient.SqlParameter("@Process_Id ", SqlDbType.Int, 10)).Value = _Process_Id
                .Add(New SqlClient.SqlParameter("@DocumentPlan_No", SqlDbType.VarChar, 13)).Value = _DocumentPlan_No
                .Add(New SqlClient.SqlParameter("@DocumentPlan_Index", SqlDbType.VarChar, 13)).Value = _DocumentPlan_Index
                .Add(New SqlClient.SqlParameter("@DocumentPlanItem_Index", SqlDbType.VarChar, 13)).Value = _DocumentPlanItem_Index
                .Add(New SqlClient.SqlParameter("@Package_Index", SqlDbType.VarChar, 13)).Value = _Package_Index
                .Add(New SqlClient.SqlParameter("@Total_Qty", SqlDbType.Float, 15)).Value = _Total_Qty
                .Add(New SqlClient.SqlParameter("@Qty", SqlDbType.Float, 15)).Value = _Qty
                .Add(New SqlClient.SqlParameter("@Amount", SqlDbType.Float, 15)).Value = _Amount
                .Add(New SqlClient.SqlParameter("@Str1", SqlDbType.VarChar, 255)).Value = _Str1
                .Add(New SqlClient.SqlParameter("@Str2", SqlDbType.VarChar, 255)).Value = _Str2
                .Add(New SqlClient.SqlParameter("@Str3", SqlDbType.VarChar, 255)).Value = _Str3
                .Add(New SqlClient.SqlParameter("@Str4", SqlDbType.VarChar, 255)).Value = _Str4
                .Add(New SqlClient.SqlParameter("@Str5", SqlDbType.VarChar, 255)).Value = _Str5
                .Add(New SqlClient.SqlParameter("@Str6", SqlDbType.VarChar, 255)).Value = _Str6
                .Add(New SqlClient.SqlParameter("@Str7", SqlDbType.VarChar, 255)).Value = _Str7
                .Add(New SqlClient.SqlParameter("@Str8", SqlDbType.VarChar, 255)).Value = _Str8
                .Add(New SqlClient.SqlParameter("@Str9", SqlDbType.VarChar, 255)).Value = _Str9
                .Add(New SqlClient.SqlParameter("@Str10", SqlDbType.VarChar, 255)).Value = _Str10
                .Add(New SqlClient.SqlParameter("@Flo1", SqlDbType.Float, 15)).Value = _Flo1
                .Add(New SqlClient.SqlParameter("@Flo2", SqlDbType.Float, 15)).Value = _Flo2
                .Add(New SqlClient.SqlParameter("@Flo3", SqlDbType.Float, 15)).Value = _Flo3
                .Add(New SqlClient.SqlParameter("@Flo4", SqlDbType.Float, 15)).Value = _Flo4
                .Add(New SqlClient.SqlParameter("@Flo5", SqlDbType.Float, 15)).Value = _Flo5
                .Add(New SqlClient.SqlParameter("@Flo6", SqlDbType.Float, 15)).Value = _Flo6
                .Add(New SqlClient.SqlParameter("@Flo7", SqlDbType.Float, 15)).Value = _Flo7
                .Add(New SqlClient.SqlParameter("@Flo8", SqlDbType.Float, 15)).Value = _Flo8
                .Add(New SqlClient.SqlParameter("@Flo9", SqlDbType.Float, 15)).Value = _Flo9
                .Add(New SqlClient.SqlParameter("@Flo10", SqlDbType.Float, 15)).Value = _Flo10
                ' The updater and branch come from W_Module at call time, and update_date comes
                ' from getdate(). add_by, add_date and add_branch are not in the SET list, so the
                ' creation stamp stays as it was.
                .Add(New SqlClient.SqlParameter("@update_by", SqlDbType.VarChar, 50)).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Add(New SqlClient.SqlParameter("@update_branch", SqlDbType.Int, 10)).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                ' Status is forced to 1, so updating a row that Delete marked -1 brings it back
                ' into the result of GetAllAsDataTable.
                .Add(New SqlClient.SqlParameter("@status_id", SqlDbType.Int, 10)).Value = 1
            End With
            SetSQLString() = wSql
            SetCommandType() = CommandType.Text
            SetEXEC_TYPE() = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_COMMAND
            connectDB()
            ' Same order as Insert: the string, command type and execution mode are set, then the
            ' connection opens and the command runs.
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' As in Insert, the loaded table is dropped after the write, on success or failure.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    Public Sub Delete()
        Dim wSql As String = ""

        Try
            ' A soft delete: the row stays in the table with Status_Id -1, which GetAllAsDataTable
            ' filters out, and a later Update sets it back to 1. wSql starts empty, so += yields
            ' just this text.
            wSql += " UPDATE tb_MemoItemDetail SET Status_Id=-1" & _
                    " WHERE MemoItemDetail_Index=@MemoItemDetail_Index"

            With SQLServerCommand.Parameters
                .Clear()
                ' If() passes an empty string when no index was set, so the parameter never
                ' carries Nothing. No size is given here, unlike the 13 used by Insert and Update.
                .Add(New SqlClient.SqlParameter("@MemoItemDetail_Index", SqlDbType.VarChar)).Value = If(_MemoItemDetail_Index, "")
            End With
            SetSQLString() = wSql
            SetCommandType() = CommandType.Text
            SetEXEC_TYPE() = WMS_STD_Formula.DBType_SQLServer.EXEC.EXEC_COMMAND
            connectDB()
            ' Runs the status change on the open connection. The Finally block then closes it and
            ' drops the loaded table, as the other writes do.
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub

End Class
