' Handles picking a SKU from a product popup, which is limited to the SKUs in ArrSku_Index when
' txtRef1 has text. The chosen SKU is copied into the form, then the package combo is filled, the
' ratio for its selected package is looked up, and unit, box and pallet weights are loaded. The
' form fields _Sku_Index, _Package_Index and _Ratio carry state between these steps, so
' GetRatioSKU must bind cboPackage before GetPackageSku reads its selected value. The weight and
' package-list helpers rethrow their errors to the click handler, which shows them as a message.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer

Partial Public Class frmPrintPalletSlip_Barcode_V2
    Inherits System.Windows.Forms.Form

    Private Sub btnPopup_SKU_Click(sender As System.Object, e As System.EventArgs) Handles btnPopup_SKU.Click
        Try
            Dim SKU_Popup As New frmProduct_Popup_Update(frmProduct_Popup_Update.enuOperation_Type.SEARCH, "")
            If txtRef1.Text.Trim <> "" Then
                ' Builds an IN list from ArrSku_Index, doubling single quotes in each value; the
                ' closing '' entry takes up the last comma, so the list stays valid even when the
                ' array is empty.
                Dim strSql As String = " AND Sku_Index in ("
                For Each _sku As String In ArrSku_Index
                    strSql &= "'" & _sku.Replace("'", "''") & "',"
                Next
                strSql &= "'')"
                SKU_Popup.ConditionSql = strSql
            End If

            SKU_Popup.ShowDialog()
            ' Calculated fields are cleared before the popup's values are copied in, whether or
            ' not a SKU was picked.
            ClearDataCalc()
            _SKU_ID = SKU_Popup.Sku_ID
            txtSKU_ID.Text = _SKU_ID
            _Sku_Index = SKU_Popup.Sku_Index
            _SKU_NAME = SKU_Popup.Sku_Des_th
            txtSKU_Name.Text = _SKU_NAME
            ' Binds cboPackage first, so SelectedValue below has a package to read; an empty index
            ' instead clears the combo and resets the ratio to 0.
            GetRatioSKU(_Sku_Index)
            If _Sku_Index <> "" Then
                _Package_Index = CStr(cboPackage.SelectedValue)
                GetPackageSku(_Sku_Index, _Package_Index)
                ' Shows the looked-up ratio, for example a ratio of 12 gives "x12".
                lblRatio.Text = "x" & _Ratio
            End If
            ' Runs even when no SKU index was returned.
            GetWeigthSku(_Sku_Index)
            If IsNumeric(txtQTY.Text.Trim) And IsNumeric(txtWeightUnit.Text.Trim) Then
                ' The unit weight keeps its fraction; CInt rounds the quantity to the nearest even
                ' whole number. An out-of-range quantity raises an overflow that is shown as an error.
                txtWeightTotal.Text = CDbl(txtWeightUnit.Text.Trim) * CInt(txtQTY.Text)
            End If

            txtLot.Focus()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub GetWeigthSku(pSku_index As String)
        Try
            Dim _obj As New clsPrintBarcode
            Dim _dataTable As New DataTable
            _obj.GetCalSku(pSku_index)
            _dataTable = _obj.DataTable
            If _dataTable.Rows.Count > 0 Then
                ' Each column is shown as stored, and a null or non-numeric value becomes "0".
                txtWeightUnit.Text = IIf(IsNumeric(_dataTable.Rows(0)("WeightPerPackage").ToString), _dataTable.Rows(0)("WeightPerPackage").ToString, "0")
                txtItemPerBox.Text = IIf(IsNumeric(_dataTable.Rows(0)("Max_Weight").ToString), _dataTable.Rows(0)("Max_Weight").ToString, "0")
                txtBoxPerPallet.Text = IIf(IsNumeric(_dataTable.Rows(0)("Max_Volume").ToString), _dataTable.Rows(0)("Max_Volume").ToString, "0")
                txtBoxPerPallet200.Text = IIf(IsNumeric(_dataTable.Rows(0)("Qty_Per_Pallet").ToString), _dataTable.Rows(0)("Qty_Per_Pallet").ToString, "0")

                ' Box weight is Max_Weight, rounded to a whole number by CInt, times
                ' WeightPerPackage; for example 10 × 2.5 gives 25.
                txtWeightBox.Text = If(IsNumeric(_dataTable.Rows(0)("Max_Weight").ToString), CInt(_dataTable.Rows(0)("Max_Weight").ToString), CInt("0")) * _
                    If(IsNumeric(_dataTable.Rows(0)("WeightPerPackage").ToString), CDbl(_dataTable.Rows(0)("WeightPerPackage").ToString), CDbl("0"))

                ' Pallet weight is Max_Volume times the box weight. The IIf result is a string and
                ' is converted to a number during the multiplication; for example 40 × 25 gives
                ' 1000.
                txtWeightPallet.Text = IIf(IsNumeric(_dataTable.Rows(0)("Max_Volume").ToString), _dataTable.Rows(0)("Max_Volume").ToString, "0") * _
                   (If(IsNumeric(_dataTable.Rows(0)("Max_Weight").ToString), CInt(_dataTable.Rows(0)("Max_Weight").ToString), CInt("0")) * _
                    If(IsNumeric(_dataTable.Rows(0)("WeightPerPackage").ToString), CDbl(_dataTable.Rows(0)("WeightPerPackage").ToString), CDbl("0")))

                ' Repeats the pallet calculation with Qty_Per_Pallet as the box count.
                txtWeightPallet200.Text = IIf(IsNumeric(_dataTable.Rows(0)("Qty_Per_Pallet").ToString), _dataTable.Rows(0)("Qty_Per_Pallet").ToString, "0") * _
                    (If(IsNumeric(_dataTable.Rows(0)("Max_Weight").ToString), CInt(_dataTable.Rows(0)("Max_Weight").ToString), CInt("0")) * _
                If(IsNumeric(_dataTable.Rows(0)("WeightPerPackage").ToString), CDbl(_dataTable.Rows(0)("WeightPerPackage").ToString), CDbl("0")))
            End If
        Catch ex As Exception
            ' Passes the error on to the click handler, which reports it.
            Throw ex
        End Try
    End Sub
    Private Sub GetRatioSKU(pSku_index As String)
        Try
            Dim _obj As New ms_SKU(ms_SKU.enuOperation_Type.SkipPaging)
            Dim _dataTable As New DataTable
            If pSku_index <> "" Then
                _obj.getSKU_Package(pSku_index)
                _dataTable = _obj.DataTable
                If _dataTable.Rows.Count > 0 Then
                    With cboPackage
                        .DisplayMember = "Package"
                        .ValueMember = "Package_Index"
                        ' DataSource is set after DisplayMember and ValueMember, so the binding
                        ' uses those columns. When no rows come back, the combo keeps its previous
                        ' list.
                        .DataSource = _dataTable
                    End With
                End If
            Else
                cboPackage.DataSource = Nothing
                lblRatio.Text = "x0"
                _Ratio = 0
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub GetPackageSku(pSKU_Index As String, pPackage_Index As String)
        Try
            ' The guard reads the form field, not pSKU_Index.
            If _Sku_Index = "" Then Exit Sub
            If pPackage_Index = "" Then Exit Sub
            Dim _obj As New ms_SKURatio(ms_SKURatio.enuOperation_Type.SkipPaging)
            Dim _dataTable As New DataTable
            _obj.SelectData_ByPackage(pSKU_Index, pPackage_Index)
            _dataTable = _obj.DataTable
            If _dataTable.Rows.Count > 0 Then
                ' Only the first matching row's Ratio is used, and no match gives 0. Errors here
                ' are shown in place rather than rethrown, so the click handler goes on to load
                ' the weights.
                _Ratio = CDbl(_dataTable.Rows(0)("Ratio"))
            Else
                _Ratio = 0
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtUsePallet_TextChanged(sender As Object, e As System.EventArgs)
        Try
            ' Displays _UsePallet, not this text box's own text, with thousands separators, for
            ' example 1234 gives "1,234".
            txtStickPallet.Text = Format(_UsePallet, "#,##0")
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    Private Sub cboPackage_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboPackage.SelectedIndexChanged
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

End Class
