' Handles item-grid edits and lookup buttons for the deposit form. Every cell change in
' grdOrderItem is routed by column. A new SKU refreshes its details and its group-number and
' dummy-item cells, expiry changes recalculate dates, and numeric columns are rewritten at fixed
' precision, after which totals are recomputed. EditingControlShowing attaches commit and keypress
' handlers to each new editor, and KeyDown deletes or copies rows. Each search button opens a
' modal picker, reads the chosen index after it closes, and loads the matching customer,
' department or supplier, while the Counter field can switch the change handler off.
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_INB_Receive_Datalayer
Imports System.Windows.Forms

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared switch for the change handler: while it holds -9, grdList_CellValueChanged returns
    ''' before doing anything, Get_SumData included, and any other value lets it run.
    ''' </summary>
    Private Counter As Integer

    ''' <summary>
    ''' Per-row group number; Check_GroupNo fills each cell and locks or unlocks it depending on the
    ''' SKU.
    ''' </summary>
    Friend WithEvents col_Group_No As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Listed in EditingControlShowing among the columns whose editor gets no txtEdit_Keypress
    ''' filter.
    ''' </summary>
    Friend WithEvents cbo_Package_ItemQty As System.Windows.Forms.DataGridViewComboBoxColumn

#Region "GridView"
    ''' <summary>
    ''' Runs for every committed cell change in grdOrderItem, so rewrites made by SetCellText
    ''' re-enter it. The column name is upper-cased before matching, which is why the cases are
    ''' written in capitals.
    ''' </summary>
    Private Sub grdList_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderItem.CellValueChanged
        Try
            ' Header cells report row -1, so there is no row to read.
            If e.RowIndex <= -1 Then Exit Sub
            If Counter = -9 Then Exit Sub
            Dim Grid As DataGridView = CType(sender, DataGridView)
            Dim ColName As String = Grid.Columns(e.ColumnIndex).Name.ToUpper
            Select Case ColName
                Case "COL_SKU_ID"
                    Dim Sku_Id As String = ""
                    ' The SKU text is read once and passed to all three lookups; an empty SKU
                    ' makes Check_GroupNo and Check_DummyNo return 0 without touching the row.
                    Sku_Id = grdOrderItem.Rows(e.RowIndex).Cells(ColName).Value.ToString()
                    getSKU_Detail(Sku_Id, e.RowIndex)
                    Check_GroupNo(Sku_Id, e.RowIndex)

                    Check_DummyNo(Sku_Id, e.RowIndex)
                Case "CHKEXP_DATE"
                    ' An empty checkbox value skips the date recalculation.
                    If grdOrderItem.Rows(e.RowIndex).Cells(ColName).Value Is Nothing = False Then
                        CalcualateDate_In_Gridview(e.RowIndex)
                    End If
                Case "COL_TAX1", "COL_TAX2", "COL_TAX3", "COL_TAX4", "COL_TAX5"
                    If IsNumeric(grdOrderItem.Rows(e.RowIndex).Cells(ColName).Value) Then
                        ' Writing the formatted text fires this handler again for the same cell.
                        ' The second pass finds the same text and writes nothing, so it settles.
                        ' Example: 12.5 becomes "12.50", and anything non-numeric becomes "0.00".
                        SetCellText(grdOrderItem.Rows(e.RowIndex).Cells(ColName), FormatNumber(grdOrderItem.Rows(e.RowIndex).Cells(ColName).Value, 2))
                    Else
                        SetCellText(grdOrderItem.Rows(e.RowIndex).Cells(ColName), FormatNumber(0, 2))
                    End If
                ' Uses the same settling scheme as the tax columns, at four decimals: 2.5 becomes
                ' "2.5000" and text that is not numeric becomes "0.0000".
                Case "COL_VOLUME_PERPACKAGE", "COL_VOLUME", "COL_WEIGHT_PERPACKAGE", "COL_WEIGHT", "COL_WIDTH_PERPACKAGE", "COL_LONG_PERPACKAGE", "COL_HEIGHT_PERPACKAGE", "COL_ITEMPRICE_PERPACKAGE", "COL_ITEMPRICE", "COL_ITEMPRICE_PERPACKAGE"
                    If IsNumeric(grdOrderItem.Rows(e.RowIndex).Cells(ColName).Value) Then
                        SetCellText(grdOrderItem.Rows(e.RowIndex).Cells(ColName), FormatNumber(grdOrderItem.Rows(e.RowIndex).Cells(ColName).Value, 4))
                    Else
                        SetCellText(grdOrderItem.Rows(e.RowIndex).Cells(ColName), FormatNumber(0, 4))
                    End If
            End Select
            ' Totals are recomputed after every change in any column, whether or not it matched a
            ' case above.
            Get_SumData()
        Catch ex As Exception
            ' Errors from any step, the SQL lookups included, are shown as a message instead of
            ' being raised to the grid.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>Writes a reformatted cell only when its text changes: Mono raises CellValueChanged for an
    ''' equal value too, so an unconditional write would re-enter the handler without end.</summary>
    Private Sub SetCellText(ByVal Cell As DataGridViewCell, ByVal Text As String)
        ' String.Equals(Object) is true only for a String with the same characters, so a numeric
        ' Value is always replaced once by its text. The next pass then sees equal text and stops.
        If Not Text.Equals(Cell.Value) Then Cell.Value = Text
    End Sub
    ''' <summary>
    ''' Returns 1 when ms_sku flags the SKU with str10 = '3' and a group number was written. It
    ''' returns 0 when the flag is absent, in which case the cell is cleared and locked, or when the
    ''' SKU is empty. The number is copied, not incremented. For example, group cells "1", "", "2"
    ''' and an empty one, with the edited row at index 3, give 2, and row 0 always gets 1.
    ''' </summary>
    Public Function Check_GroupNo(ByVal Sku_id As String, ByVal Grdrow As Integer) As Integer
        Try

            If Sku_id = "" Then Exit Function
            Dim SQL As New SQLCommands
            Dim Group_no As Integer = 1
            ' Single quotes are doubled so the SKU stays inside the string literal, and only the
            ' count is read.
            SQL.SQLComand("select count(*) as Count from ms_sku where sku_id='" & Sku_id.Replace("'", "''") & "' and str10 = '3' ")
            If SQL.DataTable.Rows(0)("Count").ToString() = "0" Then
                grdOrderItem.Rows(Grdrow).Cells("col_Group_No").Value = Nothing
                grdOrderItem.Rows(Grdrow).Cells("col_Group_No").ReadOnly = True
                grdOrderItem.Rows(Grdrow).Cells("col_Group_No").Style.BackColor = Color.WhiteSmoke
                Return 0
            Else
                grdOrderItem.Rows(Grdrow).Cells("col_Group_No").ReadOnly = False
                grdOrderItem.Rows(Grdrow).Cells("col_Group_No").Style.BackColor = Color.White
            End If
            If Grdrow = 0 Then
                grdOrderItem.Rows(Grdrow).Cells("col_Group_No").Value = Group_no.ToString()
                Return 1
            End If
            ' The scan covers the whole grid, not just the rows above Grdrow, and reads row i-1,
            ' so the last row's own value is never read. A later non-empty value overwrites an
            ' earlier one.
            For i As Integer = 0 To grdOrderItem.Rows.Count - 1

                If i = 0 Then
                ElseIf grdOrderItem.Rows(i - 1).Cells("col_Group_No").Value Is Nothing Or grdOrderItem.Rows(i - 1).Cells("col_Group_No").Value = "" Then
                Else
                    ' The text is converted to Integer on assignment, so a non-numeric group cell
                    ' raises an error that reaches the caller.
                    Group_no = grdOrderItem.Rows(i - 1).Cells("col_Group_No").Value.ToString()
                End If

            Next
            grdOrderItem.Rows(Grdrow).Cells("col_Group_No").Value = Group_no.ToString()
            Return 1
        Catch ex As Exception
            ' Errors go back to grdList_CellValueChanged, which shows them.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Swaps the row's col_SkuItem cell according to the SKU flag. A SKU with str10 = '2' gets a
    ''' button cell showing the column's NullValue text and returns 1. Any other SKU gets a text
    ''' cell holding a single space and returns 0, and an empty SKU returns 0 and leaves the cell as
    ''' it is.
    ''' </summary>
    Public Function Check_DummyNo(ByVal Sku_id As String, ByVal Grdrow As Integer) As Integer
        Try
            If Sku_id = "" Then Exit Function
            Dim SQL As New SQLCommands
            Dim Group_no As Integer = 1
            SQL.SQLComand("select count(*) as Count from ms_sku where sku_id='" & Sku_id.Replace("'", "''") & "' and str10 = '2' ")
            If SQL.DataTable.Rows(0)("Count").ToString() = "0" Then
                Dim c As New DataGridViewTextBoxCell
                c.Value = " "

                ' The replacement cell is built here and handed to SetGridCell for the named
                ' column of this row.
                WMS_SM_Formula.W_Function.SetGridCell(grdOrderItem.Rows(Grdrow), "col_SkuItem", c)
                c.Dispose()
                Return 0
            End If

            Dim cell As New DataGridViewButtonCell
            cell.Value = grdOrderItem.Columns("col_SkuItem").DefaultCellStyle.NullValue
            WMS_SM_Formula.W_Function.SetGridCell(grdOrderItem.Rows(Grdrow), "col_SkuItem", cell)
            cell.Dispose()

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' The popup is modal, so Customer_Index is read only after it closes and is copied into a
    ''' local string before Dispose.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim f As New frmCustmer_Popup
            f.ShowDialog()
            Dim _Index As String = ""
            _Index = f.Customer_Index
            f.Dispose()
            ' Cancelling, or picking nothing, leaves the current customer untouched.
            If _Index = "" Then Exit Sub
            ' Contacts load from the index argument before _Customer_Index is set; getCustomer
            ' runs afterwards, once the field holds the new index.
            getCustomerContact(_Index)

            If _Index <> "" Then
                Me._Customer_Index = _Index
                getCustomer()
            Else
                Me._Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub






    ''' <summary>
    ''' Fires each time a cell enters edit mode. Handlers are removed before being added because the
    ''' grid can hand back the same editing control, and a second AddHandler would make a handler
    ''' run twice per event.
    ''' </summary>
    Private Sub grdList_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdOrderItem.EditingControlShowing
        Try
            Dim ColName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name
            If ColName = "cbo_Receive_Package" Then
                Dim cb As System.Windows.Forms.ComboBox
                cb = CType(e.Control, System.Windows.Forms.ComboBox)

                RemoveHandler cb.SelectionChangeCommitted, AddressOf Select_Package
                AddHandler cb.SelectionChangeCommitted, AddressOf Select_Package
            ElseIf ColName = "cbo_PalletType" Then
                Dim desiredCol As DataGridViewComboBoxColumn
                If TypeOf e.Control Is System.Windows.Forms.ComboBox Then
                    desiredCol = CType(grdOrderItem.Columns("cbo_PalletType"), DataGridViewComboBoxColumn)
                    Dim currentCellAddres = grdOrderItem.CurrentCellAddress
                    ' The pallet handler is attached only when the current column index equals
                    ' that column's display index.
                    If currentCellAddres.X = desiredCol.DisplayIndex Then
                        Dim cb = CType(e.Control, ComboBox)
                        If cb IsNot Nothing Then
                            RemoveHandler cb.SelectionChangeCommitted, AddressOf Select_PalletType
                            AddHandler cb.SelectionChangeCommitted, AddressOf Select_PalletType
                        End If
                    End If
                End If

            End If
            Dim ColNo As String = grdOrderItem.Columns(grdOrderItem.CurrentCell.ColumnIndex).Name
            ' Each column not in this list is cast to a TextBox editor, which gets the
            ' txtEdit_Keypress filter.
            If ColNo <> "cbo_Package_ItemQty" And ColNo <> "cbo_Receive_Package" And ColNo <> "cbo_PalletType" And ColNo <> "cbo_ItemStatus" And ColNo <> "cbo_HandlingType" And ColNo <> "Col_Mfg_Date" And ColNo <> "col_Exp_Date" Then

                Dim tb As TextBox = CType(e.Control, TextBox)
                RemoveHandler tb.KeyPress, AddressOf txtEdit_Keypress
                AddHandler tb.KeyPress, AddressOf txtEdit_Keypress
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Uses the same modal-picker pattern as the customer search. The chosen index is kept in
    ''' txtDepartment_Id.Tag, which is set before getDepartment runs.
    ''' </summary>
    Private Sub btnSeachDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachDepartment.Click
        Try
            Dim f As New frmDepartment_Popup
            f.ShowDialog()
            Dim _Index As String = ""
            _Index = f.Department_index
            f.Dispose()
            If _Index = "" Then Exit Sub
            If _Index <> "" Then
                txtDepartment_Id.Tag = _Index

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
    ''' Maps the exact value "CMD" to "XXX" and returns anything else unchanged, so "ABC" comes back
    ''' as it is.
    ''' </summary>
    Private Function Convert_CMD(ByVal value As String) As String
        Try
            Dim result As String = value
            Select Case result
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
    ''' The picked supplier index goes into txtSupplier_Id.Tag, then getSupplier runs; an empty pick
    ''' changes nothing.
    ''' </summary>
    Private Sub btnSeachSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachSupplier.Click
        Try
            Dim f As New frmSupplier_Popup
            f.ShowDialog()
            Dim _Index As String = ""
            _Index = f.Supplier_Index
            f.Dispose()
            If _Index = "" Then Exit Sub

            If _Index <> "" Then
                txtSupplier_Id.Tag = _Index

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
    ''' <summary>
    ''' Delete removes the selected row, but never the last grid row. Insert calls RowCopyGrd with
    ''' -1.
    ''' </summary>
    Private Sub grdList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdOrderItem.KeyDown
        Try

            If e.KeyCode = Keys.Delete Then
                If grdOrderItem.SelectedRows.Count > 0 Then
                    If grdOrderItem.SelectedRows(0).Index <> grdOrderItem.Rows.Count - 1 Then
                        ' A non-empty col_OrderItem_Index marks a stored row, which is deleted
                        ' through an OrderTransaction after a Yes/No confirmation, and only if Yes
                        ' is chosen. Rows without an index are removed at once without asking.
                        If Not (grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value = "") Then
                            Dim _Result As Boolean = System.Windows.Forms.MessageBox.Show("คุณต้องการลบรายการใช่หรือไม่ ", "ยืนยันการลบข้อมูล", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes
                            If _Result Then
                                Dim tx As New OrderTransaction(OrderTransaction.enuOperation_Type.Delete)
                                tx.Delete_OrderItem(grdOrderItem.CurrentRow.Cells("col_OrderItem_Index").Value)
                                tx = Nothing
                                ' The grid row is removed only after Delete_OrderItem returns. If
                                ' that call throws, the row stays and the error is shown.
                                grdOrderItem.Rows.RemoveAt(grdOrderItem.SelectedRows(0).Index)
                            End If
                        Else
                            grdOrderItem.Rows.RemoveAt(grdOrderItem.SelectedRows(0).Index)
                        End If
                    End If
                End If
            End If

            If e.KeyCode = Keys.Insert Then
                RowCopyGrd(grdOrderItem, -1)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


End Class
