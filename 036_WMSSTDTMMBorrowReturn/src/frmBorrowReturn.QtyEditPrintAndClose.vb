' Handles a borrow-return form's grid quantity edits, report printing, cleanup on close and a
' hidden configuration shortcut. When a return quantity is edited, the old stock reservation and
' return status are reversed through PICKING and BorrowReturnTransaction before the new quantity
' is applied. Closing the form runs the same kind of reversal for grid rows that have no
' return-location index. The edit handler relies on the form-level fields _gBeginEditValue_Qty and
' _gBeginEditRemain_Qty, and printing relies on BorrowReturn_Index; all three are set outside
' these handlers.
#Region "Imports"
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Master
Imports VB = Microsoft.VisualBasic
Imports WMS_STD_TMM_BorrowReturn_Datalayer
Imports WMS_STD_TMM_BorrowReturn_Datalayer.BorrowReturnTransaction
Imports WMS_STD_Formula
Imports WMS_STD_OUTB_Datalayer
Imports WMS_STD_OUTB
Imports WMS_STD_Master_Datalayer.ms_SKU
#End Region

Partial Public Class frmBorrowReturn
    Inherits System.Windows.Forms.Form

#Region "DECLARE VARIABLE"
    ''' <summary>
    ''' Operation modes for the form; Save is an alias with the same value as ADDNEW, so the two
    ''' compare equal.
    ''' </summary>
    Public Enum enuOperation_Type
        ADDNEW = 0
        DELETE = 1
        SEARCH = 2
        CANCEL = 3
        NULL = 4
        EDIT = 5
        ' Saving a new document (Save's name for ADDNEW).
        Save = ADDNEW
    End Enum

#End Region

