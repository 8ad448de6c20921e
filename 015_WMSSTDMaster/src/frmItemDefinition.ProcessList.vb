Partial Class frmItemDefinition

    ''' <summary>The process list takes its ids as text: an edit selects the definition's process by the id's text
    ''' (Load), and Mono matches a text SelectedValue only with text values, where .NET converts it.</summary>
    Private Sub cboProcess_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProcess.DataSourceChanged
        Dim List = TryCast(cboProcess.DataSource, DataTable)
        If List Is Nothing OrElse List.Columns(cboProcess.ValueMember).DataType Is GetType(String) Then Exit Sub
        Dim Texts As DataTable = List.Clone()
        Texts.Columns(cboProcess.ValueMember).DataType = GetType(String)
        For Each Row As DataRow In List.Rows
            Texts.Rows.Add(Row.ItemArray)
        Next
        cboProcess.DataSource = Texts
    End Sub

End Class
