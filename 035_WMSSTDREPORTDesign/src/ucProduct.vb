' Lets the user pick one product through a popup dialog, and keeps the choice both in the visible
' text boxes and in the product object exposed by Product_Object. Clicking the popup button opens
' the dialog seeded with the typed id. If a product comes back, the object is replaced and the
' checkbox is ticked; if nothing is chosen, the checkbox is unticked. Unticking clears the visible
' id and name, but leaves Product_Object and the id box's Tag unchanged.
Imports System.Data.SqlClient
Imports WMS_STD_Master_Datalayer

Public Class ucProduct
    ''' <summary>
    ''' Starts as an empty object, so Product_Object is not Nothing before any pick unless a caller
    ''' assigns Nothing.
    ''' </summary>
    Private _Product_Object As New WMS_STD_Master_Datalayer.ms_Product(ms_Product.enuOperation_Type.Other_Type)

    Public Property Product_Object() As WMS_STD_Master_Datalayer.ms_Product
        Get
            Return Me._Product_Object
        End Get
        Set(ByVal value As WMS_STD_Master_Datalayer.ms_Product)
            Me._Product_Object = value
        End Set
    End Property

    Private Sub btnProduct_Popup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProduct_Popup.Click
        Try
            Dim _Form As New WMS_STD_Master.frmProduct_Popup(WMS_STD_Master.frmProduct_Popup.enuOperation_Type.Other_Type, txtProduct_Id.Text)
            _Form.ShowDialog()
            ' An empty Sku_Index is taken to mean the dialog closed without a product being
            ' chosen.
            If _Form.Sku_Index <> "" Then
                chkProduct.Checked = True
                ' A fresh object replaces the old one, so no field from an earlier pick carries
                ' over.
                _Product_Object = New WMS_STD_Master_Datalayer.ms_Product(ms_Product.enuOperation_Type.Other_Type)
                _Product_Object.Product_Index = _Form.Sku_Index
                _Product_Object.Product_Id = _Form.Sku_ID
                _Product_Object.Product_Name_th = _Form.ProductName

                txtProduct_Id.Text = _Form.Sku_ID
                ' The name box shows Sku_Des_eng, while the object stores ProductName, so the two
                ' can differ.
                txtProduct_Name.Text = _Form.Sku_Des_eng
                txtProduct_Id.Tag = _Form.Sku_Index
            Else
                ' If the box was ticked, this fires chkProduct_CheckedChanged, which blanks both
                ' text boxes; if it was already unticked, no event fires and the text stays.
                chkProduct.Checked = False
            End If
            _Form.Dispose()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub ucProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub chkProduct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProduct.CheckedChanged
        If (chkProduct.Checked = False) Then
            txtProduct_Id.Text = ""
            txtProduct_Name.Text = ""
        End If
    End Sub

End Class
