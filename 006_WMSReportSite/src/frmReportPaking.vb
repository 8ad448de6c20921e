' Shows a packing report in a Crystal Reports viewer. The caller sets Report_Id and Document_Index
' before the form loads. On load, report id 1 builds a dataset with
' Report_Packing.Create_PackingDS from the document index and binds it to a new rptPacking.
Imports WMS_Report_Site.Form_Report


Public Class frmReportPaking
    Dim _Report_Id As Integer

    Private Report_Packing As New Report_Packing()
   
    Private _Document_Index As String

    Public Property Report_Id() As String
        Get
            Return _Report_Id
        End Get
        Set(ByVal value As String)
            ' The string is converted to Integer on assignment, so a non-numeric value fails here.
            _Report_Id = value
        End Set
    End Property

    Public Property Document_Index() As String
        Get
            Return _Document_Index
        End Get
        Set(ByVal value As String)
            _Document_Index = value
        End Set
    End Property
    Private mDS As DataSet
    Public ParameterRPT_1 As String = "" 'column หัว ใบ
    Public ParameterRPT_2 As String = "" 'semi column หัว จำนวนลาน pallet
    Public Customer_Name As String = "" 'ชื่อ ลูกค้า

    Private Sub frmReportPaking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rptDocument As rptPacking

        ' Only id 1 produces a report; any other id leaves the viewer without a source.
        Select Case _Report_Id

            Case 1
                ' ใบประกอบ
                rptDocument = New rptPacking
                mDS = Report_Packing.Create_PackingDS(_Document_Index)
                rptDocument.SetDataSource(mDS)
                CrystalReportViewer1.ReportSource = rptDocument
        End Select

        CrystalReportViewer1.DisplayGroupTree = False
    End Sub
End Class
