''' <summary>Data-layer class that frmServiceCharge_Config imports (Imports BelvaLia_Datalayer.DataList); it calls none of its members.</summary>
Public Class DataList
End Class
