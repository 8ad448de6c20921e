' Keeps the package count, item quantity, volume, weight and price cells of grdOrderItem in step
' with each other whenever a cell edit ends. grdOrderItem_CellEndEdit picks a case from the edited
' column, calls the Calculate_ functions and writes each returned value into a related cell of the
' same row. The calculators read grdOrderItem.CurrentRow, or a given row for the _Loop variants,
' and a few of them also write cells themselves. col_Qty is the shared multiplier: totals are a
' per-package value times col_Qty, and per-package values are a total divided by col_Qty, with
' zero divisors falling back to 1, 0 or a value already in a cell. The calculators rethrow
' conversion errors, and the handler shows them as an error message, which skips the rest of that
' edit's updates, including Get_SumData.
Imports WMS_STD_Master
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_INB_Barcode
Imports WMS_STD_INB_Report
Imports System.Drawing.Printing
Imports WMS_STD_VRWareHouse
Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-package dimension columns. Every volume calculator reads them by their column names,
    ''' together with col_DimensionRatio.
    ''' </summary>
    Friend WithEvents col_Width_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Long_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Height_PerPackage As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dispatches on the column just edited and recalculates the dependent cells of that row. Most
    ''' cases read and write CurrentRow, while the SKU and location cases address the row through
    ''' e.RowIndex.
    ''' </summary>
    Private Sub grdOrderItem_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdOrderItem.CellEndEdit
        Try

            Dim iColumnIndex As String
            iColumnIndex = grdOrderItem.CurrentCell.ColumnIndex
            Select Case iColumnIndex
                ' Whatever was typed here is replaced by the volume computed from the three
                ' dimensions, so a per-package volume entered by hand never survives the edit.
                Case grdOrderItem.Columns("col_Volume_PerPackage").Index
                    grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value = Calculate_CBM().ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total().ToString
                Case grdOrderItem.Columns("col_Weight_PerPackage").Index
                    grdOrderItem.CurrentRow.Cells("col_Weight").Value = Calculate_Net_Pck().ToString
                Case grdOrderItem.Columns("col_Long_PerPackage").Index
                    grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value = Calculate_CBM().ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total().ToString
                Case grdOrderItem.Columns("col_Height_PerPackage").Index
                    grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value = Calculate_CBM().ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total().ToString
                Case grdOrderItem.Columns("col_ItemPrice_PerPackage").Index
                    ' DataNumeric is False for a blank, zero or non-numeric value (the last one
                    ' also shows an error), so all three become "0.00" before the total is
                    ' computed.
                    If DataNumeric(grdOrderItem.CurrentRow.Cells("col_ItemPrice_PerPackage").Value) = False Then
                        grdOrderItem.CurrentRow.Cells("col_ItemPrice_PerPackage").Value = "0.00"
                    End If
                    grdOrderItem.CurrentRow.Cells("col_ItemPrice").Value = Calculate_PRICE_TOTAL().ToString
                Case grdOrderItem.Columns("col_ItemPrice").Index
                    If DataNumeric(grdOrderItem.CurrentRow.Cells("col_ItemPrice").Value) = False Then
                        grdOrderItem.CurrentRow.Cells("col_ItemPrice").Value = "0.00"
                    End If
                    If IsNumeric(grdOrderItem.Rows(e.RowIndex).Cells("col_ItemPrice_PerPackage").Value) Then
                        If Val(grdOrderItem.Rows(e.RowIndex).Cells("col_ItemPrice_PerPackage").Value) > 0 Then
                            ' Shown whenever the per-package price is positive, before that price
                            ' is rebuilt from the edited total.
                            W_Language.W_MSG_Information("Product Code : " & grdOrderItem.Rows(e.RowIndex).Cells("col_Sku_Id").Value & " : Weight ไม่ตรงกับค่ามาตรฐานที่กำหนด")
                        End If
                    End If
                    grdOrderItem.CurrentRow.Cells("col_ItemPrice_PerPackage").Value = Calculate_PRICE().ToString
                Case grdOrderItem.Columns("col_Width_PerPackage").Index
                    grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value = Calculate_CBM().ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total().ToString
                Case grdOrderItem.Columns("col_Weight").Index
                    ' The per-package weight is derived back from the total weight divided by
                    ' col_Qty, with 0 when col_Qty is 0.
                    grdOrderItem.CurrentRow.Cells("col_Weight_PerPackage").Value = Calculate_CBM_PerPck().ToString
                Case grdOrderItem.Columns("col_Item_Qty").Index
                    ' The package count stays fixed, so an item quantity of 24 over 4 packages
                    ' makes the per-package quantity 6.
                    grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value = Calculate_Qty_PerPck().ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total().ToString
                    grdOrderItem.CurrentRow.Cells("col_Weight").Value = Calculate_Net_Pck().ToString
                Case grdOrderItem.Columns("col_Qty_PerPackage").Index
                    ' The order matters: col_Qty is rebuilt first from the item quantity and the
                    ' new per-package value, and the item quantity is then recomputed from that
                    ' new col_Qty. For example, 24 items with 8 per package give 3 packages and
                    ' then 3 × 8 = 24 items.
                    grdOrderItem.CurrentRow.Cells("col_Qty").Value = Calculate_Qty().ToString
                    grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value = Calculate_Item_Qty().ToString
                    grdOrderItem.CurrentRow.Cells("col_Volume").Value = Calculate_CBM_Total().ToString
                    grdOrderItem.CurrentRow.Cells("col_Weight").Value = Calculate_Net_Pck().ToString
                Case grdOrderItem.Columns("col_SKU_Index").Index
                    Dim strSkuId, strPONumber As String
                    strSkuId = ""
                    ' This is the SKU index cell of the edited row. It is passed with the row's PO
                    ' number to Setting_PoBySku.
                    strSkuId = grdOrderItem.Rows(e.RowIndex).Cells("col_SKU_Index").Value
                    strPONumber = grdOrderItem.Rows(e.RowIndex).Cells("col_PO_Number").Value
                    Setting_PoBySku(strSkuId, e.RowIndex, strPONumber)
                Case grdOrderItem.Columns("Col_location").Index
                    ' Leaving early here also skips the Get_SumData call at the end of the
                    ' handler.
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value Is Nothing Then Exit Sub
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString = "" Then Exit Sub
                    Dim objLocation = New ms_Location(ms_Location.enuOperation_Type.Edit)
                    '----------Chk Location Alias 
                    If objLocation.Chk_Alias(grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString) = False Then
                        W_Language.W_MSG_Information_ByIndex("300019")
                        ' A rejected alias puts _tmpLocation_Alias back into the cell, so the grid
                        ' never keeps an alias that Chk_Alias refused.
                        grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value = _tmpLocation_Alias
                        Exit Sub
                    End If
                    '-----------Chk Qty Remain
                    If objLocation.ChkQty_Alias(grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString, _tmpTotalQty_PutAway) = False Then
                        W_Language.W_MSG_Information_ByIndex("300020")
                        grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value = _tmpLocation_Alias
                    End If
                Case grdOrderItem.Columns("col_Qty").Index
                    ' Blank or missing quantities become 0 so that the CDbl calls in the
                    ' calculators below do not throw on them.
                    If grdOrderItem.CurrentRow.Cells("col_Qty").Value Is Nothing Then
                        grdOrderItem.CurrentRow.Cells("col_Qty").Value = 0
                    ElseIf grdOrderItem.CurrentRow.Cells("col_Qty").Value.ToString = "" Then
                        grdOrderItem.CurrentRow.Cells("col_Qty").Value = 0
                    End If
                    ' Item qty is rebuilt from col_Qty and the per-package value, so the next call
                    ' gives back that per-package value. With Qty 0 the old per-package value is kept.
                    grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value = Calculate_Item_Qty().ToString
                    grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value = Calculate_Qty_PerPck().ToString
                    ' Rebuilds the volume, weight, price and net weight totals from the
                    ' per-package values times the new col_Qty.
                    Calculate_Pck()
                    Get_SumData()
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value Is Nothing Then Exit Sub
                    If grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString = "" Then Exit Sub
                    Dim objLocation = New ms_Location(ms_Location.enuOperation_Type.Edit)
                    '----------Chk Location Alias 
                    If objLocation.Chk_Alias(grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString) = False Then
                        W_Language.W_MSG_Information_ByIndex("300019")
                        grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value = _tmpLocation_Alias
                        Exit Sub
                    End If
                    '-----------Chk Qty Remain
                    If objLocation.ChkQty_Alias(grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value.ToString, _tmpTotalQty_PutAway) = False Then
                        W_Language.W_MSG_Information_ByIndex("300020")
                        grdOrderItem.Rows(e.RowIndex).Cells("Col_location").Value = _tmpLocation_Alias
                        ' When the quantity check fails, both the location and the quantity are
                        ' reverted, and the item quantity and totals are rebuilt from the restored
                        ' quantity.
                        grdOrderItem.Rows(e.RowIndex).Cells("col_Qty").Value = _tmpTotalQty_PutAway
                        grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value = Calculate_Item_Qty().ToString
                        Calculate_Pck()
                    End If
                ' An edit of the total volume recalculates nothing in this row, but Get_SumData
                ' below still runs.
                Case grdOrderItem.Columns("col_Volume").Index
            End Select

            ' Reached by every case except those that leave through Exit Sub.
            Get_SumData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only for text that converts to a non-zero number. A blank string or a zero
    ''' returns False, and a conversion error shows a message and leaves the result at its default
    ''' of False.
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
            End If
            DataNumeric = True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Package count is the item quantity divided by the per-package quantity, for example 24 / 6 =
    ''' 4.
    ''' </summary>
    Public Function Calculate_Qty() As Double

        Try
            Dim tQty, tQty_PerPackage, tItem_Qty As Double
            tItem_Qty = CDbl(grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value)
            tQty_PerPackage = CDbl(grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value)
            ' Dividing a Double by zero gives Infinity or NaN rather than an error, and the check
            ' below then replaces that result with the current col_Qty.
            tQty = tItem_Qty / tQty_PerPackage
            If tQty_PerPackage = 0 Then
                tQty = CDbl(grdOrderItem.CurrentRow.Cells("col_Qty").Value)
            End If
            Return tQty
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function
    ''' <summary>
    ''' Returns the item quantity divided by the package count in col_Qty. When col_Qty is blank or
    ''' zero, it returns the existing per-package value instead.
    ''' </summary>
    Public Function Calculate_Qty_PerPck() As Double
        Try
            Dim tQty, tQty_PerPackage, tItem_Qty As Double
            tItem_Qty = 0
            tQty_PerPackage = 0


            ' Despite its name, tItem_Qty holds the package count from col_Qty here, and it stays
            ' 0 when that cell is missing or blank.
            If Not grdOrderItem.CurrentRow.Cells("col_Qty").Value Is Nothing Then
                If grdOrderItem.CurrentRow.Cells("col_Qty").Value.ToString.Trim <> "" Then
                    tItem_Qty = CDbl(grdOrderItem.CurrentRow.Cells("col_Qty").Value)
                End If
            End If

            ' Side effect: a zero item quantity is overwritten with the package count, which makes
            ' the ratio below 1 whenever col_Qty is non-zero.
            If CDbl(grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value) = 0 Then
                grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value = tItem_Qty
            End If
            tQty_PerPackage = CDbl(grdOrderItem.CurrentRow.Cells("col_Item_Qty").Value)

            ' For example, 24 items over 4 packages give 6 per package.
            tQty = tQty_PerPackage / tItem_Qty

            If tItem_Qty = 0 Then
                tQty = CDbl(grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value)
            End If
            Return tQty
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function
    ''' <summary>
    ''' Returns col_Qty times the per-package quantity, for example 4 × 6 = 24.
    ''' </summary>
    Public Function Calculate_Item_Qty() As Double

        Try
            Dim tQty As Double = CDbl(grdOrderItem.CurrentRow.Cells("col_Qty").Value)
            ' Side effect: a zero per-package quantity is written back as 1, so the item quantity
            ' then equals the package count.
            If grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value = 0 Then
                grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value = 1
            End If
            Dim tQty_PerPackage As Double = CDbl(grdOrderItem.CurrentRow.Cells("col_Qty_PerPackage").Value)
            Dim tResult As Double = tQty_PerPackage * tQty
            Return tResult
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function
    ''' <summary>
    ''' Total volume of the row: width × length × height divided by the dimension ratio, times
    ''' col_Qty, rounded to 4 decimals. Empty cells go through ValidateValueType before the
    ''' arithmetic.
    ''' </summary>
    Public Function Calculate_CBM_Total() As Double
        Try
            Dim tVolume, tWidth, tLong, tHeight, tUnit, tDimRatio As Double
            tWidth = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.CurrentRow.Cells("col_Width_PerPackage").Value, GetType(Double))
            tLong = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.CurrentRow.Cells("col_Long_PerPackage").Value, GetType(Double))
            tHeight = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.CurrentRow.Cells("col_Height_PerPackage").Value, GetType(Double))
            tDimRatio = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.CurrentRow.Cells("col_DimensionRatio").Value, GetType(Double))

            ' A zero ratio is treated as 1, so the raw product of the dimensions is used.
            If tDimRatio = 0 Then
                tDimRatio = 1
            End If

            ' For example, 2 × 3 × 4 = 24, divided by a ratio of 2 gives 12, and times a col_Qty
            ' of 5 gives a total of 60.
            tVolume = ((tWidth * tLong * tHeight) / tDimRatio)

            tUnit = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(grdOrderItem.CurrentRow.Cells("col_Qty").Value, GetType(Double))
            Return Math.Round(tVolume * tUnit, 4)
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function
    ''' <summary>
    ''' Same formula as Calculate_CBM_Total, but for the row at iRow rather than the current row.
    ''' </summary>
    Public Function Calculate_CBM_Total_Loop(ByVal iRow As Integer) As Double
        Try
            Dim tVolume, tWidth, tLong, tHeight, tUnit, tDimRatio As Double
            ' A non-numeric dimension counts as 0, which makes the whole volume 0.
            tWidth = CDbl(IIf(IsNumeric(grdOrderItem.Rows(iRow).Cells("col_Width_PerPackage").Value), grdOrderItem.Rows(iRow).Cells("col_Width_PerPackage").Value, 0))
            tLong = CDbl(IIf(IsNumeric(grdOrderItem.Rows(iRow).Cells("col_Long_PerPackage").Value), grdOrderItem.Rows(iRow).Cells("col_Long_PerPackage").Value, 0))
            tHeight = CDbl(IIf(IsNumeric(grdOrderItem.Rows(iRow).Cells("col_Height_PerPackage").Value), grdOrderItem.Rows(iRow).Cells("col_Height_PerPackage").Value, 0))

            ' The ratio and col_Qty are converted without a numeric check, so text that is not a
            ' number throws out of this function.
            tDimRatio = CDbl(grdOrderItem.Rows(iRow).Cells("col_DimensionRatio").Value)

            If tDimRatio = 0 Then
                tDimRatio = 1
            End If

            tVolume = ((tWidth * tLong * tHeight) / tDimRatio)

            tUnit = CDbl(grdOrderItem.Rows(iRow).Cells("col_Qty").Value)
            Return Math.Round(tVolume * tUnit, 4)
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function
    ''' <summary>
    ''' Per-package volume for the row at iRow. Each dimension is divided by the ratio separately,
    ''' so the result is width × length × height divided by the ratio cubed.
    ''' </summary>
    Public Function Calculate_CBM_Loop(ByVal iRow As Integer) As Double
        Try
            Dim tVolume, tWidth, tLong, tHeight, tDimRatio As Double
            tWidth = CDbl(grdOrderItem.Rows(iRow).Cells("col_Width_PerPackage").Value)
            tLong = CDbl(grdOrderItem.Rows(iRow).Cells("col_Long_PerPackage").Value)
            tHeight = CDbl(grdOrderItem.Rows(iRow).Cells("col_Height_PerPackage").Value)
            tDimRatio = CDbl(grdOrderItem.Rows(iRow).Cells("col_DimensionRatio").Value)

            If tDimRatio = 0 Then
                tDimRatio = 1
            End If

            ' For example, 2, 3 and 4 with a ratio of 2 give 1 × 1.5 × 2 = 3, where Calculate_CBM
            ' gives 24 / 2 = 12 for the same cells.
            tVolume = (((tWidth / tDimRatio) * (tLong / tDimRatio)) * (tHeight / tDimRatio))

            Return Math.Round(tVolume, 4)
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function

    ''' <summary>
    ''' Total weight is the per-package weight times col_Qty, for example 2.5 × 4 = 10.
    ''' </summary>
    Public Function Calculate_Net_Pck() As Double

        Try
            Dim tQty, tQty_PerPackage As Double
            tQty = CDbl(grdOrderItem.CurrentRow.Cells("col_Qty").Value)
            tQty_PerPackage = CDbl(grdOrderItem.CurrentRow.Cells("col_Weight_PerPackage").Value)
            Return tQty_PerPackage * tQty
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function
    ''' <summary>
    ''' Total price is col_Qty times the per-package price, for example 4 × 12.50 = 50.
    ''' </summary>
    Public Function Calculate_PRICE_TOTAL() As Double

        Try
            Dim tQty, tQty_PerPackage, tResult As Double
            tQty = CDbl(grdOrderItem.CurrentRow.Cells("col_Qty").Value)
            tQty_PerPackage = CDbl(grdOrderItem.CurrentRow.Cells("col_ItemPrice_PerPackage").Value)
            tResult = tQty * tQty_PerPackage
            Return tResult
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function
    ''' <summary>
    ''' Per-package price is the total price divided by col_Qty. When col_Qty is 0, it returns 0.
    ''' </summary>
    Public Function Calculate_PRICE() As Double

        Try
            Dim tQty, tQty_PerPackage, tResult As Double
            tQty = CDbl(grdOrderItem.CurrentRow.Cells("col_Qty").Value)
            tQty_PerPackage = CDbl(grdOrderItem.CurrentRow.Cells("col_ItemPrice").Value)
            ' The division happens before the zero check, and its Infinity or NaN result is simply
            ' discarded when col_Qty is 0.
            tResult = tQty_PerPackage / tQty

            If tQty = 0 Then
                Return 0
            Else
                Return tResult
            End If
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function
    ''' <summary>
    ''' Per-package volume of the current row: width × length × height divided by the dimension
    ''' ratio (1 when the ratio is zero), rounded to 4 decimals, for example 24 / 2 = 12.
    ''' </summary>
    Public Function Calculate_CBM() As Double
        Try
            Dim tVolume, tWidth, tLong, tHeight, tDimRatio As Double
            tWidth = CDbl(grdOrderItem.CurrentRow.Cells("col_Width_PerPackage").Value)
            tLong = CDbl(grdOrderItem.CurrentRow.Cells("col_Long_PerPackage").Value)
            tHeight = CDbl(grdOrderItem.CurrentRow.Cells("col_Height_PerPackage").Value)
            tDimRatio = CDbl(grdOrderItem.CurrentRow.Cells("col_DimensionRatio").Value)
            If tDimRatio = 0 Then
                tDimRatio = 1
            End If

            tVolume = ((tWidth * tLong * tHeight) / tDimRatio)
            Return Math.Round(tVolume, 4)
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function

    ''' <summary>
    ''' Despite the CBM name, this derives the per-package weight: col_Weight divided by col_Qty,
    ''' with 0 when col_Qty is 0. For example, 10 / 4 = 2.5.
    ''' </summary>
    Public Function Calculate_CBM_PerPck() As Double
        Try
            Dim tQty, tQty_PerPackage, tQty_Result As Double
            tQty = CDbl(grdOrderItem.CurrentRow.Cells("col_Qty").Value)
            tQty_PerPackage = CDbl(grdOrderItem.CurrentRow.Cells("col_Weight").Value)

            tQty_Result = tQty_PerPackage / tQty

            If tQty = 0 Then
                Return 0
            Else
                Return tQty_Result
            End If

        Catch ex As Exception
            Throw (ex)
        End Try

    End Function
    ''' <summary>
    ''' Rewrites the current row's volume, weight, price and net weight totals from the per-package
    ''' cells times col_Qty. Conversion errors are rethrown to the caller.
    ''' </summary>
    Public Sub Calculate_Pck()

        Dim DataNumber As Double
        Dim iVolume As Double
        Dim iWeight As Double
        Dim iItemPrice As Double
        Dim _Volume_Total As Double
        Try
            DataNumber = 0
            iVolume = 0
            iWeight = 0
            iItemPrice = 0
            _Volume_Total = 0

            ' The existing total volume is kept as a fallback for when the per-package product
            ' comes out as zero.
            If Not grdOrderItem.CurrentRow.Cells("col_Volume").Value Is Nothing Then
                _Volume_Total = CDbl(grdOrderItem.CurrentRow.Cells("col_Volume").Value)
            End If

            If Not grdOrderItem.CurrentRow.Cells("col_Qty").Value Is Nothing Then
                ' col_Qty is read whenever it is non-zero or has non-blank text. Otherwise the
                ' multiplier stays 0, which zeroes weight, price and net weight.
                If Val(grdOrderItem.CurrentRow.Cells("col_Qty").Value) <> 0 Or grdOrderItem.CurrentRow.Cells("col_Qty").Value.ToString.Trim <> "" Then
                    DataNumber = CDbl(grdOrderItem.CurrentRow.Cells("col_Qty").Value)
                End If
            End If

            If Not grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value Is Nothing Then
                iVolume = CDbl(grdOrderItem.CurrentRow.Cells("col_Volume_PerPackage").Value)
            End If
            ' The cell value is used as a condition, so a zero or missing value is skipped and
            ' leaves iWeight at 0. A positive value is read.
            If grdOrderItem.CurrentRow.Cells("col_Weight_PerPackage").Value Then
                iWeight = CDbl(grdOrderItem.CurrentRow.Cells("col_Weight_PerPackage").Value)
            End If
            If grdOrderItem.CurrentRow.Cells("col_ItemPrice_PerPackage").Value Then
                iItemPrice = CDbl(grdOrderItem.CurrentRow.Cells("col_ItemPrice_PerPackage").Value)
            End If

            ' For example, a per-package volume of 0.5 and a col_Qty of 4 give 2. If either is 0,
            ' the previous col_Volume total is written back unchanged.
            grdOrderItem.CurrentRow.Cells("col_Volume").Value = IIf((iVolume * DataNumber) = 0, _Volume_Total, (iVolume * DataNumber)).ToString
            grdOrderItem.CurrentRow.Cells("col_Weight").Value = (iWeight * DataNumber).ToString
            grdOrderItem.CurrentRow.Cells("col_ItemPrice").Value = (iItemPrice * DataNumber).ToString
            grdOrderItem.CurrentRow.Cells("col_Net_Weight").Value = (iWeight * DataNumber).ToString
        Catch ex As Exception
            Throw (ex)
        End Try

    End Sub

End Class
