''' <summary>Inventory report helpers that the program's SO interface imports (Imports WMS_STD_RENLARIA_INVENTORY.INVENTORY_Report); it calls none of its members.</summary>
Public Class INVENTORY_Report
End Class
