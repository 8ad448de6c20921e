''' <summary>
''' The report menu's items: each opens its report screen of part 006 (WMS_Report_Site), 008 or 035 as a child
''' window through ShowReport (035's management-report launcher, a UserControl, in a plain window), in the order
''' the other menu items in frmMain.MenuHandlers.vb follow; 035's graph viewer, which closes itself in its Load when it finds
''' nothing, opens as a dialog (ShowDialogOf).
''' </summary>
Partial Class frmMain

    ''' <summary>Opens the screen as the only child window (frmMain.MenuHandlers.vb's single-screen items call it too).</summary>
    Private Sub ShowReport(ByVal newForm As Func(Of Form))
        ' Everything from here to the end of the method runs inside this Try, so a failure in the
        ' child-form close, in building the screen through the passed function, or in parenting
        ' and showing it is caught and shown through W_Language.W_MSG_Error rather than escaping
        ' the click handler.
        Try
            ' Runs before the passed function is called, so the old screens are dealt with before
            ' the new one exists; if this call throws, the catch skips every line below, leaving
            ' the toolstrip container visible and no new screen opened.
            Call CloseAllChildForm()
            ' The main toolstrip container is hidden for every report opened here, and nothing in
            ' this method makes it visible again; a failure after this line leaves it hidden with
            ' no new child shown.
            ToolStripContainer_main.Visible = False

            ' The screen is built through the passed function only at this point, so each click
            ' gets a fresh instance; a Nothing result would throw on the next line and land in the
            ' catch.
            Dim frm As Form = newForm()

            ' Setting MdiParent before Show makes the form open inside this window's MDI client
            ' area instead of as a separate top-level window.
            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            ' Only the exception's Message reaches the user; its type and stack trace are dropped
            ' here.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each handler passes a lambda rather than a ready-made form, so the form's constructor runs
    ''' only after ShowReport has handled the open children; building it in the handler would create
    ''' it while the old screens are still there.
    ''' </summary>
    Private Sub mnuReports_PO_SummaryPO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_PO_SummaryPO.Click
        ShowReport(Function() New WMS_Report_Site.frmPurchaseOrderSummay)
    End Sub

    Private Sub mnuReports_PO_SummaryRemain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_PO_SummaryRemain.Click
        ShowReport(Function() New WMS_Report_Site.frmPoPendingReceive)
    End Sub

    Private Sub mnuReports_SO_SummarySO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_SO_SummarySO.Click
        ShowReport(Function() New WMS_Report_Site.frmSaleOrderSummay)
    End Sub

    Private Sub mnuReports_SO_PendingSO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_SO_PendingSO.Click
        ShowReport(Function() New WMS_Report_Site.frmSOpendingWithdraw)
    End Sub

    Private Sub mnuReports_Order_SummaryOrderByCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Order_SummaryOrderByCustomer.Click
        ' The customer view opens frmOrderSummary, while the product and SKU groupings below each
        ' have their own form class rather than a setting on this one.
        ShowReport(Function() New WMS_Report_Site.frmOrderSummary)
    End Sub

    Private Sub mnuReports_Order_SummaryOrderByProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Order_SummaryOrderByProduct.Click
        ShowReport(Function() New WMS_Report_Site.frmRecGroupByProduct)
    End Sub

    Private Sub mnuReports_Order_SummaryOrderGroupBySKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Order_SummaryOrderGroupBySKU.Click
        ShowReport(Function() New WMS_Report_Site.frmRecGroupBySKU)
    End Sub

    Private Sub mnuReports_Withdraw_SummaryWithdrawByCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Withdraw_SummaryWithdrawByCustomer.Click
        ShowReport(Function() New WMS_Report_Site.frmWithdrawSummary)
    End Sub

    Private Sub mnuReports_Withdraw_SummaryWithdrawByProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Withdraw_SummaryWithdrawByProduct.Click
        ShowReport(Function() New WMS_Report_Site.frmWithdrawGroupByProduct)
    End Sub

    Private Sub mnuReports_Withdraw_SummaryWithdrawGroupBySKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Withdraw_SummaryWithdrawGroupBySKU.Click
        ShowReport(Function() New WMS_Report_Site.frmWithdrawGroupBySKU)
    End Sub

    Private Sub mnuReports_Withdraw_SummaryWithdrawByInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Withdraw_SummaryWithdrawByInvoice.Click
        ShowReport(Function() New WMS_Report_Site.frmWithdrawWithInvoice)
    End Sub

    Private Sub mnuReports_Withdraw_SummaryDelivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Withdraw_SummaryDelivery.Click
        ShowReport(Function() New WMS_Report_Site.frmDailyDelivery)
    End Sub

    Private Sub mnuReports_Location_SummaryMovement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Location_SummaryMovement.Click
        ShowReport(Function() New WMS_Report_Site.frmMovementSummary)
    End Sub

    Private Sub mnuReports_Location_SummaryAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Location_SummaryAdjust.Click
        ShowReport(Function() New WMS_Report_Site.frmAdjustConfirmSummary)
    End Sub

    Private Sub mnuReports_Location_SummaryWarehouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Location_SummaryWarehouse.Click
        ShowReport(Function() New WMS_Report_Site.frmLocationWareHouse)
    End Sub

    Private Sub mnuReports_Location_SummaryByZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Location_SummaryByZone.Click
        ShowReport(Function() New WMS_Report_Site.frmLocationByZone)
    End Sub

    Private Sub mnuReports_Stock_StockOnHand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_StockOnHand.Click
        ' From here on the handlers keep the same shape, a new form per click handed to
        ' ShowReport; the two graph-viewer items and the management report near the end differ.
        ShowReport(Function() New WMS_Report_Site.frmStockOnHand)
    End Sub

    Private Sub mnuReports_Stock_SummaryDailyBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_SummaryDailyBalance.Click
        ShowReport(Function() New WMS_Report_Site.frmInOutDailyBalance)
    End Sub

    Private Sub mnuReports_Stock_SafetyStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_SafetyStock.Click
        ShowReport(Function() New WMS_Report_Site.frmSafetyStock)
    End Sub

    Private Sub mnuReports_Stock_Overstock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_Overstock.Click
        ShowReport(Function() New WMS_Report_Site.frmOrderStock)
    End Sub

    Private Sub mnuReports_Stock_BorrowPending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_BorrowPending.Click
        ShowReport(Function() New WMS_Report_Site.frmBorrowOverDue)
    End Sub

    Private Sub mnuReports_Stock_Transaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_Transaction.Click
        ShowReport(Function() New WMS_Report_Site.frmTransaction)
    End Sub

    Private Sub mnuReports_Stock_ValueStockOnHand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_ValueStockOnHand.Click
        ShowReport(Function() New WMS_Report_Site.frmStockPriceSummary)
    End Sub

    Private Sub mnuReports_Stock_ValueExpiredItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_ValueExpiredItem.Click
        ShowReport(Function() New WMS_Report_Site.frmExpiredPriceSummary)
    End Sub

    Private Sub mnuReports_Stock_ABCAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_ABCAnalysis.Click
        ShowReport(Function() New WMS_Report_Site.frmABCAnalysis)
    End Sub

    Private Sub mnuReports_StockAge_AgingAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_StockAge_AgingAnalysis.Click
        ShowReport(Function() New WMS_Report_Site.frmStockAgingAnalysis)
    End Sub

    Private Sub mnuReports_StockAge_NoTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_StockAge_NoTransaction.Click
        ShowReport(Function() New WMS_Report_Site.frmDeadStockSummary)
    End Sub

    Private Sub mnuReports_StockAge_ExpiredItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_StockAge_ExpiredItem.Click
        ShowReport(Function() New WMS_Report_Site.frmExpiredProductSummary)
    End Sub

    Private Sub mnuReports_Stat_LocationInUseByCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stat_LocationInUseByCustomer.Click
        ' frmChartReport serves two pie charts, told apart only by Report_Name, which the object
        ' initializer sets inside the lambda, so the value is in place before ShowReport sets
        ' MdiParent and shows the form.
        ShowReport(Function() New WMS_Report_Site.frmChartReport With {.Report_Name = "rptPie_SpaceUsedByCustomer"})
    End Sub

    Private Sub mnuReports_Stat_LocationInUseByProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stat_LocationInUseByProduct.Click
        ' Same form class as the item above; the string must match what frmChartReport does with
        ' Report_Name, so changing it here alone changes which report the screen is asked to show.
        ShowReport(Function() New WMS_Report_Site.frmChartReport With {.Report_Name = "rptPie_SpaceUsedByProductType"})
    End Sub

    Private Sub mnuReports_Stat_LocationInUseByWareHouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stat_LocationInUseByWareHouse.Click
        ' Warehouse usage opens its own bar-chart form instead of frmChartReport with a
        ' Report_Name.
        ShowReport(Function() New WMS_Report_Site.frmBar_SpaceUsedByWH)
    End Sub

    Private Sub mnuReports_Master_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Master.Click
        ShowReport(Function() New WMS_Report_Site.frmReportMaster)
    End Sub

    Private Sub mnuReports_Audit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Audit.Click
        ShowReport(Function() New WMS_Report_Site.frmReportAudit_Log)
    End Sub

    Private Sub mnuReports_3PL_SummaryInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_3PL_SummaryInvoice.Click
        ShowReport(Function() New WMS_Report_Site.frmInvoieSummary)
    End Sub

    Private Sub mnuReports_3PL_SummaryPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_3PL_SummaryPayment.Click
        ShowReport(Function() New WMS_Report_Site.frmPaymentSummary)
    End Sub

    Private Sub mnuReports_3PL_SummaryAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_3PL_SummaryAR.Click
        ShowReport(Function() New WMS_Report_Site.frmPending_Payment)
    End Sub

    Private Sub mnuReports_Activity_Packing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Activity_Packing.Click
        ShowReport(Function() New WMS_Report_Site.frmPacking_Summary)
    End Sub

    Private Sub mnuReports_Activity_Bom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Activity_Bom.Click
        ShowReport(Function() New WMS_Report_Site.frmBOM_Summary)
    End Sub

    Private Sub mnuReports_Order_SummaryOrderBySupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Order_SummaryOrderBySupplier.Click
        ShowReport(Function() New WMS_Report_Site.frmOrderWithPo)
    End Sub

    Private Sub mnuReports_Order_SummaryPutAway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Order_SummaryPutAway.Click
        ShowReport(Function() New WMS_Report_Site.frmDepositReport)
    End Sub

    Private Sub mnuReports_Withdraw_SummaryPicking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Withdraw_SummaryPicking.Click
        ShowReport(Function() New WMS_Report_Site.frmWithdrawLocation)
    End Sub

    Private Sub mnuReports_Location_SummaryStockTake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Location_SummaryStockTake.Click
        ShowReport(Function() New WMS_Report_Site.frmAdjustSummary)
    End Sub

    Private Sub mnuReports_Stock_StockCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Stock_StockCard.Click
        ' The stock card is the one item here built from the CaltaZo namespace; it still goes
        ' through ShowReport and so gets the same closing, hiding and MDI parenting as the rest.
        ShowReport(Function() New CaltaZo.frmStockCard_V2)
    End Sub

    Private Sub mnuReports_3PL_PriceSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_3PL_PriceSummary.Click
        ' Opens frmStockPriceSummary, the same form class as the stock-on-hand value item above,
        ' so both menu entries lead to identical screens, each click making its own instance.
        ShowReport(Function() New WMS_Report_Site.frmStockPriceSummary)
    End Sub

    Private Sub mnuReports_Special_PerSite1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Special_PerSite1.Click
        ' The per-site items build forms from WMS_STD_REPORT_Design; in this file they are
        ' numbered 1 to 4 and 6 to 8, and items 4 and 6 go through ShowDialogOf instead of
        ' ShowReport.
        ShowReport(Function() New WMS_STD_REPORT_Design.frmRPTInventory_Aging_Popup)
    End Sub

    Private Sub mnuReports_Special_PerSite2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Special_PerSite2.Click
        ShowReport(Function() New WMS_STD_REPORT_Design.frmSkuExpireDate)
    End Sub

    Private Sub mnuReports_Special_PerSite3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Special_PerSite3.Click
        ShowReport(Function() New WMS_STD_REPORT_Design.frmInventoryByProductGroup)
    End Sub

    Private Sub mnuReports_Special_PerSite4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Special_PerSite4.Click
        ' Report_Name chooses which graph the shared viewer loads; routing it through ShowDialogOf
        ' means that a viewer that closes itself at once has not first made ShowReport close the
        ' open children and hide the toolstrip container.
        ShowDialogOf(Function() New WMS_STD_REPORT_Design.frmReportViewerMain_Graph With {.Report_Name = "rptInventoryByGrade", .Document_Index = ""})
    End Sub

    Private Sub mnuReports_Special_PerSite6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Special_PerSite6.Click
        ' Same viewer class as item 4; only the Report_Name string in the initializer differs.
        ShowDialogOf(Function() New WMS_STD_REPORT_Design.frmReportViewerMain_Graph With {.Report_Name = "rptSpaceUtilizationbyProductGrade", .Document_Index = ""})
    End Sub

    Private Sub mnuReports_Special_PerSite7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Special_PerSite7.Click
        ShowReport(Function() New WMS_STD_REPORT_Design.frmAverageAgingReportbyProductGroup)
    End Sub

    Private Sub mnuReports_Special_PerSite8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_Special_PerSite8.Click
        ShowReport(Function() New WMS_STD_REPORT_Design.frmSpaceUtilization_By_LocationRack2)
    End Sub

    Private Sub mnuReports_ManagementReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_ManagementReport.Click
        ' The lambda builds a plain host Form because the launcher is a UserControl, which has no
        ' MdiParent of its own; ShowReport then treats this host like any other report screen.
        ShowReport(Function()
                       ' The host takes the menu item's own text as its caption, so renaming the
                       ' menu entry renames the window, and AutoSize lets the host grow to fit the
                       ' added control instead of keeping a fixed default size.
                       Dim frm As New Form With {.Text = mnuReports_ManagementReport.Text, .AutoSize = True}
                       ' The control is added with default position and docking, so it sits at the
                       ' host's client origin and AutoSize sizes the host around it; the host is
                       ' returned without being shown, leaving MdiParent and Show to ShowReport.
                       frm.Controls.Add(New WMS_STD_REPORT_Design.ucManagementReport_Menu)
                       Return frm
                   End Function)
    End Sub
End Class
