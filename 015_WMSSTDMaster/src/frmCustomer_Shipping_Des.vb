''' <summary>
''' Add / edit dialog of a consignee (ms_Customer_Shipping) of the customer Customer_Index.
''' SaveType 1 edits the consignee of _Customer_Shipping_Index.
''' </summary>
Public Class frmCustomer_Shipping_Des
    Inherits frmEdit_Base

    Public Property Customer_Index As String = ""
    Public Property CustomerIndex As String = ""

    Public Sub New()
        MyBase.New("ผู้รับสินค้า", "ms_Customer_Shipping", "Customer_Shipping_Index", "Str1", "รหัส", "Title", "คำนำหน้า", "Company_Name", "ชื่อ", "Address", "ที่อยู่", "Tel", "โทรศัพท์", "Mobile", "มือถือ")
    End Sub

    Public Property _Customer_Shipping_Index() As String
        Get
            Return RecordIndex
        End Get
        Set(ByVal value As String)
            RecordIndex = value
        End Set
    End Property

    Private Sub frmCustomer_Shipping_Des_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FixedValues("Customer_Index") = If(Customer_Index <> "", Customer_Index, CustomerIndex)
    End Sub
End Class
