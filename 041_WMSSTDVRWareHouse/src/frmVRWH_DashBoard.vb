' Defines the partial Windows Forms class for a warehouse dashboard: it declares date pickers,
' filter combo boxes and check boxes, a product grid with named columns, and a report list view.
' It also holds layout fields, an edit buffer and string settings that the form's other parts
' share. The constructor runs InitializeComponent, which creates and wires the declared controls.
' Dispose releases the designer component container and then the form itself.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVRWH_DashBoard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer, where
        ' managed objects may already be collected. components stays Nothing when no
        ' container-backed component was created, so the Nothing check avoids a
        ' NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not components existed, so the form's window handle and
        ' child controls are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, event handlers bound with Handles clauses attach
    ''' automatically whenever a control instance is assigned to the field.
    ''' </summary>
    Friend WithEvents dtpToDate_Ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate_Ex As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate_M As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTo2 As System.Windows.Forms.Label
    Friend WithEvents lblTo1 As System.Windows.Forms.Label
    Friend WithEvents lblProductType As System.Windows.Forms.Label
    Friend WithEvents cboProductType As System.Windows.Forms.ComboBox
    Friend WithEvents cboOther1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkExpDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkMfgDate As System.Windows.Forms.CheckBox
    Friend WithEvents txtOther1 As System.Windows.Forms.TextBox
    Friend WithEvents gbItemList As System.Windows.Forms.GroupBox
    Friend WithEvents grdProductList As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents grbReport As System.Windows.Forms.GroupBox
    Friend WithEvents lsvReport As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents chkReference As System.Windows.Forms.CheckBox
    Friend WithEvents chkOther1 As System.Windows.Forms.CheckBox
    Friend WithEvents pnlSeach As System.Windows.Forms.Panel
    Friend WithEvents lblSeach As System.Windows.Forms.Label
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
    Friend WithEvents chkReserv As System.Windows.Forms.CheckBox
    Friend WithEvents chkBlock As System.Windows.Forms.CheckBox
    Friend WithEvents chkShutDown As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Location_active As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Declaring the grid columns as fields lets code reach a column by name rather than by index,
    ''' so reordering the columns does not break that access.
    ''' </summary>
    Friend WithEvents Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sku_Description_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PO_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ReserveQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SO_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Item_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Item_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Po_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref_No5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tbpDataReport As System.Windows.Forms.TabPage

#Region "Declare"

#Region "Declare_Variable_For_Create_Layout"
    ''' <summary>
    ''' Created by a field initializer, so each form instance gets its own PickBox before the
    ''' constructor body runs.
    ''' </summary>
    Private _PickBox As New PickBox

    ''' <summary>
    ''' These shape and label fields are not created here and stay Nothing until code assigns them,
    ''' so any use must follow that assignment.
    ''' </summary>
    Private ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private Box As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private Circle As Microsoft.VisualBasic.PowerPacks.OvalShape
    Private Label As System.Windows.Forms.Label
#End Region

#Region "Method etinternal"
    ''' <summary>
    ''' Per-instance counter that starts at zero for each new form.
    ''' </summary>
    Private Count As Integer = 0
#End Region

#Region "Declare_for_Edit"
    ''' <summary>
    ''' Both fields are typed Object, so any member call through them is bound at run time, and a
    ''' wrong member name fails only when that line executes.
    ''' </summary>
    Dim objects As Object
    Dim oblbl As Object
#End Region

#Region "Declare_varibale_working_for_Buffer send forward"
    ''' <summary>
    ''' Dictionary keys are case-sensitive strings by default; Add with an existing key throws
    ''' ArgumentException, while assigning through the indexer overwrites the stored value.
    ''' </summary>
    Dim BufferCollection As New Dictionary(Of String, Integer)
#End Region

#Region "Declare_variable_For_Use_Program"


    ''' <summary>
    ''' These settings start as empty strings rather than Nothing, so comparisons and concatenation
    ''' are valid before anything is loaded into them.
    ''' </summary>
    Dim Sku_Image_path As String = ""
    Dim _DEFAULT_IMAGE_PATH_LAYOUT As String = ""
    Dim _DEFAULT_LAYOUT_BG_IMAGE As String = ""
    Dim _DEFAULT_LAYOUT_BG_COLOR As String = ""
    ''' <summary>
    ''' The index and depth values are kept as strings, so any numeric use must convert them first,
    ''' and an empty string will fail that conversion.
    ''' </summary>
    Dim _Layout_Index As String = ""
    Dim _WareHouse_Index As String = ""
    Dim _Room_Index As String = ""
    Dim _Depth As String = ""

#End Region

#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because the control fields
    ''' hold Nothing until it creates and assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
