' Windows form that hosts a Crystal Reports viewer, CrystalReportViewer1. It carries a report
' name, condition and document index as string properties, and hides the viewer's group tree when
' it loads.
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmReportViewerMain

#Region "Member"
    Dim _Report_Name As String
    Dim _Report_Condition As String
    Dim _Document_Index As String

#End Region

#Region "Properties"
    Public Property Report_Name() As String
        Get
            Return _Report_Name
        End Get
        Set(ByVal Value As String)
            _Report_Name = Value
        End Set
    End Property
    Public Property Report_Condition() As String
        Get
            Return _Report_Condition
        End Get
        Set(ByVal Value As String)
            _Report_Condition = Value
        End Set
    End Property

    Public Property Document_Index() As String
        Get
            Return _Document_Index
        End Get
        Set(ByVal Value As String)
            _Document_Index = Value
        End Set
    End Property

#End Region

#Region "Constructor"
#End Region

#Region "Method"
#End Region

#Region "Event Control"

''' <summary>
''' A failure while hiding the group tree is shown in a message box instead of stopping the form
''' from loading.
''' </summary>
Private Sub frmReportViewerMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CrystalReportViewer1.DisplayGroupTree = False
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
#End Region


End Class
