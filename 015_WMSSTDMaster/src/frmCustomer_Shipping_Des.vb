''' <summary>
''' Add / edit dialog of a consignee (ms_Customer_Shipping) of a customer, chosen in its list (a new one from the
''' customer dialog starts on Customer_Index).
''' SaveType 1 edits the consignee of _Customer_Shipping_Index.
''' </summary>
Public Class frmCustomer_Shipping_Des
    Inherits frmEdit_Base

    Public Property Customer_Index As String = ""
    Public Property CustomerIndex As String = ""

    Public Sub New()
        MyBase.New("ผู้รับสินค้า", "ms_Customer_Shipping", "Customer_Shipping_Index", "Str1", "รหัส", "Customer_Index", "ลูกค้า", "Title", "คำนำหน้า", "Company_Name", "ชื่อ", "Address", "ที่อยู่", "Tel", "โทรศัพท์", "Mobile", "มือถือ")
        UseList("Customer_Index", "SELECT Customer_Index, Customer_Name FROM ms_Customer WHERE ISNULL(status_id, 0) <> -1 ORDER BY Customer_Id")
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
        If SaveType = 0 Then Field("Customer_Index").Text = If(Customer_Index <> "", Customer_Index, CustomerIndex)
    End Sub
End Class
