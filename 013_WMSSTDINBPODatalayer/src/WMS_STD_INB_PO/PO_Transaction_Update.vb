Namespace Global.WMS_STD_INB_PO

    ''' <summary>Purchase-order posting helpers that the program's SO interface imports (Imports
    ''' WMS_STD_INB_PO.PO_Transaction_Update); it calls none of its members.</summary>
    Public Class PO_Transaction_Update
    End Class

End Namespace
