''' <summary>Master list of ms_DocumentType (main menu).</summary>
Public Class frmMainDocumentType
    Inherits frmMasterList_Base

    Public Sub New()
        ' Three column and caption pairs follow the title, table and index column.
        MyBase.New("ประเภทเอกสาร", "ms_DocumentType", "DocumentType_Index", "DocumentType_Id", "รหัส", "Description", "ชื่อประเภทเอกสาร", "Process_Id", "กระบวนการ")
    End Sub
End Class
