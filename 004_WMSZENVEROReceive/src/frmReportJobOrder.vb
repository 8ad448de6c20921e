' The receive module's report viewer: shows the report the caller hands it in CrystalReportViewer1,
' or, when it is opened for a document (Report_Id 1, Document_Index), the order's printout
' (ORD_PrintOut) with the company header the caller filled in.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmReportJobOrder
    Inherits System.Windows.Forms.Form

    Friend WithEvents CrystalReportViewer1 As New CrystalDecisions.Windows.Forms.CrystalReportViewer

    ''' <summary>
    ''' Only the value 1 makes the load build the order printout. Any other value leaves the viewer
    ''' showing whatever source the caller assigned.
    ''' </summary>
    Public Property Report_Id As Integer
    Public Property Document_Index As String = ""
    Public Property Company_Name As String = ""
    Public Property Address As String = ""
    Public Property Postcode As String = ""
    Public Property Tel As String = ""
    Public Property Fax As String = ""
    Public Property Mobile As String = ""
    Public Property Email As String = ""
    Public Property District As String = ""
    Public Property Province As String = ""
    Public Property Image_LoGo As String = ""

    Public Sub New()
        Me.Text = "Report"
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.WindowState = FormWindowState.Maximized
        CrystalReportViewer1.Dock = DockStyle.Fill
        Me.Controls.Add(CrystalReportViewer1)
    End Sub

    Private Sub frmReportJobOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A ReportSource the caller assigned before Load takes precedence, and the load then
            ' builds nothing.
            If CrystalReportViewer1.ReportSource IsNot Nothing OrElse Report_Id <> 1 Then Exit Sub
            ' Document_Index has its quotes doubled before it goes into the "And Order_Index"
            ' filter handed to GetReportInfo.
            Dim Report As ReportDocument = New WMS_STD_Master.config_Report().GetReportInfo("ORD_PrintOut", "And Order_Index ='" & Replace(Document_Index, "'", "''") & "'")
            ' Each pair holds a report parameter name and the property of the same name. A header
            ' field the caller left unset is passed as "".
            For Each Parameter As String() In New String()() {New String() {"Company_Name", Company_Name}, New String() {"Address", Address}, New String() {"Postcode", Postcode}, New String() {"Tel", Tel}, New String() {"Fax", Fax}, New String() {"Mobile", Mobile}, New String() {"Email", Email}, New String() {"District", District}, New String() {"Province", Province}, New String() {"Image_LoGo", Image_LoGo}}
                Report.SetParameterValue(Parameter(0), Parameter(1))
            Next
            CrystalReportViewer1.ReportSource = Report
        Catch ex As Exception
            ' If building the report or setting a parameter fails, the message is shown and the
            ' viewer keeps no source.
            W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
