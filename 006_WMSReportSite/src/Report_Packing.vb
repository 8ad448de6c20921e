Namespace Form_Report

    ''' <summary>
    ''' The data of the packing report (frmReportPaking): the rows of VIEW_rptPacking of one packing.
    ''' </summary>
    Public Class Report_Packing
        Inherits DBType_SQLServer

        ''' <summary>DataSet dsPacking with table VIEW_rptPacking: the rows of packing pstrPacking_Index.</summary>
        Public Function Create_PackingDS(ByVal pstrPacking_Index As String) As DataSet
            Dim ds As New DataSet("dsPacking")
            Try
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.AddWithValue("@Packing_Index", If(pstrPacking_Index, ""))
                SetSQLString = "SELECT * FROM VIEW_rptPacking WHERE Packing_Index = @Packing_Index"
                SetCommandType = enuCommandType.Text
                connectDB()
                EXEC_DataAdapter()
                Dim dt As DataTable = GetDataTable
                dt.TableName = "VIEW_rptPacking"
                ds.Tables.Add(dt)
                Return ds
            Finally
                disconnectDB()
            End Try
        End Function
    End Class

End Namespace
