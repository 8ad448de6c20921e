''' <summary>
''' Plant popup.
''' </summary>
Public Class frmPlant_PopUp
    Inherits frmPopup_Base

    Public Property Plant_Index As String = ""
    Public Property Plant_Id As String = ""
    Public Property Plant_Des As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "โรงงาน"
    End Sub

    ''' <summary>
    ''' Soft-deleted plants (status_id -1) are left out. The base class appends the search clauses
    ''' after this WHERE.
    ''' </summary>
    Protected Overrides Function GetSQL() As String
        Return "SELECT ms_Plant.Plant_Index, ms_Plant.Plant_Id, ms_Plant.Description FROM ms_Plant WHERE (ms_Plant.status_id IS NULL OR ms_Plant.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_Plant.Plant_Id", "ms_Plant.Description"}
    End Function

    ''' <summary>
    ''' These column names must match the SELECT in GetSQL. The caller reads the three properties
    ''' after ShowDialog returns OK.
    ''' </summary>
    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        Plant_Index = row("Plant_Index").ToString
        Plant_Id = row("Plant_Id").ToString
        Plant_Des = row("Description").ToString
    End Sub

    ''' <summary>
    ''' Runs on load and on Exit, so an empty Plant_Index tells the caller nothing was chosen.
    ''' </summary>
    Protected Overrides Sub ClearSelected()
        Plant_Index = ""
        Plant_Id = ""
        Plant_Des = ""
    End Sub
End Class
