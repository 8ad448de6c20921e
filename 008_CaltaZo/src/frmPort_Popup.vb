''' <summary>
''' Port popup (origin / destination port of a receipt or ASN): the ports not deleted.
''' </summary>
Public Class frmPort_Popup
    Inherits WMS_STD_Master.frmPopup_Base

    Public Property PortIndex As String = ""
    Public Property PortId As String = ""
    Public Property PortName As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "Port"
    End Sub

    ''' <summary>
    ''' The IS NULL test keeps ports with no status, because in SQL a NULL status_id fails the
    ''' comparison with -1 and would otherwise be dropped.
    ''' </summary>
    Protected Overrides Function GetSQL() As String
        Return "SELECT ms_Port.Port_Index, ms_Port.Port_ID, ms_Port.Port_Name FROM ms_Port WHERE (ms_Port.status_id IS NULL OR ms_Port.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_Port.Port_ID", "ms_Port.Port_Name"}
    End Function

    ''' <summary>
    ''' Columns are read by name, so GetSQL must keep returning Port_Index, Port_ID and Port_Name. A
    ''' DBNull value becomes an empty string.
    ''' </summary>
    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        PortIndex = row("Port_Index").ToString
        PortId = row("Port_ID").ToString
        PortName = row("Port_Name").ToString
    End Sub

    ''' <summary>
    ''' Resets to the same empty strings the properties start with.
    ''' </summary>
    Protected Overrides Sub ClearSelected()
        PortIndex = ""
        PortId = ""
        PortName = ""
    End Sub
End Class