#Region "new"
    ''' <summary>
    ''' Validates a return quantity after a cell edit and applies the change. Every rejection puts
    ''' _gBeginEditValue_Qty back into the cell.
    ''' </summary>
    Private Sub grdBorrowReturnLocation_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdBorrowReturnLocation.CellEndEdit
        Dim intcurcolumn As String
        Dim bf_BorrowQty As Double
        Dim bf_RemainQty As Double
        Try

            ' The column comes from the grid's current cell, not from e.ColumnIndex, and is
            ' matched against column indexes by implicit conversion.
            intcurcolumn = grdBorrowReturnLocation.CurrentCell.ColumnIndex

            Select Case intcurcolumn
                Case grdBorrowReturnLocation.Columns("Col_Borrow_No").Index
                    ' In the borrow-number column this only warns when the move quantity exceeds
                    ' the remaining quantity; the cell is left as it is.
                    If grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_Move_Total_Qty").Value Is Nothing Then Exit Sub
                    bf_BorrowQty = grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_Move_Total_Qty").Value
                    bf_RemainQty = grdBorrowReturnLocation.Rows(e.RowIndex).Cells("col_Remain_Qty").Value
                    If bf_BorrowQty > bf_RemainQty Then
                        W_Language.W_MSG_Information("กรุณากรอกจำนวนคืนใหม่ จำนวนคืนไม่ถูกต้อง")
                        Exit Sub
                    End If

                Case grdBorrowReturnLocation.Columns("Col_Move_Total_Qty").Index
                    Dim _Move_Total_Qty As Double
                    _Move_Total_Qty = grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_Move_Total_Qty").Value
                    Dim BorrowReturn As New BorrowReturnTransaction()
                    Dim _BorrowLocation_Index As String = ""
                    _BorrowLocation_Index = grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_BorrowLocation_Index").Value.ToString()
                    ' Reloads the remaining borrow quantity from the data layer rather than
                    ' trusting the grid's cached value.
                    _gBeginEditRemain_Qty = BorrowReturn.GetRemain_BorrowLocation(_BorrowLocation_Index)
                    ' The quantity this row already holds counts toward the limit. For example,
                    ' with 5 remaining and 4 already entered, up to 9 is accepted and 10 is
                    ' rejected.
                    Dim _calculator_Remain_Qty As Double = _gBeginEditRemain_Qty + _gBeginEditValue_Qty

                    ' An unchanged value skips all data updates, so no reserve or status call
                    ' runs.
                    If _Move_Total_Qty = _gBeginEditValue_Qty Then
                        Exit Sub
                    ElseIf _Move_Total_Qty <= 0 Then
                        W_Language.W_MSG_Information_ByIndex(300011)
                        grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_Move_Total_Qty").Value = _gBeginEditValue_Qty
                        Exit Sub
                    ElseIf _Move_Total_Qty > _calculator_Remain_Qty Then
                        W_Language.W_MSG_Information("กรุณากรอกจำนวนคืนใหม่ จำนวนคืนไม่ถูกต้อง")
                        grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_Move_Total_Qty").Value = _gBeginEditValue_Qty
                        Exit Sub
                    End If
                    ' Answering No restores the previous value and leaves stored data untouched.
                    If W_Language.W_MSG_Confirm("คุณต้องการแก้ไขจำนวนคืนใช่หรือไม่") = Windows.Forms.DialogResult.No Then
                        grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_Move_Total_Qty").Value = _gBeginEditValue_Qty
                        Exit Sub
                    End If

                    Dim _BorrowReturnLocation_Index As String = ""
                    ' The return-location index stays empty when the cell is null, DBNull or
                    ' empty, and that empty value is passed to UPDATE_BORROWRETURNITEM.
                    If ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdBorrowReturnLocation.Rows(e.RowIndex).Cells("col_BorrowReturnLocation_Index").Value, GetType(String)) <> "" Then
                        _BorrowReturnLocation_Index = grdBorrowReturnLocation.Rows(e.RowIndex).Cells("col_BorrowReturnLocation_Index").Value
                    End If

                    Dim _To_LocationBalance_Index As String
                    _To_LocationBalance_Index = grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_To_LocationBalance_Index").Value

                    Dim Beginning_Remain_Qty_Pack As Double = 0.0
                    Dim Beginning_Remain_Weight As Double = 0.0
                    Dim Beginning_Remain_QtyItem As Double = 0.0
                    Dim Beginning_Remain_Volume As Double = 0.0
                    Dim Beginning_Remain_Price As Double = 0.0

                    Dim _Price_Per_Piece As Double = 0.0
                    Dim _Weight_Per_Piece As Double = 0.0
                    Dim _Qty_Per_Piece As Double = 0.0
                    Dim _Volume_Per_Piece As Double = 0.0
                    Dim objPicking As New PICKING(PICKING.enmPicking_Type.LocationBalance)
                    Dim dr As DataRow
                    Dim dt As New DataTable
                    ' The balance index is quoted with single quotes doubled before it is put into
                    ' the filter; the code assumes at least one row comes back.
                    dt = objPicking.SEARCHLOCATIONBALANCE_ALLBALANCE(" and  locationbalance_index = '" & Replace(_To_LocationBalance_Index, "'", "''") & "'")
                    dr = dt.Rows(0)


                    ' Per-piece figures divide the beginning totals by Qty_Bal_Begin and are
                    ' rounded to 4 decimals through FormatNumber, then converted back to Double.
                    ' For example, weight 25 over quantity 10 gives 2.5 per piece.
                    _Price_Per_Piece = FormatNumber((CDbl(dr.Item("OrderItem_Price_Begin")) / CDbl(dr.Item("Qty_Bal_Begin"))), 4)
                    _Weight_Per_Piece = FormatNumber((CDbl(dr.Item("Weight_Bal_Begin")) / CDbl(dr.Item("Qty_Bal_Begin"))), 4)
                    _Volume_Per_Piece = FormatNumber((CDbl(dr.Item("Volume_Bal_Begin")) / CDbl(dr.Item("Qty_Bal_Begin"))), 4)

                    _Qty_Per_Piece = FormatNumber((CDbl(dr.Item("Qty_Item_Begin")) / CDbl(dr.Item("Qty_Bal_Begin"))), 4)


                    ' Step one reverses the old amount: with 4 pieces at 2.5, a weight of 10 is
                    ' released from the reservation.
                    Beginning_Remain_Qty_Pack = _gBeginEditValue_Qty
                    Beginning_Remain_Weight = _Weight_Per_Piece * Beginning_Remain_Qty_Pack
                    Beginning_Remain_QtyItem = _Qty_Per_Piece * Beginning_Remain_Qty_Pack
                    Beginning_Remain_Volume = _Volume_Per_Piece * Beginning_Remain_Qty_Pack
                    Beginning_Remain_Price = _Price_Per_Piece * Beginning_Remain_Qty_Pack
                    objPicking.DELETE_RESERVLOCATIONBALANCE(_To_LocationBalance_Index _
                                               , Beginning_Remain_Qty_Pack _
                                               , Beginning_Remain_Weight _
                                               , Beginning_Remain_Volume _
                                               , Beginning_Remain_QtyItem _
                                               , Beginning_Remain_Price
                                               )
                    ' The old quantity's return is cancelled before the new one is added, so the
                    ' borrow totals never count both amounts.
                    BorrowReturn.UPDATEBORROW_ALLSTATUS(_BorrowLocation_Index, _gBeginEditValue_Qty, enuReturn_Borrow.CANCEL_RETURN)

                    ' Step two reserves the new amount with the same per-piece rates: 6 pieces at
                    ' 2.5 reserve a weight of 15.
                    Beginning_Remain_Qty_Pack = _Move_Total_Qty
                    Beginning_Remain_Weight = _Weight_Per_Piece * Beginning_Remain_Qty_Pack
                    Beginning_Remain_QtyItem = _Qty_Per_Piece * Beginning_Remain_Qty_Pack
                    Beginning_Remain_Volume = _Volume_Per_Piece * Beginning_Remain_Qty_Pack
                    Beginning_Remain_Price = _Price_Per_Piece * Beginning_Remain_Qty_Pack

                    objPicking.UPDATE_RESERVLOCATIONBALANCE(_To_LocationBalance_Index _
                                               , Beginning_Remain_Qty_Pack _
                                               , Beginning_Remain_Weight _
                                               , Beginning_Remain_Volume _
                                               , Beginning_Remain_QtyItem _
                                               , Beginning_Remain_Price
                                               )
                    BorrowReturn.UPDATE_BORROWRETURNITEM(_BorrowReturnLocation_Index _
                                                    , Beginning_Remain_Qty_Pack _
                                                    , Beginning_Remain_Weight _
                                                    , Beginning_Remain_Volume _
                                                    , Beginning_Remain_QtyItem _
                                                    , Beginning_Remain_Price _
                                                    )
                    ' After the new return is recorded, the remaining quantity is read again so
                    ' the grid shows the data layer's figure.
                    BorrowReturn.UPDATEBORROW_ALLSTATUS(_BorrowLocation_Index, _Move_Total_Qty, enuReturn_Borrow.ADD_RETURN)
                    _gBeginEditRemain_Qty = BorrowReturn.GetRemain_BorrowLocation(_BorrowLocation_Index)

                    ' The row's weight, volume, item quantity and price now show the figures for
                    ' the new quantity.
                    grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_Weight").Value = Beginning_Remain_Weight
                    grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_Volume").Value = Beginning_Remain_Volume
                    grdBorrowReturnLocation.Rows(e.RowIndex).Cells("col_ItemQty").Value = Beginning_Remain_QtyItem

                    grdBorrowReturnLocation.Rows(e.RowIndex).Cells("col_Price").Value = Beginning_Remain_Price
                    grdBorrowReturnLocation.Rows(e.RowIndex).Cells("Col_Remain_Qty").Value = _gBeginEditRemain_Qty
            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the report selected in cboPrint, filtered to the current BorrowReturn_Index with
    ''' single quotes doubled, in a modal viewer.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim Config As New config_Report
            ' If no report is selected, SelectedValue is Nothing and the outer Catch reports the
            ' error; report loading errors are caught by the inner one.
            Dim ReportName As String = cboPrint.SelectedValue.ToString
            Try

                Dim ReportForm As New WMS_STD_TMM_Report.frmReportViewerMain
                Dim objReport As New WMS_STD_TMM_Report.Loading_Report(ReportName, "And BorrowReturn_Index ='" & Replace(BorrowReturn_Index, "'", "''") & "'", Nothing)
                ReportForm.CrystalReportViewer1.ReportSource = objReport.LoadReport
                ReportForm.ShowDialog()

            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            Finally

            End Try
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Releases reservations and cancels return status for every grid row whose return-location
    ''' index is empty.
    ''' </summary>
    Private Sub frmBorrowReturn_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If grdBorrowReturnLocation.RowCount = 0 Then Exit Sub
            For i As Integer = 0 To grdBorrowReturnLocation.RowCount - 1
                ' Value?.ToString gives Nothing for an empty cell, and in Visual Basic Nothing =
                ' "" is True, so null cells are treated the same as empty ones.
                If grdBorrowReturnLocation.Rows(i).Cells("col_BorrowReturnLocation_Index").Value?.ToString = "" Then
                    Dim PIck As New PICKING(PICKING.enmPicking_Type.LocationBalance)
                    Dim _to_LocationBalance_index As String = grdBorrowReturnLocation.Rows(i).Cells("Col_To_LocationBalance_Index").Value.ToString
                    ' Falls back to the source location balance when the destination balance index
                    ' is empty.
                    If _to_LocationBalance_index = "" Then _to_LocationBalance_index = grdBorrowReturnLocation.Rows(i).Cells("Col_LocationBalance_Index").Value.ToString
                    ' Val turns a non-numeric or empty cell into 0, so a bad cell releases nothing
                    ' rather than throwing.
                    Dim _Qty_Pack As Double = Val(grdBorrowReturnLocation.Rows(i).Cells("Col_Move_Total_Qty").Value)
                    Dim _Weight As Double = Val(grdBorrowReturnLocation.Rows(i).Cells("Col_Weight").Value)
                    Dim _volume As Double = Val(grdBorrowReturnLocation.Rows(i).Cells("Col_Volume").Value)
                    Dim _itemqty As Double = Val(grdBorrowReturnLocation.Rows(i).Cells("col_ItemQty").Value)
                    Dim _cost As Double = Val(grdBorrowReturnLocation.Rows(i).Cells("col_Price").Value)
                    Dim _package_Index As String = grdBorrowReturnLocation.Rows(i).Cells("col_Package_Index").Value.ToString
                    Dim _sku_Index As String = grdBorrowReturnLocation.Rows(i).Cells("col_Sku_Index").Value.ToString
                    Dim ratio As Double = 1
                    'SKU
                    Dim gc_sku As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.getdata)
                    ' The pack quantity is scaled by the SKU/package ratio before it is released.
                    ' For example, 3 packs with a ratio of 12 release 36; weight, volume, item
                    ' quantity and price are passed unscaled.
                    ratio = gc_sku.getRatio(_sku_Index, _package_Index)
                    gc_sku = Nothing

                    _Qty_Pack *= ratio
                    PIck.DELETE_RESERVLOCATIONBALANCE(_to_LocationBalance_index, _Qty_Pack, _Weight, _volume, _itemqty, _cost)
                    ' The return status is cancelled only when the row carries a borrow-location
                    ' index.
                    If grdBorrowReturnLocation.Rows(i).Cells("Col_BorrowLocation_Index").Value IsNot Nothing Then
                        Dim brt As New WMS_STD_TMM_BorrowReturn_Datalayer.BorrowReturnTransaction
                        brt.UPDATEBORROW_ALLSTATUS(grdBorrowReturnLocation.Rows(i).Cells("Col_BorrowLocation_Index").Value.ToString, _Qty_Pack, enuReturn_Borrow.CANCEL_RETURN)
                    End If
                End If
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Empty handler; clicking the label does nothing.
    ''' </summary>
    Private Sub lblTel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTel.Click

    End Sub
    ''' <summary>
    ''' Empty handler; entering the print group box does nothing.
    ''' </summary>
    Private Sub grbPrintReport_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grbPrintReport.Enter

    End Sub

    ''' <summary>
    ''' Ctrl+Shift+C opens the borrow-return configuration window, but only when the
    ''' USE_WINDOWNS_CONFIG custom setting is enabled.
    ''' </summary>
    Private Sub frmBorrowReturn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.Control = True AndAlso e.Shift = True AndAlso e.KeyCode = Keys.C Then
                Dim Custom As New config_CustomSetting
                If Custom.getConfig_Key_USE("USE_WINDOWNS_CONFIG") Then
                    Dim objWinConfig As New WMS_STD_CONFIGURATION.frmConfigBorrowReturn
                    objWinConfig.ShowDialog()
                    ' After the dialog closes, the form's labels and the grid's column headers are
                    ' re-translated through W_Language, passing 14 as the second argument.
                    Dim lng_SWL As New W_Language(W_Module.enmLanguage.ENG)
                    lng_SWL.SwitchLanguage(Me, 14)
                    lng_SWL.SW_Language_Column(Me, grdBorrowReturnLocation, 14)
                    lng_SWL = Nothing
                End If
            End If
        Catch ex As Exception
            ' Any failure in the shortcut path is shown as an error message instead of being
            ' raised.
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub


#End Region

End Class
