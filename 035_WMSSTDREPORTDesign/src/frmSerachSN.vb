' Provides a search form for serial-number items. The user ticks filter checkboxes and picks a
' customer, consignee and product through popup forms; each chosen key is kept in a text box's
' Tag, while the Text shows the readable ID and name. On load the form fills the product-type
' combo and preloads a configured default customer. Search turns every ticked filter into an AND
' clause for Search_SN.getSNItem and binds the returned table to grdSNItem. The consignee popup
' needs a customer Tag first, and Export copies the grid's visible columns and rows into a new
' Excel worksheet.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports System.Threading

''' <summary>
''' The Tags of txtCustomerID, txtConsignee_Id and txtSKU_ID hold the index keys that SearchSN puts
''' into its conditions; their Text is only for display.
''' </summary>
Public Class frmSerachSN

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the product popup with the current customer's index, passed both to the constructor
    ''' and to Customer_Index, then reads the chosen product back once the dialog returns.
    ''' </summary>
    Private Sub btnSku_Popup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku_Popup.Click
        Try
            Dim frmPopup = New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, CStr(Me.txtCustomerID.Tag))
            frmPopup.Customer_Index = CStr(Me.txtCustomerID.Tag)
            frmPopup.ShowDialog()
            frmPopup.Close()
            ' A returned Sku_Index fills the SKU Tag that SearchSN filters on, plus the ID and
            ' English description; otherwise all three are cleared so no stale key remains.
            If frmPopup.Sku_Index <> "" Or frmPopup.Sku_Index IsNot Nothing Then
                Me.txtSKU_ID.Tag = frmPopup.Sku_Index
                Me.txtSKU_ID.Text = frmPopup.Sku_ID
                Me.txtSku_Name.Text = frmPopup.Sku_Des_eng
            Else
                Me.txtSKU_ID.Tag = ""
                Me.txtSKU_ID.Text = ""
                Me.txtSku_Name.Text = ""
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Loads one customer by the index already stored in txtCustomerID.Tag, so the Tag must be set
    ''' before the call because ToString is called on it. The first returned row fills the Tag, ID
    ''' and name; no row clears all three. Exceptions are rethrown to the caller.
    ''' </summary>
    Private Sub GetCustomer()
        Dim objCustomer As New ms_Customer(ms_Customer.enuOperation_Type.Search)
        Dim dt As New DataTable
        Try
            objCustomer.getPopup_Customer("Customer_Index", Me.txtCustomerID.Tag.ToString)
            dt = objCustomer.DataTable
            If dt.Rows.Count > 0 Then
                Me.txtCustomerID.Tag = dt.Rows(0)("Customer_Index").ToString()
                Me.txtCustomerID.Text = dt.Rows(0)("Customer_Id").ToString
                Me.txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString
            Else
                Me.txtCustomerID.Tag = ""
                Me.txtCustomerID.Text = ""
                Me.txtCustomer_Name.Text = ""

            End If
        Catch ex As Exception
            Throw ex
        Finally
            objCustomer = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Shows the customer popup and treats an empty Customer_Index as "nothing chosen", which
    ''' clears the customer fields.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Dim frm As New frmCustmer_Popup
        frm.ShowDialog()
        Dim Customer_Index As String = ""
        Customer_Index = frm.Customer_Index
        If Customer_Index <> "" Then
            Me.txtCustomerID.Tag = Customer_Index
            GetCustomer()
        Else
            Me.txtCustomerID.Tag = ""
            Me.txtCustomerID.Text = ""
            Me.txtCustomer_Name.Text = ""
        End If
        ' After the lookup, a missing ID or name also drops the Tag, so a key is never kept
        ' without both a visible ID and name.
        If Me.txtCustomerID.Text = "" Or Me.txtCustomer_Name.Text = "" Then
            Me.txtCustomerID.Tag = ""
        End If
        frm.Close()
    End Sub

    ''' <summary>
    ''' Picks a consignee for the selected customer. Without a customer Tag it shows information
    ''' message 8 and stops before opening the popup.
    ''' </summary>
    Private Sub btnCustomer_shipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer_shipping.Click
        Try
            If Me.txtCustomerID.Tag = "" Or Me.txtCustomerID.Tag Is Nothing Then
                W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If

            Dim frm As New frmConsignee_Popup
            ' The popup gets the customer index so its list is tied to that customer.
            frm.Customer_Index = Me.txtCustomerID.Tag
            frm.ShowDialog()
            Dim Consignee_Index As String = ""
            Consignee_Index = CStr(frm.Consignee_Index)
            If Consignee_Index <> "" Then
                Me.txtConsignee_Id.Tag = Consignee_Index
                Me.txtConsignee_Id.Text = CStr(frm.Consignee_ID)
                Me.txtConsignee_Name.Text = CStr(frm.Consignee_Name)
            Else
                Me.txtConsignee_Id.Tag = ""
                Me.txtConsignee_Id.Text = ""
                Me.txtConsignee_Name.Text = ""
            End If
            frm.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Reads the configured default customer. If a row comes back, it ticks chkCustomer, which also
    ''' enables the customer button through chkCustomer_CheckedChanged, and fills the three customer
    ''' fields. With no row, the form is left as it was.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim objconfig As New config_CustomSetting
        Dim dt As New DataTable
        Try
            objconfig.GetDEFAULT_CUSTOMER_INDEX()
            dt = objconfig.DataTable
            If dt.Rows.Count > 0 Then
                Me.chkCustomer.Checked = True
                Me.txtCustomerID.Tag = dt.Rows(0)("Customer_Index").ToString()
                Me.txtCustomerID.Text = dt.Rows(0)("Customer_Id").ToString
                Me.txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally
            dt = Nothing
            objconfig = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Turning off AutoGenerateColumns keeps the grid to its designed columns when SearchSN binds a
    ''' table. The product-type combo is filled before the default customer is applied.
    ''' </summary>
    Private Sub frmSerachSN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            grdSNItem.AutoGenerateColumns = False
            Set_ProductType()
            SetDEFAULT_CUSTOMER_INDEX()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#Region "Search"

    ''' <summary>
    ''' Search runs only while chkCustomer is ticked and a customer ID is shown. With the box
    ''' unticked, the click does nothing; with it ticked but empty, a message is shown and the
    ''' search is skipped.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            If Me.chkCustomer.Checked = True Then
                If Me.txtCustomerID.Text = "" Then
                    W_Language.W_MSG_Information("กรุณาเลือกเงือนไขที่ต้องการค้นหา")
                    Exit Sub
                End If
                SearchSN()
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Builds strCondition from each ticked filter, in a fixed order: customer, consignee, serial
    ''' number, sales order, SKU, product type. Each clause starts with " AND", so the string is
    ''' either empty or a chain of AND clauses passed as one value to getSNItem. The resulting table
    ''' is bound to the grid, and the row label is refreshed.
    ''' </summary>
    Private Sub SearchSN()
        Dim objSN As New Search_SN
        Dim dt As New DataTable
        Dim strCondition As String = ""
        Try
            ' Clearing the DataSource first means an exception later in the method leaves the grid
            ' empty instead of showing earlier results.
            Me.grdSNItem.DataSource = Nothing

            If Me.chkCustomer.Checked = True Then
                ' Single quotes are doubled so the value stays inside the SQL literal; a serial
                ' number typed as AB'1 becomes (Serial_No ='AB''1'). Customer and consignee filter
                ' on the index in the Tag, not the displayed ID.
                strCondition = strCondition & " AND (Customer_Index ='" & Me.txtCustomerID.Tag.trim.Replace("'", "''") & "') "
            End If

            If Me.chkCustomer_Shipping_Index.Checked = True Then
                strCondition = strCondition & " AND (Customer_Shipping_Index ='" & Me.txtConsignee_Id.Tag.Trim.Replace("'", "''") & "') "
            End If

            If Me.chkSN.Checked = True Then
                strCondition = strCondition & " AND (Serial_No ='" & Me.txtSN.Text.Trim.Replace("'", "''") & "') "
            End If
            If Me.chkSalesOrder.Checked = True Then
                strCondition = strCondition & " AND (SalesOrder_No ='" & Me.txtSalesOrder.Text.Trim.Replace("'", "''") & "') "
            End If
            If Me.chkSku.Checked = True Then
                strCondition = strCondition & " AND (SKU_Index ='" & Me.txtSKU_ID.Tag.trim.Replace("'", "''") & "') "
            End If
            If Me.chkProductType.Checked = True Then    'เพิ่ม ประเภทสินค้า
                ' Convert.ToString turns a Nothing SelectedValue into an empty string, so an
                ' unbound combo still yields a clause instead of an exception.
                strCondition = strCondition & " AND (ProductType_Index ='" & Convert.ToString(Me.cboProducttype.SelectedValue).Replace("'", "''") & "') "
            End If
            objSN.getSNItem(strCondition)
            dt = objSN.DataTable
            Me.grdSNItem.DataSource = dt
            ' SetnumRows runs before the empty-result check, so the label is updated in both cases
            ' before the message appears.
            SetnumRows()
            If dt.Rows.Count = 0 Then
                W_Language.W_MSG_Information("ไม่พบรายการที่ค้นหา")
                Exit Sub
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        Finally
            objSN = Nothing
            dt = Nothing

        End Try

    End Sub
    ''' <summary>
    ''' Shows how many rows the grid holds: with 3 rows the label reads the count text with 3, and
    ''' with 0 it shows the not-found text.
    ''' </summary>
    Public Sub SetnumRows()
        Dim Count As Integer = 0
        Count = Me.grdSNItem.Rows.Count
        If Count > 0 Then
            Me.lbCountRows.Text = "พบจำนวน " & CStr(Count) & " รายการ "
        Else
            Me.lbCountRows.Text = "ไม่พบรายการ"
        End If
    End Sub

