''' <summary>
''' Master list of ms_DistributionCenter (opened from the main menu): search, and Add / Edit / Delete through
''' its edit dialog. Delete keeps the row with status_id -1.
''' </summary>
Public Class frmMainDistributionCenter
    Inherits frmPopup_Base

    Public Sub New()
        MyBase.New()
        Me.Text = "ศูนย์กระจายสินค้า"
        UseAsMasterList()
    End Sub

    Protected Overrides Function GetSQL() As String
        Return "SELECT * FROM ms_DistributionCenter WHERE (status_id IS NULL OR status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"DistributionCenter_Id"}
    End Function

    Protected Overrides Sub AddRecord()
        Dim frm As New frmDistributionCenter
        frm.SaveType = 0
        frm.ShowDialog()
    End Sub

    Protected Overrides Sub EditRecord(ByVal row As DataRow)
        Dim frm As New frmDistributionCenter
        frm.SaveType = 1
        frm.DistributionCenter_Index = row("DistributionCenter_Index").ToString
        frm.ShowDialog()
    End Sub

    Protected Overrides Sub DeleteRecord(ByVal row As DataRow)
        frmEdit_Base.DeleteRecord("ms_DistributionCenter", "DistributionCenter_Index", row("DistributionCenter_Index").ToString)
    End Sub
End Class
