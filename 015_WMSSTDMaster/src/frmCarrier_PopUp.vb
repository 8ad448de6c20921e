''' <summary>
''' Carrier popup.
''' </summary>
Public Class frmCarrier_PopUp
    Inherits frmPopup_Base

    Public Property Carrier_Index As String = ""
    Public Property Carrier_Id As String = ""
    Public Property Description As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "ผู้ขนส่ง"
    End Sub

    ''' <summary>
    ''' Rows with status_id -1 are left out; rows whose status_id is NULL or any other value are
    ''' listed.
    ''' </summary>
    Protected Overrides Function GetSQL() As String
        Return "SELECT ms_Carrier.Carrier_Index, ms_Carrier.Carrier_Id, ms_Carrier.Description FROM ms_Carrier WHERE (ms_Carrier.status_id IS NULL OR ms_Carrier.status_id <> -1)"
    End Function

    ''' <summary>
    ''' The search columns carry the ms_Carrier prefix used in the query of GetSQL.
    ''' </summary>
    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_Carrier.Carrier_Id", "ms_Carrier.Description"}
    End Function

    ''' <summary>
    ''' Copies the chosen row into the three public properties; ClearSelected resets them to empty
    ''' strings.
    ''' </summary>
    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        Carrier_Index = row("Carrier_Index").ToString
        Carrier_Id = row("Carrier_Id").ToString
        Description = row("Description").ToString
    End Sub

    Protected Overrides Sub ClearSelected()
        Carrier_Index = ""
        Carrier_Id = ""
        Description = ""
    End Sub
End Class
