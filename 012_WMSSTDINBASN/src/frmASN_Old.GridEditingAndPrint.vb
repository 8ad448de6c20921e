' Handles editing of the ASN item grid and key filtering for the form's amount text boxes. When a
' grid cell enters edit mode, dgvASNItem_EditingControlShowing attaches txtEdit_Keypress to the
' editing TextBox. txtEdit_Keypress passes keys typed in numeric columns to Check_GrdKeyPress,
' which accepts or suppresses them, and dgvASNItem_CellEndEdit reformats unit price and quantity
' once the edit ends. The subtotal, discount, VAT, deposit and net boxes filter keys through
' CurrencyOnly. btnDelete_Click removes the current row, deleting a stored item through
' AdvanceShipNoticeTransaction first, and getSKU_Package puts a combo box of an SKU's packages
' into a row's Package_Index cell.
Imports System.Data.SqlClient
Imports WMS_STD_Master
Imports WMS_STD_Master.W_Config
Imports WMS_STD_INB_ASN_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master.CurrencyTextBox
Imports WMS_STD_CONFIGURATION
Partial Public Class frmASN_Old
    Inherits System.Windows.Forms.Form

#Region "Enum"
    ''' <summary>
    ''' ประเภทของการ Load หน้าจอนี้
    ''' Defalt = การใช้งานตามปกติ มีการ Dock เพื่อใช้งาน
    ''' Edit = การ load เพื่อแก้ไขข้อมูล
    ''' summit = การ summit หรือบันทึกข้อมูล
    ''' </summary>
    Enum LoadStatus
        Defalt
        Edit
        summit
    End Enum

    'เอาไว้ใช้กำหนดรูปแบบของการทำงานกับฟังก์ชั่นพื้นฐาน
    Public Enum enuOperation_Type
        ADDNEW
        UPDATE
        DELETE
        SEARCH
        CANCEL
        NULL
    End Enum
#End Region

