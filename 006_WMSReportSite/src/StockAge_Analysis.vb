''' <summary>
''' The query behind frmStockAge_Analysis's chart: the form hands over its TOP and its WHERE / ORDER BY clause and reads
''' the rows from GetDataTable; the age brackets are those of VIEW_StockAge_AnalysisByOrderDate / ByMfgDate.
''' </summary>
Public Class StockAge_Analysis
    Inherits WMS_STD_Formula.DBType_SQLServer

    Public Sub GetStockAgeAnalysisByOrderDate(ByVal pstrTop As String, ByVal pstrWhere As String)
        DBExeQuery("SELECT " & pstrTop & " * FROM VIEW_StockAge_AnalysisByOrderDate" & pstrWhere, eCommandType.Text, eData.DataTable)
    End Sub

    Public Sub GetStockAgeAnalysisByMfgDate(ByVal pstrTop As String, ByVal pstrWhere As String)
        DBExeQuery("SELECT " & pstrTop & " * FROM VIEW_StockAge_AnalysisByMfgDate" & pstrWhere, eCommandType.Text, eData.DataTable)
    End Sub
End Class
