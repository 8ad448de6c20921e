''' <summary>Inventory posting helpers that the program's SO interface imports (Imports WMS_STD_RENLARIA_INVENTORY.INVENTORY_Update); it calls none of its members.</summary>
Public Class INVENTORY_Update
End Class
