' User control for picking one SKU through a product popup dialog and keeping the choice. The
' button handler opens the popup and copies its results into the text boxes, the Tag of txtSKUID,
' strSKUIndex and SKU_Shipping_Object, then checks chkSKU. The checkbox handler enables or
' disables the two text boxes and clears their text when unchecked.
Imports WMS_STD_Master

Public Class ucSKU


    Private strSKUIndex As String = ""
    Private _SKU_Shipping_Object As String

    '############## Control Event ##############
    Private Sub btnSku_Popup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSku_Popup.Click
        Try
            ' A blank ID also clears the Tag, so the popup opens with no earlier SKU index.
            If txtSKUID.Text = "" Then
                txtSKUID.Tag = ""
            End If
            Dim frmSKU As frmProduct_Popup = New frmProduct_Popup(frmProduct_Popup.enuOperation_Type.FindWith_Shipping_Object, txtSKUID.Tag)
            frmSKU.ShowDialog()
            frmSKU.Close()

            ' An empty Sku_Index means nothing was picked, so every field is reset and the box
            ' unchecked.
            If frmSKU.Sku_Index = "" Then
                txtSKUID.Text = ""
                txtSKUID.Tag = ""
                txtSKUNameThai.Text = ""
                strSKUIndex = ""
                chkSKU.Checked = False
            Else
                txtSKUID.Text = frmSKU.Sku_ID
                txtSKUID.Tag = frmSKU.Sku_Index
                txtSKUNameThai.Text = frmSKU.Sku_Des_th
                strSKUIndex = frmSKU.Sku_Index
                chkSKU.Checked = True

                ' This is not reset in the empty branch, so it keeps the last picked Thai
                ' description.
                _SKU_Shipping_Object = frmSKU.Sku_Des_th
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkSKU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSKU.CheckedChanged
        If chkSKU.Checked Then
            txtSKUID.Enabled = True
            txtSKUNameThai.Enabled = True
        Else
            txtSKUID.Enabled = False
            txtSKUNameThai.Enabled = False

        End If

        ' Only the displayed text is cleared here; the Tag and strSKUIndex keep the last index.
        If chkSKU.Checked = False Then
            txtSKUID.Text = ""
            txtSKUNameThai.Text = ""
        End If

    End Sub

    Public Property SKU_Shipping_Object() As String
        Get
            Return _SKU_Shipping_Object
        End Get
        Set(ByVal value As String)
            _SKU_Shipping_Object = value
        End Set
    End Property

    Private Sub ucSKU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