#Region "Comboกลุ่มสินค้า"
    ''' <summary>
    ''' Fills the product-type combo from SearchData with empty filters. Description is shown, and
    ''' ProductType_Index is the value that SearchSN reads through SelectedValue. With no rows, the
    ''' combo is left unbound.
    ''' </summary>
    Public Sub Set_ProductType()
        Dim objProG As New ms_ProductType(ms_ProductType.enuOperation_Type.Search)
        Dim dt As New DataTable
        Try
            Me.cboProducttype.Items.Clear()
            objProG.SearchData("", "")
            dt = objProG.DataTable
            If dt.Rows.Count > 0 Then
                Me.cboProducttype.DataSource = dt
                Me.cboProducttype.DisplayMember = "Description"
                Me.cboProducttype.ValueMember = "ProductType_Index"
            Else
                Me.cboProducttype.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            objProG = Nothing
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Each checkbox handler below enables only the control that supplies that filter's value and
    ''' disables it when the box is cleared. The SKU box controls the product popup button.
    ''' </summary>
    Private Sub chkSku_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSku.CheckedChanged
        Try

            If Me.chkSku.Checked = True Then
                Me.btnSku_Popup.Enabled = True
            Else
                Me.btnSku_Popup.Enabled = False
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' The customer box gates the customer popup button, which also gives the consignee popup the
    ''' customer it needs.
    ''' </summary>
    Private Sub chkCustomer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        Try
            If Me.chkCustomer.Checked = True Then
                Me.btnSeachCustomer.Enabled = True
            Else
                Me.btnSeachCustomer.Enabled = False
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try

    End Sub

    Private Sub chkCustomer_Shipping_Index_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCustomer_Shipping_Index.CheckedChanged
        Try
            If Me.chkCustomer_Shipping_Index.Checked = True Then
                Me.btnCustomer_shipping.Enabled = True
            Else
                Me.btnCustomer_shipping.Enabled = False

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Sales order and serial number are typed, so their text boxes are enabled instead of a popup
    ''' button.
    ''' </summary>
    Private Sub chkSalesOrder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSalesOrder.CheckedChanged
        Try
            If Me.chkSalesOrder.Checked = True Then
                Me.txtSalesOrder.Enabled = True
            Else
                Me.txtSalesOrder.Enabled = False

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkSN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSN.CheckedChanged
        Try
            If Me.chkSN.Checked = True Then
                Me.txtSN.Enabled = True
            Else
                Me.txtSN.Enabled = False

            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub
#End Region

#Region "Exports"
    ''' <summary>
    ''' A new empty DataGridView is replaced by grdSNItem when the export button can be selected,
    ''' and the chosen grid is passed to ExportToExcel.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try

            Dim dtgrd As New DataGridView
            If Me.btnExport.CanSelect = True Then
                dtgrd = Me.grdSNItem
            End If
            ExportToExcel(dtgrd)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Writes a visible Excel sheet. The title goes in D2 and the customer label and name in B3;
    ''' column headers start at row 4 and data starts at row 5, one sheet row per grid row. The
    ''' thread culture saved here is restored in Finally even when an error is rethrown.
    ''' </summary>
    Private Sub ExportToExcel(ByVal grdExport As DataGridView)
        Dim oldCulture As System.Globalization.CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            Dim i3 As Integer = 0
            Dim intRow As Integer = 2
            Dim xlsApp As New Microsoft.Office.Interop.Excel.Application()
            Dim ThreadSt As System.Threading.Thread = Thread.CurrentThread()
            ' The culture is switched to en-US before any workbook call, because Excel automation
            ' can fail under some non-English thread cultures. It is restored when the export ends.
            ThreadSt.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            xlsApp.Visible = True

            Dim xlsBook As Microsoft.Office.Interop.Excel.Workbook = xlsApp.Workbooks.Add
            Dim xlsSheet As Microsoft.Office.Interop.Excel.Worksheet = xlsBook.Worksheets(1)

            '-----header-----
            Dim Index As Integer = 0
            Dim intRowStart As Integer = 2
            Dim intSumTotalPrice As Integer = 0

            With xlsSheet
                ' Every column on the sheet gets the same width of 22.
                .Columns.ColumnWidth = 22
                .Range("D" & intRow.ToString).Value = " รายงาน S/N "
                .Range("D" & intRow.ToString).Font.Color = RGB(0, 0, 0)
                .Range("D" & intRow.ToString).Font.Bold = True
                .Range("D" & intRow.ToString).Font.Size = 14

                intRow = intRow + 1
                .Range("B" & intRow.ToString).Value = Me.chkCustomer.Text & " : " & Me.txtCustomer_Name.Text.ToString()
                .Range("B" & intRow.ToString).Font.Color = RGB(0, 0, 0)
                .Range("B" & intRow.ToString).Font.Bold = True
                .Range("B" & intRow.ToString).Font.Size = 14

                intRow = intRow + 1
                Dim i As Integer = 0
                ' Letters start at 65 ("A") and advance only for visible columns, so hidden
                ' columns leave no gaps. With grid columns 0 visible, 1 hidden and 2 visible, the
                ' headers land in A and B.
                Dim i2 As Integer = 65
                Dim ColName As String = "A"
                For i = 0 To grdExport.ColumnCount - 1
                    ColName = Chr(i2)

                    If grdExport.Columns(i).Visible = False Then
                        Continue For
                    End If

                    .Range(ColName & intRow.ToString).Value = grdExport.Columns(i).HeaderText
                    .Range(ColName & intRow.ToString).Font.Color = RGB(0, 0, 0)
                    .Range(ColName & intRow.ToString).Font.Size = 9
                    .Range(ColName & intRow.ToString).Font.Bold = True
                    ' Header cells are bold, size 9, on a grey fill, which separates them from the
                    ' data rows.
                    .Range(ColName & intRow.ToString).Interior.Color = RGB(192, 192, 192)

                    i2 = i2 + 1
                Next

                intRow = intRow + 1

                Dim temp_Datatable As New DataTable
                temp_Datatable = grdExport.DataSource
                Dim intCurrrentRow As Integer = 0
                For Rows = 0 To grdExport.RowCount - 1

                    Dim i4 As Integer = 0
                    Dim i5 As Integer = 65
                    Dim ColName2 As String = "A"
                    ' The letter counter restarts at "A" for each row and skips hidden columns in
                    ' the same way as the headers, so each value lines up under its header.
                    For i4 = 0 To grdExport.ColumnCount - 1

                        ColName2 = Chr(i5)

                        If grdExport.Columns(i4).Visible = False Then
                            Continue For
                        End If

                        Dim CellValue As String = ""
                        ' A cell whose Value is Nothing is written as an empty string; any other
                        ' value is written through ToString.
                        If (grdExport.Rows(Rows).Cells(i4).Value Is Nothing) = False Then
                            CellValue = grdExport.Rows(Rows).Cells(i4).Value.ToString
                        Else
                            CellValue = ""
                        End If
                        .Range(ColName2 & intRow.ToString).Value = CellValue
                        .Range(ColName2 & intRow.ToString).Font.Size = 9
                        i5 = i5 + 1
                    Next
                    intRow = intRow + 1
                Next

            End With


        Catch ex As Exception
            ' The exception goes back to btnExport_Click, which shows its message.
            Throw ex
        Finally
            Thread.CurrentThread.CurrentCulture = oldCulture
        End Try

    End Sub
#End Region
End Class
