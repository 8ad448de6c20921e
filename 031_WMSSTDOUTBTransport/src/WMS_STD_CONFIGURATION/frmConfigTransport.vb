Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' Settings of the transport screens: one row of config_Transport per field (volume, weight,
    ''' transport date/time, shipping location). A field whose IsUse is cleared is hidden on the
    ''' manifest and delivery-result screens (tb_TransportManifest.getFieldConfig reads IsUse = 0).
    ''' </summary>
    Public Class frmConfigTransport
        Inherits frmConfigIsUse

        Public Sub New()
            MyBase.New("config_Transport", "Field_Name", "frmConfigTransport", "Transport settings")
        End Sub

    End Class

End Namespace
