' Declares the controls and the shared form-level state of a Windows Forms form, as one part of a
' partial class. The WithEvents fields let handler methods in the class attach through Handles
' clauses. The plain fields hold values that other members of the class read and update across
' calls. The constructor must run InitializeComponent before any control field is touched, because
' every control field is Nothing until then. Dispose releases the components container only on an
' explicit dispose, then always defers to the base Form.
Imports System.Data.SqlClient
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_ProductionOrder.AppCode
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer
Imports System.Text
Imports WMS_STD_Formula
Imports WMS_STD_INB_Receive_Datalayer


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProductionOrder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared Friend WithEvents. Friend lets other code in the same assembly
    ''' reach it directly. WithEvents means assigning a new control to the field moves any
    ''' Handles-based event handlers onto the new instance automatically.
    ''' </summary>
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
    ''' <summary>
    ''' These two RadioButtons switch each other off only if they share the same parent container.
    ''' With the default AutoCheck, checking one then clears the other without any code.
    ''' </summary>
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
    Friend WithEvents grdItemPRO As System.Windows.Forms.DataGridView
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
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents btnSubmitWithDraw As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnMemo As System.Windows.Forms.Button

    ''' <summary>
    ''' These are the column objects of the item grid. Clicks on the DataGridViewButtonColumn
    ''' entries do not raise events of their own. They arrive through the grid's CellContentClick
    ''' event, where the column index identifies which button was pressed. The combo box columns
    ''' take their item lists from the column, not from each cell.
    ''' </summary>
    Friend WithEvents ColDetailNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSKU_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Sku_Popup As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty_WithDraw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUnit As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cbo_ItemStatus As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents btn_ItemStatus As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColComment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSku_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblMachinery As System.Windows.Forms.Label
    Friend WithEvents cboPlant As System.Windows.Forms.ComboBox
    Friend WithEvents lblPlant As System.Windows.Forms.Label
    Friend WithEvents cboMachinery As System.Windows.Forms.ComboBox
    Friend WithEvents cboShift As System.Windows.Forms.ComboBox
    Friend WithEvents lblShift As System.Windows.Forms.Label
    Friend WithEvents cboLine As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Public with a default of 0, so code that creates the form can set it after construction and
    ''' before showing it.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' Created together with the form, so it is never Nothing when first read and starts with zero
    ''' entries.
    ''' </summary>
    Public ListPW_Index As New List(Of String)
    ''' <summary>
    ''' Because this builder is a field and not a local, text appended in one call is still there in
    ''' the next. Any method that builds a new statement has to clear it first, for example with
    ''' Clear or by setting Length to 0.
    ''' </summary>
    Private sbSQL As New StringBuilder
    Private strSQL As String

    ''' <summary>
    ''' Has no initializer, so it holds the enumeration's zero value until some method assigns it.
    ''' </summary>
    Private objStatus As enuOperation_Type
    Private _status As Integer = 0
    ''' <summary>
    ''' Initialised to an empty string rather than Nothing, so string methods and concatenation can
    ''' be used on it before a real index is assigned.
    ''' </summary>
    Private _ProductionOrder_Index As String = ""

    ''' <summary>
    ''' InitializeComponent has to come first, because every control field above stays Nothing until
    ''' it runs.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from the finalizer, and other managed objects
        ' may already be finalized, so they must not be touched. The components container is
        ' Nothing when no component was ever added to it, so the check avoids a
        ' NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base Form always releases its window handle and child
        ' controls, whether or not the container was disposed above.
        MyBase.Dispose(disposing)
    End Sub
End Class
