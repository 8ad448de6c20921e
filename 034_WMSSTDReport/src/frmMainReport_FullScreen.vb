''' <summary>
''' The report of frmMainReport shown alone, maximized (its FullScreen button).
''' </summary>
Public Class frmMainReport_FullScreen
    Inherits System.Windows.Forms.Form

    Public CrystalReportViewer1 As New CrystalDecisions.Windows.Forms.CrystalReportViewer

    Public Sub New()
        Me.CrystalReportViewer1.Dock = DockStyle.Fill
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Text = "DALROVEL WMS. Report"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
