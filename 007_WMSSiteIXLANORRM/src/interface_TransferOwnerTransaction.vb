' Builds and saves an ownership-transfer document for the stock that backs a sales order, then
' runs TranOwner on the saved document. The header always starts from a fixed customer index and
' moves to the caller's customer, or to a fixed fallback index when none is given. For each sales
' order item, a FIFO PICKING_Update query finds positive balances in the given ERP location that
' belong to either of two fixed customer indexes. Each balance row it returns becomes one
' location-update line, and the header and all lines are saved in one SaveTransferOwner call. The
' saved document number is returned, or an empty string if the save gave none.
Imports WMS_STD_Formula
Imports WMS_STD_TMM_Transfer_Datalayer
Public Class interface_TransferOwnerTransaction
    ''' <summary>
    ''' The header is replaced at the start of every call, so this field only ever holds the most
    ''' recent call's header.
    ''' </summary>
    Private _objTransferOwner As New WMS_STD_TMM_Transfer_Datalayer.tb_TransferOwner
    ''' <summary>
    ''' An empty item list produces no lines, but SaveTransferOwner is still called with the header
    ''' and an empty array.
    ''' </summary>
    Public Function TransferOwner(ByVal objSaleOrderItemCollection As System.Collections.Generic.List(Of tb_SalesOrderItem), ByVal pERP_Location As String, ByVal pSalesOrder_No As String, ByVal pCustomer_Index As String) As String
        Try
            _objTransferOwner = New tb_TransferOwner
            With _objTransferOwner
                .TransferOwner_Index = ""
                .TransferOwner_No = ""
                .TransferOwner_Date = Format(Now, "dd/MM/yyyy").ToString()
                ' The header's old-owner index is always this single literal, even though the
                ' picking filter below accepts balances from two customer indexes.
                .Customer_Index = "0010000000001"
                .Ref_No1 = pSalesOrder_No
                .Ref_No2 = ""
                .Str2 = ""
                .Times = Format(Now, "HH:mm").ToString()
                .Comment = "AutoTransferOwner"
                .DocumentType_Index = "0010000000043"

                ' An empty pCustomer_Index falls back to the fixed literal index, so
                ' New_Customer_Index is never left blank.
                If pCustomer_Index <> "" Then
                    .New_Customer_Index = pCustomer_Index
                Else
                    .New_Customer_Index = "0010000000002"
                End If

            End With
            Dim objTransferOwnerLocationCollection As New System.Collections.Generic.List(Of WMS_STD_TMM_Transfer_Datalayer.tb_TransferOwnerLocation_Update)
            Dim objTransferOwnerLocation_Update As tb_TransferOwnerLocation_Update
            ' This CUSTOM-type instance is only a placeholder; every item replaces it with its own
            ' FIFO query before fnPICKING runs.
            Dim ObjPicking_Update As New PICKING_Update(PICKING_Update.enmPicking_Type.CUSTOM)
            Dim dts As DataTable
            For Each obj_SalesOrderItem As tb_SalesOrderItem In objSaleOrderItemCollection


                ' The extra text is appended to the picking query, so single quotes in the ERP
                ' location are doubled to keep the literal intact (A'B becomes A''B). The last
                ' argument is the same document type index as the header.
                ObjPicking_Update = New PICKING_Update(PICKING_Update.enmPicking_Type.FIFO _
                                                        , obj_SalesOrderItem.Sku_Index _
                                                        , obj_SalesOrderItem.Package_Index _
                                                        , obj_SalesOrderItem.Qty _
                                                        , String.Format(" AND Qty_Bal > 0 AND ERP_Location ='{0}' and Customer_index In ('{1}','{2}') ", Replace(pERP_Location, "'", "''"), "0010000000001", "0010000000003") _
                                                        , "0010000000043")

                dts = New System.Data.DataTable
                dts = ObjPicking_Update.fnPICKING()
                ' One item can yield several lines when its quantity is spread over several
                ' balances, or none when nothing matches.
                For Each dtr As DataRow In dts.Rows
                    objTransferOwnerLocation_Update = New tb_TransferOwnerLocation_Update
                    With objTransferOwnerLocation_Update
                        Dim _Sy_AutoNumber As WMS_STD_Formula.Sy_AutoNumber = New WMS_STD_Formula.Sy_AutoNumber
                        ' Each line asks Sy_AutoNumber for its own index, so lines never share
                        ' one.
                        .TransferOwnerLocation_Index = _Sy_AutoNumber.getSys_Value("TransferOwnerLocation_Index")
                        _Sy_AutoNumber = Nothing
                        ' From and To use the same balance, location, SKU, item status and plot,
                        ' so the line changes ownership only and moves nothing.
                        .From_LocationBalance_Index = dtr("LocationBalance_Index")
                        .To_LocationBalance_Index = dtr("LocationBalance_Index")
                        .Old_Sku_Index = dtr("Sku_Index")
                        .New_Sku_Index = dtr("Sku_Index")
                        .Package_Index = dtr("Package_Index")
                        .Order_Index = dtr("Order_Index")
                        .OrderItem_Index = dtr("OrderItem_Index")
                        .Old_ItemStatus_Index = dtr("ItemStatus_Index")
                        .New_ItemStatus_Index = dtr("ItemStatus_Index")
                        .From_Location_Index = dtr("Location_Index")
                        .To_Location_Index = dtr("Location_Index")
                        .Lot_No = dtr("Lot_No")
                        .Plot = dtr("Plot")
                        .new_Plot = dtr("Plot")
                        .Tag_No = dtr("Tag_No")
                        .TAG_Index = dtr("Tag_Index")
                        .Total_Qty = dtr("Total_Qty")
                        .Weight = dtr("WeightOut")
                        .Volume = dtr("VolumeOut")
                        .Item_Package_Index = dtr("Item_Package_Index")
                        ' Item_Qty repeats Total_Qty, so each line counts the balance quantity in
                        ' base units only.
                        .Item_Qty = dtr("Total_Qty")
                        .Price = 1
                        .PalletType_Index = dtr("PalletType_Index")
                        .Pallet_Qty = dtr("Pallet_Qty")
                        .Serial_No = dtr("PalletNo")
                        .Asset_No = ""
                        .AssetLocationBalance_Index = ""
                        .MfgDate = dtr("Mfg_Date")
                        .ExpDate = dtr("Exp_Date")
                        .Pallet_No = dtr("Pallet_No")
                        .Status = 1
                        .Plan_Process = -9
                        ' These three values tie the line back to the sales order item it was
                        ' picked for.
                        .DocumentPlan_Index = obj_SalesOrderItem.SalesOrder_Index
                        .DocumentPlan_No = pSalesOrder_No
                        .DocumentPlanItem_Index = obj_SalesOrderItem.SalesOrderItem_Index
                        .Str1 = dtr("Str1")
                        .Str2 = dtr("Str2")
                        .Str4 = ""
                        .Str5 = ""
                        .Flo1 = 0
                        .Flo2 = 0
                        .Flo3 = 0
                        .Flo4 = 0
                        .Flo5 = 0
                        .ERP_LOCATION = dtr("ERP_Location")
                        .IsMfg_Date = dtr("IsMfg_Date")
                        .IsExp_Date = dtr("IsExp_Date")

                    End With
                    objTransferOwnerLocationCollection.Add(objTransferOwnerLocation_Update)
                Next
            Next

            Dim TranOwnerNO As String = ""
            Dim TranOwn_Update As New TransferOwnerTransaction_Update
            ' SaveTransferOwner receives the header and the lines as an array and returns the new
            ' document number.
            TranOwnerNO = TranOwn_Update.SaveTransferOwner(_objTransferOwner, objTransferOwnerLocationCollection.ToArray)
            ' TranOwner runs only when a number came back, so a save with no number returns "" and
            ' applies nothing.
            If TranOwnerNO <> "" Then
                TranOwn_Update.TranOwner(TranOwnerNO)
            End If
            Return TranOwnerNO
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
