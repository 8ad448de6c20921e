''' <summary>Master list of ms_Customer (main menu), edited in frmCustomer_Des.</summary>
Public Class frmMainCustomer
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ลูกค้า/เจ้าของสินค้า", "ms_Customer", "Customer_Index", "Customer_Id", "รหัส", "Customer_Name", "ชื่อลูกค้า")
    End Sub

    ''' <summary>
    ''' Customers are edited in frmCustomer_Des instead of the generic dialog.
    ''' </summary>
    Protected Overrides Function NewEditForm() As Form
        Return New frmCustomer_Des
    End Function

    Protected Overrides Sub SetEditRecord(ByVal frm As Form, ByVal pSaveType As Integer, ByVal pIndex As String)
        ' Expects the form from NewEditForm; any other form type makes this cast throw.
        Dim frmCustomer As frmCustomer_Des = CType(frm, frmCustomer_Des)
        frmCustomer.SaveType = pSaveType
        frmCustomer.Customer_Index = pIndex
    End Sub
End Class
