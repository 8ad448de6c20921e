' Reads and adjusts purchase-order receiving quantities, looks up SKU units, pallet types, teams
' and document groups, and issues running numbers per key. It does all of this by building SQL
' text and running it through the inherited database helpers. Each database method opens the
' connection itself and closes it in its Finally block, so calls don't depend on each other's
' connection state. Most query methods overwrite the shared _dataTable, so a caller reads
' DATATABLE right after getPalletType or getTeam and before the next call. The receive methods
' also leave the line's totals in Total_Qty, Total_Received_Qty and Remain_Qty.
Imports WMS_STD_Formula.DBType_SQLServer
Imports System.Data.SqlClient
Public Class getBalance
    Inherits WMS_STD_Formula.DBType_SQLServer

    ''' <summary>
    ''' Last query result. getDataWHUnit, the receive checks, chkDuplicateOrder, the lookups and
    ''' CounterSlip replace it, while the update-only methods leave it as it was.
    ''' </summary>
    Dim _dataTable As New DataTable
    ''' <summary>
    ''' Filled from the purchase-order line by getLastReciveQty and ChkReciveQty and kept after the
    ''' call, so callers can read the line's totals from the properties.
    ''' </summary>
    Private _Total_Qty As Double = 0
    Private _Total_Received_Qty As Double = 0
    Private _Remain_Qty As Double = 0
    ''' <summary>
    ''' Working quantity inside getLastReciveQty. It is set to 0 after a successful commit, so
    ''' ReciveQty reads 0 after a call that returned True.
    ''' </summary>
    Private _ReciveQty As Double = 0
    Private _MsgError As String = ""
    Private _QtyBal As Double = 0

    Property DATATABLE() As DataTable
        Get
            DATATABLE = _dataTable
        End Get
        Set(ByVal Value As DataTable)
            _dataTable = Value
        End Set
    End Property

    Property Total_Qty() As Double
        Get
            Total_Qty = _Total_Qty
        End Get
        Set(ByVal Value As Double)
            _Total_Qty = Value
        End Set
    End Property

    Property Total_Received_Qty() As Double

        Get
            Total_Received_Qty = _Total_Received_Qty
        End Get
        Set(ByVal Value As Double)
            _Total_Received_Qty = Value
        End Set
    End Property

    Property Remain_Qty() As Double

        Get
            Remain_Qty = _Remain_Qty
        End Get
        Set(ByVal Value As Double)
            _Remain_Qty = Value
        End Set
    End Property

    Property ReciveQty() As Double

        Get
            ReciveQty = _ReciveQty
        End Get
        Set(ByVal Value As Double)
            _ReciveQty = Value
        End Set
    End Property

    Property MsgError() As String
        Get
            MsgError = _MsgError
        End Get
        Set(ByVal Value As String)
            _MsgError = Value
        End Set
    End Property

    Property QtyBal() As Double
        Get
            QtyBal = _QtyBal
        End Get
        Set(ByVal Value As Double)
            _QtyBal = Value
        End Set
    End Property

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a '...' SQL literal, and turns Nothing
    ''' into an empty string; for example it's becomes it''s.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Deletes the tb_OrderItem rows with the given OrderItem_Index inside its own transaction. On
    ''' any error the delete is rolled back and the exception is thrown again.
    ''' </summary>
    Sub DelLineOrderItem(ByVal strOrderItem_Index As String)
        Dim strSQL As String = ""
        Dim SQLStr As String
        Dim Transaction As SqlTransaction

        connectDB()
        ' The transaction is attached to the shared command before any command runs, because
        ' SqlClient refuses to run a command that lacks the connection's pending local
        ' transaction.
        Transaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = Transaction

        Try
            strSQL = " Delete  tb_OrderItem  "
            strSQL += " where	OrderItem_Index = '" & SqlText(strOrderItem_Index) & "' "

            SQLStr = strSQL
            SetSQLString = SQLStr
            SetCommandType = enuCommandType.Query
            SetEXEC_TYPE = EXEC.nonQuery
            EXEC_Command()
            Transaction.Commit()
        Catch ex As Exception
            Transaction.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the package description of the SKU's ratio that has IsWHUnit = 1, joining the ratio,
    ''' SKU and package tables. If the join finds zero rows or more than one, it returns an empty
    ''' string instead of picking one.
    ''' </summary>
    Function getDataWHUnit(ByVal strSku_Index As String) As String
        Dim strSQL As String = ""

        Try
            strSQL = " select SR.IsWHUnit  ,S.Sku_Id   ,P.Description"
            strSQL += " from ms_SKURatio SR ,ms_SKU S , ms_Package P "
            strSQL += "             where(SR.Sku_Index = S.Sku_Index)"
            strSQL += " and SR.Package_Index  = P.Package_Index "
            strSQL += " and SR.IsWHUnit = 1"
            strSQL += " and s.Sku_Index  = '" & SqlText(strSku_Index) & "'"

            SetSQLString = strSQL.ToString
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            If _dataTable.Rows.Count = 1 Then
                Return _dataTable.Rows(0).Item("Description").ToString
            End If

            Return ""
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Reverses a receipt on one purchase-order line. It subtracts Total_Qty (base units) from
    ''' Total_Received_Qty, and Total_Qty divided by the row's own Ratio column from Received_Qty;
    ''' for example, 24 with Ratio 12 lowers Received_Qty by 2.
    ''' </summary>
    Sub RollBackReciveQty(ByVal Document_Index As String, ByVal DocumentItem_Index As String, ByVal Total_Qty As Double, ByVal sku_Index As String)
        Dim strSQL As String = ""
        Dim SQLStr As String
        Dim Transaction As SqlTransaction

        connectDB()
        Transaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = Transaction

        Try
            '----Update Plan Table-----
            strSQL = ""
            strSQL += " update tb_PurchaseOrderItem SET "
            strSQL += "     Total_Received_Qty = Total_Received_Qty - " & Total_Qty
            strSQL += "     ,Received_Qty = Received_Qty - (" & Total_Qty & "/ Ratio) "
            ' All three keys must match. A SKU that does not belong to the line updates no rows
            ' and raises no error, yet the transaction still commits.
            strSQL += " where	PurchaseOrderItem_Index = '" & SqlText(DocumentItem_Index) & "' "
            strSQL += "     and PurchaseOrder_Index = '" & SqlText(Document_Index) & "' "
            strSQL += "     and sku_index = '" & SqlText(sku_Index) & "' "

            SQLStr = strSQL
            SetSQLString = SQLStr
            SetCommandType = enuCommandType.Query
            SetEXEC_TYPE = EXEC.nonQuery
            EXEC_Command()
            Transaction.Commit()
        Catch ex As Exception
            Transaction.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try

    End Sub

    ''' <summary>
    ''' Records a scan of QtyBaseUnit base units against a purchase-order line. It asks for
    ''' confirmation when the line is already full or the scan exceeds what remains, and refuses
    ''' when the received total would pass Max_Total_Qty. It returns True only after the update
    ''' commits; every refusal, declined prompt or error returns False.
    ''' </summary>
    Function getLastReciveQty(ByVal doc_index As String, ByVal docItem_index As String, ByVal sku_index As String, ByVal QtyBaseUnit As String) As Boolean
        Dim strSQL As String = ""
        Dim Transaction As SqlTransaction
        Dim Max_Total_qty As String
        Dim Min_Total_Qty As String
        Dim intCount As Integer
        Dim Ratio As Double
        Dim RbleReciveQty As Double

        connectDB()
        Transaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = Transaction

        Try
            strSQL = ""
            strSQL += " select	total_qty,Total_Received_Qty,total_qty - Total_Received_Qty as Remain_Qty ,*, "
            ' Max_Total_Qty adds percent_over_Allow as a percentage of total_qty, and ISNULL falls
            ' back to total_qty when the percentage is NULL. For example, total_qty 100 with 10
            ' gives 110.
            strSQL += " 	    isnull( Total_Qty + (total_qty * ( percent_over_Allow / 100 )),total_Qty) AS Max_Total_Qty,"
            strSQL += "         isnull( Total_Qty + (total_qty * ( percent_under_Allow / 100 )),total_Qty) AS Min_Total_Qty "
            strSQL += " from    tb_PurchaseOrderItem "
            strSQL += " where	PurchaseOrderItem_Index = '" & SqlText(docItem_index) & "' "
            strSQL += "     and sku_index = '" & SqlText(sku_index) & "' "

            ' The select runs through the shared command and adapter bound to the open
            ' transaction, so the read and the later update belong to one transaction.
            With SQLServerCommand
                .Connection = Connection
                .Transaction = Transaction
                .CommandText = strSQL
                .CommandTimeout = 0
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = Transaction

            _dataTable = New DataTable
            DataAdapter.Fill(_dataTable)

            Dim Qty As Double = 0
            ' Qty from the same row is used with total_qty to derive the ratio below. If no row
            ' matches, Rows(0) throws, and the Catch returns False.
            Qty = _dataTable.Rows(0).Item("Qty")

            _Total_Qty = _dataTable.Rows(0).Item("total_qty")
            _Total_Received_Qty = _dataTable.Rows(0).Item("Total_Received_Qty")
            _Remain_Qty = _dataTable.Rows(0).Item("Remain_Qty")
            Min_Total_Qty = ""
            Max_Total_qty = ""
            Min_Total_Qty = _dataTable.Rows(0).Item("Min_Total_Qty")
            Max_Total_qty = _dataTable.Rows(0).Item("Max_Total_Qty")

            intCount = 0

            ' The line is already fully received. After confirmation the scan is still accepted,
            ' as long as received plus scanned stays within Max_Total_Qty. For example, with total
            ' 100, received 100 and max 110, a scan of 8 passes (108) and a scan of 12 is refused
            ' (112).
            If _Remain_Qty <= 0 Then

                If WMS_STD_Master.W_Language.W_MSG_Confirm("สินค้าที่ต้องการรับ เพียงพอแล้ว คุณต้องการทำการปริ้น Pallet Slip ต่อหรือไม่ ") = DialogResult.Yes Then
                    If _Total_Received_Qty + QtyBaseUnit > Max_Total_qty Then
                        MsgBox("ไม่สามารถรับสินค้าได้ เนื่องจาก รับสินค้าเกินจากที่กำหนดไว้  สามารถรับได้ไม่เกิน" & Max_Total_qty & " (BaseUnit)")
                        Transaction.Rollback()
                        getLastReciveQty = False
                        Exit Function
                    Else
                        _ReciveQty = QtyBaseUnit
                    End If
                Else
                    ' Declining the prompt rolls back the read-only transaction and reports False,
                    ' and nothing is written.
                    Transaction.Rollback()
                    getLastReciveQty = False
                    Exit Function
                End If


            Else
                ' The scan is larger than what remains, and the same confirm-and-cap rule applies.
                ' For example, with total 100, received 95 and max 110, a scan of 10 reaches 105
                ' and is accepted once the user confirms.
                If _Remain_Qty < QtyBaseUnit Then   'กรณีสินค้าที่แสกนมีจำนวนเกินกว่าจำนวนคงเหลือ
                    If WMS_STD_Master.W_Language.W_MSG_Confirm("สินค้าที่ต้องการรับ เกินที่ต้องการหรือไม่  ") = DialogResult.Yes Then
                        If _Total_Received_Qty + QtyBaseUnit > Max_Total_qty Then
                            MsgBox("ไม่สามารถรับสินค้าได้ เนื่องจาก รับสินค้าเกินจากที่กำหนดไว้  สามารถรับได้ไม่เกิน" & Max_Total_qty & " (BaseUnit)")
                            Transaction.Rollback()
                            getLastReciveQty = False
                            Exit Function
                        Else
                            _ReciveQty = QtyBaseUnit
                        End If
                    Else
                        getLastReciveQty = False
                        Exit Function
                    End If
                Else
                    ' The scan fits within the remaining quantity, so it is accepted without a
                    ' prompt.
                    _ReciveQty = QtyBaseUnit
                End If

            End If

            ' Ratio is total_qty over Qty when they differ. For example, 120 over 10 gives 12, so
            ' a 24-unit scan becomes 2 in _ReciveQty, while RbleReciveQty keeps the base-unit 24.
            Ratio = 1
            RbleReciveQty = _ReciveQty

            If _Total_Qty <> Qty Then
                Ratio = _Total_Qty / Qty
                _ReciveQty = _ReciveQty / Ratio
            End If

            '----Update Plan Table-----
            strSQL = ""
            strSQL += " update tb_PurchaseOrderItem SET "
            ' The update adds the base-unit amount to Total_Received_Qty, and that amount divided
            ' by the row's Ratio column to Received_Qty. It mirrors the subtraction in
            ' RollBackReciveQty and does not use the local Ratio.
            strSQL += "     Total_Received_Qty = Total_Received_Qty + " & RbleReciveQty
            strSQL += "     ,Received_Qty = Received_Qty + (" & RbleReciveQty & "/ Ratio )"
            strSQL += " where	PurchaseOrderItem_Index = '" & SqlText(docItem_index) & "' "
            strSQL += "     and PurchaseOrder_Index = '" & SqlText(doc_index) & "' "
            strSQL += "     and sku_index = '" & SqlText(sku_index) & "' "

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Query
            SetEXEC_TYPE = EXEC.nonQuery
            EXEC_Command()

            Transaction.Commit()
            ' Clearing the working amounts after commit means ReciveQty reads 0 after a successful
            ' call.
            RbleReciveQty = 0
            _ReciveQty = 0
            getLastReciveQty = True
        Catch ex As Exception
            Transaction.Rollback()
            getLastReciveQty = False
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Reports BALANCE when total_qty minus Total_Received_Qty is zero or less, and SKIP when some
    ''' quantity remains. It reports ERROR when the query fails or finds no row, because ResulT
    ''' keeps its initial value. It also refreshes Total_Qty, Total_Received_Qty and Remain_Qty; for
    ''' example, total 50 with received 50 gives BALANCE.
    ''' </summary>
    Function ChkReciveQty(ByVal doc_index As String, ByVal docItem_index As String, ByVal sku_index As String) As String
        Dim strSQL As String = ""
        Dim Max_Total_qty As Double = 0
        Dim Transaction As SqlTransaction
        Dim ResulT As String = "ERROR"

        connectDB()
        Transaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = Transaction

        Try
            strSQL = ""
            strSQL += " select	total_qty,Total_Received_Qty,total_qty - Total_Received_Qty as Remain_Qty ,*, "
            strSQL += " 	    isnull( Total_Qty + (total_qty * ( percent_over_Allow / 100 )),total_Qty) AS Max_Total_Qty,"
            strSQL += "         isnull( Total_Qty + (total_qty * ( percent_under_Allow / 100 )),total_Qty) AS Min_Total_Qty "
            strSQL += " from    tb_PurchaseOrderItem "
            strSQL += " where	PurchaseOrderItem_Index = '" & SqlText(docItem_index) & "' "
            strSQL += "     and sku_index = '" & SqlText(sku_index) & "' "

            With SQLServerCommand
                .Connection = Connection
                .Transaction = Transaction
                .CommandText = strSQL
                .CommandTimeout = 0
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = Transaction

            _dataTable = New DataTable
            DataAdapter.Fill(_dataTable)


            _Total_Qty = _dataTable.Rows(0).Item("total_qty")
            _Total_Received_Qty = _dataTable.Rows(0).Item("Total_Received_Qty")
            _Remain_Qty = _dataTable.Rows(0).Item("Remain_Qty")




            Dim intCount As Integer
            intCount = 0

            ' A negative remainder, as after an accepted over-receipt, also counts as BALANCE.
            If _Remain_Qty <= 0 Then
                ResulT = "BALANCE"
            Else
                ResulT = "SKIP"
            End If

            Transaction.Commit()

            ChkReciveQty = ResulT
        Catch ex As Exception
            Transaction.Rollback()
            ChkReciveQty = ResulT
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns True when a new receiving order may be created for this plan and Ref_No4 value. That
    ''' is the case when no tb_tag rows link them to an order, or when rows exist and the user
    ''' confirms creating another.
    ''' </summary>
    Function chkDuplicateOrder(ByVal doc_index As String, ByVal prdLine As String) As Boolean
        Dim strSQL As String = ""
        Try
            strSQL += " select order_index,order_no  from tb_tag "
            strSQL += " where DocumentPlan_Index = '" & SqlText(doc_index) & "' " & " and Ref_No4 = '" & SqlText(prdLine) & "'"
            strSQL += " group by order_index,order_no"

            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable

            If _dataTable.Rows.Count > 0 Then
                ' Rows are grouped per order_index and order_no, so several orders may exist, but
                ' the prompt names only the first one.
                If WMS_STD_Master.W_Language.W_MSG_Confirm("รายการนี้มีใบรับสินค้า  " & _dataTable.Rows(0).Item("order_no") & " คุณต้องการสร้างใบรับใหม่ใช่หรือไม่ ") = DialogResult.Yes Then
                    chkDuplicateOrder = True
                Else
                    chkDuplicateOrder = False
                End If
            Else
                chkDuplicateOrder = True
            End If
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Loads pallet types into DATATABLE. strWhere is appended as written after WHERE 1 = 1, so it
    ''' must be empty or start with AND or OR.
    ''' </summary>
    Public Sub getPalletType(ByVal strWhere As String)
        Dim strSQL As String = ""
        Try
            strSQL = " select * "
            strSQL += " from ms_PalletType_Garrato "
            strSQL += " Where 1 = 1  " & strWhere
            SetSQLString = strSQL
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
    ''' Returns document_group_name for the given document type index, or an empty string when no
    ''' row matches.
    ''' </summary>
    Public Function getStrPalletType(ByVal docType_index As String) As String
        Dim strResult As String = ""
        Dim strSQL As String = ""
        Try
            strSQL = ""
            strSQL += " select  document_group_name , * "
            strSQL += " from ms_documentType  "
            strSQL += " where Documenttype_Index = '" & SqlText(docType_index) & "'"
            SetSQLString = strSQL
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            If _dataTable.Rows.Count > 0 Then
                strResult = _dataTable.Rows(0).Item("document_group_name")
            End If
            Return strResult
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Loads teams whose status_id is not -1 into DATATABLE. strWhere is appended after that
    ''' condition, so it must be empty or start with AND or OR.
    ''' </summary>
    Public Sub getTeam(ByVal strWhere As String)
        Dim strSQL As String = ""
        Try
            strSQL = ""
            strSQL += "   SELECT    * "
            strSQL += "   FROM      ms_Team "
            strSQL += "   WHERE     status_id <> - 1 " & strWhere
            SetSQLString = strSQL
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
    ''' Issues the next running number for the key made of TempName, TempIndex1 and TempIndex2 from
    ''' sy_temprunning. An existing row is incremented and its new value returned, and a missing key
    ''' is inserted with 1. For example, a stored 7 becomes 8 and "8" is returned, with no padding.
    ''' </summary>
    Function CounterSlip(ByVal TempName As String, ByVal TempIndex1 As String, ByVal TempIndex2 As String) As String
        Dim strSQL As String
        Dim Counter As Integer
        Dim Digit As Integer
        Dim IDX As String
        Dim SQLStr As String
        Dim Transaction As System.Data.SqlClient.SqlTransaction

        connectDB()
        Transaction = Connection.BeginTransaction
        SQLServerCommand.Transaction = Transaction

        Try
            IDX = ""
            strSQL = ""
            Counter = 1
            Digit = 4
            SQLStr = ""

            strSQL = "   SELECT	Running_no,Digit "
            ' UPDLOCK with HOLDLOCK keeps the row, or the empty key range when no row exists,
            ' locked until commit. Two concurrent callers therefore cannot read the same value and
            ' both issue it.
            strSQL += "  FROM   sy_temprunning WITH (UPDLOCK, HOLDLOCK) "
            strSQL += "  WHERE   Running_Name = '" & SqlText(TempName) & "'"
            strSQL += " 	AND Running_tempIndex1 = '" & SqlText(TempIndex1) & "'"
            strSQL += " 	AND Running_tempIndex2 = '" & SqlText(TempIndex2) & "'"
            With SQLServerCommand
                .Connection = Connection
                .Transaction = Transaction
                .CommandText = strSQL
                .CommandTimeout = 0
            End With

            DataAdapter.SelectCommand = SQLServerCommand
            DataAdapter.SelectCommand.Transaction = Transaction

            _dataTable = New DataTable
            DataAdapter.Fill(_dataTable)

            ' The existing row's value is taken from the locked read, so the increment happens
            ' inside the same transaction.
            If _dataTable.Rows.Count > 0 Then
                Counter = _dataTable.Rows(0).Item("Running_no")
                Counter = Counter + 1

                strSQL = "  UPDATE  sy_temprunning SET "
                strSQL += " 	    Running_no ='" & Counter & "'"
                strSQL += " WHERE  Running_Name ='" & SqlText(TempName) & "'"
                strSQL += "   AND  Running_tempIndex1 ='" & SqlText(TempIndex1) & "'"
                strSQL += "   AND  Running_tempIndex2 ='" & SqlText(TempIndex2) & "'"
                connectDB()
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Query
                SetEXEC_TYPE = EXEC.nonQuery
                EXEC_Command()
            Else
                strSQL = " INSERT INTO sy_temprunning  ("
                strSQL += "		Running_Name ,"
                strSQL += "		Running_tempIndex1 ,"
                strSQL += "		Running_tempIndex2 ,"
                strSQL += "        Running_no"
                strSQL += "	) VALUES ("
                strSQL += "	    '" & SqlText(TempName) & "',"
                strSQL += "	    '" & SqlText(TempIndex1) & "',"
                strSQL += "		'" & SqlText(TempIndex2) & "',"
                strSQL += "     " & Counter & ""
                strSQL += " )"
                connectDB()
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Query
                SetEXEC_TYPE = EXEC.nonQuery
                EXEC_Command()
            End If

            IDX = Counter.ToString
            ' The number is returned only after the commit. On failure the transaction rolls back
            ' and the exception propagates, so no number is issued.
            Transaction.Commit()
            CounterSlip = IDX
        Catch ex As Exception
            Transaction.Rollback()
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Sets the running number for the key back to 0, so the next CounterSlip call returns 1. It
    ''' returns OK, or FAIL on any error, and never throws. A key with no row stays absent and still
    ''' reports OK, after which CounterSlip inserts 1.
    ''' </summary>
    Function ResetConterPrint(ByVal TempName As String, ByVal TempIndex1 As String, ByVal TempIndex2 As String) As String
        Dim strSQL As String = ""
        Dim ResulT As String = ""
        Try
            strSQL = "  UPDATE  sy_temprunning SET "
            strSQL += " 	    Running_no = 0"
            strSQL += " WHERE  Running_Name ='" & SqlText(TempName) & "'"
            strSQL += "   AND  Running_tempIndex1 ='" & SqlText(TempIndex1) & "'"
            strSQL += "   AND  Running_tempIndex2 ='" & SqlText(TempIndex2) & "'"
            connectDB()
            SetSQLString = strSQL
            SetCommandType = enuCommandType.Query
            SetEXEC_TYPE = EXEC.nonQuery
            EXEC_Command()
            ResulT = "OK"
            ResetConterPrint = ResulT
        Catch ex As Exception
            ResulT = "FAIL"
            ResetConterPrint = ResulT
        Finally
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' Returns the SKU's carton ratio from the ratio view as a Double, and falls back to 1 when the
    ''' scalar is "0" or blank. For example, "12" becomes 12 through implicit conversion.
    ''' </summary>
    Function GetSKURatio_CTN(ByVal pstrSKU_Index As String) As Double
        Dim strSQL As String = ""
        Dim SKU As String = ""
        Dim strResult As String = ""
        Try

            strSQL = "  select isnull(Ratio,0) AS Ratio "
            strSQL += " FROM VIEW_Garrato_RatioCTN "
            strSQL += " WHERE  sku_index ='" & SqlText(pstrSKU_Index) & "'"

            SetSQLString = strSQL
            SetCommandType = enuCommandType.Query
            SetEXEC_TYPE = EXEC.scalar
            connectDB()
            EXEC_Command()

            strResult = GetScalarOutput

            ' NULL ratios already come back as 0 through ISNULL, so both a NULL ratio and a "0"
            ' result end up as 1.
            If strResult.Trim = "0" Or strResult.Trim = "" Then

                Return 1
            Else
                Return strResult

            End If

        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

End Class
