''' <summary>Master list of ms_billing_Type (main menu).</summary>
Public Class frmMainBillingType
    Inherits frmMasterList_Base

    Public Sub New()
        MyBase.New("ประเภทการวางบิล", "ms_billing_Type", "billing_type_Index", "billing_Id", "รหัส", "Description", "ชื่อประเภทการวางบิล")
    End Sub
End Class
