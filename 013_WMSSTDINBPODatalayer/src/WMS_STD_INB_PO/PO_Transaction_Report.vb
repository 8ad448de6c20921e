Namespace Global.WMS_STD_INB_PO

    ''' <summary>Purchase-order report helpers that the program's SO interface imports (Imports
    ''' WMS_STD_INB_PO.PO_Transaction_Report); it calls none of its members.</summary>
    Public Class PO_Transaction_Report
    End Class

End Namespace
