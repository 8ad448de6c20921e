' Fills one line table (_dtLines) and saves it as a withdrawal. Load fills the table from a
' reservation or by picking stock for sales orders, and Add item appends picked rows to it; the
' grid shows that table. Those helpers also set the header fields (_Customer_Index,
' _DocumentType_Index, _Customer_Shipping_Index, DocumentPlan_No), which SaveWithdraw reads later.
' Save writes everything in one transaction and sets Withdraw_Index. FormClosed reads
' Withdraw_Index together with _PickedFromSalesOrder to decide whether the stock reserved by
' picking must be handed back.
Imports System.Data.SqlClient

''' <summary>
''' The withdrawal (goods issue) document that the reservation and sales-order screens open: in
''' ADDNEW it takes the live lines of a reservation (Reserve_Index, its number in DocumentPlan_No),
''' or picks the free stock for the items of the sales orders in ArrSalesOrder_Index (the stock it
''' picks is reserved, and released again when the form closes unsaved); with neither, Customer and Add
''' item pick the chosen customer's stock through the picking dialog (frmPicking_Reserv), reserved the
''' same way. Save writes the withdrawal
''' (status 1) with one item and one picked location line per line; confirming it (WithdrawTransaction
''' .Withdraw_Confirm) then takes the reserved stock out. Lines picked for sales orders are booked as
''' withdrawn on their order lines, and each order becomes partly (3) or wholly withdrawn (4). A withdrawal made from a reservation carries
''' the reservation number in SO_No, which is what keeps that reservation from being cancelled.
''' </summary>
Public Class frmWithdrawAsset
    Inherits System.Windows.Forms.Form

    Public Enum enuOperation_Type
        ADDNEW = 0
        EDIT = 1
    End Enum

    Private objStatus As enuOperation_Type
    ''' <summary>
    ''' Set by the caller before the form is shown; when it is not empty, Load takes lines from this
    ''' reservation and ignores ArrSalesOrder_Index.
    ''' </summary>
    Public Reserve_Index As String = ""
    ''' <summary>
    ''' A number set by the caller is kept; when it is empty, it is filled from the reservation or
    ''' first sales order number. Save writes it to the header's SO_No and to every item's
    ''' DocumentPlan_No.
    ''' </summary>
    Public DocumentPlan_No As String = ""
    ''' <summary>
    ''' When it holds any index, Save also books each line on its order line and sets each listed
    ''' order's status.
    ''' </summary>
    Public ArrSalesOrder_Index As New List(Of String)
    ''' <summary>The saved withdrawal's index; empty until Save succeeds.</summary>
    Public Withdraw_Index As String = ""

    ''' <summary>
    ''' These header values come from the reservation, the first sales order found, or the Customer
    ''' dialog. SaveWithdraw writes them as they stand.
    ''' </summary>
    Private _Customer_Index As String = ""
    Private _DocumentType_Index As String = ""
    Private _Customer_Shipping_Index As String = ""
    Private _dtLines As DataTable = Nothing
    ''' <summary>
    ''' True whenever the lines hold stock that picking reserved, whether for sales orders or
    ''' through Add item. FormClosed uses it to release that stock.
    ''' </summary>
    Private _PickedFromSalesOrder As Boolean = False

    Friend WithEvents lblDocument As System.Windows.Forms.Label
    Friend WithEvents dtpWithdraw_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents grdWithDrawItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnCustomer As System.Windows.Forms.Button
    Friend WithEvents btnAddItem As System.Windows.Forms.Button

    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        objStatus = Operation_Type
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblDocument = New Label With {.Name = "lblDocument", .Location = New Point(12, 14), .AutoSize = True}
        Me.dtpWithdraw_Date = New DateTimePicker With {.Name = "dtpWithdraw_Date", .Location = New Point(560, 10), .Size = New Size(120, 20), .Format = DateTimePickerFormat.Short}
        Me.grdWithDrawItem = New DataGridView With {.Name = "grdWithDrawItem", .Location = New Point(12, 40), .Size = New Size(760, 360), .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .ReadOnly = True, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
        Me.btnSave = New Button With {.Name = "btnSave", .Text = "Save", .Location = New Point(606, 410), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
        Me.btnExit = New Button With {.Name = "btnExit", .Text = "Exit", .Location = New Point(692, 410), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
        Me.btnCustomer = New Button With {.Name = "btnCustomer", .Text = "Customer", .Location = New Point(12, 410), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Left}
        Me.btnAddItem = New Button With {.Name = "btnAddItem", .Text = "Add item", .Location = New Point(98, 410), .Size = New Size(80, 28), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Left}
        Me.Controls.AddRange(New Control() {lblDocument, dtpWithdraw_Date, grdWithDrawItem, btnSave, btnExit, btnCustomer, btnAddItem})
        Me.Name = "frmWithdrawAsset"
        Me.Text = "Withdraw"
        Me.ClientSize = New Size(784, 450)
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub frmWithdrawAsset_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The reservation takes precedence: when both sources are set, the sales orders are
            ' never picked.
            If Reserve_Index <> "" Then
                _dtLines = GetReserveLines(Reserve_Index)
            ElseIf ArrSalesOrder_Index.Count > 0 Then
                _dtLines = PickSalesOrders(ArrSalesOrder_Index)
                _PickedFromSalesOrder = True
            End If
            ' Read after the helpers run, so the label shows a number they filled in.
            lblDocument.Text = DocumentPlan_No
            ' _dtLines stays Nothing when there is no source or nothing was found, and the grid
            ' then shows no rows.
            grdWithDrawItem.DataSource = _dtLines
            ' Manual entry is offered only when the form was opened with neither a reservation nor
            ' sales orders.
            btnCustomer.Visible = (Reserve_Index = "" AndAlso ArrSalesOrder_Index.Count = 0)
            btnAddItem.Visible = btnCustomer.Visible
        Catch ex As Exception
            ' A failure here, such as an unknown reservation, leaves the form open with whatever
            ' lines were loaded.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Shared Function Fill(ByVal strSQL As String, ByVal ParamArray Params() As String) As DataTable
        Dim oDB As New DBType_SQLServer
        oDB.SQLServerCommand.Parameters.Clear()
        For i As Integer = 0 To Params.Length - 1 Step 2
            oDB.SQLServerCommand.Parameters.Add(Params(i), SqlDbType.VarChar, 50).Value = Params(i + 1)
        Next
        oDB.SetSQLString = strSQL
        oDB.EXEC_DataAdapter()
        Return oDB.GetDataTable
    End Function

    ''' <summary>
    ''' The reservation's live lines as withdrawal lines; the header (customer, document type,
    ''' consignee, number) is taken from the reservation.
    ''' </summary>
    Public Function GetReserveLines(ByVal pstrReserve_Index As String) As DataTable
        Dim dtHeader As DataTable = Fill(" SELECT * FROM tb_Reserve WHERE Reserve_Index = @Reserve_Index ", "@Reserve_Index", pstrReserve_Index)
        ' The throw ends GetReserveLines before any header field is set, and Load shows the
        ' message.
        If dtHeader.Rows.Count = 0 Then Throw New Exception("Reserve " & pstrReserve_Index & " ?")
        _Customer_Index = dtHeader.Rows(0)("Customer_Index").ToString
        _DocumentType_Index = dtHeader.Rows(0)("DocumentType_Index").ToString
        _Customer_Shipping_Index = dtHeader.Rows(0)("Customer_Shipping_Index").ToString
        ' Copies the reservation number only when the caller gave none.
        If DocumentPlan_No = "" Then DocumentPlan_No = dtHeader.Rows(0)("Reserve_No").ToString
        ' The aliases rename columns to the names SaveWithdraw reads (PLot, Mfg_Date, Exp_Date,
        ' DocumentPlan_Index, DocumentPlanItem_Index). Each line then points back to its
        ' reservation and reservation location. A line counts as live unless Status_Id or Status
        ' is -1, and a null in either counts as live.
        Return Fill(" SELECT RL.LocationBalance_Index, RL.Location_Index, L.Location_Alias, RL.Sku_Index, S.Sku_Id, RL.Package_Index, RL.Item_Package_Index, " & _
                    "        RL.Order_Index, RL.OrderItem_Index, RL.Lot_No, RL.Plot AS PLot, RL.ItemStatus_Index, RL.Serial_No, RL.Tag_No, " & _
                    "        RL.Qty, RL.Total_Qty, RL.Ratio, RL.Weight, RL.Volume, RL.Item_Qty, RL.Price, RL.MfgDate AS Mfg_Date, RL.ExpDate AS Exp_Date, " & _
                    "        RL.Pallet_Qty, RL.AssetLocationBalance_Index, RL.Reserve_Index AS DocumentPlan_Index, RL.ReserveLocation_Index AS DocumentPlanItem_Index " & _
                    " FROM tb_ReserveLocation RL " & _
                    "      LEFT JOIN ms_SKU S ON S.Sku_Index = RL.Sku_Index " & _
                    "      LEFT JOIN ms_Location L ON L.Location_Index = RL.Location_Index " & _
                    " WHERE RL.Reserve_Index = @Reserve_Index AND ISNULL(RL.Status_Id, 0) <> -1 AND ISNULL(RL.Status, 0) <> -1 ", "@Reserve_Index", pstrReserve_Index)
    End Function

    ''' <summary>
    ''' Picks (and reserves) the customer's free stock (VIEW_LocationBalance's: its own or that of its receipts) for every live item of the sales orders; the
    ''' header is taken from the first order. An item the stock cannot cover is picked as far as it goes.
    ''' </summary>
    Public Function PickSalesOrders(ByVal pSalesOrder_Index As List(Of String)) As DataTable
        ' Stays Nothing when no order is found or no found order has a live item, and Save then
        ' refuses with "No item to withdraw.".
        Dim dtLines As DataTable = Nothing
        For Each strSalesOrder_Index As String In pSalesOrder_Index
            Dim dtHeader As DataTable = Fill(" SELECT * FROM tb_SalesOrder WHERE SalesOrder_Index = @SalesOrder_Index ", "@SalesOrder_Index", strSalesOrder_Index)
            ' An index with no order row is skipped without any message.
            If dtHeader.Rows.Count = 0 Then Continue For
            ' Only the first order found sets the header, so orders for other customers are still
            ' picked against this first customer's stock.
            If _Customer_Index = "" Then
                _Customer_Index = dtHeader.Rows(0)("Customer_Index").ToString
                _DocumentType_Index = dtHeader.Rows(0)("DocumentType_Index").ToString
                _Customer_Shipping_Index = dtHeader.Rows(0)("Customer_Shipping_Index").ToString
                If DocumentPlan_No = "" Then DocumentPlan_No = dtHeader.Rows(0)("SalesOrder_No").ToString
            End If
            For Each drItem As DataRow In Fill(" SELECT * FROM tb_SalesOrderItem WHERE SalesOrder_Index = @SalesOrder_Index AND ISNULL(status, 0) <> -1 ", "@SalesOrder_Index", strSalesOrder_Index).Rows
                ' Asks PICKING for the item's Qty of its SKU, package and item status. The filter
                ' keeps only balances that VIEW_LocationBalance gives for the header customer,
                ' with any apostrophe in the index doubled for the SQL literal.
                Dim objPick As New WMS_STD_OUTB_Datalayer.PICKING(WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Type.WITHDRAW, drItem("Sku_Index").ToString, drItem("Package_Index").ToString, _
                                                                 Val(drItem("Qty").ToString), " AND LocationBalance_Index IN (SELECT LocationBalance_Index FROM VIEW_LocationBalance WHERE Customer_Index = '" & Replace(_Customer_Index, "'", "''") & "') ", drItem("ItemStatus_Index").ToString)
                Dim dtPick As DataTable = objPick.fnPICKING()
                ' Adds the columns if the picking result lacks them, so each picked row can carry
                ' the sales order and order item it serves. Save writes these and matches order
                ' lines by DocumentPlanItem_Index.
                If Not dtPick.Columns.Contains("DocumentPlan_Index") Then dtPick.Columns.Add("DocumentPlan_Index", GetType(String))
                If Not dtPick.Columns.Contains("DocumentPlanItem_Index") Then dtPick.Columns.Add("DocumentPlanItem_Index", GetType(String))
                For Each dr As DataRow In dtPick.Rows
                    dr("DocumentPlan_Index") = strSalesOrder_Index
                    dr("DocumentPlanItem_Index") = drItem("SalesOrderItem_Index").ToString
                Next
                ' The first result fixes the schema. Merge with MissingSchemaAction.Ignore then
                ' drops any column that later results have and this one lacks.
                If dtLines Is Nothing Then dtLines = dtPick.Clone
                dtLines.Merge(dtPick, False, MissingSchemaAction.Ignore)
            Next
        Next
        Return dtLines
    End Function

    ''' <summary>Gives back the reservation of stock picked for sales orders (the form closes unsaved).</summary>
    Public Sub ReleasePicked(ByVal dtLines As DataTable)
        ' Called from FormClosed for every line. Each line hands its Total_Qty, Weight, Volume,
        ' Item_Qty and Price back to its LocationBalance_Index.
        Dim objPick As New WMS_STD_OUTB_Datalayer.PICKING
        For Each dr As DataRow In dtLines.Rows
            objPick.DELETE_RESERVLOCATIONBALANCE(dr("LocationBalance_Index").ToString, Val(dr("Total_Qty").ToString), Val(dr("Weight").ToString), _
                                                Val(dr("Volume").ToString), Val(dr("Item_Qty").ToString), Val(dr("Price").ToString))
        Next
    End Sub

    Private Shared Function Value(ByVal dr As DataRow, ByVal strColumn As String) As Object
        ' A column the line table does not have is treated like a null. This lets lines from a
        ' reservation, from sales-order picking and from Add item all go through one save.
        If Not dr.Table.Columns.Contains(strColumn) OrElse dr(strColumn) Is DBNull.Value Then Return DBNull.Value
        Return dr(strColumn)
    End Function

    ''' <summary>
    ''' Writes the withdrawal (status 1) with one item and one picked location line per line, in one
    ''' transaction, and returns its index. Nothing is written when there is no line.
    ''' </summary>
    Public Function SaveWithdraw(ByVal dtLines As DataTable, ByVal Withdraw_Date As Date) As String
        ' Fails before any index is drawn, so an empty form uses up no numbers.
        If dtLines Is Nothing OrElse dtLines.Rows.Count = 0 Then Throw New Exception("No item to withdraw.")
        Dim objAuto As New Sy_AutoNumber
        ' All indexes are drawn before the transaction opens. lstItem_Index and lstLocation_Index
        ' line up with the rows by position i.
        Dim strWithdraw_Index As String = objAuto.getSys_Value("Withdraw_Index")
        Dim strWithdraw_No As String = New Sy_DocumentNumber().getAuto_DocumentNumber("WTH", "Withdraw_No", "tb_Withdraw")
        ' With none from a sales order or reservation (entered by hand) it takes the first document type of the withdraw process, as the receipt takes its process's first.
        If _DocumentType_Index = "" Then
            Dim objDocType As New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.LOADED)
            objDocType.getDocumentType(2)
            If objDocType.DataTable.Rows.Count > 0 Then _DocumentType_Index = objDocType.DataTable.Rows(0)("DocumentType_Index").ToString
        End If
        Dim lstItem_Index As New List(Of String)
        Dim lstLocation_Index As New List(Of String)
        For i As Integer = 0 To dtLines.Rows.Count - 1
            lstItem_Index.Add(objAuto.getSys_Value("WithdrawItem_Index"))
            lstLocation_Index.Add(objAuto.getSys_Value("WithdrawItemLocation_Index"))
        Next

        Dim oDB As New DBType_SQLServer
        oDB.connectDB()
        ' Every insert and update below shares this transaction through the same command object.
        ' Any failure rolls back all of them.
        Dim tx As SqlTransaction = oDB.Connection.BeginTransaction
        oDB.SQLServerCommand.Transaction = tx
        Try
            With oDB.SQLServerCommand.Parameters
                .Clear()
                .Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = strWithdraw_Index
                .Add("@Withdraw_No", SqlDbType.VarChar, 50).Value = strWithdraw_No
                .Add("@Withdraw_Date", SqlDbType.DateTime).Value = Withdraw_Date
                .Add("@Customer_Index", SqlDbType.VarChar, 13).Value = _Customer_Index
                .Add("@DocumentType_Index", SqlDbType.VarChar, 13).Value = _DocumentType_Index
                .Add("@Customer_Shipping_Index", SqlDbType.VarChar, 13).Value = _Customer_Shipping_Index
                ' The reservation or order number goes into SO_No here, or whatever
                ' DocumentPlan_No holds for a hand-made withdrawal.
                .Add("@SO_No", SqlDbType.VarChar, 50).Value = DocumentPlan_No
                .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
            End With
            oDB.SetSQLString = " INSERT INTO tb_Withdraw (Withdraw_Index, Withdraw_No, Withdraw_Date, Customer_Index, DocumentType_Index, Customer_Shipping_Index, SO_No, Status, add_by, add_date, add_branch) " & _
                               " VALUES (@Withdraw_Index, @Withdraw_No, @Withdraw_Date, @Customer_Index, @DocumentType_Index, @Customer_Shipping_Index, @SO_No, 1, @add_by, GETDATE(), @add_branch) "
            oDB.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            oDB.EXEC_Command()

            For i As Integer = 0 To dtLines.Rows.Count - 1
                Dim dr As DataRow = dtLines.Rows(i)
                With oDB.SQLServerCommand.Parameters
                    .Clear()
                    ' The parameter set is rebuilt for each line. The item insert, the location
                    ' insert and the order-line update all read this one set, so they must run
                    ' before the next Clear.
                    .Add("@WithdrawItem_Index", SqlDbType.VarChar, 13).Value = lstItem_Index(i)
                    .Add("@WithdrawItemLocation_Index", SqlDbType.VarChar, 13).Value = lstLocation_Index(i)
                    .Add("@Withdraw_Index", SqlDbType.VarChar, 13).Value = strWithdraw_Index
                    ' Seq numbers the items 1, 2, 3 in the order of the rows.
                    .Add("@Seq", SqlDbType.Int).Value = i + 1
                    .Add("@DocumentPlan_No", SqlDbType.VarChar, 50).Value = DocumentPlan_No
                    For Each strColumn As String In New String() {"Sku_Index", "Package_Index", "Item_Package_Index", "Order_Index", "OrderItem_Index", "Lot_No", "PLot", "ItemStatus_Index", _
                                                                  "Serial_No", "Tag_No", "LocationBalance_Index", "Location_Index", "AssetLocationBalance_Index", "DocumentPlan_Index", "DocumentPlanItem_Index"}
                        ' All text-like values go as VarChar(100), and a missing or null column
                        ' goes as DBNull.
                        .Add("@" & strColumn, SqlDbType.VarChar, 100).Value = Value(dr, strColumn)
                    Next
                    For Each strColumn As String In New String() {"Qty", "Total_Qty", "Ratio", "Weight", "Volume", "Item_Qty", "Price", "Pallet_Qty"}
                        ' Numeric values pass through Val, so the text form of each value is
                        ' turned into a Double.
                        .Add("@" & strColumn, SqlDbType.Float).Value = Val(Value(dr, strColumn).ToString)
                    Next
                    .Add("@Mfg_Date", SqlDbType.DateTime).Value = Value(dr, "Mfg_Date")
                    .Add("@Exp_Date", SqlDbType.DateTime).Value = Value(dr, "Exp_Date")
                    .Add("@add_by", SqlDbType.VarChar, 50).Value = WV_UserName
                    .Add("@add_branch", SqlDbType.Int).Value = WV_Branch_ID
                End With
                oDB.SetSQLString = " INSERT INTO tb_WithdrawItem (WithdrawItem_Index, Withdraw_Index, Seq, Sku_Index, Package_Index, Item_Package_Index, OrderItem_Index, Lot_No, PLot, ItemStatus_Index, Serial_No, " & _
                                   "        Qty, Total_Qty, Ratio, Weight, Volume, Item_Qty, Price, Mfg_Date, Exp_Date, AssetLocationBalance_Index, DocumentPlan_No, DocumentPlan_Index, DocumentPlanItem_Index, Status, add_by, add_date, add_branch) " & _
                                   " VALUES (@WithdrawItem_Index, @Withdraw_Index, @Seq, @Sku_Index, @Package_Index, @Item_Package_Index, @OrderItem_Index, @Lot_No, @PLot, @ItemStatus_Index, @Serial_No, " & _
                                   "        @Qty, @Total_Qty, @Ratio, @Weight, @Volume, @Item_Qty, @Price, @Mfg_Date, @Exp_Date, @AssetLocationBalance_Index, @DocumentPlan_No, @DocumentPlan_Index, @DocumentPlanItem_Index, 1, @add_by, GETDATE(), @add_branch) "
                oDB.EXEC_Command()
                ' Reuses the item's parameters, including @PLot for the Plot column. This gives
                ' exactly one picked location line per item.
                oDB.SetSQLString = " INSERT INTO tb_WithdrawItemLocation (WithdrawItemLocation_Index, Withdraw_Index, WithdrawItem_Index, Order_Index, Sku_Index, Lot_No, Plot, ItemStatus_Index, Tag_No, " & _
                                   "        LocationBalance_Index, Location_Index, Serial_No, Qty, Package_Index, Total_Qty, Weight, Volume, Pallet_Qty, Item_Qty, Price, Status, add_by, add_date, add_branch) " & _
                                   " VALUES (@WithdrawItemLocation_Index, @Withdraw_Index, @WithdrawItem_Index, @Order_Index, @Sku_Index, @Lot_No, @PLot, @ItemStatus_Index, @Tag_No, " & _
                                   "        @LocationBalance_Index, @Location_Index, @Serial_No, @Qty, @Package_Index, @Total_Qty, @Weight, @Volume, @Pallet_Qty, @Item_Qty, @Price, 1, @add_by, GETDATE(), @add_branch) "
                oDB.EXEC_Command()
                ' A line picked for a sales order counts as withdrawn on its order line.
                If ArrSalesOrder_Index.Count > 0 Then
                    ' Adds to any quantity already withdrawn, so a second withdrawal against the
                    ' same order line adds to its totals. ISNULL counts a line never withdrawn as
                    ' 0.
                    oDB.SetSQLString = " UPDATE tb_SalesOrderItem SET Qty_WithDraw = ISNULL(Qty_WithDraw, 0) + @Qty, Total_Qty_Withdraw = ISNULL(Total_Qty_Withdraw, 0) + @Total_Qty " & _
                                       " WHERE SalesOrderItem_Index = @DocumentPlanItem_Index "
                    oDB.EXEC_Command()
                End If
            Next
            ' Each sales order is then withdrawn (4) when none of its live lines has more to withdraw, else partly (3).
            For Each strSalesOrder_Index As String In ArrSalesOrder_Index
                oDB.SQLServerCommand.Parameters.Clear()
                oDB.SQLServerCommand.Parameters.Add("@SalesOrder_Index", SqlDbType.VarChar, 13).Value = strSalesOrder_Index
                ' For example, take live lines with Total_Qty 10 and 5 and withdrawn 10 and 3. The
                ' 3 < 5 line exists, so the status is 3; once that line's withdrawn total reaches
                ' 5, it becomes 4.
                oDB.SetSQLString = " UPDATE tb_SalesOrder SET Status = CASE WHEN EXISTS (SELECT 1 FROM tb_SalesOrderItem WHERE SalesOrder_Index = @SalesOrder_Index " & _
                                   " AND ISNULL(status, 0) <> -1 AND ISNULL(Total_Qty_Withdraw, 0) < Total_Qty) THEN 3 ELSE 4 END WHERE SalesOrder_Index = @SalesOrder_Index "
                oDB.EXEC_Command()
            Next
            ' Withdraw_Index is returned only after the commit succeeds.
            tx.Commit()
            Return strWithdraw_Index
        Catch ex As Exception
            ' Rethrows after the rollback, so btnSave_Click shows the error and Withdraw_Index
            ' stays empty.
            tx.Rollback()
            Throw
        Finally
            oDB.disconnectDB()
        End Try
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' If this throws, the form stays open and its lines stay reserved until it is closed.
            Withdraw_Index = SaveWithdraw(_dtLines, dtpWithdraw_Date.Value)
            W_Language.W_MSG_Information_ByIndex(1)
            ' Withdraw_Index is already set, so the FormClosed that follows keeps the reserved
            ' stock for the saved withdrawal.
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmWithdrawAsset_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Releases the picked stock only when nothing was saved, whether the form is left
            ' through Exit, by the window, or after a failed save.
            If _PickedFromSalesOrder AndAlso Withdraw_Index = "" AndAlso _dtLines IsNot Nothing Then ReleasePicked(_dtLines)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Try
            Dim frmPopup As New WMS_STD_Master.frmCustmer_Popup
            frmPopup.ShowDialog()
            ' Lines already picked belong to the customer they were picked for.
            If frmPopup.Customer_Index <> "" AndAlso (_dtLines Is Nothing OrElse _dtLines.Rows.Count = 0) Then
                _Customer_Index = frmPopup.Customer_Index
                ' The label text later goes to the picking dialog as the customer name.
                lblDocument.Text = frmPopup.strCustomer_Name_Id & " " & frmPopup.customerName
            End If
            frmPopup.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>Picks (and reserves) stock of the chosen customer; the picked rows become lines.</summary>
    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        Try
            ' Without a customer there is no stock to pick from, so a message is shown and nothing
            ' happens.
            If _Customer_Index = "" Then
                W_Language.W_MSG_Information("กรุณาเลือกลูกค้า")
                Exit Sub
            End If
            ' Passes the current document type, which stays empty until Save fills it for a
            ' hand-made withdrawal.
            Dim frmPick As New WMS_STD_OUTB.frmPicking_Reserv(_DocumentType_Index) With {.Customer_Index = _Customer_Index, .Customer_Name = lblDocument.Text}
            frmPick.ShowDialog()
            frmPick.Dispose()
            ' No table comes back when the dialog was left without picking.
            If frmPick.objTmpWithDrawItem Is Nothing Then Exit Sub
            _dtLines = AddPickedLines(_dtLines, frmPick.objTmpWithDrawItem)
            ' Marks the lines as reserved, so closing without saving releases them through
            ' ReleasePicked.
            _PickedFromSalesOrder = True
            ' Clearing the source first makes the grid rebind even when _dtLines is the same table
            ' with new rows.
            grdWithDrawItem.DataSource = Nothing
            grdWithDrawItem.DataSource = _dtLines
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the rows the picking dialog handed back (and reserved) to the lines, with the line
    ''' columns Save and ReleasePicked read (Total_Qty, Weight, Volume, Item_Qty, Price, Ratio).
    ''' </summary>
    Public Shared Function AddPickedLines(ByVal dtLines As DataTable, ByVal dtPicked As DataTable) As DataTable
        ' Only the first call builds the table. It clones the picked schema and adds the numeric
        ' line columns it lacks, so later calls append to the same shape.
        If dtLines Is Nothing Then
            dtLines = dtPicked.Clone
            For Each strColumn As String In New String() {"Total_Qty", "Ratio", "Weight", "Volume", "Item_Qty", "Price"}
                If Not dtLines.Columns.Contains(strColumn) Then dtLines.Columns.Add(strColumn, GetType(Double))
            Next
        End If
        For Each dr As DataRow In dtPicked.Rows
            Dim drLine As DataRow = dtLines.NewRow
            For Each col As DataColumn In dtPicked.Columns
                ' Copies by column name only the columns the line table has.
                If dtLines.Columns.Contains(col.ColumnName) Then drLine(col.ColumnName) = dr(col)
            Next
            ' Maps the picking dialog's output columns to the line columns. For example, a picked
            ' row with Qty 6, WeightOut 12 and Price_Out 30 becomes a line with Total_Qty 6,
            ' Weight 12, Price 30 and Ratio 1.
            drLine("Total_Qty") = dr("Qty")
            drLine("Ratio") = 1
            drLine("Weight") = dr("WeightOut")
            drLine("Volume") = dr("VolumeOut")
            drLine("Item_Qty") = dr("QtyItemOut")
            drLine("Price") = dr("Price_Out")
            dtLines.Rows.Add(drLine)
        Next
        Return dtLines
    End Function

End Class
