' The designer-generated half of a WinForms detail form that shows warehouse location and stock
' information through labels, text boxes, a tool strip and typed grid columns. It also holds the
' form's private layout state: a default image path, a bin size pair, a shape container, a 3D
' flag, a page selection and two bin control references. The constructor builds the controls
' first, and Dispose releases the component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetail_Layout
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents control field here can have its events bound by Handles clauses in other
    ''' parts of this partial class.
    ''' </summary>
    Friend WithEvents lbRoom As System.Windows.Forms.Label
    Friend WithEvents txtRack As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLocation_alias As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblLotBatch As System.Windows.Forms.Label
    Friend WithEvents lblproductName As System.Windows.Forms.Label
    Friend WithEvents lblSkuId As System.Windows.Forms.Label
    ''' <summary>
    ''' The name txtLotBath is used as it stands, and code in other parts of this class must refer
    ''' to it by that exact name.
    ''' </summary>
    Friend WithEvents txtLotBath As System.Windows.Forms.TextBox
    Friend WithEvents txtproductName As System.Windows.Forms.TextBox
    Friend WithEvents txtSkuId As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tsMenu2D As System.Windows.Forms.ToolStrip
    Friend WithEvents txtConsigneeName_th As System.Windows.Forms.TextBox
    Friend WithEvents lblItemDefinition As System.Windows.Forms.Label
    Friend WithEvents txtDecleration As System.Windows.Forms.TextBox
    Friend WithEvents lblDecleration As System.Windows.Forms.Label
    ''' <summary>
    ''' These grid columns are text columns, except the three combo box columns that follow
    ''' col_Action_Id's group.
    ''' </summary>
    Friend WithEvents sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product_Name_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Decleration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Invoice_In As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ConsigneeName_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemStatus_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Package_sku As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_Bal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty_Recieve_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Recive_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Image_Path As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Combo box columns make their cells pick from a list instead of taking free text.
    ''' </summary>
    Friend WithEvents col_LocationType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents col_Zone As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents col_Action_Id As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents col_LocationIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_WareHouse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Room As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Lock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Row As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Depth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_MaxQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_MaxWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_MaxVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pallet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Current_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Score As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents status As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The numbered columns keep their default designer names, so code must reference them by these
    ''' exact identifiers.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' This path starts as an empty string and nothing in this part of the class sets it.
    ''' </summary>
    Private _DEFAULT_ImagePath As String = ""
    ''' <summary>
    ''' The bin width starts at 51 and the height at 70, and both are Integer, so any later size
    ''' stored here loses fractions.
    ''' </summary>
    Private _UcBinWight As Integer = 51
    Private _UcBinheight As Integer = 70
#Region "Declare Variable"

    ''' <summary>
    ''' Outside Floor mode the load points this field at the designer's ShapeContainer1. It is not
    ''' WithEvents, so no Handles clause can bind to it. Its events need AddHandler. Inside this
    ''' class the bare name ShapeContainer means this field, so the type must stay fully qualified.
    ''' </summary>
    Private ShapeContainer As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' This flag starts False, so the form is in its non-3D state until something sets it.
    ''' </summary>
    Private Status3D As Boolean = False
    ''' <summary>
    ''' Starts as an empty string, so a comparison against a named page fails until a page is
    ''' chosen.
    ''' </summary>
    Private PageSelection As String = ""
    ''' <summary>
    ''' Both bin references are Nothing until assigned, so a member call on either before then
    ''' throws a NullReferenceException.
    ''' </summary>
    Private Bin As ucBin
    Private Bin2D As ucBin2D
    ''' <summary>
    ''' Starts at 1 rather than 0.
    ''' </summary>
    Private maxRow As Integer = 1

#End Region

    ''' <summary>
    ''' InitializeComponent must run before anything else touches the WithEvents fields, because
    ''' they are Nothing until it creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit dispose, because components may be Nothing
        ' when no component needed one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is always disposed, even when disposing is False, so its own cleanup runs
        ' on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
