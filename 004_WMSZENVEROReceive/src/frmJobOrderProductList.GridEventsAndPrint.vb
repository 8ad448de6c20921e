' Fills, checks and saves the put-away data on this form's order-item grid, and prints the receive
' reports. getOrderitemStoreIn copies any single stored location per item row into the grid. The
' click and end-edit handlers work as a pair: a click on a location or quantity cell stores that
' row's values in the _tmp fields, and after an edit a failed location or capacity check puts the
' stored alias back. The two radio handlers switch the grid between a one-to-one layout (pallet
' type, pallet qty, location) and a one-to-many layout with allocation. SetLocation_fromitem1
' checks every row before it inserts anything through JobOrderTransaction. The print handler reads
' a config value to choose the report viewer.
Imports GarteMex
Imports WMS_SM_Formula

Partial Public Class frmJobOrderProductList
    Inherits System.Windows.Forms.Form

#Region "Config"
#End Region

#Region "Enum"
    ''' <summary>
    ''' Operation modes numbered 0 to 5.
    ''' </summary>
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        CANCEL = 4
        [NULL] = 5
    End Enum

    ''' <summary>
    ''' Main and [Sub] are aliases that share the values 1 and 2, so Main = NormalGen is True. [Sub]
    ''' needs brackets because Sub is a Visual Basic keyword.
    ''' </summary>
    Enum enmGenTag_Type
        NotGen = 0
        NormalGen = 1
        GenPerQty = 2
        Main = NormalGen
        [Sub] = GenPerQty
    End Enum
#End Region

#Region "Property"
#End Region

    ''' <summary>
    ''' Queries the store-in location for each grid row by Me.Order_Index and that row's
    ''' OrderItem_Index. The row is filled only when exactly one record comes back. With zero or
    ''' several records the row keeps its current cells. Errors are rethrown to the caller rather
    ''' than shown here.
    ''' </summary>
    Public Sub getOrderitemStoreIn()
        Try
            Dim Index_Last As Integer = grdOrderItem.Rows.Count()
            ' One transaction object serves every row. Its DataTable is replaced on each
            ' getProductLocationStoreIn call, so it is read straight after the call.
            Dim OrderTrans As JobOrderTransaction = New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.SEARCH)
            Dim Dt_LocationStoreIn As DataTable = New DataTable()
            Dim i As Integer = 0

            For i = 0 To Index_Last - 1
                Dim OrderItem_Index As String = grdOrderItem.Rows(i).Cells("col_OrderItem_Index_Top").Value

                OrderTrans.getProductLocationStoreIn(Me.Order_Index, OrderItem_Index)
                Dt_LocationStoreIn = OrderTrans.DataTable
                If Dt_LocationStoreIn.Rows.Count() = 1 Then
                    With grdOrderItem.Rows(i)
                        ' The trimmed PalletType_Index is stored in the Tag, and the displayed
                        ' Value is then taken from that Tag, so both hold the same text.
                        .Cells("col_PalletType_Top").Tag = Trim(Dt_LocationStoreIn.Rows(0).Item("PalletType_Index").ToString())
                        .Cells("col_PalletType_Top").Value = Trim(.Cells("col_PalletType_Top").Tag.ToString())

                        .Cells("col_PalletQty1_Top").Value = Dt_LocationStoreIn.Rows(0).Item("Pallet_Qty").ToString()
                        .Cells("col_Tag_Top").Value = Dt_LocationStoreIn.Rows(0).Item("Tag_No").ToString()
                        .Cells("col_Location_Top").Value = Dt_LocationStoreIn.Rows(0).Item("Location_Alias").ToString()
                    End With
                Else
                    Continue For
                End If
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#Region "grdOrderItem"
    ''' <summary>
    ''' Numbers the row at the end of the grid, not e.RowIndex. The row number is written to both
    ''' col_Number_Top and the row header. For example, the third row (Index 2) shows 3.
    ''' </summary>
    Private Sub grdOrderItem_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdOrderItem.RowsAdded
        Try
            grdOrderItem.Rows(grdOrderItem.Rows.Count - 1).Cells("col_Number_Top").Value = grdOrderItem.Rows(grdOrderItem.Rows.Count - 1).Index + 1

            Dim index = grdOrderItem.Rows.Count - 1
            Dim rowNumber As String = grdOrderItem.Rows(index).Index + 1
            grdOrderItem.Rows(index).HeaderCell.Value = rowNumber

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When the location cell changes, looks up locations whose alias starts with the typed text.
    ''' With no match, the cell turns red and a message is shown. With a match, the cell turns white
    ''' and is overwritten with the alias of the first match, so typing a prefix completes it to a
    ''' full alias.
    ''' </summary>
    Private Sub grdOrderItem_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            If grdOrderItem.Rows.Count <= 0 Then Exit Sub
            If e.ColumnIndex = grdOrderItem.Columns("col_Location_Top").Index Then
                'อ่าน location_index หลังจาก ช่อง location_top ถูก Change
                Dim location As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
                Dim dtt As New DataTable
                Dim Where As String = ""
                Dim location_alias As String
                ' ToString on an empty cell throws. The Catch below turns that into an error
                ' message.
                location_alias = grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Value.ToString
                ' Single quotes are doubled because the alias goes straight into the appended LIKE
                ' clause, and the trailing % makes it a prefix match.
                Where = " and Location_Alias like '" & Replace(location_alias, "'", "''") & "%'"
                location.SearchData_Edit("", Where)

                dtt = location.DataTable
                If dtt.Rows.Count <= 0 Then
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Style.BackColor = Color.Red
                    W_Language.W_MSG_Information_ByIndex(300019)
                    Exit Sub
                Else
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Style.BackColor = Color.White

                    location_alias = dtt.Rows(0).Item("Location_Alias").ToString
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Value = location_alias

                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "rdoOneToOne_/rdoOnetoMeny_/rdoAutoMultiPallet"
    ''' <summary>
    ''' Sets up the one-to-many layout. It hides pallet type, pallet qty 1 and location, shows the
    ''' pallet-type index and pallet qty 2 columns, shows the allocate button and selects full rows.
    ''' The auto put-away button follows rdoOneToOne even when the grid is empty; the column changes
    ''' wait until rows exist.
    ''' </summary>
    Private Sub rdoOnetoMeny_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoOnetoMany.CheckedChanged
        Try
            btnAutoPutAway.Visible = rdoOneToOne.Checked
            If grdOrderItem.Rows.Count <= 0 Then Exit Sub
            btnSearhLocation.Visible = False
            With grdOrderItem
                .Columns("col_PalletType_Index_Top").Visible = True
                .Columns("col_PalletQty2_Top").Visible = True
                .Columns("col_PalletType_Top").Visible = False
                .Columns("col_Location_Top").Visible = False
                .Columns("col_PalletQty1_Top").Visible = False
                btnStoreScreen.Visible = False

                btnAllcocate_Qty.Visible = True
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            End With
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the one-to-one layout, the reverse of the one-to-many handler. Location entry, the
    ''' store screen and single-cell selection are enabled, and the auto put-away button is moved to
    ''' a fixed position at (163, 3).
    ''' </summary>
    Private Sub rdoMarkPoint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoOneToOne.CheckedChanged
        Try
            btnAutoPutAway.Visible = rdoOneToOne.Checked
            btnAutoPutAway.Location = New Point(163, 3)
            If grdOrderItem.Rows.Count <= 0 Then Exit Sub
            btnSearhLocation.Visible = True
            With grdOrderItem
                .Columns("col_PalletType_Index_Top").Visible = False
                .Columns("col_PalletQty2_Top").Visible = False
                .Columns("col_PalletType_Top").Visible = True
                .Columns("col_PalletQty1_Top").Visible = True

                .Columns("col_Location_Top").Visible = True
                btnStoreScreen.Visible = True

                btnAllcocate_Qty.Visible = False

                .SelectionMode = DataGridViewSelectionMode.CellSelect
            End With
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Allocate_Qty"
    ''' <summary>
    ''' Numbers the last row of the allocation grid in the same way as the order-item grid, for
    ''' example 1 for the first row.
    ''' </summary>
    Private Sub grdAllocate_Qty_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdAllocate_Qty.RowsAdded
        Try
            grdAllocate_Qty.Rows(grdAllocate_Qty.Rows.Count - 1).Cells("col_Number_Down").Value = grdAllocate_Qty.Rows(grdAllocate_Qty.Rows.Count - 1).Index + 1
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

    'ดึง Location Select จาก grdOrderItem ไปใส่ใน Table ms_OrderItemLocation
    Public Sub SetLocation_fromitem1()
        ' Builds one tb_OrderItemLocation per grid row. Any failed tag, location, capacity or
        ' total check shows a message and exits before anything is inserted. A tag number
        ' generated for an empty cell is written back into the grid even if a later check fails.
        ' On the next call that tag is no longer empty, so it goes through isExistTag_Number
        ' instead.
        Try
            Dim OrderItemLocation As New tb_OrderItemLocation()
            Dim OrderItem As New tb_OrderItem()
            Dim OrderItemLocation_lst As New List(Of tb_OrderItemLocation)
            Dim JobOrder As New tb_JobOrder

            Dim i As Integer = 0
            JobOrder = setObjJobOrder()
            ' Fetched once while i is still 0, so every location row built below takes its order,
            ' SKU, lot and status keys from the first row's item.
            OrderItem = getProductSelection(grdOrderItem.Rows(i).Cells("col_OrderItem_Index_Top").Value)
            OrderItemLocation_lst.Clear()
            Dim location As New ms_Location(ms_Location.enuOperation_Type.SEARCH)

            ' The first row's Qty and Total_Qty are the targets that the sums over all rows are
            ' compared with after the loop.
            Dim Qty As Double = Val(grdOrderItem.Rows(i).Cells("col_Qty_Top").Value)
            Dim Total_Qty As Double = Val(grdOrderItem.Rows(i).Cells("col_Total_Qty_Top").Value)
            Dim Qty_Sum_Top As Double = 0
            Dim Total_Qty_Sum_Top As Double = 0
            For i = 0 To grdOrderItem.Rows.Count - 1
                With grdOrderItem.Rows(i)
                    Dim Tag_No As String
                    If .Cells("col_Tag_Top").Value Is Nothing Then
                        Dim sys_auto As New Sy_AutoNumber
                        Tag_No = sys_auto.getSys_Value("Tag_Index")
                        sys_auto = Nothing
                        .Cells("col_Tag_Top").Value = Tag_No
                    Else
                        ' A tag already typed into the row is refused if isExistTag_Number finds
                        ' it in the location data.
                        If location.isExistTag_Number(.Cells("col_Tag_Top").Value) Then
                            W_Language.W_MSG_Information_ByIndex(300017)
                            Exit Sub
                        End If
                    End If

                    If .Cells("col_Location_Top").Value Is Nothing Then
                        W_Language.W_MSG_Information_ByIndex(300018)
                        Exit Sub
                    End If
                    If Not location.isExistLocation_ALias(.Cells("col_Location_Top").Value) Then
                        W_Language.W_MSG_Information_ByIndex(300019)
                        Exit Sub
                    End If

                    ' Capacity is checked against this row's Total_Qty at the chosen location.
                    If location.isOverFlow_Qty(.Cells("col_Location_Top").Value, Val(.Cells("col_Total_Qty_Top").Value)) Then
                        W_Language.W_MSG_Information_ByIndex(300020)
                        Exit Sub
                    End If

                    OrderItemLocation = New tb_OrderItemLocation
                    With OrderItemLocation
                        .OrderItem_Index = OrderItem.OrderItem_Index
                        .Order_Index = OrderItem.Order_Index
                        .Sku_Index = OrderItem.Sku_Index
                        .Package_Index = OrderItem.Package_Index
                        .Lot_No = OrderItem.Lot_No
                        .PLot = OrderItem.Plot
                        .ItemStatus_Index = OrderItem.ItemStatus_Index
                        .Serial_No = OrderItem.Serial_No
                        .Tag_No = grdOrderItem.Rows(i).Cells("col_Tag_Top").Value
                        .Location_Index = location.getLocation_Index(grdOrderItem.Rows(i).Cells("col_Location_Top").Value)
                        .PalletType_Index = grdOrderItem.Rows(i).Cells("col_PalletType_Top").Value

                        .Pallet_Qty = grdOrderItem.Rows(i).Cells("col_PalletQty1_Top").Value

                        ' Replaces the raw values assigned above with null-safe ones: an empty
                        ' pallet type becomes "" and an empty pallet qty becomes 0.
                        If Not grdOrderItem.Rows(i).Cells("col_PalletType_Top").Value Is Nothing Then
                            .PalletType_Index = grdOrderItem.Rows(i).Cells("col_PalletType_Top").Value.ToString
                        Else
                            .PalletType_Index = ""
                        End If

                        If Not grdOrderItem.Rows(i).Cells("col_PalletQty1_Top").Value Is Nothing Then
                            .Pallet_Qty = Val(grdOrderItem.Rows(i).Cells("col_PalletQty1_Top").Value)
                        Else
                            .Pallet_Qty = 0
                        End If
                        .Qty = Val(grdOrderItem.Rows(i).Cells("col_Qty_Top").Value)
                        ' Ratio = Total_Qty / Qty, for example 24 / 2 = 12. Both are Doubles from
                        ' Val, so a Qty of 0 gives Infinity (or NaN when both are 0) instead of an
                        ' exception.
                        .Ratio = Val(grdOrderItem.Rows(i).Cells("col_Total_Qty_Top").Value) / Val(grdOrderItem.Rows(i).Cells("col_Qty_Top").Value)
                        .Total_Qty = Val(grdOrderItem.Rows(i).Cells("col_Total_Qty_Top").Value)
                        .Weight = Val(grdOrderItem.Rows(i).Cells("col_Weight_Top").Value)
                        .Volume = Val(grdOrderItem.Rows(i).Cells("col_Volume_Top").Value)

                        Qty_Sum_Top += .Qty
                        Total_Qty_Sum_Top += .Total_Qty
                    End With
                    OrderItemLocation_lst.Add(OrderItemLocation)

                End With

            Next


            ' The sums include the first row itself. For example, one row with Qty 10 passes. Rows
            ' of 10 and 5 sum to 15, which is not 10, so the save is refused.
            If Qty <> Qty_Sum_Top Then
                W_Language.W_MSG_Information_ByIndex(300021)
                Exit Sub
            End If

            If Total_Qty <> Total_Qty_Sum_Top Then
                W_Language.W_MSG_Information_ByIndex(300022)
                Exit Sub
            End If


            ' Reached only after every row and both totals pass. The whole list is inserted
            ' together with the job-order header from setObjJobOrder.
            Dim MyTran As JobOrderTransaction = New JobOrderTransaction(JobOrderTransaction.enuOperation_Type.ADDNEW)
            MyTran.Insert_OrderItemLocation(OrderItemLocation_lst, JobOrder)
            MyTran = Nothing
            W_Language.W_MSG_Information_ByIndex(1)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Loads the USE_REPORTPRINTOUT_BOND setting into DEFAULT_USE_REPORTPRINTOUT_BOND. The first
    ''' row's Config_Value is used, or 0 when no config row exists.
    ''' </summary>
    Public Sub SetDEFAULT_USE_REPORTPRINTOUT_BOND()
        Dim config As New config_CustomSetting
        Dim dt_conf As New DataTable
        Try
            config.GetConfig_Value("USE_REPORTPRINTOUT_BOND", "")
            dt_conf = config.DataTable
            If dt_conf.Rows.Count > 0 Then
                DEFAULT_USE_REPORTPRINTOUT_BOND = dt_conf.Rows(0).Item("Config_Value").ToString
            Else
                DEFAULT_USE_REPORTPRINTOUT_BOND = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt_conf = Nothing
            config = Nothing
        End Try
    End Sub
    'ใบรับสินค้า
    Private Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReport.Click
        ' The config is reloaded on every click. With "0", the Crystal report chosen in cbPrint
        ' opens for this order. With "1", the second cbPrint entry (SelectedIndex 1) opens the
        ' bond receive-note form, and any other entry opens the Crystal report. Any other config
        ' value opens nothing.
        Try
            Dim config_RP As config_Report = New config_Report
            ' SelectedValue.ToString throws when nothing is selected. The outer Catch reports it.
            Dim [cType] As String = cbPrint.SelectedValue.ToString
            Try
                SetDEFAULT_USE_REPORTPRINTOUT_BOND()
                Select Case DEFAULT_USE_REPORTPRINTOUT_BOND
                    Case "0"
                        Dim showReport As New frmReportJobOrder
                        ' The order filter is an SQL fragment appended by GetReportInfo, so quotes
                        ' in _order_index are doubled.
                        showReport.CrystalReportViewer1.ReportSource = config_RP.GetReportInfo([cType], "And Order_Index ='" & Replace(_order_index, "'", "''") & "'")
                        showReport.ShowDialog()

                    Case "1"
                        If cbPrint.SelectedIndex = 1 Then
                            Dim showReport As New frmReportMain_Bond
                            showReport.Document_Index = _order_index
                            showReport.Report_Id = "RECEIVE_NOTE_BOND"
                            showReport.ShowDialog()
                        Else
                            Dim showReport As New frmReportJobOrder
                            showReport.CrystalReportViewer1.ReportSource = config_RP.GetReportInfo([cType], "And Order_Index ='" & Replace(_order_index, "'", "''") & "'")
                            showReport.ShowDialog()
                        End If
                End Select
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally

            End Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the fixed ORD_PrintOut report filtered to the current order. Failures are shown in a
    ''' plain MessageBox.
    ''' </summary>
    Private Sub btnPrintPallet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim config_RP As config_Report = New config_Report
        Try
            Dim showReport As New frmReportJobOrder
            showReport.CrystalReportViewer1.ReportSource = config_RP.GetReportInfo("ORD_PrintOut", "And Order_Index ='" & Replace(_order_index, "'", "''") & "'")
            showReport.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when the allocation grid has exactly one row. Otherwise the order grid's
    ''' DataSource is cast to DataTable, which throws InvalidCastException if it is bound to
    ''' anything else, and passed to PutAway.
    ''' </summary>
    Private Sub btnAutoPutAway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoPutAway.Click

        If Me.grdAllocate_Qty.RowCount = 1 Then
            Exit Sub
        Else
            Try
                Dim dtt As New DataTable
                dtt = CType(Me.grdOrderItem.DataSource, DataTable)
                Dim auto As PutAway = New PutAway(PutAway.enuOperation_Type.ADDNEW, dtt)
                dtt = auto.AutoPutAway
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            Finally

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Header clicks (RowIndex -1) are ignored. The search-location column opens the put-away
    ''' dialog and copies the alias it returns into the row. A click on the location, qty or
    ''' total-qty cell stores that row's three values so CellEndEdit can restore the location after
    ''' a failed check.
    ''' </summary>
    Private Sub grdOrderItem_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderItem.CellClick
        Try
            If e.RowIndex <= -1 Then Exit Sub
            Dim grid_Name As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name
            If grid_Name = "btnSearhLocation" Then
                Dim VRscreen As WMS_STD_VRWareHouse.frmVRWH_PutAway = New WMS_STD_VRWareHouse.frmVRWH_PutAway
                VRscreen.ShowDialog()

                With grdOrderItem
                    .Rows(e.RowIndex).Cells("col_Location_Top").Value = VRscreen.Location_Alias
                End With

                VRscreen.Close()
            ElseIf grid_Name = "col_Location_Top" Then
                _tmpLocation_Alias = Convert.ToString(grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Value)
                ' Val(...ToString) throws on an empty cell before the value is stored. The Catch
                ' shows the error.
                _tmpTotalQty_PutAway = Val(grdOrderItem.Rows(e.RowIndex).Cells("col_Total_Qty_Top").Value.ToString)
                _tmpQty_PutAway = Val(grdOrderItem.Rows(e.RowIndex).Cells("col_Qty_Top").Value.ToString)
            ElseIf grid_Name = "col_Qty_Top" Then
                _tmpLocation_Alias = Convert.ToString(grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Value)
                _tmpTotalQty_PutAway = Val(grdOrderItem.Rows(e.RowIndex).Cells("col_Total_Qty_Top").Value.ToString)
                _tmpQty_PutAway = Val(grdOrderItem.Rows(e.RowIndex).Cells("col_Qty_Top").Value.ToString)
            ElseIf grid_Name = "col_Total_Qty_Top" Then
                _tmpLocation_Alias = Convert.ToString(grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Value)
                _tmpTotalQty_PutAway = Val(grdOrderItem.Rows(e.RowIndex).Cells("col_Total_Qty_Top").Value.ToString)
                _tmpQty_PutAway = Val(grdOrderItem.Rows(e.RowIndex).Cells("col_Qty_Top").Value.ToString)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after any edit in the grid. It is skipped only when both the stored alias and the
    ''' current location are empty. For location, qty or total-qty edits it checks that the alias
    ''' exists and that the location can hold the row's Total_Qty.
    ''' </summary>
    Private Sub grdOrderItem_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderItem.CellEndEdit
        Try
            If _tmpLocation_Alias = "" AndAlso Convert.ToString(grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Value) = "" Then
                Exit Sub
            End If
            Dim grid_Name As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name
            If grid_Name = "col_Location_Top" Or grid_Name = "col_Total_Qty_Top" Or grid_Name = "col_Qty_Top" Then
                Dim location As New ms_Location(ms_Location.enuOperation_Type.SEARCH)
                If Not location.Chk_Alias(grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Value.ToString) Then
                    W_Language.W_MSG_Information_ByIndex("300019")
                    ' Only the location cell is restored to the stored alias. For example, if a
                    ' Total_Qty edit to 500 fails the capacity check, the location reverts but 500
                    ' stays in the total cell.
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Value = _tmpLocation_Alias
                    Exit Sub
                End If

                If Not location.ChkQty_Alias(grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Value.ToString, Val(grdOrderItem.Rows(e.RowIndex).Cells("col_Total_Qty_Top").Value.ToString)) Then
                    W_Language.W_MSG_Information_ByIndex("300020")
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Location_Top").Value = _tmpLocation_Alias
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
