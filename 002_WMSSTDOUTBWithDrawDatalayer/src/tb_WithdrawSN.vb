' Stores the serial numbers recorded against a withdraw in tb_WithdrawSN, and answers lookups
' about those serials, SKU ids and the withdraw's status. Insert and Update take their values from
' properties set on the instance beforehand, bind them as parameters on the shared
' SQLServerCommand and run through EXEC_Command. The read methods quote their arguments into the
' SQL text, run through EXEC_DataAdapter and leave the result in DataTable. No method here issues
' a DELETE: Delete and Delete_SN set Status_Id to -1. GetWithdrawSN hides those rows, and
' GetWithdrawSN_ByWdIndexAndSN sees only rows with Status_Id 0. Each call opens and closes its own
' connection.
Imports WMS_STD_Formula
Public Class tb_WithDrawSN
    Inherits WMS_STD_Formula.DBType_SQLServer

#Region "Feild"

    Private _WithdrawSN_Index As String
    Private _Withdraw_Index As String
    Private _Sku_Index As String
    Private _Serial_No As String
    Private _Str1 As String
    Private _Str2 As String
    Private _Str3 As String
    Private _Status As Integer
    Private _add_by As String
    Private _add_date As Date
    Private _add_branch As Integer
    Private _update_by As String
    Private _update_date As Date
    Private _update_branch As Integer
    Private _Seq As Integer
    ''' <summary>
    ''' Shared by every read method, and each read replaces it. The property setter also lets a
    ''' caller swap it, so a query's rows are valid only until the next call.
    ''' </summary>
    Private _dataTable As New DataTable
#End Region

#Region "Properties"

    Public Property WithdrawSnIndex() As String
        Get
            Return _WithdrawSN_Index
        End Get
        Set(ByVal value As String)
            _WithdrawSN_Index = value
        End Set
    End Property

    Public Property WithdrawIndex() As String
        Get
            Return _Withdraw_Index
        End Get
        Set(ByVal value As String)
            _Withdraw_Index = value
        End Set
    End Property

    Public Property SkuIndex() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = value
        End Set
    End Property

    Public Property SerialNo() As String
        Get
            Return _Serial_No
        End Get
        Set(ByVal value As String)
            _Serial_No = value
        End Set
    End Property

    Public Property Str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = value
        End Set
    End Property

    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal value As String)
            _Str2 = value
        End Set
    End Property

    Public Property Str3() As String
        Get
            Return _Str3
        End Get
        Set(ByVal value As String)
            _Str3 = value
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

    Public Property AddBy() As String
        Get
            Return _add_by
        End Get
        Set(ByVal value As String)
            _add_by = value
        End Set
    End Property

    Public Property AddDate() As Date
        Get
            Return _add_date
        End Get
        Set(ByVal value As Date)
            _add_date = value
        End Set
    End Property

    Public Property AddBranch() As Integer
        Get
            Return _add_branch
        End Get
        Set(ByVal value As Integer)
            _add_branch = value
        End Set
    End Property

    Public Property UpdateBy() As String
        Get
            Return _update_by
        End Get
        Set(ByVal value As String)
            _update_by = value
        End Set
    End Property

    Public Property UpdateDate() As Date
        Get
            Return _update_date
        End Get
        Set(ByVal value As Date)
            _update_date = value
        End Set
    End Property

    Public Property UpdateBranch() As Integer
        Get
            Return _update_branch
        End Get
        Set(ByVal value As Integer)
            _update_branch = value
        End Set
    End Property

    Public Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
        Set(ByVal value As DataTable)
            _dataTable = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return _Seq
        End Get
        Set(ByVal value As Integer)
            _Seq = value
        End Set
    End Property

#End Region

