' Reads interface data into DataTables from several sources: PostgreSQL views whose names come
' from app config, an XML file the user picks, and a fixed-column query run through the inherited
' base class. The PostgreSQL readers share one connection, command and adapter held in fields.
' Each of them opens the connection, rebinds the command and closes the connection in Finally.
' Because this state is shared, calls that overlap on one instance would interfere with each
' other.
Imports WMS_STD_Formula
Imports System.Data.SqlClient
Imports WMS_STD_Master
Imports WMS_STD_VRWareHouse
Imports WMS_STD_RENLARIA_INVENTORY
Imports WMS_STD_INB_ASN
Imports WMS_STD_OUTB_Transport
Imports WMS_STD_RENLARIA_Packing
Imports WMS_STD_RENLARIA_Adjust
Imports WMS_STD_OUTB_Reserv
Imports WMS_STD_INB_Receive
Imports BelvaLia
Imports WMS_STD_INB_PO
Imports WMS_STD_TMM_TransferStatus
Imports WMS_STD_TMM_TransferCode
Imports WMS_STD_Report
Imports WMS_STD_TMM_BorrowReturn
Imports WMS_STD_INB_Barcode


Imports Npgsql
Imports WMS_STD_Constants
Imports System.Windows.Forms
Imports System.Configuration


Public Class clsPostgreSQL
    Inherits WMS_STD_Formula.DBType_SQLServer


    Private appSet As New AppSettingsReader()
    ''' <summary>
    ''' The connection string is read from config when the instance is built, so a missing key makes
    ''' AppSettingsReader throw during construction.
    ''' </summary>
    Private ConPgSQL As New NpgsqlConnection(appSet.GetValue("ConnectionString_PostgreSQL", GetType(String)))
    Private CmdPgSQL As New NpgsqlCommand
    Private DataAdapterPgSQL As New NpgsqlDataAdapter

    Public Function GetDataPO_Datatable(Optional ByVal strWhere As String = "") As DataTable
        Try

            Dim ValueDataSet As New DataTable
            Dim sqlComm As String = ""


            ' strWhere is appended after "Where 1=1", so callers pass fragments that start with
            ' AND. For example, " AND x=1" gives "SELECT * FROM <view> Where 1=1 AND x=1", and an
            ' empty string returns every row.
            sqlComm = " SELECT * FROM  " & appSet.GetValue("InterfaceFR_VIEW", GetType(String)) & " Where 1=1  " & _
