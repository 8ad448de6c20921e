' Adds a Save button click handler to this form's partial class.
Imports WMS_STD_Master_DataLayer
Imports WMS_STD_RENLARIA_Packing_DataLayer
Imports WMS_STD_MasterTableAdapters
Partial Public Class frmPackingToOrder2

    ''' <summary>
    ''' The body is empty, so this handler runs no code when Save is clicked.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

    End Sub

End Class