#Region "Function"

    ''' <summary>
    ''' Escapes single quotes for the quoted literals built by the read methods; the write methods
    ''' bind parameters instead and do not call it.
    ''' </summary>
    Private Shared Function QuoteSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' ค้นหา Sku จาก Sku Id
    ''' </summary>
    ''' <param name="pstrSKU_Id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSKU_ById(ByVal pstrSKU_Id As String) As String
        ' Returns the Sku_Index of the first ms_Sku row with that Sku_Id, or an empty string when
        ' none matches. There is no ORDER BY, so if several rows share the Id, the one returned is
        ' whichever the server lists first.
        Dim strSql As String = ""
        Try
            strSql &= " SELECT * FROM ms_Sku    "
            strSql &= " WHERE   ms_Sku.Sku_Id = '" & QuoteSql(pstrSKU_Id) & "'"
            Me.SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            If _dataTable.Rows.Count > 0 Then
                Return _dataTable.Rows(0).Item("Sku_Index").ToString
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' ดึงรายการ Serial จาก Withdraw_Index
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetWithdrawSN(ByVal pstrWithDraw_Index As String) As DataTable
        Dim strSql As String = ""
        Try
            ' Adds the SKU's str1 as Sku_Name and its Sku_Id. The INNER JOIN drops serial rows
            ' whose Sku_Index has no ms_SKU row. Rows with Status_id -1, the value Delete sets,
            ' are excluded, and the rest come back in Seq order; rows inserted with Seq 3, 1, 2
            ' read back as 1, 2, 3.
            strSql &= " SELECT tb_WithdrawSN.*,ms_Sku.str1 as Sku_Name,ms_Sku.Sku_Id ,Seq FROM tb_WithdrawSN    "
            strSql &= "  INNER JOIN ms_SKU ON   "
            strSql &= "  tb_WithdrawSN.sku_Index = ms_SKU.Sku_Index "
            strSql &= " WHERE tb_WithdrawSN.Status_id <> -1 "
            strSql &= "  AND tb_WithdrawSN.Withdraw_Index = '" & QuoteSql(pstrWithDraw_Index) & "'"
            strSql &= "  ORDER BY Seq"
            Me.SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' ตรวจสอบ SN ของใบสั่งถอน
    ''' </summary>
    ''' <param name="pstrWithDraw_Index"></param>
    ''' <param name="pstrSN"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetWithdrawSN_ByWdIndexAndSN(ByVal pstrWithDraw_Index As String, ByVal pstrSN As String) As DataTable
        Dim strSql As String = ""
        Try
            strSql &= " SELECT *    FROM            "
            strSql &= "  tb_WithdrawSN              "
            ' Only Status_id 0 counts here, which is stricter than GetWithdrawSN: a row with any
            ' other status, including -1, is not found. An empty table means no row with status 0
            ' holds this serial on this withdraw.
            strSql &= "  WHERE Status_id = 0             "
            strSql &= "  AND tb_WithdrawSN.Withdraw_Index = '" & QuoteSql(pstrWithDraw_Index) & "'  "
            strSql &= "  AND tb_WithdrawSN.Serial_No = '" & QuoteSql(pstrSN) & "'                      "
            Me.SetSQLString = strSql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' ตรวจสอบสถานะของ Withdraw_Index
    ''' </summary>
    ''' <param name="pstrWithdraw_Index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetWithdrawStatusByWithdrawIndex(ByVal pstrWithdraw_Index As String) As Integer
        Try
            Dim strSql As String = ""
            strSql = "  SELECT Status FROM tb_Withdraw "
            strSql &= "  WHERE Withdraw_Index = '" & QuoteSql(pstrWithdraw_Index) & "'"
            Me.SetSQLString = strSql
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            ' Returns -999 when no tb_Withdraw row has this index; otherwise returns the first
            ' row's Status converted with CInt.
            If _dataTable.Rows.Count > 0 Then
                Return CInt(_dataTable.Rows(0).Item("Status"))
            Else
                Return -999
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Update  Sku ,  SN ของใบสั่งถอน
    ''' </summary>
    ''' <param name="pstrWithdraw_Index"></param>
    ''' <remarks></remarks>
    Public Sub Update(ByVal pstrWithdraw_Index As String)

        Dim strSql As String = ""
        Try
            ' Changes every tb_WithdrawSN row of the withdraw, not just one serial, and applies no
            ' status filter, so rows marked -1 change too. All matching rows get the values from
            ' the SkuIndex and SerialNo properties, which must be set before the call.
            strSql = "  UPDATE  tb_WithdrawSN                           "
            strSql &= " SET Sku_Index = @Sku_Index                      "
            strSql &= " ,   Serial_No = @Serial_No                      "
            strSql &= " ,   update_by = @update_by                      "
            strSql &= " ,   update_date = getdate()                     "
            strSql &= " ,   update_branch = @update_branch              "
            strSql &= "  WHERE  Withdraw_Index = @Withdraw_Index       "

            With Me.SQLServerCommand
                .Parameters.Clear()
                ' Each parameter here is declared VarChar with size 13, so a longer string value
                ' is cut to 13 characters when sent.
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = Me._Sku_Index
                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 13).Value = Me._Serial_No
                .Parameters.Add("@update_by", SqlDbType.VarChar, 13).Value = WV_UserName
                .Parameters.Add("@update_branch", SqlDbType.VarChar, 13).Value = WV_Branch_ID
                .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = pstrWithdraw_Index

            End With
            Me.SetSQLString = strSql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>
    ''' เพิ่มรายการ WithDraw SN
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Insert()

        Dim strSql As String = ""
        Try
            ' The new key is fetched through Sy_AutoNumber and stored in the field, so
            ' WithdrawSnIndex holds the inserted row's key after the call.
            Dim objAutoNumber As New Sy_AutoNumber
            With objAutoNumber
                Me._WithdrawSN_Index = .getSys_Value("WithdrawSN_Index")
            End With
            objAutoNumber = Nothing

            strSql = "  INSERT INTO tb_WithdrawSN                       "
            strSql &= "  (                                              "
            strSql &= "     WithdrawSN_Index,Withdraw_Index,Sku_Index   "
            strSql &= "     ,Serial_No,Status_Id                           "
            strSql &= "     ,add_by,add_date,add_branch ,Seq                "
            strSql &= "  )  VALUES                                      "
            strSql &= "         (                                       "
            strSql &= "             @WithdrawSN_Index,@Withdraw_Index   "
            strSql &= "             ,@Sku_Index,@Serial_No              "
            strSql &= "             ,@Status_Id,@add_by,getdate()          "
            strSql &= "             ,@add_branch ,@Seq                       "
            strSql &= "          )                                      "
            With Me.SQLServerCommand
                .Parameters.Clear()
                ' The other values come from WithdrawIndex, SkuIndex, SerialNo, Status and Seq,
                ' which the caller sets first; an unset Status or Seq goes in as 0. Status is
                ' written to Status_Id, so 0 makes the row visible to
                ' GetWithdrawSN_ByWdIndexAndSN. The user and branch come from WV_UserName and
                ' WV_Branch_ID, and add_date comes from the server clock.
                .Parameters.Add("@WithdrawSN_Index", SqlDbType.VarChar).Value = Me._WithdrawSN_Index
                .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar).Value = Me._Withdraw_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar).Value = Me._Sku_Index
                .Parameters.Add("@Serial_No", SqlDbType.VarChar).Value = Me._Serial_No
                .Parameters.Add("@Status_Id", SqlDbType.Int).Value = Me._Status
                .Parameters.Add("@add_by", SqlDbType.VarChar).Value = WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Parameters.Add("@Seq", SqlDbType.Int).Value = Me._Seq
            End With
            Me.SetSQLString = strSql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' ยกเลิกรายการ WithDraw SN
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Delete(ByVal pstrWithdrawSN_Index As String)
        Dim strSql As String = ""
        Try

            ' Marks the single row with this WithdrawSN_Index as -1 instead of removing it, which
            ' hides it from both lookup queries.
            strSql = "  UPDATE  tb_WithdrawSN                            "
            strSql &= "  SET Status_Id = -1                              "
            strSql &= "  WHERE  WithdrawSN_Index = @WithdrawSN_Index     "

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@WithdrawSN_Index", SqlDbType.VarChar, 13).Value = pstrWithdrawSN_Index
            End With
            Me.SetSQLString = strSql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    Public Sub Delete_SN(ByVal pstrWithdrawSN_Index As String, ByVal pstrSku_index As String, ByVal pstrSerial_No As String)
        Dim strSql As String = ""
        Try

            ' The first argument is matched against Withdraw_Index, not WithdrawSN_Index. Every
            ' row of that withdraw with the same SKU and serial is marked -1, so duplicates are
            ' hidden together.
            strSql = "  UPDATE  tb_WithdrawSN                            "
            strSql &= "  SET Status_Id = -1                              "
            strSql &= "  WHERE  Withdraw_Index = @Withdraw_Index     "
            strSql &= "  AND  Sku_Index = @Sku_Index     "
            strSql &= "  AND  Serial_No = @Serial_No     "

            With Me.SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = pstrWithdrawSN_Index
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar, 13).Value = pstrSku_index
                .Parameters.Add("@Serial_No", SqlDbType.VarChar, 13).Value = pstrSerial_No
            End With
            Me.SetSQLString = strSql
            Me.SetCommandType = DBType_SQLServer.enuCommandType.Text
            Me.SetEXEC_TYPE = DBType_SQLServer.EXEC.Command
            connectDB()
            EXEC_Command()

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

#End Region

End Class
