''' <summary>
''' Writes the transport jobs picked on frmExport_PO to a tab-separated text file in a folder.
''' </summary>
Public Class EXPORT_PO

    ''' <summary>
    ''' pstrPath is the folder, ending in a backslash. One header line of column names, then one
    ''' line per job. Returns False when there is no job to write.
    ''' </summary>
    Public Function CreateExport_PO(ByVal pstrPath As String, ByVal dtJobExport As DataTable) As Boolean
        If dtJobExport Is Nothing OrElse dtJobExport.Rows.Count = 0 Then Return False
        Dim strFile As String = IO.Path.Combine(pstrPath.TrimEnd("\"c, "/"c), "PO_" & Now.ToString("yyyyMMdd_HHmmss") & ".txt")
        Using writer As New IO.StreamWriter(strFile, False, System.Text.Encoding.UTF8)
            writer.WriteLine(String.Join(vbTab, (From c As DataColumn In dtJobExport.Columns Select c.ColumnName).ToArray()))
            For Each dr As DataRow In dtJobExport.Rows
                writer.WriteLine(String.Join(vbTab, (From o In dr.ItemArray Select s = o.ToString()).ToArray()))
            Next
        End Using
        Return True
    End Function

End Class
