''' <summary>
''' The report menu's items: each opens its report screen of part 006 (WMS_Report_Site) as a child
''' window, as the other report items in frmMain.4.vb do.
''' </summary>
Partial Class frmMain

#Region "ToolStripContainer_main:mnuReports_PO_SummaryPO_Click"
    Private Sub mnuReports_PO_SummaryPO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_PO_SummaryPO.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmPurchaseOrderSummay

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_PO_SummaryRemain_Click"
    Private Sub mnuReports_PO_SummaryRemain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_PO_SummaryRemain.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmPoPendingReceive

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_SO_SummarySO_Click"
    Private Sub mnuReports_SO_SummarySO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_SO_SummarySO.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmSaleOrderSummay

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_SO_PendingSO_Click"
    Private Sub mnuReports_SO_PendingSO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_SO_PendingSO.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmSOpendingWithdraw

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Order_SummaryOrderByCustomer_Click"
    Private Sub mnuReports_Order_SummaryOrderByCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Order_SummaryOrderByCustomer.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmOrderSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Order_SummaryOrderByProduct_Click"
    Private Sub mnuReports_Order_SummaryOrderByProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Order_SummaryOrderByProduct.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmRecGroupByProduct

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Order_SummaryOrderGroupBySKU_Click"
    Private Sub mnuReports_Order_SummaryOrderGroupBySKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Order_SummaryOrderGroupBySKU.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmRecGroupBySKU

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Withdraw_SummaryWithdrawByCustomer_Click"
    Private Sub mnuReports_Withdraw_SummaryWithdrawByCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Withdraw_SummaryWithdrawByCustomer.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmWithdrawSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Withdraw_SummaryWithdrawByProduct_Click"
    Private Sub mnuReports_Withdraw_SummaryWithdrawByProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Withdraw_SummaryWithdrawByProduct.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmWithdrawGroupByProduct

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Withdraw_SummaryWithdrawGroupBySKU_Click"
    Private Sub mnuReports_Withdraw_SummaryWithdrawGroupBySKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Withdraw_SummaryWithdrawGroupBySKU.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmWithdrawGroupBySKU

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Withdraw_SummaryWithdrawByInvoice_Click"
    Private Sub mnuReports_Withdraw_SummaryWithdrawByInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Withdraw_SummaryWithdrawByInvoice.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmWithdrawWithInvoice

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Withdraw_SummaryDelivery_Click"
    Private Sub mnuReports_Withdraw_SummaryDelivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Withdraw_SummaryDelivery.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmDailyDelivery

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Location_SummaryMovement_Click"
    Private Sub mnuReports_Location_SummaryMovement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Location_SummaryMovement.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmMovementSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Location_SummaryAdjust_Click"
    Private Sub mnuReports_Location_SummaryAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Location_SummaryAdjust.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmAdjustSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Location_SummaryWarehouse_Click"
    Private Sub mnuReports_Location_SummaryWarehouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Location_SummaryWarehouse.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmLocationWareHouse

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Location_SummaryByZone_Click"
    Private Sub mnuReports_Location_SummaryByZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Location_SummaryByZone.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmLocationByZone

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stock_StockOnHand_Click"
    Private Sub mnuReports_Stock_StockOnHand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_StockOnHand.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmStockOnHand

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stock_SummaryDailyBalance_Click"
    Private Sub mnuReports_Stock_SummaryDailyBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_SummaryDailyBalance.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmInOutDailyBalance

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stock_SafetyStock_Click"
    Private Sub mnuReports_Stock_SafetyStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_SafetyStock.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmSafetyStock

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stock_Overstock_Click"
    Private Sub mnuReports_Stock_Overstock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_Overstock.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmOrderStock

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stock_BorrowPending_Click"
    Private Sub mnuReports_Stock_BorrowPending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_BorrowPending.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmBorrowOverDue

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stock_Transaction_Click"
    Private Sub mnuReports_Stock_Transaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_Transaction.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmTransaction

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stock_ValueStockOnHand_Click"
    Private Sub mnuReports_Stock_ValueStockOnHand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_ValueStockOnHand.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmStockPriceSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stock_ValueExpiredItem_Click"
    Private Sub mnuReports_Stock_ValueExpiredItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_ValueExpiredItem.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmExpiredPriceSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stock_ABCAnalysis_Click"
    Private Sub mnuReports_Stock_ABCAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_ABCAnalysis.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmABCAnalysis

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_StockAge_AgingAnalysis_Click"
    Private Sub mnuReports_StockAge_AgingAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_StockAge_AgingAnalysis.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmStockAgingAnalysis

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_StockAge_NoTransaction_Click"
    Private Sub mnuReports_StockAge_NoTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_StockAge_NoTransaction.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmDeadStockSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_StockAge_ExpiredItem_Click"
    Private Sub mnuReports_StockAge_ExpiredItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_StockAge_ExpiredItem.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmExpiredProductSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stat_LocationInUseByCustomer_Click"
    Private Sub mnuReports_Stat_LocationInUseByCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stat_LocationInUseByCustomer.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmChartReport
            frm.Report_Name = "rptPie_SpaceUsedByCustomer"

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stat_LocationInUseByProduct_Click"
    Private Sub mnuReports_Stat_LocationInUseByProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stat_LocationInUseByProduct.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmChartReport
            frm.Report_Name = "rptPie_SpaceUsedByProductType"

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Stat_LocationInUseByWareHouse_Click"
    Private Sub mnuReports_Stat_LocationInUseByWareHouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stat_LocationInUseByWareHouse.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmBar_SpaceUsedByWH

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Master_Click"
    Private Sub mnuReports_Master_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Master.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmReportMaster

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Audit_Click"
    Private Sub mnuReports_Audit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Audit.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmReportAudit_Log

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_3PL_SummaryInvoice_Click"
    Private Sub mnuReports_3PL_SummaryInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_3PL_SummaryInvoice.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmInvoieSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_3PL_SummaryPayment_Click"
    Private Sub mnuReports_3PL_SummaryPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_3PL_SummaryPayment.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmPaymentSummary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_3PL_SummaryAR_Click"
    Private Sub mnuReports_3PL_SummaryAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_3PL_SummaryAR.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmPending_Payment

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Activity_Packing_Click"
    Private Sub mnuReports_Activity_Packing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Activity_Packing.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmPacking_Summary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "ToolStripContainer_main:mnuReports_Activity_Bom_Click"
    Private Sub mnuReports_Activity_Bom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Activity_Bom.Click
        Try
            Call CloseAllChildForm()
            ToolStripContainer_main.Visible = False

            Dim frm As New WMS_Report_Site.frmBOM_Summary

            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

End Class
