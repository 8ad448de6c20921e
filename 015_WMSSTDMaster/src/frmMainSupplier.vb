''' <summary>Master list of ms_Supplier (main menu).</summary>
Public Class frmMainSupplier
    Inherits frmMasterList_Base

    ''' <summary>
    ''' The even-position entries Supplier_Id, Supplier_Name, address, tel and email are searched;
    ''' each one after them is its caption.
    ''' </summary>
    Public Sub New()
        MyBase.New("ผู้ขาย", "ms_Supplier", "Supplier_Index", "Supplier_Id", "รหัส", "Supplier_Name", "ชื่อผู้ขาย", "address", "ที่อยู่", "tel", "โทรศัพท์", "email", "อีเมล")
    End Sub
End Class
