Namespace Global.WMS_STD_CONFIGURATION

    ''' <summary>
    ''' The inventory module's settings dialog (Ctrl+Shift+C on frmReCalculate): the captions of the
    ''' form and the columns of its customer grid.
    ''' </summary>
    Public Class frmConfigINVENTORY
        Inherits frmConfigScreen

        Public Sub New()
            MyBase.New(New String(,) {{"frmReCalculate", "grdCustomer"}})
            Me.Name = "frmConfigINVENTORY"
            Me.Text = "Inventory Configuration"
        End Sub

    End Class

End Namespace
