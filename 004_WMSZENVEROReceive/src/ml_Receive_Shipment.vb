' Supports receiving against shipments: it lists shipments that can be received, reads their
' remaining lines and writes a receive status. It uses the same SetSQLString, connectDB,
' EXEC_DataAdapter and GetDataTable sequence as the other receive data classes, with disconnectDB
' in Finally. Results replace the shared _dataTable exposed by DataTable. A shipment is offered
' only while StatusReceive is not -2, the enuPlanStatusShipMent.DOWNMODE value that can be written
' through UpdateStatusReceive.
Namespace Global.WMS_STD_INB_Receive_Datalayer
Public Class ml_Receive_Shipment
    Inherits WMS_SM_Formula.DBType_SQLServer

    ' Plan_Process of a receive line made from this plan (Receive_Type of the plan's StatusReceive);
    ' DOWNMODE gives the plan back when the line is cancelled.
    Enum enuPlanStatusShipMent
        DOWNMODE = -2
        Process = 103
    End Enum

    Private _dataTable As New DataTable
    Private _scalarOutput As String
    Enum enuOperation_Type
        ADDNEW = 0
        UPDATE = 1
        DELETE = 2
        SEARCH = 3
        NULL = 4
    End Enum

    Private objStatus As enuOperation_Type

#Region "Property"
    ReadOnly Property DataTable() As DataTable
        Get
            Return _dataTable
        End Get
    End Property

    ReadOnly Property ScalarOutput() As String
        Get
            Return _scalarOutput
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Clear afterwards would throw on the Nothing table until a query assigns a new one.
    ''' </summary>
    Sub Dispose()
        _dataTable = Nothing
        _scalarOutput = Nothing
    End Sub

    Sub Clear()
        _dataTable.Clear()
        _scalarOutput = ""
    End Sub

    Sub UpdateStatusReceive(ByVal Shipment_No As String, ByVal Status_Id As Integer)
        Dim strSelect As String = ""
        Try
            strSelect = " UPDATE shtb_Shipment SET "
            ' Passing enuPlanStatusShipMent.DOWNMODE writes -2 and removes the shipment from
            ' getPopUp_Shipment_Search; Process writes 103.
            strSelect += " StatusReceive = " & Status_Id
            strSelect += " WHERE Shipment_No ='" & Replace(Shipment_No, "'", "''") & "'"
            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Sub UpdatePOItem(ByVal AdvanceShipNotice_No As String)
        Dim strSelect As String = ""
        Try
            ' This targets tb_AdvanceShipNotice by ASN number, not shtb_Shipment, and sets the
            ' same -2 that the ASN class writes.
            strSelect = " UPDATE tb_AdvanceShipNotice SET "
            strSelect += " StatusReceive = -2"
            strSelect += " WHERE AdvanceShipNotice_No='" & Replace(AdvanceShipNotice_No, "'", "''") & "'"


            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Sub getPopUp_Shipment_Search(ByVal WhereString As String)
        Dim strSelect As String = ""
        Dim strOrder As String = ""
        Try
            strSelect = "  SELECT    shtb_Shipment.*, dbo.ms_Supplier.Supplier_Id AS Supplier_Id,dbo.ms_Supplier.Supplier_Name AS Supplier_Name"
            strSelect += "  ,ms_Customer.Customer_ID, ms_Customer.Customer_Name,ms_Customer_Shipping.Company_Name"
            strSelect += " FROM      shtb_Shipment LEFT JOIN  ms_Supplier ON"
            strSelect += "           shtb_Shipment.Supplier_Index = dbo.ms_Supplier.Supplier_Index  LEFT JOIN ms_Customer ON"
            strSelect += "           shtb_Shipment.Customer_index  =  ms_Customer.Customer_index LEFT JOIN ms_Customer_Shipping ON "
            ' All three left joins keep shipments that lack a supplier, customer or shipping
            ' match, filling those columns with nulls.
            strSelect += "  shtb_Shipment.Customer_Shipping_Index = ms_Customer_Shipping.Customer_Shipping_Index"
            ' Status ids are compared as the quoted values '80' and '180'; WhereString is appended
            ' after this parenthesis and must start with a connector such as AND.
            strSelect += " where (shtb_Shipment.ShipmentStatus_Id in('80','180') And StatusReceive <> -2) "
            Me.SetSQLString = strSelect + WhereString   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

    Sub getShipment_No(ByVal Shipment_No As String)
        Dim strSelect As String = ""
        Try
            strSelect = "    SELECT * FROM VIEW_Shipment_Received "
            strSelect += "   WHERE Shipment_No='" & Replace(Shipment_No, "'", "''") & "'"
            ' Lines fully received drop out: Qty 5 with Received_Qty 5 is excluded, while Qty 5
            ' with Received_Qty 2 remains.
            strSelect += "    AND (Qty - Received_Qty ) > 0 "
            Me.SetSQLString = strSelect   ' Set command for Select Registration
            Me.connectDB()
            Me.EXEC_DataAdapter()
            _dataTable = Me.GetDataTable
        Catch ex As Exception
            Throw ex
        Finally
            Me.disconnectDB()
        End Try
    End Sub

End Class
End Namespace
