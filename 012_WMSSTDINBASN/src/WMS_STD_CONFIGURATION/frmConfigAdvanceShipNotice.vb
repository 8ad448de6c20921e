Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' The advance-ship-notice module's settings dialog (Ctrl+Shift+C on frmASN or frmASNview): the
    ''' captions of both forms and the columns of their grids.
    ''' </summary>
    Public Class frmConfigAdvanceShipNotice
        Inherits frmConfigScreen

        Public Sub New()
            MyBase.New(New String(,) {{"frmASN", "dgvASNItem"}, {"frmASN", "grdPORemain"}, {"frmASN", "grdAsnAlreadyReceipt"}, {"frmASNview", "grdASNView"}})
            Me.Name = "frmConfigAdvanceShipNotice"
            Me.Text = "Advance Ship Notice Configuration"
        End Sub

    End Class

End Namespace