#Region "Grid"

    Private Sub dgvASNItem_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvASNItem.CellEndEdit
        Try
            If dgvASNItem.RowCount < 0 Then Exit Sub
            Dim ColumnIndex As Integer = e.ColumnIndex
            ' Only ColUnitPrice and ColQty are reformatted, for example 1234.5 becomes "1,234.50".
            ' Text that CDbl cannot convert raises an exception, and the Catch shows it through
            ' W_MSG_Error.
            If ColumnIndex = dgvASNItem.CurrentRow.Cells("ColUnitPrice").ColumnIndex Then
                ' An empty or DBNull cell is set to "0.00" instead of being converted, so the
                ' column always holds formatted text after an edit.
                If dgvASNItem.CurrentRow.Cells("ColUnitPrice").Value Is Nothing OrElse IsDBNull(dgvASNItem.CurrentRow.Cells("ColUnitPrice").Value) Then
                    dgvASNItem.CurrentRow.Cells("ColUnitPrice").Value = "0.00"
                Else
                    dgvASNItem.CurrentRow.Cells("ColUnitPrice").Value = CDbl(dgvASNItem.CurrentRow.Cells("ColUnitPrice").Value).ToString("#,##0.00")
                End If
            ElseIf ColumnIndex = dgvASNItem.CurrentRow.Cells("ColQty").ColumnIndex Then
                If dgvASNItem.CurrentRow.Cells("ColQty").Value Is Nothing OrElse IsDBNull(dgvASNItem.CurrentRow.Cells("ColQty").Value) Then
                    dgvASNItem.CurrentRow.Cells("ColQty").Value = "0.00"
                Else
                    dgvASNItem.CurrentRow.Cells("ColQty").Value = CDbl(dgvASNItem.CurrentRow.Cells("ColQty").Value).ToString("#,##0.00")
                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' CurrencyOnly receives the box and the key, and its result goes to Handled, where True drops
    ''' the key before it reaches the text box. The discount, VAT, deposit and net amount handlers
    ''' below work the same way.
    ''' </summary>
    Private Sub txtSubtotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSubtotal.KeyPress
        Try
            e.Handled = CurrencyOnly(txtSubtotal, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub txtDiscount_Percent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount_Percent.KeyPress
        Try
            e.Handled = CurrencyOnly(txtDiscount_Percent, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtDiscount_Amt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount_Amt.KeyPress
        Try
            e.Handled = CurrencyOnly(txtDiscount_Amt, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtVAT_Percent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVAT_Percent.KeyPress
        Try
            e.Handled = CurrencyOnly(txtVAT_Percent, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtVAT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVAT.KeyPress
        Try
            e.Handled = CurrencyOnly(txtVAT, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtDeposit_Amt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDeposit_Amt.KeyPress
        Try
            e.Handled = CurrencyOnly(txtDeposit_Amt, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtNet_Amt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNet_Amt.KeyPress
        Try
            e.Handled = CurrencyOnly(txtNet_Amt, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If dgvASNItem.Rows.Count <= 0 Then Exit Sub
            ' A non-empty ColIndex marks a row that already has a stored item, which must be
            ' deleted through the transaction object. Other rows exist only in the grid and are
            ' removed at once, with no confirmation.
            If Not dgvASNItem.CurrentRow.Cells("ColIndex").Value = "" Then
                ' The transaction object is built in DELETE mode before the question is asked, and
                ' it is released only when the user answers Yes.
                Dim objASNTrans As New AdvanceShipNoticeTransaction(AdvanceShipNoticeTransaction.enuOperation_Type.DELETE, Nothing, Nothing)
                If MessageBox.Show("คุณต้องการลบรายการใช่หรือไม่ ", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    ' The row leaves the grid only when Delete_AdvanceShipNoticeItem reports
                    ' success, so a failed delete keeps the grid matching the stored items.
                    If objASNTrans.Delete_AdvanceShipNoticeItem(dgvASNItem.CurrentRow.Cells("ColIndex").Value) = True Then
                        dgvASNItem.Rows.RemoveAt(dgvASNItem.CurrentRow.Index)
                    End If
                    objASNTrans = Nothing
                End If
            Else
                dgvASNItem.Rows.RemoveAt(dgvASNItem.CurrentRow.Index)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' ค้นข้อมูลมาสร้าง DataGridViewCombobox เพื่อแสดง Package
    ''' </summary>
    ''' <param name="Sku_Index">รหัสสินค้า</param>
    ''' <returns>boolean</returns>
    Private Function getSKU_Package(ByVal Sku_Index As String, ByVal RowIndex As Integer) As Boolean

        Try
            ' The package list for the SKU is loaded by getSKU_Package on ms_SKU and read back
            ' through its DataTable property.
            Dim objSKU As New ms_SKU(ms_SKU.enuOperation_Type.SEARCH)
            Dim dt As New DataTable
            objSKU.getSKU_Package(Sku_Index)
            dt = objSKU.DataTable

            If dt.Rows.Count > 0 Then
                ' Each row gets its own ComboBoxCell with its own DataSource, so rows holding
                ' different SKUs show different package lists.
                Dim cboCell As New DataGridViewComboBoxCell()
                cboCell.DisplayMember = "Package"
                cboCell.ValueMember = "Package_Index"
                cboCell.DataSource = dt
                dgvASNItem.Rows(RowIndex).Cells("Package_Index") = cboCell
                ' The first package becomes the default selection. The value is taken from
                ' Package_Index so that it matches the cell's ValueMember. If the SKU has no
                ' packages, the existing cell is left unchanged.
                dgvASNItem.Rows(RowIndex).Cells("Package_Index").Value = dt.Rows(0).Item("Package_Index").ToString
            End If

            ' True is returned on success and in the Catch, after the error has been shown.
            Return True
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
            Return True
        End Try
    End Function

    Private Sub dgvASNItem_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvASNItem.EditingControlShowing
        Try
            Dim ColName As String
            ColName = dgvASNItem.Columns(dgvASNItem.CurrentCell.ColumnIndex).Name
            ' The SKU button column and the package combo column are skipped, and only the text
            ' editing columns get the key filter.
            If (Not ColName = "Col_Btn_GetSKU" And Not ColName = "Package_Index") Then
                Dim tempTextBox As TextBox = CType(e.Control, TextBox)
                ' The grid reuses its editing control between cells, so the handler is removed
                ' before it is added. This keeps one subscription and avoids running the check
                ' several times for a single key.
                RemoveHandler tempTextBox.KeyPress, AddressOf txtEdit_Keypress
                AddHandler tempTextBox.KeyPress, AddressOf txtEdit_Keypress
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtEdit_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try

            Console.WriteLine("KeyPress " & e.KeyChar.ToString)
            Dim ColumnIndex As String = dgvASNItem.CurrentCell.ColumnIndex
            ' Unit price, quantity, Col_B_For_Vet, Col_Vet, weight, amount and volume all use
            ' decimal format 0. Keys in any other column pass through without filtering.
            Select Case ColumnIndex
                Case dgvASNItem.Columns("ColUnitPrice").Index
                    e.Handled = Check_GrdKeyPress(0, e, ColumnIndex)
                Case dgvASNItem.Columns("ColQty").Index
                    e.Handled = Check_GrdKeyPress(0, e, ColumnIndex)
                Case dgvASNItem.Columns("Col_B_For_Vet").Index
                    e.Handled = Check_GrdKeyPress(0, e, ColumnIndex)
                Case dgvASNItem.Columns("Col_Vet").Index
                    e.Handled = Check_GrdKeyPress(0, e, ColumnIndex)
                Case dgvASNItem.Columns("ColWeight").Index
                    e.Handled = Check_GrdKeyPress(0, e, ColumnIndex)
                Case dgvASNItem.Columns("ColAmount").Index
                    e.Handled = Check_GrdKeyPress(0, e, ColumnIndex)
                Case dgvASNItem.Columns("ColVolume").Index
                    e.Handled = Check_GrdKeyPress(0, e, ColumnIndex)

            End Select

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' ใส่ค่าให้กับ Grid 
    ''' </summary>
    ''' <param name="format">0 = Decimal , 1 Interger</param>
    ''' <param name="Column_Index">เลขที่ Index ของ Grid</param>
    Public Function Check_GrdKeyPress(ByVal format As Integer, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal Column_Index As Integer) As Boolean
        Try
            ' A True result means the key is suppressed and False means it is accepted. A format
            ' other than 0 or 1 leaves the Select without a Return, so the function gives the
            ' Boolean default False and the key is accepted.
            Select Case format
                Case 0
                    ' Format 0 accepts digits, Backspace and the decimal point. Any other key
                    ' returns True and is dropped.
                    If Char.IsNumber(e.KeyChar) Or e.KeyChar = ControlChars.Back Or e.KeyChar = "." Then
                        If e.KeyChar = Microsoft.VisualBasic.Chr(46) Then
                            ' EditedFormattedValue is the cell text before this key is applied. A
                            ' point is refused when the cell is empty or already holds a point.
                            ' For example, with "12" the point falls through and is accepted,
                            ' giving "12.", and a second point is refused.
                            If Not dgvASNItem.CurrentRow.Cells(Column_Index).EditedFormattedValue = "" Then
                                Dim Number As String = dgvASNItem.CurrentRow.Cells(Column_Index).EditedFormattedValue
                                If Number.IndexOf(".") >= 0 Then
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
                    ' Format 1 accepts only digits and Backspace, so no decimal point can be
                    ' typed.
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
#End Region

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
    End Sub

End Class
