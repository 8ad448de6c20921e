''' <summary>
''' Master list of ms_Customer_Shipping_Location (opened from the main menu): search, and Add / Edit / Delete through
''' its edit dialog. Delete keeps the row with status_id -1.
''' </summary>
Public Class frmMainCustomer_Shipping_Location
    Inherits frmPopup_Base

    Public Sub New()
        MyBase.New()
        Me.Text = "สถานที่ส่งสินค้า"
        UseAsMasterList()
    End Sub

    Protected Overrides Function GetSQL() As String
        Return "SELECT * FROM ms_Customer_Shipping_Location WHERE (status_id IS NULL OR status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"Customer_Shipping_Location_Id"}
    End Function

    Protected Overrides Sub AddRecord()
        Dim frm As New frmCustomer_Shipping_Location_V2
        frm.SaveType = 0
        frm.ShowDialog()
    End Sub

    Protected Overrides Sub EditRecord(ByVal row As DataRow)
        Dim frm As New frmCustomer_Shipping_Location_V2
        frm.SaveType = 1
        frm.Customer_Shipping_Location_Index = row("Customer_Shipping_Location_Index").ToString
        frm.ShowDialog()
    End Sub

    Protected Overrides Sub DeleteRecord(ByVal row As DataRow)
        frmEdit_Base.DeleteRecord("ms_Customer_Shipping_Location", "Customer_Shipping_Location_Index", row("Customer_Shipping_Location_Index").ToString)
    End Sub
End Class
