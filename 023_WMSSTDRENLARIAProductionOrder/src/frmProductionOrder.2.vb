Partial Public Class frmProductionOrder
    Inherits System.Windows.Forms.Form

End Class
