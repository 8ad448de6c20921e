' Serves as a management-report menu: each button's Click handler builds a new report form and
' opens it, so the control holds no state of its own and the handlers can run in any order. Most
' handlers open their form with ShowDialog, which blocks the menu until the user closes the
' report; the tracking handler uses Show instead. Three handlers reuse one generic graph viewer
' and pick the report only by setting Report_Name before showing it. Exceptions raised while
' building or showing a form are caught inside the handler and passed to W_Language.W_MSG_Error
' rather than escaping the Click event.
Imports WMS_Report_Site
Imports WMS_STD_Master

Public Class ucManagementReport_Menu

    Private Sub btnMgntInven1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntInven1.Click
        Try
            ' A fresh form is created on every click and shown modally, so the menu waits here
            ' until the user closes it; no reference to the form is kept after the handler
            ' returns.
            Dim frm As New frmSerachSN
            frm.ShowDialog()
        Catch ex As Exception
            ' Only the message text is passed on and the stack trace is dropped, as in most
            ' handlers here; the TMSO summary handler at the end passes ex.ToString instead.
            Call W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogOff.Click
        Try

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntInven2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntInven2.Click
        Try
            ' Show is modeless and returns at once, so the menu stays usable and repeated clicks
            ' open several tracking windows side by side; the form stays open even though the
            ' local variable goes out of scope.
            Dim frm As New frmTracking
            frm.Show()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntInven3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntInven3.Click
        Try
            Dim frm As New frmInOutDailyBalance
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntInven4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntInven4.Click
        Try
            Dim frm As New frmSummaryInOut
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntInven5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntInven5.Click
        Try
            Dim frm As New frmReportViewerMain_Graph()
            ' The graph viewer is generic: Report_Name is the only thing that tells it which
            ' report to display. Both properties are assigned before ShowDialog, so their values
            ' are already set when the form opens. Document_Index gets an empty string here and in
            ' the other two viewer handlers.
            frm.Report_Name = "rptInventoryByProductGroup"
            frm.Document_Index = ""
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntInven6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntInven6.Click
        Try
            Dim frm As New frmReportViewerMain_Graph()
            ' Same viewer and setup as the product-group handler above; only the Report_Name
            ' string differs.
            frm.Report_Name = "rptInventoryByGrade"
            frm.Document_Index = ""
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntAging1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntAging1.Click
        Try
            ' Written with its full namespace, although the WMS_Report_Site import at the top
            ' would also resolve the short name.
            Dim frm As New WMS_Report_Site.frmStockAgingAnalysis
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntAging2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntAging2.Click
        Try
            Dim frm As New WMS_Report_Site.frmDeadStockSummary
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntAging3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntAging3.Click
        Try
            Dim frm As New frmNoReceivingItemSummary
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntAging4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntAging4.Click
        Try
            ' Opened modally like the other aging reports; any input or filtering happens inside
            ' that form.
            Dim frm As New frmRPTInventory_Aging_Popup
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntAging5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntAging5.Click
        Try
            Dim frm As New frmSkuExpireDate
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntAging6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntAging6.Click
        Try
            ' This opens a dedicated product-group form, whereas the inventory button above
            ' reaches rptInventoryByProductGroup through the generic graph viewer.
            Dim frm As New frmInventoryByProductGroup
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntWH1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntWH1.Click
        Try
            Dim frm As New frmSpaceUtilization_By_LocationRack2
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntWH2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntWH2.Click
        Try
            Dim frm As New frmReportViewerMain_Graph()
            ' Third use of the generic viewer, selecting the space-utilization report by name in
            ' the same way as the two inventory graph handlers.
            frm.Report_Name = "rptSpaceUtilizationbyProductGrade"
            frm.Document_Index = ""
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntWH3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntWH3.Click
        Try
            Dim frm As New frmAverageAgingReportbyProductGroup
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntWH4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntWH4.Click
    End Sub

    Private Sub btnMgntWH5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntWH5.Click
        Try
            Dim frm As New frmPickingPerformance
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntWH6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntWH6.Click
        Try
            Dim frm As New frmComparePutAway
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btnMgntTP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntTP1.Click
        Try
            ' The three transport handlers follow the same pattern as the rest: build the form,
            ' show it modally, and report any failure through W_MSG_Error.
            Dim frm As New frmTMSO_DeliveryTracking_Withdraw
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntTP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntTP2.Click
        Try
            Dim frm As New frmTMSO_ManifestTracking
            frm.ShowDialog()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnMgntTP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMgntTP3.Click
        Try
            Dim frm As New frmTMSO_Summary
            frm.ShowDialog()
        Catch ex As Exception
            ' ex.ToString adds the exception type and stack trace to the message, so an error from
            ' this report is shown in more detail than errors from the other buttons.
            Call W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

End Class
