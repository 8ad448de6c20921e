' Most menu items here open one WMS_STD_Master window as a modal dialog that carries the main
' window's icon. The first handlers write the steps inline: create the form, set its icon, call
' ShowDialog and catch errors. The rest hand ShowDialogOf a lambda that creates the form, and the
' helper does those same steps. Every click creates a new form, so the only thing shared with the
' main window is Me.Icon, read at each opening. In handlers that have a Try, errors become a
' W_Language.W_MSG_Error message and the main window stays open.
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
    ''' <summary>
    ''' The Handles clause ties both mnuRegister_Sync_Data and mnuJob_SyncData to this one handler,
    ''' so whatever it does runs from either the Register menu or the Job menu.
    ''' </summary>
    Private Sub mnuRegister_Sync_Data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_Sync_Data.Click, mnuJob_SyncData.Click
    End Sub
    Private Sub mnuCustomer_Shipping_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustomer_Shipping_Location.Click
        ' No Try block here, so an error from this dialog goes to the caller of the click event.
        Dim F As New WMS_STD_Master.frmMainCustomer_Shipping_Location
        F.Icon = Me.Icon
        ' ShowDialog blocks here as in the other items, and no result from the dialog is read.
        F.ShowDialog()
    End Sub
    Private Sub mnuCustomer_Shipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustomer_Shipping.Click
        ' Unlike the items wrapped in Try, an exception from constructing or showing
        ' frmCustomer_Shipping is not turned into a message here; it propagates out of the click
        ' handler.
        Dim F As New WMS_STD_Master.frmCustomer_Shipping
        F.Icon = Me.Icon
        F.ShowDialog()
    End Sub
    Private Sub mnuBasicData_Plant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Plant.Click
        Try
            ' This body does, step for step, what ShowDialogOf does, with frmMainPlant as the form
            ' it creates.
            Dim F As New WMS_STD_Master.frmMainPlant
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_ProductLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_ProductLine.Click
        Try
            ' Same inline steps as the plant item, here creating frmMainProductionLine.
            Dim F As New WMS_STD_Master.frmMainProductionLine
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    ''' <summary>The basic-data and setting items below open their dialog the way the items above do.</summary>
    Private Sub ShowDialogOf(ByVal newForm As Func(Of Form))
        ' The Try starts before newForm is called, so an exception thrown while the lambda
        ' constructs the form is caught and shown, not only one raised while the dialog runs.
        Try
            Dim F As Form = newForm()
            ' F is typed as Form, so the helper works with any form class the lambda returns and
            ' uses only Icon and ShowDialog on it.
            F.Icon = Me.Icon
            ' ShowDialog returns only when the dialog closes, so the calling click handler waits
            ' too; the DialogResult it returns is not used.
            F.ShowDialog()
        Catch Exp As Exception
            ' Only Exp.Message reaches the user; the exception's type and stack trace are not
            ' shown, and nothing is rethrown.
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Title_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Title.Click
        ' Passing Function() New WMS_STD_Master.frmTitle instead of a built form delays
        ' construction until ShowDialogOf calls newForm inside its Try, so a constructor failure
        ' still shows as a message. The handlers below follow this shape and differ only in the
        ' form class.
        ShowDialogOf(Function() New WMS_STD_Master.frmTitle)
    End Sub
    Private Sub mnuBasicData_Department_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Department.Click
        ' The department, document type, customer type and supplier type entries follow; each
        ' lambda names a different WMS_STD_Master class, and nothing else changes.
        ShowDialogOf(Function() New WMS_STD_Master.frmMainDepartment)
    End Sub
    Private Sub mnuBasicData_DocType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_DocType.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainDocumentType)
    End Sub
    Private Sub mnuBasicData_CustomerType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_CustomerType.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainCustomerType)
    End Sub
    Private Sub mnuBasicData_SupplierType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_SupplierType.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainSupplierType)
    End Sub
    Private Sub mnuBasicData_Account_BillingType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Account_BillingType.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainBillingType)
    End Sub
    Private Sub mnuBasicData_Account_Currency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Account_Currency.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainCurrency)
    End Sub
    Private Sub mnuBasicData_Location_Country_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Country.Click
        ' frmCountry lacks the frmMain prefix that most master forms here carry, yet it opens
        ' through the same helper with the same modal behaviour.
        ShowDialogOf(Function() New WMS_STD_Master.frmCountry)
    End Sub
    Private Sub mnuBasicData_Location_Province_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Province.Click
        ' The Province item opens frmProvince_Popup, a class named as a popup, through the same
        ' modal helper as the other location entries.
        ShowDialogOf(Function() New WMS_STD_Master.frmProvince_Popup)
    End Sub
    Private Sub mnuBasicData_Location_District_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_District.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainDistrict)
    End Sub
    Private Sub mnuBasicData_Location_WareHouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_WareHouse.Click
        ' The warehouse, room, zone, location type and location entries each get their own form,
        ' and opening one does not open or refresh any other, since every click builds a single
        ' new form.
        ShowDialogOf(Function() New WMS_STD_Master.frmMainWarehouse)
    End Sub
    Private Sub mnuBasicData_Location_Room_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Room.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainRoom)
    End Sub
    Private Sub mnuBasicData_Location_Zone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Zone.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainZone)
    End Sub
    Private Sub mnuBasicData_Location_LocationType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_LocationType.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainLocationType)
    End Sub
    Private Sub mnuBasicData_Location_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Location.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainLocation)
    End Sub
    Private Sub mnuBasicData_Location_Pallet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Pallet.Click
        ' Two pallet entries open different forms: this Location item opens frmPalletTypeLocation,
        ' while the Product menu's pallet item opens frmMainPalletType.
        ShowDialogOf(Function() New WMS_STD_Master.frmPalletTypeLocation)
    End Sub
    Private Sub mnuBasicData_Location_Port_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Port.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainPort)
    End Sub
    Private Sub mnuBasicData_Location_Terminal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Terminal.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainTerminal)
    End Sub
    Private Sub mnuBasicData_Product_ProductType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_ProductType.Click
        ' The class name frmProducttype is used as it stands; renaming that class in
        ' WMS_STD_Master would break this lambda at compile time.
        ShowDialogOf(Function() New WMS_STD_Master.frmProducttype)
    End Sub
    Private Sub mnuBasicData_Product_Package_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Package.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainPackage)
    End Sub
    Private Sub mnuBasicData_Product_Size_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Size.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainSize)
    End Sub
    Private Sub mnuBasicData_Product_Brand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Brand.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainBrand)
    End Sub
    Private Sub mnuBasicData_Product_Model_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Model.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainModel)
    End Sub
    Private Sub mnuBasicData_Product_Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Color.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainColor)
    End Sub
    Private Sub mnuBasicData_Product_ItemDefinition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_ItemDefinition.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainItemDefinition)
    End Sub
    Private Sub mnuBasicData_Product_ItemStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_ItemStatus.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainItemStatus)
    End Sub
    Private Sub mnuBasicData_Product_Pallet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Pallet.Click
        ' This is the Product menu's pallet item; the Location menu's pallet entry opens
        ' frmPalletTypeLocation instead of this form.
        ShowDialogOf(Function() New WMS_STD_Master.frmMainPalletType)
    End Sub
    Private Sub mnuBasicData_Transport_Carrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Transport_Carrier.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainCarrier)
    End Sub
    Private Sub mnuBasicData_Transport_Container_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Transport_Container.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainContainer)
    End Sub
    Private Sub mnuBasicData_Transport_VehicleType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Transport_VehicleType.Click
        ' The vehicle type item opens frmMasterVehicleType, while the vehicle profile item under
        ' Register opens frmMainVehicle; the two are separate forms.
        ShowDialogOf(Function() New WMS_STD_Master.frmMasterVehicleType)
    End Sub
    Private Sub mnuRegister_Products_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_Products.Click
        ' Products and SKU are separate entries: this one opens frmMainProduct, and the next opens
        ' frmMainSku.
        ShowDialogOf(Function() New WMS_STD_Master.frmMainProduct)
    End Sub
    Private Sub mnuRegister_SKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_SKU.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainSku)
    End Sub
    Private Sub mnuRegister_Asset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_Asset.Click
        ' The asset, customer, supplier, staff and vehicle register items each open one form per
        ' click through the same helper.
        ShowDialogOf(Function() New WMS_STD_Master.frmMainAsset)
    End Sub
    Private Sub mnuRegister_Customer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_Customer.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainCustomer)
    End Sub
    Private Sub mnuRegister_Supplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_Supplier.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainSupplier)
    End Sub
    Private Sub mnuRegister_StaffProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_StaffProfile.Click
        ' The staff profile item opens frmMainEmployee, so here the menu name and the form name
        ' differ.
        ShowDialogOf(Function() New WMS_STD_Master.frmMainEmployee)
    End Sub
    Private Sub mnuRegister_VehicleProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_VehicleProfile.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainVehicle)
    End Sub
    Private Sub mnuSetting_User_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting_User.Click
        ' The Setting items for users, user groups and permissions open frmMainUser,
        ' frmMainGroupUser and frmMainAuthority, each as its own modal dialog.
        ShowDialogOf(Function() New WMS_STD_Master.frmMainUser)
    End Sub
    Private Sub mnuSetting_UserGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting_UserGroup.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainGroupUser)
    End Sub
    Private Sub mnuSetting_Permission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting_Permission.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmMainAuthority)
    End Sub
    Private Sub mnuSetting_GeneralSetup1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting_GeneralSetup1.Click
        ' The two general setup items open unrelated forms: the first opens frmZoneSystemConfig
        ' and the second, below, opens frmScore.
        ShowDialogOf(Function() New WMS_STD_Master.frmZoneSystemConfig)
    End Sub
    Private Sub mnuSetting_GeneralSetup2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting_GeneralSetup2.Click
        ShowDialogOf(Function() New WMS_STD_Master.frmScore)
    End Sub
    '#End Region

    '#Region " Job "
    Private Sub mnuJob_Import_XML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJob_Import_XML.Click
        Try
        Catch Exp As Exception
            ' Errors here take the same W_Language.W_MSG_Error path as the dialog items, so the
            ' main window stays open.
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    '#End Region

    '#Region " Report "
    Private Sub mnuReports_InventoryQtyItemStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReports_InventoryQtyItemStatus.Click
        Try
        Catch Exp As Exception
            ' Same error path as the Job item above: the message is shown and the handler returns
            ' normally.
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    '#End Region

    '#End Region

End Class

#Region " Shell Task Call Out "

#End Region
