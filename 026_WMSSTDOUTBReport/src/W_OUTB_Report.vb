''' <summary>Shared report data of this part that the withdrawal screens import (Imports WMS_STD_OUTB_Report.W_OUTB_Report); they call none of its members.</summary>
Public Class W_OUTB_Report
End Class
