' Declares the controls and per-instance state of a Windows Forms window built around an editable
' DataGridView of line items. Header text boxes, combo boxes and date pickers sit around the grid,
' along with a totals area, a panel of entry fields for adding one charge line, and a progress-bar
' panel. Because the declaration is Partial, these fields combine with the class's other parts
' into one form type. Every control here is Friend WithEvents, so any method in the class can
' handle its events through a Handles clause. The trailing private fields carry values between
' handlers and stay Nothing or zero until some code assigns them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each grid column is a field of its own so code can refer to it directly; because it is
    ''' WithEvents, assigning a different column object to the field moves any Handles-bound
    ''' handlers to the new object and detaches them from the old one.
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
    ''' Buttons raise Click through these WithEvents fields; Friend access also lets other code in
    ''' the same assembly reach them, for example to set Enabled, without going through the form's
    ''' public surface.
    ''' </summary>
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Every header value is held as TextBox.Text, a String, so any code that computes with these
    ''' values has to convert the text first and decide what to do with text that is not a number.
    ''' </summary>
    Friend WithEvents txtInvoice_No As System.Windows.Forms.TextBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblInvoice_Date As System.Windows.Forms.Label
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents lblInvoice_No As System.Windows.Forms.Label
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents lblSubtotal As System.Windows.Forms.Label
    ''' <summary>
    ''' Discount, VAT, credit-term and net fields are plain text boxes rather than numeric controls,
    ''' so nothing on the control itself limits input to digits or keeps the amount, percent and
    ''' total fields consistent with each other.
    ''' </summary>
    Friend WithEvents txtDiscount_Percent As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscount_Amt As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditTerm As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblDue_Date As System.Windows.Forms.Label
    Friend WithEvents txtVAT As System.Windows.Forms.TextBox
    Friend WithEvents lblPercent1 As System.Windows.Forms.Label
    Friend WithEvents lblDiscount_Amt As System.Windows.Forms.Label
    Friend WithEvents txtVAT_Percent As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency5 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency4 As System.Windows.Forms.Label
    Friend WithEvents lblCurrency3 As System.Windows.Forms.Label
    Friend WithEvents txtNet_Amt As System.Windows.Forms.TextBox
    Friend WithEvents lblDeposit_Amt As System.Windows.Forms.Label
    Friend WithEvents txtDeposit_Amt As System.Windows.Forms.TextBox
    Friend WithEvents lblNet_Amt As System.Windows.Forms.Label
    Friend WithEvents lblCurrency2 As System.Windows.Forms.Label
    Friend WithEvents lblRef1 As System.Windows.Forms.Label
    Friend WithEvents txtRef1 As System.Windows.Forms.TextBox
    Friend WithEvents lblRef2 As System.Windows.Forms.Label
    Friend WithEvents txtRef2 As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing when no entry is chosen, so
    ''' code reading these selections must allow for that case.
    ''' </summary>
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents lblDocumentType As System.Windows.Forms.Label
    Friend WithEvents lblCreditTerm As System.Windows.Forms.Label
    Friend WithEvents cboConditionPay As System.Windows.Forms.ComboBox
    Friend WithEvents txtTax_No As System.Windows.Forms.TextBox
    Friend WithEvents lblTax_No As System.Windows.Forms.Label
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents lblExRate As System.Windows.Forms.Label
    Friend WithEvents txtExRate As System.Windows.Forms.TextBox
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents lblShipping As System.Windows.Forms.Label
    Friend WithEvents btnCustomerShip As System.Windows.Forms.Button
    Friend WithEvents txtCustomerShipping_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerShipping_Id As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These index columns hold identifiers beside the display text of a row; grid cells store
    ''' their values as Object, so readers convert them before comparing or saving.
    ''' </summary>
    Friend WithEvents Col_ServiceFee_Unit_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ServiceCharge_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_InvoiceOtherCharge_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' TabPage1 belongs to TabControl1; controls on a page that is not selected still exist and
    ''' keep their values, they are only not visible.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents gbInvoiceItem As System.Windows.Forms.GroupBox
    Friend WithEvents btnbeginDoucument As System.Windows.Forms.Button
    ''' <summary>
    ''' ProgressBar1 accepts Value only between its Minimum and Maximum, and setting anything
    ''' outside that range throws ArgumentOutOfRangeException, so a loop driving it must keep the
    ''' count inside the bounds it set, for example Maximum 50 with Value stepping from 0 to 50.
    ''' </summary>
    Friend WithEvents pnlProgressBar As System.Windows.Forms.Panel
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtSubtotal0 As System.Windows.Forms.TextBox
    Friend WithEvents lblCountRows As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker always holds a date in Value, never Nothing, so this field cannot express
    ''' an unset date unless ShowCheckBox and Checked are used.
    ''' </summary>
    Friend WithEvents dtpStockAt As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCurrency0 As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlSvChargeOther and GroupBox3 hold the entry fields below that describe one charge line
    ''' (description, quantity, hours, weight, volume, unit price, amount), together with confirm
    ''' and cancel buttons.
    ''' </summary>
    Friend WithEvents pnlSvChargeOther As System.Windows.Forms.Panel
    Friend WithEvents txtheader As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHour As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnServiceChargeGroup As System.Windows.Forms.Button
    Friend WithEvents cboServiceChargeGroup As System.Windows.Forms.ComboBox
    Friend WithEvents lblServiceChargeGroup As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnConfirm2 As System.Windows.Forms.Button
    Friend WithEvents btnCancle2 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtVolume As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtUnitPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCharge_Value As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDes As System.Windows.Forms.TextBox
    Friend WithEvents cboServiceCharge As System.Windows.Forms.ComboBox
    Friend WithEvents lblSubtotal0 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The two pickers are independent controls; nothing in them keeps the end date on or after the
    ''' begin date, so any range check has to be made by code that reads both Value properties.
    ''' </summary>
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBegindate As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' grdInvoiceItem is the line-item grid whose columns are the fields that follow; cells can be
    ''' read by column Name or by position, and reading by position ties code to the column order,
    ''' so inserting or moving a column shifts every later index by one.
    ''' </summary>
    Friend WithEvents grdInvoiceItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnStorageCharge As System.Windows.Forms.Button
    Friend WithEvents btnSVChargeOther As System.Windows.Forms.Button
    Friend WithEvents btnSelectMemo As System.Windows.Forms.Button
    Friend WithEvents btnAutoMemo As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Display columns for one line come first: sequence, charge name, group, quantity, volume,
    ''' weight, rates, unit price, amount and remark, followed by six generic string columns.
    ''' </summary>
    Friend WithEvents ColItemSeq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SvChargeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceChargeGroup_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_RT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Pallet_Loc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Charge_Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinimumRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocumentRef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Memo_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Memo_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Type_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Type_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Container_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleType_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_HandlingType_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Columns from here down carry key and reference values stored beside the display text in the
    ''' same row, so a row can be saved or matched without looking names up again.
    ''' </summary>
    Friend WithEvents col_Type_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Memo_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Memo_Item_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceChargeGroup_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Container_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SVIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCurrency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceCharge_Type As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' NewRow is an ordinary text column; the grid's own placeholder row for new entries is
    ''' separate and is detected through IsNewRow, not through any column value.
    ''' </summary>
    Friend WithEvents NewRow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocumentPlan_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocumentPlan_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocumentPlan_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Process_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblFlo5 and txtFlo5 form one more labelled input pair; as with the other text boxes, the
    ''' value is held only as text.
    ''' </summary>
    Friend WithEvents lblFlo5 As System.Windows.Forms.Label
    Friend WithEvents txtFlo5 As System.Windows.Forms.TextBox

#Region "Varible for Pass Data from RPT object"


#End Region
    ''' <summary>
    ''' Fields declared with Dim at class level are Private to the form; these String fields start
    ''' as Nothing until a handler assigns them, so code that reads them earlier must allow for
    ''' Nothing.
    ''' </summary>
    Dim tmpCusAddress As String
    Dim tmpCusName As String
    Dim tmpCusId As String
    Dim tmpCusIndex As String
    Dim tmpCusFax As String
    Dim tmpCusTel As String
    ''check dupplicate connotnet 
    Dim tmpCharge_Status As String

    ''' <summary>
    ''' These lists are declared without New, so each is Nothing until code assigns a List instance,
    ''' and calling Add or Contains on one before that throws NullReferenceException. Since the form
    ''' instance holds them, their contents persist across handler calls until cleared or replaced.
    ''' </summary>
    Dim listPacking As List(Of String)
    Dim listLoad As List(Of String)
    Dim listUnLoad As List(Of String)
    Dim listStorage As List(Of String)


    ''' <summary>
    ''' _Invoice_index starts as Nothing and _Minimum_Rate as 0.0; both live as long as this form
    ''' instance, so a value set by one handler stays visible to every later handler until it is
    ''' reassigned.
    ''' </summary>
    Dim _Invoice_index As String
    Dim _Minimum_Rate As Double

End Class
