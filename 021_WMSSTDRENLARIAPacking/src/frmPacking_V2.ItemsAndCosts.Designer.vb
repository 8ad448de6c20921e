Partial Class frmPacking_V2
    Inherits System.Windows.Forms.Form


    Friend WithEvents txtTimework1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtHperEm1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtCosttotal3 As System.Windows.Forms.TextBox
    Friend WithEvents txtHperEm3 As System.Windows.Forms.TextBox
    Friend WithEvents txtNumEm3 As System.Windows.Forms.TextBox
    Friend WithEvents txtTimework3 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtCosttotal2 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtHperEm2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCosttotal1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNumEm2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTimework2 As System.Windows.Forms.TextBox
    Friend WithEvents rbtTime As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNum As System.Windows.Forms.RadioButton
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtCosttotal As System.Windows.Forms.TextBox
    Friend WithEvents txtHperEmtotal As System.Windows.Forms.TextBox
    Friend WithEvents txtNumEmtotal As System.Windows.Forms.TextBox
    Friend WithEvents txtTimetotal As System.Windows.Forms.TextBox
    Friend WithEvents chkServiceRate As System.Windows.Forms.CheckBox
    Friend WithEvents gbWork As System.Windows.Forms.GroupBox
    Friend WithEvents txtTypeQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtCostworktotal As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtCostperwork As System.Windows.Forms.TextBox
    Friend WithEvents txtNumQuantity As System.Windows.Forms.TextBox
    Friend WithEvents lblRef2 As System.Windows.Forms.Label
    Friend WithEvents txtDocref2 As System.Windows.Forms.TextBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grdItem As System.Windows.Forms.DataGridView
    Friend WithEvents lblUOMGrsWt As System.Windows.Forms.Label
    Friend WithEvents lblUOMNetWt As System.Windows.Forms.Label
    Friend WithEvents DtpMfgDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpExpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTotalValue As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalValue As System.Windows.Forms.Label
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblItemStatus As System.Windows.Forms.Label
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents txtLot As System.Windows.Forms.TextBox
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents chkMfgDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpDate As System.Windows.Forms.CheckBox


End Class
