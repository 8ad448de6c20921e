Partial Public Class ms_SKU

    ''' <summary>
    ''' Units of the SKU in one package (ms_SKURatio.Ratio); 0 when the SKU has no live ratio for the package.
    ''' </summary>
    Public Function getRatio(ByVal Sku_Index As String, ByVal Package_Index As String) As Double
        Try
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Sku_Index", SqlDbType.VarChar, 13).Value = Sku_Index
                .Add("@Package_Index", SqlDbType.VarChar, 13).Value = Package_Index
            End With
            SetSQLString = " SELECT Ratio FROM ms_SKURatio WHERE Sku_Index = @Sku_Index AND Package_Index = @Package_Index AND status_id <> -1 "
            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable
            If _dataTable.Rows.Count = 0 OrElse IsDBNull(_dataTable.Rows(0)("Ratio")) Then Return 0
            Return CDbl(_dataTable.Rows(0)("Ratio"))
        Catch ex As System.Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

End Class
