Partial Class frmInvoice
    Inherits System.Windows.Forms.Form

#Region "Custom Field"
    Friend WithEvents lblCurrency1 As System.Windows.Forms.Label
    Friend WithEvents txtSubtotal As System.Windows.Forms.TextBox
    Friend WithEvents lblPercent2 As System.Windows.Forms.Label
    Friend WithEvents chkVAT As System.Windows.Forms.CheckBox
    Friend WithEvents dtpInvoice_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDue_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbHeader As System.Windows.Forms.TabControl
    Friend WithEvents tbpHeader1 As System.Windows.Forms.TabPage
    Friend WithEvents tbpHeader2 As System.Windows.Forms.TabPage
    Friend WithEvents gbAmountSummary As System.Windows.Forms.GroupBox
    Friend WithEvents gbPrintReport As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblHideWeight As System.Windows.Forms.Label
    Friend WithEvents cboPrint As System.Windows.Forms.ComboBox
    Friend WithEvents tbpVisible As System.Windows.Forms.TabPage
    Friend WithEvents gbShippingAddress As System.Windows.Forms.GroupBox
    Friend WithEvents chkUseBillingAddr As System.Windows.Forms.CheckBox
    Friend WithEvents txtShip_Fax As System.Windows.Forms.TextBox
    Friend WithEvents txtShip_Address As System.Windows.Forms.TextBox
    Friend WithEvents txtShip_Phone As System.Windows.Forms.TextBox
    Friend WithEvents lblShip_Fax As System.Windows.Forms.Label
    Friend WithEvents lblShip_Phone As System.Windows.Forms.Label
    Friend WithEvents lblShip_Address As System.Windows.Forms.Label
    Friend WithEvents grbCustomer As System.Windows.Forms.GroupBox
    Friend WithEvents txtBill_Address As System.Windows.Forms.TextBox
    Friend WithEvents lblBill_Address As System.Windows.Forms.Label
    Friend WithEvents txtBill_Fax As System.Windows.Forms.TextBox
    Friend WithEvents txtBill_Phone As System.Windows.Forms.TextBox
    Friend WithEvents lblBill_Fax As System.Windows.Forms.Label
    Friend WithEvents lblBill_Phone As System.Windows.Forms.Label
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents btnPayment As System.Windows.Forms.Button
    Friend WithEvents pnlCharge_ServiceChargeGroup As System.Windows.Forms.Panel
    Friend WithEvents grdServiceCharge As System.Windows.Forms.DataGridView
    Friend WithEvents btnClosepnl As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents chkActive As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents chkAuto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColServiceCharge_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ServiceChargeGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DoctypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMinimumrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_add_By As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_add_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CurrencyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Procees_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocRef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ServiceChargeGroup_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnitIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Cntr_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Truck_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Handling_Index As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
