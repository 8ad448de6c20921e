Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' The packing module's settings dialog (Ctrl+Shift+C on frmPackingView and frmPacking_V2): the
    ''' captions of those screens and the columns of their item grids.
    ''' </summary>
    Public Class frmConfigPacking
        Inherits frmConfigScreen

        Public Sub New()
            MyBase.New(New String(,) {{"frmPackingView", "grdPackingItem"}, {"frmPacking_V2", "grdItem"}})
            Me.Name = "frmConfigPacking"
            Me.Text = "Packing Configuration"
        End Sub

    End Class

End Namespace
