' Declares part of the frmASN Windows Forms form. The Imports let its code name types from the
' master, formula, ASN data-layer, receive, purchasing-order report and configuration namespaces
' without qualifying them, and the cAdvanceShipNotice import also brings that type's shared
' members and nested types into scope. The class body holds the form's control references and a
' few state fields, and it does no work of its own. Each control is a Friend WithEvents field, so
' any handler written with a Handles clause follows whatever object the field holds and is rewired
' if the field is reassigned. Until a field is assigned it is Nothing, and touching a member
' through it throws NullReferenceException.
Imports WMS_STD_Master.Shared
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_INB_ASN_Datalayer
Imports WMS_STD_INB_ASN_Datalayer.cAdvanceShipNotice
Imports WMS_STD_INB_Receive
Imports WMS_STD_INB_Receive.Datalayer
Imports WMS_STD_INB_Report.Purchasing_Order
Imports WMS_STD_CONFIGURATION

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmASN
    Inherits System.Windows.Forms.Form

    'Required by the FORM Designer
    Private components As System.ComponentModel.IContainer

#Region "Component Design"
    ''' <summary>
    ''' DataGridViewTextBoxColumn1 through DataGridViewTextBoxColumn23 keep designer default names,
    ''' and they are declared out of numeric order. The order of these declarations does not set the
    ''' order of columns in any grid, so find a column through its field rather than by where it
    ''' sits in this list.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' btnExit and btnSave are WithEvents, so a Click handler bound with Handles btnSave.Click
    ''' stays attached even if the button object is swapped.
    ''' </summary>
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The discount and VAT values each have a separate percent TextBox and amount TextBox. These
    ''' declarations keep no link between the two, so changing one box does not update the other
    ''' here.
    ''' </summary>
    Friend WithEvents lblSubtotal As System.Windows.Forms.Label
    Friend WithEvents txtDiscount_Percent As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscount_Amt As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The two group boxes only hold the fields' references. A control placed inside a group box is
    ''' still reached through its own field, not through the group box.
    ''' </summary>
    Friend WithEvents gbShippingAddress As System.Windows.Forms.GroupBox
    Friend WithEvents gbAmountSummary As System.Windows.Forms.GroupBox
    Friend WithEvents txtVAT As System.Windows.Forms.TextBox
    Friend WithEvents lblPercent1 As System.Windows.Forms.Label
    Friend WithEvents txtVAT_Percent As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency5 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency4 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency3 As System.Windows.Forms.Label
    Friend WithEvents txtNet_Amt As System.Windows.Forms.TextBox
    Friend WithEvents lblDeposit_Amt As System.Windows.Forms.Label
    Friend WithEvents txtDeposit_Amt As System.Windows.Forms.TextBox
    Friend WithEvents lblNet_Amt As System.Windows.Forms.Label
    Friend WithEvents lblCurrency2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The customer lookup is split into an id TextBox, a name TextBox and a button, declared as
    ''' three independent fields.
    ''' </summary>
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents btnCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency1 As System.Windows.Forms.Label
    Friend WithEvents txtSubtotal As System.Windows.Forms.TextBox
    Friend WithEvents lblPercent2 As System.Windows.Forms.Label
    ''' <summary>
    ''' chkVAT is WithEvents, so any CheckedChanged handler bound with Handles fires whenever
    ''' Checked changes, including when code sets it.
    ''' </summary>
    Friend WithEvents chkVAT As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' tbcASN, tbpPO and dgvASNItem are separate fields. Selecting a different tab does not replace
    ''' or clear the grid reference.
    ''' </summary>
    Friend WithEvents tbcASN As System.Windows.Forms.TabControl
    Friend WithEvents tbpPO As System.Windows.Forms.TabPage
    Friend WithEvents dgvASNItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    ''' <summary>
    ''' The carrier lookup repeats the customer layout of an id box, a name box and a button. Its id
    ''' field is spelled txtCarrier_ID, with a capital D, unlike txtCustomer_Id.
    ''' </summary>
    Friend WithEvents lblCarrier As System.Windows.Forms.Label
    Friend WithEvents btnCarrier As System.Windows.Forms.Button
    Friend WithEvents txtCarrier_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCarrier_ID As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These columns extend the default-named set through 23.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The sum labels and sum text boxes do not pair by name. There are lblSumPck, lblSumNet and
    ''' lblSumVolume, against txtSumVolume, txtSumWeight and txtSumQty, so go by each field's own
    ''' name when changing one of them.
    ''' </summary>
    Friend WithEvents lblSumPck As System.Windows.Forms.Label
    Friend WithEvents txtSumVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtSumWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblSumNet As System.Windows.Forms.Label
    Friend WithEvents txtSumQty As System.Windows.Forms.TextBox
    Friend WithEvents lblSumVolume As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Columns ending in _Pending form one group, and Col_Qty_Remain and Col_Last_Received_Date sit
    ''' with them. Their names overlap with the item columns below, such as Col_SKU_ID_Pending
    ''' against col_Sku_Id, so check the exact field before editing.
    ''' </summary>
    Friend WithEvents Col_SKU_ID_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Description_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Product_Type_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_UOM_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty_Remain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Last_Received_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_POItem_Index_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This set of columns carries order, SKU, quantity, package, status, ASN and order index
    ''' fields. Col_SkuId here is a different field from col_Sku_Id and Col_SKU_ID_Pending.
    ''' </summary>
    Friend WithEvents Col_OrderNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_OrderDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SkuId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SkuDes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Status_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_AsnIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_AsnItemIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_OrderIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PONoHeader As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_INVNoDetail As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The print group pairs cboAsnPrint with btnAsnPrint. lblHideWeight is a separate Label that
    ''' these declarations do not link to either of them.
    ''' </summary>
    Friend WithEvents gbPrintReport As System.Windows.Forms.GroupBox
    Friend WithEvents btnAsnPrint As System.Windows.Forms.Button
    Friend WithEvents lblHideWeight As System.Windows.Forms.Label
    Friend WithEvents cboAsnPrint As System.Windows.Forms.ComboBox
    Friend WithEvents Col_SeqNo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewButtonColumn raises no click event of its own. Clicks on its cells arrive
    ''' through the owning grid's CellContentClick event, so a handler must check the column index
    ''' to tell this column apart.
    ''' </summary>
    Friend WithEvents cl_Btn_GetSku As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColQty As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewComboBoxColumn cell whose value is not among the column's items or data-source
    ''' values makes the grid raise DataError when it paints or formats the cell. cbo_PackageCal
    ''' carries the same requirement.
    ''' </summary>
    Friend WithEvents cbo_Package_Index As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents col_QtyCal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbo_PackageCal As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colProductType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PLot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SN_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Receiving_Inv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ReciveQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_remain_qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_B_For_Vet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Vet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Netweight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume_Per_Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight_Per_Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Price_Per_Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCurrency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ColIndex, col_Reserve_index, col_Sku_Index and similar index columns are ordinary text box
    ''' columns. Nothing in these declarations hides them or makes them read-only.
    ''' </summary>
    Friend WithEvents ColIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Reserve_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

    'Selection--------------------@
    ''' <summary>
    ''' statusFrm and the other Public fields here have no property logic. Any code holding the form
    ''' can change them at any time, with no check and no change event.
    ''' </summary>
    Public statusFrm As LoadStatus
    ''' <summary>
    ''' strColumnFilter has no initializer, so it starts as Nothing. VB's = operator treats Nothing
    ''' as equal to an empty string, but calling a String method on it before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Private strColumnFilter As String
    '-----------------------------@
    'Default Index-------------------

    Public objStatus As enuOperation_Type
End Class
