' Handles edits in the deposit form's order-item grid and the popups that pick a customer,
' department or supplier. A change to a row's SKU, manufacture-date check or receive package
' recomputes that row's derived cells: ratio, per-package dimensions, volume, weight, price and
' quantity per package. Price and tax entries are rewritten as two-decimal numbers, and unless an
' early exit or error stops it, the change handler ends with Get_SumData. Check_GroupNo and
' Check_DummyNo query ms_sku by SKU id and switch a row's group-number and item cells between
' editable and locked forms. Grid key presses delete rows, removing saved items through
' OrderTransaction, or copy rows.
Imports WMS_SM_Formula
Imports CaltaZo
Imports GarteMex
Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Group-number column; Check_GroupNo locks it, unlocks it and fills it row by row.
    ''' </summary>
    Friend WithEvents col_Group_No As DataGridViewTextBoxColumn
    Friend WithEvents col_Qty_PerPackage As DataGridViewTextBoxColumn
    ''' <summary>
    ''' First tax column, reformatted to two decimals by the change handler, like Col_Tax2 to
    ''' Col_Tax5.
    ''' </summary>
    Friend WithEvents Col_Tax1 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Runs for every committed cell change in grdOrderItem, including changes this handler makes
    ''' to the same row itself. Any exception from the helpers it calls is caught here and shown as
    ''' an error message instead of propagating.
    ''' </summary>
    Private Sub grdList_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
  Handles grdOrderItem.CellValueChanged
        Try
            ' When Counter holds -9, the handler does nothing at all, not even the totals refresh
            ' at the end.
            If Counter = -9 Then Exit Sub
            ' Header-row changes arrive with RowIndex -1 and have no row to update.
            If e.RowIndex <= -1 Then
                Exit Sub
            End If
            ' Mono raises this for an edit of the grid's new row before it adds the row, while its cells still
            ' read as empty: the change is handled again once the row is in.
            If e.RowIndex = grdOrderItem.NewRowIndex AndAlso grdOrderItem.IsCurrentCellInEditMode Then BeginInvoke(New DataGridViewCellEventHandler(AddressOf grdList_CellValueChanged), sender, e) : Exit Sub
            Dim s As DataGridView = CType(sender, DataGridView)
            ' A new SKU id first loads the SKU details and then decides the row's group-number and
            ' item cells, before the volumes are recomputed from what was loaded.
            If s.Columns(e.ColumnIndex).Name = "col_SKU_Id" Then
                Dim str As String = ""
                str = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Id").Value.ToString
                Call getSKU_Detail(str, e.RowIndex)
                Check_GroupNo(str, e.RowIndex)
                Check_DummyNo(str, e.RowIndex)
                ' The SKU path uses the _Loop variants of the volume calculations, and writes the
                ' total before the per-package value.
                grdOrderItem.Rows(e.RowIndex).Cells("col_Volume").Value = Calculate_CBM_Total_Loop(e.RowIndex).ToString
                grdOrderItem.Rows(e.RowIndex).Cells("col_Volume_PerPackage").Value = Calculate_CBM_Loop(e.RowIndex).ToString
            End If

            If s.Columns(e.ColumnIndex).Name = "chk_Mfg_Date" Then
                ' Dates are recalculated only once the expiry-date check cell holds a value.
                If Not grdOrderItem.Rows(e.RowIndex).Cells("chkExp_Date").Value Is Nothing Then
                    Call CalcualateDate_In_Gridview(e.RowIndex)
                End If

            End If

            ' A package change rebuilds every package-dependent cell of the row: ratio,
            ' dimensions, then volume, weight and price, and finally quantity per package.
            If s.Columns(e.ColumnIndex).Name = "cbo_Receive_Package" Then
                Dim SKU_Index As String = ""
                Dim Package_Code As String = ""
                SKU_Index = CStr(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value, GetType(String)))
                Package_Code = CStr(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.Rows(e.RowIndex).Cells("cbo_Receive_Package").Value, GetType(String)))
                Dim obj As New ms_SKU(ms_SKU.enuOperation_Type.ROW_SELECT)
                ' With no SKU index or no package code there is nothing to look up, so the ratio
                ' falls back to 1.
                If SKU_Index = "" Or Package_Code = "" Then
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Ratio").Value = 1
                Else
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Ratio").Value = obj.getRatio(SKU_Index, Package_Code)
                End If
                obj = Nothing

                Dim objDimensionType As New ms_DimensionType()
                Dim DimensionType As New DataTable
                DimensionType = objDimensionType.GetPackageDimensionTypeData(Package_Code)
                ' The package's dimensions come from the first row returned. With no rows, width,
                ' length and height are set to 0.
                If Not DimensionType.Rows.Count <= 0 Then
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Width_PerPackage").Value = DimensionType.Rows(0).Item("Dimension_Wd").ToString
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Long_PerPackage").Value = DimensionType.Rows(0).Item("Dimension_Len").ToString
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Height_PerPackage").Value = DimensionType.Rows(0).Item("Dimension_Hi").ToString
                Else
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Width_PerPackage").Value = 0
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Long_PerPackage").Value = 0
                    grdOrderItem.Rows(e.RowIndex).Cells("col_Height_PerPackage").Value = 0
                End If

                ' Here the per-package volume is written before the total, the reverse of the SKU
                ' path.
                grdOrderItem.Rows(e.RowIndex).Cells("col_Volume_PerPackage").Value = Calculate_CBM(e.RowIndex).ToString
                grdOrderItem.Rows(e.RowIndex).Cells("col_Volume").Value = Calculate_CBM_Total(e.RowIndex).ToString
                grdOrderItem.Rows(e.RowIndex).Cells("col_Weight").Value = Calculate_Net_Pck(e.RowIndex).ToString
                grdOrderItem.Rows(e.RowIndex).Cells("col_ItemPrice").Value = Calculate_PRICE_TOTAL(e.RowIndex).ToString
                ' Quantity per package is set only when both quantities are numeric and above
                ' zero, which also rules out dividing by zero. For example, Item_Qty 24 and Qty 2
                ' give 12. Otherwise the old value stays.
                If IsNumeric(grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value) And IsNumeric(grdOrderItem.Rows(e.RowIndex).Cells("col_Item_Qty").Value) Then
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value > 0 And grdOrderItem.Rows(e.RowIndex).Cells("col_Item_Qty").Value > 0 Then
                        grdOrderItem.Rows(e.RowIndex).Cells("col_Qty_PerPackage").Value = grdOrderItem.Rows(e.RowIndex).Cells("col_Item_Qty").Value / grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value
                    End If
                End If
            End If
            ' Price and tax cells are normalised to the "#,##0.00" text form. The cell is written
            ' only when its text differs, because each write raises this event again. For example,
            ' "1234.5" becomes "1,234.50". On the second pass that text parses back to 1234.5 and
            ' formats to the same string, so the write, and the recursion, stop.
            Select Case s.Columns(e.ColumnIndex).Name
                Case "col_ItemPrice"
                    If grdOrderItem.Rows(e.RowIndex).Cells("col_ItemPrice").Value.ToString <> "" Then
                        Dim _ItemPrice As Double = CDbl(grdOrderItem.Rows(e.RowIndex).Cells("col_ItemPrice").Value.ToString)
                        If Format(_ItemPrice, "#,##0.00") <> grdOrderItem.Rows(e.RowIndex).Cells("col_ItemPrice").Value.ToString Then grdOrderItem.Rows(e.RowIndex).Cells("col_ItemPrice").Value = Format(_ItemPrice, "#,##0.00")
                    End If
                Case "Col_Tax1"
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax1").Value.ToString <> "" Then
                        Dim __Col_Tax1 As Double = CDbl(grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax1").Value.ToString)
                        If Format(__Col_Tax1, "#,##0.00") <> grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax1").Value.ToString Then grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax1").Value = Format(__Col_Tax1, "#,##0.00")
                    End If
                Case "Col_Tax2"
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax2").Value.ToString <> "" Then
                        Dim __Col_Tax2 As Double = CDbl(grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax2").Value.ToString)
                        If Format(__Col_Tax2, "#,##0.00") <> grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax2").Value.ToString Then grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax2").Value = Format(__Col_Tax2, "#,##0.00")
                    End If
                Case "Col_Tax3"
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax3").Value.ToString <> "" Then
                        Dim __Col_Tax3 As Double = CDbl(grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax3").Value.ToString)
                        If Format(__Col_Tax3, "#,##0.00") <> grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax3").Value.ToString Then grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax3").Value = Format(__Col_Tax3, "#,##0.00")
                    End If
                Case "Col_Tax4"
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax4").Value.ToString <> "" Then
                        Dim __Col_Tax4 As Double = CDbl(grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax4").Value.ToString)
                        If Format(__Col_Tax4, "#,##0.00") <> grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax4").Value.ToString Then grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax4").Value = Format(__Col_Tax4, "#,##0.00")
                    End If
                Case "Col_Tax5"
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax5").Value.ToString <> "" Then
                        Dim __Col_Tax5 As Double = CDbl(grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax5").Value.ToString)
                        If Format(__Col_Tax5, "#,##0.00") <> grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax5").Value.ToString Then grdOrderItem.Rows(e.RowIndex).Cells("Col_Tax5").Value = Format(__Col_Tax5, "#,##0.00")
                    End If
            End Select
            ' Grand totals are recomputed after any handled change, whatever column it was in.
            Call Get_SumData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns 1 and unlocks the group-number cell when the SKU id has an ms_sku row with str10
    ''' '3'. Otherwise it returns 0 and clears, locks and greys the cell. An empty id returns 0 with
    ''' the cell untouched. Errors are rethrown to the caller.
    ''' </summary>
    Public Function Check_GroupNo(ByVal Sku_id As String, ByVal Grdrow As Integer) As Integer
        Try

            If Sku_id = "" Then Return 0
            Dim SQL As New SQLCommands
            Dim Count As Integer = 1
            ' Single quotes in the id are doubled so the value stays inside the SQL string
            ' literal.
            SQL.SQLComand("select count(*) as Count from ms_sku where sku_id='" & Sku_id.Replace("'", "''") & "' and str10 = '3' ")

            If SQL.DataTable.Rows(0).Item("Count").ToString = "0" Then
                grdOrderItem.Rows(Grdrow).Cells("col_Group_No").Value = Nothing
                grdOrderItem.Rows(Grdrow).Cells("col_Group_No").ReadOnly = True
                grdOrderItem.Rows(Grdrow).Cells("col_Group_No").Style.BackColor = Color.WhiteSmoke
                Return 0
            Else
                grdOrderItem.Rows(Grdrow).Cells("col_Group_No").ReadOnly = False
                grdOrderItem.Rows(Grdrow).Cells("col_Group_No").Style.BackColor = Color.White
                ' The first grid row always starts at group "1".
                If Grdrow = 0 Then
                    grdOrderItem.Rows(Grdrow).Cells("col_Group_No").Value = Count.ToString
                    Return 1
                Else
                    ' For other rows, the loop walks the whole grid and keeps the group number of
                    ' the last row whose group cell is non-empty, looking one row behind each
                    ' index. For example, with rows 0 to 3 holding "1", "2", empty and empty,
                    ' Count ends as "2". If no earlier cell has a value, Count stays 1.
                    For i As Integer = 0 To grdOrderItem.Rows.Count - 1
                        If i = 0 Then
                            Continue For
                        End If
                        If grdOrderItem.Rows(i - 1).Cells("col_Group_No").Value Is Nothing Or grdOrderItem.Rows(i - 1).Cells("col_Group_No").Value = "" Then
                            Continue For
                        Else
                            ' The stored value is text and is converted implicitly to Integer
                            ' here, so a non-numeric group number raises an error that goes to the
                            ' caller.
                            Count = grdOrderItem.Rows(i - 1).Cells("col_Group_No").Value.ToString
                        End If
                    Next
                    grdOrderItem.Rows(Grdrow).Cells("col_Group_No").Value = Count.ToString
                    Return 1
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Swaps the row's col_SkuItem cell depending on whether the SKU id has an ms_sku row with
    ''' str10 '2'. A match gets a button cell showing the column's default null text and returns 1.
    ''' No match gets a text cell holding a single space and returns 0. An empty id leaves the
    ''' Integer result at its default of 0.
    ''' </summary>
    Public Function Check_DummyNo(ByVal Sku_id As String, ByVal Grdrow As Integer) As Integer
        Try

            If Sku_id = "" Then Exit Function
            Dim SQL As New SQLCommands
            Dim Count As Integer = 1
            SQL.SQLComand("select count(*) as Count from ms_sku where sku_id='" & Sku_id.Replace("'", "''") & "' and str10 = '2' ")

            If SQL.DataTable.Rows(0).Item("Count").ToString = "0" Then
                Dim _dtCell As New DataGridViewTextBoxCell
                _dtCell.Value = " "
                W_Function.SetGridCell(grdOrderItem.Rows(Grdrow), "col_SkuItem", _dtCell)
                _dtCell.Dispose()
                Return 0
            Else
                Dim cell As New DataGridViewButtonCell()
                cell.Value = grdOrderItem.Columns("col_SkuItem").DefaultCellStyle.NullValue
                W_Function.SetGridCell(grdOrderItem.Rows(Grdrow), "col_SkuItem", cell)
                cell.Dispose()
                Return 1
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Opens the customer picker modally and reads its Customer_Index after it closes. An empty
    ''' index leaves the current customer as it is.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim Customerinfo As New frmCustmer_Popup()
            Customerinfo.ShowDialog()
            Dim Customer_Index As String = ""
            Customer_Index = Customerinfo.Customer_Index
            Customerinfo.Dispose()
            If Customer_Index = "" Then Exit Sub

            ' Contact details are loaded before _CustomerIndex is set and getCustomer runs.
            getCustomerContact(Customer_Index)
            If Customer_Index <> "" Then
                _CustomerIndex = Customer_Index
                getCustomer()
            Else
                _CustomerIndex = ""
                Me.txtCustomer_Id.Text = ""
                Me.txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' DataGridView reuses its editing controls from cell to cell, so each handler is removed
    ''' before it is added. Without that, every edit would stack another subscription and fire the
    ''' handler once more.
    ''' </summary>
    Private Sub grdList_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdOrderItem.EditingControlShowing
        Try
            Select Case CType(sender, DataGridView).CurrentCell.OwningColumn.Name
                Case "cbo_Receive_Package"
                    Dim comboBox As ComboBox = DirectCast(e.Control, ComboBox)
                    RemoveHandler comboBox.SelectionChangeCommitted, AddressOf Select_Package
                    AddHandler comboBox.SelectionChangeCommitted, New EventHandler(AddressOf Select_Package)
                Case "cbo_PalletType"
                    If TypeOf (e.Control) Is ComboBox Then
                        Dim col As DataGridViewComboBoxColumn = CType(Me.grdOrderItem.Columns("cbo_PalletType"), DataGridViewComboBoxColumn)
                        ' The pallet-type handler is attached only when the current cell's column
                        ' position equals that column's DisplayIndex.
                        If (Me.grdOrderItem.CurrentCellAddress.X = col.DisplayIndex) Then
                            Dim comboBox As ComboBox = DirectCast(e.Control, ComboBox)
                            If comboBox IsNot Nothing Then
                                RemoveHandler comboBox.SelectionChangeCommitted, AddressOf Select_PalletType
                                AddHandler comboBox.SelectionChangeCommitted, New EventHandler(AddressOf Select_PalletType)
                            End If
                        End If
                    End If
            End Select
            ' Every column not named here must edit through a TextBox, because the cast below
            ' would fail for any other editor. A new combo or date column therefore has to be
            ' added to this list.
            Select Case grdOrderItem.Columns(grdOrderItem.CurrentCell.ColumnIndex).Name
                Case "cbo_Package_ItemQty", "cbo_Receive_Package", "cbo_PalletType", "cbo_ItemStatus", "cbo_HandlingType", "Col_Mfg_Date", "col_Exp_Date"
                Case Else
                    Dim tb As TextBox = DirectCast(e.Control, TextBox)
                    RemoveHandler tb.KeyPress, AddressOf txtEdit_Keypress
                    AddHandler tb.KeyPress, AddressOf txtEdit_Keypress
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the department picker modally. A non-empty index is stored in the Id box's Tag before
    ''' getDepartment runs, and an empty one leaves the fields unchanged.
    ''' </summary>
    Private Sub btnSeachDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachDepartment.Click
        Try
            Dim Departmentinfo As New frmDepartment_Popup()
            Departmentinfo.ShowDialog()

            Dim Department_index As String = ""
            Department_index = Departmentinfo.Department_index
            Departmentinfo.Dispose()
            If Department_index = "" Then Exit Sub
            If Department_index <> "" Then
                txtDepartment_Id.Tag = Department_index
                getDepartment()
            Else
                txtDepartment_Id.Tag = ""
                txtDepartment_Id.Text = ""
                txtDepartment_Name.Text = ""
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Maps the value "CMD" to "XXX" and returns any other value unchanged.
    ''' </summary>
    Private Function Convert_CMD(ByVal value As String) As String
        Try
            Select Case value
                Case "CMD"
                    Return "XXX"
                Case Else
                    Return value
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Opens the supplier picker modally. A non-empty index is stored in the Id box's Tag before
    ''' getSupplier runs, and an empty one leaves the fields unchanged.
    ''' </summary>
    Private Sub btnSeachSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSupplier.Click
        Try
            Dim Supplierinfo As New frmSupplier_Popup()
            Supplierinfo.ShowDialog()

            Dim supplier_Index As String = ""
            supplier_Index = Supplierinfo.Supplier_Index
            Supplierinfo.Dispose()
            If supplier_Index = "" Then Exit Sub
            If supplier_Index <> "" Then
                txtSupplier_Id.Tag = supplier_Index
                getSupplier()
            Else
                txtSupplier_Id.Tag = ""
                txtSupplier_Id.Text = ""
                txtSupplier_Name.Text = ""
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdOrderItem.KeyDown
        Try
            Dim obj As OrderTransaction
            ' Delete works only on a selected row that is not the grid's last row.
            If e.KeyCode = Keys.Delete Then
                If grdOrderItem.SelectedRows.Count > 0 AndAlso grdOrderItem.SelectedRows(0).Index <> (grdOrderItem.Rows.Count - 1) Then
                    ' A row with an order-item index already exists in storage. It is deleted
                    ' there through OrderTransaction after a Yes/No confirmation, and only then
                    ' removed from the grid. A row without one is removed at once with no prompt.
                    If Not (grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value = "") Then
                        If MessageBox.Show("คุณต้องการลบรายการใช่หรือไม่ ", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                            obj = New OrderTransaction(OrderTransaction.enuOperation_Type.DELETE)
                            Call obj.Delete_OrderItem(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value)
                            obj = Nothing
                            grdOrderItem.Rows.RemoveAt(grdOrderItem.SelectedRows(0).Index)
                        End If
                    Else
                        grdOrderItem.Rows.RemoveAt(grdOrderItem.SelectedRows(0).Index)
                    End If
                End If
            End If
            ' Insert hands the grid and -1 to RowCopyGrd.
            If e.KeyCode = Keys.Insert Then
                Call RowCopyGrd(grdOrderItem, -1)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
