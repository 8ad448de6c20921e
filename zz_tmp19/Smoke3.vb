Public Class SmokeSql
    Implements IClassFixture(Of DatabaseFixture)
    <Fact>
    Public Sub Q()
        Dim report As New List(Of String)
        For Each q As String In New String() {"SELECT * FROM ms_ProcessStatus", "SELECT * FROM VIEW_InvoiceView", "SELECT * FROM VIEW_MEMO_Header", "SELECT * FROM VIEW_Memo_View", "SELECT Process_Id FROM ms_ProcessStatus", "SELECT H.*, PS.Description FROM tb_MemoHeader H LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 201 AND PS.Status = H.status_id", "SELECT (SELECT SUM(MI.Amount) FROM tb_MemoItem MI WHERE MI.Memo_Index = H.Memo_Index) FROM tb_MemoHeader H"}
            Try
                Dim db As New DBType_SQLServer
                db.SetSQLString = q
                db.EXEC_DataAdapter()
                report.Add("OK " & q & " cols=" & String.Join(",", db.GetDataTable.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
            Catch ex As Exception
                report.Add("ERR " & q & " " & ex.Message)
            End Try
        Next
        IO.File.WriteAllLines("/tmp/smoke19c.txt", report)
    End Sub
End Class
