' Extends the typed dataset's pallet-tag view table with handlers for its ColumnChanging and
' RowChanging events, which fire before a changed column value or row is committed to the table.
Partial Class dsPalletTag
    Partial Class VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable

        Private Sub VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging

        End Sub

        Private Sub VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGDataTable_VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChanging(ByVal sender As System.Object, ByVal e As VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChangeEvent) Handles Me.VIEW_WINDOW_RALBETEC_FG_PRINT_PALLET_TAGRowChanging

        End Sub

    End Class

End Class
