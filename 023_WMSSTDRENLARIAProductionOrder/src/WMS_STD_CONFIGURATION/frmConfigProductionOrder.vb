Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' The production-order module's settings dialog (Ctrl+Shift+C on frmProductionOrderView and
    ''' frmProductionOrder): the captions of those screens and the columns of their item grids.
    ''' </summary>
    Public Class frmConfigProductionOrder
        Inherits frmConfigScreen

        Public Sub New()
            MyBase.New(New String(,) {{"frmProductionOrderView", "grdProductionOrderItem"}, {"frmProductionOrder", "grdItemPRO"}})
            Me.Name = "frmConfigProductionOrder"
            Me.Text = "Production Order Configuration"
        End Sub

    End Class

End Namespace
