' Reads and writes attachment rows in tb_Attachment and lists order rows with an attachment flag,
' using the connection, command and adapter helpers inherited from DBType_SQLServer. A caller
' fills the public properties, then calls Insert or Update, which bind those fields as typed
' parameters on the shared command and run it as a non-query. The read methods build SQL text,
' fill a table through the adapter and leave the result in the DataTable property, which the next
' read replaces. Every data method opens the connection itself, closes it in a Finally block and
' rethrows any error to the caller.
Imports System.Data.SqlClient
Imports WMS_SM_Formula
''' <summary>
''' Holds one attachment row's values as properties, and on the same instance keeps the last query
''' result and the last existence count, so reads and writes on one object share that state.
''' </summary>
Public Class tb_Attachment
    Inherits DBType_SQLServer

    'Fields
    Private _dataTable As DataTable = New DataTable
    ''' <summary>
    ''' Holds the count text from the last isExistID call, which only Update triggers.
    ''' </summary>
    Private _scalarOutput As String = ""
    Private _Attach_Index As String = ""
    Private _Sku_Index As String = ""
    Private _PLot As String = ""
    Private _Attach_FileName As String = ""
    ''' <summary>
    ''' Only Str1 to Str5 are sent by Insert and Update; Str6 to Str10 stay in memory and are never
    ''' written to the table here.
    ''' </summary>
    Private _Str1 As String = ""
    Private _Str2 As String = ""
    Private _Str3 As String = ""
    Private _Str4 As String = ""
    Private _Str5 As String = ""
    Private _Str6 As String = ""
    Private _Str7 As String = ""
    Private _Str8 As String = ""
    Private _Str9 As String = ""
    Private _Str10 As String = ""
    ''' <summary>
    ''' Only Ref_No1 and Ref_No2 are sent by the write methods; Ref_No3 to Ref_No5 are kept in
    ''' memory only.
    ''' </summary>
    Private _Ref_No1 As String = ""
    Private _Ref_No2 As String = ""
    Private _Ref_No3 As String = ""
    Private _Ref_No4 As String = ""
    Private _Ref_No5 As String = ""
    Private _Flo1 As Double = 0
    Private _Flo2 As Double = 0
    Private _Flo3 As Double = 0
    Private _Flo4 As Double = 0
    Private _Flo5 As Double = 0
    Private _add_by As String = ""
    ''' <summary>
    ''' The add_date, update_by and update_date values are never sent by Insert or Update; they
    ''' carry only what a caller assigns.
    ''' </summary>
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String = ""
    Private _update_date As Date
    Private _update_branch As String = ""
    Private _Attach_Id As String = ""
    Private _Supplier_Index As String = ""
    Private _Status As Integer = 0
    Private _Attach_Item_Index As String = ""
    ''' <summary>
    ''' Insert writes this column, but neither statement built by Update includes it.
    ''' </summary>
    Private _Process_Id As Integer = 0
    'Properties
    Public Property Process_Id() As Integer
        Get
            Return _Process_Id
        End Get
        Set(ByVal value As Integer)
            _Process_Id = value
        End Set
    End Property
    Public Property Attach_Item_Index() As String
        Get
            Return _Attach_Item_Index
        End Get
        Set(ByVal value As String)
            _Attach_Item_Index = value
        End Set
    End Property
    Public Property Attach_Id() As String
        Get
            Return _Attach_Id
        End Get
        Set(ByVal value As String)
            _Attach_Id = value
        End Set
    End Property
    Public Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
        Set(ByVal value As String)
            _Supplier_Index = value
        End Set
    End Property
    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored table reference directly, not a copy, and returns Nothing after an Insert
    ''' or Update until another read runs.
    ''' </summary>
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    ''' <summary>
    ''' Shows the count text from Update's existence check, for example "0" when no row had the item
    ''' index.
    ''' </summary>
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property
    Public Property Attach_Index() As String
        Get
            Return _Attach_Index
        End Get
        Set(ByVal Value As String)
            _Attach_Index = Value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal Value As String)
            _Sku_Index = Value
        End Set
    End Property
    Public Property PLot() As String
        Get
            Return _PLot
        End Get
        Set(ByVal Value As String)
            _PLot = Value
        End Set
    End Property
    Public Property Attach_FileName() As String
        Get
            Return _Attach_FileName
        End Get
        Set(ByVal Value As String)
            _Attach_FileName = Value
        End Set
    End Property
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
    Public Property Ref_No1() As String
        Get
            Return _Ref_No1
        End Get
        Set(ByVal Value As String)
            _Ref_No1 = Value
        End Set
    End Property
    Public Property Ref_No2() As String
        Get
            Return _Ref_No2
        End Get
        Set(ByVal Value As String)
            _Ref_No2 = Value
        End Set
    End Property
    Public Property Ref_No3() As String
        Get
            Return _Ref_No3
        End Get
        Set(ByVal Value As String)
            _Ref_No3 = Value
        End Set
    End Property
    Public Property Ref_No4() As String
        Get
            Return _Ref_No4
        End Get
        Set(ByVal Value As String)
            _Ref_No4 = Value
        End Set
    End Property
    Public Property Ref_No5() As String
        Get
            Return _Ref_No5
        End Get
        Set(ByVal Value As String)
            _Ref_No5 = Value
        End Set
    End Property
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
    ''' <summary>
    ''' Insert and Update ignore this property and bind WV_UserName for add_by; add_branch is
    ''' likewise bound from WV_Branch_ID, not from the add_branch property.
    ''' </summary>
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
            Return CInt(_update_branch)
        End Get
        Set(ByVal Value As Integer)
            _update_branch = CStr(Value)
        End Set
    End Property
    ''' <summary>
    ''' Loads every tb_Attachment row whose status_id is not -1, so rows marked -1 are left out of
    ''' DataTable.
    ''' </summary>
    Public Sub GetAllAsDataTable()
        Dim sqlStr As String = " "
        Try
            sqlStr = " " & _
            "SELECT     *  " & _
            "FROM tb_Attachment " & _
            " WHERE    status_id <> -1 "
            ' The helpers run in the order: set the SQL text, open the connection, fill through
            ' the adapter, then fetch the filled table into _dataTable.
            SetSQLString = sqlStr
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs whether the fill succeeded or threw, so the connection is closed in both cases.
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the rows for one item index whose Status is not -1 into DataTable, replacing whatever
    ''' the table held before.
    ''' </summary>
    Public Sub getAttach_ReceiveDetail(ByVal Attach_Item_Index As String)
        Dim sqlStr As String = ""
        Dim whereStr As String = ""
        Try
            sqlStr = " SELECT    *  "
            sqlStr += "  FROM tb_Attachment "
            ' Doubling single quotes keeps the value inside the SQL literal, for example A'1
            ' becomes 'A''1'.
            sqlStr += " where Status <> -1 and Attach_Item_Index ='" & Replace(Attach_Item_Index, "'", "''") & "'"
            sqlStr += whereStr
            SetSQLString = sqlStr
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
    'Add New
    Public Sub Insert()
        Dim sqlStr As String = " "
        Try
            ' Adds one row from the current property values, listing the columns and their
            ' matching parameters in the same order, including Process_Id.
            sqlStr = " INSERT INTO tb_Attachment(" & _
                     "Attach_Index," & _
                        "Sku_Index," & _
                        "PLot," & _
                        "Attach_FileName," & _
                        "Str1," & _
                        "Str2," & _
                        "Str3," & _
                        "Str4," & _
                        "Str5," & _
                        "Flo1," & _
                        "Flo2," & _
                        "Flo3," & _
                        "Flo4," & _
                        "Flo5," & _
                        "add_by," & _
                        "add_branch," & _
                        "Attach_ID," & _
                        "Supplier_Index," & _
                        "Attach_Item_Index," & _
                        "Ref_No1," & _
                        "Ref_No2," & _
                        "Process_Id)" & _
                  "       VALUES(" & _
                        "@Attach_Index," & _
                        "@Sku_Index," & _
                        "@PLot," & _
                        "@Attach_FileName," & _
                        "@Str1," & _
                        "@Str2," & _
                        "@Str3," & _
                        "@Str4," & _
                        "@Str5," & _
                        "@Flo1," & _
                        "@Flo2," & _
                        "@Flo3," & _
                        "@Flo4," & _
                        "@Flo5," & _
                        "@add_by," & _
                        "@add_branch," & _
                        "@Attach_ID," & _
                        "@Supplier_Index," & _
                        "@Attach_Item_Index," & _
                        "@Ref_No1," & _
                        "@Ref_No2," & _
                        "@Process_Id)"

            With SQLServerCommand
                ' The command object is shared between calls and keeps its earlier parameters, so
                ' they are removed first; otherwise a second call would add @Attach_Index again
                ' and SQL Server rejects a variable declared twice.
                .Parameters.Clear()

                ' The size caps what is sent for a variable-length type, so a 15-character index
                ' reaches the server as its first 13 characters.
                .Parameters.Add("@Attach_Index", SqlDbType.VarChar, 13).Value = _Attach_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
                .Parameters.Add("@PLot", SqlDbType.NVarChar, 50).Value = _PLot
                ' Up to 2000 characters of the file name are sent; the string columns below are
                ' capped at 200.
                .Parameters.Add("@Attach_FileName", SqlDbType.NVarChar, 2000).Value = _Attach_FileName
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
                ' Binds the current user and branch rather than _add_by and _add_branch, so values
                ' set through those properties are not stored.
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Parameters.Add("@Attach_ID", SqlDbType.NVarChar, 100).Value = _Attach_Id
                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = _Supplier_Index
                .Parameters.Add("@Attach_Item_Index", SqlDbType.VarChar, 13).Value = _Attach_Item_Index
                .Parameters.Add("@Ref_No1", SqlDbType.NVarChar, 200).Value = _Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.NVarChar, 200).Value = _Ref_No2
                .Parameters.Add("@Process_Id", SqlDbType.Int, 4).Value = _Process_Id

            End With

            SetSQLString = sqlStr
            ' Runs as plain text with NonQuery, so no result set is read back and DataTable is not
            ' refilled.
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery

            connectDB()
            EXEC_Command()
        Catch ex As Exception
            Throw ex
        Finally
            ' Clears the stored table whether the insert succeeded or failed, so the DataTable
            ' property returns Nothing until the next read.
            _dataTable = Nothing
            disconnectDB()
        End Try
    End Sub
    ''' <summary>
    ''' Counts rows with the given item index; the count comes back as text through GetScalarOutput
    ''' and is kept in _scalarOutput.
    ''' </summary>
    Private Function isExistID(ByVal _Attach_Item_Index As String) As Boolean
        Try
            Dim sqlStr As String = "SELECT count(*) FROM tb_Attachment WHERE Attach_Item_Index = @Attach_Item_Index"
            With SQLServerCommand
                .Parameters.Clear()

                .Parameters.Add("@Attach_Item_Index", SqlDbType.VarChar, 13).Value = _Attach_Item_Index

            End With

            SetSQLString = sqlStr
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.Scalar

            connectDB()
            EXEC_Command()

            _scalarOutput = GetScalarOutput

            ' Blank or "0" after trimming means no match, so " 0 " counts as none; any other text,
            ' for example "2", returns True.
            If _scalarOutput.Trim = "0" Or _scalarOutput.Trim = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Update
    Public Sub Update()
        Dim sqlStr As String = " "
        Try
            ' Picks the statement by whether any row already has this Attach_Item_Index: if one
            ' does, it updates the rows whose Attach_Index equals the current Attach_Index, and
            ' otherwise it inserts a new row.
            If isExistID(_Attach_Item_Index) Then
                ' Every listed column is overwritten, including add_by and add_branch with the
                ' current user and branch; Process_Id is not part of this statement.
                sqlStr = " UPDATE tb_Attachment SET" & _
                    " Attach_Index=@Attach_Index," & _
                    "     Sku_Index=@Sku_Index," & _
                    "     PLot=@PLot," & _
                    "     Attach_FileName=@Attach_FileName," & _
                    "     Str1=@Str1," & _
                    "     Str2=@Str2," & _
                    "     Str3=@Str3," & _
                    "     Str4=@Str4," & _
                    "     Str5=@Str5," & _
                    "     Flo1=@Flo1," & _
                    "     Flo2=@Flo2," & _
                    "     Flo3=@Flo3," & _
                    "     Flo4=@Flo4," & _
                    "     Flo5=@Flo5," & _
                    "     add_by=@add_by," & _
                    "     add_branch=@add_branch," & _
                    "     Attach_ID=@Attach_Id," & _
                    "     Supplier_Index=@Supplier_Index ," & _
                    "     Attach_Item_Index=@Attach_Item_Index," & _
                    "     Ref_No1=@Ref_No1 ," & _
                    "     Ref_No2=@Ref_No2 " & _
                    "     WHERE Attach_Index = @Attach_Index"
            Else
                ' Lists the same columns as Insert except Process_Id.
                sqlStr = " INSERT INTO tb_Attachment(" & _
                     "Attach_Index," & _
                        "Sku_Index," & _
                        "PLot," & _
                        "Attach_FileName," & _
                        "Str1," & _
                        "Str2," & _
                        "Str3," & _
                        "Str4," & _
                        "Str5," & _
                        "Flo1," & _
                        "Flo2," & _
                        "Flo3," & _
                        "Flo4," & _
                        "Flo5," & _
                        "add_by," & _
                        "add_branch," & _
                        "Attach_ID," & _
                        "Supplier_Index," & _
                        "Attach_Item_Index," & _
                        "Ref_No1," & _
                        "Ref_No2)" & _
                  "       VALUES(" & _
                        "@Attach_Index," & _
                        "@Sku_Index," & _
                        "@PLot," & _
                        "@Attach_FileName," & _
                        "@Str1," & _
                        "@Str2," & _
                        "@Str3," & _
                        "@Str4," & _
                        "@Str5," & _
                        "@Flo1," & _
                        "@Flo2," & _
                        "@Flo3," & _
                        "@Flo4," & _
                        "@Flo5," & _
                        "@add_by," & _
                        "@add_branch," & _
                        "@Attach_ID," & _
                        "@Supplier_Index," & _
                        "@Attach_Item_Index," & _
                        "@Ref_No1," & _
                        "@Ref_No2)"
            End If

            With SQLServerCommand
                ' Both statements use the same parameter names, so the parameters are bound once
                ' after the choice; @Process_Id is not added because neither statement refers to
                ' it.
                .Parameters.Clear()

                .Parameters.Add("@Attach_Index", SqlDbType.VarChar, 13).Value = _Attach_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = _Sku_Index
                .Parameters.Add("@PLot", SqlDbType.NVarChar, 50).Value = _PLot
                .Parameters.Add("@Attach_FileName", SqlDbType.NVarChar, 2000).Value = _Attach_FileName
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
                .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int, 10).Value = WV_Branch_ID
                .Parameters.Add("@Attach_ID", SqlDbType.NVarChar, 100).Value = _Attach_Id
                .Parameters.Add("@Supplier_Index", SqlDbType.VarChar, 13).Value = _Supplier_Index
                .Parameters.Add("@Attach_Item_Index", SqlDbType.VarChar, 13).Value = _Attach_Item_Index
                .Parameters.Add("@Ref_No1", SqlDbType.NVarChar, 200).Value = _Ref_No1
                .Parameters.Add("@Ref_No2", SqlDbType.NVarChar, 200).Value = _Ref_No2

            End With

            ' Runs as text with NonQuery, the same way Insert does, after the existence check has
            ' run its own scalar query.
            SetSQLString = sqlStr
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery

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
    ''' Deletes rows with the given Attach_Index outright instead of changing their status, and also
    ''' stores that index in Attach_Index. It returns True once the statement runs, even when no row
    ''' matched; failures come back as exceptions, never as False.
    ''' </summary>
    Public Function Delete_Attach(ByVal Attach_Index As String) As Boolean
        _Attach_Index = Attach_Index
        Dim sqlStr As String

        Try
            sqlStr = "delete  tb_Attachment "
            ' Quotes are doubled as in the readers, so an index such as A'1 matches the stored
            ' value A'1.
            sqlStr += " WHERE Attach_Index='" & Replace(_Attach_Index, "'", "''") & "' "

            SetSQLString = sqlStr
            SetCommandType = enuCommandType.Text
            SetEXEC_TYPE = EXEC.NonQuery
            connectDB()
            EXEC_Command()

            Return True
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
            sqlStr = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lists order view rows, each with a Qty_Attachment flag. The caller's WhereString is appended
    ''' after WHERE (1 = 1), so it has to begin with AND, for example " AND order_no = 'X'", or be
    ''' empty to return every row.
    ''' </summary>
    Public Sub getAttachmentOrderView(ByVal WhereString As String)
        Dim sqlStr As String = ""
        Try
            sqlStr = "SELECT *"
            sqlStr += " ,Qty_Attachment = CASE  "
            ' Qty_Attachment is 1 when at least one attachment matches both the row's order_no (as
            ' Attach_Id) and its orderItem_index (as Attach_Item_Index), and 0 otherwise; an order
            ' item with three files still shows 1.
            sqlStr += " WHEN (Select count(*) from tb_Attachment WHERE VIEW_Attachment_OrderView.order_no = Attach_Id and VIEW_Attachment_OrderView.orderItem_index = Attach_Item_Index)  > 0 THEN 1"
            sqlStr += " ELSE 0"
            sqlStr += "      End"
            sqlStr += " FROM  VIEW_Attachment_OrderView "
            sqlStr += " WHERE (1 = 1) "

            ' The filter text is joined only here, after the fixed part, so the CASE column always
            ' comes before the caller's conditions.
            SetSQLString = sqlStr & WhereString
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
    ''' Loads the print view rows for one Attach_Index whose Status is not -1 into DataTable.
    ''' </summary>
    Public Sub GetAttachDetail(ByVal Attach_Index As String)
        Dim sqlStr As String = ""
        Dim whereStr As String = ""
        Try
            sqlStr = "select * from VIEW_PRT_Attachment "
            ' The leading 1=1 lets each later condition start with and. In "Status <> - 1" the
            ' space is allowed because the minus is unary, so the test compares Status with -1.
            whereStr = "  where 1=1 and Status <> - 1  and Attach_Index ='" & Replace(Attach_Index, "'", "''") & "'"
            sqlStr &= whereStr
            SetSQLString = sqlStr
            connectDB()
            EXEC_DataAdapter()
            ' Replaces any earlier result; if the index matches nothing, DataTable holds an empty
            ' table rather than Nothing.
            _dataTable = GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub
End Class
