' Recalculates the derived quantity, volume, weight and price cells of an order-item grid row when
' one of them is edited, and manages the order's image attachments. grdOrderItem_CellEndEdit
' dispatches on the edited column to the Calculate_* functions, which read cells of the current
' row (or of a given row) and return a Double that the handler writes back as text. The order of
' those writes matters because later calculations read cells written just before. The calculators
' rethrow their errors so the handler reports them in one place, and the handler then refreshes
' the totals through Get_SumData. GetOrderImage binds an order's images from tb_Order_Image to
' grdOrderImage, and btnAddPic_Click copies a chosen file into the image folder, records it and
' appends it to the same table.
Imports VBReport = CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports GarteMex
Imports WMS_SM_Formula


Imports System.IO


Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs after a cell edit in grdOrderItem and rewrites the cells that depend on the edited
    ''' column in the current row. Each case assigns cells in sequence because later calculators
    ''' read values just written. For example, after col_Item_Qty is edited, col_Qty is set first
    ''' and col_Volume and col_Weight are then computed from that new col_Qty. Any Exit Sub inside
    ''' the Try also skips the final Get_SumData.
    ''' </summary>
    Private Sub grdOrderItem_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderItem.CellEndEdit
        Dim strColumnIndex As String
        Dim strPO_Number As String

        Try
            strColumnIndex = grdOrderItem.CurrentCell.ColumnIndex
            Select Case strColumnIndex
                ' Editing the per-package volume does not keep the typed value: it is replaced by
                ' the volume derived from width, length, height and col_DimensionRatio, and the
                ' row total is then recomputed from it.
                Case grdOrderItem.Columns("col_Volume_PerPackage").Index
                    grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value = Calculate_CBM.ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total.ToString

                ' Total weight is per-package weight times col_Qty, e.g. 2.5 × 10 = 25.
                Case grdOrderItem.Columns("col_Weight_PerPackage").Index
                    grdOrderItem.CurrentRow.Cells("col_Weight").Value = Calculate_Net_Pck.ToString

                Case grdOrderItem.Columns("col_Long_PerPackage").Index
                    grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value = Calculate_CBM.ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total.ToString

                   
                Case grdOrderItem.Columns("col_Height_PerPackage").Index
                    grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value = Calculate_CBM.ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total.ToString


                ' A blank, zero or non-numeric price is reset to "0.00" before the total is
                ' computed; the non-numeric case also shows DataNumeric's error message.
                Case grdOrderItem.Columns("col_ItemPrice_PerPackage").Index
                    If DataNumeric(grdOrderItem.CurrentRow.Cells("col_ItemPrice_PerPackage").Value) = False Then
                        grdOrderItem.CurrentRow.Cells("col_ItemPrice_PerPackage").Value = "0.00"
                    End If
                    grdOrderItem.CurrentRow.Cells("col_ItemPrice").Value = Calculate_PRICE_TOTAL.ToString

                ' The inverse of the previous case: a typed total price is spread back over
                ' col_Qty, e.g. 35 / 10 packages gives 3.5 per package.
                Case grdOrderItem.Columns("col_ItemPrice").Index
                    If DataNumeric(grdOrderItem.CurrentRow.Cells("col_ItemPrice").Value) = False Then
                        grdOrderItem.CurrentRow.Cells("col_ItemPrice").Value = "0.00"
                    End If
                    grdOrderItem.CurrentRow.Cells("col_ItemPrice_PerPackage").Value = Calculate_PRICE.ToString

                Case grdOrderItem.Columns("col_Width_PerPackage").Index
                    grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value = Calculate_CBM.ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total.ToString

                Case grdOrderItem.Columns("col_Weight").Index
                    ' Per-package weight is derived from the edited total by Calculate_CBM_PerPck,
                    ' which divides col_Weight by col_Qty.
                    grdOrderItem.CurrentRow.Cells("col_Weight_PerPackage").Value = Calculate_CBM_PerPck.ToString

                Case grdOrderItem.Columns("col_Item_Qty").Index
                    ' col_Qty is recomputed as col_Item_Qty / col_Qty_PerPackage first.
                    ' Calculate_Qty_PerPck then divides col_Item_Qty by that new col_Qty, and the
                    ' volume and weight totals also use the new col_Qty.
                    grdOrderItem.CurrentRow.Cells("col_Qty").Value = Calculate_Qty.ToString
                    grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value = Calculate_Qty_PerPck.ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total.ToString
                    grdOrderItem.CurrentRow.Cells("col_Weight").Value = Calculate_Net_Pck.ToString

                Case grdOrderItem.Columns("col_Qty_PerPackage").Index
                    ' With 120 items and 12 per package, col_Qty becomes 10 and col_Item_Qty is
                    ' rewritten as 10 × 12 = 120. A zero per-package value is first replaced by 1
                    ' inside Calculate_Item_Qty.
                    grdOrderItem.CurrentRow.Cells("col_Qty").Value = Calculate_Qty.ToString
                    grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value = Calculate_Item_Qty.ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total.ToString
                    grdOrderItem.CurrentRow.Cells("col_Weight").Value = Calculate_Net_Pck.ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value = Calculate_CBM.ToString

                Case grdOrderItem.Columns("col_SKU_Index").Index

                    ' Reads the new SKU and the row's PO number through e.RowIndex rather than
                    ' CurrentRow, and hands both, with the row index, to Setting_PoBySku.
                    Dim strTmpSKU_Index As String = ""

                    strTmpSKU_Index = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value

                    strPO_Number = grdOrderItem.Rows(e.RowIndex).Cells("col_PO_Number").Value

                    Setting_PoBySku(strTmpSKU_Index, e.RowIndex, strPO_Number)


                Case grdOrderItem.Columns("Col_location").Index
                    ' An empty location is accepted without checks. Otherwise the alias must pass
                    ' Chk_Alias and then ChkQty_Alias against _tmpTotalQty_PutAway; on either
                    ' failure the message is shown and the cell is restored to _tmpLocation_Alias.
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value Is Nothing Then Exit Sub
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString = "" Then Exit Sub
                    Dim oLocation As New ms_Location(ms_Location.enuOperation_Type.enuControlData)

                    If Not oLocation.Chk_Alias(grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString) Then
                        W_Language.W_MSG_Information_ByIndex("300019")
                        grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value = _tmpLocation_Alias
                        Exit Sub
                    End If

                    If Not oLocation.ChkQty_Alias(grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString, _tmpTotalQty_PutAway) Then
                        W_Language.W_MSG_Information_ByIndex("300020")
                        grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value = _tmpLocation_Alias
                    End If

                Case grdOrderItem.Columns("col_Qty").Index
                    ' A new package count drives the volume, weight and total price.
                    ' col_Qty_PerPackage is set to col_Item_Qty / col_Qty only when both are
                    ' positive numbers, e.g. 120 / 10 = 12.
                    grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value = Calculate_CBM.ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total.ToString
                    grdOrderItem.CurrentRow.Cells("col_Weight").Value = Calculate_Net_Pck.ToString
                    grdOrderItem.CurrentRow.Cells("col_ItemPrice").Value = Calculate_PRICE_TOTAL.ToString
                    If IsNumeric(grdOrderItem.CurrentRow.Cells("col_Qty").Value) And IsNumeric(grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value) Then
                        If grdOrderItem.CurrentRow.Cells("col_Qty").Value > 0 And grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value > 0 Then

                            grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value = grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value / grdOrderItem.CurrentRow.Cells("col_Qty").Value
                        End If
                    End If



                    ' The totals are summed first. With no location entered this then leaves the
                    ' handler, so the per-package quantity and Calculate_Pck below do not run.
                    Get_SumData()
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value Is Nothing Then Exit Sub
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString = "" Then Exit Sub
                    Dim oLocation_Ck As New ms_Location(ms_Location.enuOperation_Type.enuControlData)

                    ' Applies the same alias checks as the location case, but a failed quantity
                    ' check also resets col_Qty to _tmpTotalQty_PutAway and recomputes the total
                    ' price from it.
                    If Not oLocation_Ck.Chk_Alias(grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString) Then
                        W_Language.W_MSG_Information_ByIndex("300019")
                        grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value = _tmpLocation_Alias
                        Exit Sub
                    End If

                    If Not oLocation_Ck.ChkQty_Alias(grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString, _tmpTotalQty_PutAway) Then
                        W_Language.W_MSG_Information_ByIndex("300020")
                        grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value = _tmpLocation_Alias
                        grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value = _tmpTotalQty_PutAway
                        grdOrderItem.CurrentRow.Cells("col_ItemPrice").Value = Calculate_PRICE_TOTAL.ToString
                    End If

                    ' Calculate_Pck runs last and overwrites the col_Volume and col_Weight values
                    ' set at the top of this case, using the per-package volume and weight times
                    ' the final col_Qty.
                    grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value = Calculate_Qty_PerPck.ToString
                    Calculate_Pck()
                Case Else
            End Select

            ' SUM Data
            Get_SumData()


        Catch ex As Exception
            ' The calculators rethrow their errors, so any failure ends up here as a message;
            ' cells already written earlier in the case keep their new values.
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Returns False for an empty string or a value equal to zero, and True for any other number. A
    ''' Nothing cell value compares equal to the empty string here. Text that CDbl cannot convert
    ''' raises an error message in the Catch, and the function then returns its default, False.
    ''' </summary>
    Private Function DataNumeric(ByVal pstrValue As String) As Boolean
        Try


            If pstrValue = "" Then
                DataNumeric = False
                Exit Function
            End If


            If CDbl(pstrValue) = CDbl("0") Then
                DataNumeric = False
                Exit Function
            Else
                DataNumeric = True
                Exit Function
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Function
    ' Amount
    Public Function Calculate_Qty() As Double


        ' Computes the package count as col_Item_Qty / col_Qty_PerPackage, e.g. 120 / 12 = 10.
        ' Dividing Doubles by zero gives Infinity or NaN rather than an exception, so the check
        ' after the division can fall back to the current col_Qty when the per-package value is
        ' zero.
        Dim Qty As Double
        Dim Item_Qty As Double
        Dim Qty_PerPck As Double

        Try
            Item_Qty = grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value

            Qty_PerPck = grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value


            Qty = Item_Qty / Qty_PerPck

            If Qty_PerPck = 0 Then
                Qty = grdOrderItem.CurrentRow.Cells("col_Qty").Value
            Else

            End If

            Return Qty

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function
    ' Amount
    Public Function Calculate_Qty_PerPck() As Double

        ' Computes items per package as col_Item_Qty / col_Qty, e.g. 120 / 10 = 12. A missing or
        ' blank col_Qty counts as 0, and then the existing col_Qty_PerPackage is returned
        ' unchanged.
        Dim Qty As Double
        Dim Item_Qty As Double
        Dim Qty_PerPck As Double

        Try

            Qty_PerPck = 0
            Item_Qty = 0

            If Not grdOrderItem.CurrentRow.Cells("col_Qty").Value Is Nothing Then
                If Not grdOrderItem.CurrentRow.Cells("col_Qty").Value.ToString.Trim = "" Then
                    Qty_PerPck = grdOrderItem.CurrentRow.Cells("col_Qty").Value
                End If
            End If

            ' When col_Item_Qty is zero, it is first overwritten in the grid with the package
            ' count, so the result becomes 1 item per package.
            If CDbl(grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value) = 0 Then
                grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value = Qty_PerPck
            End If

            Item_Qty = grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value

            Qty = Item_Qty / Qty_PerPck

            If Qty_PerPck = 0 Then
                Qty = grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value
            Else

            End If

            Return Qty

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function

    ' Amount
    Public Function Calculate_Item_Qty() As Double

        ' Computes the item count as col_Qty × col_Qty_PerPackage, e.g. 10 × 12 = 120. A zero
        ' per-package value is first written back to the grid as 1, so the item count then equals
        ' the package count.
        Dim Qty As Double
        Dim Item_Qty As Double
        Dim Qty_PerPck As Double

        Try

            Qty = grdOrderItem.CurrentRow.Cells("col_Qty").Value

            If grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value = 0 Then
                grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value = 1
            End If


            Qty_PerPck = grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value

            Item_Qty = Qty_PerPck * Qty

            Return Item_Qty

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function
    ' CBM total
    Public Function Calculate_CBM_Total(Optional ByVal iRow As Integer = -1) As Double
        ' A negative iRow (the default) selects the current row; any other value selects that row
        ' of the grid.
        Dim Row As DataGridViewRow = If(iRow < 0, grdOrderItem.CurrentRow, grdOrderItem.Rows(iRow))

        Dim Width As Double
        Dim [Long] As Double
        Dim Heigh As Double
        Dim Ratio As Double
        Dim CBM As Double
        Dim Qty As Double

        Try

            ' Each cell goes through ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData
            ' before use, whereas the other calculators convert cell values directly.
            Width = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(Row.Cells("col_Width_PerPackage").Value, GetType(Double))

            [Long] = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(Row.Cells("col_Long_PerPackage").Value, GetType(Double))

            Heigh = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(Row.Cells("col_Height_PerPackage").Value, GetType(Double))

            Ratio = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(Row.Cells("col_DimensionRatio").Value, GetType(Double))

            ' Per-package volume is W × L × H / Ratio, e.g. 50 × 40 × 30 / 1,000,000 = 0.06, and
            ' 10 packages give 0.6. Only the total is rounded to four places, so it can differ
            ' slightly from Calculate_CBM's rounded per-package value times col_Qty.
            CBM = (Width * [Long] * Heigh) / Ratio


            Qty = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(Row.Cells("col_Qty").Value, GetType(Double))

            Return System.Math.Round(CBM * Qty, 4)

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function
    ' CBM total
    Public Function Calculate_CBM_Total_Loop(ByVal iRow As Integer) As Double

        ' Uses the same formula as Calculate_CBM_Total for an explicit row index, but the cells
        ' are converted implicitly, so an empty or DBNull cell makes the conversion throw and the
        ' error is rethrown to the caller.
        Dim Width As Double
        Dim [Long] As Double
        Dim Heigh As Double
        Dim Ratio As Double
        Dim CBM As Double
        Dim Qty As Double

        Try

            Width = grdOrderItem.Rows(iRow).Cells("col_Width_PerPackage").Value

            [Long] = grdOrderItem.Rows(iRow).Cells("col_Long_PerPackage").Value

            Heigh = grdOrderItem.Rows(iRow).Cells("col_Height_PerPackage").Value

            Ratio = grdOrderItem.Rows(iRow).Cells("col_DimensionRatio").Value

            CBM = (Width * [Long] * Heigh) / Ratio


            Qty = grdOrderItem.Rows(iRow).Cells("col_Qty").Value

            Return System.Math.Round(CBM * Qty, 4)

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function
    ' CBM
    Public Function Calculate_CBM_Loop(ByVal iRow As Integer) As Double

        ' Returns the per-package volume for a given row index, rounded to four decimal places; it
        ' matches Calculate_CBM called with the same row.
        Dim Width As Double
        Dim [Long] As Double
        Dim Heigh As Double
        Dim Ratio As Double
        Dim CBM As Double

        Try

            Width = grdOrderItem.Rows(iRow).Cells("col_Width_PerPackage").Value

            [Long] = grdOrderItem.Rows(iRow).Cells("col_Long_PerPackage").Value

            Heigh = grdOrderItem.Rows(iRow).Cells("col_Height_PerPackage").Value

            Ratio = grdOrderItem.Rows(iRow).Cells("col_DimensionRatio").Value

            ' The product of the three dimensions is divided by Ratio once, as in Calculate_CBM.
            CBM = (Width * [Long] * Heigh) / Ratio

            Return System.Math.Round(CBM, 4)

        Catch ex As Exception
            Throw ex
        Finally

        End Try


    End Function
    ' Net Weight
    Public Function Calculate_Net_Pck(Optional ByVal iRow As Integer = -1) As Double
        Dim Row As DataGridViewRow = If(iRow < 0, grdOrderItem.CurrentRow, grdOrderItem.Rows(iRow))

        ' Computes total weight as col_Qty × col_Weight_PerPackage, with no rounding. Here
        ' Item_Qty holds the package count from col_Qty, not col_Item_Qty.
        Dim Item_Qty As Double
        Dim Qty_PerPck As Double

        Try

            Item_Qty = Row.Cells("col_Qty").Value

            Qty_PerPck = Row.Cells("col_Weight_PerPackage").Value

            Return Qty_PerPck * Item_Qty

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function
    ' Price
    Public Function Calculate_PRICE_TOTAL(Optional ByVal iRow As Integer = -1) As Double
        Dim Row As DataGridViewRow = If(iRow < 0, grdOrderItem.CurrentRow, grdOrderItem.Rows(iRow))

        ' Computes total price as col_Qty × col_ItemPrice_PerPackage, e.g. 10 × 3.5 = 35, and
        ' returns it by assigning to the function name.
        Dim Item_Qty As Double
        Dim Qty_PerPck As Double

        Dim PRICE_PerPck As Double

        Try

            Item_Qty = Row.Cells("col_Qty").Value


            PRICE_PerPck = Row.Cells("col_ItemPrice_PerPackage").Value

            Calculate_PRICE_TOTAL = Item_Qty * PRICE_PerPck

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function
    ' Price
    Public Function Calculate_PRICE() As Double

        ' Computes per-package price as col_ItemPrice / col_Qty, e.g. 35 / 10 = 3.5. The Double
        ' division does not throw on a zero count, so the check afterwards can return 0 instead.
        Dim Item_Qty As Double
        Dim Qty_PerPck As Double

        Dim PRICE As Double

        Try

            Item_Qty = grdOrderItem.CurrentRow.Cells("col_Qty").Value

            PRICE = grdOrderItem.CurrentRow.Cells("col_ItemPrice").Value

            Dim Total_PRICE As Double = PRICE / Item_Qty

            If Item_Qty = 0 Then
                Calculate_PRICE = 0
            Else
                Calculate_PRICE = Total_PRICE
            End If


        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function
    ' CBM
    Public Function Calculate_CBM(Optional ByVal iRow As Integer = -1) As Double
        Dim Row As DataGridViewRow = If(iRow < 0, grdOrderItem.CurrentRow, grdOrderItem.Rows(iRow))

        ' Returns the per-package volume only, rounded to four decimals; Calculate_CBM_Total
        ' instead multiplies the unrounded value by col_Qty.
        Dim Width As Double
        Dim [Long] As Double
        Dim Heigh As Double
        Dim Ratio As Double
        Dim CBM As Double

        Try

            Width = Row.Cells("col_Width_PerPackage").Value

            [Long] = Row.Cells("col_Long_PerPackage").Value

            Heigh = Row.Cells("col_Height_PerPackage").Value

            Ratio = Row.Cells("col_DimensionRatio").Value

            CBM = (Width * [Long] * Heigh) / Ratio

            Return System.Math.Round(CBM, 4)

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function
    ' Weight per package
    Public Function Calculate_CBM_PerPck() As Double

        ' Computes weight per package as col_Weight / col_Qty, e.g. 25 / 10 = 2.5; a zero package
        ' count returns 0.
        Dim Net_Weight As Double
        Dim Item_Qty As Double
        Dim CBM_PerPck As Double

        Try

            Item_Qty = grdOrderItem.CurrentRow.Cells("col_Qty").Value

            Net_Weight = grdOrderItem.CurrentRow.Cells("col_Weight").Value

            CBM_PerPck = (Net_Weight) / Item_Qty

            If Item_Qty = 0 Then Return 0

            Return CBM_PerPck

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function

    Public Sub Calculate_Pck()

        ' Recomputes col_Volume and col_Weight of the current row as each per-package value times
        ' col_Qty, e.g. 0.06 × 10 writes "0.6". Qty_PerPck here holds col_Qty, and a Nothing cell
        ' leaves its factor at 0.
        Dim Qty As Double

        Dim Qty_PerPck As Double
        Dim Volume_PerPck As Double
        Dim Net_Weight_PerPck As Double

        Try


            Qty_PerPck = 0
            Volume_PerPck = 0
            Net_Weight_PerPck = 0
            If Not grdOrderItem.CurrentRow.Cells("col_Qty").Value Is Nothing Then
                Qty_PerPck = grdOrderItem.CurrentRow.Cells("col_Qty").Value
            End If

            If Not grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value Is Nothing Then
                Volume_PerPck = grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value
            End If

            ' The weight cell is tested as a Boolean, so a zero or Nothing value leaves
            ' Net_Weight_PerPck at 0 and col_Weight becomes 0.
            If grdOrderItem.CurrentRow.Cells("col_Weight_PerPackage").Value Then
                Net_Weight_PerPck = grdOrderItem.CurrentRow.Cells("col_Weight_PerPackage").Value

            End If

            ' Volume
            grdOrderItem.CurrentRow.Cells("col_Volume").Value = (Volume_PerPck * Qty_PerPck).ToString

            ' Net weight

            grdOrderItem.CurrentRow.Cells("col_Weight").Value = (Net_Weight_PerPck * Qty_PerPck).ToString

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Loads the image rows whose Order_Index matches, doubling single quotes so the value stays
    ''' inside the SQL string literal, and binds them to grdOrderImage. The first row's path is
    ''' shown in imgPreview. btnAddPic_Click later appends to the same odtOrderImage table.
    ''' </summary>
    Private Sub GetOrderImage(ByVal pstrOrder_Index As String)
        Dim _OrderImage As New tb_Order_Image
        Try
            

            grdOrderImage.AutoGenerateColumns = False
            _OrderImage.GetAllDataTable(" WHERE Order_Index = '" & Replace(pstrOrder_Index, "'", "''") & "'")

            odtOrderImage = _OrderImage.GetDataTable
            With grdOrderImage
                .DataSource = odtOrderImage
            End With


            If odtOrderImage.Rows.Count > 0 Then
                imgPreview.ImageLocation = odtOrderImage.Rows(0).Item("Image_Path").ToString
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub



    Private Sub btnAddPic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddPic.Click
        Try

            ' Copies a chosen image into the default image folder under a new name, records it,
            ' and appends it to the image grid.
            grdOrderImage.AutoGenerateColumns = False
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                imgPreview.ImageLocation = OpenFileDialog1.FileName
                _strLongFilePath = OpenFileDialog1.FileName

                Dim oSys_AUtonumber As New WMS_SM_Formula.Sy_AutoNumber
                Dim strOrder_Image_Index As String
                Dim str() As String

                strOrder_Image_Index = ""
                ' The next value of the "Order_Image_Index" counter becomes both the record key
                ' and the stored file name.
                strOrder_Image_Index = oSys_AUtonumber.getSys_Value("Order_Image_Index")

                ' Only the text after the last dot is kept as the extension, so "box.front.jpg"
                ' yields the index followed by ".jpg". _DEFAULT_ImagePath is joined without adding
                ' a separator, so it must already end with one.
                str = OpenFileDialog1.FileName.Split(".")
                _strFileName = strOrder_Image_Index & "." & str(str.Length - 1)
                _strPathName = _DEFAULT_ImagePath & _strFileName

                ' The row is added to the grid after the file copy and the database insert. If
                ' either throws, no row is shown.
                If Not _strLongFilePath = "" Then
                    ' An existing file with the same name is overwritten.
                    File.Copy(_strLongFilePath, _strPathName, True)
                End If

                InsertOrderImage(strOrder_Image_Index, _strPathName)

                With odtOrderImage.Rows.Add()
                    .Item("Order_Image_Index") = strOrder_Image_Index
                    .Item("Image_Path") = _strPathName
                End With

                With grdOrderImage
                    .DataSource = odtOrderImage
                End With

            End If

        Catch ex As Exception
            ' Errors from the dialog, the copy or the insert are shown as a message rather than
            ' propagated.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
 
  

End Class
