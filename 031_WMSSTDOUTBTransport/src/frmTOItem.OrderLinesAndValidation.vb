' Loads sales order lines into the grdSOItem grid of a transport order form, gives each line a
' package combo cell for its SKU, lists what is still pending on an order in grdSORemain, and
' checks the header fields and grid rows before a save. Both loaders fetch rows through
' TOTransaction and call getSKU_Package for every row before they write its UOM, so a SKU with no
' packages stops the load with a message. gblnDataGridClick is False while a loader fills the grid
' and is set True once the loop ends. ValidateDataBeforeSave reads the index columns the loaders
' wrote, picking Col_TOItem_Index or col_DocumentProcess by objStatus, and passes each one with
' its quantity to CheckQTYSO.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_OUTB_SO_Datalayer

Partial Public Class frmTOItem
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtSO_No As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Save is blocked while this has no SelectedValue, and the message for that case is built from
    ''' lblDocumentType's text.
    ''' </summary>
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents lblDocumentType As System.Windows.Forms.Label

#Region "Declare Variable"

    ''' <summary>
    ''' Chooses the branch of the per-row quantity check in ValidateDataBeforeSave: Add checks
    ''' against Col_TOItem_Index and Edit checks against col_DocumentProcess.
    ''' </summary>
    Public objStatus As enuOperation_Type

