''' <summary>Withdrawal helpers that the program's pallet-slip screen imports (Imports WMS_STD_OUTB_WithDraw.clsWithDraw); it calls none of its members.</summary>
Public Class clsWithDraw
End Class
