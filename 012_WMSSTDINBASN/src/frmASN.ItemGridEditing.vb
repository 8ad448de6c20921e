' Keeps the ASN item grid consistent while the user edits it. When a cell edit ends, the price or
' quantity text is reformatted, and a quantity entered through a package is converted with the SKU
' ratio. The quantity is then checked against what was already received, and weight, volume and
' unit price are recomputed from the per-unit columns. While a numeric cell is being edited, each
' key is filtered by attaching a handler to the grid's text editor. Rows are deleted after a
' datalayer check, and per-row package combo cells are filled from the SKU master.
Imports WMS_STD_Master

Partial Public Class frmASN
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Chooses the work by the edited column. A quantity lower than the received quantity is
   ''' refused. For example, with 10 received and 5 remaining, entering 8 shows a message and resets
   ''' the quantity to "15.00". It then exits before weight or volume is recomputed.
   ''' </summary>
   Private Sub dgvASNItem_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvASNItem.CellEndEdit
      Try
         If Not dgvASNItem.RowCount >= 0 Then Exit Sub

         With dgvASNItem.Rows(e.RowIndex)

            Select Case e.ColumnIndex
               ' Empty price becomes "0.00"; otherwise it is regrouped with two decimals, so
               ' 1234.5 becomes "1,234.50". Text that CDbl cannot read throws, and the message is
               ' shown by the outer Catch.
               Case .Cells("ColUnitPrice").ColumnIndex
                  If ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("ColUnitPrice").Value, GetType(String)) = "" Then
                     .Cells("ColUnitPrice").Value = "0.00"
                  Else
                     .Cells("ColUnitPrice").Value = CDbl(.Cells("ColUnitPrice").Value).ToString("#,##0.00")
                  End If
               Case .Cells("ColQty").ColumnIndex
                  ' The empty case writes "0" and skips the received-quantity check and every
                  ' derived cell.
                  If ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(.Cells("ColQty").Value, GetType(String)) = "" Then
                     .Cells("ColQty").Value = "0"

                  ElseIf CDbl(.Cells("ColQty").Value) < CDbl(.Cells("col_ReciveQty").Value) Then
                     W_Language.W_MSG_Information("ไม่สามารถป้อนจำนวนสินค้า น้อยกว่าที่รับไปแล้วได้")
                     .Cells("ColQty").Value = (CDbl(.Cells("col_ReciveQty").Value) + CDbl(.Cells("col_Remain_qty").Value)).ToString("#,##0.00")
                     Exit Sub
                  Else
                     ' Rewriting the quantity without the group separators the reset branch adds
                     ' ("1,500.00") gives IsNumeric and the multiplications below plain digits.
                     .Cells("ColQty").Value = CDbl(.Cells("ColQty").Value).ToString
                     If IsNumeric(.Cells("ColQty").Value) = True Then

                        Dim dblQty As Double
                        ' Each per-unit weight or volume that holds a number is multiplied by this
                        ' quantity and written with four decimals (0.25 per unit times 12 gives
                        ' "3.0000"); the unit price is copied. A per-unit cell that is empty or not
                        ' numeric leaves its target cell unchanged.
                        dblQty = CDbl(.Cells("ColQty").Value)
                        If IsNumeric(.Cells("col_Weight_Per_Unit").Value) = True Then
                           .Cells("Col_Netweight").Value = CDbl(.Cells("col_Weight_Per_Unit").Value * dblQty).ToString("#,##0.0000")
                        End If
                        ' ColWeight and Col_Netweight receive the same product; nothing here makes
                        ' them differ.
                        If IsNumeric(.Cells("col_Weight_Per_Unit").Value) = True Then
                           .Cells("ColWeight").Value = CDbl(.Cells("col_Weight_Per_Unit").Value * dblQty).ToString("#,##0.0000")
                        End If

                        If IsNumeric(.Cells("col_Volume_Per_Unit").Value) = True Then
                           .Cells("ColVolume").Value = CDbl(.Cells("col_Volume_Per_Unit").Value * dblQty).ToString("#,##0.0000")
                        End If
                        If IsNumeric(.Cells("col_Price_Per_Unit").Value) = True Then
                           ' The unit price is taken from the per-unit price with four decimals,
                           ' unlike the two-decimal format applied when the price cell itself is
                           ' edited.
                           .Cells("ColUnitPrice").Value = CDbl(.Cells("col_Price_Per_Unit").Value).ToString("#,##0.0000")
                        End If
                     End If

                  End If

               ' A change to either the conversion quantity or its package first rewrites ColQty
               ' through CalculateQtyRatio. The same checks as a direct quantity edit then follow,
               ' so a converted amount below the received quantity is also refused.
               Case .Cells("col_QtyCal").ColumnIndex, .Cells("cbo_PackageCal").ColumnIndex
                  CalculateQtyRatio(e.RowIndex)
                  ' ColQty stays Nothing when CalculateQtyRatio found no number in col_QtyCal and
                  ' the cell was never filled.
                  If .Cells("ColQty").Value Is Nothing Then
                     .Cells("ColQty").Value = "0"
                  ElseIf CDbl(.Cells("ColQty").Value) = 0.0 Or .Cells("ColQty").Value.ToString = "" Then
                     .Cells("ColQty").Value = "0"
                  ElseIf CDbl(.Cells("ColQty").Value) < CDbl(.Cells("col_ReciveQty").Value) Then
                     W_Language.W_MSG_Information("ไม่สามารถป้อนจำนวนสินค้า น้อยกว่าที่รับไปแล้วได้")
                     .Cells("ColQty").Value = (CDbl(.Cells("col_ReciveQty").Value) + CDbl(.Cells("col_Remain_qty").Value)).ToString("#,##0.00")
                     Exit Sub
                  Else
                     .Cells("ColQty").Value = CDbl(.Cells("ColQty").Value).ToString
                     If IsNumeric(.Cells("ColQty").Value) = True Then
                        Dim dblQty As Double
                        dblQty = CDbl(.Cells("ColQty").Value)
                        If IsNumeric(.Cells("col_Weight_Per_Unit").Value) = True Then
                           .Cells("Col_Netweight").Value = CDbl(.Cells("col_Weight_Per_Unit").Value * dblQty).ToString("#,##0.0000")
                        End If
                        If IsNumeric(.Cells("col_Weight_Per_Unit").Value) = True Then
                           .Cells("ColWeight").Value = CDbl(.Cells("col_Weight_Per_Unit").Value * dblQty).ToString("#,##0.0000")
                        End If
                        If IsNumeric(.Cells("col_Volume_Per_Unit").Value) = True Then
                           .Cells("ColVolume").Value = CDbl(.Cells("col_Volume_Per_Unit").Value * dblQty).ToString("#,##0.0000")
                        End If
                        If IsNumeric(.Cells("col_Price_Per_Unit").Value) = True Then
                           .Cells("ColUnitPrice").Value = CDbl(.Cells("col_Price_Per_Unit").Value).ToString("#,##0.0000")
                        End If
                     End If

                  End If


            End Select


         End With


      Catch ex As Exception
         ' Exceptions from parsing, the datalayer or CalculateQtyRatio end here as a message,
         ' leaving the row as far as it was updated.
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Writes ColQty as col_QtyCal times the SKU ratio for the chosen package. For example, 3 with a
   ''' ratio of 12 gives 36, stored as a Double rather than as text. A blank SKU or package is
   ''' passed to getRatio as an empty string.
   ''' </summary>
   Private Sub CalculateQtyRatio(ByVal pintRow As Integer)
      Try
         ' A non-numeric col_QtyCal leaves ColQty untouched.
         If IsNumeric(dgvASNItem.Rows(pintRow).Cells("col_QtyCal").Value) Then
            Dim pmSKU As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.Multi_Select)

            Dim pdtbMaster As New DataTable
            Dim pstrSku_Index As String = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dgvASNItem.Rows(pintRow).Cells("col_Sku_Index").Value, GetType(String))
            Dim pstrPackage_index As String = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dgvASNItem.Rows(pintRow).Cells("cbo_PackageCal").Value, GetType(String))

            Dim pmSKU_Trans As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.Multi_Select)
            Dim pdecRatio As Double = 0
            pdecRatio = pmSKU_Trans.getRatio(pstrSku_Index, pstrPackage_index)
            pmSKU_Trans = Nothing
            Dim pdecCalculateQty As Double = 0
            pdecCalculateQty = CDbl(dgvASNItem.Rows(pintRow).Cells("col_QtyCal").Value) * pdecRatio

            dgvASNItem.Rows(pintRow).Cells("ColQty").Value = pdecCalculateQty
         End If
      Catch ex As Exception
         ' Errors go back to dgvASNItem_CellEndEdit, whose Catch shows them.
         Throw ex
      End Try
   End Sub

   ''' <summary>
   ''' The seven header KeyPress handlers all pass their box to CurrencyOnly; a True result marks
   ''' the key handled, so the box discards it.
   ''' </summary>
   Private Sub txtSubtotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSubtotal.KeyPress
      Try
         e.Handled = CurrencyTextBox.CurrencyOnly(txtSubtotal, e.KeyChar, True)
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub txtDiscount_Percent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount_Percent.KeyPress
      Try
         e.Handled = CurrencyTextBox.CurrencyOnly(txtDiscount_Percent, e.KeyChar, True)
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub txtDiscount_Amt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount_Amt.KeyPress
      Try
         e.Handled = CurrencyTextBox.CurrencyOnly(txtDiscount_Amt, e.KeyChar, True)
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub txtVAT_Percent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVAT_Percent.KeyPress
      Try
         e.Handled = CurrencyTextBox.CurrencyOnly(txtVAT_Percent, e.KeyChar, True)
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub txtVAT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVAT.KeyPress
      Try
         e.Handled = CurrencyTextBox.CurrencyOnly(txtVAT, e.KeyChar, True)
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub txtDeposit_Amt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDeposit_Amt.KeyPress
      Try
         e.Handled = CurrencyTextBox.CurrencyOnly(txtDeposit_Amt, e.KeyChar, True)
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   Private Sub txtNet_Amt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNet_Amt.KeyPress
      Try
         e.Handled = CurrencyTextBox.CurrencyOnly(txtNet_Amt, e.KeyChar, True)
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' An unsaved row (no ColIndex) is only removed from the grid. A saved row is blocked when
   ''' CheckDelete_ASNITEM reports goods received; otherwise the user must confirm. After
   ''' confirmation it leaves the grid only if the datalayer delete returns True.
   ''' </summary>
   Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
      Try
         ' With one row or none in the grid, nothing is deleted.
         If dgvASNItem.Rows.Count <= 1 Then Exit Sub
         Dim pstrItem_Index As String = ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(dgvASNItem.CurrentRow.Cells("ColIndex").Value, GetType(String))
         If pstrItem_Index = "" Then
            dgvASNItem.Rows.RemoveAt(dgvASNItem.CurrentRow.Index)
            AutoSort(dgvASNItem)
            Exit Sub
         End If
         Dim pmASNItem As New WMS_STD_INB_ASN_Datalayer.AdvanceShipNoticeTransaction( _
                                WMS_STD_INB_ASN_Datalayer.AdvanceShipNoticeTransaction.enuOperation_Type.Delete, Nothing, Nothing)
         If pmASNItem.CheckDelete_ASNITEM(pstrItem_Index) = True Then
            W_Language.W_MSG_Information("ไม่สามารถลบรายการได้ มีการรับสินค้า")
            Exit Sub
         End If

         If MessageBox.Show("คุณต้องการลบรายการใช่หรือไม่ ", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, _
        MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
            If pmASNItem.Delete_AdvanceShipNoticeItem(dgvASNItem.CurrentRow.Cells("ColIndex").Value) = True Then
               dgvASNItem.Rows.RemoveAt(dgvASNItem.CurrentRow.Index)
            End If
            pmASNItem = Nothing
         End If
         ' AutoSort also runs when the user answers No or the delete fails, so the grid is
         ' re-sorted either way.
         AutoSort(dgvASNItem)

      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Loads the SKU's packages and binds them as this row's own combo cell under cbo_PackageCal.
   ''' With one package it is selected; with more, the package in the second table row is selected.
   ''' Every path returns True, errors included, so callers cannot tell success from the result. An
   ''' empty table leaves the cell as it was.
   ''' </summary>
   Private Function getSKU_PackageCal(ByVal Sku_Index As String, ByVal RowIndex As Integer) As Boolean
      Try
         Dim pmSKU As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.Multi_Select)
         Dim pdtbMaster As New DataTable

         pmSKU.getSKU_Package(Sku_Index)
         pdtbMaster = pmSKU.DataTable

         If pdtbMaster.Rows.Count > 0 Then
            Dim pcboPackage As New DataGridViewComboBoxCell
            pcboPackage.DisplayMember = "Package"
            pcboPackage.ValueMember = "Package_Index"
            pcboPackage.DataSource = pdtbMaster
            WMS_SM_Formula.W_Function.SetGridCell(dgvASNItem.Rows(RowIndex), "cbo_PackageCal", pcboPackage)
            If pdtbMaster.Rows.Count = 1 Then
               dgvASNItem.Rows(RowIndex).Cells("cbo_PackageCal").Value = pdtbMaster.Rows(0)("Package_Index").ToString
            Else
               dgvASNItem.Rows(RowIndex).Cells("cbo_PackageCal").Value = pdtbMaster.Rows(1)("Package_Index").ToString
            End If
            Return True
         Else
            Return True
         End If
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
         Return True
      End Try
   End Function
   ''' <summary>
   ''' Same loading as getSKU_PackageCal, but for cbo_Package_Index, and the first package is always
   ''' preselected.
   ''' </summary>
   Private Function getSKU_Package(ByVal Sku_Index As String, ByVal RowIndex As Integer) As Boolean
      Try
         Dim pmSKU As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.Multi_Select)
         Dim pdtbMaster As New DataTable

         pmSKU.getSKU_Package(Sku_Index)
         pdtbMaster = pmSKU.DataTable
         If pdtbMaster.Rows.Count > 0 Then
            Dim pcboPackage As New DataGridViewComboBoxCell
            pcboPackage.DisplayMember = "Package"
            pcboPackage.ValueMember = "Package_Index"
            pcboPackage.DataSource = pdtbMaster
            WMS_SM_Formula.W_Function.SetGridCell(dgvASNItem.Rows(RowIndex), "cbo_Package_Index", pcboPackage)
            dgvASNItem.Rows(RowIndex).Cells("cbo_Package_Index").Value = pdtbMaster.Rows(0)("Package_Index").ToString

            Return True
         Else
            Return True
         End If
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
         Return True
      End Try
   End Function

   ''' <summary>
   ''' The grid reuses its editing TextBox between cells. Removing the handler before adding it
   ''' keeps one copy attached; otherwise every edit would add another, and each key would be
   ''' filtered repeatedly.
   ''' </summary>
   Private Sub dgvASNItem_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvASNItem.EditingControlShowing
      Try

         Dim currentcol As String

         currentcol = dgvASNItem.Columns(dgvASNItem.CurrentCell.ColumnIndex).Name

         Select Case currentcol
            ' Button and combo columns get no key filter; their editor is not a TextBox, so the
            ' cast below would fail.
            Case "Col_Btn_GetSKU", "cbo_Package_Index", "cbo_PackageCal"

            Case Else
               ' Any other column whose editor is not a TextBox makes DirectCast throw, which the
               ' Catch reports as a message.
               Dim tb As TextBox = DirectCast(e.Control, TextBox)
               RemoveHandler tb.KeyPress, AddressOf txtEdit_Keypress

               AddHandler tb.KeyPress, AddressOf txtEdit_Keypress

         End Select
      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub
   ''' <summary>
   ''' Sends keys typed in nine numeric columns through Check_GrdKeyPress format 0; keys in other
   ''' columns pass unfiltered. Every key is also written to the console.
   ''' </summary>
   Private Sub txtEdit_Keypress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
      Try
         Console.WriteLine("KeyPress " & e.KeyChar.ToString)
         Dim curIndexComlumnsKeypress As String

         ' The column index is kept as a String and compared with Integer indexes below, relying
         ' on implicit conversion.
         curIndexComlumnsKeypress = dgvASNItem.CurrentCell.ColumnIndex

         Select Case curIndexComlumnsKeypress
            Case dgvASNItem.Columns("ColUnitPrice").Index
               e.Handled = Check_GrdKeyPress(0, e, curIndexComlumnsKeypress)
            Case dgvASNItem.Columns("col_QtyCal").Index
               e.Handled = Check_GrdKeyPress(0, e, curIndexComlumnsKeypress)
            Case dgvASNItem.Columns("ColQty").Index
               e.Handled = Check_GrdKeyPress(0, e, curIndexComlumnsKeypress)
            Case dgvASNItem.Columns("Col_B_For_Vet").Index
               e.Handled = Check_GrdKeyPress(0, e, curIndexComlumnsKeypress)
            Case dgvASNItem.Columns("Col_Vet").Index
               e.Handled = Check_GrdKeyPress(0, e, curIndexComlumnsKeypress)
            Case dgvASNItem.Columns("ColWeight").Index
               e.Handled = Check_GrdKeyPress(0, e, curIndexComlumnsKeypress)
            Case dgvASNItem.Columns("ColAmount").Index
               e.Handled = Check_GrdKeyPress(0, e, curIndexComlumnsKeypress)
            Case dgvASNItem.Columns("ColVolume").Index
               e.Handled = Check_GrdKeyPress(0, e, curIndexComlumnsKeypress)
            Case dgvASNItem.Columns("Col_Netweight").Index
               e.Handled = Check_GrdKeyPress(0, e, curIndexComlumnsKeypress)
         End Select

      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Sub
   ''' <summary>
   ''' Returns True to reject the key. Format 0 allows digits, backspace and a single dot. Format 1
   ''' allows digits and backspace only. Any other format value, or an exception, returns the
   ''' Boolean default False, so the key is accepted.
   ''' </summary>
   Public Overloads Function Check_GrdKeyPress(ByVal format As Integer, ByVal e As KeyPressEventArgs, ByVal Column_Index As Integer) As Boolean
      Try
         Select Case format
            Case 0
               If Char.IsNumber(e.KeyChar) Or e.KeyChar = ControlChars.Back Or e.KeyChar = "." Then
                  If e.KeyChar = "." Then
                     ' EditedFormattedValue holds the text before this key. So "12" then "." is
                     ' accepted, "1.2" then "." is rejected, and "." into an empty cell is
                     ' rejected. An accepted dot reaches the end of the function and returns
                     ' False.
                     If dgvASNItem.CurrentRow.Cells(Column_Index).EditedFormattedValue <> "" Then
                        Dim pstrValue As String = dgvASNItem.CurrentRow.Cells(Column_Index).EditedFormattedValue
                        If pstrValue.IndexOf(".") >= 0 Then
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
            Case 1
               If Char.IsNumber(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
                  Return False
               Else
                  Return True
               End If
         End Select

      Catch ex As Exception
         W_Language.W_MSG_Error(ex.Message)
      End Try
   End Function
#Region "Print"
   ''' <summary>
   ''' Has an empty body and no Handles clause, so nothing in this class connects it to a click.
   ''' </summary>
   Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs)
   End Sub
#End Region

End Class