#End Region

    ''' <summary>
    ''' Replaces every row of grdSOItem with the lines of one sales order. With pboolRef True, each
    ''' line's SalesOrderItem_Index goes into Col_TOItem_Index and Col_SOItem_Index is blanked,
    ''' which is the column the Add branch of ValidateDataBeforeSave reads.
    ''' </summary>
    Private Sub getSODetail(ByVal SalesOrder_Index As String, Optional ByVal pboolRef As Boolean = False)
        Dim objData As New WMS_STD_OUTB_Transport_Datalayer.TOTransaction(WMS_STD_OUTB_Transport_Datalayer.TOTransaction.enuOperation_Type.View)
        Dim dt As New DataTable()
        Try
            objData.getSODetail(SalesOrder_Index)
            dt = objData.DataTable

            ' Clearing first means the loop index intRow is also the grid row index for each added
            ' row.
            grdSOItem.Rows.Clear()

            gblnDataGridClick = False
            For intRow As Integer = 0 To dt.Rows.Count - 1
                With grdSOItem
                    .Rows.Add()
                    If pboolRef Then
                        .Rows(intRow).Cells("Col_SOItem_Index").Value = ""
                        .Rows(intRow).Cells("Col_TOItem_Index").Value = dt.Rows(intRow)("SalesOrderItem_Index").ToString
                    Else
                        .Rows(intRow).Cells("Col_SOItem_Index").Value = dt.Rows(intRow)("SalesOrderItem_Index").ToString
                    End If

                    ' Parses as (value = "") = False, so the cell is set only for a non-empty
                    ' DocumentProcess and otherwise keeps its default.
                    If dt.Rows(intRow)("DocumentProcess").ToString = "" = False Then
                        .Rows(intRow).Cells("col_DocumentProcess").Value = dt.Rows(intRow)("DocumentProcess").ToString
                    End If

                    .Rows(intRow).Cells("Col_SKU_ID").Value = dt.Rows(intRow)("Sku_Id").ToString
                    .Rows(intRow).Cells("Col_SKU_ID").Tag = dt.Rows(intRow)("Sku_Index").ToString

                    .Rows(intRow).Cells("Col_SKU_ID").ReadOnly = True

                    ' getSKU_Package installs a combo of the SKU's packages in Col_UOM. If the SKU
                    ' has none, the load stops here and the rows added so far stay in the grid.
                    If Not getSKU_Package(dt.Rows(intRow)("Sku_Index").ToString, intRow) Then
                        W_Language.W_MSG_Information_ByIndex(W_Language.W_MSG_INFORMATIONType.MSG_I_NoDataToProcess)
                        Exit Sub
                    Else
                        ' Overrides the first package that getSKU_Package selected with the line's
                        ' own package; the Tag keeps the same index.
                        .Rows(intRow).Cells("Col_UOM").Value = dt.Rows(intRow)("Package_Index").ToString
                        .Rows(intRow).Cells("Col_UOM").Tag = dt.Rows(intRow)("Package_Index").ToString
                    End If

                    .Rows(intRow).Cells("Col_Product_Type").Value = dt.Rows(intRow)("Producttype").ToString
                    .Rows(intRow).Cells("Col_Description").Value = dt.Rows(intRow)("Sku_Des").ToString

                    ' A database null gives "" through ToString, so missing numbers show as 0.
                    ' Other values become text with two decimals, or four for weight and volume
                    ' below.
                    If dt.Rows(intRow)("Qty").ToString = "" Then
                        .Rows(intRow).Cells("Col_Qty").Value = 0
                    Else
                        .Rows(intRow).Cells("Col_Qty").Value = FormatNumber(dt.Rows(intRow)("Qty"), 2)
                    End If
                    If dt.Rows(intRow)("Weight").ToString = "" Then
                        .Rows(intRow).Cells("Col_Weight").Value = 0
                    Else
                        .Rows(intRow).Cells("Col_Weight").Value = FormatNumber(dt.Rows(intRow)("Weight"), 4)
                    End If
                    If dt.Rows(intRow)("Volume").ToString = "" Then
                        .Rows(intRow).Cells("Col_Volume").Value = 0
                    Else
                        .Rows(intRow).Cells("Col_Volume").Value = FormatNumber(dt.Rows(intRow)("Volume"), 4)
                    End If
                    If dt.Rows(intRow)("UnitPrice").ToString = "" Then
                        .Rows(intRow).Cells("Col_Unit_Price").Value = 0
                    Else
                        .Rows(intRow).Cells("Col_Unit_Price").Value = FormatNumber(dt.Rows(intRow)("UnitPrice"), 2)
                    End If
                    If dt.Rows(intRow)("Amount").ToString = "" Then
                        .Rows(intRow).Cells("Col_Amount").Value = 0
                    Else
                        .Rows(intRow).Cells("Col_Amount").Value = FormatNumber(dt.Rows(intRow)("Amount"), 2)
                    End If

                    .Rows(intRow).Cells("Col_Remark").Value = dt.Rows(intRow)("Remark").ToString
                    .Rows(intRow).Cells("cbo_ItemStatus").Value = dt.Rows(intRow)("ItemStatus_index").ToString
                End With
            Next intRow

            gblnDataGridClick = True
        Catch ex As Exception
            Throw ex
        Finally
            objData = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same fill as getSODetail, but rows come from getSODetailIsUse and each quantity, weight and
    ''' volume shows what remains: for Qty 10 and Qty_Withdraw 4 the cell shows 6.00. Amount and
    ''' DocumentProcess are not written here.
    ''' </summary>
    Private Sub getSODetail_INTO(ByVal SalesOrder_Index As String, Optional ByVal pboolRef As Boolean = False)
        Dim objData As New WMS_STD_OUTB_Transport_Datalayer.TOTransaction(WMS_STD_OUTB_Transport_Datalayer.TOTransaction.enuOperation_Type.View)

        Dim dt As New DataTable()
        Try
            objData.getSODetailIsUse(SalesOrder_Index)
            dt = objData.DataTable

            grdSOItem.Rows.Clear()

            gblnDataGridClick = False
            For intRow As Integer = 0 To dt.Rows.Count - 1
                With grdSOItem
                    .Rows.Add()
                    If pboolRef Then
                        .Rows(intRow).Cells("Col_SOItem_Index").Value = ""
                        ' In reference mode every loaded line is also flagged through
                        ' SetItemSOisUSETO with status 1 as soon as its row is added.
                        .Rows(intRow).Cells("Col_TOItem_Index").Value = dt.Rows(intRow)("SalesOrderItem_Index").ToString

                        'Set SalesOrderItem IsUse
                        objData.SetItemSOisUSETO(dt.Rows(intRow)("SalesOrderItem_Index").ToString, 1)
                    Else
                        .Rows(intRow).Cells("Col_SOItem_Index").Value = dt.Rows(intRow)("SalesOrderItem_Index").ToString
                    End If

                    .Rows(intRow).Cells("Col_SKU_ID").Value = dt.Rows(intRow)("Sku_Id").ToString
                    .Rows(intRow).Cells("Col_SKU_ID").Tag = dt.Rows(intRow)("Sku_Index").ToString

                    .Rows(intRow).Cells("Col_SKU_ID").ReadOnly = True

                    If Not getSKU_Package(dt.Rows(intRow)("Sku_Index").ToString, intRow) Then
                        W_Language.W_MSG_Information_ByIndex(W_Language.W_MSG_INFORMATIONType.MSG_I_NoDataToProcess)
                        Exit Sub
                    Else
                        .Rows(intRow).Cells("Col_UOM").Value = dt.Rows(intRow)("Package_Index").ToString
                        .Rows(intRow).Cells("Col_UOM").Tag = dt.Rows(intRow)("Package_Index").ToString
                    End If

                    .Rows(intRow).Cells("Col_Product_Type").Value = dt.Rows(intRow)("Producttype").ToString
                    .Rows(intRow).Cells("Col_Description").Value = dt.Rows(intRow)("Sku_Des").ToString

                    If dt.Rows(intRow)("Qty").ToString = "" Then
                        .Rows(intRow).Cells("Col_Qty").Value = 0
                    Else
                        ' Only Qty is tested for empty; Qty_Withdraw is subtracted as read. The
                        ' same pattern follows for Weight and Volume.
                        .Rows(intRow).Cells("Col_Qty").Value = FormatNumber(dt.Rows(intRow)("Qty") - dt.Rows(intRow)("Qty_Withdraw"), 2)
                    End If
                    If dt.Rows(intRow)("Weight").ToString = "" Then
                        .Rows(intRow).Cells("Col_Weight").Value = 0
                    Else
                        .Rows(intRow).Cells("Col_Weight").Value = FormatNumber(dt.Rows(intRow)("Weight") - dt.Rows(intRow)("Weight_Withdraw"), 4)
                    End If
                    If dt.Rows(intRow)("Volume").ToString = "" Then
                        .Rows(intRow).Cells("Col_Volume").Value = 0
                    Else
                        .Rows(intRow).Cells("Col_Volume").Value = FormatNumber(dt.Rows(intRow)("Volume") - dt.Rows(intRow)("Volume_Withdraw"), 4)
                    End If
                    If dt.Rows(intRow)("UnitPrice").ToString = "" Then
                        .Rows(intRow).Cells("Col_Unit_Price").Value = 0
                    Else
                        .Rows(intRow).Cells("Col_Unit_Price").Value = FormatNumber(dt.Rows(intRow)("UnitPrice"), 2)
                    End If

                    .Rows(intRow).Cells("Col_Remark").Value = dt.Rows(intRow)("Remark").ToString
                    .Rows(intRow).Cells("cbo_ItemStatus").Value = dt.Rows(intRow)("ItemStatus_index").ToString
                End With
            Next intRow

            gblnDataGridClick = True
        Catch ex As Exception
            Throw ex
        Finally
            objData = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other helpers, a failure here is shown to the user as an error message rather
    ''' than rethrown, so the caller carries on.
    ''' </summary>
    Private Sub SetItemSOisUSETO(ByVal pIndex As String, ByVal pintStatus As String)
        Try
            Dim objData As New WMS_STD_OUTB_Transport_Datalayer.TOTransaction(WMS_STD_OUTB_Transport_Datalayer.TOTransaction.enuOperation_Type.View)
            objData.SetItemSOisUSETO(pIndex, pintStatus)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Fills one grid row from the SKU typed into it. When the SKU is found, its index goes into
    ''' the Col_SKU_ID Tag and description, package, price and product type are filled; when not
    ''' found, those cells are cleared and the typed Sku_Id text is used as the index for the
    ''' package lookup.
    ''' </summary>
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        Dim objSKU As New ms_SKU(ms_SKU.enuOperation_Type.View)
        Dim dt As New DataTable()

        Dim strSku_Index As String = ""

        Try
            objSKU.getSKU_Detail(Sku_Id)
            dt = objSKU.DataTable

            If dt.Rows.Count > 0 Then
                grdSOItem.Rows(RowIndex).Cells("Col_SKU_ID").Tag = dt.Rows(0)("Sku_Index").ToString
                grdSOItem.Rows(RowIndex).Cells("Col_Description").Value = dt.Rows(0)("Str1").ToString

                grdSOItem.Rows(RowIndex).Cells("Col_UOM").Tag = dt.Rows(0)("Package_Index").ToString
                grdSOItem.Rows(RowIndex).Cells("Col_UOM").Value = dt.Rows(0)("Package").ToString

                ' Price1 is parsed and regrouped, so 1500 shows as "1,500.00". An empty Price1
                ' shows as 0.
                If dt.Rows(0)("Price1").ToString = "" Then
                    grdSOItem.Rows(RowIndex).Cells("Col_Unit_Price").Value = 0
                Else
                    grdSOItem.Rows(RowIndex).Cells("Col_Unit_Price").Value = CDbl(dt.Rows(0)("Price1").ToString).ToString("#,##0.00")
                End If
                grdSOItem.Rows(RowIndex).Cells("Col_Product_Type").Value = dt.Rows(0)("ProductType").ToString
                ' Takes the index from the Tag just set, so the package lookup below uses the
                ' looked-up Sku_Index rather than the typed id.
                strSku_Index = grdSOItem.Rows(RowIndex).Cells("Col_SKU_ID").Tag
            Else
                grdSOItem.Rows(RowIndex).Cells("Col_Description").Value = ""
                grdSOItem.Rows(RowIndex).Cells("Col_Unit_Price").Value = ""
                grdSOItem.Rows(RowIndex).Cells("Col_Product_Type").Value = ""
                grdSOItem.Rows(RowIndex).Cells("Col_UOM").Value = ""
                grdSOItem.Rows(RowIndex).Cells("Col_UOM").Tag = ""
                strSku_Index = grdSOItem.Rows(RowIndex).Cells("Col_SKU_ID").Value
            End If

            ' getSKU_Package replaces the Package text set above with a combo bound to the SKU's
            ' packages and selects the first one; the Tag then copies that selected Package_Index.
            ' Its True/False result is not checked here.
            If strSku_Index <> "" Then
                getSKU_Package(strSku_Index, RowIndex)
                grdSOItem.Rows(RowIndex).Cells("Col_UOM").Tag = grdSOItem.Rows(RowIndex).Cells("Col_UOM").Value
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objSKU = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Puts the order number in txtSO_No when the index is found; if no row comes back the textbox
    ''' keeps its previous text.
    ''' </summary>
    Private Sub getSalesOrderNoFromIndex(ByVal SalesOrder_Index As String)
        Dim objData As New WMS_STD_OUTB_SO_Datalayer.SOTransaction(WMS_STD_OUTB_SO_Datalayer.SOTransaction.enuOperation_Type.View)
        Dim dt As New DataTable()

        Try
            objData.getSalesOrderNoFromIndex(SalesOrder_Index)
            dt = objData.DataTable

            If dt.Rows.Count > 0 Then
                txtSO_No.Text = dt.Rows(0)("SalesOrder_No").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            objData = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds grdSORemain from the order's pending lines, one grid row per data row in the same
    ''' order.
    ''' </summary>
    Private Sub ShowRemainSOItemQty(ByVal SalesOrder_Index As String)
        Try
            Dim objData As New WMS_STD_OUTB_SO_Datalayer.SOTransaction(WMS_STD_OUTB_SO_Datalayer.SOTransaction.enuOperation_Type.View)
            Dim dt As New DataTable()
            objData.getSOPendingWithdraw(SalesOrder_Index)
            dt = objData.DataTable

            grdSORemain.Rows.Clear()

            For intRow As Integer = 0 To dt.Rows.Count - 1
                With grdSORemain
                    .Rows.Add()
                    .Rows(intRow).Cells("Col_SalesOrderItem_Pending").Value = dt.Rows(intRow)("SalesOrderItem_Index").ToString
                    .Rows(intRow).Cells("Col_SKU_ID_Pending").Value = dt.Rows(intRow)("Sku_Id").ToString
                    .Rows(intRow).Cells("Col_SKU_ID_Pending").Tag = dt.Rows(intRow)("Sku_Index").ToString
                    .Rows(intRow).Cells("Col_Description_Pending").Value = dt.Rows(intRow)("Sku_Des").ToString

                    ' The two strings are converted to numbers for the subtraction: Qty "10" and
                    ' Qty_Withdraw "2.5" give 7.5, shown as "7.50". The format keeps a third
                    ' decimal only when present, so 2.125 shows as "2.125".
                    .Rows(intRow).Cells("Col_Qty_Remain").Value = CDbl(dt.Rows(intRow)("Qty").ToString - dt.Rows(intRow)("Qty_Withdraw").ToString).ToString("#,##0.00#")
                    ' Col_Qty_Pending shows the full ordered Qty, not the remainder, always with
                    ' two decimals.
                    .Rows(intRow).Cells("Col_Qty_Pending").Value = CDbl(dt.Rows(intRow)("Qty").ToString).ToString("#,##0.00")
                    .Rows(intRow).Cells("Col_UOM_Pending").Value = dt.Rows(intRow)("PackDes").ToString
                    .Rows(intRow).Cells("Col_UOM_Pending").Tag = dt.Rows(intRow)("Package_Index").ToString
                    .Rows(intRow).Cells("Col_Last_Withdraw_Date").Value = dt.Rows(intRow)("Last_Withdraw_Date").ToString
                    .Rows(intRow).Cells("Col_Product_Type_Pending").Value = dt.Rows(intRow)("ProductType").ToString
                End With
            Next intRow
            objData = Nothing
            dt = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns True after binding a new combo cell to the SKU's packages (shown by Package, valued
    ''' by Package_Index) in the row's Col_UOM and selecting the first package. Returns False with
    ''' the row untouched when the SKU has no packages; both loaders stop their fill on False.
    ''' </summary>
    Private Function getSKU_Package(ByVal Sku_Index As String, ByVal RowIndex As Integer) As Boolean
        Try
            Dim objData As New WMS_STD_Master_Datalayer.ms_SKU(ms_SKU.enuOperation_Type.View)
            Dim dt As New DataTable
            objData.getSKU_Package(Sku_Index)
            dt = objData.DataTable
            If dt.Rows.Count > 0 Then
                Dim combo As New DataGridViewComboBoxCell()
                combo.DisplayMember = "Package"
                combo.ValueMember = "Package_Index"
                combo.DataSource = dt

                WMS_SM_Formula.W_Function.SetGridCell(grdSOItem.Rows(RowIndex), "Col_UOM", combo)
                grdSOItem.Rows(RowIndex).Cells("Col_UOM").Value = dt.Rows(0)("Package_Index").ToString

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the Ratio of the first row found for the SKU and package pair, or 0 when none
    ''' exists. Ratio text is converted to Double on assignment.
    ''' </summary>
    Private Function getSKU_PackageRatio(ByVal Sku_Index As String, ByVal Package_Index As String) As Double
        Dim objData As New WMS_STD_Master_Datalayer.ms_SKURatio(WMS_STD_Master_Datalayer.ms_SKURatio.enuOperation_Type.View)
        Dim dt As New DataTable
        Dim dblRatio As Double = 0
        Try
            objData.SelectData_ByPackage(Sku_Index, Package_Index)
            dt = objData.DataTable
            If dt.Rows.Count > 0 Then
                dblRatio = dt.Rows(0)("Ratio").ToString
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' Setting the result in Finally gives the 0 default on the no-row path; on an
            ' exception the rethrow still reaches the caller.
            getSKU_PackageRatio = dblRatio
            objData = Nothing
            dt = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Checks in a fixed order and stops at the first failure after showing its message: customer,
    ''' document type, consignee, the due-date confirmation, the empty-grid confirmation, then each
    ''' grid row. Returns True only if every check passes or is confirmed.
    ''' </summary>
    Private Function ValidateDataBeforeSave() As Boolean
        Dim dblQTY As Double = 0
        Dim strSOItem_Index As String = ""
        Dim objDB As New WMS_STD_OUTB_Transport_Datalayer.TOTransaction(WMS_STD_OUTB_Transport_Datalayer.TOTransaction.enuOperation_Type.View)

        If txtCustomer_Id.Text = "" Then
            ValidateDataBeforeSave = False
            W_Language.W_MSG_Information_ByIndex(W_Language.W_MSG_INFORMATIONType.MSG_I_PleaseInput_EndCustomer)
            Exit Function
        End If

        ' This path exits without setting the result, so the Boolean default False is returned.
        If cboDocumentType.SelectedValue Is Nothing Then
            W_Language.W_MSG_Information("กรุณาระบุ " & lblDocumentType.Text)
            Exit Function
        End If

        If txtConsignee_Id.Text = "" Then
            ValidateDataBeforeSave = False
            W_Language.W_MSG_Information_ByIndex(W_Language.W_MSG_INFORMATIONType.MSG_I_PleaseInput_Consignee)
            Exit Function
        End If

        '-----ต้องมีวันที่ขน---
        If Not dtpDue_Date.Checked Then
            If W_Language.W_MSG_Confirm("ไม่มีการกำหนดค่า วันที่กำหนดส่ง ยืนยันการบันทึกหรือไม่?") = Windows.Forms.DialogResult.No Then
                ValidateDataBeforeSave = False
                Exit Function
            End If
        End If

        ' A count of 1 is treated as no items: the row loop below ends at Rows.Count - 2, so the
        ' last grid row is never checked.
        If grdSOItem.RowCount = 1 Then
            If W_Language.W_MSG_Confirm("ไม่มีการใส่รายการสินค้า จะทำการบันทึกหรือไม่?") = Windows.Forms.DialogResult.No Then
                ValidateDataBeforeSave = False
                Exit Function
            End If
        End If

        For i As Integer = 0 To grdSOItem.Rows.Count - 2
            With grdSOItem
                ' IsNumeric accepts the formatted text the loaders write, such as "1,500.00", and
                ' the value converts to Double on the next assignment. A quantity of 0 or below is
                ' then rejected.
                If IsNumeric(.Rows(i).Cells("Col_Qty").Value) = False Then
                    ValidateDataBeforeSave = False
                    .Rows(i).Selected = True
                    W_Language.W_MSG_Information("ไม่สามารถทำรายการได้ จำนวนขนส่งต้องเป็นตัวเลขเท่านั้น")
                    Exit Function
                Else
                    dblQTY = .Rows(i).Cells("Col_Qty").Value
                    If dblQTY <= 0 Then
                        ValidateDataBeforeSave = False
                        .Rows(i).Selected = True
                        W_Language.W_MSG_Information("ไม่สามารถทำรายการได้ จำนวนขนส่งต้องมากกว่าศูนย์")
                        Exit Function
                    Else
                        Select Case objStatus
                            Case enuOperation_Type.Add
                                ' Only rows loaded in reference mode carry a Col_TOItem_Index;
                                ' rows without one skip the order-quantity check. An empty third
                                ' argument is passed to CheckQTYSO in Add mode.
                                strSOItem_Index = .Rows(i).Cells("Col_TOItem_Index").Value
                                If Not String.IsNullOrEmpty(strSOItem_Index) Then
                                    ' ถ้าตรวจสอบรายการแล้ว จะได้ index ถ้าไม่พบจะได้ค่า ว่าง ๆ
                                    If Not String.IsNullOrEmpty(strSOItem_Index) Then
                                        If objDB.CheckQTYSO(strSOItem_Index, dblQTY, "") = False Then
                                            ValidateDataBeforeSave = False
                                            .Rows(i).Selected = True
                                            W_Language.W_MSG_Information("ไม่สามารถทำรายการได้ จำนวนขนส่งมากกว่าจำนวนใบสั่งขาย")
                                            Exit Function
                                        End If
                                    End If
                                End If
                            Case enuOperation_Type.Edit
                                ' In Edit mode the line's col_DocumentProcess value is checked,
                                ' and SalesOrder_Index is passed to CheckQTYSO as its third
                                ' argument.
                                strSOItem_Index = .Rows(i).Cells("col_DocumentProcess").Value
                                If Not String.IsNullOrEmpty(strSOItem_Index) Then
                                    If objDB.CheckQTYSO(strSOItem_Index, dblQTY, SalesOrder_Index) = False Then
                                        ValidateDataBeforeSave = False
                                        .Rows(i).Selected = True
                                        W_Language.W_MSG_Information("ไม่สามารถทำรายการได้ จำนวนขนส่งมากกว่าจำนวนใบสั่งขาย")
                                        Exit Function
                                    End If
                                End If
                        End Select

                    End If
                End If
                ' Unit price and amount only need to be numeric; zero and negative values pass.
                If IsNumeric(.Rows(i).Cells("Col_Unit_Price").Value) = False Then
                    ValidateDataBeforeSave = False
                    .Rows(i).Selected = True
                    W_Language.W_MSG_Information("ไม่สามารถทำรายการได้ ราคาต่อหน่วยต้องเป็นตัวเลขเท่านั้น")
                    Exit Function
                End If
                If IsNumeric(.Rows(i).Cells("Col_Amount").Value) = False Then
                    ValidateDataBeforeSave = False
                    .Rows(i).Selected = True
                    W_Language.W_MSG_Information("ไม่สามารถทำรายการได้ ราคารวมต้องเป็นตัวเลขเท่านั้น")
                    Exit Function
                End If
            End With
        Next i
        Return True
    End Function

End Class
