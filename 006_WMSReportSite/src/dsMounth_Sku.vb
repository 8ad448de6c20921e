' Hooks the typed dataset's report table so code can run whenever one of its rows is changing.
Partial Class dsMounth_Sku

    Partial Public Class VIEW_mounth_ReportDataTable

        ''' <summary>
        ''' ADO.NET raises this before a row change is accepted, so throwing here would stop the
        ''' change.
        ''' </summary>
        Private Sub VIEW_mounth_ReportDataTable_VIEW_mounth_ReportRowChanging(ByVal sender As System.Object, ByVal e As VIEW_mounth_ReportRowChangeEvent) Handles Me.VIEW_mounth_ReportRowChanging

        End Sub

    End Class

End Class
