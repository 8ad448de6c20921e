Partial Class frmServiceCharge_Config
    Inherits System.Windows.Forms.Form

    Friend WithEvents grbHeader As System.Windows.Forms.GroupBox
    Friend WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblConsignee As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents tbcServiceChargeConfig As System.Windows.Forms.TabControl

    Friend WithEvents tbpStorageCharge As System.Windows.Forms.TabPage
    Friend WithEvents tbpHandlingCharge As System.Windows.Forms.TabPage
    Friend WithEvents tbpBillingCharge As System.Windows.Forms.TabPage
    Friend WithEvents grbStorageFree As System.Windows.Forms.GroupBox
    Friend WithEvents txtMinimumRate_StorageFree As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblPerdayStorageFee As System.Windows.Forms.Label
    Friend WithEvents lblUnitStorageFee As System.Windows.Forms.Label
    Friend WithEvents btnClearRateStorageFee As System.Windows.Forms.Button
    Friend WithEvents btnAddRateStorageFee As System.Windows.Forms.Button
    Friend WithEvents txtQtyEndStorageFee As System.Windows.Forms.TextBox
    Friend WithEvents LbTo1 As System.Windows.Forms.Label
    Friend WithEvents txtQtyBeginStorageFee As System.Windows.Forms.TextBox
    Friend WithEvents lblUpStorageFee As System.Windows.Forms.Label
    Friend WithEvents ChkRateStorageFee As System.Windows.Forms.CheckBox
    Friend WithEvents grdStorageFee As System.Windows.Forms.DataGridView
    Friend WithEvents cboUnitStorageFee As System.Windows.Forms.ComboBox
    Friend WithEvents lblCurrencyStorageFee As System.Windows.Forms.Label
    Friend WithEvents lblRateStorageFee As System.Windows.Forms.Label
    Friend WithEvents txtRateStorageFee As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grdLocation As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grbUnLoadFee As System.Windows.Forms.GroupBox
    Friend WithEvents btnClearUnload As System.Windows.Forms.Button
    Friend WithEvents btnAddUnloadFee As System.Windows.Forms.Button
    Friend WithEvents lblCrMinimumrateUnload As System.Windows.Forms.Label
    Friend WithEvents lblMinimumrateUnload As System.Windows.Forms.Label
    Friend WithEvents txtMinimumrate As System.Windows.Forms.TextBox
    Friend WithEvents lblCrUnLoadFee As System.Windows.Forms.Label
    Friend WithEvents lblPerUnloadFee As System.Windows.Forms.Label
    Friend WithEvents cboUnitFee As System.Windows.Forms.ComboBox
    Friend WithEvents lblRateUnLoadFee As System.Windows.Forms.Label
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cboServiceCharge As System.Windows.Forms.ComboBox
    Friend WithEvents grdProduct As System.Windows.Forms.DataGridView
    Friend WithEvents rdDocRef As System.Windows.Forms.RadioButton
    Friend WithEvents rdCtnr As System.Windows.Forms.RadioButton
    Friend WithEvents rdTruck As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboProcess As System.Windows.Forms.ComboBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents cboTruckType As System.Windows.Forms.ComboBox
    Friend WithEvents cboCtnrSize As System.Windows.Forms.ComboBox

End Class