strWhere & " "


            ConPgSQL.Open()
            CmdPgSQL.CommandText = sqlComm
            CmdPgSQL.CommandType = System.Data.CommandType.Text
            CmdPgSQL.Connection = ConPgSQL
            DataAdapterPgSQL.SelectCommand = CmdPgSQL

            DataAdapterPgSQL.Fill(ValueDataSet)

            ' When the first view yields no rows, the same filter runs against the second view
            ' into the same table. The connection opened earlier is still open at this point.
            If ValueDataSet.Rows.Count <= 0 Then
                sqlComm = " SELECT * FROM  " & appSet.GetValue("InterfaceRT_VIEW", GetType(String)) & " Where 1=1  " & _
    strWhere & " "


                CmdPgSQL.CommandText = sqlComm
                CmdPgSQL.CommandType = System.Data.CommandType.Text
                CmdPgSQL.Connection = ConPgSQL
                DataAdapterPgSQL.SelectCommand = CmdPgSQL

                DataAdapterPgSQL.Fill(ValueDataSet)
            End If


            Return ValueDataSet

        Catch ex As Exception
            Throw ex
        Finally
            ' The connection is closed on success, on exception and on return alike.
            ConPgSQL.Close()
        End Try
    End Function


    Public Function GetDataIV_Xml(Optional ByVal strWhere As String = "") As DataTable
        Try

            Dim srcSO As DataSet
            Dim ValueDataSet As New DataTable
            srcSO = New DataSet

            Dim dlg As New OpenFileDialog
            ' Cancelling the dialog returns an empty table with no columns.
            If dlg.ShowDialog() <> DialogResult.OK Then
                Return ValueDataSet
            End If

            Dim path As String = dlg.FileName

            srcSO.ReadXml(path)
            ' Only the first table that ReadXml produces is returned. A file that yields no tables
            ' makes this index throw.
            ValueDataSet = srcSO.Tables(0)

            Return ValueDataSet
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function GetDataIV_Datatable3(Optional ByVal strWhere As String = "") As DataTable

        Try

            Dim ValueDataSet As New DataTable
            Dim sqlComm = ""

            Dim OrderField = " Invoice_No "
            Dim selectColName = "*"
            Dim tableName = appSet.GetValue("InterfaceSO_VIEW", GetType(String))

            ' With an empty filter this formats to " SELECT * FROM <view> Where 1=1 Order BY
            ' Invoice_No ", so rows come back grouped by invoice.
            sqlComm = String.Format(" SELECT {0} FROM  {1} Where 1=1  {2} Order BY {3}", selectColName, tableName, strWhere, OrderField)


            ' Closing first means a connection still open from an earlier call does not make Open
            ' throw.
            ConPgSQL.Close()
            ConPgSQL.Open()

            CmdPgSQL.CommandText = sqlComm
            CmdPgSQL.CommandType = System.Data.CommandType.Text
            CmdPgSQL.Connection = ConPgSQL
            DataAdapterPgSQL.SelectCommand = CmdPgSQL

            DataAdapterPgSQL.Fill(ValueDataSet)

            Return ValueDataSet
        Catch ex As Exception
            Throw ex
        Finally
            ConPgSQL.Close()
        End Try
    End Function

    Public Function GetDataIV_Datatable(Optional ByVal strWhere As String = "") As DataTable

        Try

            Dim ValueDataSet As New DataTable
            Dim sqlComm = ""

            Dim OrderField = " Invoice_No "
            Dim selectColName = "*"
            Dim tableName = appSet.GetValue("InterfaceSO_VIEW", GetType(String))

            sqlComm = String.Format(" SELECT {0} FROM  {1} Where 1=1  {2} Order BY {3}", selectColName, tableName, strWhere, OrderField)


            ConPgSQL.Close()
            ConPgSQL.Open()

            CmdPgSQL.CommandText = sqlComm
            CmdPgSQL.CommandType = System.Data.CommandType.Text
            CmdPgSQL.Connection = ConPgSQL
            DataAdapterPgSQL.SelectCommand = CmdPgSQL

            DataAdapterPgSQL.Fill(ValueDataSet)

            Return ValueDataSet
        Catch ex As Exception
            Throw ex
        Finally
            ConPgSQL.Close()
        End Try
    End Function

    Public Function GetDataIV_Datatable2(Optional ByVal strWhere As String = "") As DataTable

        Try

            Dim ValueDataSet As New DataTable
            Dim sqlComm = ""

            ' An explicit column list fixes the shape of the result. Ordering by invoice and then
            ' item sequence keeps each invoice's lines in order.
            Dim selectColName = " Document_Type_ID,Owner_ID,Invoice_No,Sales_Order_No,Sales_Order_Date,Seq_Item,Delivery_Date,Sold_To_ID,Sold_To_Name,Ship_To_ID,Ship_To_Name,Ship_To_Address,Remark,SKU_ID,Qty,Lot,Creator_By"
            Dim OrderField = " Invoice_No,Seq_Item "

            Dim tableName = "Sheet1" & "$"


            sqlComm = String.Format(" SELECT {0} FROM  {1} Where 1=1  {2} Order BY {3}", _
                                   selectColName, tableName, strWhere, OrderField)

            ' This query goes through the inherited members and their own connection rather than
            ' the PostgreSQL fields, and the result is read back from GetDataTable.
            SetSQLString = sqlComm
            EXEC_DataAdapter()
            ValueDataSet = GetDataTable


            Return ValueDataSet
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
