Imports System.Data.SqlClient

''' <summary>
''' A packing job (table tb_Packing) as the packing screens use it: the job's fields and queries
''' of ml_tb_Packing, with the packing list search, the BOM and currency look-ups and the status
''' reversal of the packing module. DataTable holds the result of the last query.
''' </summary>
Public Class tb_Packing
    Inherits ml_tb_Packing

    ''' <summary>How the packing screen opens: a new job or an existing one (its SaveType).</summary>
    Public Enum enmOperationType
        Add = 0
        Update = 1
    End Enum

    Private _bomTable As DataTable
    Private _bomQueryTable As DataTable

    Public Shadows ReadOnly Property DataTable() As DataTable
        Get
            ' The BOM look-up runs on tb_PackingBomItem; its rows count as long as no query of
            ' this object has run since.
            If _bomTable IsNot Nothing AndAlso GetDataTable Is _bomQueryTable Then Return _bomTable
            Return GetDataTable
        End Get
    End Property

    ''' <summary>
    ''' Packing jobs of VIEW_PackingView with their customer (ms_Customer); Where adds conditions
    ''' that start with AND, Top above 0 keeps only that many rows; Where may name @Packing_No.
    ''' </summary>
    Public Overloads Sub getPackingView(ByVal Where As String, ByVal Top As Integer, Optional ByVal Packing_No As String = "")
        Try
            SQLServerCommand.Parameters.Clear()
            SQLServerCommand.Parameters.Add("@Packing_No", SqlDbType.VarChar, 50).Value = Packing_No
            SetSQLString = " SELECT " & If(Top > 0, "TOP " & Top & " ", "") & "VIEW_PackingView.*, ms_Customer.Customer_Name " & _
                           " FROM VIEW_PackingView LEFT JOIN ms_Customer ON VIEW_PackingView.Customer_Index = ms_Customer.Customer_Index " & _
                           " WHERE 1=1 " & Where & _
                           " ORDER BY VIEW_PackingView.Packing_date DESC "
            connectDB()
            EXEC_DataAdapter()
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub

    ''' <summary>The BOM lines (tb_PackingBomItem) of a BOM or of the BOM of a product.</summary>
    Public Sub getPackingBomItem(ByVal Bom_Index As String, ByVal Sku_Index As String)
        Dim objBom As New WMS_STD_Master_Datalayer.tb_PackingBomItem
        objBom.getPackingBomItem(Bom_Index, Sku_Index)
        _bomTable = objBom.DataTable
        _bomQueryTable = GetDataTable
    End Sub

    ''' <summary>
    ''' Active currencies (Currency_Index, Description) of svms_Currency; Currency_Index, when
    ''' given, picks one, and Where adds conditions that start with AND.
    ''' </summary>
    Public Sub getCurrency(ByVal Currency_Index As String, ByVal Where As String)
        FillTable(" SELECT * FROM svms_Currency WHERE status_id = 0 AND (@p0 = '' OR Currency_Index = @p0) " & Where, If(Currency_Index, ""))
    End Sub

    ''' <summary>
    ''' Puts a received packing job back to confirmed (status 2) with the quantity, weight and
    ''' volume still to receive. False when no job has pPacking's Packing_Index.
    ''' </summary>
    Public Function UpdateRevers_Staus(ByVal pPacking As tb_Packing) As Boolean
        Try
            Dim strSQL As String = " UPDATE tb_Packing SET Qty_Product = @Qty_Product, Weight_Sum = @Weight_Sum, Volume = @Volume, status = 2, " & _
                           " update_by = @update_by, update_date = getdate(), update_branch = @update_branch " & _
                           " WHERE Packing_Index = @Packing_Index "
            With SQLServerCommand.Parameters
                .Clear()
                .Add("@Qty_Product", SqlDbType.Float).Value = pPacking.Qty_Product
                .Add("@Weight_Sum", SqlDbType.Float).Value = pPacking.Weight_Sum
                .Add("@Volume", SqlDbType.Float).Value = pPacking.Volume
                .Add("@update_by", SqlDbType.VarChar, 50).Value = WV_UserName
                .Add("@update_branch", SqlDbType.Int).Value = WV_Branch_ID
                .Add("@Packing_Index", SqlDbType.VarChar, 13).Value = pPacking.Packing_Index
            End With
            connectDB()
            SQLServerCommand.Connection = Connection
            SQLServerCommand.CommandType = CommandType.Text
            SQLServerCommand.CommandText = strSQL
            Return SQLServerCommand.ExecuteNonQuery() > 0
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function
End Class
