' Declares the controls of the frmReserve window form as fields: text boxes, labels and buttons
' for header values named for customer, shipping customer, shipper, order number, invoice,
' checker, approver and reference strings, a detail group box, and a long set of DataGridView
' text-box columns named for asset, SKU, lot, package, quantity, status, date and index values,
' plus two private state fields. Every control field is Friend WithEvents, so handlers bound with
' Handles clauses follow whichever control object the field currently holds. Each field is Nothing
' until a control object is assigned to it, so code that reads a control has to run after that
' assignment. The Imports make the types of the listed namespaces usable without qualification
' anywhere in this file.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.CommonFunction
Imports System.Globalization.DateTimeFormatInfo
Imports WMS_STD_OUTB_Reserv_Datalayer
Imports WMS_STD_MASTER_DataLayer
Imports WMS_STD_OUTB_Datalayer
Imports WMS_STD_MASTER

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReserve
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' txtVolume, txtPackage and txtSumQty are TextBox fields, so any number shown in them is kept
    ''' as a string in the Text property; code that adds up or compares these values has to parse
    ''' that string, and parsing fails on text that is not a number.
    ''' </summary>
    Friend WithEvents txtVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtPackage As System.Windows.Forms.TextBox
    Friend WithEvents txtSumQty As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomerShipping As System.Windows.Forms.Label
    ''' <summary>
    ''' Because btnCustomerShipping is declared WithEvents, assigning a different Button to this
    ''' field moves every Handles-clause handler to the new Button, while handlers attached with
    ''' AddHandler stay on the old one.
    ''' </summary>
    Friend WithEvents btnCustomerShipping As System.Windows.Forms.Button
    Friend WithEvents txtCustomerShip_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerShip_Id As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtCustomer_Id and txtCustomer_Name are independent text boxes, so the two values stay
    ''' matched only if the code that writes one also writes the other.
    ''' </summary>
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    ''' <summary>
    ''' btnSeachCustomer keeps this spelling, and every Handles clause or reference has to use it
    ''' exactly. Renaming the field means renaming all of those references.
    ''' </summary>
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    ''' <summary>
    ''' Cells in these numbered text-box columns hold their Value as an Object, so code must convert
    ''' a cell value before doing arithmetic with it or comparing it as a number.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn66 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn68 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn71 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' lblRef_No3 to lblRef_No5 and txtstr3 to txtstr5 are declared in alternating label and text
    ''' box order, but the order of field declarations sets neither where the controls appear nor
    ''' their tab order. Those come from each control's Location and TabIndex.
    ''' </summary>
    Friend WithEvents lblRef_No3 As System.Windows.Forms.Label
    Friend WithEvents txtstr3 As System.Windows.Forms.TextBox
    Friend WithEvents lblRef_No4 As System.Windows.Forms.Label
    Friend WithEvents txtstr4 As System.Windows.Forms.TextBox
    Friend WithEvents lblRef_No5 As System.Windows.Forms.Label
    Friend WithEvents txtstr5 As System.Windows.Forms.TextBox
    Friend WithEvents btnShipper As System.Windows.Forms.Button
    Friend WithEvents txtShipper_Name As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtShipper_ID ends in ID while txtCustomer_Id uses Id. Visual Basic ignores case in names,
    ''' so a reference written either way finds the same field, and two fields that differ only in
    ''' case could not both be declared.
    ''' </summary>
    Friend WithEvents txtShipper_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents txtInvoice_No As System.Windows.Forms.TextBox
    Friend WithEvents lblInvoice_No As System.Windows.Forms.Label
    Friend WithEvents txtChecker_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblChecker_Name As System.Windows.Forms.Label
    Friend WithEvents lblApprovede_By As System.Windows.Forms.Label
    Friend WithEvents txtApprovede_By As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtComment and txtRemark are two separate controls, so text written to one is never visible
    ''' through the other.
    ''' </summary>
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomerShipping_Address As System.Windows.Forms.Label
    Friend WithEvents lblOrderNO As System.Windows.Forms.Label
    Friend WithEvents txtOrderNO As System.Windows.Forms.TextBox
    Friend WithEvents btnOrderNO As System.Windows.Forms.Button
    ''' <summary>
    ''' grbDetail is a container. Controls placed in its Controls collection are hidden and disabled
    ''' along with it, and disposing it also disposes them.
    ''' </summary>
    Friend WithEvents grbDetail As System.Windows.Forms.GroupBox
    Friend WithEvents lblSum_Rate As System.Windows.Forms.Label
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each grid column has its own named field. Code can therefore reach a column through the
    ''' field instead of by its position, so reordering the columns does not change which field
    ''' points to which column.
    ''' </summary>
    Friend WithEvents col_AssetLocationBalance_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The col_ and Col_ prefixes differ only in case, which Visual Basic ignores, so the mixed
    ''' casing of these column fields has no effect on how code refers to them.
    ''' </summary>
    Friend WithEvents col_AssetSerial_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Asset_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ProductType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Brand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Model As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_locationbalance_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SKU_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Sku_Name_ENG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Tag_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_PLot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Declaration_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Po_No As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A column field is separate from the column's Name property. Columns("...") on the grid looks
    ''' a column up by its Name, so a lookup through this field still works after the Name changes,
    ''' but a string lookup does not.
    ''' </summary>
    Friend WithEvents Col_Reserve_Package_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Reserve_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Package_IndexReserve As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' col_ItemQty and Col_Qty_sku further down are two separate columns. A quantity written into
    ''' one does not appear in the other unless code copies it.
    ''' </summary>
    Friend WithEvents col_ItemQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Item_Package_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty_sku As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Package_index_sku As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Package_sku As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Item_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ItemStatus_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A text-box column does not force its cells to hold a DateTime, so code reading Col_Mfg_Date
    ''' or Col_ExpDate gets back whatever object was stored and has to convert it before comparing
    ''' dates.
    ''' </summary>
    Friend WithEvents Col_Mfg_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ExpDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pallet_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These index columns are still ordinary text-box columns. Whether the user can see or edit
    ''' them depends on each column's Visible and ReadOnly properties, not on this declaration.
    ''' </summary>
    Friend WithEvents Col_Reserve_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ReserveLocation_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Orderitem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Order_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' col_NewItem is declared last here, but its position in the grid comes from the order in
    ''' which the column objects are added to the grid's Columns collection or from DisplayIndex,
    ''' not from its place among the fields.
    ''' </summary>
    Friend WithEvents col_NewItem As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These String fields start as Nothing until assigned. Calling a member such as Trim or Length
    ''' on one before then throws a NullReferenceException.
    ''' </summary>
    Private _Reserve_index As String

    'New item
    ''' <summary>
    ''' This holds the default value of enuOperation_Type until something assigns it.
    ''' </summary>
    Private objStatus As enuOperation_Type

End Class
