' Shows the order items that match a search and, for the selected item, the withdrawal locations
' that draw on it. On load the form applies Thai captions and fills a combo of searchable fields
' whose ValueMember is a column name. A search builds a LIKE filter from that combo and the text
' box, and getOrderItemDetail fills grdOrderItem from CheckStock_By_Order. Clicking or changing
' the selection in grdOrderItem calls getWithdrawItemLocationDetail, which reads keys from the
' current row, including a hidden Tag, to fill grdWithdrawItemLocation.
Imports WMS_SM_Formula
Imports GarteMex
Public Class frmCheckStock_By_Order

    Private Sub getOrderItemDetail()
        Dim clsOrder As New CheckStock_By_Order
        Dim dt As New DataTable
        Dim sCon As String = ""
        Try
            ' With no field selected, sCon stays empty and the query gets no filter clause.
            If cboCondition.SelectedValue IsNot Nothing Then
                ' The selected value is used as a column name and the text as a prefix; quotes
                ' become spaces, so field Order_No with text AB'1 gives " WHERE Order_No like 'AB
                ' 1%' ".
                sCon = " WHERE " & cboCondition.SelectedValue.ToString & " like '" & txtCondition.Text.Trim.Replace("'", " ") & "%' "
            End If
            clsOrder.getOrderItemDetail_By_Order(sCon)
            dt = clsOrder.DataTable
            grdOrderItem.Rows.Clear()
            ' The location grid is cleared as well, so it never shows locations for an order row
            ' that is no longer listed.
            grdWithdrawItemLocation.Rows.Clear()
            For i As Int32 = 0 To dt.Rows.Count - 1
                With grdOrderItem
                    ' Rows(i) addresses the row just added, which relies on both grids being
                    ' emptied above so that each Add lands at index i.
                    .Rows.Add()
                    .Rows(i).Cells("OrderItem_Index").Value = dt.Rows(i).Item("OrderItem_Index").ToString
                    .Rows(i).Cells("Order_Index").Value = dt.Rows(i).Item("Order_Index").ToString
                    .Rows(i).Cells("Order_No").Value = dt.Rows(i).Item("Order_No").ToString
                    .Rows(i).Cells("Sku_Index").Value = dt.Rows(i).Item("Sku_Index").ToString
                    ' Package_Index travels in the Tag of the Sku_Index cell, since it has no
                    ' column of its own.
                    .Rows(i).Cells("Sku_Index").Tag = dt.Rows(i).Item("Package_Index").ToString
                    .Rows(i).Cells("Sku_Id").Value = dt.Rows(i).Item("Sku_Id").ToString
                    .Rows(i).Cells("SKU_Description").Value = dt.Rows(i).Item("SKU_Description").ToString
                    .Rows(i).Cells("Product_Name_th").Value = dt.Rows(i).Item("Product_Name_th").ToString
                    .Rows(i).Cells("Qty").Value = dt.Rows(i).Item("Qty").ToString
                    .Rows(i).Cells("Total_Qty").Value = dt.Rows(i).Item("Total_Qty").ToString
                    .Rows(i).Cells("PackageRecieve").Value = dt.Rows(i).Item("PackageRecieve").ToString
                    .Rows(i).Cells("PackageSku").Value = dt.Rows(i).Item("PackageSKU").ToString
                    .Rows(i).Cells("Plan_Qty").Value = dt.Rows(i).Item("Plan_Qty").ToString
                    .Rows(i).Cells("Volume").Value = dt.Rows(i).Item("Volume").ToString
                    .Rows(i).Cells("Weight").Value = dt.Rows(i).Item("Weight").ToString
                    .Rows(i).Cells("Pallet_Quantity").Value = dt.Rows(i).Item("Pallet_Qty").ToString
                    .Rows(i).Cells("PLot").Value = dt.Rows(i).Item("PLot").ToString
                    ' The Tag holds the status index while the Value shows its description;
                    ' getWithdrawItemLocationDetail reads this Tag, not the text.
                    .Rows(i).Cells("ItemStatus_Index").Tag = dt.Rows(i).Item("ItemStatus_Index").ToString
                    .Rows(i).Cells("ItemStatus_Index").Value = dt.Rows(i).Item("ItemStatus_Description").ToString
                    .Rows(i).Cells("Serial_No").Value = dt.Rows(i).Item("Serial_No").ToString
                    .Rows(i).Cells("OrderItem_Add_By").Value = dt.Rows(i).Item("Add_By").ToString
                    .Rows(i).Cells("ColPallNo").Value = dt.Rows(i).Item("Str5").ToString
                    .Rows(i).Cells("ColMfg").Value = dt.Rows(i).Item("Mfg_Date").ToString
                    .Rows(i).Cells("ColExp").Value = dt.Rows(i).Item("Exp_Date").ToString
                End With
            Next
        Catch ex As Exception
            Throw ex
        Finally
            clsOrder = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Captions of the form and of both grids are switched to Thai before the search fields are
    ''' loaded, then the cursor is placed in the search box.
    ''' </summary>
    Private Sub frmCheckStock_By_Order_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim clsLanguage As New W_Language(W_Language.enmLanguage.Thai)
        clsLanguage.SwitchLanguage(Me)
        clsLanguage.SW_Language_Column(Me, grdOrderItem)
        clsLanguage.SW_Language_Column(Me, grdWithdrawItemLocation)
        GetReference()
        txtCondition.Focus()
    End Sub

    ''' <summary>
    ''' Fills cboCondition with the searchable fields returned for reference 106.
    ''' </summary>
    Private Sub GetReference()
        Dim cls As New ms_DocumentType(ms_DocumentType.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            cls.getReference_Order(106)
            dt = cls.GetDataTable
            With W_Module.WV_Language
                ' Any language other than Thai or English leaves DisplayMember as it was.
                Select Case .Current_Language
                    Case W_Language.enmLanguage.Thai
                        cboCondition.DisplayMember = "Description_th"
                    Case W_Language.enmLanguage.English
                        cboCondition.DisplayMember = "Description_en"
                End Select
            End With

            ' DisplayMember and ValueMember are set before DataSource, so the binding picks up
            ' both at once; the ValueMember column supplies the field name used in the WHERE
            ' clause.
            cboCondition.ValueMember = "ValueMember"
            cboCondition.DataSource = dt
        Catch ex As Exception

        End Try
    End Sub

    Private Sub getWithdrawItemLocationDetail()
        Dim clsWithdrawItemLocation As New CheckStock_By_Order
        Dim dt As New DataTable
        ' SelectionChanged can fire while the form is closing or before any row is current, so
        ' both cases return without a query.
        If grdOrderItem.CurrentRow Is Nothing OrElse Disposing Then
            Exit Sub
        End If
        Dim sOrder_Index As String = grdOrderItem.CurrentRow.Cells("Order_Index").Value
        Dim sSKU_Index As String = grdOrderItem.CurrentRow.Cells("Sku_Index").Value
        Dim sPlot As String = grdOrderItem.CurrentRow.Cells("PLot").Value
        ' The status key comes from the cell Tag set in getOrderItemDetail, not from the displayed
        ' description.
        Dim sItemStatusCode As String = grdOrderItem.CurrentRow.Cells("ItemStatus_Index").Tag

        ' In Visual Basic a Nothing string compares equal to "", so an empty or missing order key
        ' ends the lookup without touching the grid.
        If sOrder_Index = Nothing Or sOrder_Index = "" Then
            Exit Sub
        End If

        Try
            clsWithdrawItemLocation.getWithdrawItemLocationDetail(sOrder_Index, sSKU_Index, sPlot, sItemStatusCode)
            dt = clsWithdrawItemLocation.DataTable

            grdWithdrawItemLocation.Rows.Clear()
            For i As Int32 = 0 To dt.Rows.Count - 1
                With grdWithdrawItemLocation
                    .Rows.Add()
                    ' CDate needs a real date in Withdraw_Date; a null value raises and the
                    ' exception is rethrown to the caller.
                    .Rows(i).Cells("OutWithdraw_Date").Value = Format(CDate(dt.Rows(i).Item("Withdraw_Date")), "dd/MM/yyyy").ToString
                    .Rows(i).Cells("OutWithdraw_No").Value = dt.Rows(i).Item("Withdraw_No").ToString
                    .Rows(i).Cells("OutStatus").Value = dt.Rows(i).Item("ProcessStatus").ToString
                    .Rows(i).Cells("OutTag_No").Value = dt.Rows(i).Item("Tag_No").ToString
                    .Rows(i).Cells("OutLocation_Alias").Value = dt.Rows(i).Item("Location_Alias").ToString
                    .Rows(i).Cells("OutWithdrawItemLocation_Index").Value = dt.Rows(i).Item("WithdrawItemLocation_Index").ToString


                    .Rows(i).Cells("OutSku_Id").Value = dt.Rows(i).Item("SKU_Id").ToString
                    .Rows(i).Cells("OutSKU_Description").Value = dt.Rows(i).Item("SKU_Description_th").ToString
                    .Rows(i).Cells("OutQty").Value = dt.Rows(i).Item("Qty").ToString
                    .Rows(i).Cells("OutWithdraw_Package").Value = dt.Rows(i).Item("Withdraw_Package").ToString
                    .Rows(i).Cells("OutTotalQty").Value = dt.Rows(i).Item("Total_Qty").ToString
                    .Rows(i).Cells("OutSKU_Package").Value = dt.Rows(i).Item("SKU_Package").ToString
                    .Rows(i).Cells("OutVolume").Value = dt.Rows(i).Item("Volume").ToString
                    .Rows(i).Cells("OutWeight").Value = dt.Rows(i).Item("Weight").ToString
                    .Rows(i).Cells("OutPlot").Value = dt.Rows(i).Item("PLot").ToString
                    .Rows(i).Cells("OutOrder_Index").Value = dt.Rows(i).Item("Order_Index").ToString
                    .Rows(i).Cells("OutItemStatus").Value = dt.Rows(i).Item("ItemStatus").ToString
                    .Rows(i).Cells("OutWithdrawItemLocation_Add_By").Value = dt.Rows(i).Item("Add_By").ToString
                End With
            Next
        Catch ex As Exception
            Throw ex
        Finally
            clsWithdrawItemLocation = Nothing
            dt = Nothing
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the same search as pressing Enter in the text box.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        getOrderItemDetail()
    End Sub

    Private Sub grdOrderItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdOrderItem.Click
        getWithdrawItemLocationDetail()
    End Sub

    ''' <summary>
    ''' Both the Click and SelectionChanged handlers reload, so clicking the row that is already
    ''' selected refreshes its locations as well.
    ''' </summary>
    Private Sub grdOrderItem_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdOrderItem.SelectionChanged
        getWithdrawItemLocationDetail()
    End Sub

    Private Sub txtCondition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            ' Only the Enter key starts a search; all other keys pass through.
            If e.KeyCode = Keys.Enter Then
                getOrderItemDetail()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
