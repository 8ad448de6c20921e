Namespace Global.WMS_STD_INB_Report

    ''' <summary>The data of the inbound reports that are built from a query of their own.</summary>
    Public Class Loading_Report_Customize
        Inherits DBType_SQLServer

        ''' <summary>
        ''' The received-cargo report of an advance ship notice: its header fields on every line of
        ''' the chosen lines. pstrWhere is a condition on AdvanceShipNoticeItem_Index (the caller's
        ''' " AdvanceShipNoticeItem_Index = N'A' OR ... = N'B", without the last quote); pstrSort an ORDER BY list. Table "RECEIVED_CARGO".
        ''' </summary>
        Public Function Report_Recive_Carco(ByVal pstrAdvanceShipNotice_Index As String, ByVal pstrWhere As String, ByVal pstrSort As String) As DataSet
            Try
                Dim strSQL As String = " SELECT * FROM ( " &
                    "  SELECT H.AdvanceShipNotice_Index, H.AdvanceShipNotice_No, H.AdvanceShipNotice_Date, H.Expected_Delivery_Date, H.Remark AS ASN_Remark, " &
                    "         H.Str1 AS InvoiceNo, H.Str2 AS PO, C.Customer_Name, S.Supplier_Name, " &
                    "         I.AdvanceShipNoticeItem_Index, I.Item_Seq, SKU.Sku_Id, SKU.Str1 AS Sku_DES, I.PLot, I.Qty, I.Total_Qty, " &
                    "         PK.Description AS Package, I.Weight, I.Volume, I.Remark, I.Str7, I.Str8 " &
                    "  FROM tb_AdvanceShipNoticeItem I " &
                    "       INNER JOIN tb_AdvanceShipNotice H ON H.AdvanceShipNotice_Index = I.AdvanceShipNotice_Index " &
                    "       LEFT JOIN ms_Customer C ON C.Customer_Index = H.Customer_Index " &
                    "       LEFT JOIN ms_Supplier S ON S.Supplier_Index = H.Supplier_Index " &
                    "       LEFT JOIN ms_SKU SKU ON SKU.Sku_Index = I.Sku_Index " &
                    "       LEFT JOIN ms_Package PK ON PK.Package_Index = I.Package_Index " &
                    "  WHERE I.Status <> -1 AND H.AdvanceShipNotice_Index = @Index " &
                    " ) RECEIVED_CARGO "
                ' The caller leaves the last value's closing quote off; it is closed here.
                If Trim(pstrWhere) <> "" Then strSQL &= " WHERE (" & pstrWhere & "') "
                If Trim(pstrSort) <> "" Then strSQL &= " ORDER BY " & pstrSort
                SQLServerCommand.Parameters.Clear()
                SQLServerCommand.Parameters.Add("@Index", SqlDbType.VarChar, 13).Value = If(pstrAdvanceShipNotice_Index, "")
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                connectDB()
                EXEC_DataAdapter()
                Dim dsResult As New DataSet
                Dim dt As DataTable = GetDataTable
                dt.TableName = "RECEIVED_CARGO"
                dsResult.Tables.Add(dt)
                Return dsResult
            Catch ex As Exception
                Throw ex
            Finally
                disconnectDB()
            End Try
        End Function
    End Class

End Namespace
