Partial Class dsPacking
    Partial Class View_rptPackingDataTable

    End Class

End Class
