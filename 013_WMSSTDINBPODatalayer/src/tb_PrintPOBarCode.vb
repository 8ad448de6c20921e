' Runs the read queries that feed purchase-order barcode printing, using the helpers inherited
' from DBType_SQLServer, and keeps the latest result in _dataTable. Each method builds a SELECT
' string and passes it to SetSQLString. It then calls connectDB, EXEC_DataAdapter and GetDataTable
' in that order, with disconnectDB in Finally so the connection is closed whether the query
' succeeds or throws. GetAllAsDataTable_Template only refills the DataTable property, while the
' two PO methods also return that same table.
Imports WMS_STD_Formula
Imports System.Data.SqlClient
Imports WMS_STD_Formula.DBType_SQLServer

Public Class tb_PrintPOBarCode
    Inherits DBType_SQLServer

#Region "-> Scalar & DataTable"

    Private _dataTable As DataTable = New DataTable
    Public ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property
    Private _scalarOutput As String
    Public ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property


#End Region

#Region "Fucntion"

    Sub GetAllAsDataTable_Template(ByVal templet_name As String)
        Dim sql As String = " "
        Try
            ' Doubling single quotes keeps the template name inside its string literal: a name A'1
            ' is sent as 'A''1'. Only rows with Isuse = 1 are read, so a disabled template yields
            ' an empty table rather than an error.
            sql = " SELECT     *  " _
                & " FROM config_TagBarcode " _
                & " WHERE    Isuse = 1 and TEMPLATE_Name ='" & Replace(templet_name, "'", "''") & "'"

            SetSQLString = sql

            connectDB()
            EXEC_DataAdapter()
            _dataTable = GetDataTable()
            Exit Sub
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Sub


    ''' <summary>
    ''' Returns every view row for one purchase order, and the same reference is kept in DataTable.
    ''' No matching rows gives an empty table, not Nothing.
    ''' </summary>
    Public Function POprint_Barcode(ByVal Document_Index As String) As System.Data.DataTable
        Dim sql As String = ""
        Try
            sql = "   SELECT    * "
            sql = sql & "  FROM      VIEW_POPrint_Barcode "
            sql = sql & "  where  PurchaseOrder_Index ='" & Replace(Document_Index, "'", "''") & "'"
            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

    Public Function POitemPrint_Barcode(ByVal ViewBarcode As String, ByVal Documentitem_Index As String) As System.Data.DataTable
        Dim sql As String = ""
        Try
            sql = "   SELECT    * "
            ' The caller chooses which view to read. Closing brackets are doubled so the name
            ' stays one bracketed identifier, for example a]b becomes [a]]b]. Whatever view is
            ' named must expose a PurchaseOrderitem_Index column for the WHERE clause to bind.
            sql = sql & "  FROM   [" & Replace(ViewBarcode, "]", "]]") & "]"
            sql = sql & "  where  PurchaseOrderitem_Index ='" & Replace(Documentitem_Index, "'", "''") & "'"
            SetSQLString = sql
            connectDB()
            EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
            Return _dataTable
        Catch ex As Exception
            Throw ex
        Finally
            disconnectDB()
        End Try
    End Function

#End Region

End Class
