' Lets a user build a record that ties a customer, a product and a production lot, with an
' optional consignee, description and manufacturing date, and stores it through the master data
' layer. Picker buttons open modal popups. The chosen key is kept in each ID text box's Tag, while
' Text shows the readable ID. Customer and SKU picks are then reloaded from the data layer to fill
' their fields. The consignee picker needs a customer to have been chosen first, and saving checks
' the required fields, calls SaveData, shows a message and closes the form.
Imports WMS_STD_Formula.W_Module
Public Class frmWithdraw_Block_CustomerLot
    ''' <summary>
    ''' Set by the caller before the form is shown and read by the Load handler; it defaults to 0.
    ''' </summary>
    Public SaveType As Integer = 0
    Private _Withdraw_Block_CustomerLot_Index As String = ""
    ''' <summary>
    ''' Key of the record being worked on. The Save button passes it as the first argument to
    ''' saveWithdraw_Block_CustomerLot, and it is empty by default.
    ''' </summary>
    Public Property Withdraw_Block_CustomerLot_Index() As String
        Get
            Return _Withdraw_Block_CustomerLot_Index
        End Get
        Set(ByVal value As String)
            _Withdraw_Block_CustomerLot_Index = value
        End Set
    End Property
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Try
            ' The popup is modal, so Customer_Index is read only after the user closes it. An
            ' empty value means nothing was picked, and the customer fields are cleared.
            Dim FormCustmer_Popup As New frmCustmer_Popup
            FormCustmer_Popup.ShowDialog()
            Dim Customer_Index As String = ""
            Customer_Index = FormCustmer_Popup.Customer_Index
            If Customer_Index <> "" Then
                ' Tag holds the key that getCustomer looks up, so it must be set before that call.
                txtCustomer_Id.Tag = Customer_Index
                getCustomer()
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
            FormCustmer_Popup.Dispose()
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub
    Private Sub btnSku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku.Click
        ' The customer key in txtCustomer_Id.Tag reaches the popup through the constructor and,
        ' when it is not Nothing, through Customer_Index as well.
        Dim _frmProduct_Popup As New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.ADDNEW, txtCustomer_Id.Tag)
        If txtCustomer_Id.Tag IsNot Nothing Then
            _frmProduct_Popup.Customer_Index = txtCustomer_Id.Tag
        End If
        _frmProduct_Popup.ShowDialog()
        If _frmProduct_Popup.Sku_Index <> "" Then
            txtSKU_ID.Tag = _frmProduct_Popup.Sku_Index
            txtSKU_ID.Text = _frmProduct_Popup.Sku_ID
            txtSku_Des.Text = _frmProduct_Popup.Sku_Des_th
            ' getSku reloads the product by its key. The description set just above is replaced by
            ' the record's Str1 column, or all three SKU fields are cleared when no row comes
            ' back.
            getSku()
        Else
            txtSKU_ID.Tag = ""
            txtSKU_ID.Text = ""
            txtSKU_ID.Text = ""
            txtSku_Des.Text = ""
        End If
        _frmProduct_Popup.Dispose()
    End Sub
    ''' <summary>
    ''' Looks up the customer whose Customer_Index equals txtCustomer_Id.Tag and copies the first
    ''' row's key, ID and name into the customer fields. With no row, all three are cleared so Tag
    ''' and Text stay in step.
    ''' </summary>
    Private Sub getCustomer()
        Dim MS_Customer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.GetPopup)
        Dim DT_Customer As New DataTable
        Try
            MS_Customer.getPopup_Customer("Customer_Index", txtCustomer_Id.Tag.ToString)
            DT_Customer = MS_Customer.DataTable
            If DT_Customer.Rows.Count > 0 Then
                txtCustomer_Id.Tag = DT_Customer.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = DT_Customer.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = DT_Customer.Rows(0)("Customer_Name").ToString
            Else
                txtCustomer_Id.Tag = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            MS_Customer = Nothing
            DT_Customer = Nothing
        End Try
    End Sub
    Private Sub getSku()
        Dim MS_Sku As New WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.GetPopup)
        Dim DT_Sku As New DataTable
        Try
            MS_Sku.getPopup_SKU("Sku_Index", txtSKU_ID.Tag.ToString)
            DT_Sku = MS_Sku.DataTable
            If DT_Sku.Rows.Count > 0 Then
                txtSKU_ID.Tag = DT_Sku.Rows(0)("Sku_Index").ToString
                txtSKU_ID.Text = DT_Sku.Rows(0)("Sku_Id").ToString
                txtSku_Des.Text = DT_Sku.Rows(0)("Str1").ToString
            Else
                txtSKU_ID.Tag = ""
                txtSKU_ID.Text = ""
                txtSku_Des.Text = ""
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            MS_Sku = Nothing
            DT_Sku = Nothing
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Required fields are checked on their visible Text in the order customer, product,
            ' lot. The first empty one shows a message, takes focus and stops the save, while
            ' consignee and description may stay empty.
            If txtCustomer_Id.Text.Trim = "" Then
                MessageBox.Show("กรุณากรอกลูกค้า", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtCustomer_Id.Focus()
                Exit Sub
            End If
            If txtSKU_ID.Text.Trim = "" Then
                MessageBox.Show("กรุณากรอกสินค้า", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtSKU_ID.Focus()
                Exit Sub
            End If
            If txtLot.Text.Trim = "" Then
                MessageBox.Show("กรุณากรอก LOT ผลิต", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtLot.Focus()
                Exit Sub
            End If

            ' Keys come from the Tag values set by the pickers, not from the typed text. The order
            ' key and sale order key are sent as empty strings.
            saveWithdraw_Block_CustomerLot(Withdraw_Block_CustomerLot_Index, txtCustomer_Id.Tag, txtSKU_ID.Tag, txtConsignee_ID.Tag, txtLot.Text.Trim, "", txtDes.Text.Trim, "", dtMfg.Value)
            ' This runs inside the Try block, so the form closes only after a save, and stays open
            ' after an error message has been shown.
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves through ms_Withdraw_Block_CustomerLot in Save mode. SaveData receives an empty key,
    ''' the customer, SKU and consignee keys read from the Tag values, the trimmed lot and
    ''' description, empty order fields and dtMfg's date. On success it shows an information message
    ''' and closes the form, and any failure is rethrown to the caller.
    ''' </summary>
    Public Sub saveWithdraw_Block_CustomerLot(ByVal Index As String, _
                                               ByVal CusID As String, _
                                               ByVal SKUID As String, _
                                               ByVal Customer_Shipping_Index As String, _
                                               ByVal PLOT As String, _
                                               ByVal _Order_Index As String, _
                                               ByVal Description As String, _
                                               ByVal SaleOrederIndex As String, _
                                               ByVal mfg As Date)
        Try
            Dim ms_Withdraw_Block_CustomerLot As New WMS_STD_Master_Datalayer.ms_Withdraw_Block_CustomerLot(WMS_STD_Master_Datalayer.ms_Withdraw_Block_CustomerLot.enuOperation_Type.Save)
            ms_Withdraw_Block_CustomerLot.SaveData("", txtCustomer_Id.Tag, txtSKU_ID.Tag, txtConsignee_ID.Tag, txtLot.Text.Trim, "", txtDes.Text.Trim, "", dtMfg.Value)
            W_Language.W_MSG_Information_ByIndex(1)
            Me.Close()
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub

    Private Sub frmWithdraw_Block_CustomerLot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Applies the Thai language setup to the form's controls on load. Errors here are
            ' shown as a message rather than rethrown.
            Dim _W_Language As New W_Language(enmLanguage.Thai)
            _W_Language.SwitchLanguage(Me, -10)
            Select Case SaveType
                Case 0
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub lblConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblConsignee.Click

    End Sub

    Private Sub btnConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsignee.Click
        Try
            ' A consignee can only be picked after a customer, because the popup is filtered by
            ' Customer_Index. Otherwise an information message is shown and no popup opens.
            If txtCustomer_Id.Tag = "" Or txtCustomer_Id.Tag Is Nothing Then
                W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If
            Dim FormConsignee_Popup As New frmConsignee_Popup
            FormConsignee_Popup.Customer_Index = txtCustomer_Id.Tag
            FormConsignee_Popup.ShowDialog()
            Dim _Consignee_Index As String = ""
            _Consignee_Index = FormConsignee_Popup.Consignee_Index
            ' If the popup closes without a pick, the consignee fields keep their earlier values,
            ' unlike the customer and SKU pickers, which clear theirs.
            If _Consignee_Index <> "" Then
                txtConsignee_ID.Tag = _Consignee_Index
                txtConsignee_Name.Text = FormConsignee_Popup.Consignee_Name
                txtConsignee_ID.Text = FormConsignee_Popup.Consignee_ID
            End If
            FormConsignee_Popup.Dispose()
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub
End Class
