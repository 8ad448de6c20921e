Namespace Global.WMS_STD_CONFIGURATION
    ''' <summary>
    ''' The memo module's settings dialog (Ctrl+Shift+C on frmMemoMain / frmMemoView): the caption rows
    ''' (config_txtField) and grid-column rows (config_DataGridColumn: header texts, visibility, order) of the
    ''' memo screens, which W_Language reads. The caller applies them again once the dialog closes.
    ''' </summary>
    Public Class frmConfigBillingMemo
        Inherits frmConfigScreen

        Public Sub New()
            MyBase.New(New String(,) {{"frmMemoMain", "dgvMemoDetail"}, {"frmMemoView", "grdMemoItem"}})
            Me.Name = "frmConfigBillingMemo"
            Me.Text = "Memo Configuration"
        End Sub
    End Class
End Namespace
