' Extends the ds_tranfer dataset's header and detail tables with handlers for their row-changing
' events; neither handler edits or blocks a change.
Partial Class ds_tranfer
    Partial Class VIEW_tranfer_HeaderDataTable
        
        ''' <summary>
        ''' Runs before a header row change is accepted; the empty body lets every change through.
        ''' </summary>
        Private Sub VIEW_tranfer_HeaderDataTable_VIEW_tranfer_HeaderRowChanging(ByVal sender As System.Object, ByVal e As VIEW_tranfer_HeaderRowChangeEvent) Handles Me.VIEW_tranfer_HeaderRowChanging
        End Sub
        
    End Class
    
    Partial Class VIEW_tranfer_DetailDataTable
        
        ''' <summary>
        ''' Same for detail rows; nothing here rejects or edits the row.
        ''' </summary>
        Private Sub VIEW_tranfer_DetailDataTable_VIEW_tranfer_DetailRowChanging(ByVal sender As System.Object, ByVal e As VIEW_tranfer_DetailRowChangeEvent) Handles Me.VIEW_tranfer_DetailRowChanging
        End Sub
        
    End Class
End Class
