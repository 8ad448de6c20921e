''' <summary>
''' Imported by WMS_Site_IXLANOR_RM.frmPrintPalletSlip_Barcode_V2; none of its members are called there.
''' </summary>
Public Class clsTransportnData
End Class
