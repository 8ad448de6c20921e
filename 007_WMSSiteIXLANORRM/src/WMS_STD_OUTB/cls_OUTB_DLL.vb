Namespace Global.WMS_STD_OUTB

    ''' <summary>Shared outbound data that the main menu imports (frmMain.BasicDataMenuHandlers.vb: Imports WMS_STD_OUTB.cls_OUTB_DLL); it calls none of its members.</summary>
    Public Class cls_OUTB_DLL
    End Class

End Namespace
