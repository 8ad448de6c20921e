' Fills the totals boxes, builds SQL filter strings and shows SKU pictures for a tracking form
' with two grids: order items and withdraw items. cboDocType decides which grid drives the other.
' At index 0 the order grid drives, and at index 1 the withdraw grid drives. Clicking a row in the
' driving grid clears the other grid, reloads it for that row's OrderItem_Index and recomputes the
' other grid's totals. A mouse click on either grid looks up a SKU record and points picSKU at its
' stored image path.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_ZENVERO_Receive
Imports WMS_STD_Formula
Imports System.Configuration


Partial Public Class frmTracking
    Inherits System.Windows.Forms.Form

   #Region "Constant & Variable"
#End Region

#Region "Function"

   ''' <summary>
   ''' Each box shows one grid column's sum from Cal_SumOrderItem. Quantities and prices are
   ''' formatted to 2 decimals and weight and volume to 4, so a sum of 1234.5 shows as "1,234.50" or
   ''' "1,234.5000".
   ''' </summary>
   Sub Get_SumDataOrder()
      Try
         txtOrderSumQty.Text = Format(CDbl(Cal_SumOrderItem("Qty").ToString), "#,##0.00")
         txtOrderSumNet_Wt.Text = Format(CDbl(Cal_SumOrderItem("Weight").ToString), "#,##0.0000")
         txtOrderSumVolume.Text = Format(CDbl(Cal_SumOrderItem("Volume").ToString), "#,##0.0000")
         txtOrderPackage.Text = Format(CDbl(Cal_SumOrderItem("Qty_Item").ToString), "#,##0.00")
         txtOrderRate.Text = Format(CDbl(Cal_SumOrderItem("OrderItem_Price").ToString), "#,##0.00")
      Catch ex As Exception
         Throw ex
      End Try
   End Sub
   ''' <summary>
   ''' Same as Get_SumDataOrder, but for the withdraw grid, whose column names carry an Out prefix.
   ''' </summary>
   Public Sub Get_SumDataWithdraw()
      Try
         txtSumQty.Text = Format(CDbl(Cal_SumWithdrawItem("OutTotalQty").ToString), "#,##0.00")
         txtSumNet_Wt.Text = Format(CDbl(Cal_SumWithdrawItem("OutWeight").ToString), "#,##0.0000")
         txtSumVolume.Text = Format(CDbl(Cal_SumWithdrawItem("OutVolume").ToString), "#,##0.0000")
         txtRate.Text = Format(CDbl(Cal_SumWithdrawItem("Price_Out").ToString), "#,##0.00")
         txtPackage.Text = Format(CDbl(Cal_SumWithdrawItem("QtyItemOut").ToString), "#,##0.00")
      Catch ex As Exception
         Throw ex
      End Try
   End Sub
   ''' <summary>
   ''' Val reads only the leading number of each cell's text. A cell holding "12.5kg" adds 12.5 and
   ''' non-numeric text adds 0. An empty grid returns 0, and a column name missing from the grid
   ''' throws.
   ''' </summary>
   Function Cal_SumOrderItem(ByVal grdColumn As String) As Double
      Dim i As Integer
      Dim dblSum As Double
      Try
         dblSum = 0
         i = 0
         For i = 0 To grdOrderItem.Rows.Count - 1
            dblSum += Val(grdOrderItem.Rows(i).Cells(grdColumn).Value)
         Next
         Return dblSum
      Catch ex As Exception
         Throw ex
      End Try

   End Function
   Public Function Cal_SumWithdrawItem(ByVal grdColumn As String) As Double
      Dim i As Integer
      Dim dblSum As Double
      Try
         dblSum = 0
         i = 0
         For i = 0 To grdWithdrawItemLocation.Rows.Count - 1
            dblSum += Val(grdWithdrawItemLocation.Rows(i).Cells(grdColumn).Value)
         Next
         Return dblSum
      Catch ex As Exception
         Throw ex
      End Try

   End Function

   ''' <summary>
   ''' Starting from " WHERE (1=1) " lets every filter be appended uniformly as " AND (...)". The
   ''' columns here are qualified with tb_Order and tb_OrderItem, so the query this is used with
   ''' must expose those table names.
   ''' </summary>
   Public Function SetCondition_forSearchOrder() As String
      Dim strCriteria As String
      Try
         strCriteria = ""

         strCriteria = " WHERE (1=1) "

         If chkCustomer.Checked Then
            ' The customer key is read from the text box's Tag, not from its displayed text.
            strCriteria = strCriteria & " AND (tb_Order.Customer_Index ='" & txtCustomerID.Tag & "') "
         End If

         If txtDocType.Text <> "" Then
            ' Single quotes are removed from the document number rather than doubled.
            strCriteria = strCriteria & " AND (tb_Order.Order_No = '" & txtDocType.Text.Trim.Replace("'", "") & "')"
         End If

         If chkOrderDate.Checked Then
            ' SetDateTime supplies the text for both bounds; BETWEEN includes both ends.
            strCriteria = strCriteria & " AND (tb_Order.Order_date between '" & SetDateTime(dtpFromOrderDate_M) & _
                                        "' AND '" & SetDateTime(dtpToOrderDate_M) & "')"
         End If

         ' The selected value is compared as text with "-11"; any other value adds an equality
         ' filter.
         If cboItemStatus.SelectedValue <> "-11" Then
            strCriteria = strCriteria & " AND (tb_OrderItem.ItemStatus_Index ='" & cboItemStatus.SelectedValue & "') "
         End If

         If chkOther1.Checked Then
            ' The selected index picks the field that txtOther1 is matched against. Indexes 0 to 2
            ' are prefix matches through a trailing %, so "AB" matches "AB123". Index 3 is an
            ' exact match on str5. Any other index adds nothing.
            Select Case cboOther1.SelectedIndex
               Case 0
                  strCriteria = strCriteria & " AND (tb_OrderItem.PLot LIKE '" & txtOther1.Text.Trim.Trim.Replace("'", "") & "%') "


               Case 1
                  strCriteria = strCriteria & " AND (Sku_Id LIKE '" & txtOther1.Text.Trim.Trim.Replace("'", "") & "%') "

               Case 2
                  strCriteria = strCriteria & " AND (Location_Alias LIKE '" & txtOther1.Text.Trim.Trim.Replace("'", "") & "%') "
               Case 3
                  strCriteria = strCriteria & " AND (tb_OrderItem.str5 = '" & txtOther1.Text.Trim.Trim.Replace("'", "") & "') "


            End Select

         End If


         If chkReference.Checked Then
            If cboReference.SelectedValue <> "-11" Then
               ' The selected value is placed into the SQL as a column name. Quotes in the search
               ' text become spaces here, unlike the other fields, which drop them.
               strCriteria = strCriteria & _
                              " And " & cboReference.SelectedValue.ToString & " like '" & _
                              txtReference.Text.Trim.Replace("'", " ") & "%' "
            End If
         End If


         If cbProductType.SelectedValue <> "-11" Then
            strCriteria = strCriteria & " AND (ProductType_Index ='" & cbProductType.SelectedValue & "') "
         End If

         If chkMfgDate.Checked Then
            strCriteria = strCriteria & " AND (Mfg_Date between '" & SetDateTime(dtpFromDate_M) & _
                                        "' AND '" & SetDateTime(dtpToDate_M) & "')"
         End If

         If chkExpDate.Checked Then
            strCriteria = strCriteria & " AND (Exp_Date between '" & SetDateTime(dtpFromDate_Ex) & _
                                        "' AND '" & SetDateTime(dtpToDate_Ex) & "')"
         End If

         If chkSku.Checked Then
            ' Here quotes are doubled instead, so O'Neil is sent as O''Neil, which SQL reads back
            ' as O'Neil.
            strCriteria = strCriteria & " AND (Sku_Id ='" & txtSKU_ID.Text.Replace("'", "''") & "') "
         End If
         If chkReference.Checked Then
            If cboReference.SelectedValue <> "-11" Then
               strCriteria = strCriteria & _
                              " And " & cboReference.SelectedValue.ToString & " like '" & _
                              txtReference.Text.Trim.Replace("'", " ") & "%' "
            End If
         End If

         Return strCriteria
      Catch ex As Exception
         Throw ex
      End Try
   End Function
   ''' <summary>
   ''' Same controls and logic as SetCondition_forSearchOrder. The differences are unqualified
   ''' column names, Withdraw_No and Withdraw_Date in place of the order fields, and str4 instead of
   ''' str5 for the exact-match option.
   ''' </summary>
   Public Function SetCondition_forSearchWithdraw() As String
      Dim strCriteria As String
      Try
         strCriteria = ""

         strCriteria = " WHERE (1=1) "

         If chkCustomer.Checked Then
            strCriteria = strCriteria & " AND (Customer_Index ='" & txtCustomerID.Tag & "') "
         End If

         If txtDocType.Text <> "" Then
            strCriteria = strCriteria & " AND (Withdraw_No = '" & txtDocType.Text.Trim.Replace("'", "") & "')"
         End If

         If chkOrderDate.Checked Then
            strCriteria = strCriteria & " AND (Withdraw_Date between '" & SetDateTime(dtpFromOrderDate_M) & _
                                        "' AND '" & SetDateTime(dtpToOrderDate_M) & "')"
         End If

         If cboItemStatus.SelectedValue <> "-11" Then
            strCriteria = strCriteria & " AND (ItemStatus_Index ='" & cboItemStatus.SelectedValue & "') "
         End If

         If chkOther1.Checked Then
            Select Case cboOther1.SelectedIndex
               Case 0
                  strCriteria = strCriteria & " AND ( PLot LIKE '" & txtOther1.Text.Trim.Trim.Replace("'", "") & "%') "

               Case 1
                  strCriteria = strCriteria & " AND (Sku_Id LIKE '" & txtOther1.Text.Trim.Trim.Replace("'", "") & "%') "
               Case 2
                  strCriteria = strCriteria & " AND (Location_Alias LIKE '" & txtOther1.Text.Trim.Trim.Replace("'", "") & "%') "

               Case 3
                  strCriteria = strCriteria & " AND (str4 = '" & txtOther1.Text.Trim.Trim.Replace("'", "") & "') "


            End Select

         End If


         If chkReference.Checked Then
            If cboReference.SelectedValue <> "-11" Then
               strCriteria = strCriteria & _
                              " And " & cboReference.SelectedValue.ToString & " like '" & _
                              txtReference.Text.Trim.Replace("'", " ") & "%' "
            End If
         End If

         If cbProductType.SelectedValue <> "-11" Then
            strCriteria = strCriteria & " AND (ProductType_Index ='" & cbProductType.SelectedValue & "') "
         End If

         If chkMfgDate.Checked Then
            strCriteria = strCriteria & " AND (Mfg_Date between '" & SetDateTime(dtpFromDate_M) & _
                                        "' AND '" & SetDateTime(dtpToDate_M) & "')"
         End If

         If chkExpDate.Checked Then
            strCriteria = strCriteria & " AND (Exp_Date between '" & SetDateTime(dtpFromDate_Ex) & _
                                        "' AND '" & SetDateTime(dtpToDate_Ex) & "')"
         End If

         If chkSku.Checked Then
            strCriteria = strCriteria & " AND (Sku_Id ='" & txtSKU_ID.Text.Replace("'", "''") & "') "
         End If
         If chkReference.Checked Then
            If cboReference.SelectedValue <> "-11" Then
               strCriteria = strCriteria & _
                              " And " & cboReference.SelectedValue.ToString & " like '" & _
                              txtReference.Text.Trim.Replace("'", " ") & "%' "
            End If
         End If

         Return strCriteria
      Catch ex As Exception
         Throw ex
      End Try
   End Function

#End Region

#Region "Event"

   ''' <summary>
   ''' Exiting on an empty grid is needed because ShowPicSKU reads the grid's CurrentRow.
   ''' </summary>
   Private Sub grdOrderItem_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdOrderItem.MouseClick
      If grdOrderItem.Rows.Count = 0 Then
         Exit Sub
      End If

      Call ShowPicSKU()
   End Sub
   ''' <summary>
   ''' Same guard as the order grid before loading the picture.
   ''' </summary>
   Private Sub grdWithdrawItemLocation_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdWithdrawItemLocation.MouseClick
      If grdWithdrawItemLocation.Rows.Count = 0 Then
         Exit Sub
      End If

      Call ShowPicSKU()
   End Sub
   ''' <summary>
   ''' The SKU is taken from the driving grid chosen by cboDocType, not from the grid that was
   ''' clicked. Index 0 reads the order grid's current row and index 1 the withdraw grid's. Any
   ''' other index leaves strIndex empty.
   ''' </summary>
   Private Sub ShowPicSKU()
      Try
         Dim strIndex As String
         strIndex = ""
         Select Case cboDocType.SelectedIndex
            Case 0
               strIndex = grdOrderItem.Rows(grdOrderItem.CurrentRow.Index).Cells("Sku_Index").Value.ToString
            Case 1
               strIndex = grdWithdrawItemLocation.Rows(grdWithdrawItemLocation.CurrentRow.Index).Cells("OutSku_Index").Value.ToString

         End Select
         ' ms_SKU loads the SKU record by index, and the rows are then read from its DataTable.
         Dim ms_skuClass As New ms_SKU(ms_SKU.enuOperation_Type.execute_data)
         Dim dtMain As New DataTable

         ms_skuClass.SelectData_For_Edit(strIndex)
         dtMain = ms_skuClass.DataTable

         ' No record, a null path or an empty path all clear the picture and stop.
         If dtMain.Rows.Count = 0 Then
            picSKU.ImageLocation = ""
            Exit Sub
         End If

         If IsDBNull(dtMain.Rows(0)("Image_Path")) Then
            picSKU.ImageLocation = ""
            Exit Sub
         End If

         If dtMain.Rows(0)("Image_Path") = "" Then
            picSKU.ImageLocation = ""
            Exit Sub
         End If

         ' The base folder is refreshed on every call, so changes to the settings take effect on
         ' the next click.
         Call SetImage_Path()

         If _DEFAULT_ImagePath = "" Then
            gstrAppPath = Application.StartupPath
         Else
            gstrAppPath = _DEFAULT_ImagePath
         End If
         ' The stored path is appended with no separator added. For example, a base of "D:\img"
         ' and a stored path of "\sku1.jpg" give "D:\img\sku1.jpg", so one of the two must supply
         ' the backslash.
         gstrAppPath = gstrAppPath & dtMain.Rows(0)("Image_Path")

         picSKU.ImageLocation = gstrAppPath

      Catch ex As Exception
         ' Errors here are shown to the user rather than raised.
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' An app setting UseLocalPath of 0 takes the folder from the IMAGE_PATH_SKU app setting. Any
   ''' other number looks up DEFAULT_IMAGE_PATH_SKU through config_CustomSetting and falls back to
   ''' the startup folder when no row comes back. A missing UseLocalPath key fails on ToString, and
   ''' non-numeric text fails in CDbl.
   ''' </summary>
   Public Sub SetImage_Path()
      Dim clsFormulator As New config_CustomSetting
      Dim dtMain_Path As New DataTable

      Try
         Dim str As String

         str = ConfigurationManager.AppSettings("UseLocalPath").ToString
         If CDbl(str) = 0 Then
            _DEFAULT_ImagePath = ConfigurationManager.AppSettings("IMAGE_PATH_SKU").ToString
         Else
            clsFormulator.GetConfig_Value("DEFAULT_IMAGE_PATH_SKU", "")
            dtMain_Path = clsFormulator.DataTable
            If dtMain_Path.Rows.Count > 0 Then
               _DEFAULT_ImagePath = dtMain_Path.Rows(0)("Config_Value").ToString
            Else
               _DEFAULT_ImagePath = Application.StartupPath
            End If
         End If

      Catch ex As Exception
         Throw ex
      Finally
         dtMain_Path = Nothing
         clsFormulator = Nothing
      End Try

   End Sub

   ''' <summary>
   ''' This handler acts only when the order grid drives (index 0). It clears the withdraw grid,
   ''' loads the withdraw rows for the clicked order item, then recomputes the withdraw totals.
   ''' </summary>
   Private Sub grdOrderItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdOrderItem.Click
      Dim strCriteria As String
      Try

         If grdOrderItem.Rows.Count = 0 Then
            Exit Sub
         End If
         Select Case cboDocType.SelectedIndex
            Case 0
               grdWithdrawItemLocation.Rows.Clear()
               strCriteria = ""
               strCriteria = SetCondition_forSearchOrder()
               ' Quotes are stripped from the item index before it is wrapped in quotes in the
               ' filter.
               getWithdrawItemDetail(" WHERE (OrderItem_Index = '" & grdOrderItem.CurrentRow.Cells("OrderItem_Index").Value.Replace("'", "") & "')")
               Call Get_SumDataWithdraw()
         End Select
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' This mirrors grdOrderItem_Click. It acts only at index 1 and reloads the order grid for the
   ''' clicked withdraw row's OutOrderItem_Index.
   ''' </summary>
   Private Sub grdWithdrawItemLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdWithdrawItemLocation.Click
      Dim strCriteria As String
      Try
         If grdWithdrawItemLocation.Rows.Count = 0 Then
            Exit Sub
         End If
         Select Case cboDocType.SelectedIndex
            Case 1
               grdOrderItem.Rows.Clear()
               strCriteria = ""
               strCriteria = SetCondition_forSearchWithdraw()
               ' The filter qualifies OrderItem_Index with tb_OrderItem, so getOrderItemDetail's
               ' query must expose that table name.
               getOrderItemDetail(" WHERE ( tb_OrderItem.OrderItem_Index= '" & grdWithdrawItemLocation.CurrentRow.Cells("OutOrderItem_Index").Value.Replace("'", "") & "')")
               ' Totals are recomputed only after the order grid has been reloaded, because they
               ' are summed from its rows.
               Call Get_SumDataOrder()
         End Select
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try

   End Sub
#End Region


End Class
