' Fills a combo box with product types read through ms_ProductType, showing Description and
' returning ProductType_Index as the selected value. A checkbox enables or disables the combo box.
' The list is loaded only when Set_ProductType is called, because the Load and selection handlers
' here are empty.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_STD_Master_Datalayer

Public Class ucProductType
    Public Sub Set_ProductType()
        Dim _W_Product_Type As New WMS_STD_Master_Datalayer.ms_ProductType(ms_ProductType.enuOperation_Type.Other_Type)
        Dim _Datatable As New DataTable
        Try
            ' The binding is dropped before Items.Clear because WinForms throws if Items is
            ' changed while DataSource is set.
            cbProductType.DataSource = Nothing
            cbProductType.Items.Clear()

            ' Results are read from the DataTable property after SearchData has run.
            _W_Product_Type.SearchData("", "")
            _Datatable = _W_Product_Type.DataTable
            ' With no rows, the combo box is left unbound and empty after the clear above.
            If _Datatable.Rows.Count > 0 Then
                cbProductType.DataSource = _Datatable
                cbProductType.DisplayMember = "Description"
                cbProductType.ValueMember = "ProductType_Index"
            Else
                cbProductType.Refresh()
            End If
        Catch ex As Exception
            ' On failure the message is shown and the combo box stays unbound and cleared.
            MessageBox.Show(ex.Message)
        Finally
            _Datatable = Nothing
            _W_Product_Type = Nothing
        End Try
    End Sub

    Private Sub chkProductType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProductType.CheckedChanged
        If (chkProductType.Checked = True) Then
            cbProductType.Enabled = True
        Else
            cbProductType.Enabled = False
            chkProductType.Checked = False
        End If
    End Sub

    Private Sub ucProductType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cbProductType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProductType.SelectedIndexChanged

    End Sub
End Class
