''' <summary>
''' Master list of ms_Route (opened from the main menu): search, and Add / Edit / Delete through
''' its edit dialog. Delete keeps the row with status_id -1.
''' </summary>
Public Class frmMainRoute
    Inherits frmPopup_Base

    Public Sub New()
        MyBase.New()
        Me.Text = "เส้นทาง"
        UseAsMasterList()
    End Sub

    Protected Overrides Function GetSQL() As String
        Return "SELECT * FROM ms_Route WHERE (status_id IS NULL OR status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"Route_No", "Description"}
    End Function

    Protected Overrides Sub AddRecord()
        Dim frm As New frmEdit_Base("เส้นทาง", "ms_Route", "Route_Index", "Route_No", "รหัส", "Description", "ชื่อ", "Comment", "หมายเหตุ")
        frm.SaveType = 0
        frm.ShowDialog()
    End Sub

    Protected Overrides Sub EditRecord(ByVal row As DataRow)
        Dim frm As New frmEdit_Base("เส้นทาง", "ms_Route", "Route_Index", "Route_No", "รหัส", "Description", "ชื่อ", "Comment", "หมายเหตุ")
        frm.SaveType = 1
        frm.RecordIndex = row("Route_Index").ToString
        frm.ShowDialog()
    End Sub

    Protected Overrides Sub DeleteRecord(ByVal row As DataRow)
        frmEdit_Base.DeleteRecord("ms_Route", "Route_Index", row("Route_Index").ToString)
    End Sub
End Class
