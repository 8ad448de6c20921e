' Fills the handling SKU type combo box from the data layer's handling-type charge rows, showing
' each row's Type column and using its Type_Index as the selected value.
Imports BelvaLia_Datalayer

Partial Public Class frmServiceCharge_Config
    Inherits System.Windows.Forms.Form

    Public Property appStatus As Integer

    Private Sub getSkuType_Handling()
        Try
            Dim dt As New DataTable
            Dim objService_Charge As New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.SelectData)
            objService_Charge.getHandlingType_Charge()
            dt = objService_Charge.GetDataTable

            With cboSkuType_Handling
                .DisplayMember = "Type"
                .ValueMember = "Type_Index"
                ' The display and value columns are set before the table is bound, so the combo
                ' box binds once with those columns.
                .DataSource = dt
            End With

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
