' Declares the controls and state fields of a partial Windows Forms class for entering an advance
' ship notice, with its supplier, customer, carrier, item grid and amount summary boxes. The
' constructor calls InitializeComponent before anything else. Dispose releases the components
' container, if there is one, and then hands cleanup to the base Form. The public fields let code
' outside the form set or read its mode and selection state, while the two Dim fields stay private
' to the class and its other partial parts.
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_INB_ASN_Datalayer
Imports WMS_STD_Master_Datalayer
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_INB_Report

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmASN_Old
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so methods with a Handles clause naming it get its
    ''' events, and assigning a new control to the field moves those handlers to the new instance.
    ''' Friend scope lets any code in the same assembly reach the controls directly.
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
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The label, text box and group box fields here hold the amount summary and shipping address
    ''' controls; their layout and values are set elsewhere in the class, since these lines only
    ''' declare them.
    ''' </summary>
    Friend WithEvents lblSubtotal As System.Windows.Forms.Label
    Friend WithEvents txtDiscount_Percent As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscount_Amt As System.Windows.Forms.TextBox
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
    Friend WithEvents txtShip_Fax As System.Windows.Forms.TextBox
    Friend WithEvents txtShip_Address As System.Windows.Forms.TextBox
    Friend WithEvents txtShip_Phone As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents lblShip_Fax As System.Windows.Forms.Label
    Friend WithEvents btnCustomer As System.Windows.Forms.Button
    Friend WithEvents lblShip_Phone As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency1 As System.Windows.Forms.Label
    Friend WithEvents txtSubtotal As System.Windows.Forms.TextBox
    Friend WithEvents lblPercent2 As System.Windows.Forms.Label
    Friend WithEvents chkVAT As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The tab control, tab page and item grid are declared after the earlier columns, and nothing
    ''' in these declarations ties a column to the grid, so their binding must be set where the
    ''' controls are built.
    ''' </summary>
    Friend WithEvents tbcASN As System.Windows.Forms.TabControl
    Friend WithEvents tbpPO As System.Windows.Forms.TabPage
    Friend WithEvents dgvASNItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lblCarrier As System.Windows.Forms.Label
    Friend WithEvents btnCarrier As System.Windows.Forms.Button
    Friend WithEvents txtCarrier_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCarrier_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCustomer_Receive As System.Windows.Forms.Button
    Friend WithEvents txtShipping_Location_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtASN_No As System.Windows.Forms.TextBox
    Friend WithEvents lblExRate As System.Windows.Forms.Label
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents txtExRate As System.Windows.Forms.TextBox
    Friend WithEvents lblASN_No As System.Windows.Forms.Label
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents txtSupplier_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents txtTax_No As System.Windows.Forms.TextBox
    Friend WithEvents lblPO_Address As System.Windows.Forms.Label
    Friend WithEvents lblTax_No As System.Windows.Forms.Label
    Friend WithEvents txtSupplier_Address As System.Windows.Forms.TextBox
    Friend WithEvents lblCreditTerm As System.Windows.Forms.Label
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents cboConditionPay As System.Windows.Forms.ComboBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents lblDocumentType As System.Windows.Forms.Label
    Friend WithEvents txtRef1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditTerm As System.Windows.Forms.TextBox
    Friend WithEvents lblRef1 As System.Windows.Forms.Label
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents txtRef2 As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents lblPO_Phone As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblPO_Fax As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblRef2 As System.Windows.Forms.Label
    Friend WithEvents txSupplier_Fax As System.Windows.Forms.TextBox
    Friend WithEvents txtSupplier_Phone As System.Windows.Forms.TextBox
    Friend WithEvents lblDue_Date As System.Windows.Forms.Label
    Friend WithEvents txtSupplier_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachSupplier As System.Windows.Forms.Button
    Friend WithEvents dtpASN_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblASN_Date As System.Windows.Forms.Label

    ''' <summary>
    ''' Public mutable fields that callers may set before or after showing the form; SaveType starts
    ''' at 0 until a caller assigns it.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' statusFrm has no initializer, so it holds the default value of LoadStatus until it is
    ''' assigned.
    ''' </summary>
    Public statusFrm As LoadStatus
    ''' <summary>
    ''' DataGridClick starts True, so it reads as set until some code clears it.
    ''' </summary>
    Public DataGridClick As Boolean = True
    ''' <summary>
    ''' The string fields start as empty strings rather than Nothing, so string calls and
    ''' comparisons on them do not meet a null reference before they are assigned.
    ''' </summary>
    Public poNo As String = ""
    Public skuid As String = ""
    Public TypeProduct As String = ""
    Public NumPro As String = ""
    ''' <summary>
    ''' Dim at class level makes these two fields Private, so only code inside frmASN_Old, in any of
    ''' its partial parts, can read or change them; the Boolean starts False.
    ''' </summary>
    Dim _AdvanceShipNotice_Index As String = ""
    Dim _AdvanceShipNoticeStatus As Boolean = False
    ''' <summary>
    ''' objStatus has no initializer, so it holds the default of enuOperation_Type until a caller
    ''' sets it.
    ''' </summary>
    Public objStatus As enuOperation_Type

    ''' <summary>
    ''' InitializeComponent runs first, following the designer pattern. Any code added to this
    ''' constructor that uses the control fields must come after the call, or it would find those
    ''' WithEvents fields still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call (disposing True) releases the container, and the null
        ' check covers the case where no component was ever added to it. A finalizer call skips
        ' this, so managed objects are not touched during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form's Dispose runs in both cases, whether disposing is True or False, so the
        ' form's own handle and child controls are still released after the container.
        MyBase.Dispose(disposing)
    End Sub

End Class
