''' <summary>
''' Master list of ms_Plant (opened from the main menu): search, and Add / Edit / Delete through
''' its edit dialog. Delete keeps the row with status_id -1.
''' </summary>
Public Class frmMainPlant
    Inherits frmPopup_Base

    Public Sub New()
        MyBase.New()
        Me.Text = "โรงงาน"
        UseAsMasterList()
    End Sub

    Protected Overrides Function GetSQL() As String
        Return "SELECT * FROM ms_Plant WHERE (status_id IS NULL OR status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"Plant_Id", "Description"}
    End Function

    Protected Overrides Sub AddRecord()
        Dim frm As New frmEdit_Base("โรงงาน", "ms_Plant", "Plant_Index", "Plant_Id", "รหัส", "Description", "ชื่อ")
        frm.SaveType = 0
        frm.ShowDialog()
    End Sub

    Protected Overrides Sub EditRecord(ByVal row As DataRow)
        Dim frm As New frmEdit_Base("โรงงาน", "ms_Plant", "Plant_Index", "Plant_Id", "รหัส", "Description", "ชื่อ")
        frm.SaveType = 1
        frm.RecordIndex = row("Plant_Index").ToString
        frm.ShowDialog()
    End Sub

    Protected Overrides Sub DeleteRecord(ByVal row As DataRow)
        frmEdit_Base.DeleteRecord("ms_Plant", "Plant_Index", row("Plant_Index").ToString)
    End Sub
End Class
