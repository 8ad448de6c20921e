' Extends the dataset's analysis table with a row-changing event handler whose empty body leaves
' each row change as it is.
Partial Class dsAnalysis
    Partial Public Class dtAnalysisDataTable


        Private Sub dtAnalysisDataTable_dtAnalysisRowChanging(ByVal sender As System.Object, ByVal e As WMS_Report_Site.dsAnalysis.dtAnalysisRowChangeEvent) Handles Me.dtAnalysisRowChanging

        End Sub
    End Class

End Class
