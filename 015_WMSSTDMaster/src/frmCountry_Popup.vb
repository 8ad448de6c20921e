''' <summary>
''' Country popup.
''' </summary>
Public Class frmCountry_Popup
    Inherits frmPopup_Base

    Public Property CountryIndex As String = ""
    Public Property CountryId As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "ประเทศ"
    End Sub

    Protected Overrides Function GetSQL() As String
        ' Rows with status_id -1 are excluded; a NULL status_id counts as active.
        Return "SELECT ms_Country.Country_Index, ms_Country.Country_Code, ms_Country.Country_Name FROM ms_Country WHERE (ms_Country.status_id IS NULL OR ms_Country.status_id <> -1)"
    End Function

    Protected Overrides Function SearchColumns() As String()
        Return New String() {"ms_Country.Country_Code", "ms_Country.Country_Name"}
    End Function

    ''' <summary>
    ''' CountryId takes Country_Code, not an index; Country_Name is selected by GetSQL but not kept.
    ''' </summary>
    Protected Overrides Sub SetSelected(ByVal row As DataRow)
        CountryIndex = row("Country_Index").ToString
        CountryId = row("Country_Code").ToString
    End Sub

    ''' <summary>
    ''' Both results go back to empty strings.
    ''' </summary>
    Protected Overrides Sub ClearSelected()
        CountryIndex = ""
        CountryId = ""
    End Sub
End Class
