''' <summary>
''' Transport (place) popup.
''' </summary>
Public Class frmTransport_Popup
    Inherits frmPopup_Base

    ''' <summary>
    ''' Filled from the picked row by SetSelected and reset to empty by ClearSelected.
    ''' </summary>
    Public Property Transport_name As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "การขนส่ง"
    End Sub

    Protected Overrides Function GetSQL() As String
        ' Only rows whose status_id is NULL or any value other than -1 are listed, so rows marked
        ' -1 never appear.
        Return "SELECT ms_Transport.Transport_Index, ms_Transport.Transport_Id, ms_Transport.Transport_name FROM ms_Transport WHERE (ms_Transport.status_id IS NULL OR ms_Transport.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_Transport.Transport_Id", "ms_Transport.Transport_name"}
    End Function

    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        Transport_name = row("Transport_name").ToString
    End Sub

    Protected Overrides Sub ClearSelected()
        Transport_name = ""
    End Sub
End Class
