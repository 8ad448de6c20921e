''' <summary>Invoice helper class that frmInvoice imports (Imports BelvaLia.FormulaClass_Invfunction); it calls none of its members.</summary>
Public Class FormulaClass_Invfunction
End Class
