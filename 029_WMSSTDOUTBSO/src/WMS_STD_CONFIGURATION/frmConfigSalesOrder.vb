Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' The sales-order module's settings dialog (Ctrl+Shift+C on the sales-order list, frmSoView_Update):
    ''' its captions and the columns of its list grid.
    ''' </summary>
    Public Class frmConfigSalesOrder
        Inherits frmConfigScreen

        Public Sub New()
            MyBase.New(New String(,) {{"frmSoView_Update", "grdSOView"}})
            Me.Name = "frmConfigSalesOrder"
            Me.Text = "Sales Order Configuration"
        End Sub

    End Class

End Namespace
