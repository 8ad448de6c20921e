' Defines the memo form's grid columns and its state: designer-declared controls, private memo and
' customer index strings, working DataTables, and public flags that other code can set before
' showing the form. Construction runs the designer setup, and disposal releases the components
' container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMemoMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents fields let Handles clauses bind to these controls' events; a field that is
    ''' reassigned moves those bindings to the new instance.
    ''' </summary>
    Friend WithEvents txtHour As System.Windows.Forms.TextBox
    Friend WithEvents CmdResetStatus As System.Windows.Forms.Button
    ''' <summary>
    ''' The grid columns are declared as fields, so other code can reach them by name rather than by
    ''' the grid's column index.
    ''' </summary>
    Friend WithEvents Col_Seq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceChargeGroup_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_RT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Pallet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_RatePerItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Charge_Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Type_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Type_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Container_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_HandlingType_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Str1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Str2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Str3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Str4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Str5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Str6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocumentRef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocPlan_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Process_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_MemoItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_MemoItem_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceChargeGroup_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Container_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type_Index As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Attribute"

    ''' <summary>
    ''' These index and id strings start as Nothing, unlike the two plan and type index fields
    ''' below, which start as empty strings, so a check that relies on one kind of emptiness may not
    ''' catch the other.
    ''' </summary>
    Private _Memo_Index As String
    Private _Memo_Item_Index As String
    Private _Memo_Item_Id As String
    Private _Memo_ItemDetail_Index As String
    Private _Memo_ItemDetail_Id As String
    Private _SvCharge_Index As String
    ''' <summary>
    ''' The integer state starts at 0 whether it is private or public.
    ''' </summary>
    Private _Process_ID As Integer = 0
    Private _Memo_Id As String
    Private _Cus_Index As String
    Public SaveType As Integer = 0
    Public LoadCase As Integer = 0
    Public pID As Integer = 0

    ''' <summary>
    ''' The three DataTables are created together with the form, so they are never Nothing at first,
    ''' although they start with no columns or rows.
    ''' </summary>
    Private _dtTempRate As New System.Data.DataTable
    Private _dtMemoDetail As New System.Data.DataTable
    Private _dtMemoSku As New System.Data.DataTable
    Private _Status As Integer = 0
    Private _DocumentPlan_Index As String = ""
    Private _VIEW_NAME As String
    Private _DocumenType_Index As String = ""
#End Region

    Public objStatus As enuOperation_Type
    ''' <summary>
    ''' This auto-implemented property starts as Nothing until a value is assigned to it.
    ''' </summary>
    Property DataTable() As System.Data.DataTable

    ''' <summary>
    ''' InitializeComponent must run before any code that uses the control fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call (disposing = True) releases the components container, and
        ' the IsNot check skips it when it was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, so the form's own handle and controls are released on both
        ' the disposing and the finalizer path.
        MyBase.Dispose(disposing)
    End Sub

End Class
