''' <summary>Shared withdrawal data of this part that its screens import (Imports WMS_STD_OUTB_WithDraw.W_OUTB_WithDraw_Data); they call none of its members.</summary>
Public Class W_OUTB_WithDraw_Data
End Class
