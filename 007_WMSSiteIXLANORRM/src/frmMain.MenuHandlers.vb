' Opens frmMain's work screens from the main menu and the shortcut panel, and runs the two startup
' alerts that frmMain_Load calls once menu permissions are applied. Most handlers take one path:
' CloseAllChildForm, hide ToolStripContainer_main, build the screen, set its mode if it has one,
' then set MdiParent = Me and Show, so the new screen replaces whatever was open unless a child
' cancels its own close. Modal tools use ShowDialog instead and leave open child windows alone,
' and a few entries hand a form-building lambda to ShowReport. Most handlers catch and show their
' own errors with W_MSG_Error, while getCheckAge and getOnlineData rethrow so frmMain_Load's Catch
' shows them.
Imports WMS_STD_Formula.BaseFormula
Imports DevComponents.DotNetBar
Imports WMS_STD_Master
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_INB_ASN_Datalayer


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Check Expire Function"
    ''' <summary>
    ''' Shows the expiry dialog only when CheckExpiredItem finds something, so an empty result opens
    ''' no window. Errors go to the caller.
    ''' </summary>
    Private Sub getCheckAge()
        ' The variable is declared outside the Try so the check and the dialog below both work on
        ' one instance.
        Dim frmCheckAge As frmExpire
        Try
            ' The form is built before the check, so it is created even when nothing has expired
            ' and no dialog opens.
            frmCheckAge = New frmExpire
            ' The instance that ran CheckExpiredItem is the one shown, not a second, fresh
            ' frmExpire.
            If frmCheckAge.CheckExpiredItem Then
                frmCheckAge.ShowDialog()
            End If


        Catch ex As Exception
            ' Called from frmMain_Load, this lands in the load's Catch, so an error here also
            ' skips the online alert check that would run next.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' The online-alert dialog is shown only when CheckAlert_Online on ml_Receive_ASN returns True.
    ''' Errors go to the caller.
    ''' </summary>
    Private Sub getOnlineData()
        ' ml_Receive_ASN is used here only for its CheckAlert_Online result; no window of this
        ' type is ever shown.
        Dim frmItemAlert As WMS_ZENVERO_Receive.ml_Receive_ASN
        Dim frmNoti As frmAlert_Online
        Try
            frmItemAlert = New WMS_ZENVERO_Receive.ml_Receive_ASN
            ' frmAlert_Online is created before the check, so it exists even when the alert stays
            ' hidden.
            frmNoti = New frmAlert_Online
            ' A False result leaves both objects unused and the handler ends quietly.
            If frmItemAlert.CheckAlert_Online Then
                frmNoti.ShowDialog()

            End If


        Catch ex As Exception
            ' getOnlineData is the last step of frmMain_Load, so an error rethrown here only ends
            ' the load with its message; nothing after it is skipped.
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when GetASN_Alert returns at least one row. On an error the message is shown
    ''' and the function ends without a Return, so VB gives the Boolean default, False.
    ''' </summary>
    Private Function CheckASNData() As Boolean
        ' The table object is built outside the Try, so an error in its constructor is not caught
        ' by this function's Catch.
        Dim _dbc As New tb_AdvanceShipNotice
        Try

            ' GetASN_Alert is called with an empty string and fills _dbc's table, which
            ' GetDataTable reads back on the next line.
            _dbc.GetASN_Alert("")
            Dim dt = _dbc.GetDataTable
            ' Example: two alert rows give True, and a table with zero rows gives False.
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' The error is shown here and not rethrown, so the caller sees only the False result.
            W_Language.W_MSG_Error(ex.Message)
        Finally

        End Try

    End Function
#End Region

