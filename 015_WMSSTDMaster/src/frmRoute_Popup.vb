''' <summary>
''' Route popup.
''' </summary>
Public Class frmRoute_Popup
    Inherits frmPopup_Base

    ''' <summary>
    ''' The caller reads Route_Index and Description after OK. Both are emptied on load and on Exit.
    ''' </summary>
    Public Property Route_Index As String = ""
    Public Property Description As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "เส้นทาง"
    End Sub

    Protected Overrides Function GetSQL() As String
        ' Route_No is fetched and searched but not kept by SetSelected. Soft-deleted routes
        ' (status_id -1) are left out.
        Return "SELECT ms_Route.Route_Index, ms_Route.Route_No, ms_Route.Description FROM ms_Route WHERE (ms_Route.status_id IS NULL OR ms_Route.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_Route.Route_No", "ms_Route.Description"}
    End Function

    ''' <summary>
    ''' The column names must match the SELECT in GetSQL.
    ''' </summary>
    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        Route_Index = row("Route_Index").ToString
        Description = row("Description").ToString
    End Sub

    Protected Overrides Sub ClearSelected()
        Route_Index = ""
        Description = ""
    End Sub
End Class
