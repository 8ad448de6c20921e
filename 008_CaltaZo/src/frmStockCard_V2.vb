' Declares the controls of a stock card form: product search fields, weight, quantity and volume
' totals with unit labels, from and to date pickers, status, lot and customer filters, search and
' print buttons, a two-page tab control and two data grids. Each control is a Friend WithEvents
' field, so the whole assembly can read it and event handlers can bind to it. The constructor
' calls InitializeComponent, which sets up these controls before the form is shown.
Partial Public Class frmStockCard_V2
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' These fields sit in the designer region, so Visual Studio rewrites them whenever the form is
    ''' edited in the designer. Rename or retype controls through the designer rather than by hand
    ''' here.
    ''' </summary>
    Friend WithEvents gbSearchProductCriteria As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one moves any Handles-clause
    ''' handlers from the old object to the new one, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents txtPackage As System.Windows.Forms.TextBox
    Friend WithEvents txtSKUID As System.Windows.Forms.TextBox
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents lblProductType As System.Windows.Forms.Label
    Friend WithEvents txtProductName As System.Windows.Forms.TextBox
    Friend WithEvents txtSKUNameThai As System.Windows.Forms.TextBox
    Friend WithEvents txtProductType As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitWeight As System.Windows.Forms.Label
    Friend WithEvents lblMainPackage As System.Windows.Forms.Label
    ''' <summary>
    ''' The totals are TextBox fields, so their values are strings; code that reads them as numbers
    ''' must parse the text and deal with an empty box.
    ''' </summary>
    Friend WithEvents txtTotalQty As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalQty As System.Windows.Forms.Label
    Friend WithEvents txtTotalWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalWeight As System.Windows.Forms.Label
    Friend WithEvents txtUnitWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblUOMTotalQty As System.Windows.Forms.Label
    Friend WithEvents lblUOMTotalVolume As System.Windows.Forms.Label
    Friend WithEvents lblTotalVolume As System.Windows.Forms.Label
    Friend WithEvents txtTotalVolume As System.Windows.Forms.TextBox
    Friend WithEvents lblUOMTotalWeight As System.Windows.Forms.Label
    Friend WithEvents lblUOMUnitWeight As System.Windows.Forms.Label
    Friend WithEvents txtProductID As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A DateTimePicker always holds a DateTime, so neither picker yields Nothing. When
    ''' ShowCheckBox is on, though, its Checked state can say the date is unused while Value still
    ''' holds a date.
    ''' </summary>
    Friend WithEvents dtpToDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents btnPullSKU As System.Windows.Forms.Button
    ''' <summary>
    ''' Controls on a tab page that is not selected still exist and keep their values, so switching
    ''' between the movement and on-hand pages leaves neither grid's rows changed.
    ''' </summary>
    Friend WithEvents tabStockCard As System.Windows.Forms.TabControl
    Friend WithEvents TabPageMovement As System.Windows.Forms.TabPage
    Friend WithEvents TabPageOnHand As System.Windows.Forms.TabPage
    Friend WithEvents grdSumStock As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The numbers in these column names are not tied by this code to a grid or a display position.
    ''' Find a column by the grid that owns it, not by its number.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' grdTran and grdSumStock are separate DataGridView fields; filling or clearing one has no
    ''' effect on the other.
    ''' </summary>
    Friend WithEvents grdTran As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Each check box is declared just before a combo box or text box, but that order alone does
    ''' not link them; nothing here enables one control from the other.
    ''' </summary>
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents chkLot As System.Windows.Forms.CheckBox
    Friend WithEvents txtLot As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The customer ID and name are separate TextBox fields, so setting one leaves the other as it
    ''' was.
    ''' </summary>
    Friend WithEvents btnCustomer_PopUp As System.Windows.Forms.Button
    Friend WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    ''' <summary>
    ''' These nine columns bring the form to 28 column fields in all.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

    ''' <summary>
    ''' Every control field above is Nothing until it is assigned, so code in this constructor that
    ''' uses a control must come after the InitializeComponent call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
