#Region " Imports "

Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_OUTB.cls_OUTB_DLL
Imports C1.Win.C1Ribbon

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '#Region " Menu Contextual "

    '#Region " Basic Data "
    Private Sub mnuBasicData_Destributioncenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Destributioncenter.Click
        Try
            ' A new dialog is built on every click, so no state carries over between openings.
            Dim F As New WMS_STD_Master.frmMainDistributionCenter
            ' The dialog reuses the main window's icon.
            F.Icon = Me.Icon
            ' ShowDialog is modal, so the main window takes no input until this dialog closes, and
            ' the handler returns only after that.
            F.ShowDialog()
        Catch Exp As Exception
            ' Errors from building or running the dialog appear as a message, and the main window
            ' stays open.
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the distribution center entry: a new modal dialog on each click, with errors
    ''' shown as a message.
    ''' </summary>
    Private Sub mnuBasicData_Route_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Route.Click
        Try
            Dim F As New WMS_STD_Master.frmMainRoute
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuRegister_Sync_Data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_Sync_Data.Click
    End Sub
    Private Sub mnuCustomer_Shipping_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustomer_Shipping_Location.Click
        ' No Try block here, so an error from this dialog goes to the caller of the click event.
        Dim F As New WMS_STD_Master.frmMainCustomer_Shipping_Location
        F.Icon = Me.Icon
        F.ShowDialog()
    End Sub
    Private Sub mnuCustomer_Shipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustomer_Shipping.Click
        Dim F As New WMS_STD_Master.frmCustomer_Shipping
        F.Icon = Me.Icon
        F.ShowDialog()
    End Sub
    Private Sub mnuBasicData_Plant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Plant.Click
        Try
            Dim F As New WMS_STD_Master.frmMainPlant
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_ProductLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_ProductLine.Click
        Try
            Dim F As New WMS_STD_Master.frmMainProductionLine
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    '#End Region

    '#Region " Job "
    Private Sub mnuJob_Import_XML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_Import_XML.Click
        Try
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    '#End Region

    '#Region " Report "
    Private Sub mnuReports_InventoryQtyItemStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_InventoryQtyItemStatus.Click
        Try
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuReports_ManagementReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_ManagementReport.Click
        Try
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    '#End Region

    '#End Region

End Class

#Region " Shell Task Call Out "

#End Region
