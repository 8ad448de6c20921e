' Shows a Crystal Reports chart in the form's viewer, with the report chosen by the Report_Name
' property when the form loads. Report_Name and Document_Index must be set before the form is
' shown, because the Load handler reads them once. The two pie charts fill a Percent_Graph column
' on each row with that row's share of the summed percentage column before the data is bound. A
' name that matches no case leaves the viewer without a report source.
Imports GarteMex
Public Class frmChartReport

    Dim _Report_Name As String = ""
    Dim _Document_Index As String
    Dim objReportQuery As New Report_Basic_Data
    Dim mDS As Data.DataSet

    Public Property Report_Name() As String
        Get
            Return _Report_Name
        End Get
        Set(ByVal value As String)
            _Report_Name = value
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

    Private Sub testGran_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Select Case _Report_Name
            Case "rptBar_SpaceUsedByWH"
                Dim Rpt As New rptBar_SpaceUsedByWH
                ' Document_Index is used only by the bar chart, as the argument to its data query.
                mDS = objReportQuery.Report_Location(_Document_Index)
                Rpt.SetDataSource(mDS)

                Me.CrystalReportViewer1.ReportSource = Rpt
            Case "rptPie_SpaceUsedByProductType"
                Dim Rpt As New rptPieSpaceUsedByProductType_Eng
                mDS = objReportQuery.reportSpaceUsedByProductType
                Dim Sum_Percent_All_ProductType As Double = 0
                ' The "1=1" filter makes Compute sum the column over every row. It returns DBNull
                ' when the table has no rows or the column holds only nulls.
                Dim objSum_ProductType As Object = mDS.Tables(0).Compute("SUM(Percent_All_ProductType)", "1=1")
                ' On a DBNull result the sum keeps its starting value of 0.
                If Not IsDBNull(objSum_ProductType) Then Sum_Percent_All_ProductType = objSum_ProductType

                For Each newRow As DataRow In mDS.Tables(0).Rows
                    ' The value is turned into a string and then converted back to a number for
                    ' the division. For example, values of 30 and 10 give a sum of 40, so
                    ' Percent_Graph becomes 75 and 25.
                    newRow("Percent_Graph") = (newRow("Percent_All_ProductType").ToString / Sum_Percent_All_ProductType) * 100

                Next


                Rpt.SetDataSource(mDS)
                Me.CrystalReportViewer1.ReportSource = Rpt
            Case "rptPie_SpaceUsedByCustomer"
                Dim Rpt As New rptPieSpaceUsedByCustomer
                mDS = objReportQuery.ReportSpaceUsedByCustomer
                Dim Sum_Percent_All_Customer As Double = 0
                Dim objSum_Customer As Object = mDS.Tables(0).Compute("SUM(Percent_All_Customer)", "1=1")
                If Not IsDBNull(objSum_Customer) Then Sum_Percent_All_Customer = objSum_Customer

                For Each newRow As DataRow In mDS.Tables(0).Rows
                    ' Same scaling as the product-type chart, applied to the customer percentages.
                    newRow("Percent_Graph") = (newRow("Percent_All_Customer").ToString / Sum_Percent_All_Customer) * 100

                Next


                Rpt.SetDataSource(mDS)
                Me.CrystalReportViewer1.ReportSource = Rpt
        End Select
        ' This runs after the Select, so the group tree is hidden even when no report was chosen.
        Me.CrystalReportViewer1.DisplayGroupTree = False

    End Sub
End Class
