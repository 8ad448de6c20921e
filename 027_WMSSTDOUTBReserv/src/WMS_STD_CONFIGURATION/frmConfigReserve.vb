Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' The reservation module's settings dialog (Ctrl+Shift+C on frmReserve or frmReserveView): the captions
    ''' of both forms and the columns of their grids.
    ''' </summary>
    Public Class frmConfigReserve
        Inherits frmConfigScreen

        Public Sub New()
            MyBase.New(New String(,) {{"frmReserve", "grdReserveItemLocation"}, {"frmReserveView", "grdReserveView"}})
            Me.Name = "frmConfigReserve"
            Me.Text = "Reserve Configuration"
        End Sub

    End Class

End Namespace
