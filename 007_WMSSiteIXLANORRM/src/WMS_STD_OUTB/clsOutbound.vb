Namespace Global.WMS_STD_OUTB

    ''' <summary>Shared outbound data that the pallet-slip screen imports (frmPrintPalletSlip_Barcode: Imports WMS_STD_OUTB.clsOutbound); it calls none of its members.</summary>
    Public Class clsOutbound
    End Class

End Namespace
