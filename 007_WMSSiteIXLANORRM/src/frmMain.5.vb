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
    Private Sub mnuBasicData_Title_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Title.Click
        Try
            Dim F As New WMS_STD_Master.frmTitle
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Department_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Department.Click
        Try
            Dim F As New WMS_STD_Master.frmMainDepartment
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_DocType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_DocType.Click
        Try
            Dim F As New WMS_STD_Master.frmMainDocumentType
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_CustomerType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_CustomerType.Click
        Try
            Dim F As New WMS_STD_Master.frmMainCustomerType
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_SupplierType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_SupplierType.Click
        Try
            Dim F As New WMS_STD_Master.frmMainSupplierType
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Account_BillingType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Account_BillingType.Click
        Try
            Dim F As New WMS_STD_Master.frmMainBillingType
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Account_Currency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Account_Currency.Click
        Try
            Dim F As New WMS_STD_Master.frmMainCurrency
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Location_Country_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Country.Click
        Try
            Dim F As New WMS_STD_Master.frmCountry
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Location_Province_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Province.Click
        Try
            Dim F As New WMS_STD_Master.frmProvince_Popup
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Location_District_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_District.Click
        Try
            Dim F As New WMS_STD_Master.frmMainDistrict
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Location_WareHouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_WareHouse.Click
        Try
            Dim F As New WMS_STD_Master.frmMainWarehouse
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Location_Room_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Room.Click
        Try
            Dim F As New WMS_STD_Master.frmMainRoom
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Location_Zone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Zone.Click
        Try
            Dim F As New WMS_STD_Master.frmZone
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Location_LocationType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_LocationType.Click
        Try
            Dim F As New WMS_STD_Master.frmMainLocationType
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Location_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Location.Click
        Try
            Dim F As New WMS_STD_Master.frmMainLocation
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Location_Pallet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Pallet.Click
        Try
            Dim F As New WMS_STD_Master.frmPalletTypeLocation
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Location_Port_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Port.Click
        Try
            Dim F As New WMS_STD_Master.frmMainPort
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Location_Terminal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Location_Terminal.Click
        Try
            Dim F As New WMS_STD_Master.frmMainTerminal
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Product_ProductType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_ProductType.Click
        Try
            Dim F As New WMS_STD_Master.frmProducttype
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Product_Package_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Package.Click
        Try
            Dim F As New WMS_STD_Master.frmMainPackage
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Product_Size_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Size.Click
        Try
            Dim F As New WMS_STD_Master.frmMainSize
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Product_Brand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Brand.Click
        Try
            Dim F As New WMS_STD_Master.frmMainBrand
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Product_Model_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Model.Click
        Try
            Dim F As New WMS_STD_Master.frmMainModel
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Product_Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Color.Click
        Try
            Dim F As New WMS_STD_Master.frmMainColor
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Product_ItemDefinition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_ItemDefinition.Click
        Try
            Dim F As New WMS_STD_Master.frmMainItemDefinition
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Product_ItemStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_ItemStatus.Click
        Try
            Dim F As New WMS_STD_Master.frmMainItemStatus
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Product_Pallet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Product_Pallet.Click
        Try
            Dim F As New WMS_STD_Master.frmMainPalletType
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Transport_Carrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Transport_Carrier.Click
        Try
            Dim F As New WMS_STD_Master.frmMainCarrier
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Transport_Container_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Transport_Container.Click
        Try
            Dim F As New WMS_STD_Master.frmMainContainer
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuBasicData_Transport_VehicleType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBasicData_Transport_VehicleType.Click
        Try
            Dim F As New WMS_STD_Master.frmMasterVehicleType
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuRegister_Products_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_Products.Click
        Try
            Dim F As New WMS_STD_Master.frmMainProduct
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuRegister_SKU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_SKU.Click
        Try
            Dim F As New WMS_STD_Master.frmMainSku
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuRegister_Asset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_Asset.Click
        Try
            Dim F As New WMS_STD_Master.frmMainAsset
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuRegister_Customer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_Customer.Click
        Try
            Dim F As New WMS_STD_Master.frmMainCustomer
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuRegister_Supplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_Supplier.Click
        Try
            Dim F As New WMS_STD_Master.frmMainSupplier
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuRegister_StaffProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_StaffProfile.Click
        Try
            Dim F As New WMS_STD_Master.frmMainEmployee
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuRegister_VehicleProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister_VehicleProfile.Click
        Try
            Dim F As New WMS_STD_Master.frmMainVehicle
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuSetting_User_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting_User.Click
        Try
            Dim F As New WMS_STD_Master.frmMainUser
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuSetting_UserGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting_UserGroup.Click
        Try
            Dim F As New WMS_STD_Master.frmMainGroupUser
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuSetting_Permission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting_Permission.Click
        Try
            Dim F As New WMS_STD_Master.frmMainAuthority
            F.Icon = Me.Icon
            F.ShowDialog()
        Catch Exp As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(Exp.Message)
        End Try
    End Sub
    Private Sub mnuSetting_GeneralSetup2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetting_GeneralSetup2.Click
        Try
            Dim F As New WMS_STD_Master.frmScore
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
