''' <summary>
''' List of goods-return orders (pick-up of returned goods, process 27). The transport order
''' screen (frmTOItem) writes process 25 only, so this list has no New or Edit.
''' </summary>
Public Class frmGROView
    Inherits frmTOView

    Public Sub New()
        MyBase.New()
        _Process_Id = 27
        btnNew.Visible = False
        btnEdit.Visible = False
        Me.Name = "frmGROView"
        Me.Text = "Goods return orders"
    End Sub

End Class
