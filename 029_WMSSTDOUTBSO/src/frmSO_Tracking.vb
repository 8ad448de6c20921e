' Lets a user look up sales-order items in a grid, filtered by customer, consignee and order date.
' On load the form fills in a default customer when the custom-setting lookup returns a row, then
' runs a search at once, and the Search button reruns it. The customer and consignee pickers put
' each chosen record's key in the text box Tag and its code and name in the text. SearchSO_Item
' builds its SQL filter from those Tags and the ticked check boxes. The consignee picker needs a
' customer key first, because that key is handed to the dialog.
Imports WMS_STD_OUTB_SO_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Formula
Public Class frmSO_Tracking

#Region "Control"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Dim frmCust As New frmCustmer_Popup
        frmCust.ShowDialog()
        Dim _Index As String = ""
        ' The index is read after the modal dialog returns. An empty index means nothing was
        ' picked, so all three customer fields are cleared.
        _Index = frmCust.Customer_Index

        If _Index <> "" Then
            txtCustomerID.Tag = _Index
            getCustomer()
        Else
            txtCustomerID.Tag = ""
            txtCustomerID.Text = ""
            txtCustomer_Name.Text = ""
        End If
        ' Clears the key whenever the code or name is blank, so no customer key stays behind an
        ' empty display for the filter or the consignee button to use.
        If txtCustomerID.Text = "" Or txtCustomer_Name.Text = "" Then
            txtCustomerID.Tag = ""
        End If

        frmCust.Close()
    End Sub

    ''' <summary>
    ''' Looks up the customer whose key is in the Tag. The first row found refills the key, code and
    ''' name, and no row clears all three. Errors are rethrown to the caller.
    ''' </summary>
    Private Sub getCustomer()
        Dim cus As New ms_Customer(ms_Customer.enuOperation_Type.Popup_ms_Customer_getByIndex)
        Dim dt As New DataTable
        Try
            cus.getPopup_Customer("Customer_Index", txtCustomerID.Tag.ToString)
            dt = cus.DataTable
            If dt.Rows.Count > 0 Then
                txtCustomerID.Tag = dt.Rows(0)("Customer_Index").ToString
                txtCustomerID.Text = dt.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString
            Else
                txtCustomerID.Tag = ""
                txtCustomerID.Text = ""
                txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            cus = Nothing
            dt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Fills the customer fields and ticks the customer filter only when the setting returns a row.
    ''' With no row, the fields and check box keep their current state.
    ''' </summary>
    Public Sub SetDEFAULT_CUSTOMER_INDEX()
        Dim dbMs As New config_CustomSetting
        Dim dt As New DataTable
        Try
            dbMs.GetDEFAULT_CUSTOMER_INDEX()
            dt = dbMs.DataTable
            If dt.Rows.Count > 0 Then
                chkCustomer.Checked = True
                txtCustomerID.Tag = dt.Rows(0)("Customer_Index").ToString
                txtCustomerID.Text = dt.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
            dbMs = Nothing
        End Try
    End Sub

    Private Sub frmSO_Tracking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            grdSOItem.AutoGenerateColumns = False
            ' The default is set before the first search, so the grid opened with the form is
            ' already filtered by that customer.
            SetDEFAULT_CUSTOMER_INDEX()
            SearchSO_Item()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' A checked customer filter needs a customer ID shown before the search runs.
            If chkCustomer.Checked = True Then
                If txtCustomerID.Text = "" Then
                    W_Language.W_MSG_Information("กรุณาเลือกเงือนไขที่ต้องการค้นหา")
                    Exit Sub
                End If
            End If
            SearchSO_Item()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

#Region "Function"
    ''' <summary>
    ''' Each ticked check box appends its own " AND (...)" clause. With none ticked the filter is an
    ''' empty string. The filter is passed unchanged to getSOItem, and its table becomes the grid
    ''' source.
    ''' </summary>
    Private Sub SearchSO_Item()
        Dim db As New Loading_Report_SO
        Dim dt As New DataTable
        Dim lstrWhere As String = ""

        Try
            ' The grid is emptied first, so a failed query leaves no old rows on screen.
            grdSOItem.DataSource = Nothing

            If chkCustomer.Checked = True Then
                ' Single quotes in the key are doubled so that the value stays inside the quoted
                ' SQL literal.
                lstrWhere = lstrWhere & " AND (Customer_Index ='" & Replace(txtCustomerID.Tag, "'", "''") & "') "
            End If
            If chkCustomer_Shipping_Index.Checked = True Then
                lstrWhere = lstrWhere & " AND (Customer_Shipping_Index ='" & Replace(txtConsignee_Id.Tag.Trim, "'", "''") & "') "
            End If
            If chkDate.Checked = True Then
                Dim dDay As Integer = dtpDate.Value.Day
                Dim dMonth As Integer = dtpDate.Value.Month
                Dim dYear As Integer = dtpDate.Value.Year
                ' A year above 2500 is reduced by 543; for example 2567 becomes 2024. A year of
                ' 2500 or less is used as is.
                If dYear > 2500 Then
                    dYear = dYear - 543
                End If
                ' Year, month and day are compared as separate parts, so orders at any time on
                ' that date match.
                lstrWhere = lstrWhere & " AND DatePart(yyyy,VIEW_SO_Tracking.SalesOrder_Date)=" & dYear & "  AND  DatePart(MM,VIEW_SO_Tracking.SalesOrder_Date)=" & dMonth & "  AND  DatePart(dd,VIEW_SO_Tracking.SalesOrder_Date)=" & dDay & "  "
            End If

            db.getSOItem(lstrWhere)
            dt = db.DataTable

            grdSOItem.DataSource = dt
            ' The count label is refreshed before the empty check, so a search with no results
            ' also updates it.
            SetnumRows()

            If dt.Rows.Count = 0 Then
                W_Language.W_MSG_Information("ไม่พบรายการที่ค้นหา")
                Exit Sub
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        Finally
            db = Nothing
            dt = Nothing
        End Try
    End Sub
    Public Sub SetnumRows()
        Dim nSumrow As Integer = 0
        nSumrow = grdSOItem.Rows.Count
        If nSumrow > 0 Then
            lbCountRows.Text = "พบจำนวน " & nSumrow & " รายการ "
        Else
            lbCountRows.Text = "ไม่พบรายการ"
        End If

    End Sub

#End Region

    Private Sub btnCustomer_shipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer_shipping.Click
        Dim fPopup As frmConsignee_Popup
        Dim _Index As String
        Try
            ' The consignee popup is given the customer key, so a customer must be chosen before a
            ' consignee.
            If txtCustomerID.Tag = "" Or txtCustomerID.Tag Is Nothing Then
                W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If
            fPopup = New frmConsignee_Popup
            fPopup.Customer_Index = txtCustomerID.Tag
            fPopup.ShowDialog()
            _Index = ""
            _Index = fPopup.Consignee_Index
            If _Index <> "" Then
                txtConsignee_Id.Tag = _Index
                txtConsignee_Id.Text = fPopup.Consignee_ID
                txtConsignee_Name.Text = fPopup.Consignee_Name
            Else
                txtConsignee_Id.Tag = ""
                txtConsignee_Id.Text = ""
                txtConsignee_Name.Text = ""
            End If
            ' The dialog is closed only after its index, ID and name have been read.
            fPopup.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
End Class
