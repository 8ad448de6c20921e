''' <summary>
''' Lets a report screen pick a consignee, meaning a customer shipping record, that belongs to the
''' customer already chosen in UcCustomer1. The button refuses to open the consignee popup until a
''' customer index exists. It then passes that index to the dialog. A returned consignee index
''' rebuilds Customer_Shipping_Object and fills the ID and name boxes; no choice unchecks the box.
''' </summary>
Public Class ucCustomer_Customer_Shipping
    'Customer Shipping Object
    Private _Customer_Shipping_Object As New WMS_STD_Master_Datalayer.ms_Customer_Shipping(WMS_STD_Master_Datalayer.ms_Customer_Shipping.enuOperation_Type.NULL)
    Public Property Customer_Shipping_Object() As WMS_STD_Master_Datalayer.ms_Customer_Shipping
        Get
            Return _Customer_Shipping_Object
        End Get
        Set(ByVal value As WMS_STD_Master_Datalayer.ms_Customer_Shipping)
            _Customer_Shipping_Object = value
        End Set
    End Property

    Private Sub btnConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsignee.Click
        Try
            ' In Visual Basic, comparing Nothing with "" gives True, so the first test already
            ' catches a missing index as well as an empty one.
            If UcCustomer1.Customer_Object.Customer_Index = "" Or UcCustomer1.Customer_Object.Customer_Index Is Nothing Then
                WMS_STD_Master.W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If
            Dim frm As New WMS_STD_Master.frmConsignee_Popup
            ' The popup is given the customer index so that it offers only that customer's
            ' consignees.
            frm.Customer_Index = UcCustomer1.Customer_Object.Customer_Index
            frm.ShowDialog()
            Dim Customer_Shipping_Index As String = ""
            Customer_Shipping_Index = frm.Consignee_Index
            If Customer_Shipping_Index <> "" Then
                chkConsignee.Checked = True
                _Customer_Shipping_Object = New WMS_STD_Master_Datalayer.ms_Customer_Shipping(WMS_STD_Master_Datalayer.ms_Customer_Shipping.enuOperation_Type.NULL)
                _Customer_Shipping_Object.Customer_Index = frm.Customer_Index
                _Customer_Shipping_Object.Customer_Shipping_Index = Customer_Shipping_Index
                ' Str1 carries the consignee ID shown to the user.
                _Customer_Shipping_Object.Str1 = frm.Consignee_ID
                _Customer_Shipping_Object.Company_Name = frm.Consignee_Name
                ' Tag keeps the shipping index next to the displayed ID.
                txtConsignee_ID.Tag = Customer_Shipping_Index
                txtConsignee_Name.Text = frm.Consignee_Name
                txtConsignee_ID.Text = frm.Consignee_ID
            Else
                chkConsignee.Checked = False
            End If
            frm.Close()
            frm.Dispose()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub lblConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblConsignee.Click

    End Sub
End Class
