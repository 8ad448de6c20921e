''' <summary>Add / edit dialog of a driver (ms_Driver). SaveType 1 edits the driver of Driver_Index.</summary>
Public Class frmDriver
    Inherits frmEdit_Base

    Public Sub New()
        MyBase.New("พนักงานขับรถ", "ms_Driver", "Driver_Index", "Driver_Id", "รหัส", "Driver_name", "ชื่อ", "Driver_lastname", "นามสกุล", "Driver_License_No", "เลขที่ใบขับขี่", "Tel", "โทรศัพท์", "Mobile", "มือถือ")
    End Sub

    Public Property Driver_Index() As String
        Get
            Return RecordIndex
        End Get
        Set(ByVal value As String)
            RecordIndex = value
        End Set
    End Property
End Class
