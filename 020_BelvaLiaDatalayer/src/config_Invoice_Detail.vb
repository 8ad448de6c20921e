''' <summary>Data-layer class that frmServiceCharge_Config imports (Imports BelvaLia_Datalayer.config_Invoice_Detail); it calls none of its members.</summary>
Public Class config_Invoice_Detail
End Class
