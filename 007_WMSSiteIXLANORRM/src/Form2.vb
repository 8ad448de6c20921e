' Button1's click handler builds a small DataTable in memory and passes it to the SetReport method
' of a new clsPrintBarcode instance. The table has five text columns and one byte-array Barcode
' column. It gets three rows of literal strings, and the Barcode value is never set, so it stays
' DBNull in every row. The load handler is empty.
Imports WMS_Site_IXLANOR_RM.clsPrintBarcode
Public Class Form2

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim clsPrint As New clsPrintBarcode
        Dim dataset As DataTable
        Dim ColumnTieleField As DataColumn
        Dim dRowField As DataRow
        dataset = New DataTable
        'Column
        ColumnTieleField = New DataColumn("str1")
        dataset.Columns.Add(ColumnTieleField)
        'Column
        ColumnTieleField = New DataColumn("str2")
        dataset.Columns.Add(ColumnTieleField)
        'Column
        ColumnTieleField = New DataColumn("str3")
        dataset.Columns.Add(ColumnTieleField)
        'Column
        ColumnTieleField = New DataColumn("str4")
        dataset.Columns.Add(ColumnTieleField)
        'Column
        ColumnTieleField = New DataColumn("str5")
        dataset.Columns.Add(ColumnTieleField)
        'Column
        ColumnTieleField = New DataColumn("Barcode", System.Type.GetType("System.Byte[]"))
        dataset.Columns.Add(ColumnTieleField)

        'set Row
        dRowField = dataset.NewRow()
        dRowField("str1") = "GGGGG"
        dRowField("str2") = "123123"
        dRowField("str3") = "T3"
        dRowField("str4") = "T4"
        dRowField("str5") = "T5"
        dataset.Rows.Add(dRowField)

        dRowField = dataset.NewRow()
        dRowField("str1") = "1"
        dRowField("str2") = "2"
        dRowField("str3") = "3"
        dRowField("str4") = "4"
        dRowField("str5") = "5"
        dataset.Rows.Add(dRowField)
        dRowField = dataset.NewRow()
        dRowField("str1") = "Q1"
        dRowField("str2") = "Q2"
        dRowField("str3") = "Q3"
        dRowField("str4") = "Q4"
        dRowField("str5") = "Q5"
        dataset.Rows.Add(dRowField)
        ' The table is handed over only after all three rows are added, so SetReport sees them in
        ' insertion order.
        clsPrint.SetReport(dataset)
    End Sub
End Class
