Partial Class dsBOM_Summary


    Partial Class VIEW_RPT_BOM_SummaryDataTable

    End Class

End Class
