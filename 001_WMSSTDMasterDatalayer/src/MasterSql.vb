''' <summary>
''' What the master-data classes added with this part (ms_Location, ms_SKU ...) share beside their
''' DBType_SQLServer base, whose FillTable, ScalarText and ExecSql run their statements.
''' </summary>
Friend Module MasterSql

    ''' <summary>A column name a caller hands over to filter on; anything but a plain name is refused.</summary>
    Friend Function ColumnName(ByVal name As String) As String
        If name Is Nothing OrElse Not System.Text.RegularExpressions.Regex.IsMatch(name, "^[A-Za-z_][A-Za-z0-9_\.]*$") Then
            Throw New ArgumentException("Invalid column name: " & name)
        End If
        Return name
    End Function

End Module
