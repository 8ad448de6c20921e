''' <summary>
''' One filter control placed on a report layout: its name on the form, its user-control type
''' (UCLOCK, UCPRODUCT, ...) and the stored-procedure parameters read from it.
''' </summary>
Public Class config_ReportUserControl
    Private _Control_Name As String
    Private _Control_Type As String
    Private _StoreProc_Parameter As New List(Of config_ReportUserControl_Parameter_Control)

    Public Property Control_Name() As String
        Get
            Return _Control_Name
        End Get
        Set(ByVal value As String)
            _Control_Name = value
        End Set
    End Property
    Public Property Control_Type() As String
        Get
            Return _Control_Type
        End Get
        Set(ByVal value As String)
            _Control_Type = value
        End Set
    End Property
    Public Property StoreProc_Parameter() As List(Of config_ReportUserControl_Parameter_Control)
        Get
            Return _StoreProc_Parameter
        End Get
        Set(ByVal value As List(Of config_ReportUserControl_Parameter_Control))
            _StoreProc_Parameter = value
        End Set
    End Property
End Class
