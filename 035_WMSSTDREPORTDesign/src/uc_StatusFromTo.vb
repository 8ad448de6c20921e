' Declares a user control whose load handler takes no action.
Imports WMS_STD_Master

Public Class uc_StatusFromTo
    Private Sub ucStatusFromTo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