#Region "ToolStripContainer_main:btnReceivingOrder_Click"
    ''' <summary>
    ''' Menu and shortcut screens follow this order: close the open child windows, hide the shortcut
    ''' panel, then show the new form with MdiParent = Me so it opens inside this window.
    ''' </summary>
    Private Sub btnReceivingOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceivingOrder.Click
        Try
            ' CloseAllChildForm rethrows a child's Close error, so in that case the panel stays
            ' visible, no form opens, and only the message from the Catch appears.
            Call CloseAllChildForm()
            ' The panel is hidden before the form is built, so it stays hidden even if the
            ' constructor below throws.
            ToolStripContainer_main.Visible = False

            ' No _ReceiveType is set here, so frmOrderView opens in its own default mode.
            ' mnuJob_Order_Click sets GENERAL_RECEIVE on the same form.
            Dim frm As New frmOrderView

            ' Setting MdiParent before Show makes the form open inside this window and adds it to
            ' MdiChildren, which is how the next CloseAllChildForm finds and closes it.
            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:btnPickingOrder_Click"
    Private Sub btnPickingOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPickingOrder.Click
        Try
            Call CloseAllChildForm()
            ' Children are closed and the panel hidden before the setting is read, so a setting
            ' other than 1 leaves the main window with no screen open.
            ToolStripContainer_main.Visible = False

            ' frm is typed Object, so MdiParent and Show below are bound at run time against
            ' whatever form was assigned.
            Dim frm = New Object

            ' The withdraw view is assigned only when SetWITHDRAW_NEW_VERSION returns 1.
            If SetWITHDRAW_NEW_VERSION() = 1 Then
                ' Opened without _withdrawType, unlike mnuJob_Withdraw_Click, which sets
                ' GENERAL_WITHDRAW on this same form before Show.
                frm = New frmWithdrawAssetView_Update()
                frm.MdiParent = Me
                frm.Show()
            Else
            End If

        Catch ex As Exception
            ' This Catch also shows errors from reading USE_WITHDRAW_NEW_VERSION, since
            ' SetWITHDRAW_NEW_VERSION rethrows them.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:btnLocationLayout_Click"
    Private Sub btnLocationLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocationLayout.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' GetUSE_WAREHOUSE_NEW_VERSION is compared as the string "1". For any other value,
            ' child windows are still closed and the panel hidden, but no screen opens.
            Dim _useWMv2 As String = GetUSE_WAREHOUSE_NEW_VERSION()

            ' Example: Config_Value "1" opens the dashboard; "0", "" or the "0" that
            ' GetUSE_WAREHOUSE_NEW_VERSION returns for a missing row open nothing.
            If _useWMv2 = "1" Then
                ' The dashboard comes from WMS_STD_VRWareHouse, the same class
                ' mnuWMS_VRWareHouse_Click opens.
                Dim frmNW As New WMS_STD_VRWareHouse.frmVRWH_DashBoard
                frmNW.MdiParent = Me
                frmNW.Show()
            Else
            End If

        Catch ex As Exception
            ' A failed config read reaches this Catch too, because GetUSE_WAREHOUSE_NEW_VERSION
            ' rethrows.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:btnTransferOrder_Click"
    Private Sub btnTransferOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransferOrder.Click
        Try
            ' No CloseAllChildForm or panel hiding happens here before ShowReport; the lambda only
            ' tells ShowReport how to build frmMovement_TAG, which mnuJob_ItemStatusTransfer_Click
            ' opens directly as an MDI child instead.
            ShowReport(Function() New CaltaZo.frmMovement_TAG)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:btnInventory_Click"
    Private Sub btnInventory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInventory.Click
        Try
            ' Same close-and-hide steps as the menu screens, so the stock card replaces whatever
            ' screen was open.
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The stock card comes from CaltaZo and is opened with no mode set.
            Dim frm As New CaltaZo.frmStockCard_V2

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:btnStockCount_Click"
    Private Sub btnStockCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStockCount.Click
        Try
            ' The print dashboard comes from WMS_SM_VR_WareHouse, not WMS_STD_VRWareHouse, and is
            ' reached without the USE_WAREHOUSE_NEW_VERSION check that the layout button applies.
            ShowReport(Function() New WMS_SM_VR_WareHouse.frmVRWH_DashBoard_Print)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_Order_Click"
    Private Sub mnuJob_Order_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_Order.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' frmOrderView also backs btnReceivingOrder_Click, mnuJob_OrderReturn_Click and
            ' mnuJob_OrderStock_Click; only the _ReceiveType value set on it tells those entries
            ' apart.
            Dim frm As New frmOrderView

            ' The receive mode is set before Show, so it is already in place when the form loads.
            frm._ReceiveType = frmOrderView.Receive_Mode.GENERAL_RECEIVE
            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_Withdraw_Click"
    Private Sub mnuJob_Withdraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_Withdraw.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The same withdraw form that btnPickingOrder_Click opens when
            ' USE_WITHDRAW_NEW_VERSION is 1, but this path opens it without checking that setting.
            Dim frm As New frmWithdrawAssetView_Update

            ' The withdraw mode is set before Show, so it is already in place when the form loads.
            frm._withdrawType = frmWithdrawAssetView_Update.Withdraw_Mode.GENERAL_WITHDRAW
            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_DeliveryOrder_Click"
    Private Sub mnuJob_DeliveryOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_DeliveryOrder.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The delivery-order list comes from WMS_STD_OUTB_Transport and is opened with no mode
            ' or argument.
            Dim frm As New WMS_STD_OUTB_Transport.frmTOView

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuOrdering_SalesOrder_Click"
    Private Sub mnuOrdering_SalesOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOrdering_SalesOrder.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The sales-order list is opened with no mode set, as a plain MDI child.
            Dim frm As New frmSoView_Update

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_GROrder_Click"
    Private Sub mnuJob_GROrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_GROrder.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' A second WMS_STD_OUTB_Transport list, opened with the same close, hide and MDI steps
            ' as the delivery-order list.
            Dim frm As New WMS_STD_OUTB_Transport.frmGROView

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_TruckLoad_Click"
    Private Sub mnuJob_TruckLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_TruckLoad.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' Transport bill load takes its manifest mode through the constructor, here
            ' TRANSPORT_GROUP, instead of through a property.
            Dim frm As New WMS_STD_OUTB_Transport.frmTransportBillLoad(WMS_STD_OUTB_Transport.frmTransportBillLoad.Manifest_Mode.TRANSPORT_GROUP)

            ' With the mode fixed at construction, nothing else needs setting before MdiParent and
            ' Show.
            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_DeliveryConfirm_Click"
    Private Sub mnuJob_DeliveryConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_DeliveryConfirm.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' frmTransportPOD takes no constructor argument, unlike frmTransportBillLoad and
            ' frmTransportLoadDoc in this file.
            Dim frm As New WMS_STD_OUTB_Transport.frmTransportPOD

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_ItemStatusTransfer_Click"
    Private Sub mnuJob_ItemStatusTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_ItemStatusTransfer.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The same frmMovement_TAG that btnTransferOrder_Click passes to ShowReport, opened
            ' here directly as an MDI child after closing the others.
            Dim frm As New CaltaZo.frmMovement_TAG

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_ItemCodeTransfer_Click"
    Private Sub mnuJob_ItemCodeTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_ItemCodeTransfer.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The item-code transfer form comes from WMS_STD_TMM_TransferCode and is opened with
            ' no mode set.
            Dim frm As New WMS_STD_TMM_TransferCode.frmTransferCode

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_QCCertificate_Click"
    Private Sub mnuJob_QCCertificate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_QCCertificate.Click
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_Service_RePackage_Click"
    Private Sub mnuJob_Service_RePackage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_Service_RePackage.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The packing view comes from WMS_STD_RENLARIA_Packing and opens as an ordinary MDI
            ' child.
            Dim frm As New WMS_STD_RENLARIA_Packing.frmPackingView

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region
#Region "ToolStripContainer_main:mnuJob_Import_Order_Click"
    Private Sub mnuJob_Import_Order_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_Import_Order.Click
        Try
            ' The import dialog is modal and leaves open child windows and the shortcut panel as
            ' they are. It only takes this window's icon.
            Dim frm_In As New WMS_ZENVERO_Receive.frmImport_Order
            ' ShowDialog blocks this handler until the import dialog closes, and while it is open
            ' the main window takes no input.
            frm_In.Icon = Me.Icon
            frm_In.ShowDialog()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_Import_Withdraw_Click"
    Private Sub mnuJob_Import_Withdraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_Import_Withdraw.Click
        Try

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuDayEnd_Recalculate_Click"
    Private Sub mnuDayEnd_Recalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDayEnd_Recalculate.Click
        Try
            ' Recalculation runs as a modal dialog, so open child screens stay where they are and
            ' this handler returns only after the dialog closes.
            Dim frm As New WMS_STD_RENLARIA_INVENTORY.frmReCalculate
            ' The main window's icon is copied so the dialog shows the same icon.
            frm.Icon = Me.Icon
            frm.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuDayEnd_NewRecal_Click"
    Private Sub mnuDayEnd_NewRecal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDayEnd_NewRecal.Click
        Try
            ' Same modal steps as mnuDayEnd_Recalculate_Click, with frmNewLastRecal in place of
            ' frmReCalculate.
            Dim frm As New WMS_STD_RENLARIA_INVENTORY.frmNewLastRecal
            frm.Icon = Me.Icon
            frm.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_TransportManifest_Doc_Click"
    Private Sub mnuJob_TransportManifest_Doc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_TransportManifest_Doc.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The ADD mode goes in through the constructor, the same way frmTransportBillLoad
            ' takes its manifest mode.
            Dim frm As New WMS_STD_OUTB_Transport.frmTransportLoadDoc(WMS_STD_OUTB_Transport.frmTransportLoadDoc.Manifest_Mode.ADD)
            ' A manifest begun from the menu carries no orders yet: the truck-load list's columns, no rows.
            Dim oTruckLoad As New WMS_STD_OUTB_Transport_Datalayer.tb_TransportManifest(WMS_STD_OUTB_Transport_Datalayer.tb_TransportManifest.enuOperation_Type.SEARCH)
            ' The extra condition " AND 1 = 0 " is false for every row, so the query keeps its
            ' column set and returns zero rows; the other arguments are passed as 0, "" and False.
            oTruckLoad.getSO_Totruck(" AND 1 = 0 ", 0, "", False)
            ' Assigned before Show, so the form already holds the empty table when it loads.
            frm.dataTable = oTruckLoad.DataTable

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_OrderReturn_Click"
    Private Sub mnuJob_OrderReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_OrderReturn.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' A new frmOrderView instance, so no receive mode carries over from a form opened
            ' earlier.
            Dim frm As New frmOrderView

            ' The same frmOrderView as general receiving, opened in RETURN_TAKEBACK mode.
            frm._ReceiveType = frmOrderView.Receive_Mode.RETURN_TAKEBACK
            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_OrderStock_Click"
    Private Sub mnuJob_OrderStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_OrderStock.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' Built fresh here as well; _ReceiveType is the only value this handler sets on it.
            Dim frm As New frmOrderView

            ' The same frmOrderView as general receiving, opened to receive a stock difference.
            frm._ReceiveType = frmOrderView.Receive_Mode.ADJUST_STOCK
            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuWMS_VRWareHouse_Click"
    Private Sub mnuWMS_VRWareHouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWMS_VRWareHouse.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim _useWMv2 As String = GetUSE_WAREHOUSE_NEW_VERSION()

            ' Same setting check as btnLocationLayout_Click. The dashboard opens only for "1".
            If _useWMv2 = "1" Then
                ' The same dashboard class as btnLocationLayout_Click, opened with the same MDI
                ' steps, so the menu item and the shortcut button end in one screen.
                Dim frm As New WMS_STD_VRWareHouse.frmVRWH_DashBoard
                frm.MdiParent = Me
                frm.Show()
            Else
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuWMS_CheckStock_Click"
    Private Sub mnuWMS_CheckStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWMS_CheckStock.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' Opened without WithdrawStock, so this is the plain count list;
            ' mnuJob_WithdrawStock_Click sets that flag on the same form.
            Dim frm As New WMS_STD_RENLARIA_Adjust.frmAdjustView

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_WithdrawStock_Click"
    Private Sub mnuJob_WithdrawStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_WithdrawStock.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The same count list as the stock check, opened to adjust a count's difference (frmAdjust_Show_Select).
            Dim frm As New WMS_STD_RENLARIA_Adjust.frmAdjustView
            ' Set before Show, so the flag is already in place when the form loads.
            frm.WithdrawStock = True
            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuWMS_Reserve_Click"
    Private Sub mnuWMS_Reserve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWMS_Reserve.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The reservation list comes from WMS_STD_OUTB_Reserv and is opened with no mode set.
            Dim frm As New WMS_STD_OUTB_Reserv.frmReserveView

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuWMS_BorrowDoc_Click"

    Private Sub mnuWMS_BorrowDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWMS_BorrowDoc.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The borrow list and the borrow-return list below both come from
            ' WMS_STD_TMM_BorrowReturn but are separate forms with separate menu items.
            Dim frm As New WMS_STD_TMM_BorrowReturn.frmBorrowView

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuWMS_BorrowReturnDoc_Click"
    Private Sub mnuWMS_BorrowReturnDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWMS_BorrowReturnDoc.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' Opened as an MDI child, so it replaces a borrow list left open from the item above.
            Dim frm As New WMS_STD_TMM_BorrowReturn.frmBorrowReturnView

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuWMS_ManagePallet_Click"
    ''' <summary>
    ''' Child windows are closed, but the shortcut panel is not hidden. The transfer screen is a
    ''' modal dialog with no MdiParent, so this handler returns only after the dialog closes.
    ''' </summary>
    Private Sub mnuWMS_ManagePallet_PalletTranfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWMS_ManagePallet_PalletTranfer.Click
        Try
            Call CloseAllChildForm()

            ' Unlike the other modal dialogs in this file, no Icon is copied from the main window
            ' before ShowDialog.
            Dim frm_RG As New WMS_STD_Master.frmPalletType_Transfer
            frm_RG.ShowDialog()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' The shortcut panel is hidden, but the history view is shown without MdiParent, so it opens
    ''' as a separate top-level window instead of inside this one.
    ''' </summary>
    Private Sub mnuWMS_ManagePallet_PalletTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWMS_ManagePallet_PalletTransaction.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm_RG As New WMS_STD_Master.frmPalletType_History_View
            ' Without MdiParent the history view is not in MdiChildren, so later CloseAllChildForm
            ' calls leave it open while other screens come and go.
            frm_RG.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if it is attached to an event somewhere
    ''' else.
    ''' </summary>
    Private Sub mnuWMS_ManageTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The tag screen comes from WMS_ZENVERO_Receive and is opened as an MDI child like the
            ' menu screens.
            Dim frm_RG As New WMS_ZENVERO_Receive.frmTag_Main
            frm_RG.MdiParent = Me
            frm_RG.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region "ToolStripContainer_main:mnuWMS_BarcodePC_Click"
    Private Sub mnuWMS_BarcodePC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWMS_BarcodePC.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' Barcode printing comes from WMS_OP_Barcode and opens as an MDI child, so the next
            ' menu screen closes it.
            Dim frm As New WMS_OP_Barcode.frmPrintBarcode

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            ' This handler and some others pass ex.ToString, which includes the exception type and
            ' stack trace. Most handlers show only ex.Message.
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuWMS_SpaceUtilization_Click"
    Private Sub mnuWMS_SpaceUtilization_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWMS_SpaceUtilization.Click
        Try
            ' Like btnTransferOrder_Click, this goes straight to ShowReport without closing child
            ' windows or hiding the panel here.
            ShowReport(Function() New WMS_Report_Site.frmSpaceUtilization)

        Catch ex As Exception
            ' Errors are shown with ex.ToString, as in the barcode handler.
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuInventory_StockCard_Click"
    ''' <summary>
    ''' Opens the same stock card as btnInventory_Click.
    ''' </summary>
    Private Sub mnuInventory_StockCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInventory_StockCard.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New CaltaZo.frmStockCard_V2

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuInventory_StockOnHand_Click"
    Private Sub mnuInventory_Basic_StockOnHand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInventory_Basic_StockOnHand.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The stock-on-hand screen is opened with no mode or condition set.
            Dim frm As New frmCheckStock_By_Condition_Update

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuInventory_StockByLocation_Click"
    Private Sub mnuInventory_StockByLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInventory_StockByLocation.Click
        ' There is no Try block here, unlike the handlers around it, so an exception from
        ' ShowReport is not caught in this handler.
        ShowReport(Function() New CaltaZo.frmAssetLocation)
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuInventory_StockByReceivedOrder_Click"
    Private Sub mnuInventory_StockByReceivedOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInventory_StockByReceivedOrder.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' Stock by received order, from CaltaZo, opened with the usual close, hide and MDI
            ' steps.
            Dim frm As New CaltaZo.frmCheckStock_By_Order

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuInventory_StockAgeCheck_Click"
    Private Sub mnuInventory_StockAgeCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInventory_StockAgeCheck.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The stock-age check form, a CaltaZo screen like the by-order view above.
            Dim frm As New CaltaZo.frmCheckStock_By_Age

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuInventory_GraphStockAgeAnalysis_Click"
    Private Sub mnuInventory_GraphStockAgeAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInventory_GraphStockAgeAnalysis.Click
        Try
            ' The stock-age graph goes through ShowReport, and any error is shown with
            ' ex.ToString.
            ShowReport(Function() New WMS_Report_Site.frmStockAge_Analysis)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuInventory_ExpiredWarning_Click"
    Private Sub mnuInventory_ExpiredWarning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInventory_ExpiredWarning.Click
        Try
            ' Unlike getCheckAge, the expiry dialog is always shown here, even when nothing has
            ' expired.
            Dim frm_Expire As New frmExpire
            ' The icon is copied before ShowDialog, so the manual expiry dialog looks like the one
            ' getCheckAge shows at startup.
            frm_Expire.Icon = Me.Icon
            frm_Expire.ShowDialog()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuInventory_StockBlockingControl_Click"
    Private Sub mnuInventory_StockBlockingControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInventory_StockBlockingControl.Click
        Try
            ' The blocking control opens as a modal dialog over this window. Child windows stay
            ' open.
            Dim frm As New WMS_STD_Master.frmMainWithdraw_Block_CustomerLot
            frm.Icon = Me.Icon
            frm.ShowDialog()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuInventory_Tracking_Click"
    Private Sub mnuInventory_Tracking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInventory_Tracking.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The tracking screen comes from WMS_STD_REPORT_Design, and its errors are shown with
            ' ex.ToString.
            Dim frm As New WMS_STD_REPORT_Design.frmTracking

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuAccount_Invoice_Click"
    Private Sub mnuAccount_Invoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccount_Invoice.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The invoice list; it opens the invoice, payment and print screens.
            Dim frm As New BelvaLia.frmInvoiceView

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuAccount_PaymentHistory_Click"
    Private Sub mnuAccount_PaymentHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccount_PaymentHistory.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' Payment history is an MDI child like the other screens, so it is closed by the next
            ' screen opened from the menus.
            Dim frm As New BelvaLia.frmPaymentHistory

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuJob_ASN_Click"
    Private Sub mnuJob_ASN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_ASN.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The ASN list from WMS_STD_INB_ASN, opened as a plain MDI child with no mode set.
            Dim frm As New WMS_STD_INB_ASN.frmASNview

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuAccount_ServiceRate_Click"
    Private Sub mnuAccount_ServiceRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccount_ServiceRate.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The service-charge setup form from BelvaLia opens as an MDI child, so it replaces
            ' any open invoice or payment screen.
            Dim frm As New BelvaLia.frmServiceCharge_Config

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuAccount_ServiceRecord_Click"
    Private Sub mnuAccount_ServiceRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccount_ServiceRecord.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The service record list is BelvaLia's memo view, opened with no mode set.
            Dim frm As New BelvaLia.frmMemoView

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuAccount_ServiceReportSummary_Click"
    Private Sub mnuAccount_ServiceReportSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccount_ServiceReportSummary.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The invoice summary is another BelvaLia MDI child, opened with the same steps as the
            ' invoice list.
            Dim frm As New BelvaLia.frmInvoieSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Location_SummaryTransfer_Status_Click"
    Private Sub mnuReports_Location_SummaryTransfer_Status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Location_SummaryTransfer_Status.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' Transfer-by-status summary from WMS_Report_Site, opened as an MDI child rather than
            ' through ShowReport.
            Dim frm As New WMS_Report_Site.frmTransferSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Location_SummaryTransfer_Sku_Click"
    Private Sub mnuReports_Location_SummaryTransfer_Sku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Location_SummaryTransfer_Sku.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The code-transfer summary follows the same steps as the status summary above.
            Dim frm As New WMS_Report_Site.frmTransferCodeSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stat_InOut_Click"
    Private Sub mnuReports_Stat_InOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stat_InOut.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            ' The in/out statistics report is an MDI child too, so it is closed by the next screen
            ' opened from the menus.
            Dim frm As New WMS_Report_Site.frmSummaryInOut

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region


End Class
