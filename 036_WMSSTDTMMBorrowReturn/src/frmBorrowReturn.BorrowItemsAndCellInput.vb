' Fills the return grid grdBorrowReturnLocation and posts returns of borrowed stock. Rows come
' from location balances or from the lines of a borrow document picked in frmBorrow_Popup. Either
' way each row gets the default destination status and location held in _strDefaultStatus_Index,
' _strDefaultLocation_Index and _strDefaultLocation_Alias, which LoadDefalt_ItemStautsAndLocation
' reloads when the document type changes. btnBorrow_PopUp must run before btnBorrow_Item, because
' it stores the chosen borrow index in txtPlanBorrow_NO.Tag. The editing and key handlers limit
' what can be typed into the Col_Move_Total_Qty cells.
Imports WMS_STD_Master
Imports WMS_STD_TMM_BorrowReturn_Datalayer
Imports WMS_STD_OUTB_Datalayer
Imports WMS_STD_Master_Datalayer


Partial Public Class frmBorrowReturn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the working columns to the incoming balance table and fills every row from the form's
    ''' asset fields and the default destination. The table is then bound to the grid, with any rows
    ''' already shown merged in after the new ones.
    ''' </summary>
    Private Sub setDataSoucreItemLocation(ByVal dtLocationBalance As DataTable)
        Try
            If dtLocationBalance Is Nothing Then Exit Sub
            Dim i As Integer = 0
            ' Columns.Add throws if the table already has a column of that name, so the input must
            ' not carry these columns; the Catch rethrows it.
            dtLocationBalance.Columns.Add(New DataColumn("AssetLocationBalance_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("BorrowReturnLocation_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("Asset_No", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("AssetSerial_No", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("Old_ItemStatus_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("Old_ItemStatus_Description", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("New_ItemStatus_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("From_Location_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("From_Location", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("To_Location", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("To_Location_Index", GetType(String)))
            dtLocationBalance.Columns.Add(New DataColumn("chkBorrow", GetType(Boolean)))
            dtLocationBalance.Columns.Add(New DataColumn("Move_Total_Qty", GetType(Double)))
            dtLocationBalance.Columns.Add(New DataColumn("To_LocationBalance_Index", GetType(String)))


            If dtLocationBalance Is Nothing Then Exit Sub
            If grdBorrowReturnLocation.DataSource Is Nothing Then
                For Each drSource As DataRow In dtLocationBalance.Rows
                    drSource("AssetLocationBalance_Index") = _AssetLocationBalance_Index
                    drSource("Asset_No") = _Asset_No
                    drSource("AssetSerial_No") = _AssetSerial_No
                    ' The column was only just added, so its value is DBNull and ToString stores
                    ' an empty string here.
                    drSource("BorrowReturnLocation_Index") = drSource("BorrowReturnLocation_Index").ToString
                    ' The input must supply ItemStatus_Index, ItemStatus_Description,
                    ' Location_Index and Location_Alias, which become the row's current status and
                    ' source location.
                    drSource("Old_ItemStatus_Index") = drSource("ItemStatus_Index").ToString
                    drSource("Old_ItemStatus_Description") = drSource("ItemStatus_Description").ToString
                    drSource("New_ItemStatus_Index") = _strDefaultStatus_Index
                    drSource("From_Location_Index") = drSource("Location_Index").ToString
                    drSource("From_Location") = drSource("Location_Alias").ToString
                    drSource("To_Location_Index") = _strDefaultLocation_Index
                    drSource("To_Location") = _strDefaultLocation_Alias
                    drSource("To_LocationBalance_Index") = ""
                    drSource("chkBorrow") = False
                Next
                grdBorrowReturnLocation.DataSource = dtLocationBalance
            Else
                ' The new DataTable is replaced at once by the table already bound to the grid.
                Dim dtSource As New DataTable
                dtSource = CType(grdBorrowReturnLocation.DataSource, DataTable)
                For Each drSource As DataRow In dtLocationBalance.Rows
                    drSource("AssetLocationBalance_Index") = _AssetLocationBalance_Index
                    drSource("Asset_No") = _Asset_No
                    drSource("AssetSerial_No") = _AssetSerial_No
                    drSource("BorrowReturnLocation_Index") = drSource("BorrowReturnLocation_Index").ToString
                    drSource("Old_ItemStatus_Index") = drSource("ItemStatus_Index").ToString
                    drSource("Old_ItemStatus_Description") = drSource("ItemStatus_Description").ToString
                    drSource("New_ItemStatus_Index") = _strDefaultStatus_Index
                    drSource("From_Location_Index") = drSource("Location_Index").ToString
                    drSource("From_Location") = drSource("Location_Alias").ToString
                    drSource("To_Location_Index") = _strDefaultLocation_Index
                    drSource("To_Location") = _strDefaultLocation_Alias
                    drSource("To_LocationBalance_Index") = ""
                    drSource("chkBorrow") = False
                Next
                ' Merge copies the rows already shown into the new table, matching rows only if a
                ' primary key is set. The grid is then rebound to the new table, so the fresh rows
                ' are listed first.
                dtLocationBalance.Merge(dtSource)
                grdBorrowReturnLocation.DataSource = dtLocationBalance
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub cboDocumentType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDocumentType.SelectionChangeCommitted
        Try
            ' Reloads the default status and location that later row loads copy into each new row.
            LoadDefalt_ItemStautsAndLocation()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ignores header clicks, where the row or column index is -1. In the popup column it opens a
    ''' borrow search filtered by customer and the row's SKU, then writes the chosen borrow back
    ''' into the current row.
    ''' </summary>
    Private Sub grdBorrowReturnLocation_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdBorrowReturnLocation.CellClick
        Dim _Col_Name As String
        Dim objfrm As frmBorrow_Popup
        If e.RowIndex <= -1 Then Exit Sub
        If e.ColumnIndex <= -1 Then Exit Sub
        With CType(sender, DataGridView)
            _Col_Name = .CurrentCell.OwningColumn.Name
            If _Col_Name = "Col_Borrow_Popup" Then
                objfrm = New frmBorrow_Popup
                With objfrm
                    .Customer_Index = txtCustomer_Id.Tag
                    .Sku_Index = grdBorrowReturnLocation.CurrentRow.Cells("Col_Sku_Index").Value
                    .Sku_ID = grdBorrowReturnLocation.CurrentRow.Cells("Col_Sku_ID").Value
                    .Sku_Des = grdBorrowReturnLocation.CurrentRow.Cells("Col_Sku_Description").Value
                    .ShowDialog()
                    .Dispose()
                    ' An empty Borrow_No means nothing was chosen, so the row is left as it was.
                    If .Borrow_No = "" Then Exit Sub
                    grdBorrowReturnLocation.CurrentRow.Cells("Col_Borrow_No").Value = .Borrow_No
                    grdBorrowReturnLocation.CurrentRow.Cells("Col_Borrow_Name").Value = .Borrow_Name
                    grdBorrowReturnLocation.CurrentRow.Cells("Col_Remain_Qty").Value = .Remain_Qty
                    grdBorrowReturnLocation.CurrentRow.Cells("Col_BorrowLocation_Index").Value = .BorrowLocation_Index
                    ' Col_Qty_Bal starts equal to the remaining borrowed quantity.
                    grdBorrowReturnLocation.CurrentRow.Cells("Col_Qty_Bal").Value = .Remain_Qty
                End With
            ElseIf _Col_Name = "Col_Move_Total_Qty" Then
            End If
        End With
    End Sub

    ''' <summary>
    ''' Hides each grid column named in the Controls_Name field of the stored field configuration.
    ''' An error in the loop is shown in a message box and ends the loop, so the columns after it
    ''' stay visible.
    ''' </summary>
    Private Sub Config_BorrowReturnLocation()
        Dim tb_Configform As New tb_BorrowReturnLocation
        Dim dtConfig As New DataTable
        Dim drConfigrow As DataRow

        Try
            dtConfig = tb_Configform.getFieldConfig()
            If dtConfig.Rows.Count > 0 Then
                For Each drConfigrow In dtConfig.Rows
                    grdBorrowReturnLocation.Columns(drConfigrow("Controls_Name").ToString).Visible = False
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally
            dtConfig = Nothing
            tb_Configform = Nothing
        End Try
    End Sub

    Private Sub btnBorrow_PopUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrow_PopUp.Click
        Dim objfrm As frmBorrow_Popup
        Try
            ' Only index 0 opens the borrow search; index 1 does nothing yet.
            Select Case cboPlanBorrow_Doc.SelectedIndex
                Case 0
                    objfrm = New frmBorrow_Popup
                    ' A Nothing tag becomes an empty string so that ToString can be called on it.
                    If txtCustomer_Id.Tag Is Nothing Then txtCustomer_Id.Tag = ""
                    objfrm.Customer_Index = txtCustomer_Id.Tag.ToString

                    objfrm.ShowDialog()
                    ' The borrow index goes into the Tag and the number into the Text.
                    ' btnBorrow_Item later reads both, and an empty result clears all three
                    ' fields.
                    If objfrm.Borrow_Index <> "" Then
                        txtPlanBorrow_NO.Tag = objfrm.Borrow_Index
                        txtPlanBorrow_NO.Text = objfrm.Borrow_No
                        txtBorrow_Name.Text = objfrm.Borrow_Name
                    Else
                        txtPlanBorrow_NO.Tag = ""
                        txtPlanBorrow_NO.Text = ""
                        txtBorrow_Name.Text = ""
                    End If
                    objfrm.Dispose()


                Case 1
            End Select
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Loads the lines of the chosen borrow document as return rows and posts each return against
    ''' its location balance. It then updates the borrow status and renumbers the grid rows.
    ''' </summary>
    Private Sub btnBorrow_Item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrow_Item.Click

        Dim obj As New BorrowReturnTransaction
        Dim dtBorrowItem As DataTable
        ' Only the Text is checked, but the Tag set by the borrow search is what the lines are
        ' loaded by.
        If txtPlanBorrow_NO.Text.Trim = "" Then Exit Sub
        Try

            obj.GetBorrowLocation(txtPlanBorrow_NO.Tag.Trim)
            dtBorrowItem = obj.GetDataTable

            If dtBorrowItem Is Nothing Then Exit Sub
            ' Marks the loaded rows as unchanged before the working columns are added and filled.
            dtBorrowItem.AcceptChanges()
            dtBorrowItem.Columns.Add(New DataColumn("BorrowReturnLocation_Index", GetType(String)))
            dtBorrowItem.Columns.Add(New DataColumn("chkBorrow", GetType(Boolean)))
            dtBorrowItem.Columns.Add(New DataColumn("Borrow_Total_Qty", GetType(Double)))

            ' An empty grid is bound straight to this table. Otherwise the prepared rows are
            ' merged into the bound table after posting.
            If grdBorrowReturnLocation.Rows.Count = 0 Then
                For Each drBorrowItem As DataRow In dtBorrowItem.Rows
                    drBorrowItem("BorrowReturnLocation_Index") = drBorrowItem("BorrowReturnLocation_Index").ToString
                    ' A return moves stock back, so the row's source location and old status are
                    ' the destination and new status recorded when it was borrowed.
                    drBorrowItem("From_Location_Index") = drBorrowItem("To_Location_Index")
                    drBorrowItem("From_Location") = drBorrowItem("To_Location")
                    drBorrowItem("Old_ItemStatus_Description") = drBorrowItem("New_ItemStatus_Des")
                    drBorrowItem("Old_ItemStatus_Index") = drBorrowItem("New_ItemStatus_Index")
                    ' Val returns 0 for text that does not start with a number, so a blank
                    ' quantity becomes 0 and not an error.
                    drBorrowItem("Borrow_Total_Qty") = Val(drBorrowItem("Total_Qty").ToString)
                    drBorrowItem("Remain_Qty") = Val(drBorrowItem("Remain_Qty").ToString)
                    ' The quantity to return defaults to the whole remaining borrowed quantity.
                    drBorrowItem("Qty") = Val(drBorrowItem("Remain_Qty").ToString)
                    drBorrowItem("chkBorrow") = True
                    drBorrowItem("New_ItemStatus_Index") = _strDefaultStatus_Index
                    drBorrowItem("To_Location") = _strDefaultLocation_Alias
                    drBorrowItem("To_Location_Index") = _strDefaultLocation_Index
                    ' Price_Out is stored as text with thousands separators and four decimals,
                    ' e.g. 3 × 12.5 gives "37.5000". A blank price makes CDbl throw, which ends
                    ' the whole click in the error message.
                    drBorrowItem("Price_Out") = Format((CDbl(drBorrowItem("Remain_Qty").ToString) * CDbl(drBorrowItem("Price_Per_Qty").ToString)), "#,##0.0000")

                Next
                grdBorrowReturnLocation.DataSource = dtBorrowItem
            Else
                For Each drBorrowItem As DataRow In dtBorrowItem.Rows
                    drBorrowItem("BorrowReturnLocation_Index") = drBorrowItem("BorrowReturnLocation_Index").ToString
                    drBorrowItem("chkBorrow") = True
                    drBorrowItem("From_Location_Index") = drBorrowItem("To_Location_Index")
                    drBorrowItem("Old_ItemStatus_Description") = drBorrowItem("New_ItemStatus_Des")
                    drBorrowItem("From_Location") = drBorrowItem("To_Location")
                    drBorrowItem("Old_ItemStatus_Index") = drBorrowItem("New_ItemStatus_Index")
                    drBorrowItem("Borrow_Total_Qty") = Val(drBorrowItem("Total_Qty").ToString)
                    drBorrowItem("Remain_Qty") = Val(drBorrowItem("Remain_Qty").ToString)
                    drBorrowItem("Qty") = Val(drBorrowItem("Remain_Qty").ToString)
                    drBorrowItem("To_Location") = _strDefaultLocation_Alias
                    drBorrowItem("New_ItemStatus_Index") = _strDefaultStatus_Index
                    drBorrowItem("To_Location_Index") = _strDefaultLocation_Index
                    drBorrowItem("Price_Out") = Format((CDbl(drBorrowItem("Remain_Qty").ToString) * CDbl(drBorrowItem("Price_Per_Qty").ToString)), "#,##0.0000")

                Next
            End If
            Dim _volume_qty As Double, _Price_Per_Qty As Double, _qty_location As Double
            Dim _pkg_Index As String
            Dim _Sku_Index As String
            Dim _LocationBalance_Index As String
            Dim _Borrow_QtyOut As Double
            Dim _weightOut As Double
            Dim _volumeOut As Double
            Dim _Cost_Per_Qty As Double
            Dim pcList As PICKING
            Dim dtAllLocationDetail As DataTable
            Dim drResult As DataRow
            Dim _weight_per_ctn As Double
            Dim _Volume_Per_ctn As Double
            Dim _ratio As Double
            Dim objSKU As ms_SKU

            ' Each row is posted in turn, and rows posted before a failure stay posted.
            For Each dr_Borrow As DataRow In dtBorrowItem.Rows

                _pkg_Index = dr_Borrow("Package_Index").ToString
                _Sku_Index = dr_Borrow("Sku_Index").ToString
                _LocationBalance_Index = dr_Borrow("To_LocationBalance_Index").ToString
                ' Qty holds the remaining quantity set above, in the row's package unit.
                _Borrow_QtyOut = CDbl(dr_Borrow("Qty"))
                _weightOut = 0
                _volumeOut = 0
                _volume_qty = 0
                _Cost_Per_Qty = 0
                _Price_Per_Qty = 0
                _weight_per_ctn = 0
                _qty_location = 0
                _Volume_Per_ctn = 0

                pcList = New PICKING(PICKING.enmPicking_Type.NONE_TYPE)

                dtAllLocationDetail = New DataTable
                ' The condition is added to the balance search query, and single quotes are
                ' doubled so that a quote in the index cannot end the string literal.
                dtAllLocationDetail = pcList.SEARCHLOCATIONBALANCE_ALLBALANCE(" and  locationbalance_index = '" & _LocationBalance_Index.Replace("'", "''") & "'")

                ' At least one balance row must match, or Rows(0) throws and the click stops in
                ' the error message.
                drResult = dtAllLocationDetail.Rows(0)
                ' Each value is a per-unit figure: the begin total divided by Qty_Bal_Begin and
                ' rounded to four decimals. For example, 250 / 40 gives a price of 6.25.
                _Price_Per_Qty = FormatNumber((CType(drResult("OrderItem_Price_Begin"), Double) / CType(drResult("Qty_Bal_Begin"), Double)), 4)
                _weight_per_ctn = FormatNumber((CType(drResult("Weight_Bal_Begin"), Double) / CType(drResult("Qty_Bal_Begin"), Double)), 4)
                _Volume_Per_ctn = FormatNumber((CType(drResult("Volume_Bal_Begin"), Double) / CType(drResult("Qty_Bal_Begin"), Double)), 4)
                _qty_location = FormatNumber((CType(drResult("Qty_Item_Begin"), Double) / CType(drResult("Qty_Bal_Begin"), Double)), 4)
                _ratio = 1
                objSKU = New ms_SKU(ms_SKU.enuOperation_Type.Move)
                ' The preset ratio of 1 is always replaced by the SKU's ratio for this package.
                _ratio = objSKU.getRatio(_Sku_Index, _pkg_Index)
                objSKU = Nothing

                ' Converts the quantity to base units, e.g. 2 packages at a ratio of 12 become 24.
                _Borrow_QtyOut = (_Borrow_QtyOut * _ratio)
                ' With 0.75 weight per unit and 24 units, 18 is posted. _volumeOut is scaled from
                ' the volume per unit and _volume_qty from the item ratio. They go to the update,
                ' and to VolumeOut and QtyItemOut, in that order.
                _weightOut = (_weight_per_ctn * _Borrow_QtyOut)
                _volumeOut = (_Volume_Per_ctn * _Borrow_QtyOut)
                _volume_qty = (_qty_location * _Borrow_QtyOut)
                ' Holds the price per unit times the converted quantity, e.g. 6.25 × 24 = 150.
                _Cost_Per_Qty = (_Price_Per_Qty * _Borrow_QtyOut)


                ' The quantity, weight, volume, item quantity and cost go to the balance
                ' reservation in this order.
                pcList.UPDATE_RESERVLOCATIONBALANCE(_LocationBalance_Index, _Borrow_QtyOut, _weightOut, _volumeOut, _volume_qty, _Cost_Per_Qty)

                Dim objReturn As New BorrowReturnTransaction
                ' Records the converted quantity against the borrow line as Returned.
                objReturn.UPDATEBORROW_ALLSTATUS(dr_Borrow("BorrowLocation_Index").ToString, _Borrow_QtyOut, BorrowReturnTransaction.enuReturn_Borrow.Returned)
                dr_Borrow("VolumeOut") = _volumeOut
                dr_Borrow("QtyItemOut") = _volume_qty
                ' The remaining quantity is read again after the update, so the grid shows the
                ' amount still outstanding.
                dr_Borrow("Remain_Qty") = objReturn.GetRemain_BorrowLocation(dr_Borrow("BorrowLocation_Index").ToString)
                dr_Borrow("LocationBalance_Index") = _LocationBalance_Index

            Next
            ' If the grid was empty, this table is already bound. Otherwise its rows are appended
            ' to the bound table.
            If grdBorrowReturnLocation.DataSource IsNot dtBorrowItem Then
                CType(grdBorrowReturnLocation.DataSource, DataTable).Merge(dtBorrowItem)
            End If

            ' Renumbers colseq from 1 over every grid row, old and new.
            For i As Integer = 0 To grdBorrowReturnLocation.Rows.Count - 1
                With grdBorrowReturnLocation.Rows(i)
                    .Cells("colseq").Value = i + 1
                End With
            Next

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try


    End Sub
    Private Sub grdBorrowReturnLocation_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdBorrowReturnLocation.EditingControlShowing

        Dim _GrdColumnName As String
        _GrdColumnName = grdBorrowReturnLocation.Columns(grdBorrowReturnLocation.CurrentCell.ColumnIndex).Name
        ' The grid reuses its editing TextBox, so the handler is removed before it is added to
        ' stop it from firing more than once per key. The cast assumes the quantity column edits
        ' through a TextBox.
        If _GrdColumnName = "Col_Move_Total_Qty" Then
            Dim _txtEdit As TextBox = CType(e.Control, TextBox)
            RemoveHandler _txtEdit.KeyPress, AddressOf txtEdit_Keypress
            AddHandler _txtEdit.KeyPress, AddressOf txtEdit_Keypress
        End If


    End Sub
    Private Sub txtEdit_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim _column As String
        Try

            Console.WriteLine("KeyPress " & e.KeyChar.ToString)
            ' The integer column index is kept in a String and converted back when compared with
            ' the column's Index.
            _column = grdBorrowReturnLocation.CurrentCell.ColumnIndex
            Select Case _column
                Case grdBorrowReturnLocation.Columns("Col_Move_Total_Qty").Index
                    ' Setting Handled to True discards the key.
                    e.Handled = Check_GrdKeyPress(0, e, _column)
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the key must be rejected. Format 0 allows digits, backspace and one
    ''' decimal point, and format 1 allows digits and backspace only. Any other format value reaches
    ''' the end without a Return and yields False, so every key is accepted.
    ''' </summary>
    Public Function Check_GrdKeyPress(ByVal format As Integer, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal Column_Index As Integer) As Boolean

        Try
            Select Case format
                'Input Can Number and "." only
                Case 0
                    ' Char.IsNumber also accepts other Unicode numeric characters, not only 0 to
                    ' 9.
                    If Char.IsNumber(e.KeyChar) Or e.KeyChar = ChrW(Keys.Back) Or CType(e.KeyChar, String) = "." Then
                        If CType(e.KeyChar, String) = "." Then
                            ' A point is rejected when the cell's edited text is empty or already
                            ' holds one. For "12" the point is accepted as "12.", and a second
                            ' point is then refused. A point accepted here falls through without a
                            ' Return, and the False default lets it in.
                            If grdBorrowReturnLocation.CurrentRow.Cells(Column_Index).EditedFormattedValue <> "" Then
                                Dim tmpString As String = CType(grdBorrowReturnLocation.CurrentRow.Cells(Column_Index).EditedFormattedValue, String)
                                If tmpString.IndexOf(".") >= 0 Then
                                    Return True
                                End If
                            Else
                                Return True
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return True
                    End If
                    'Input Only Number
                Case 1
                    If Char.IsNumber(e.KeyChar) Or e.KeyChar = ChrW(Keys.Back) Then
                        Return False
                    Else
                        Return True
                    End If
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub grdBorrowReturnLocation_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles grdBorrowReturnLocation.CellBeginEdit
        Try
            ' Names are compared in upper case, so differences in case do not matter.
            Select Case grdBorrowReturnLocation.Columns(e.ColumnIndex).Name.ToUpper
                Case "Col_Move_Total_Qty".ToUpper
                    ' Keeps the quantity from before the edit in the form-level
                    ' _gBeginEditValue_Qty, so it is still available after the cell changes.
                    _gBeginEditValue_Qty = grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_Move_Total_Qty").Value

            End Select
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
