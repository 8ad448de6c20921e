''' <summary>Add / edit dialog of a province (ms_Province). SaveType 1 edits the province of Province_Index.</summary>
Public Class frmProvince
    Inherits frmEdit_Base

    Public Sub New()
        MyBase.New("จังหวัด", "ms_Province", "Province_Index", "Province_Id", "รหัส", "Province", "จังหวัด")
    End Sub

    Public Property Province_Index() As String
        Get
            Return RecordIndex
        End Get
        Set(ByVal value As String)
            RecordIndex = value
        End Set
    End Property
End Class
