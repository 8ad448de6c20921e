' Loads advance ship notice data from SQL Server into a DataTable for the notice screens, and
' reads the notice's lines and the receive orders made from them. Each query method first clears
' or sets parameters on the shared SQLServerCommand, then passes its SQL text to Fill. Fill opens
' the connection, runs the data adapter, points _dataTable at the result and always disconnects.
' Callers read the rows through the DataTable property after the call, and each query replaces the
' previous result. GetASN_ForSelectPrint follows the same steps itself but writes into a table the
' caller supplies.
Imports System.Data.SqlClient

Namespace Global.WMS_STD_INB_ASN_Datalayer

    ''' <summary>
    ''' An advance ship notice (ASN) header: the goods a supplier announces before they arrive. Its
    ''' Status runs 1 (new) -> 2 (confirmed, open for receiving) -> 3 (closed); -1 is cancelled.
    ''' The Get... methods fill DataTable (also GetDataTable) with the rows the ASN screens show.
    ''' </summary>
    Public Class tb_AdvanceShipNotice
        Inherits DBType_SQLServer

        ''' <summary>The process id of the ASN screens in ms_ProcessStatus / the language tables.</summary>
        Public Const Process_Id As Integer = 16

        ''' <summary>
        ''' Starts as an empty table, so DataTable is never Nothing before the first query. Fill and
        ''' GetASN_ForSelectPrint replace this reference rather than adding rows, so a table a
        ''' caller kept from an earlier call is not overwritten.
        ''' </summary>
        Private _dataTable As DataTable = New DataTable
        ''' <summary>
        ''' Holds the rows of whichever query ran last, including the rows CheckPartialReceive
        ''' matched.
        ''' </summary>
        Public ReadOnly Property DataTable() As DataTable
            Get
                Return _dataTable
            End Get
        End Property

#Region "-> Property"
        Public Property AdvanceShipNotice_Index As String = ""
        Public Property AdvanceShipNotice_No As String = ""
        ''' <summary>
        ''' The date properties default to the moment the object is created, not to a date from the
        ''' database.
        ''' </summary>
        Public Property AdvanceShipNotice_Date As DateTime = Now
        Public Property Carrier_Index As String = ""
        Public Property Department_Index As String = ""
        Public Property Customer_Index As String = ""
        Public Property Customer_Shipping_Index As String = ""
        Public Property Customer_Shipping_Location_Index As String = ""
        Public Property Customer_Receive_Location_Index As String = ""
        Public Property Supplier_Index As String = ""
        Public Property DocumentType_Index As String = ""
        Public Property Expected_Delivery_Date As DateTime = Now
        Public Property Bond_Declaration_Date As DateTime = Now
        Public Property Use_car As Integer
        Public Property Remark As String = ""
        Public Property Credit_Term As String = ""
        Public Property Currency_Index As String = ""
        Public Property Exchange_Rate As Double
        Public Property PaymentMethod_Index As String = ""
        Public Property Payment_Ref As String = ""
        Public Property FullPaid_Date As DateTime = Now
        Public Property Amount As Double
        Public Property Discount_Percent As Integer
        Public Property Discount_Amt As Double
        Public Property Deposit_Amt As Double
        Public Property Total_Amt As Double
        Public Property VAT_Percent As Integer
        Public Property VAT As Double
        Public Property Net_Amt As Double
        Public Property Supplier_Address As String = ""
        Public Property Supplier_Tel As String = ""
        Public Property Supplier_Fax As String = ""
        Public Property Str1 As String = ""
        Public Property Str2 As String = ""
        Public Property Str3 As String = ""
        Public Property Str4 As String = ""
        Public Property Str5 As String = ""
        Public Property Str6 As String = ""
        Public Property Str7 As String = ""
        Public Property Vassel_Name As String = ""
        Public Property Flight_No As String = ""
        Public Property Vehicle_No As String = ""
        Public Property Transport_by As String = ""
        Public Property Origin_Port_Id As String = ""
        Public Property Destination_Port_Id As String = ""
        Public Property Origin_Country_Id As String = ""
        Public Property Destination_Country_Id As String = ""
        Public Property Terminal_Id As String = ""
        Public Property Departure_Date As DateTime = Now
        Public Property Arrival_Date As DateTime = Now
        Public Property IsAdditional As Boolean
        Public Property Checker_Name As String = ""
        Public Property Trip_Qty As Integer
        Public Property add_by As String = ""
        Public Property Status As Integer = 1
#End Region

        ''' <summary>
        ''' Runs strSQL as plain text with the parameters already on SQLServerCommand; it never
        ''' clears them, so every caller must set them up first. The Finally disconnects on success
        ''' and on failure alike, and errors are rethrown to the caller.
        ''' </summary>
        Private Sub Fill(ByVal strSQL As String)
            Try
                SetSQLString = strSQL
                SetCommandType = enuCommandType.Text
                connectDB()
                EXEC_DataAdapter()
                ' This is the last step, so if the query fails, _dataTable keeps the previous
                ' result instead of a partial one.
                _dataTable = GetDataTable
            Catch ex As Exception
                Throw ex
            Finally
                disconnectDB()
            End Try
        End Sub

        Private Sub SetIndex(ByVal pstrIndex As String)
            SQLServerCommand.Parameters.Clear()
            ' A Nothing index becomes an empty string, so the parameter always carries a value.
            SQLServerCommand.Parameters.Add("@Index", SqlDbType.VarChar, 13).Value = If(pstrIndex, "")
        End Sub

        ''' <summary>The document statuses of the ASN process (16) for the status filters.</summary>
        Public Sub getProcessStatus()
            ' The statement takes no parameters, so leftovers are cleared. Show = 1 keeps only the
            ' statuses marked for display, and Seq sets the order of the list.
            SQLServerCommand.Parameters.Clear()
            Fill(" SELECT * FROM VIEW_ProcessStatus WHERE Process_Id = 16 AND Show = 1 ORDER BY Seq ASC ")
        End Sub

        ''' <summary>The ASN list: one row per notice with its customer, supplier, status text and
        ''' the summed Qty/Weight/Volume of its live lines. pstrWhere starts with AND.</summary>
        Public Sub GetASN_View(ByVal pstrWhere As String)
            SQLServerCommand.Parameters.Clear()
            ' Line totals come from a derived table grouped per notice, so the LEFT JOIN still
            ' lists notices with no live lines, and ISNULL shows their totals as 0. For example,
            ' live lines of Qty 5 and 3 plus a cancelled line of Qty 2 give QTY 8. The outer
            ' ASN_View lets pstrWhere use the output column names. WHERE 1=1 keeps the statement
            ' valid when pstrWhere is empty.
            Fill(" SELECT * FROM ( " &
                 "  SELECT H.AdvanceShipNotice_Index, H.AdvanceShipNotice_No, H.AdvanceShipNotice_Date, H.Status, H.add_by, H.Remark, " &
                 "         H.Customer_Index, C.Customer_Name, S.Supplier_Name, PS.Description, " &
                 "         ISNULL(I.QTY, 0) AS QTY, ISNULL(I.Weight, 0) AS Weight, ISNULL(I.Volume, 0) AS Volume " &
                 "  FROM tb_AdvanceShipNotice H " &
                 "       LEFT JOIN ms_Customer C ON C.Customer_Index = H.Customer_Index " &
                 "       LEFT JOIN ms_Supplier S ON S.Supplier_Index = H.Supplier_Index " &
                 "       LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 16 AND PS.Status = H.Status " &
                 "       LEFT JOIN (SELECT AdvanceShipNotice_Index, SUM(Qty) AS QTY, SUM(Weight) AS Weight, SUM(Volume) AS Volume " &
                 "                  FROM tb_AdvanceShipNoticeItem WHERE Status <> -1 GROUP BY AdvanceShipNotice_Index) I " &
                 "              ON I.AdvanceShipNotice_Index = H.AdvanceShipNotice_Index " &
                 " ) ASN_View WHERE 1=1 " & pstrWhere & " ORDER BY AdvanceShipNotice_No ASC ")
        End Sub

        ''' <summary>The header row as stored.</summary>
        Public Sub getASNHERDER(ByVal pstrAdvanceShipNotice_Index As String)
            ' Returns no rows when no notice has this index.
            SetIndex(pstrAdvanceShipNotice_Index)
            Fill(" SELECT * FROM tb_AdvanceShipNotice WHERE AdvanceShipNotice_Index = @Index ")
        End Sub

        ''' <summary>The header with the names of its supplier, carrier, customer, consignee,
        ''' receive location and department, and its status text, as the ASN screen shows them.</summary>
        Public Sub GetASN_Heder(ByVal pstrAdvanceShipNotice_Index As String)
            ' Every join is a LEFT JOIN, so the header row still comes back when a referenced
            ' master row is missing; only that master's columns are NULL. Str1 to Str6 appear
            ' twice: under their own names through H.*, and again as InvoiceNo, PO and Ref1 to
            ' Ref4.
            SetIndex(pstrAdvanceShipNotice_Index)
            Fill(" SELECT H.*, S.Supplier_Id, S.Supplier_Name, S.address AS Address, S.tel AS Tel, S.fax AS Fax, S.str1 AS Tax_No, " &
                 "        H.Str1 AS InvoiceNo, H.Str2 AS PO, H.Str3 AS Ref1, H.Str4 AS Ref2, H.Str5 AS Ref3, H.Str6 AS Ref4, " &
                 "        PS.Description AS Status_Des, CR.Carrier_Id, CR.Description, C.Customer_Id, C.Customer_Name, " &
                 "        H.Customer_Shipping_Location_Index AS Shipping_Location_Index, SL.Customer_Shipping_Location_Id, SL.Shipping_Location_Name, " &
                 "        CS.Str1 AS Customer_Shipping_ID, CS.Company_Name, " &
                 "        RL.Customer_Receive_Location_Id, RL.Receive_Location_Name, RL.Tel AS Receive_Tel, RL.Fax AS Receive_Fax, " &
                 "        D.Department_Id, D.Description AS Department_DES " &
                 " FROM tb_AdvanceShipNotice H " &
                 "      LEFT JOIN ms_Supplier S ON S.Supplier_Index = H.Supplier_Index " &
                 "      LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 16 AND PS.Status = H.Status " &
                 "      LEFT JOIN ms_Carrier CR ON CR.Carrier_Index = H.Carrier_Index " &
                 "      LEFT JOIN ms_Customer C ON C.Customer_Index = H.Customer_Index " &
                 "      LEFT JOIN ms_Customer_Shipping_Location SL ON SL.Customer_Shipping_Location_Index = H.Customer_Shipping_Location_Index " &
                 "      LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = H.Customer_Shipping_Index " &
                 "      LEFT JOIN ms_Customer_Receive_Location RL ON RL.Customer_Receive_Location_Index = H.Customer_Receive_Location_Index " &
                 "      LEFT JOIN ms_Department D ON D.Department_Index = H.Department_Index " &
                 " WHERE H.AdvanceShipNotice_Index = @Index ")
        End Sub

        ''' <summary>
        ''' Shared by GetASN_Detail and getASNOrderRemain, which append their own WHERE. The product
        ''' type is reached through SKU, then Product, then ProductType, so a line whose SKU has no
        ''' product gets a NULL Producttype.
        ''' </summary>
        Private Const ITEM_SELECT As String =
            " SELECT I.*, SKU.Sku_Id, SKU.Str1 AS Sku_DES, PT.Description AS Producttype, PK.Description AS PackDes " &
            " FROM tb_AdvanceShipNoticeItem I " &
            "      LEFT JOIN ms_SKU SKU ON SKU.Sku_Index = I.Sku_Index " &
            "      LEFT JOIN ms_Product P ON P.Product_Index = SKU.Product_Index " &
            "      LEFT JOIN ms_ProductType PT ON PT.ProductType_Index = P.ProductType_Index " &
            "      LEFT JOIN ms_Package PK ON PK.Package_Index = I.Package_Index "

        ''' <summary>The live lines (Status &lt;&gt; -1) of a notice in Item_Seq order.</summary>
        Public Sub GetASN_Detail(ByVal pstrAdvanceShipNotice_Index As String)
            SetIndex(pstrAdvanceShipNotice_Index)
            Fill(ITEM_SELECT & " WHERE I.AdvanceShipNotice_Index = @Index AND I.Status <> -1 ORDER BY I.Item_Seq ASC ")
        End Sub

        ''' <summary>The lines of a notice still to be received (Qty above Received_Qty), with the
        ''' date of the last receive order made from each line.</summary>
        Public Sub getASNOrderRemain(ByVal pstrAdvanceShipNotice_Index As String)
            SetIndex(pstrAdvanceShipNotice_Index)
            ' A line is kept while Qty minus Received_Qty is above zero, and a NULL Received_Qty
            ' counts as 0. For example, Qty 10 with 4 received gives 6 and the line stays; with 10
            ' received it drops out. @Index is used twice in the same command: once for the
            ' notice's lines and once as the DocumentPlan_Index of order items. Last_Received_Date
            ' is the latest Order_Date among non-cancelled orders that point at the line, and NULL
            ' when there are none.
            Fill(" SELECT R.*, LR.Last_Received_Date FROM ( " & ITEM_SELECT &
                 "   WHERE I.AdvanceShipNotice_Index = @Index AND I.Status <> -1 AND I.Qty - ISNULL(I.Received_Qty, 0) > 0 ) R " &
                 " LEFT JOIN (SELECT OI.DocumentPlanItem_Index, MAX(O.Order_Date) AS Last_Received_Date " &
                 "            FROM tb_OrderItem OI INNER JOIN tb_Order O ON O.Order_Index = OI.Order_Index " &
                 "            WHERE OI.DocumentPlan_Index = @Index AND O.Status <> -1 GROUP BY OI.DocumentPlanItem_Index) LR " &
                 "        ON LR.DocumentPlanItem_Index = R.AdvanceShipNoticeItem_Index " &
                 " ORDER BY R.Item_Seq ASC ")
        End Sub

        ''' <summary>The receive order lines made from a notice; pstrStatus other than 0 keeps the
        ''' orders of that status only.</summary>
        Public Sub getASNOrder_AlreadyReceipt(ByVal pstrAdvanceShipNotice_Index As String, ByVal pstrStatus As Object)
            ' SetIndex must run first, because it clears the parameters; calling it after @Status
            ' was added would remove @Status.
            SetIndex(pstrAdvanceShipNotice_Index)
            Dim strWhere As String = ""
            ' pstrStatus is an Object, so IsNumeric guards the CInt. Nothing, non-numeric text or
            ' 0 leave the filter off and return orders of every status. For example, "2" adds
            ' O.Status = 2.
            If pstrStatus IsNot Nothing AndAlso IsNumeric(pstrStatus) AndAlso CInt(pstrStatus) <> 0 Then
                strWhere = " AND O.Status = @Status "
                SQLServerCommand.Parameters.Add("@Status", SqlDbType.Int).Value = CInt(pstrStatus)
            End If
            ' Order status texts are looked up under process id 10, not the notice's 16. The inner
            ' join to tb_Order drops items whose order row is missing.
            Fill(" SELECT O.Order_Index, O.Order_No, O.Order_Date, O.Invoice_No, O.Ref_No1, OI.Str1, SKU.Sku_Id, OI.Total_Qty, " &
                 "        PK.Description AS Package, PS.Description AS Status_Desc, OI.DocumentPlan_Index, OI.DocumentPlanItem_Index " &
                 " FROM tb_OrderItem OI INNER JOIN tb_Order O ON O.Order_Index = OI.Order_Index " &
                 "      LEFT JOIN ms_SKU SKU ON SKU.Sku_Index = OI.Sku_Index " &
                 "      LEFT JOIN ms_Package PK ON PK.Package_Index = OI.Package_Index " &
                 "      LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 10 AND PS.Status = O.Status " &
                 " WHERE OI.DocumentPlan_Index = @Index " & strWhere & " ORDER BY O.Order_No ASC ")
        End Sub

        ''' <summary>True when any line of the notice has been received in part or in full.</summary>
        Public Function CheckPartialReceive(ByVal pstrAdvanceShipNotice_Index As String) As Boolean
            ' The Boolean comes from the row count, and the matched item indexes stay in DataTable
            ' afterwards. Cancelled lines are ignored, and a NULL Received_Qty counts as not
            ' received.
            SetIndex(pstrAdvanceShipNotice_Index)
            Fill(" SELECT AdvanceShipNoticeItem_Index FROM tb_AdvanceShipNoticeItem " &
                 " WHERE AdvanceShipNotice_Index = @Index AND Status <> -1 AND ISNULL(Received_Qty, 0) > 0 ")
            Return _dataTable.Rows.Count > 0
        End Function

        ''' <summary>The notices due to arrive by today that are not received or closed yet
        ''' (new or confirmed). pstrWhere starts with AND.</summary>
        Public Sub GetASN_Alert(ByVal pstrWhere As String)
            SQLServerCommand.Parameters.Clear()
            ' Today.AddDays(1) is midnight at the start of tomorrow on this machine's clock. "<
            ' @Tomorrow" therefore covers all of today at any hour, plus every earlier overdue
            ' date. For example, run at 15:00 on day D, a delivery due at 23:00 on day D is
            ' listed, but one due at 00:00 on day D+1 is not.
            SQLServerCommand.Parameters.Add("@Tomorrow", SqlDbType.DateTime).Value = Today.AddDays(1)
            ' Status IN (1, 2) leaves out closed (3) and cancelled (-1) notices. pstrWhere is
            ' appended after this condition, so it must begin with AND.
            Fill(" SELECT H.AdvanceShipNotice_Index, H.AdvanceShipNotice_No, H.AdvanceShipNotice_Date, H.Expected_Delivery_Date, " &
                 "        DT.Description AS DocumentType_Des, C.Customer_Name, S.Supplier_Name, PS.Description AS ProcessStatus_Des " &
                 " FROM tb_AdvanceShipNotice H " &
                 "      LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = H.DocumentType_Index " &
                 "      LEFT JOIN ms_Customer C ON C.Customer_Index = H.Customer_Index " &
                 "      LEFT JOIN ms_Supplier S ON S.Supplier_Index = H.Supplier_Index " &
                 "      LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 16 AND PS.Status = H.Status " &
                 " WHERE H.Status IN (1, 2) AND H.Expected_Delivery_Date < @Tomorrow " & pstrWhere &
                 " ORDER BY H.Expected_Delivery_Date ASC, H.AdvanceShipNotice_No ASC ")
        End Sub

        ''' <summary>Fills pdtResult (the print-selection table) with the live lines of the notice
        ''' that pstrWhere (AND ..., on ASN_H / ASN_I) selects.</summary>
        Public Sub GetASN_ForSelectPrint(ByVal pstrWhere As String, ByVal pdtResult As DataTable)
            ' Does not use Fill, because the rows go into the caller's table instead of the
            ' adapter's.
            Try
                SQLServerCommand.Parameters.Clear()
                ' The inner join to the header lets pstrWhere filter on ASN_H columns, and it
                ' drops lines that have no header row.
                SetSQLString = " SELECT ASN_I.AdvanceShipNoticeItem_Index, ASN_I.Item_Seq, SKU.Sku_Id, SKU.Str1 AS Sku_DES, ASN_I.PLot, ASN_I.Qty, " &
                               "        ASN_I.Total_Qty AS EDI_Gen_XP_TotalQty, ASN_I.Str7, ASN_I.Str8 " &
                               " FROM tb_AdvanceShipNoticeItem ASN_I " &
                               "      INNER JOIN tb_AdvanceShipNotice ASN_H ON ASN_H.AdvanceShipNotice_Index = ASN_I.AdvanceShipNotice_Index " &
                               "      LEFT JOIN ms_SKU SKU ON SKU.Sku_Index = ASN_I.Sku_Index " &
                               " WHERE ASN_I.Status <> -1 " & pstrWhere & " ORDER BY ASN_I.Item_Seq ASC "
                SetCommandType = enuCommandType.Text
                connectDB()
                EXEC_DataAdapter()
                ' Clearing first stops rows from an earlier print selection from staying in the
                ' table.
                pdtResult.Clear()
                ' Merge keeps pdtResult's own schema, such as dsRPT_ASN's dsSelectItem with its
                ' Opt column. MissingSchemaAction.Ignore drops result columns the target does not
                ' define.
                pdtResult.Merge(GetDataTable, False, MissingSchemaAction.Ignore)
                ' From here the DataTable property and pdtResult are the same object until the
                ' next query replaces the reference.
                _dataTable = pdtResult
            Catch ex As Exception
                Throw ex
            Finally
                ' Runs whether the query succeeded or threw, so the connection is always released.
                disconnectDB()
            End Try
        End Sub

    End Class

End Namespace
