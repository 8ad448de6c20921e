' Declares the controls of a Windows Forms form: menu items, separators and panels as Friend
' WithEvents fields, plus a component container and one icon shared by every instance.
Imports System.ComponentModel
Imports WMS_STD_VRWareHouse.VRWareHouse


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as the IContainer interface and given no value here, so it stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the assembly reach these controls; WithEvents means a method with a
    ''' Handles clause on one of them is detached and reattached whenever the field gets a new
    ''' object.
    ''' </summary>
    Friend WithEvents mnuInventory_Tracking As ToolStripMenuItem
    Friend WithEvents mnuJob_ASN As ToolStripMenuItem
    Friend WithEvents mnuReports_Bonded As ToolStripMenuItem
    Friend WithEvents mnuReports_Recive_Bond As ToolStripMenuItem
    Friend WithEvents mnuReports_Bonded2 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents mnuReports_Bonded3 As ToolStripMenuItem
    Friend WithEvents mnuReports_Bonded4 As ToolStripMenuItem
    Friend WithEvents mnuReports_Bonded5 As ToolStripMenuItem
    Friend WithEvents mnuReports_Bonded6 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents mnuReports_Bonded7 As ToolStripMenuItem
    Friend WithEvents mnuReports_Bonded8 As ToolStripMenuItem
    Friend WithEvents mnuAccount_ServiceReportSummary As ToolStripMenuItem
    Friend WithEvents mnuBasicData_Destributioncenter As ToolStripMenuItem
    Friend WithEvents mnuBasicData_Route As ToolStripMenuItem
    Friend WithEvents mnuRegister_Sync_Data As ToolStripMenuItem
    Friend WithEvents mnuCustomer_Shipping As ToolStripMenuItem
    Friend WithEvents mnuBasicData_Plant As ToolStripMenuItem
    Friend WithEvents mnuBasicData_ProductLine As ToolStripMenuItem
    Friend WithEvents PanelReceive As Panel
    Friend WithEvents PanelExit As Panel
    Friend WithEvents PanelDashBoard As Panel
    Friend WithEvents PanelStock As Panel
    Friend WithEvents PanelTransfer As Panel
    Friend WithEvents PanelStore As Panel
    Friend WithEvents PanelExpose As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents mnuJob_Import_XML As ToolStripMenuItem
    Friend WithEvents mnuReports_InventoryQtyItemStatus As ToolStripMenuItem
    Friend WithEvents mnuCustomer_Shipping_Location As ToolStripMenuItem
    Friend WithEvents mnuJob_GROrder As ToolStripMenuItem
    Friend WithEvents mnuReports_Audit As ToolStripMenuItem
    Friend WithEvents mnuReports_ManagementReport As ToolStripMenuItem

    ''' <summary>
    ''' Shared, so every frmMain instance sees the same icon, and it can be read or set without an
    ''' instance; it starts as Nothing.
    ''' </summary>
    Friend Shared frm_Icon As System.Drawing.Icon

#Region "Declare"


#End Region

#Region "Timer Work"

#End Region


End Class
