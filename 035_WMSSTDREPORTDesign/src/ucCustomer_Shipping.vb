' Lets the user pick a consignee in a modal popup and keeps the choice both in the form's fields
' and in the ms_Customer_Shipping object exposed by Customer_Shipping_Object. The button handler
' fills the object and the text boxes only when the popup returns a non-empty consignee index.
' Otherwise it unchecks the check box, and that box's handler then blanks both text boxes.
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Public Class ucCustomer_Shipping

#Region "Customer Object"
    ''' <summary>
    ''' Starts as a freshly initialised object so the property has something to return before any
    ''' pick; each successful pick replaces it with a new instance.
    ''' </summary>
    Private _Customer_Shipping_Object As ms_Customer_Shipping = New ms_Customer_Shipping(ms_Customer_Shipping.enuOperation_Type.First_Init)
#End Region
#Region "Property"
    Public Property Customer_Shipping_Object() As ms_Customer_Shipping
        Get
            Return _Customer_Shipping_Object
        End Get
        Set(ByVal Value As ms_Customer_Shipping)
            _Customer_Shipping_Object = Value
        End Set
    End Property
#End Region

#Region "ucCustomer_Load"

    Private Sub ucCustomer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region
#Region "btnCustomer_Click"
    Private Sub btnConsignee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustomer_Shipping.Click
        Try
            Dim frmPopup As New frmConsignee_Popup

            frmPopup.Customer_Index = ""
            ' ShowDialog blocks until the popup closes, so its Consignee_* and Customer_Index
            ' properties are read only after the user has chosen or cancelled.
            frmPopup.ShowDialog()

            Dim Customer_Shipping_Index As String = ""

            Customer_Shipping_Index = frmPopup.Consignee_Index
            If Customer_Shipping_Index <> "" Then
                ' The box is checked before the fields are filled, so its CheckedChanged handler
                ' leaves the values set below in place.
                chkCustomer_Shipping.Checked = True
                ' A new instance is built rather than editing the old one, so a reference a caller
                ' got earlier through the property keeps the previous values.
                _Customer_Shipping_Object = New ms_Customer_Shipping(ms_Customer_Shipping.enuOperation_Type.First_Init)
                _Customer_Shipping_Object.Customer_Index = frmPopup.Customer_Index
                _Customer_Shipping_Object.Customer_Shipping_Index = Customer_Shipping_Index
                _Customer_Shipping_Object.Str1 = frmPopup.Consignee_ID
                _Customer_Shipping_Object.Company_Name = frmPopup.Consignee_Name
                txtCustomer_Shipping_Id.Tag = Customer_Shipping_Index
                txtCustomer_Shipping_Name.Text = frmPopup.Consignee_Name
                txtCustomer_Shipping_Id.Text = frmPopup.Consignee_ID
            Else
                ' Unchecking fires chkCustomer_Shipping_CheckedChanged, which empties both text
                ' boxes.
                chkCustomer_Shipping.Checked = False
            End If
            frmPopup.Close()
            ' Dispose is called after Close because a form shown with ShowDialog is not disposed
            ' when it closes.
            frmPopup.Dispose()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
#End Region

    Private Sub txtCustomer_Shipping_Id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCustomer_Shipping_Id.TextChanged

    End Sub

    Private Sub txtCustomer_Shipping_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCustomer_Shipping_Name.TextChanged

    End Sub

    Private Sub chkCustomer_Shipping_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer_Shipping.CheckedChanged
        If chkCustomer_Shipping.Checked = False Then
            txtCustomer_Shipping_Id.Text = ""
            txtCustomer_Shipping_Name.Text = ""
        End If
    End Sub
End Class
