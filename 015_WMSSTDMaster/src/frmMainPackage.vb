''' <summary>Master list of the units of ms_Package (main menu); a product's own units (isItem_Package 1) stay with the product.</summary>
Public Class frmMainPackage
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("บรรจุภัณฑ์/หน่วยนับ", "ms_Package", "Package_Index", "Package_Id", "รหัส", "Description", "ชื่อหน่วย")
    End Sub

    Protected Overrides Function GetSQL() As String
        Return MyBase.GetSQL() & " AND (isItem_Package IS NULL OR isItem_Package = 0)"
    End Function

    Protected Overrides Function NewEditForm() As Form
        Return New frmPackage
    End Function
End Class
