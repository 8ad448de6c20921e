#Region "dclDefaultSetting"
Partial Public Class frmReserve
    Inherits System.Windows.Forms.Form

End Class
#End Region
