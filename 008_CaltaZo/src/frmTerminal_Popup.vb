''' <summary>
''' Terminal popup (the terminal of a receipt or ASN): the terminals not deleted.
''' </summary>
Public Class frmTerminal_Popup
    Inherits WMS_STD_Master.frmPopup_Base

    ''' <summary>
    ''' These hold the terminal picked in SetSelected and go back to "" in ClearSelected, so an
    ''' empty TerminalIndex means none is chosen.
    ''' </summary>
    Public Property TerminalIndex As String = ""
    Public Property TerminalId As String = ""
    Public Property TerminalName As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "Terminal"
    End Sub

    Protected Overrides Function GetSQL() As String
        ' status_id -1 marks a deleted terminal; the IS NULL test is needed because NULL <> -1 is
        ' not true in SQL, so rows without a status would otherwise drop out.
        Return "SELECT ms_Terminal.Terminal_Index, ms_Terminal.Terminal_ID, ms_Terminal.Terminal_Name FROM ms_Terminal WHERE (ms_Terminal.status_id IS NULL OR ms_Terminal.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_Terminal.Terminal_ID", "ms_Terminal.Terminal_Name"}
    End Function

    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        ' ToString gives "" for a DBNull column, so a missing ID or name reads the same as a
        ' cleared one.
        TerminalIndex = row("Terminal_Index").ToString
        TerminalId = row("Terminal_ID").ToString
        TerminalName = row("Terminal_Name").ToString
    End Sub

    Protected Overrides Sub ClearSelected()
        TerminalIndex = ""
        TerminalId = ""
        TerminalName = ""
    End Sub
End Class
